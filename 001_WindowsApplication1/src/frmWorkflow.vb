' Shows and edits five workflow steps, three rows of access levels and three timeout values, all
' read from and written back to the database through the shared connection Main.conn. On load the
' form first fills its dropdown lists, then sets each combo's text from the tblWorkflowSteps,
' tblRights and tblSettings rows, passing values through Main's Translate functions for display.
' The same Translate functions are applied to the combo text again before each value is written.
' Save updates fixed row IDs, closes the form, has Main reload its workflow steps and closes
' frmTools. The window has no caption of its own, so WndProc lets the user drag it by its
' background.
Imports System.Data.OleDb

Public Class frmWorkflow
    ''' <summary>
    ''' Windows hit-test message and two of its result codes, used only by WndProc to turn the
    ''' client area into a drag handle.
    ''' </summary>
    Const WM_NCHITTEST As Integer = &H84
    Const HTCLIENT As Integer = &H1
    Const HTCAPTION As Integer = &H2

    ''' <summary>
    ''' Runs the default hit-test first so m.Result holds what Windows computed, then reports any
    ''' point on the form's own surface as caption. Windows then moves the form when the user drags
    ''' its background. Without the base call first, m.Result would not yet hold a hit-test result
    ''' to compare.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case WM_NCHITTEST
                MyBase.WndProc(m)
                If m.Result = New IntPtr(HTCLIENT) Then m.Result = New IntPtr(HTCAPTION)
            Case Else

                ' Every other message goes through default handling unchanged.
                MyBase.WndProc(m)
        End Select

    End Sub

    ''' <summary>
    ''' Closes without calling Save_WorkflowSteps, so any edits made on the form are dropped;
    ''' nothing reaches the database until Save.
    ''' </summary>
    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Me.Close()
    End Sub

    Private Sub frmWorkflow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '==========================================================================================================
        'Set Forms Location
        '==========================================================================================================
        Me.Top = Main.curY - Me.Height + 6
        Me.Left = Main.curX - 6

        '==========================================================================================================
        'Load Language Translations
        '==========================================================================================================
        btnTitle.Text = Main.TranslateText(btnTitle.Text)
        Button1.Text = Main.TranslateText(Button1.Text)
        Button2.Text = Main.TranslateText(Button2.Text)

        lbl6.Text = Main.TranslateText(lbl6.Text)
        lbl7.Text = Main.TranslateText(lbl7.Text)
        lbl8.Text = Main.TranslateText(lbl8.Text)
        lblColor.Text = Main.TranslateText(lblColor.Text)
        lblHigh.Text = Main.TranslateText(lblHigh.Text)
        lblLow.Text = Main.TranslateText(lblLow.Text)
        lblMed.Text = Main.TranslateText(lblMed.Text)

        Label1.Text = Main.TranslateText(Label1.Text)
        Label2.Text = Main.TranslateText(Label2.Text)
        Label3.Text = Main.TranslateText(Label3.Text)
        Label4.Text = Main.TranslateText(Label4.Text)
        Label5.Text = Main.TranslateText(Label5.Text)

        CheckBox1.Text = Main.TranslateText(CheckBox1.Text)
        CheckBox2.Text = Main.TranslateText(CheckBox2.Text)
        CheckBox3.Text = Main.TranslateText(CheckBox3.Text)
        CheckBox4.Text = Main.TranslateText(CheckBox4.Text)
        CheckBox5.Text = Main.TranslateText(CheckBox5.Text)

        '==========================================================================================================
        'Setting Colors as per the theme setting
        '==========================================================================================================
        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        tlpWorkArea.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button2.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)

        'Hide all Shadow Forms
        If Main.blnShowMeActive Then
            Main.xShowMe = CShort(frmShowMeTop.Left)
            Main.yShowMe = CShort(frmShowMeTop.Top)
            Main.intShowMeSelectedIndex = CShort(frmShowMeTop.cboShowMeList.SelectedIndex)
            Main.intShowMeStep = CShort(Main.intShowMeStep - 1)
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If

        '==========================================================================================================
        'Load Lists
        '==========================================================================================================
        Load_ColorLists()
        Load_WorkflowLists()
        Load_RightsLists()

        '==========================================================================================================
        'Load User Rights and Workflow
        '==========================================================================================================
        Load_WorkflowSteps()
        Load_Rights()
        Load_TimeOuts()
    End Sub

#Region "Load Functions"
#Region "Load Functions - Dropdown Lists"
    ''' <summary>
    ''' Adds each tblColor Name, after TranslateColor, to all five colour combos in the order the
    ''' table returns them. Each combo is cleared first, so loading the form again does not
    ''' duplicate items. An empty table leaves the lists empty.
    ''' </summary>
    Private Sub Load_ColorLists()
        Dim daTemp As New OleDbDataAdapter("SELECT * FROM tblColor;", Main.conn)
        Dim dsTemp As New DataSet
        Dim rowTemp As DataRow

        daTemp.Fill(dsTemp, "tblColor")

        cboColor1.Items.Clear()
        cboColor2.Items.Clear()
        cboColor3.Items.Clear()
        cboColor4.Items.Clear()
        cboColor5.Items.Clear()

        For Each rowTemp In dsTemp.Tables("tblColor").Rows
            cboColor1.Items.Add(Main.TranslateColor(rowTemp("Name")))
            cboColor2.Items.Add(Main.TranslateColor(rowTemp("Name")))
            cboColor3.Items.Add(Main.TranslateColor(rowTemp("Name")))
            cboColor4.Items.Add(Main.TranslateColor(rowTemp("Name")))
            cboColor5.Items.Add(Main.TranslateColor(rowTemp("Name")))
        Next
    End Sub

    ''' <summary>
    ''' Fills the nine level combos: rows 6 to 8, each with a High, Medium and Low column.
    ''' </summary>
    Private Sub Load_RightsLists()
        Rights_List_Loader(cboHigh6)
        Rights_List_Loader(cboHigh7)
        Rights_List_Loader(cboHigh8)

        Rights_List_Loader(cboMed6)
        Rights_List_Loader(cboMed7)
        Rights_List_Loader(cboMed8)

        Rights_List_Loader(cboLow6)
        Rights_List_Loader(cboLow7)
        Rights_List_Loader(cboLow8)
    End Sub

    ''' <summary>
    ''' Takes a Control and casts it, so passing anything other than a ComboBox throws
    ''' InvalidCastException. The items are added in the order Manage, Edit, View, which makes index
    ''' 0 Manage.
    ''' </summary>
    Private Sub Rights_List_Loader(ByVal ctl As Control)
        CType(ctl, ComboBox).Items.Clear()
        CType(ctl, ComboBox).Items.Add(Main.TranslateLevel("Manage"))
        CType(ctl, ComboBox).Items.Add(Main.TranslateLevel("Edit"))
        CType(ctl, ComboBox).Items.Add(Main.TranslateLevel("View"))
    End Sub

    ''' <summary>
    ''' Fills the fifteen setting combos: steps 1 to 5, each with a High, Medium and Low column.
    ''' </summary>
    Private Sub Load_WorkflowLists()
        Workflow_List_Loader(cboHigh1)
        Workflow_List_Loader(cboHigh2)
        Workflow_List_Loader(cboHigh3)
        Workflow_List_Loader(cboHigh4)
        Workflow_List_Loader(cboHigh5)

        Workflow_List_Loader(cboMed1)
        Workflow_List_Loader(cboMed2)
        Workflow_List_Loader(cboMed3)
        Workflow_List_Loader(cboMed4)
        Workflow_List_Loader(cboMed5)

        Workflow_List_Loader(cboLow1)
        Workflow_List_Loader(cboLow2)
        Workflow_List_Loader(cboLow3)
        Workflow_List_Loader(cboLow4)
        Workflow_List_Loader(cboLow5)
    End Sub

    ''' <summary>
    ''' Item order is Allowed, Required, Denied, which makes index 0 Allowed.
    ''' </summary>
    Private Sub Workflow_List_Loader(ByVal ctl As Control)
        CType(ctl, ComboBox).Items.Clear()
        CType(ctl, ComboBox).Items.Add(Main.TranslateRight("Allowed"))
        CType(ctl, ComboBox).Items.Add(Main.TranslateRight("Required"))
        CType(ctl, ComboBox).Items.Add(Main.TranslateRight("Denied"))
    End Sub

