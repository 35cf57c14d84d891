Imports WindowsApplication1

''' <summary>
''' The workflow tabs switch the step and its tree, and the sort boxes are kept per
''' user and step.
''' </summary>
Public Class WorkflowTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance of this class for each test and disposes it afterwards, so every
    ''' test stops the program it started before the next test starts its own.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        App.Stop()
    End Sub

    ''' <summary>One item in each step's table, named after the step's tree.</summary>
    Private Shared Function StartWithItems() As Main
        ' Fresh data, then one row per step: the tblLog rows differ only in Approved, which is how
        ' Post-Check and Report each get their own item.
        App.NewData()
        App.Execute("INSERT INTO tblLabel (Medication, Line2, Line3) VALUES ('Alpha', '1 mg', 'Gamma')")
        App.Execute("INSERT INTO tblLabelApprove (Medication, Line2, Line3) VALUES ('Bravo', '1 mg', 'Gamma')")
        App.Execute("INSERT INTO tblLabelPrint (Medication, Line2, Line3) VALUES ('Charlie', '1 mg', 'Gamma')")
        App.Execute("INSERT INTO tblLog (Medication, Line2, Line3, Approved, Rejected) VALUES ('Delta', '1 mg', 'Gamma', 1, 0)")
        App.Execute("INSERT INTO tblLog (Medication, Line2, Line3, Approved, Rejected) VALUES ('Echo', '1 mg', 'Gamma', 0, 0)")
        Return App.Start()
    End Function

    Private Shared Function Tab(ByVal main As Main, ByVal number As Integer) As Button
        Return Ui.Find(Of Button)(main, "btnTab" & number)
    End Function

    <Theory>
    <InlineData(1, "Create", "1. Create", "Alpha")>
    <InlineData(2, "Pre-Check", "2. Pre-Check (1)", "Bravo")>
    <InlineData(3, "Print", "3. Print (1)", "Charlie")>
    <InlineData(4, "Post-Check", "4. Post-Check (1)", "Echo")>
    <InlineData(5, "Report", "5. Report", "Delta")>
    Public Sub Tab_SwitchesTheStepAndItsTree(ByVal number As Integer, ByVal mode As String, ByVal caption As String, ByVal item As String)
        ' Every assertion runs inside Ui.Run on the UI thread, and a failed assertion is thrown
        ' back here as the test's failure.
        Dim main = StartWithItems()
        Ui.Run(Sub()
                   ' The program opens on Create, so tab 2 is clicked first to make the Create
                   ' click a real switch rather than a click on the step already shown.
                   If number = 1 Then main.btnTab2.PerformClick()
                   Tab(main, number).PerformClick()
                   Assert.Equal(mode, main.strMode)
                   ' Only the middle three captions carry a count, for example "2. Pre-Check (1)"
                   ' for the single tblLabelApprove row, while Create and Report show none.
                   Assert.Equal(caption, Tab(main, number).Text)
                   ' The default grouping puts each item's Medication at the top and its Line2 as
                   ' the first child node.
                   Assert.Equal(1, main.TreeView1.Nodes.Count)
                   Assert.Equal(item, main.TreeView1.Nodes(0).Text)
                   Assert.Equal("1 mg", main.TreeView1.Nodes(0).Nodes(0).Text)
               End Sub)
    End Sub

    ' A step the user may not work in turns its buttons off; the Report step turns them on again.
    <Fact>
    Public Sub Report_EnablesItsButtonsAfterAStepWithoutRights()
        App.NewData()
        App.Execute("INSERT INTO tblUsers (UserID, FirstName, LastName, MiddleInit, Password, Authority, Introduction, MustChange, PasswordAge, Warnings) " &
                    "VALUES ('TECH', 'Tech', 'One', ' ', 'password', 'HIGH', 0, 0, '2999-01-01 00:00:00', 5)")
        App.Execute("UPDATE tblWorkflowSteps SET High='Required' WHERE Name='Post-Check'")
        ' Signing in as TECH, whose authority is HIGH, makes the Required value set on the High
        ' column above apply to this user.
        Dim main = App.Start("TECH", "password")
        Ui.Run(Sub()
                   main.btnTab4.PerformClick()
                   Assert.False(main.Button1.Enabled)
                   main.btnTab5.PerformClick()
                   Assert.True(main.Button1.Enabled And main.Button2.Enabled And main.Button3.Enabled)
               End Sub)
    End Sub

    ''' <summary>A sort choice regroups the tree, is saved for the user and step, and comes back with the step.</summary>
    <Theory>
    <InlineData(1, "Create")>
    <InlineData(2, "Pre-Check")>
    Public Sub Sort_IsSavedForTheUserAndStep(ByVal number As Integer, ByVal mode As String)
        Dim main = StartWithItems()
        Ui.Run(Sub()
                   Tab(main, number).PerformClick()
                   ' Index 2 groups by Line3, so "Gamma" becomes the top node instead of the
                   ' medication name.
                   main.cboSort1.SelectedIndex = 2
                   Assert.Equal("Gamma", main.TreeView1.Nodes(0).Text)
                   main.btnTab5.PerformClick()
                   ' Report keeps its own choice, which is still the default 0.
                   Assert.Equal(0, main.cboSort1.SelectedIndex)
                   Tab(main, number).PerformClick()
                   Assert.Equal(2, main.cboSort1.SelectedIndex)
                   Assert.Equal("Gamma", main.TreeView1.Nodes(0).Text)
               End Sub)
        ' The column name is built from the step, for example [Pre-CheckSort1]; the brackets keep
        ' the hyphen legal, and the value is compared as a Long.
        Assert.Equal(2L, App.Scalar("SELECT [" & mode & "Sort1] FROM tblUsers WHERE UserID = 'SUP'"))
        Assert.Equal(0L, App.Scalar("SELECT ReportSort1 FROM tblUsers WHERE UserID = 'SUP'"))
    End Sub

    ''' <summary>Create has no Pkgd. On / Pkgd. By: choosing them falls back to the first field.</summary>
    <Fact>
    Public Sub Sort_CreateRefusesThePackagedFields()
        Dim main = StartWithItems()
        Ui.Run(Sub()
                   ' Choosing 2 first makes the fall-back to 0 a visible change rather than the
                   ' starting value.
                   main.cboSort1.SelectedIndex = 2
                   main.cboSort1.SelectedIndex = 15
                   Assert.Equal(0, main.cboSort1.SelectedIndex)
                   Assert.Equal("Alpha", main.TreeView1.Nodes(0).Text)
               End Sub)
        ' The fall-back is saved as well, not just shown in the box.
        Assert.Equal(0L, App.Scalar("SELECT CreateSort1 FROM tblUsers WHERE UserID = 'SUP'"))
    End Sub
End Class
