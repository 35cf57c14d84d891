''' <summary>
''' Lets the user pick a bar code type, tick which label and log slots carry it, and optionally
''' choose up to seven data fields and AI entries for the selected pattern. On load, the field and
''' AI combos are filled from the database, and the pattern's row in tblMyBarCodes is then read into
''' the controls. If no row exists, one is inserted with default values, so the later UPDATE always
''' has a row to change. On Save, the row is rewritten from the controls and each slot's bar code
''' placeholder is rebuilt. The old placeholders are removed from Main.lstFields and the
''' Main.MetaDraw1 drawing, and new ones are added for every ticked slot. The AI combos store AI
''' Index values through lstAI, and dicAI maps those values back to titles for display.
''' </summary>
Public Class frmBarCodeEdit

    Public btnSender As Button
    ''' <summary>
    ''' Maps a combo position to its tblAI Index. Position 0 holds 0 for "(None)", and the rest
    ''' follow the title order used to fill the AI combos.
    ''' </summary>
    Private lstAI As New List(Of Short)
    ''' <summary>
    ''' Maps a tblAI Index back to its title so a stored A1..A7 value can reselect its combo entry.
    ''' Key 0 holds the "(None)" text.
    ''' </summary>
    Private dicAI As New Dictionary(Of Short, String)

    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCLIENT As Integer = &H1
    Private Const HTCAPTION As Integer = &H2

    ''' <summary>
    ''' Handles only the non-client hit test specially, so every other message takes the default
    ''' path.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case WM_NCHITTEST
                MyBase.WndProc(m)

                ' The base handler runs first. A hit in the client area is then reported as a
                ' caption hit, so the form can be dragged by any part of its surface that has no
                ' control on it.
                If m.Result = New IntPtr(HTCLIENT) Then
                    m.Result = New IntPtr(HTCAPTION)
                End If
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub

    ''' <summary>
    ''' The title button closes and disposes the form without saving anything.
    ''' </summary>
    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Close()
        Dispose()
    End Sub

    Private Sub frmBarCodeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Places the form from the cursor coordinates held in Main. The right edge sits at curX
        ' and the top sits a quarter of the height above curY; for example, curY 400 and Height
        ' 320 give Top 320.
        Top = CInt(Main.curY - Height / 4)
        Left = Main.curX - Width

        '** F3.18 Translate Control Text
        Button1.Text = Main.TranslateText(Button1.Text)
        Button5.Text = Main.TranslateText(Button5.Text)
        Button6.Text = Main.TranslateText(Button6.Text)
        Button9.Text = Main.TranslateText(Button9.Text)
        btnTitle.Text = Main.TranslateText(btnTitle.Text)
        Label1.Text = Main.TranslateText(Label1.Text)
        Label2.Text = Main.TranslateText(Label2.Text)
        lblDataField.Text = Main.TranslateText(lblDataField.Text)
        lblAI.Text = Main.TranslateText(lblAI.Text)
        lbl1st.Text = Main.TranslateText(lbl1st.Text)
        lbl2nd.Text = Main.TranslateText(lbl2nd.Text)
        lbl3rd.Text = Main.TranslateText(lbl3rd.Text)
        lbl4th.Text = Main.TranslateText(lbl4th.Text)
        lbl5th.Text = Main.TranslateText(lbl5th.Text)
        lbl6th.Text = Main.TranslateText(lbl6th.Text)
        lbl7th.Text = Main.TranslateText(lbl7th.Text)
        Label13.Text = Main.TranslateText(Label13.Text)
        Label14.Text = Main.TranslateText(Label14.Text)
        Label15.Text = Main.TranslateText(Label15.Text)

        BackColor = Color.FromArgb(CInt(Main.darkRed), CInt(Main.darkGreen), CInt(Main.darkBlue))
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(CInt(Main.darkRed), CInt(Main.darkGreen), CInt(Main.darkBlue))
        btnTitle.BackColor = Color.FromArgb(CInt(Main.lightRed), CInt(Main.lightGreen), CInt(Main.lightBlue))
        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(CInt(Main.darkRed), CInt(Main.darkGreen), CInt(Main.darkBlue))
        Button5.FlatAppearance.MouseOverBackColor = Color.FromArgb(CInt(Main.darkRed), CInt(Main.darkGreen), CInt(Main.darkBlue))
        Button6.FlatAppearance.MouseOverBackColor = Color.FromArgb(CInt(Main.darkRed), CInt(Main.darkGreen), CInt(Main.darkBlue))
        Button9.FlatAppearance.MouseOverBackColor = Color.FromArgb(CInt(Main.darkRed), CInt(Main.darkGreen), CInt(Main.darkBlue))
        tlpWorkArea.BackColor = Color.FromArgb(CInt(Main.lightRed), CInt(Main.lightGreen), CInt(Main.lightBlue))

        ' The list loaders must run before Load_Barcode, which sets SelectedIndex on these combos
        ' and looks up dicAI. Both steps fail while the combos and dictionary are still empty.
        Load_BarCode_List()
        Load_Field_List()
        Load_AI_List()
        Load_Barcode()

        ' default to no more data fields / advanced options.
        rdbNo.Checked = True
        rdbYes.Checked = False
        Call ShowAdvanced()

        'Put the Show Me Form at the correct spot.
        If Main.blnShowMeActive Then
            Main.xShowMe = CShort(frmShowMeTop.Left)
            Main.yShowMe = CShort(frmShowMeTop.Top)
            Main.intShowMeSelectedIndex = CShort(frmShowMeTop.cboShowMeList.SelectedIndex)
            Main.intShowMeStep -= 1

            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If
    End Sub

    ''' <summary>
    ''' Fills the type combo with every title in tblBarCodes in alphabetical order. These titles are
    ''' later matched against the stored Type and the Provider lookup in Load_Barcodes.
    ''' </summary>
    Private Sub Load_BarCode_List()
        Dim daBarCodes As New OleDb.OleDbDataAdapter("SELECT [Title] FROM tblBarCodes ORDER BY [Title];", Main.conn)
        Dim dsBarCodes As New DataSet
        Dim drBarCodes As DataRow
        daBarCodes.Fill(dsBarCodes, "tblBarCodes")
        cboBarCodes.Items.Clear()
        For Each drBarCodes In dsBarCodes.Tables("tblBarCodes").Rows
            cboBarCodes.Items.Add(drBarCodes("Title"))
        Next
    End Sub

    ''' <summary>
    ''' Reads the stored settings for Main.intSelectedPatternID into the controls. If the pattern
    ''' has no row yet, it inserts one, and Save_Def relies on that row existing.
    ''' </summary>
    Public Sub Load_Barcode()
        Dim daBarCodes As New OleDb.OleDbDataAdapter("SELECT * FROM tblMyBarCodes WHERE PatternID=" & Main.intSelectedPatternID & ";", Main.conn)
        Dim dsBarCodes As New DataSet
        Dim drBarCodes As DataRow
        Dim NewRecord As Boolean
        daBarCodes.Fill(dsBarCodes, "tblMyBarCodes")

        ' Only the first label slot is always available; extra label slots are enabled according
        ' to the exact text of the main form's label selection. chkLog2 is disabled for one label
        ' text, and this method never sets it back to enabled.
        chkLabel2.Enabled = False
        chkLabel3.Enabled = False
        chkLabel4.Enabled = False
        If Main.cboTBLabel.Text = "LiquiDose Butterfly Laser - LD6200" Or Main.cboTBLabel.Text = "LiquiDose Butterfly Thermal Vertical - LD6000/6100" Or Main.cboTBLabel.Text = "Line Tracing Laser - LT7000" Or Main.cboTBLabel.Text = "Line Tracing Thermal - LT7100" Or Main.cboTBLabel.Text = "LiquiDose Flying Pig Thermal - LDxxxx" Or Main.cboTBLabel.Text = "LiquiDose Butterfly Thermal - LD6000/6100" Then
            chkLabel2.Enabled = True
        End If
        If Main.cboTBLabel.Text = "LiquiDose Flag & Receipt Laser - LDF200" Or Main.cboTBLabel.Text = "LiquiDose Flag & Receipt Thermal - LDF200-T" Or Main.cboTBLabel.Text = "LiquiDose Flag & Receipt Laser - LDF100" Or Main.cboTBLabel.Text = "LiquiDose Flag & Receipt Thermal - LDF100-T" Then
            chkLabel2.Enabled = True
            chkLabel3.Enabled = True
        End If
        If Main.cboTBLabel.Text = "ZalnoTra 32 Daily Lid Label Laser - MD3240" Then
            chkLabel2.Enabled = True
            chkLabel3.Enabled = True
            chkLabel4.Enabled = True
        End If
        If Main.cboTBLabel.Text = "ZalnoTra Lid Label Thermal - MD270/280 Series" Then
            chkLog2.Enabled = False
        End If

        ' Defaults are set before the stored row is applied, so a new pattern keeps them and
        ' writes them in the INSERT below. The type index is fixed here and is replaced by the
        ' stored Type when a row exists.
        cboBarCodes.SelectedIndex = 17
        chkLabel1.Checked = False
        chkLabel2.Checked = False
        chkLabel3.Checked = False
        chkLabel4.Checked = False
        chkLog1.Checked = False
        chkLog2.Checked = False

        cboField1.SelectedIndex = 0
        cboField2.SelectedIndex = 0
        cboField3.SelectedIndex = 0
        cboField4.SelectedIndex = 0
        cboField5.SelectedIndex = 0
        cboField6.SelectedIndex = 0
        cboField7.SelectedIndex = 0

        cboAI1.SelectedIndex = 0
        cboAI2.SelectedIndex = 0
        cboAI3.SelectedIndex = 0
        cboAI4.SelectedIndex = 0
        cboAI5.SelectedIndex = 0
        cboAI6.SelectedIndex = 0
        cboAI7.SelectedIndex = 0

        NewRecord = True
        ' With more than one matching row, each one overwrites the controls, so the last row read
        ' wins.
        For Each drBarCodes In dsBarCodes.Tables("tblMyBarCodes").Rows
            NewRecord = False
            cboBarCodes.Text = CStr(drBarCodes("Type"))
            ' Flags are stored as text and turned into check states by TranslateToCheck.
            chkLabel1.Checked = TranslateToCheck(CStr(drBarCodes("Label")))
            chkLabel2.Checked = TranslateToCheck(CStr(drBarCodes("Label2")))
            chkLabel3.Checked = TranslateToCheck(CStr(drBarCodes("Label3")))
            chkLabel4.Checked = TranslateToCheck(CStr(drBarCodes("Label4")))
            chkLog1.Checked = TranslateToCheck(CStr(drBarCodes("Log1")))
            chkLog2.Checked = TranslateToCheck(CStr(drBarCodes("Log2")))

            ' F1..F7 are combo positions, so each must be smaller than the combo's item count or
            ' the assignment throws. Position 0 is "(None)".
            cboField1.SelectedIndex = CInt(drBarCodes("F1"))
            cboField2.SelectedIndex = CInt(drBarCodes("F2"))
            cboField3.SelectedIndex = CInt(drBarCodes("F3"))
            cboField4.SelectedIndex = CInt(drBarCodes("F4"))
            cboField5.SelectedIndex = CInt(drBarCodes("F5"))
            cboField6.SelectedIndex = CInt(drBarCodes("F6"))
            cboField7.SelectedIndex = CInt(drBarCodes("F7"))

            ' A1..A7 hold tblAI Index values, not positions. dicAI turns each one into a title,
            ' and setting Text then selects the matching item. A stored value missing from tblAI
            ' raises a key-not-found error.
            cboAI1.Text = dicAI.Item(CShort(drBarCodes("A1")))
            cboAI2.Text = dicAI.Item(CShort(drBarCodes("A2")))
            cboAI3.Text = dicAI.Item(CShort(drBarCodes("A3")))
            cboAI4.Text = dicAI.Item(CShort(drBarCodes("A4")))
            cboAI5.Text = dicAI.Item(CShort(drBarCodes("A5")))
            cboAI6.Text = dicAI.Item(CShort(drBarCodes("A6")))
            cboAI7.Text = dicAI.Item(CShort(drBarCodes("A7")))
        Next
        ' The new row stores 'False' for all six flags. Fields are stored as position 0, and AIs
        ' as lstAI(0), which is 0. Only the type title goes in as a parameter.
        If NewRecord Then
            Dim strSQL As String
            strSQL = "INSERT INTO tblMyBarCodes (Type, Label, Label2, Label3, Label4, Log1, Log2, F1, F2, F3, F4, F5, F6, F7, "
            strSQL &= "A1, A2, A3, A4, A5, A6, A7, [PatternID]) VALUES ("
            strSQL &= "?, "
            strSQL &= "'False', "
            strSQL &= "'False', "
            strSQL &= "'False', "
            strSQL &= "'False', "
            strSQL &= "'False', "
            strSQL &= "'False', "
            strSQL &= "" & cboField1.SelectedIndex & ", "
            strSQL &= "" & cboField2.SelectedIndex & ", "
            strSQL &= "" & cboField3.SelectedIndex & ", "
            strSQL &= "" & cboField4.SelectedIndex & ", "
            strSQL &= "" & cboField5.SelectedIndex & ", "
            strSQL &= "" & cboField6.SelectedIndex & ", "
            strSQL &= "" & cboField7.SelectedIndex & ", "
            strSQL &= "" & lstAI(cboAI1.SelectedIndex) & ", "
            strSQL &= "" & lstAI(cboAI2.SelectedIndex) & ", "
            strSQL &= "" & lstAI(cboAI3.SelectedIndex) & ", "
            strSQL &= "" & lstAI(cboAI4.SelectedIndex) & ", "
            strSQL &= "" & lstAI(cboAI5.SelectedIndex) & ", "
            strSQL &= "" & lstAI(cboAI6.SelectedIndex) & ", "
            strSQL &= "" & lstAI(cboAI7.SelectedIndex) & ", "
            strSQL &= "" & Main.intSelectedPatternID & ");"
            Dim clWrite As New OleDb.OleDbCommand(strSQL, Main.conn)
            clWrite.Parameters.AddWithValue("?", cboBarCodes.Text)
            clWrite.ExecuteNonQuery()
        End If
    End Sub

    Private Sub Load_Area_List()
    End Sub

    ''' <summary>
    ''' Fills the seven field combos and the single data-field combo with the same list: "(None)"
    ''' first, then columns Line1 to Line15 of each 'Names' row. With one row, position k means Line
    ''' k; for example, F1 = 3 picks Line3.
    ''' </summary>
    Private Sub Load_Field_List()
        Dim daFields As New OleDb.OleDbDataAdapter("Select * FROM tblFields WHERE Type='Names'", Main.conn)
        Dim dsFields As New DataSet
        Dim drFields As DataRow
        Dim strField As String
        Dim lngIndex As Short
        daFields.Fill(dsFields, "tblFields")
        cboField1.Items.Clear()
        cboField2.Items.Clear()
        cboField3.Items.Clear()
        cboField4.Items.Clear()
        cboField5.Items.Clear()
        cboField6.Items.Clear()
        cboField7.Items.Clear()
        cboDataField.Items.Clear()
        cboField1.Items.Add(Main.TranslateNone("(None)"))
        cboField2.Items.Add(Main.TranslateNone("(None)"))
        cboField3.Items.Add(Main.TranslateNone("(None)"))
        cboField4.Items.Add(Main.TranslateNone("(None)"))
        cboField5.Items.Add(Main.TranslateNone("(None)"))
        cboField6.Items.Add(Main.TranslateNone("(None)"))
        cboField7.Items.Add(Main.TranslateNone("(None)"))
        cboDataField.Items.Add(Main.TranslateNone("(None)"))
        For Each drFields In dsFields.Tables("tblFields").Rows
            For lngIndex = 1 To 15
                strField = "Line" & lngIndex
                cboField1.Items.Add(drFields(strField))
                cboField2.Items.Add(drFields(strField))
                cboField3.Items.Add(drFields(strField))
                cboField4.Items.Add(drFields(strField))
                cboField5.Items.Add(drFields(strField))
                cboField6.Items.Add(drFields(strField))
                cboField7.Items.Add(drFields(strField))
                cboDataField.Items.Add(drFields(strField))
            Next
        Next
    End Sub

    ''' <summary>
    ''' Builds the AI combos, lstAI and dicAI together, in the same row order, so combo position n
    ''' and lstAI(n) always describe the same tblAI row. Duplicate Index values in tblAI make
    ''' dicAI.Add throw.
    ''' </summary>
    Private Sub Load_AI_List()
        Dim daAI As New OleDb.OleDbDataAdapter("SELECT [Index], [Title] FROM tblAI ORDER BY [Title];", Main.conn)
        Dim dsAI As New DataSet
        Dim drAI As DataRow
        daAI.Fill(dsAI, "tblAI")
        cboAI1.Items.Clear()
        cboAI2.Items.Clear()
        cboAI3.Items.Clear()
        cboAI4.Items.Clear()
        cboAI5.Items.Clear()
        cboAI6.Items.Clear()
        cboAI7.Items.Clear()
        cboAI1.Items.Add(Main.TranslateNone("(None)"))
        cboAI2.Items.Add(Main.TranslateNone("(None)"))
        cboAI3.Items.Add(Main.TranslateNone("(None)"))
        cboAI4.Items.Add(Main.TranslateNone("(None)"))
        cboAI5.Items.Add(Main.TranslateNone("(None)"))
        cboAI6.Items.Add(Main.TranslateNone("(None)"))
        cboAI7.Items.Add(Main.TranslateNone("(None)"))
        lstAI.Clear()
        dicAI.Clear()
        ' Entry 0 stands for "(None)", so an unset AI is stored as 0 and read back as the "(None)"
        ' text.
        lstAI.Add(CShort(0))
        dicAI.Add(CShort(0), Main.TranslateNone("(None)"))
        For Each drAI In dsAI.Tables("tblAI").Rows
            cboAI1.Items.Add(drAI("Title"))
            cboAI2.Items.Add(drAI("Title"))
            cboAI3.Items.Add(drAI("Title"))
            cboAI4.Items.Add(drAI("Title"))
            cboAI5.Items.Add(drAI("Title"))
            cboAI6.Items.Add(drAI("Title"))
            cboAI7.Items.Add(drAI("Title"))
            ' For example, if the first title alphabetically has Index 10, combo position 1 gives
            ' lstAI(1) = 10, and dicAI(10) returns that title when the row is loaded again.
            lstAI.Add(CShort(drAI("Index")))
            dicAI.Add(CShort(drAI("Index")), CStr(drAI("Title")))
        Next
    End Sub

    ''' <summary>
    ''' The shared handler chooses its action by the clicked button's Tag. The button is darkened
    ''' and the form is repainted before the work starts, and the button is set back to white at the
    ''' end.
    ''' </summary>
    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button5.Click, Button6.Click, Button9.Click
        Dim strThisTag As Object
        CType(sender, Button).BackColor = Color.FromArgb(CInt(Main.darkRed), CInt(Main.darkGreen), CInt(Main.darkBlue))
        Refresh()
        strThisTag = CType(sender, Button).Tag

        Select Case strThisTag
            Case "Save"
                ' Saves the database row and then rebuilds the drawing placeholders from the
                ' current check boxes before the form closes.
                Save_Def()
                Load_Barcodes()
                Close()
                Dispose()
            Case "Select"
                Close()
                Dispose()
            Case "EditAI"
                frmAI.ShowDialog()
            Case "ShowMe"
                ShowMe()
            Case "Help"
                Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "BarCodeMenu.htm")
        End Select
        CType(sender, Button).BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Starts the guide form at the current cursor position, with fixed starting values for its
    ''' selected item and step.
    ''' </summary>
    Private Sub ShowMe()
        Main.xShowMe = Main.curX
        Main.yShowMe = Main.curY
        Main.blnShowMeActive = True
        Main.intShowMeSelectedIndex = 2
        Main.intShowMeStep = 4
        frmShowMeTop.Show()
    End Sub

    ''' <summary>
    ''' Rebuilds the bar code placeholder for six slots in this order: Label1, Log1, Log2, Label2,
    ''' Label3, Label4. Each slot name is matched against FieldDef.FontName and is also the prefix
    ''' of the tblLabelDef position columns.
    ''' </summary>
    Private Sub Load_Barcodes()
        Dim blnHasLabel1 As Boolean
        Dim blnHasLabel2 As Boolean
        Dim blnHasLabel3 As Boolean
        Dim frmName As String = "Label1"
        Dim strIsDM As String
        Dim pSize As Short
        Dim strPlaceHolder As String = "False"
        Dim strFileName As String
        Dim lngIndex As Short = 1
        Dim position2 As Short
        Dim daConnection As OleDb.OleDbDataAdapter
        Dim dsConnection As DataSet
        Dim daConnection2 As OleDb.OleDbDataAdapter
        Dim dsConnection2 As DataSet
        Dim drBarCodes As DataRow
        Dim newFieldDef As FieldDef
        Do
            Select Case lngIndex
                Case 1
                    frmName = "Label1"
                    strPlaceHolder = TranslateFromCheck(chkLabel1)
                Case 2
                    frmName = "Log1"
                    strPlaceHolder = TranslateFromCheck(chkLog1)
                Case 3
                    frmName = "Log2"
                    strPlaceHolder = TranslateFromCheck(chkLog2)
                Case 4
                    frmName = "Label2"
                    strPlaceHolder = TranslateFromCheck(chkLabel2)
                Case 5
                    frmName = "Label3"
                    strPlaceHolder = TranslateFromCheck(chkLabel3)
                Case 6
                    frmName = "Label4"
                    strPlaceHolder = TranslateFromCheck(chkLabel4)
            End Select
            ' Removes the first bar code field for this slot, both from the drawing and from
            ' Main.lstFields. Exit For ends the loop right after RemoveAt, so the shifted indexes
            ' are never walked, and a second entry for the same slot would stay.
            For position2 = 0 To Main.lstFields.Count - 1
                If Main.lstFields.Item(position2).Type = "BarCode" AndAlso Main.lstFields.Item(position2).FontName = frmName Then
                    Main.MetaDraw1.Current = Main.lstFields.Item(position2).CurrentID
                    Main.MetaDraw1.RemoveObject(WELRONEX.MetaDraw.ObjHandle.Current)
                    Main.lstFields.RemoveAt(position2)
                    Exit For
                End If
            Next
            ' A placeholder is added only when the slot's check box is ticked. An unticked slot is
            ' left with no bar code, because the old one was already removed above.
            If strPlaceHolder <> "False" Then
                daConnection2 = New OleDb.OleDbDataAdapter("SELECT Provider FROM tblBarCodes WHERE Title=?;", Main.conn)
                daConnection2.SelectCommand.Parameters.AddWithValue("?", cboBarCodes.Text)
                dsConnection2 = New DataSet
                daConnection2.Fill(dsConnection2, "tblBarCodes")
                ' "Font" is used when the type title has no tblBarCodes row. With several rows,
                ' the last Provider read is kept.
                strFileName = "Font"
                For Each drBarCodes In dsConnection2.Tables("tblBarCodes").Rows
                    strFileName = CStr(drBarCodes("Provider"))
                Next
                daConnection = New OleDb.OleDbDataAdapter("SELECT * FROM tblLabelDef WHERE ID=" & Main.intSelectedLabel & ";", Main.conn)
                dsConnection = New DataSet
                Call daConnection.Fill(dsConnection, "tblLabelDef")
                For Each drBarCodes In dsConnection.Tables("tblLabelDef").Rows
                    ' Data Matrix gets a 30-unit width and every other type gets 96. The same
                    ' value goes into the FieldDef's DM marker and size.
                    If cboBarCodes.Text = "Data Matrix" Then
                        strIsDM = "DM"
                        pSize = 30
                    Else
                        strIsDM = ""
                        pSize = 96
                    End If
                    Main.MetaDraw1.LoadPicture(Main.strEXEPath & "Resource\BC\BarCodeBad.jpg", WELRONEX.MetaDraw.PictureSource.PictureImage)
                    ' The picture is placed at the slot's columns in the selected label
                    ' definition; for example, Log1 reads Log1Left and Log1Top.
                    Main.MetaDraw1.AddObject(WELRONEX.MetaDraw.ObjectTypes.Picture, New Point(CInt(drBarCodes(frmName & "Left")), CInt(drBarCodes(frmName & "Top"))))
                    ' The bounds come from where the drawing actually placed the object. The
                    ' bottom is top + 30 and the right is left + pSize; for example, a
                    ' non-Data-Matrix code at left 100, top 50 ends at bottom 80, right 196.
                    newFieldDef = New FieldDef(CInt(Main.MetaDraw1.Current), 0, Main.intSelectedPatternID, "BarCode", strIsDM, frmName, pSize, strFileName, "", False, False, False, "Left", CShort(Main.MetaDraw1.ObjTop), CShort(Main.MetaDraw1.ObjLeft), CShort(Main.MetaDraw1.ObjTop + 30), CShort(Main.MetaDraw1.ObjLeft + pSize), 0, CShort(Main.MetaDraw1.ObjNumber), 0, 0)
                    Main.lstFields.Add(newFieldDef)
                Next
            End If
            lngIndex += 1
        Loop Until lngIndex > 6
    End Sub

    ''' <summary>
    ''' Writes every control back to the pattern's row, using the same encoding as the INSERT in
    ''' Load_Barcode. Flags become 'True'/'False' text, fields are stored as combo positions, and
    ''' AIs are stored as tblAI Index values looked up through lstAI.
    ''' </summary>
    Private Sub Save_Def()
        Dim comWrite As OleDb.OleDbCommand
        Dim strSQL As String
        strSQL = "UPDATE tblMyBarCodes SET [Type]=?, "
        strSQL &= "[Label]='" & TranslateFromCheck(chkLabel1) & "', "
        strSQL &= "[Label2]='" & TranslateFromCheck(chkLabel2) & "', "
        strSQL &= "[Label3]='" & TranslateFromCheck(chkLabel3) & "', "
        strSQL &= "[Label4]='" & TranslateFromCheck(chkLabel4) & "', "
        strSQL &= "[Log1]='" & TranslateFromCheck(chkLog1) & "', "
        strSQL &= "[Log2]='" & TranslateFromCheck(chkLog2) & "', "
        strSQL &= "[F1]=" & cboField1.SelectedIndex & ", "
        strSQL &= "[F2]=" & cboField2.SelectedIndex & ", "
        strSQL &= "[F3]=" & cboField3.SelectedIndex & ", "
        strSQL &= "[F4]=" & cboField4.SelectedIndex & ", "
        strSQL &= "[F5]=" & cboField5.SelectedIndex & ", "
        strSQL &= "[F6]=" & cboField6.SelectedIndex & ", "
        strSQL &= "[F7]=" & cboField7.SelectedIndex & ", "
        strSQL &= "[A1]=" & lstAI(cboAI1.SelectedIndex) & ", "
        strSQL &= "[A2]=" & lstAI(cboAI2.SelectedIndex) & ", "
        strSQL &= "[A3]=" & lstAI(cboAI3.SelectedIndex) & ", "
        strSQL &= "[A4]=" & lstAI(cboAI4.SelectedIndex) & ", "
        strSQL &= "[A5]=" & lstAI(cboAI5.SelectedIndex) & ", "
        strSQL &= "[A6]=" & lstAI(cboAI6.SelectedIndex) & ", "
        strSQL &= "[A7]=" & lstAI(cboAI7.SelectedIndex) & " "
        strSQL &= "WHERE ((([PatternID])=" & Main.intSelectedPatternID & "));"
        comWrite = New OleDb.OleDbCommand(strSQL, Main.conn)
        comWrite.Parameters.AddWithValue("?", cboBarCodes.Text)
        comWrite.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Records the screen cursor position for these two buttons before their Click runs. The forms
    ''' opened from those clicks then use Main.curX and Main.curY for placement.
    ''' </summary>
    Private Sub Button_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Button5.MouseDown, Button9.MouseDown
        Main.curX = CShort(Cursor.Position.X)
        Main.curY = CShort(Cursor.Position.Y)
    End Sub

    ''' <summary>
    ''' This also runs when rdbYes is turned off, because the radio pair switches together, so
    ''' hiding the advanced controls is handled here.
    ''' </summary>
    Private Sub rdbNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbNo.CheckedChanged
        Call ShowAdvanced()
    End Sub

    Private Sub rdbYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbYes.CheckedChanged
        Dim msg As String = ""

        ' Only the change to checked asks for confirmation. Answering No puts the radios back,
        ' which makes rdbNo's handler hide the controls again.
        If rdbYes.Checked = True Then
            msg = "Enabling More Data Fields and Advanced Options enables you to add" & vbCrLf
            msg = msg & "more than one data field to a bar code and use Application" & vbCrLf
            msg = msg & "Identifiers to identify each data item in that bar code." & vbCrLf & vbCrLf
            msg = msg & "It is VERY RARE that a facility will need to use these features in their bar codes." & vbCrLf & vbCrLf
            msg = msg & "Do you still want to turn on More Data Fields / Advanced Options?"

            If MsgBox(msg, MsgBoxStyle.YesNo, "More Data Fields/Advanced Options") = MsgBoxResult.No Then
                rdbYes.Checked = False
                rdbNo.Checked = True
            Else
                Call ShowAdvanced()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides the labels, the seven field combos and the seven AI combos together, based on
    ''' rdbYes. Hidden controls keep their selections and are still saved.
    ''' </summary>
    Private Sub ShowAdvanced()
        Dim msg As String = ""
        ' Toggle the Visible property of the Bar Code controls depending on checked state.
        lbl1st.Visible = rdbYes.Checked
        lbl2nd.Visible = rdbYes.Checked
        lbl3rd.Visible = rdbYes.Checked
        lbl4th.Visible = rdbYes.Checked
        lbl5th.Visible = rdbYes.Checked
        lbl6th.Visible = rdbYes.Checked
        lbl7th.Visible = rdbYes.Checked
        cboField1.Visible = rdbYes.Checked
        cboField2.Visible = rdbYes.Checked
        cboField3.Visible = rdbYes.Checked
        cboField4.Visible = rdbYes.Checked
        cboField5.Visible = rdbYes.Checked
        cboField6.Visible = rdbYes.Checked
        cboField7.Visible = rdbYes.Checked
        cboAI1.Visible = rdbYes.Checked
        cboAI2.Visible = rdbYes.Checked
        cboAI3.Visible = rdbYes.Checked
        cboAI4.Visible = rdbYes.Checked
        cboAI5.Visible = rdbYes.Checked
        cboAI6.Visible = rdbYes.Checked
        cboAI7.Visible = rdbYes.Checked
        lblDataField.Visible = rdbYes.Checked
        lblAI.Visible = rdbYes.Checked
    End Sub

    Private Sub cboField1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboField1.SelectedIndexChanged
        ' Sync-up the Data Field combobox.
        If cboDataField.Text <> cboField1.Text Then
            cboDataField.Text = cboField1.Text
        End If
    End Sub

    Private Sub cboDataField_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDataField.SelectedIndexChanged
        ' Sync-up the cboField1 combobox.
        If cboField1.Text <> cboDataField.Text Then
            cboField1.Text = cboDataField.Text
        End If
    End Sub

    ''' <summary>
    ''' Turns a stored flag into a check state. Only "(None)" and "False" give False, so any other
    ''' text, such as "True" or even an empty string, gives True.
    ''' </summary>
    Private Function TranslateToCheck(ByVal strValue As String) As Boolean

        TranslateToCheck = True
        Select Case strValue
            Case "(None)"
                TranslateToCheck = False
            Case "False"
                TranslateToCheck = False
            Case Else
                TranslateToCheck = True
        End Select

    End Function

    ''' <summary>
    ''' Produces the exact "True"/"False" text that the database columns store and that
    ''' Load_Barcodes compares against "False".
    ''' </summary>
    Private Function TranslateFromCheck(ByVal ctrlCHECK As CheckBox) As String
        If ctrlCHECK.Checked = True Then
            TranslateFromCheck = "True"
        Else
            TranslateFromCheck = "False"
        End If
    End Function

End Class
