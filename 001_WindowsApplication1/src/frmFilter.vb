''' <summary>
''' Builds a row filter for the log from the user's choices and hands it to the main form. Each of
''' sixteen check boxes turns on one field's input: a text box, a pair of date pickers or the
''' controlled-substance list. Apply joins the checked conditions with AND into a WHERE clause in
''' Main.strFilter, then calls Main.Load_TreeView and closes. Clear empties the boxes and
''' Main.strFilter without reloading anything. On load the form places itself next to a point held
''' by Main, translates its captions and takes its colours from Main, and a press anywhere on its
''' body drags the window.
''' </summary>
Public Class frmFilter

    ''' <summary>
    ''' Windows asks with WM_NCHITTEST which part of the window lies under the cursor; HTCLIENT and
    ''' HTCAPTION are two of the codes it can be told.
    ''' </summary>
    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCLIENT As Integer = &H1
    Private Const HTCAPTION As Integer = &H2

    ''' <summary>
    ''' The form answers hit tests so that Windows treats a press on the form's body like a press on
    ''' a title bar, and the window can be dragged from there. Child controls get their own hit-test
    ''' messages, so buttons and boxes still take clicks.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)

        'Dragging is allowed from the client area.
        Select Case m.Msg
            Case WM_NCHITTEST
                ' The base call must run first so that m.Result holds the default code. Only
                ' HTCLIENT is replaced, so borders and other areas keep their normal behaviour.
                MyBase.WndProc(m)
                If m.Result = HTCLIENT Then m.Result = HTCAPTION
            Case Else
                ' Every other message goes to the base window procedure unchanged.
                MyBase.WndProc(m)
        End Select

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Closes without applying anything, so Main.strFilter keeps whatever it held before.
        Close()
    End Sub

    ''' <summary>
    ''' Sets up the form before it is shown: position, translated captions, colours, list items,
    ''' check-box captions and the show-me window.
    ''' </summary>
    Private Sub frmFilter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set the location
        Me.Top = CInt(Main.curY - Me.Height / 2)
        Me.Left = Main.curX

        'Translate
        Button1.Text = Main.TranslateText(Button1.Text)
        ' Each caption is passed through Main.TranslateText and replaced by the result.
        Button8.Text = Main.TranslateText(Button8.Text)
        Button7.Text = Main.TranslateText(Button7.Text)
        Button5.Text = Main.TranslateText(Button5.Text)

        Label2.Text = Main.TranslateText(Label2.Text)
        Label3.Text = Main.TranslateText(Label3.Text)
        Label4.Text = Main.TranslateText(Label4.Text)
        Label5.Text = Main.TranslateText(Label5.Text)
        Label6.Text = Main.TranslateText(Label6.Text)
        Label7.Text = Main.TranslateText(Label7.Text)

        ' Dark shades go to the form background and to every button's hover colour. Light shades
        ' go to Button1 and TableLayoutPanel4.
        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button1.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        TableLayoutPanel4.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Button8.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button7.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button5.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)

        'Load Control elements
        Load_ControllType()

        'Set checkbox names
        CheckBox1.Text = Main.btnLabel1.Text
        ' Captions come from Main's button labels in a mixed order; for example, CheckBox7 takes
        ' btnLabel9 and CheckBox14 takes btnLabel7. Apply_Filter fixes the column for each box by
        ' its number, so a caption changed here must still match that column.
        CheckBox2.Text = Main.btnLabel2.Text
        CheckBox3.Text = Main.btnLabel3.Text
        CheckBox4.Text = Main.btnLabel4.Text
        CheckBox5.Text = Main.btnLabel5.Text
        CheckBox6.Text = Main.btnLabel6.Text
        CheckBox7.Text = Main.btnLabel9.Text
        CheckBox8.Text = Main.btnLabel10.Text
        CheckBox9.Text = Main.btnLabel11.Text
        CheckBox10.Text = Main.btnLabel12.Text
        CheckBox11.Text = Main.btnLabel13.Text
        CheckBox12.Text = Main.btnLabel19.Text
        CheckBox13.Text = Main.btnLabel18.Text
        CheckBox14.Text = Main.btnLabel7.Text
        CheckBox15.Text = Main.btnLabel14.Text
        CheckBox16.Text = Main.btnLabel15.Text

        'If showme is turned on
        If Main.blnShowMeActive = True Then
            ' The show-me window's position and list selection are saved into Main, and its step
            ' counter is reduced by one. All of this happens before the window is closed and shown
            ' again.
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep = Main.intShowMeStep - 1
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If

    End Sub

    Private Sub Load_ControllType()

        'Fill Controlled Substance
        cboControlled.Items.Clear()
        ' Apply_Filter passes the selected text through the same TranslateNone function before
        ' quoting it.
        cboControlled.Items.Add(Main.TranslateNone("(None)"))
        cboControlled.Items.Add("I")
        cboControlled.Items.Add("II")
        cboControlled.Items.Add("III")
        cboControlled.Items.Add("IV")
        cboControlled.Items.Add("V")

    End Sub

    ''' <summary>
    ''' A single handler serves all sixteen boxes. It recomputes every input's Enabled state from
    ''' every box rather than from the sender alone, so any one change leaves all inputs in step.
    ''' Boxes 13 to 15 each enable a start/end date pair, and box 16 enables the list.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged, CheckBox2.CheckedChanged, CheckBox3.CheckedChanged, CheckBox4.CheckedChanged, CheckBox5.CheckedChanged, CheckBox6.CheckedChanged, CheckBox7.CheckedChanged, CheckBox8.CheckedChanged, CheckBox9.CheckedChanged, CheckBox10.CheckedChanged, CheckBox11.CheckedChanged, CheckBox12.CheckedChanged, CheckBox13.CheckedChanged, CheckBox14.CheckedChanged, CheckBox15.CheckedChanged, CheckBox16.CheckedChanged
        'Toggle the text boxes
        TextBox1.Enabled = CheckBox1.Checked
        TextBox2.Enabled = CheckBox2.Checked
        TextBox3.Enabled = CheckBox3.Checked
        TextBox4.Enabled = CheckBox4.Checked
        TextBox5.Enabled = CheckBox5.Checked
        TextBox6.Enabled = CheckBox6.Checked
        TextBox7.Enabled = CheckBox7.Checked
        TextBox8.Enabled = CheckBox8.Checked
        TextBox9.Enabled = CheckBox9.Checked
        TextBox10.Enabled = CheckBox10.Checked
        TextBox11.Enabled = CheckBox11.Checked
        TextBox12.Enabled = CheckBox12.Checked
        dtpPkgdStart.Enabled = CheckBox13.Checked
        dtpPkgdEnd.Enabled = CheckBox13.Checked
        dtpExpStart.Enabled = CheckBox14.Checked
        dtpExpEnd.Enabled = CheckBox14.Checked
        dtpMfgStart.Enabled = CheckBox15.Checked
        dtpMfgEnd.Enabled = CheckBox15.Checked
        cboControlled.Enabled = CheckBox16.Checked
    End Sub

    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click, Button7.Click, Button8.Click
        ' Chooses the action by the clicked button's Tag, which must be exactly "Apply", "Clear"
        ' or "Help". Any other Tag does nothing.
        Select Case CType(sender, Button).Tag
            Case "Apply"
                Apply_Filter()
            Case "Clear"
                Clear_Fields()
            Case "Help"
                ' Opens the help file at the FilterMenu.htm topic. Main.strEXEPath is joined to
                ' "help\" directly, so it must already end with a path separator.
                Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "FilterMenu.htm")
        End Select
    End Sub

    Private Sub Apply_Filter()

        ' blnIsActive records whether any box is checked. blnFirstItem records whether a condition
        ' has been written yet, which decides whether the next one needs a leading " AND ".
        Dim blnIsActive As Boolean = False
        Dim blnFirstItem As Boolean = True

        'Check to see if there is one check
        If CheckBox1.Checked = True Then
            ' The ElseIf chain stops at the first checked box, since one is enough to need a WHERE
            ' clause.
            blnIsActive = True
        ElseIf CheckBox2.Checked = True Then
            blnIsActive = True
        ElseIf CheckBox3.Checked = True Then
            blnIsActive = True
        ElseIf CheckBox4.Checked = True Then
            blnIsActive = True
        ElseIf CheckBox5.Checked = True Then
            blnIsActive = True
        ElseIf CheckBox6.Checked = True Then
            blnIsActive = True
        ElseIf CheckBox7.Checked = True Then
            blnIsActive = True
        ElseIf CheckBox8.Checked = True Then
            blnIsActive = True
        ElseIf CheckBox9.Checked = True Then
            blnIsActive = True
        ElseIf CheckBox10.Checked = True Then
            blnIsActive = True
        ElseIf CheckBox11.Checked = True Then
            blnIsActive = True
        ElseIf CheckBox12.Checked = True Then
            blnIsActive = True
        ElseIf CheckBox13.Checked = True Then
            blnIsActive = True
        ElseIf CheckBox14.Checked = True Then
            blnIsActive = True
        ElseIf CheckBox15.Checked = True Then
            blnIsActive = True
        ElseIf CheckBox16.Checked = True Then
            blnIsActive = True
        End If

        'Build the filter
        If blnIsActive = False Then
            ' With nothing checked the filter is empty, so Main.Load_TreeView loads the table
            ' without a WHERE clause.
            Main.strFilter = ""
        Else
            ' This opening parenthesis is closed after the last condition, and each condition adds
            ' its own pair inside it.
            Main.strFilter = " WHERE ("
            'Medication
            If CheckBox1.Checked = True Then
                ' Only the first condition skips " AND ". With boxes 1 and 3 checked the result is
                ' " WHERE (((Medication) LIKE '%a%') AND ((Line3) LIKE '%b%')) ".
                If blnFirstItem = False Then
                    Main.strFilter = Main.strFilter & " AND "
                Else
                    blnFirstItem = False
                End If
                ' Wrapping the text in % on both sides turns LIKE into a substring match. Single
                ' quotes are doubled so the text stays inside the SQL literal: O'Neil becomes
                ' '%O''Neil%'. An empty box gives '%%'.
                Main.strFilter = Main.strFilter & "((Medication) LIKE " & "'%" & Replace(TextBox1.Text, "'", "''") & "%'" & ")"
            End If

            'Line2
            If CheckBox2.Checked = True Then
                If blnFirstItem = False Then
                    Main.strFilter = Main.strFilter & " AND "
                Else
                    blnFirstItem = False
                End If
                Main.strFilter = Main.strFilter & "((Line2) LIKE " & "'%" & Replace(TextBox2.Text, "'", "''") & "%'" & ")"
            End If

            'Line3
            If CheckBox3.Checked = True Then
                If blnFirstItem = False Then
                    Main.strFilter = Main.strFilter & " AND "
                Else
                    blnFirstItem = False
                End If
                Main.strFilter = Main.strFilter & "((Line3) LIKE " & "'%" & Replace(TextBox3.Text, "'", "''") & "%'" & ")"
            End If

            'Line4
            If CheckBox4.Checked = True Then
                If blnFirstItem = False Then
                    Main.strFilter = Main.strFilter & " AND "
                Else
                    blnFirstItem = False
                End If
                Main.strFilter = Main.strFilter & "((Line4) LIKE " & "'%" & Replace(TextBox4.Text, "'", "''") & "%'" & ")"
            End If

            'Line5
            If CheckBox5.Checked = True Then
                If blnFirstItem = False Then
                    Main.strFilter = Main.strFilter & " AND "
                Else
                    blnFirstItem = False
                End If
                Main.strFilter = Main.strFilter & "((Line5) LIKE " & "'%" & Replace(TextBox5.Text, "'", "''") & "%'" & ")"
            End If

            'Line6
            If CheckBox6.Checked = True Then
                If blnFirstItem = False Then
                    Main.strFilter = Main.strFilter & " AND "
                Else
                    blnFirstItem = False
                End If
                Main.strFilter = Main.strFilter & "((Line6) LIKE " & "'%" & Replace(TextBox6.Text, "'", "''") & "%'" & ")"
            End If

            'Note 1
            If CheckBox7.Checked = True Then
                If blnFirstItem = False Then
                    Main.strFilter = Main.strFilter & " AND "
                Else
                    blnFirstItem = False
                End If
                Main.strFilter = Main.strFilter & "((Note1) LIKE " & "'%" & Replace(TextBox7.Text, "'", "''") & "%'" & ")"
            End If

            'Note 2
            If CheckBox8.Checked = True Then
                If blnFirstItem = False Then
                    Main.strFilter = Main.strFilter & " AND "
                Else
                    blnFirstItem = False
                End If
                Main.strFilter = Main.strFilter & "((Note2) LIKE " & "'%" & Replace(TextBox8.Text, "'", "''") & "%'" & ")"
            End If

            'Note 3
            If CheckBox9.Checked = True Then
                If blnFirstItem = False Then
                    Main.strFilter = Main.strFilter & " AND "
                Else
                    blnFirstItem = False
                End If
                Main.strFilter = Main.strFilter & "((Note3) LIKE " & "'%" & Replace(TextBox9.Text, "'", "''") & "%'" & ")"
            End If

            'Note 4
            If CheckBox10.Checked = True Then
                If blnFirstItem = False Then
                    Main.strFilter = Main.strFilter & " AND "
                Else
                    blnFirstItem = False
                End If
                Main.strFilter = Main.strFilter & "((Note4) LIKE " & "'%" & Replace(TextBox10.Text, "'", "''") & "%'" & ")"
            End If

            'Note 5
            If CheckBox11.Checked = True Then
                If blnFirstItem = False Then
                    Main.strFilter = Main.strFilter & " AND "
                Else
                    blnFirstItem = False
                End If
                Main.strFilter = Main.strFilter & "((Note5) LIKE " & "'%" & Replace(TextBox11.Text, "'", "''") & "%'" & ")"
            End If

            'PkgdBy
            If CheckBox12.Checked = True Then
                If blnFirstItem = False Then
                    Main.strFilter = Main.strFilter & " AND "
                Else
                    blnFirstItem = False
                End If
                Main.strFilter = Main.strFilter & "((PkgdBy) LIKE " & "'%" & Replace(TextBox12.Text, "'", "''") & "%'" & ")"
            End If

            'NarcType
            If CheckBox16.Checked = True Then
                If blnFirstItem = False Then
                    Main.strFilter = Main.strFilter & " AND "
                Else
                    blnFirstItem = False
                End If
                ' Unlike the text fields, no % is added here, so the list value must match
                ' NarcType as a whole. The condition joins the others with AND, so its place in
                ' the string does not change which rows match.
                Main.strFilter = Main.strFilter & "((NarcType) LIKE " & "'" & Replace(Main.TranslateNone(cboControlled.Text), "'", "''") & "'" & ")"
            End If

            'PkgdOn
            If CheckBox13.Checked = True Then
                If blnFirstItem = False Then
                    Main.strFilter = Main.strFilter & " AND "
                Else
                    blnFirstItem = False
                End If
                ' The date literal is built from DatePart month, day and year as #M/D/YYYY#, so it
                ' does not depend on the regional date format. The times 12:00:01 AM on the start
                ' day and 11:59:59 PM on the end day take in those whole days.
                Main.strFilter = Main.strFilter & "((PkgdOn) >= #" & DatePart(DateInterval.Month, dtpPkgdStart.Value) & "/" & DatePart(DateInterval.Day, dtpPkgdStart.Value) & "/" & DatePart(DateInterval.Year, dtpPkgdStart.Value) & " 12:00:01 AM #)"
                ' The upper bound is joined with its own AND and leaves blnFirstItem alone,
                ' because the lower bound has already set it.
                Main.strFilter = Main.strFilter & " AND "
                Main.strFilter = Main.strFilter & "((PkgdOn) <= #" & DatePart(DateInterval.Month, dtpPkgdEnd.Value) & "/" & DatePart(DateInterval.Day, dtpPkgdEnd.Value) & "/" & DatePart(DateInterval.Year, dtpPkgdEnd.Value) & " 11:59:59 PM #)"
            End If

            'ExpDate
            If CheckBox14.Checked = True Then
                If blnFirstItem = False Then
                    Main.strFilter = Main.strFilter & " AND "
                Else
                    blnFirstItem = False
                End If
                ' The expiry range uses date-only literals in the same M/D/YYYY form, with no
                ' times added.
                Main.strFilter = Main.strFilter & "((ExpDate) >= #" & DatePart(DateInterval.Month, dtpExpStart.Value) & "/" & DatePart(DateInterval.Day, dtpExpStart.Value) & "/" & DatePart(DateInterval.Year, dtpExpStart.Value) & "#)"
                Main.strFilter = Main.strFilter & " AND "
                Main.strFilter = Main.strFilter & "((ExpDate) <= #" & DatePart(DateInterval.Month, dtpExpEnd.Value) & "/" & DatePart(DateInterval.Day, dtpExpEnd.Value) & "/" & DatePart(DateInterval.Year, dtpExpEnd.Value) & "#)"
            End If

            'MfgExp
            If CheckBox15.Checked = True Then
                If blnFirstItem = False Then
                    Main.strFilter = Main.strFilter & " AND "
                Else
                    blnFirstItem = False
                End If
                ' The manufacturer-date range is built the same way as the expiry range: MfgExp
                ' must lie between the two picker dates.
                Main.strFilter = Main.strFilter & "((MfgExp) >= #" & DatePart(DateInterval.Month, dtpMfgStart.Value) & "/" & DatePart(DateInterval.Day, dtpMfgStart.Value) & "/" & DatePart(DateInterval.Year, dtpMfgStart.Value) & "#)"
                Main.strFilter = Main.strFilter & " AND "
                Main.strFilter = Main.strFilter & "((MfgExp) <= #" & DatePart(DateInterval.Month, dtpMfgEnd.Value) & "/" & DatePart(DateInterval.Day, dtpMfgEnd.Value) & "/" & DatePart(DateInterval.Year, dtpMfgEnd.Value) & "#)"
            End If
            ' Closes the outer parenthesis. The trailing space keeps the clause apart from any
            ' text the caller puts after it.
            Main.strFilter = Main.strFilter & ") "
        End If

        ' Reloads the tree from "tblLog", and it must come after Main.strFilter is set so that the
        ' new filter is used.
        Main.Load_TreeView("tblLog")

        ' The form closes after each apply, so the next filter starts from a newly opened form.
        Close()
    End Sub

    ''' <summary>
    ''' Unchecking each box fires CheckBox_CheckedChanged, which disables the matching inputs. The
    ''' text boxes are emptied, but the date pickers and the list keep their values. Main.strFilter
    ''' is emptied without reloading the tree, and the form stays open.
    ''' </summary>
    Private Sub Clear_Fields()
        CheckBox1.Checked = False
        CheckBox2.Checked = False
        CheckBox3.Checked = False
        CheckBox4.Checked = False
        CheckBox5.Checked = False
        CheckBox6.Checked = False
        CheckBox7.Checked = False
        CheckBox8.Checked = False
        CheckBox9.Checked = False
        CheckBox10.Checked = False
        CheckBox11.Checked = False
        CheckBox12.Checked = False
        CheckBox13.Checked = False
        CheckBox14.Checked = False
        CheckBox15.Checked = False
        CheckBox16.Checked = False

        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        TextBox5.Text = ""
        TextBox6.Text = ""
        TextBox7.Text = ""
        TextBox8.Text = ""
        TextBox9.Text = ""
        TextBox10.Text = ""
        TextBox11.Text = ""
        TextBox12.Text = ""

        Main.strFilter = ""
    End Sub

End Class