#End Region ' Load Functions - Dropdown Lists

    ''' <summary>
    ''' Maps tblRights rows by ID to combo rows 6, 7 and 8. Rows with any other ID are skipped. If
    ''' an ID is missing, its three combos keep whatever text they had.
    ''' </summary>
    Private Sub Load_Rights()
        Dim daTemp As New OleDbDataAdapter("SELECT * FROM tblRights;", Main.conn)
        Dim dsTemp As New DataSet

        daTemp.Fill(dsTemp, "tblRights")

        Dim SomeToolTip As New ToolTip
        Dim rowTemp As DataRow

        For Each rowTemp In dsTemp.Tables("tblRights").Rows
            Select Case rowTemp("ID")
                Case "1"
                    ' The stored value is shown through TranslateLevel, the same function
                    ' Save_WorkflowSteps applies before writing it back.
                    cboHigh6.Text = Main.TranslateLevel(rowTemp("High"))
                    cboMed6.Text = Main.TranslateLevel(rowTemp("Medium"))
                    cboLow6.Text = Main.TranslateLevel(rowTemp("Low"))

                Case "2"
                    cboHigh7.Text = Main.TranslateLevel(rowTemp("High"))
                    cboMed7.Text = Main.TranslateLevel(rowTemp("Medium"))
                    cboLow7.Text = Main.TranslateLevel(rowTemp("Low"))

                Case "3"
                    cboHigh8.Text = Main.TranslateLevel(rowTemp("High"))
                    cboMed8.Text = Main.TranslateLevel(rowTemp("Medium"))
                    cboLow8.Text = Main.TranslateLevel(rowTemp("Low"))
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Maps tblWorkflowSteps rows with IDs 1 to 5 onto the matching checkbox, colour combo and
    ''' three setting combos. Rows with other IDs are skipped.
    ''' </summary>
    Private Sub Load_WorkflowSteps()
        Dim daTemp As New OleDbDataAdapter("SELECT * FROM tblWorkflowSteps;", Main.conn)
        Dim dsTemp As New DataSet

        daTemp.Fill(dsTemp, "tblWorkflowSteps")

        Dim SomeToolTip As New ToolTip
        Dim rowTemp As DataRow

        For Each rowTemp In dsTemp.Tables("tblWorkflowSteps").Rows
            Select Case rowTemp("ID")
                Case "1"
                    ' The Active field is converted to Boolean implicitly. When this changes the
                    ' box's state, CheckBox_CheckedChanged runs and enables or disables that
                    ' step's combos.
                    CheckBox1.Checked = rowTemp("Active")
                    ' If the translated colour matches a list item, setting Text changes the
                    ' selected index and cboColor_SelectedIndexChanged paints the combo in that
                    ' colour during load.
                    cboColor1.Text = Main.TranslateColor(rowTemp("Color"))
                    ' Puts the caret at the start with no text selected after Text was assigned.
                    cboColor1.Select(0, 0)
                    cboHigh1.Text = Main.TranslateRight(rowTemp("High"))
                    cboMed1.Text = Main.TranslateRight(rowTemp("Medium"))
                    cboLow1.Text = Main.TranslateRight(rowTemp("Low"))

                Case "2"
                    CheckBox2.Checked = rowTemp("Active")
                    cboColor2.Text = Main.TranslateColor(rowTemp("Color"))
                    cboColor2.Select(0, 0)
                    cboHigh2.Text = Main.TranslateRight(rowTemp("High"))
                    cboMed2.Text = Main.TranslateRight(rowTemp("Medium"))
                    cboLow2.Text = Main.TranslateRight(rowTemp("Low"))

                Case "3"
                    CheckBox3.Checked = rowTemp("Active")
                    cboColor3.Text = Main.TranslateColor(rowTemp("Color"))
                    cboColor3.Select(0, 0)
                    cboHigh3.Text = Main.TranslateRight(rowTemp("High"))
                    cboMed3.Text = Main.TranslateRight(rowTemp("Medium"))
                    cboLow3.Text = Main.TranslateRight(rowTemp("Low"))

                Case "4"
                    CheckBox4.Checked = rowTemp("Active")
                    cboColor4.Text = Main.TranslateColor(rowTemp("Color"))
                    cboColor4.Select(0, 0)
                    cboHigh4.Text = Main.TranslateRight(rowTemp("High"))
                    cboMed4.Text = Main.TranslateRight(rowTemp("Medium"))
                    cboLow4.Text = Main.TranslateRight(rowTemp("Low"))

                Case "5"
                    CheckBox5.Checked = rowTemp("Active")
                    cboColor5.Text = Main.TranslateColor(rowTemp("Color"))
                    cboColor5.Select(0, 0)
                    cboHigh5.Text = Main.TranslateRight(rowTemp("High"))
                    cboMed5.Text = Main.TranslateRight(rowTemp("Medium"))
                    cboLow5.Text = Main.TranslateRight(rowTemp("Low"))

            End Select
        Next
    End Sub

    ''' <summary>
    ''' Applies every tblSettings row in turn, so if there are several rows the last one read sets
    ''' the three timeout combos. Save writes only to the row with ID 1. The timeout values go
    ''' through TranslateLevel, as the access levels do.
    ''' </summary>
    Private Sub Load_TimeOuts()
        Dim daTemp As New OleDbDataAdapter("SELECT * FROM tblSettings;", Main.conn)
        Dim dsTemp As New DataSet
        Dim rowTemp As DataRow

        daTemp.Fill(dsTemp, "tblSettings")

        For Each rowTemp In dsTemp.Tables("tblSettings").Rows
            cboHigh9.Text = Main.TranslateLevel(rowTemp("TimeOutH"))
            cboMed9.Text = Main.TranslateLevel(rowTemp("TimeOutM"))
            cboLow9.Text = Main.TranslateLevel(rowTemp("TimeOutL"))
        Next
    End Sub
#End Region ' Load Functions

#Region "Events"

    Private Sub cboColor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboColor1.SelectedIndexChanged, cboColor2.SelectedIndexChanged, cboColor3.SelectedIndexChanged, cboColor4.SelectedIndexChanged, cboColor5.SelectedIndexChanged
        Dim daTemp As New OleDbDataAdapter("SELECT * FROM tblColor WHERE Name=?;", Main.conn)
        daTemp.SelectCommand.Parameters.AddWithValue("@Name", Main.TranslateColor(CType(sender, ComboBox).Text))
        Dim dsTemp As New DataSet
        Dim rowTemp As DataRow

        daTemp.Fill(dsTemp, "tblColor")

        For Each rowTemp In dsTemp.Tables("tblColor").Rows
            ' The field values are converted to Integer implicitly; a null or out-of-range
            ' component makes this throw.
            CType(sender, ComboBox).BackColor = Color.FromArgb(rowTemp("LightRed"), rowTemp("LightGreen"), rowTemp("LightBlue"))
            CType(sender, ComboBox).ForeColor = Color.FromArgb(rowTemp("DarkRed"), rowTemp("DarkGreen"), rowTemp("DarkBlue"))
            ' Moves focus from the colour combo to Button1 each time a colour row is applied.
            Button1.Focus()
        Next
    End Sub

    ''' <summary>
    ''' Depends on each checkbox's Tag being "1" to "5" to pick which step's combos to enable. A box
    ''' with any other Tag changes nothing.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged, CheckBox2.CheckedChanged, CheckBox3.CheckedChanged, CheckBox4.CheckedChanged, CheckBox5.CheckedChanged
        Select Case CType(sender, CheckBox).Tag
            Case "1"
                cboColor1.Enabled = CType(sender, CheckBox).Checked
                cboHigh1.Enabled = CType(sender, CheckBox).Checked
                cboMed1.Enabled = CType(sender, CheckBox).Checked
                cboLow1.Enabled = CType(sender, CheckBox).Checked

            Case "2"
                cboColor2.Enabled = CType(sender, CheckBox).Checked
                cboHigh2.Enabled = CType(sender, CheckBox).Checked
                cboMed2.Enabled = CType(sender, CheckBox).Checked
                cboLow2.Enabled = CType(sender, CheckBox).Checked

            Case "3"
                cboColor3.Enabled = CType(sender, CheckBox).Checked
                cboHigh3.Enabled = CType(sender, CheckBox).Checked
                cboMed3.Enabled = CType(sender, CheckBox).Checked
                cboLow3.Enabled = CType(sender, CheckBox).Checked

            Case "4"
                cboColor4.Enabled = CType(sender, CheckBox).Checked
                cboHigh4.Enabled = CType(sender, CheckBox).Checked
                cboMed4.Enabled = CType(sender, CheckBox).Checked
                cboLow4.Enabled = CType(sender, CheckBox).Checked

            Case "5"
                cboColor5.Enabled = CType(sender, CheckBox).Checked
                cboHigh5.Enabled = CType(sender, CheckBox).Checked
                cboMed5.Enabled = CType(sender, CheckBox).Checked
                cboLow5.Enabled = CType(sender, CheckBox).Checked

        End Select
    End Sub

    ''' <summary>
    ''' The button's Tag chooses the action. On Save, the database is written first. Only after that
    ''' is the form closed, Main reloads its workflow steps from the now-updated tables, and
    ''' frmTools is closed. If a write throws, the steps after it do not run and the form stays
    ''' open.
    ''' </summary>
    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click
        Select Case CType(sender, Button).Tag
            Case "Save"
                Save_WorkflowSteps()
                Me.Close()
                Main.Load_WorkflowSteps()
                frmTools.Close()
            Case "Help"
                ' The help file path is Main.strEXEPath joined directly to "help\OBREZA.chm", so
                ' strEXEPath must already end with a path separator.
                Help.ShowHelp(Me, Main.strEXEPath & "help\OBREZA.chm", HelpNavigator.Topic, "WorkflowMenu.htm")
        End Select
    End Sub

