' A step-by-step "show me" walkthrough window that lists topics from tblShowMe and leaves the
' walkthrough state and step logic to Main. Load places and colours the window from Main's
' settings and translates the button captions. It then fills the combo with a "Topics" entry
' followed by the topic titles and resumes an active walkthrough if there is one. Choosing a topic
' maps the combo index through dicShowMe to a database ID for Main.ShowMeOpen. Back and Next
' forward to Main's next handler, and the title button cancels the walkthrough and closes the
' window.
Option Explicit On

Public Class frmShowMeTop
    ''' <summary>
    ''' Maps each combo index to a tblShowMe ID; key 0 holds 0 for the "Topics" entry, so indexes 1
    ''' to n match the rows in title order.
    ''' </summary>
    Dim dicShowMe As New Dictionary(Of Short, Short)

#Region "Move Form"
    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCLIENT As Integer = &H1
    Private Const HTCAPTION As Integer = &H2
    Private Const WM_CLOSE As Integer = &H10

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case WM_NCHITTEST
                MyBase.WndProc(m)
                ' Reporting client-area hits as caption hits makes Windows treat a press anywhere
                ' on the form body as a title-bar drag, which lets the window be moved.
                If m.Result = HTCLIENT Then
                    m.Result = HTCAPTION
                End If
                Exit Select
            Case WM_CLOSE
                ' A menu opened with ShowDialog disables this window before its Load closes and
                ' reopens it; Mono ignores the close of a disabled window, so it is enabled first.
                Me.Enabled = True
                MyBase.WndProc(m)
                Exit Select
            Case Else
                MyBase.WndProc(m)
                Exit Select
        End Select
    End Sub 'WndProc
#End Region

    Private Sub frmTopMostTest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Grab default position for this window.
        Me.Top = Main.yShowMe
        Me.Left = Main.xShowMe


        'Set button text
        Button1.Text = Main.TranslateText(Button1.Text)
        Button2.Text = Main.TranslateText(Button2.Text)
        Button3.Text = Main.TranslateText(Button3.Text)
        btnTitle.Text = Main.TranslateText(btnTitle.Text)

        'Set colors
        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)

        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Button1.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Button2.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Button3.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button3.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)

        'Fill List
        LoadList()

        ' When the saved index is not 0, restoring it raises SelectedIndexChanged, which reopens
        ' that topic before Main's next handler advances the walkthrough.
        If Main.blnShowMeActive Then
            cboShowMeList.SelectedIndex = Main.intShowMeSelectedIndex
            Main.btnShowMeNext_Click(Main.btnShowMeNext, e)
        End If

    End Sub

    Private Sub LoadList()
        'List of topics
        Dim SQLShowMeList As String = "SELECT [Title], [ID] FROM tblShowMe WHERE Process = 1 ORDER BY [Title];"
        Dim daShowMe As New OleDb.OleDbDataAdapter(SQLShowMeList, Main.conn)
        Dim dsShowMe As New DataSet
        Dim drShowMe As DataRow
        Dim i As Short = 0

        cboShowMeList.Items.Clear()
        dicShowMe.Clear()

        i = 0
        cboShowMeList.Items.Add(Main.TranslateText("Topics"))
        dicShowMe.Add(0, 0)


        daShowMe.Fill(dsShowMe, "tblShowMe")

        ' Each row's ID is stored under its combo position; for example, the third title is added
        ' at index 3 with key 3.
        For Each drShowMe In dsShowMe.Tables("tblShowMe").Rows
            i = CType(i + 1, Short)
            cboShowMeList.Items.Add(Main.TranslateText(drShowMe("Title")))
            dicShowMe.Add(i, drShowMe("ID"))
        Next
        cboShowMeList.SelectedIndex = -1
        ' Setting index 0 raises SelectedIndexChanged, which disables the navigation buttons and
        ' shows the introductory text.
        cboShowMeList.SelectedIndex = 0

    End Sub

    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Main.intShowMeMaxStep = 0
        Main.intShowMeStep = 0
        Main.intShowMeSelectedIndex = 0
        ' The step counters and the saved index are reset before the cancel. Clearing
        ' blnShowMeActive afterwards stops the next Load from resuming a topic.
        Main.btnShowMeCancel_Click(Main.btnShowMeCancel, e)
        Main.blnShowMeActive = False
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Main.btnShowMeNext_Click(Main.btnShowMeNext, e)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Back goes through the same handler as Next, and only the sender differs.
        Main.btnShowMeNext_Click(Main.btnShowMeBack, e)
    End Sub

    Private Sub cboShowMeList_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboShowMeList.DropDown
        Main.intShowMeMaxStep = 0
        Main.intShowMeStep = 0
        Main.intShowMeSelectedIndex = 0
        Main.btnShowMeCancel_Click(Main.btnShowMeCancel, e)

        ' After the cancel resets everything, the step is set to 1 for the topic about to be
        ' picked from the list.
        Main.intShowMeStep = 1

    End Sub

    Private Sub cboShowMeList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboShowMeList.SelectedIndexChanged
        ' Index 0 is the "Topics" entry, so no topic is opened and the step counter shows "-- of
        ' --".
        If cboShowMeList.SelectedIndex = 0 Then
            Button1.Enabled = False
            Button3.Enabled = False
            Button2.Text = Main.TranslateText("-- of --")
            Label2.Text = Main.TranslateText("Choose a topic above and") & vbCrLf & Main.TranslateText("follow along with the") & vbCrLf & Main.TranslateText("step by step instructions.") & vbCrLf & Main.TranslateText("* NOTE *") & vbCrLf & Main.TranslateText("Drag the dark border of any window") & vbCrLf & Main.TranslateText("to move it around the screen.")
        Else
            Main.ShowMeOpen(dicShowMe(cboShowMeList.SelectedIndex))
        End If
    End Sub

    Private Sub frmShowMeTop_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        ' The move cursor signals that the whole form can be dragged, which works through the
        ' hit-test handling in WndProc.
        Me.Cursor = Cursors.SizeAll

    End Sub

    Private Sub frmShowMeTop_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub
End Class
