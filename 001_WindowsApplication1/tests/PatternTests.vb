Imports WindowsApplication1

''' <summary>
''' Saving, renaming, deleting and defaulting patterns (frmSavePattern, frmDefault),
''' installing one from the library MILT30.mpd (frmPattern, frmPatternInstall), and turning label
''' stocks on and off (frmLabels), each from the main window after login.
''' </summary>
Public Class PatternTests
    Implements IDisposable

    ''' <summary>
    ''' The main window returned by App.Start. Each test instance starts the application anew, and
    ''' Dispose stops it.
    ''' </summary>
    Private ReadOnly main As Main

    Public Sub New()
        main = App.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        App.Stop()
    End Sub

    ''' <summary>What a reopened pattern has to show again: every field's kind, data, place and format.</summary>
    Private Function Layout() As String
        ' Gives one line per field, sorted by Order, with the values joined by "|". Sorting makes
        ' the text independent of the order lstFields was filled in, so a reopened pattern
        ' compares equal. Bottom and Right are included only for shapes.
        Return Ui.Get(Function() String.Join(vbLf, main.lstFields.OrderBy(Function(f) f.Order).Select(
            Function(f) String.Join("|", f.Type, f.Data, f.Top, f.Left, If(f.Type = "Shape", f.Bottom & "|" & f.Right, ""),
                                    f.FontName, f.FontSize, f.FontBold, f.FontColor, f.BackColor, f.Align, f.Rotate, f.Order))))
    End Function

    Private Function PatternID(ByVal name As String) As Long
        ' Returns 0 when no pattern has that name, because a missing row's null scalar becomes 0L.
        ' The tests use 0 to mean the pattern does not exist.
        Return CLng(If(App.Scalar("SELECT ID FROM tblPatternDef WHERE Name='" & name & "'"), 0L))
    End Function

    Private Sub ChooseDefault(ByVal name As String)
        ' Queues the answer for frmDefault: it picks the named pattern and presses Button2. The
        ' Default checks after each save show that the named pattern becomes the default.
        Ui.Answer("frmDefault", Sub(f)
                                    CType(f, frmDefault).lstDefaults.Text = name
                                    CType(f, frmDefault).Button2.PerformClick()
                                End Sub)
    End Sub

    <Fact>
    Public Sub SaveAsDefaultReopenOverwriteAndDelete()
        ' A changed Pattern 1: a rectangle and a bold dose.
        Ui.Answer("frmShape", Sub(f) CType(f, frmShape).btnRectangle.PerformClick())
        Ui.Run(Sub()
                   main.btnTBbox.PerformClick()
                   ' Selects the field whose Data is btnLabel2 through its CurrentID, so the bold
                   ' button acts on that field.
                   main.MetaDraw1.Current = main.lstFields.Find(Function(f) f.Data = "btnLabel2").CurrentID
                   main.btnTBbold.PerformClick()
               End Sub)
        ' This layout is the reference for both the saved copy and the reopened one.
        Dim before = Layout()

        Ui.Answer("frmSavePattern", Sub(f)
                                        Dim s = CType(f, frmSavePattern)
                                        ' Save stays disabled on the built-in Pattern 1. btnSaveAs
                                        ' is pressed once before the new name is typed and once
                                        ' after.
                                        Assert.False(s.btnSave.Enabled)     ' Pattern 1 is not overwritten
                                        s.btnSaveAs.PerformClick()
                                        s.txtSaveAs.Text = "Fridge"
                                        s.btnSaveAs.PerformClick()
                                    End Sub)
        ChooseDefault("Fridge")
        ' btnTBsave opens frmSavePattern and then frmDefault, and the two queued answers are used
        ' in that order.
        Ui.Run(Sub() main.btnTBsave.PerformClick())
        Dim id = PatternID("Fridge")
        Assert.NotEqual(0L, id)
        ' Fridge holds six field rows, Pattern 1's five plus the rectangle. Pattern 1 still has
        ' five, so copying left the original untouched.
        Assert.Equal(6L, CLng(App.Scalar("SELECT COUNT(*) FROM tblFieldDef WHERE PatternID=" & id)))
        Assert.Equal(5L, CLng(App.Scalar("SELECT COUNT(*) FROM tblFieldDef WHERE PatternID=1")))
        ' Default is an SQL keyword, hence the double quotes around the column name.
        Assert.True(CBool(App.Scalar("SELECT ""Default"" FROM tblPatternDef WHERE ID=" & id)))
        Assert.False(CBool(App.Scalar("SELECT ""Default"" FROM tblPatternDef WHERE ID=1")))
        Assert.Equal("Fridge", Ui.Get(Function() main.cboTBpattern.Text))
        ' Saving alone must not change what the main window shows.
        Assert.Equal(before, Layout())

        ' Reopened, it shows the same objects.
        Ui.Run(Sub()
                   ' Blank empties the field list, so switching back to Fridge loads it from the
                   ' database. An equal Layout then shows the stored rows keep everything Layout
                   ' compares.
                   main.cboTBpattern.Text = "Blank"
                   Assert.Empty(main.lstFields)
                   main.cboTBpattern.Text = "Fridge"
               End Sub)
        Assert.Equal(before, Layout())

        ' Overwrite: the lot moved one to the right.
        Ui.Run(Sub()
                   main.MetaDraw1.Current = main.lstFields.Find(Function(f) f.Data = "btnLabel4").CurrentID
                   ' One Right key is expected to move btnLabel4 so its stored Left reads 9 after
                   ' the overwrite.
                   Ui.Key(main.MetaDraw1, Keys.Right)
               End Sub)
        ' Save is enabled here because Fridge is not built-in. Overwriting keeps the same ID, and
        ' the count stays at six, so no rows were duplicated.
        Ui.Answer("frmSavePattern", Sub(f) CType(f, frmSavePattern).btnSave.PerformClick())
        ChooseDefault("Fridge")
        Ui.Run(Sub() main.btnTBsave.PerformClick())
        Assert.Equal(9L, CLng(App.Scalar("SELECT ""Left"" FROM tblFieldDef WHERE Data='btnLabel4' AND PatternID=" & id)))
        Assert.Equal(6L, CLng(App.Scalar("SELECT COUNT(*) FROM tblFieldDef WHERE PatternID=" & id)))

        ' Delete, and Pattern 1 is the default again.
        Ui.AnswerBox("Are you sure", DialogResult.Yes)
        Ui.Answer("frmSavePattern", Sub(f) CType(f, frmSavePattern).btnDelete.PerformClick())
        ChooseDefault("Pattern 1")
        Ui.Run(Sub() main.btnTBsave.PerformClick())
        ' Ui.Messages gathers the texts of the message boxes shown, so the outcome can be checked
        ' by wording.
        Assert.Contains(Ui.Messages, Function(m) m.Contains("has been deleted"))
        Assert.Equal(0L, PatternID("Fridge"))
        ' Deleting the pattern also removes its field rows, and Pattern 1 regains the default.
        Assert.Equal(0L, CLng(App.Scalar("SELECT COUNT(*) FROM tblFieldDef WHERE PatternID=" & id)))
        Assert.True(CBool(App.Scalar("SELECT ""Default"" FROM tblPatternDef WHERE ID=1")))
        Ui.Run(Sub()
                   Assert.DoesNotContain("Fridge", main.cboTBpattern.Items.Cast(Of String))
                   Assert.Equal("Pattern 1", main.cboTBpattern.Text)
               End Sub)
    End Sub

    <Theory>
    <InlineData("Pattern 1")>
    <InlineData("Blank")>
    Public Sub BuiltInPatterns_AreNeitherOverwrittenDeletedNorReused(ByVal name As String)
        ' The built-in pattern is opened first, so the save dialog acts on it.
        Ui.Run(Sub() main.cboTBpattern.Text = name)
        Dim patterns = App.Scalar("SELECT COUNT(*) FROM tblPatternDef")
        Ui.Answer("frmSavePattern", Sub(f)
                                        Dim s = CType(f, frmSavePattern)
                                        ' Three refusals in one dialog: Save disabled, Delete
                                        ' refused, and Save As under the other built-in name
                                        ' refused. For "Blank" the name tried is "Pattern 1", and
                                        ' for "Pattern 1" it is "Blank". btnTitle then leaves the
                                        ' dialog.
                                        Assert.False(s.btnSave.Enabled)
                                        s.btnDelete.PerformClick()
                                        s.btnSaveAs.PerformClick()
                                        s.txtSaveAs.Text = If(name = "Blank", "Pattern 1", "Blank")
                                        s.btnSaveAs.PerformClick()
                                        s.btnTitle.PerformClick()
                                    End Sub)
        Ui.Run(Sub() main.btnTBsave.PerformClick())
        Assert.Contains(Ui.Messages, Function(m) m.Contains("may not be deleted"))
        Assert.Contains(Ui.Messages, Function(m) m.Contains("may not be used"))
        ' The raw scalars are compared, so no pattern row may be added or removed.
        Assert.Equal(patterns, App.Scalar("SELECT COUNT(*) FROM tblPatternDef"))
        Assert.Equal(5L, CLng(App.Scalar("SELECT COUNT(*) FROM tblFieldDef WHERE PatternID=1")))
    End Sub

    ''' <summary>Opens Tools and runs the steps on it; the dialogs they open are answered as queued.</summary>
    Private Sub InTools(ByVal steps As Action(Of frmTools))
        ' The steps run inside frmTools' answer, so dialogs they open are answered from the queue
        ' while Tools is up. Tools is left with btnTitle afterwards, and main's Button7 is what
        ' opens Tools.
        Ui.Answer("frmTools", Sub(f)
                                  steps(CType(f, frmTools))
                                  CType(f, frmTools).btnTitle.PerformClick()
                              End Sub)
        Ui.Run(Sub() main.Button7.PerformClick())
    End Sub

    <Fact>
    Public Sub InstallPatternFromTheLibrary()
        ' The library browser opened by Tools Button8 stays visible after Tools closes. It is
        ' taken from the default form instance so its tree can be driven directly.
        InTools(Sub(t) t.Button8.PerformClick())
        Dim browser As frmPattern = Nothing
        Ui.Run(Sub()
                   browser = Global.WindowsApplication1.My.MyProject.Forms.frmPattern
                   Assert.True(browser.Visible)
                   ' The first root is the "Lid Label" group. Its first child holds the three
                   ' pattern leaves in the order checked.
                   Dim group = browser.TreeView1.Nodes(0)
                   Assert.Equal("Lid Label", group.Text)
                   Dim leaves = group.Nodes(0).Nodes.Cast(Of TreeNode)()
                   Assert.Equal(New String() {"Controlled Drug", "Oral Liquid", "Unit Dose"}, leaves.Select(Function(n) n.Text).ToArray())
                   browser.TreeView1.SelectedNode = leaves.First(Function(n) n.Text = "Oral Liquid")
                   ' Selecting "Oral Liquid" is expected to set intSelectedItem to 2, the value
                   ' the install step uses.
                   Assert.Equal(2S, browser.intSelectedItem)
               End Sub)

        ' A built-in name is refused, then the library's own name is taken.
        Ui.Answer("frmPatternInstall", Sub(f)
                                           Dim p = CType(f, frmPatternInstall)
                                           ' The install form shows the library's stock name and
                                           ' pattern name. The new-name box is tried first with
                                           ' "Blank", which must be refused, then with the library
                                           ' name.
                                           Assert.Equal("Medi-Dose Lid Label Laser - MD240/230 Series", p.txtLabelName.Text)
                                           Assert.Equal("Oral Liquid", p.txtPatternName.Text)
                                           p.txtNewPatternName.Text = "Blank"
                                           p.Button1.PerformClick()
                                           p.txtNewPatternName.Text = "Oral Liquid"
                                           p.Button1.PerformClick()
                                       End Sub)
        Ui.Run(Sub() browser.Button3.PerformClick())
        Assert.Contains(Ui.Messages, Function(m) m.Contains("may not be used"))
        Assert.Contains(Ui.Messages, Function(m) m.Contains("has been installed"))
        Dim id = PatternID("Oral Liquid")
        ' The installed pattern is tied to stock 1, the seeded Medi-Dose stock named in
        ' txtLabelName.
        Assert.Equal(1L, CLng(App.Scalar("SELECT LabelID FROM tblPatternDef WHERE ID=" & id)))
        ' group_concat over a subquery ordered by "Order" lists the fields' Data in field order,
        ' so both the set and the sequence of fields are checked.
        Assert.Equal("btnLabel1,btnLabel6,btnLabel7", App.Scalar("SELECT group_concat(Data) FROM (SELECT Data FROM tblFieldDef WHERE PatternID=" & id & " ORDER BY ""Order"")"))

        ' Installing it again under the same name is refused.
        Ui.Answer("frmPatternInstall", Sub(f)
                                           ' Pressing Button1 again with the name the form offers
                                           ' must be refused. btnTitle then leaves, and the count
                                           ' of one shows no second row was added.
                                           CType(f, frmPatternInstall).Button1.PerformClick()
                                           CType(f, frmPatternInstall).btnTitle.PerformClick()
                                       End Sub)
        Ui.Run(Sub() browser.Button3.PerformClick())
        Assert.Contains(Ui.Messages, Function(m) m.Contains("already a pattern with this name"))
        Assert.Equal(1L, CLng(App.Scalar("SELECT COUNT(*) FROM tblPatternDef WHERE Name='Oral Liquid'")))

        ' Closing the browser reloads the labels: the new pattern is listed and opens.
        Ui.Run(Sub()
                   browser.btnTitle.PerformClick()
                   main.cboTBpattern.Text = "Oral Liquid"
                   Assert.Equal("Oral Liquid", main.cboTBpattern.Text)
                   Assert.Equal(New String() {"btnLabel1", "btnLabel6", "btnLabel7"}, main.lstFields.Select(Function(f) f.Data).ToArray())
                   ' The second field's Top of 30 comes from the library copy, so the places were
                   ' installed along with the fields.
                   Assert.Equal(30, main.lstFields(1).Top)
               End Sub)
    End Sub

    <Fact>
    Public Sub LabelsActivateAndDeactivateStocks()
        ' Active 0, so the new stock starts unchecked in frmLabels and is left out of the main
        ' stock list.
        App.Execute("INSERT INTO tblLabelDef (ID, Name, FileName, Notes, Active, Qty) VALUES (2, 'Test Stock', 'MDLLL', 'A second stock.', 0, 1)")
        Ui.Run(Sub() Assert.Equal(1, main.cboTBLabel.Items.Count))
        ' Each call queues the frmLabels answer and opens frmLabels through Tools Button3. The
        ' node's checked state must equal the stock's current Active (the opposite of the
        ' requested value). Selecting it shows the notes and a 175-wide layout picture, then the
        ' box is set and Button1 saves.
        Dim toggle = Sub(active As Boolean)
                         Ui.Answer("frmLabels", Sub(f)
                                                    Dim l = CType(f, frmLabels)
                                                    Dim nodes = l.tvwLabels.Nodes.Cast(Of TreeNode)().ToList()
                                                    Assert.Equal(New String() {"Medi-Dose Lid Label Laser - MD240/230 Series", "Test Stock"}, nodes.Select(Function(n) n.Text).ToArray())
                                                    Assert.Equal(Not active, nodes(1).Checked)
                                                    l.tvwLabels.SelectedNode = nodes(1)
                                                    Assert.Equal("A second stock.", l.lblDetails.Text)
                                                    Assert.Equal(175, l.mdwLayout.PicWidth)      ' Resource\Layout-MDLLL.bmp
                                                    nodes(1).Checked = active
                                                    l.Button1.PerformClick()
                                                End Sub)
                         InTools(Sub(t) t.Button3.PerformClick())
                     End Sub
        toggle(True)
        Assert.True(CBool(App.Scalar("SELECT Active FROM tblLabelDef WHERE ID=2")))
        Ui.Run(Sub()
                   ' Once active, both stocks are listed, and the selected stock stays the first
                   ' one.
                   Assert.Equal(New String() {"Medi-Dose Lid Label Laser - MD240/230 Series", "Test Stock"}, main.cboTBLabel.Items.Cast(Of String).ToArray())
                   Assert.Equal("Medi-Dose Lid Label Laser - MD240/230 Series", main.cboTBLabel.Text)
               End Sub)
        toggle(False)
        Assert.False(CBool(App.Scalar("SELECT Active FROM tblLabelDef WHERE ID=2")))
        ' Deactivated again, the stock drops out of the list.
        Ui.Run(Sub() Assert.Equal(1, main.cboTBLabel.Items.Count))
    End Sub
End Class
