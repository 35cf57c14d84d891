' Runs a lookup window over a user-typed or scanned search string. Multi_parter splits the string
' into elements in lstAIscan. Do_Search queries the formulary or log table, or the ndc_denorm
' table, for each element marked for searching, and binds the result to dgvList. Do_Select copies
' the chosen grid row into Main's fields, then Do_AI_Target writes the parsed scan values over
' them. The order matters: parse before searching, and fill from the row before applying scan
' values. Position, colours, captions, rights and mode all come from shared state on Main.
Imports System.Data.OleDb
Public Class frmLookup
    Private bindingSource1 As New BindingSource
    ''' <summary>
    ''' Elements parsed from the last search string. Button_Click clears it, Multi_parter fills it,
    ''' and Do_Search and Do_AI_Target read it.
    ''' </summary>
    Private lstAIscan As New List(Of AIscan)
    ''' <summary>
    ''' These are the Win32 hit-test message and the two hit-test results the override below
    ''' compares and swaps.
    ''' </summary>
    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCLIENT As Integer = &H1
    Private Const HTCAPTION As Integer = &H2
    ''' <summary>
    ''' Turning a client-area hit into a caption hit lets Windows move the form when it is dragged
    ''' by any plain part of its body, not only a title bar.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        Select Case m.Msg
            Case WM_NCHITTEST
                MyBase.WndProc(m) 'call the base class method to get the area of the mouse click
                If m.Result = HTCLIENT Then ' if the area clicked was the client area then reset to caption to allow dragging
                    m.Result = HTCAPTION
                End If
            Case Else 'allow all other messages through
                MyBase.WndProc(m) 'call the base class method
        End Select
    End Sub
    ''' <summary>
    ''' The title button closes the lookup window, so it also works as a close control.
    ''' </summary>
    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Me.Close()
    End Sub
    Private Sub frmLookup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Places the form so its bottom edge sits at the cursor point stored on Main and its left
        ' edge at the stored X. Button_MouseDown records the same fields.
        Me.Top = Main.curY - Me.Height
        Me.Left = Main.curX
        ' Captions are passed through Main's translator on each load, so the designer text acts as
        ' the lookup key.
        Button1.Text = Main.TranslateText(Button1.Text)
        Button2.Text = Main.TranslateText(Button2.Text)
        Button3.Text = Main.TranslateText(Button3.Text)
        Button4.Text = Main.TranslateText(Button4.Text)
        Button5.Text = Main.TranslateText(Button5.Text)
        btnTitle.Text = Main.TranslateText(btnTitle.Text)
        Label1.Text = Main.TranslateText(Label1.Text)
        Label2.Text = Main.TranslateText(Label2.Text)
        Label3.Text = Main.TranslateText(Label3.Text)

        ' The dark and light colour triples on Main give this form the same scheme as the main
        ' window; buttons darken on hover.
        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button2.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button3.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button4.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button5.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)

        tlpWorkArea.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        dgvList.DataSource = Nothing
        ' Keeps the source chosen last time, because the combo's items are cleared and rebuilt
        ' just below.
        Dim strTmp As String = cboSource.Text

        If Main.strLanguage = "EN" Then
            Button4.Visible = True
            Button3.Visible = True
        Else
            Button4.Visible = False
            Button3.Visible = False
        End If

        cboSource.Items.Clear()
        ' Item order fixes what the SelectedIndex values mean elsewhere. Index 0 is the first
        ' source for the mode, and index 1 exists only in Create/Print with EN and a Formulary
        ' rights value under 3.
        Select Case Main.strMode
            Case "Create", "Print"
                cboSource.Items.Add("MILT (Formulary)")
                If Main.strLanguage = "EN" Then
                    If Main.CheckRights("Rights", "Formulary") < 3 Then
                        cboSource.Items.Add("NDC (FDA)")
                    End If
                End If

            Case "Report"
                cboSource.Items.Add("MILT (Log Entries)")

        End Select

        If Main.strUserAuthority <> "HIGH" Then
            Button3.Enabled = False
            Button4.Enabled = False
        Else
            Button3.Enabled = True
            Button4.Enabled = True
        End If
        ' Falls back to the first item when nothing is selected. The text restore on the next line
        ' then reselects the earlier choice if it is still listed.
        If cboSource.SelectedIndex < 0 Then cboSource.SelectedIndex = 0
        If Len(strTmp) > 0 Then cboSource.Text = strTmp

        ' Focusing the search box also makes Button1 the accept button through txtSearch_GotFocus,
        ' so Enter starts a search.
        txtSearch.Select()
        txtSearch.Focus()

        ' While the guided walkthrough is active, the window's position and list selection are
        ' saved and its step counter is moved back one. The window is then closed and shown again
        ' so it reopens with this form present.
        If Main.blnShowMeActive = True Then
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep -= 1
            frmShowMeTop.Close()
            frmShowMeTop.Show()
        Else

        End If

       
        ' Selecting all text lets a new scan or typed entry replace the old search at once.
        txtSearch.SelectAll()


    End Sub
    ''' <summary>
    ''' Forwards to Main's walkthrough Next handler, but only while Main's Next button is enabled.
    ''' </summary>
    Private Sub btnShowMeNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Main.btnShowMeNext.Enabled = True Then
            Main.btnShowMeNext_Click(Main.btnShowMeNext, e)
        Else

        End If


    End Sub
    ''' <summary>
    ''' Calls Main's shared Next handler with the Back button as sender, so that handler sees which
    ''' button started the call.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Main.btnShowMeBack.Enabled = True Then
            Main.btnShowMeNext_Click(Main.btnShowMeBack, e)
        Else

        End If
    End Sub
    ''' <summary>
    ''' Each element of lstAIscan with Scan set is searched against the source picked in cboSource.
    ''' Every search replaces dgvList's data source, so the grid ends up showing the results of the
    ''' last searched element.
    ''' </summary>
    Private Sub Do_Search()

        ' subprocedure to perform actual search
        ' triggered by:  action by button

        ' determine source of search
        ' ==========================

        For intIndex As Int16 = 0 To lstAIscan.Count - 1
            If lstAIscan(intIndex).Scan Then
                Select Case cboSource.SelectedIndex
                    Case 0
                        Search_MILT_Formulary(lstAIscan(intIndex).AIData)
                    Case 1
                        Search_NDC_FDA(lstAIscan(intIndex).AIData)
                End Select

            End If
        Next


    End Sub
    ''' <summary>
    ''' Builds a query that matches the search text anywhere in any of eleven text columns. Each
    ''' column is renamed to the caption of the matching label button on Main, so the grid headers
    ''' follow the main form's wording.
    ''' </summary>
    Private Sub Search_MILT_Formulary(ByVal SearchString As String)


        Dim dtaListItem As OleDbDataAdapter
        Dim binSorce As New BindingSource
        Dim dtsListItems As DataSet
        Dim dttListItems As DataTable


        Dim sqlCmd As String
        ' Create and Report pick tblLabel and tblLog. Print and any other mode keep the tblLabel
        ' default.
        Dim strTable As String = "tblLabel"

        ' create source data set
        ' ======================
        Select Case Main.strMode
            Case "Create"
                strTable = "tblLabel"
            Case "Report"
                strTable = "tblLog"

        End Select
        sqlCmd = "SELECT Medication AS [" & Main.btnLabel1.Text
        sqlCmd &= "], Line2 AS [" & Main.btnLabel2.Text
        sqlCmd &= "], Line3 AS [" & Main.btnLabel3.Text
        sqlCmd &= "], Line4 AS [" & Main.btnLabel4.Text
        sqlCmd &= "], Line5 AS [" & Main.btnLabel5.Text
        sqlCmd &= "], Line6 AS [" & Main.btnLabel6.Text

        sqlCmd &= "], Note1 AS [" & Main.btnLabel9.Text
        sqlCmd &= "], Note2 AS [" & Main.btnLabel10.Text
        sqlCmd &= "], Note3 AS [" & Main.btnLabel11.Text
        sqlCmd &= "], Note4 AS [" & Main.btnLabel12.Text
        sqlCmd &= "], Note5 AS [" & Main.btnLabel13.Text

        ' LabelID is the twelfth selected column, index 11, which Select_MILT_Formulary reads from
        ' the current row.
        sqlCmd &= "], LabelID FROM " & strTable & " WHERE "
        sqlCmd &= "((Medication LIKE ?) OR "
        sqlCmd &= "([Line2] LIKE ?) OR "
        sqlCmd &= "([Line3] LIKE ?) OR "
        sqlCmd &= "([Line4] LIKE ?) OR "
        sqlCmd &= "([Line5] LIKE ?) OR "
        sqlCmd &= "([Line6] LIKE ?) OR "
        sqlCmd &= "([Note1] LIKE ?) OR "
        sqlCmd &= "([Note2] LIKE ?) OR "
        sqlCmd &= "([Note3] LIKE ?) OR "
        sqlCmd &= "([Note4] LIKE ?) OR "
        sqlCmd &= "([Note5] LIKE ?));"

        dtaListItem = New OleDbDataAdapter(sqlCmd, Main.conn)
        ' OLE DB binds the ? markers by position, not by name. The eleven values must match the
        ' eleven LIKE tests in order, and each wraps the text in % so it matches as a substring.
        ' For example, "asp" becomes "%asp%".
        For intParam As Integer = 1 To 11
            dtaListItem.SelectCommand.Parameters.AddWithValue("p" & intParam, "%" & SearchString & "%")
        Next
       
        dtsListItems = New DataSet
        dtaListItem.Fill(dtsListItems, "tblLabel")

        dttListItems = New DataTable("tblLabel")
        dtaListItem.Fill(dttListItems)
        binSorce.DataSource = dttListItems
        dgvList.DataSource = binSorce

        dgvList.RowHeadersVisible = False

    End Sub
    ''' <summary>
    ''' Searches ndc_denorm on the code, description, strength, package size and firm columns,
    ''' showing a wait cursor while the query runs.
    ''' </summary>
    Private Sub Search_NDC_FDA(ByVal SearchString As String)
        Dim dtaListItem As OleDbDataAdapter
        Dim binSorce As New BindingSource
        Dim lstParams As New List(Of String)

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Dim dtsListItems As DataSet

        Dim sqlCmd As String = "SELECT ndc_code, brand_description, product_strength_description, inner_package_size, FirmName, Controlled FROM ndc_denorm WHERE "
        sqlCmd &= "((ndc_code LIKE ?) OR "
        lstParams.Add("%" & SearchString & "%")
        ' A 10-character entry also tries the three 11-character forms made by inserting one zero.
        ' For "1234567890" these are "01234567890", "12345067890" and "12345678900".
        If Len(SearchString) = 10 Then
            sqlCmd &= "(ndc_code LIKE ?) OR "
            lstParams.Add("%0" & SearchString & "%")
            sqlCmd &= "(ndc_code LIKE ?) OR "
            lstParams.Add("%" & Strings.Left(SearchString, 5) & "0" & Strings.Right(SearchString, 5) & "%")
            sqlCmd &= "(ndc_code LIKE ?) OR "
            lstParams.Add("%" & Strings.Left(SearchString, 9) & "0" & Strings.Right(SearchString, 1) & "%")
        End If
        sqlCmd &= "(brand_description LIKE ?) OR "
        sqlCmd &= "(product_strength_description LIKE ?) OR "
        sqlCmd &= "(inner_package_size LIKE ?) OR "
        sqlCmd &= "(FirmName LIKE ?));"
        ' The four description terms are added last so that the list order matches the ? order.
        ' That gives 5 values, or 8 for a 10-character entry.
        For intParam As Integer = 1 To 4
            lstParams.Add("%" & SearchString & "%")
        Next

        dtaListItem = New OleDbDataAdapter(sqlCmd, Main.connNDC_FDA)
        ' Names come from the running parameter count only to keep them distinct. Binding still
        ' follows list order.
        For Each strParam As String In lstParams
            dtaListItem.SelectCommand.Parameters.AddWithValue("p" & dtaListItem.SelectCommand.Parameters.Count, strParam)
        Next
        dtsListItems = New DataSet

        dtaListItem.Fill(dtsListItems, "ndc_denorm")

        Dim dttListItems As DataTable = New DataTable("ndc_denorm")
       
        dtaListItem.Fill(dttListItems)
        binSorce.DataSource = dttListItems
        dgvList.DataSource = binSorce
        System.Windows.Forms.Cursor.Current = Cursors.Arrow
        dgvList.RowHeadersVisible = False

    End Sub
    ''' <summary>
    ''' Does nothing on an empty grid. Otherwise it copies the current row into Main, applies scan
    ''' values on top, and closes the lookup.
    ''' </summary>
    Private Sub Do_Select()
        ' subprocedure to open selected item
        'triggered by:  Select button

        ' ensure dgList has a row
        ' -----------------------
        If dgvList.RowCount < 1 Then
            Return

        Else
            Select Case cboSource.SelectedIndex
                Case 0 ' MILT (Formulary)
                    Select_MILT_Formulary()
                    ' Runs after the row fill so parsed scan values, such as an expiry date,
                    ' overwrite what the selected record supplied.
                    Do_AI_Target()

                    Me.Close()

                Case 1 ' NDC (FDA)
                    Select_NDC_FDA()
                    Do_AI_Target()
                    Me.Close()

            End Select
        End If


    End Sub

    ''' <summary>
    ''' Writes each parsed element into the Main field chosen by its Target number. Target 0, which
    ''' Multi_parter gives to NDC and whole-barcode entries, and any unlisted number fall through
    ''' unused.
    ''' </summary>
    Private Sub Do_AI_Target()


        For intIndex As Int16 = 0 To lstAIscan.Count - 1

            Select Case lstAIscan(intIndex).Target
                Case 1
                    Main.txtLine1.Text = lstAIscan(intIndex).AIData
                Case 2
                    Main.txtLine2.Text = lstAIscan(intIndex).AIData
                Case 3
                    Main.txtLine3.Text = lstAIscan(intIndex).AIData
                Case 4
                    Main.txtLine4.Text = lstAIscan(intIndex).AIData
                Case 5
                    Main.txtLine5.Text = lstAIscan(intIndex).AIData
                Case 6
                    Main.txtLine6.Text = lstAIscan(intIndex).AIData
                ' Targets 7, 8 and 14 set date/time pickers straight from the text. AIData must
                ' therefore be a date string the current culture can convert.
                Case 7
                    Main.dtpExpDate.Value = lstAIscan(intIndex).AIData
                Case 8
                    Main.dtpExpTime.Value = lstAIscan(intIndex).AIData
                Case 9
                    Main.txtLine9.Text = lstAIscan(intIndex).AIData
                Case 10
                    Main.txtLine10.Text = lstAIscan(intIndex).AIData
                Case 11
                    Main.txtLine11.Text = lstAIscan(intIndex).AIData
                Case 12
                    Main.txtLine12.Text = lstAIscan(intIndex).AIData
                Case 13
                    Main.txtLine13.Text = lstAIscan(intIndex).AIData
                Case 14
                    Main.dtpMfgExp.Value = lstAIscan(intIndex).AIData
                Case 15
                    Main.cboLine15.Text = lstAIscan(intIndex).AIData
                Case Else


            End Select

        Next
    End Sub
    ''' <summary>
    ''' Index 0 loads the formulary record. Any other index except 2 does nothing here.
    ''' </summary>
    Private Sub dgvList_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvList.CellContentDoubleClick
        Select Case cboSource.SelectedIndex
            Case 0
                Select_MILT_Formulary()
            Case 2
                Select_NDC_FDA()
        End Select

    End Sub
    ''' <summary>
    ''' Loads the label tree, selects the node whose ID is in column 11 of the current row, and
    ''' opens that formulary record. Any error, such as a missing current row, jumps to the end and
    ''' is ignored.
    ''' </summary>
    Private Sub Select_MILT_Formulary()
        On Error GoTo err_handler
        Dim strLabelID As String = dgvList.CurrentRow.Cells(11).Value
        Main.Load_TreeView("tblLabel")
        Main.Select_Node(CInt(strLabelID))

        Main.Formulary_Select(strLabelID)

        Exit Sub
err_handler:
    End Sub

    ''' <summary>
    ''' A Data Fields rights value of exactly 3 blocks selection with a message. Otherwise each
    ''' tblAssignment row for the NDC database maps a grid column (DBField) to a Main field slot
    ''' (MDField).
    ''' </summary>
    Private Sub Select_NDC_FDA()

        If Main.CheckRights("Rights", "Data Fields") = 3 Then
            MsgBox(Main.TranslateText("Your security level does not allow you to select items from the NDC database."), MsgBoxStyle.Critical, "MILT 3.0")
            Exit Sub
        End If

        Dim dtaItem As OleDbDataAdapter
        dtaItem = New OleDbDataAdapter("Select * FROM tblAssignment WHERE [Database]='NDC (FDA)'", Main.conn)
        Dim dtsItem As New DataSet

        dtaItem.Fill(dtsItem, "tblAssignment")


        Dim row As DataRow

        ' Main's fields are cleared first, so any field with no mapping ends up empty rather than
        ' keeping an older value.
        Main.ClearFields()
        For Each row In dtsItem.Tables("tblAssignment").Rows
            ' The cell is looked up by the column name stored in DBField, so DBField must match a
            ' column returned by Search_NDC_FDA.
            Fill_NDC_FDA(row.Item("MDField"), dgvList.CurrentRow.Cells.Item(row.Item("DBField")).Value)
        Next

    End Sub
    Private Sub Fill_NDC_FDA(ByVal intCol As Int16, ByVal str As String)


        ' Values are cut to at most 40 characters before they reach any field.
        str = Strings.Left(str, 40)


        Select Case intCol


            Case 0
                Main.txtLine1.Text = str
            Case 1
                Main.txtLine2.Text = str
            Case 2
                Main.txtLine3.Text = str
            Case 3
                Main.txtLine4.Text = str
            Case 4
                Main.txtLine5.Text = str
            Case 5
                Main.txtLine6.Text = str
            Case 6
                Main.dtpExpDate.Value = str

            Case 7
                Main.txtLine9.Text = str
            Case 8
                Main.txtLine10.Text = str
            Case 9
                Main.txtLine11.Text = str
            Case 10
                Main.txtLine12.Text = str
            Case 11
                Main.txtLine13.Text = str
            Case 12
                Main.dtpMfgExp.Value = str
            Case 13
                Main.cboLine15.Text = str
        End Select

    End Sub
    Private Sub btnSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmLookupSettings.ShowDialog()
    End Sub
    ''' <summary>
    ''' All five buttons share this handler and act on their Tag. The button stays dark while its
    ''' action runs and is set to white afterwards.
    ''' </summary>
    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click, Button3.Click, Button2.Click, _
                                                                                            Button1.Click, Button5.Click
        'change color of button for feed back
        DirectCast(sender, Button).BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)

        Select Case DirectCast(sender, Button).Tag
            Case "Search"
                ' The list is cleared before parsing so the previous search's elements are not
                ' searched or applied again.
                lstAIscan.Clear()
                Multi_parter()
                Do_Search()
                ' Moving focus to the grid makes Button2 the accept button, so Enter then selects
                ' the highlighted row.
                dgvList.Focus()

            Case "Select"
                ' "Select" button clicked

                Do_Select()

            Case "Assign"
                ' The lookup is dimmed while a modal dialog is open and returns to full opacity
                ' when that dialog closes.
                Me.Opacity = 0.75
                Me.Refresh()
                frmLookupSettings.ShowDialog()
                Me.Opacity = 1
            Case "Update"
                Me.Opacity = 0.75
                Me.Refresh()
                frmUpdateNDC.ShowDialog()
                Me.Opacity = 1
            Case "Help"
                ' Opens the help topic from the help file under the program folder held on Main.
                Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "LookupMenu.htm")
        End Select

        'reset color of button to white
        DirectCast(sender, Button).BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Splits a scanned multi-part barcode into elements using the active codes in tblAI. Each
    ''' match adds an AIscan entry, and the results are listed in lstMP as "field = value".
    ''' </summary>
    Private Sub Multi_parter()

        ' Any failing statement, such as a bad date or number conversion, is skipped and parsing
        ' carries on with the next statement.
        On Error Resume Next
        ' function for deciphering which element on a multi-part 2d bar code
        ' triggered by:  user hits search

        'Declare variables
        Dim dtiAI As New OleDbDataAdapter("SELECT * FROM tblAI WHERE ReadActive= True;", Main.conn)
        Dim dtsAI As New DataSet
        Dim blnFound As Boolean
        Dim blnSecondFound As Boolean
        Dim blnDateType As Boolean
        Dim strDateValue As String = "12/31/2025"
        Dim datDateTest As Date
        Dim strTemp, strSearchAI As String
        Dim intAILen As Short

        Dim newAIData As AIscan



        strSearchAI = txtSearch.Text

        blnSecondFound = False

        dtiAI.Fill(dtsAI, "tblAI")

        ' Only entries longer than 11 characters are parsed. Shorter ones go straight to the
        ' whole-barcode fallback below.
        If Len(strSearchAI) > 11 Then


            ' Each position is tested against every active code. Once a code has been found,
            ' positions without a match are stepped over one character at a time.
            For intIndex As Int16 = 1 To Len(strSearchAI)
                blnFound = False 'set flag for not found in dataset
                For Each dr As DataRow In dtsAI.Tables("tblAI").Rows

                    intAILen = Len(dr("MRCode"))
                    ' The code is compared with the same number of characters starting at the
                    ' current position.
                    If dr("MRCode") = Mid(strSearchAI, intIndex, intAILen) Then

                        'check if expiration date is used
                        If dr("Title") = "MPN + MMYYDD" Or dr("Title") = "MPN + MMYY" Or dr("Title") = "MPN Only" Then

                            ' For the three MPN titles the expiry is taken from fixed positions. A
                            ' 16-character scan reads month 13–14 and year 15–16. An 18-character
                            ' scan reads month 13–14, day 17–18 and year 15–16. Other lengths give
                            ' no date.
                            Select Case Len(strSearchAI)
                                Case 16
                                    strDateValue = Mid(strSearchAI, 13, 2) & "/01/" & Mid(strSearchAI, 15, 2)

                                    blnDateType = True
                                Case 18
                                    strDateValue = Mid(strSearchAI, 13, 2) & "/" & Mid(strSearchAI, 17, 2) & "/" & Mid(strSearchAI, 15, 2)

                                    blnDateType = True
                                Case Else
                                    blnDateType = False


                            End Select
                            If blnDateType = True Then

                                datDateTest = CDate(strDateValue)

                                ' A scan without a day gives the first of the month. Adding a month
                                ' and taking off a day moves it to the month's last day.
                                If Len(strSearchAI) = 16 Then
                                    datDateTest = DateAdd(DateInterval.Month, 1, datDateTest)
                                    datDateTest = DateAdd(DateInterval.Day, -1, datDateTest)
                                End If
                                ' The date is stored as MM/dd/yyyy with a four-digit year. A
                                ' 16-character scan like "…MMYY" becomes the last day of month MM.
                                strDateValue = Format(datDateTest, "MM/dd/yyyy")
                                ' Target 14 sends this value to the manufacturer expiry picker.
                                ' Scan is False, so the date is never searched.
                                newAIData = New AIscan(strDateValue, "Mfg. Exp", False, 14)
                                lstAIscan.Add(newAIData)

                            Else
                            End If

                            ' Character 12 tells where the missing zero of the 10-digit code at
                            ' positions 2–11 goes. For "1234567890", 1 gives "01234567890", 2
                            ' gives "12345067890", 3 gives "12345678900", and anything else leaves
                            ' it as it is.
                            Select Case Mid(strSearchAI, 12, 1)
                                Case 1
                                    strDateValue = "0" & Mid(strSearchAI, 2, 10)
                                Case 2
                                    strDateValue = Mid(strSearchAI, 2, 5) & "0" & Mid(strSearchAI, 7, 5)
                                Case 3
                                    strDateValue = Mid(strSearchAI, 2, 9) & "0" & Mid(strSearchAI, 11, 1)
                                Case Else
                                    strDateValue = Mid(strSearchAI, 2, 10)
                            End Select
                            ' The code is searched (Scan True), but Target 0 keeps Do_AI_Target
                            ' from writing it anywhere.
                            newAIData = New AIscan(strDateValue, "NDC", True, 0)
                            lstAIscan.Add(newAIData)

                            ' Setting the index to the length ends the outer loop, so an MPN match
                            ' consumes the whole scan.
                            intIndex = Len(strSearchAI)
                            blnFound = True
                            blnSecondFound = True
                        Else

                            strTemp = Mid(strSearchAI, intIndex, intAILen)
                            ' Moves the index past the code and then onto the last of its MaxChar
                            ' data characters; the Next steps past it, so the next code is looked for
                            ' after this field, against every active code again.
                            intIndex = intIndex + intAILen
                            strDateValue = Mid(strSearchAI, intIndex, dr("MaxChar"))
                            intIndex += dr("MaxChar") - 1
                            blnFound = True

                            ' Numeric values go through CDbl and back to text, which drops leading
                            ' zeros: "000123" becomes "123".
                            Select Case dr("DataType")
                                Case "Numeric"
                                    strDateValue = CDbl(strDateValue)
                                Case "Date"
                                    Select Case dr("DateFormat")
                                        Case "YYMMDD"
                                            ' A YYMMDD value is rearranged to MM/DD/YY. For
                                            ' example, "250131" becomes "01/31/25".
                                            strDateValue = Mid(strDateValue, 3, 2) & "/" & Strings.Right(strDateValue, 2) & "/" & Strings.Left(strDateValue, 2)

                                    End Select
                                Case Else

                            End Select
                            ' The title, search flag and target field all come from the matched
                            ' tblAI row.
                            newAIData = New AIscan(strDateValue, dr("Title"), dr("Search"), dr("ReadTo"))
                            lstAIscan.Add(newAIData)

                            blnSecondFound = True

                        End If

                    End If
                    ' Only the first matching code at a position is used.
                    If blnFound = True Then Exit For
                Next

                ' If nothing has matched yet, the loop stops. A scan is therefore parsed only when
                ' a known code starts at its first character.
                If blnSecondFound = False Then
                    Exit For
                End If
            Next
        End If


        ' When no element was parsed, the whole entry is searched as one "Bar Code" value with
        ' Target 0.
        If blnSecondFound = False Then
            newAIData = New AIscan(strSearchAI, "Bar Code", True, 0)
            lstAIscan.Add(newAIData)
        End If

        lstMP.Items.Clear()

        For intCount As Int16 = 0 To lstAIscan.Count - 1
            lstMP.Items.Add(lstAIscan(intCount).AIField & " = " & lstAIscan(intCount).AIData)
        Next


    End Sub
    ''' <summary>
    ''' Enter runs the search while the search box has focus.
    ''' </summary>
    Private Sub txtSearch_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.GotFocus
        Me.AcceptButton = Button1
    End Sub
    Private Sub dgvList_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvList.GotFocus
        Me.AcceptButton = Button2

    End Sub
    ''' <summary>
    ''' Enter in the grid selects the current row.
    ''' </summary>
    Private Sub dgvList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvList.KeyDown
        If e.KeyCode = Keys.Enter Then
            Do_Select()
        End If

    End Sub

    ''' <summary>
    ''' Enter also runs the search while the source combo has focus.
    ''' </summary>
    Private Sub cboSource_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSource.GotFocus
        Me.AcceptButton = Button1
    End Sub

    Private Sub dgvList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvList.DoubleClick
        Me.Do_Select()
    End Sub

    ''' <summary>
    ''' Stores the screen cursor position on Main, in the same fields this form's Load uses to place
    ''' itself.
    ''' </summary>
    Private Sub Button_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button4.MouseDown, Button3.MouseDown
        Main.curX = Cursor.Position.X
        Main.curY = Cursor.Position.Y

    End Sub

End Class