#End Region

#Region "Save Functions"

    ''' <summary>
    ''' First normalises the form, then runs nine UPDATE statements against fixed row IDs on
    ''' Main.conn, one at a time. The statements are not in a transaction, so if one fails, the rows
    ''' written before it stay changed.
    ''' </summary>
    Private Sub Save_WorkflowSteps()
        Dim cmdTemp As OleDbCommand
        Dim strTemp As String

        ' An active step 2 forces step 3 active too. This runs before the reset blocks below, so
        ' step 3 is then saved as active with its own settings rather than reset to Allowed.
        ' Setting Checked also fires CheckBox_CheckedChanged, which enables step 3's combos.
        If CheckBox2.Checked Then CheckBox3.Checked = True

        ' For each inactive step, its three settings are set to Allowed before saving, so an
        ' inactive step is stored as Allowed whatever was chosen before. Its colour is saved as it
        ' stands.
        If CheckBox1.Checked = False Then
            cboHigh1.Text = Main.TranslateRight("Allowed")
            cboMed1.Text = Main.TranslateRight("Allowed")
            cboLow1.Text = Main.TranslateRight("Allowed")
        End If

        If CheckBox2.Checked = False Then
            cboHigh2.Text = Main.TranslateRight("Allowed")
            cboMed2.Text = Main.TranslateRight("Allowed")
            cboLow2.Text = Main.TranslateRight("Allowed")
        End If

        If CheckBox3.Checked = False Then
            cboHigh3.Text = Main.TranslateRight("Allowed")
            cboMed3.Text = Main.TranslateRight("Allowed")
            cboLow3.Text = Main.TranslateRight("Allowed")
        End If

        If CheckBox4.Checked = False Then
            cboHigh4.Text = Main.TranslateRight("Allowed")
            cboMed4.Text = Main.TranslateRight("Allowed")
            cboLow4.Text = Main.TranslateRight("Allowed")
        End If

        If CheckBox5.Checked = False Then
            cboHigh5.Text = Main.TranslateRight("Allowed")
            cboMed5.Text = Main.TranslateRight("Allowed")
            cboLow5.Text = Main.TranslateRight("Allowed")
        End If

        'Save Workflow Steps
        '==========================================================================================================
        strTemp = "UPDATE tblWorkflowSteps SET "
        strTemp &= "[Active]=?, "
        strTemp &= "[High]=?, "
        strTemp &= "[Medium]=?, "
        strTemp &= "[Low]=?, "
        strTemp &= "[Color]=? "
        ' If no row has this ID, the UPDATE changes nothing and no row is inserted. The same holds
        ' for every UPDATE below.
        strTemp &= "WHERE ((([ID])=1));"
        cmdTemp = New OleDbCommand(strTemp, Main.conn)
        cmdTemp.Parameters.AddWithValue("@Active", CheckBox1.Checked)
        ' The displayed text is passed through TranslateRight before storage, the same function
        ' used when the value was loaded.
        cmdTemp.Parameters.AddWithValue("@High", Main.TranslateRight(cboHigh1.Text))
        cmdTemp.Parameters.AddWithValue("@Medium", Main.TranslateRight(cboMed1.Text))
        cmdTemp.Parameters.AddWithValue("@Low", Main.TranslateRight(cboLow1.Text))
        cmdTemp.Parameters.AddWithValue("@Color", Main.TranslateColor(cboColor1.Text))
        cmdTemp.ExecuteNonQuery()

        strTemp = "UPDATE tblWorkflowSteps SET "
        strTemp &= "[Active]=?, "
        strTemp &= "[High]=?, "
        strTemp &= "[Medium]=?, "
        strTemp &= "[Low]=?, "
        strTemp &= "[Color]=? "
        strTemp &= "WHERE ((([ID])=2));"
        cmdTemp = New OleDbCommand(strTemp, Main.conn)
        cmdTemp.Parameters.AddWithValue("@Active", CheckBox2.Checked)
        cmdTemp.Parameters.AddWithValue("@High", Main.TranslateRight(cboHigh2.Text))
        cmdTemp.Parameters.AddWithValue("@Medium", Main.TranslateRight(cboMed2.Text))
        cmdTemp.Parameters.AddWithValue("@Low", Main.TranslateRight(cboLow2.Text))
        cmdTemp.Parameters.AddWithValue("@Color", Main.TranslateColor(cboColor2.Text))
        cmdTemp.ExecuteNonQuery()

        strTemp = "UPDATE tblWorkflowSteps SET "
        strTemp &= "[Active]=?, "
        strTemp &= "[High]=?, "
        strTemp &= "[Medium]=?, "
        strTemp &= "[Low]=?, "
        strTemp &= "[Color]=? "
        strTemp &= "WHERE ((([ID])=3));"
        cmdTemp = New OleDbCommand(strTemp, Main.conn)
        cmdTemp.Parameters.AddWithValue("@Active", CheckBox3.Checked)
        cmdTemp.Parameters.AddWithValue("@High", Main.TranslateRight(cboHigh3.Text))
        cmdTemp.Parameters.AddWithValue("@Medium", Main.TranslateRight(cboMed3.Text))
        cmdTemp.Parameters.AddWithValue("@Low", Main.TranslateRight(cboLow3.Text))
        cmdTemp.Parameters.AddWithValue("@Color", Main.TranslateColor(cboColor3.Text))
        cmdTemp.ExecuteNonQuery()

        strTemp = "UPDATE tblWorkflowSteps SET "
        strTemp &= "[Active]=?, "
        strTemp &= "[High]=?, "
        strTemp &= "[Medium]=?, "
        strTemp &= "[Low]=?, "
        strTemp &= "[Color]=? "
        strTemp &= "WHERE ((([ID])=4));"
        cmdTemp = New OleDbCommand(strTemp, Main.conn)
        cmdTemp.Parameters.AddWithValue("@Active", CheckBox4.Checked)
        cmdTemp.Parameters.AddWithValue("@High", Main.TranslateRight(cboHigh4.Text))
        cmdTemp.Parameters.AddWithValue("@Medium", Main.TranslateRight(cboMed4.Text))
        cmdTemp.Parameters.AddWithValue("@Low", Main.TranslateRight(cboLow4.Text))
        cmdTemp.Parameters.AddWithValue("@Color", Main.TranslateColor(cboColor4.Text))
        cmdTemp.ExecuteNonQuery()

        strTemp = "UPDATE tblWorkflowSteps SET "
        strTemp &= "[Active]=?, "
        strTemp &= "[High]=?, "
        strTemp &= "[Medium]=?, "
        strTemp &= "[Low]=?, "
        strTemp &= "[Color]=? "
        strTemp &= "WHERE ((([ID])=5));"
        cmdTemp = New OleDbCommand(strTemp, Main.conn)
        cmdTemp.Parameters.AddWithValue("@Active", CheckBox5.Checked)
        cmdTemp.Parameters.AddWithValue("@High", Main.TranslateRight(cboHigh5.Text))
        cmdTemp.Parameters.AddWithValue("@Medium", Main.TranslateRight(cboMed5.Text))
        cmdTemp.Parameters.AddWithValue("@Low", Main.TranslateRight(cboLow5.Text))
        cmdTemp.Parameters.AddWithValue("@Color", Main.TranslateColor(cboColor5.Text))
        cmdTemp.ExecuteNonQuery()

        ' Level rows 1 to 3 of tblRights take their values from combo rows 6 to 8, each passed
        ' through TranslateLevel.
        strTemp = "UPDATE tblRights SET "
        strTemp &= "[High]=?, "
        strTemp &= "[Medium]=?, "
        strTemp &= "[Low]=? "
        strTemp &= "WHERE ((([ID])=1));"
        cmdTemp = New OleDbCommand(strTemp, Main.conn)
        cmdTemp.Parameters.AddWithValue("@High", Main.TranslateLevel(cboHigh6.Text))
        cmdTemp.Parameters.AddWithValue("@Medium", Main.TranslateLevel(cboMed6.Text))
        cmdTemp.Parameters.AddWithValue("@Low", Main.TranslateLevel(cboLow6.Text))
        cmdTemp.ExecuteNonQuery()

        strTemp = "UPDATE tblRights SET "
        strTemp &= "[High]=?, "
        strTemp &= "[Medium]=?, "
        strTemp &= "[Low]=? "
        strTemp &= "WHERE ((([ID])=2));"
        cmdTemp = New OleDbCommand(strTemp, Main.conn)
        cmdTemp.Parameters.AddWithValue("@High", Main.TranslateLevel(cboHigh7.Text))
        cmdTemp.Parameters.AddWithValue("@Medium", Main.TranslateLevel(cboMed7.Text))
        cmdTemp.Parameters.AddWithValue("@Low", Main.TranslateLevel(cboLow7.Text))
        cmdTemp.ExecuteNonQuery()

        strTemp = "UPDATE tblRights SET "
        strTemp &= "[High]=?, "
        strTemp &= "[Medium]=?, "
        strTemp &= "[Low]=? "
        strTemp &= "WHERE ((([ID])=3));"
        cmdTemp = New OleDbCommand(strTemp, Main.conn)
        cmdTemp.Parameters.AddWithValue("@High", Main.TranslateLevel(cboHigh8.Text))
        cmdTemp.Parameters.AddWithValue("@Medium", Main.TranslateLevel(cboMed8.Text))
        cmdTemp.Parameters.AddWithValue("@Low", Main.TranslateLevel(cboLow8.Text))
        cmdTemp.ExecuteNonQuery()

        ' Only the settings row with ID 1 receives the three timeout values.
        strTemp = "UPDATE tblSettings SET "
        strTemp &= "[TimeOutH]=?, "
        strTemp &= "[TimeOutM]=?, "
        strTemp &= "[TimeOutL]=? "
        strTemp &= "WHERE ((([ID])=1));"
        cmdTemp = New OleDbCommand(strTemp, Main.conn)
        cmdTemp.Parameters.AddWithValue("@TimeOutH", Main.TranslateLevel(cboHigh9.Text))
        cmdTemp.Parameters.AddWithValue("@TimeOutM", Main.TranslateLevel(cboMed9.Text))
        cmdTemp.Parameters.AddWithValue("@TimeOutL", Main.TranslateLevel(cboLow9.Text))
        cmdTemp.ExecuteNonQuery()
    End Sub

#End Region ' Save Functions

#Region "Show Me"

    ''' <summary>
    ''' Passes the click on to Main's Show Me Next handler, and only while Main's Next button is
    ''' enabled.
    ''' </summary>
    Private Sub btnShowMeNext_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Main.btnShowMeNext.Enabled Then
            Main.btnShowMeNext_Click(Main.btnShowMeNext, e)
        End If
    End Sub

    ''' <summary>
    ''' Calls the same Main handler as the Next button, only while Main's Back button is enabled. It
    ''' passes that Back button as the sender.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Main.btnShowMeBack.Enabled Then
            Main.btnShowMeNext_Click(Main.btnShowMeBack, e)
        End If
    End Sub

#End Region

End Class
