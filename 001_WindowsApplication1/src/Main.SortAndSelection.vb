' Event handlers on the main form for the label designer's sort boxes, tree view, MetaDraw canvas
' and tab buttons. Each sort box change reloads TreeView1 from the table that fits the current
' strMode and saves the chosen index to the user's row in tblUsers. A canvas click finds the
' matching FieldDef in lstFields by the canvas's current object id, then shows its details in
' txtStatus and its font style on the toolbar buttons. A "Control-C" field is a "C" text object
' paired with a smaller "Control-Code" text object that shows the cboLine15 choice. Both objects
' are kept in lstFields, and the pair is rebuilt whenever that choice changes.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

Imports WELRONEX.MetaDraw

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Second sort key. Choosing index 19 turns off the third key by forcing cboSort3 to 19 as
    ''' well. That assignment raises cboSort3's own handler, which reloads the tree and saves Sort3
    ''' before this handler continues.
    ''' </summary>
    Private Sub cboSort2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSort2.SelectedIndexChanged
        If cboSort2.SelectedIndex = 19 Then
            cboSort3.SelectedIndex = 19 'Then we don't need the third option
            cboSort3.Enabled = False
        Else
            cboSort3.Enabled = True
        End If
        Select Case strMode
            Case "Create"
                ' Create mode rejects indexes 15 and 16. Resetting to 0 raises this handler again
                ' with index 0, and that nested call does the reload and save. Exit Sub stops the
                ' rejected index from being saved too.
                If cboSort2.SelectedIndex = 15 Or cboSort2.SelectedIndex = 16 Then
                    cboSort2.SelectedIndex = 0
                    Exit Sub
                Else
                    Load_TreeView("tblLabel")
                End If
            Case "Print"
                Load_TreeView("tblLabelPrint")
            Case "Report"
                Load_TreeView("tblLog")
            Case "Pre-Check"
                Load_TreeView("tblLabelApprove")
            Case "Post-Check"
                Load_TreeView("tblLog")
        End Select
        ' The column name is built from the mode, so "Print" writes PrintSort2. A mode with no
        ' case above skips the reload but still saves. OleDb binds the ? marker by position, so
        ' the parameter name is not used.
        Dim cmdSQL As OleDbCommand
        cmdSQL = New OleDbCommand("UPDATE tblUsers SET [" & strMode & "Sort2] = " & cboSort2.SelectedIndex & " WHERE [UserID] = ?;", conn)
        cmdSQL.Parameters.AddWithValue("@UserID", strCurrentUserID)
        cmdSQL.ExecuteNonQuery()
        ResetTimeOut()
    End Sub

    ''' <summary>
    ''' Same flow as the second sort key: Create mode rejects indexes 15 and 16 and falls back to 0
    ''' through a re-raised event, any other change reloads the mode's tree, and the index is saved
    ''' to the mode's Sort1 column.
    ''' </summary>
    Private Sub cboSort1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSort1.SelectedIndexChanged
        Dim cmdSQL As OleDbCommand
        Select Case strMode
            Case "Create"
                If cboSort1.SelectedIndex = 15 Or cboSort1.SelectedIndex = 16 Then
                    cboSort1.SelectedIndex = 0
                    Exit Sub
                Else
                    Load_TreeView("tblLabel")
                End If
            Case "Print"
                Load_TreeView("tblLabelPrint")
            Case "Report"
                Load_TreeView("tblLog")
            Case "Pre-Check"
                Load_TreeView("tblLabelApprove")
            Case "Post-Check"
                Load_TreeView("tblLog")
        End Select
        cmdSQL = New OleDbCommand("UPDATE tblUsers SET [" & strMode & "Sort1] = " & cboSort1.SelectedIndex & " WHERE [UserID] = ?;", conn)
        cmdSQL.Parameters.AddWithValue("@UserID", strCurrentUserID)
        cmdSQL.ExecuteNonQuery()
        ResetTimeOut()
    End Sub

    ''' <summary>
    ''' Third sort key, handled like the first. It is also raised when the second key forces it to
    ''' 19, so that forced value is saved as well.
    ''' </summary>
    Private Sub cboSort3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSort3.SelectedIndexChanged
        Dim cmdSQL As OleDbCommand
        Select Case strMode
            Case "Create"
                If cboSort3.SelectedIndex = 15 Or cboSort3.SelectedIndex = 16 Then
                    cboSort3.SelectedIndex = 0
                    Exit Sub
                Else
                    Load_TreeView("tblLabel")
                End If
            Case "Print"
                Load_TreeView("tblLabelPrint")
            Case "Report"
                Load_TreeView("tblLog")
            Case "Pre-Check"
                Load_TreeView("tblLabelApprove")
            Case "Post-Check"
                Load_TreeView("tblLog")
        End Select
        cmdSQL = New OleDbCommand("UPDATE tblUsers SET [" & strMode & "Sort3] = " & cboSort3.SelectedIndex & " WHERE [UserID] = ?;", conn)
        cmdSQL.Parameters.AddWithValue("@UserID", strCurrentUserID)
        cmdSQL.ExecuteNonQuery()
        ResetTimeOut()
    End Sub

    ''' <summary>
    ''' Enter opens the selected node, passing its Name to Formulary_Select. Any error, such as no
    ''' node being selected, jumps to the end and is dropped silently.
    ''' </summary>
    Private Sub TreeView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TreeView1.KeyDown
        On Error GoTo EndSub
        If e.KeyCode = Keys.Enter Then
            Formulary_Select(TreeView1.SelectedNode.Name)
        End If
        Exit Sub
EndSub:
    End Sub

    ''' <summary>
    ''' Shows details of the clicked canvas object. All six style buttons are first reset to border
    ''' 0. The loop then finds each lstFields entry whose CurrentID equals MetaDraw1.Current and
    ''' sets border 1 for the styles it uses. If nothing matches, the status box is cleared.
    ''' </summary>
    Private Sub MetaDraw1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MetaDraw1.Click
        Dim j As Int16
        Dim strMsg As String = ""

        btnTBbold.FlatAppearance.BorderSize = 0
        btnTBitalic.FlatAppearance.BorderSize = 0
        btnTBunderline.FlatAppearance.BorderSize = 0
        btnTBleft.FlatAppearance.BorderSize = 0
        btnTBcenter.FlatAppearance.BorderSize = 0
        btnTBright.FlatAppearance.BorderSize = 0

        For j = 0 To lstFields.Count - 1
            If lstFields.Item(j).CurrentID = MetaDraw1.Current Then
                Select Case lstFields.Item(j).Type
                    ' For a data field, Data holds a button's name, and the status shows that
                    ' button's current caption. A name with no case here, such as btnLabel16,
                    ' leaves only the prefix.
                    Case "DataField"
                        strMsg = TranslateText("Data Field: ")
                        Select Case lstFields.Item(j).Data
                            Case "btnLabel1"
                                strMsg = strMsg & btnLabel1.Text
                            Case "btnLabel2"
                                strMsg = strMsg & btnLabel2.Text
                            Case "btnLabel3"
                                strMsg = strMsg & btnLabel3.Text
                            Case "btnLabel4"
                                strMsg = strMsg & btnLabel4.Text
                            Case "btnLabel5"
                                strMsg = strMsg & btnLabel5.Text
                            Case "btnLabel6"
                                strMsg = strMsg & btnLabel6.Text
                            Case "btnLabel7"
                                strMsg = strMsg & btnLabel7.Text
                            Case "btnLabel8"
                                strMsg = strMsg & btnLabel8.Text
                            Case "btnLabel9"
                                strMsg = strMsg & btnLabel9.Text
                            Case "btnLabel10"
                                strMsg = strMsg & btnLabel10.Text
                            Case "btnLabel11"
                                strMsg = strMsg & btnLabel11.Text
                            Case "btnLabel12"
                                strMsg = strMsg & btnLabel12.Text
                            Case "btnLabel13"
                                strMsg = strMsg & btnLabel13.Text
                            Case "btnLabel14"
                                strMsg = strMsg & btnLabel14.Text
                            Case "btnLabel15"
                                strMsg = strMsg & btnLabel15.Text
                            Case "btnLabel18"
                                strMsg = strMsg & btnLabel18.Text
                            Case "btnLabel19"
                                strMsg = strMsg & btnLabel19.Text
                        End Select
                        ' blnNoChange is True only while the font name and size boxes are loaded
                        ' from the field, and is False again right afterwards.
                        blnNoChange = True
                        cboTBfont.Text = lstFields.Item(j).FontName
                        cboTBsize.Text = lstFields.Item(j).FontSize
                        blnNoChange = False
                        If lstFields.Item(j).FontBold Then
                            btnTBbold.FlatAppearance.BorderSize = 1
                        End If
                        If lstFields.Item(j).FontItalic Then
                            btnTBitalic.FlatAppearance.BorderSize = 1
                        End If
                        If lstFields.Item(j).FontUnderline Then
                            btnTBunderline.FlatAppearance.BorderSize = 1
                        End If
                        Select Case lstFields.Item(j).Align
                            Case "Left"
                                btnTBleft.FlatAppearance.BorderSize = 1
                            Case "Center"
                                btnTBcenter.FlatAppearance.BorderSize = 1
                            Case "Right"
                                btnTBright.FlatAppearance.BorderSize = 1
                        End Select
                    Case "Text"
                        strMsg = TranslateText("Text: ") & lstFields.Item(j).Data
                        blnNoChange = True
                        cboTBfont.Text = lstFields.Item(j).FontName
                        cboTBsize.Text = lstFields.Item(j).FontSize
                        blnNoChange = False
                        If lstFields.Item(j).FontBold Then
                            btnTBbold.FlatAppearance.BorderSize = 1
                        End If
                        If lstFields.Item(j).FontItalic Then
                            btnTBitalic.FlatAppearance.BorderSize = 1
                        End If
                        If lstFields.Item(j).FontUnderline Then
                            btnTBunderline.FlatAppearance.BorderSize = 1
                        End If
                        Select Case lstFields.Item(j).Align
                            Case "Left"
                                btnTBleft.FlatAppearance.BorderSize = 1
                            Case "Center"
                                btnTBcenter.FlatAppearance.BorderSize = 1
                            Case "Right"
                                btnTBright.FlatAppearance.BorderSize = 1
                        End Select
                    Case "Function"
                        strMsg = TranslateText("Function: ") & lstFields.Item(j).Data
                        blnNoChange = True
                        cboTBfont.Text = lstFields.Item(j).FontName
                        cboTBsize.Text = lstFields.Item(j).FontSize
                        blnNoChange = False
                        If lstFields.Item(j).FontBold Then
                            btnTBbold.FlatAppearance.BorderSize = 1
                        End If
                        If lstFields.Item(j).FontItalic Then
                            btnTBitalic.FlatAppearance.BorderSize = 1
                        End If
                        If lstFields.Item(j).FontUnderline Then
                            btnTBunderline.FlatAppearance.BorderSize = 1
                        End If
                        Select Case lstFields.Item(j).Align
                            Case "Left"
                                btnTBleft.FlatAppearance.BorderSize = 1
                            Case "Center"
                                btnTBcenter.FlatAppearance.BorderSize = 1
                            Case "Right"
                                btnTBright.FlatAppearance.BorderSize = 1
                        End Select
                    ' Images and shapes do not touch the font toolbar, so all style buttons stay
                    ' at border 0.
                    Case "Image"
                        strMsg = TranslateText("Image: ") & lstFields.Item(j).Data
                    Case "Shape"
                        strMsg = TranslateText("Shape: ") & lstFields.Item(j).Data
                        strMsg = strMsg & vbNewLine & "Format: "
                        strMsg = strMsg & "Line Color " & lstFields.Item(j).FontColor & ", "
                        strMsg = strMsg & "Fill Color " & lstFields.Item(j).BackColor
                    ' Unlike the other cases this appends to strMsg rather than replacing it. The
                    ' bar code text comes from the field's PatternID.
                    Case "BarCode"
                        strMsg = strMsg & TranslateText("Data: ") & GetBarCodeData(lstFields.Item(j).PatternID)
                End Select

            End If
        Next
        txtStatus.Text = strMsg
        ResetTimeOut()

    End Sub

    ''' <summary>
    ''' Loads a bitmap from the Resource folder into MetaDraw2 and sizes it to 216 by 216. It then
    ''' places a fixed bold 12-point Arial text at the entered position and saves the result under a
    ''' second file name.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim intLeft As Int16
        Dim intTop As Int16
        MetaDraw2.LoadPicture(strEXEPath & "Resource\MD203.bmp", WELRONEX.MetaDraw.PictureSource.Picture, WELRONEX.MetaDraw.PictureType.Bitmap)
        MetaDraw2.PicHeight = 216
        MetaDraw2.PicWidth = 216

        ' Each prompt offers 0; empty or cancelled input reads as 0. A value outside the Int16
        ' range makes this conversion throw.
        intTop = CType(Val(InputBox("Enter Top", , "0")), Int16)
        ' Val reads any leading number, so "12abc" gives 12 and text with no leading digits gives
        ' 0.
        intLeft = CType(Val(InputBox("Enter Left", , "0")), Int16)
        MetaDraw2.AddObject(WELRONEX.MetaDraw.ObjectTypes.Text, New Point(intLeft, intTop))
        MetaDraw2.Text = "THIS is A test"
        MetaDraw2.FontSize = 12
        MetaDraw2.FontBold = True
        MetaDraw2.FontName = "Arial"

        MetaDraw2.SavePicture(strEXEPath & "Resource\MD203Edited.bmp", WELRONEX.MetaDraw.PictureSource.Picture, WELRONEX.MetaDraw.PictureType.Bitmap)
    End Sub

    ''' <summary>
    ''' Adds a "C" text object at the given position, or empty text when cboLine15 shows the
    ''' translated "(None)". It records the object as a "Control-C" field with the given size and
    ''' color, then hands its object id to Controlled_Roman to build the companion label. Note that
    ''' New Point takes left before top.
    ''' </summary>
    Public Sub Controlled_New(ByVal intTop As Int16, ByVal intLeft As Int16, ByVal FontSize As Int16, ByVal FontColor As String)
        Dim fldNew As FieldDef

        MetaDraw1.AddObject(WELRONEX.MetaDraw.ObjectTypes.Text, New Point(intLeft, intTop))
        If cboLine15.Text = TranslateNone("(None)") Then
            MetaDraw1.Text = ""
        Else
            MetaDraw1.Text = "C"
        End If
        MetaDraw1.FontSize = FontSize
        MetaDraw1.FontName = "Arial"
        MetaDraw1.TextColor = GetSystemColor(FontColor)
        fldNew = New FieldDef(MetaDraw1.Current, 0, intSelectedPatternID, "Control-C", "C", "Arial", FontSize, FontColor, "White", False, False, False, "None", MetaDraw1.ObjTop, MetaDraw1.ObjLeft, MetaDraw1.ObjBottom, MetaDraw1.ObjRight, 0, MetaDraw1.ObjNumber, 0, 0)
        lstFields.Add(fldNew)

        Controlled_Roman(intTop, intLeft, MetaDraw1.Current, FontSize)
    End Sub

    ''' <summary>
    ''' Builds, or rebuilds, the small label that belongs to the Control-C object whose id is
    ''' intCodeCurrent. It first removes any earlier label, then measures the C and the label, and
    ''' adds the label centered over the C's centre.
    ''' </summary>
    Private Sub Controlled_Roman(ByVal intNewTop As Int16, ByVal intNewLeft As Int16, ByVal intCodeCurrent As Integer, ByVal intFontSize As Int16)
        Dim fldNew As FieldDef
        Dim intCharWidth As Int16
        Dim intCharHeight As Int16
        Dim intCenterX As Int16
        Dim intCenterY As Int16
        Dim strColor As String
        Dim i As Int16, j As Int16

        strColor = "Black"
        ' An Integer compared with Nothing means zero, so id 0 skips the search. Otherwise the
        ' first "Control-Code" field whose Data equals this id is removed, from both the canvas
        ' and lstFields.
        If intCodeCurrent <> Nothing Then
            For j = 0 To lstFields.Count - 1
                If lstFields.Item(j).Data = intCodeCurrent.ToString AndAlso lstFields.Item(j).Type = "Control-Code" Then
                    MetaDraw1.RemoveObject(lstFields.Item(j).CurrentID)
                    lstFields.Remove(lstFields.Item(j))
                    Exit For
                End If
            Next
        End If
        'First let's make the roman numeral
        MetaDraw1.Current = intCodeCurrent
        If cboLine15.Text = TranslateNone("(None)") Then
            MetaDraw1.Text = ""
        Else
            MetaDraw1.Text = "C"
        End If
        ' Half the C object's size. "/" gives a Double, which is rounded on assignment to Int16,
        ' so a height of 15 gives 7.5 and then 8.
        intCharHeight = (MetaDraw1.ObjBottom - MetaDraw1.ObjTop) / 2
        intCharWidth = (MetaDraw1.ObjRight - MetaDraw1.ObjLeft) / 2
        ' A throwaway object at (0,0), used only to measure the label's half width and height at
        ' one third of the font size, for example 36 becoming 12.
        MetaDraw1.AddObject(WELRONEX.MetaDraw.ObjectTypes.Text, New Point(0, 0))
        If cboLine15.Text = TranslateNone("(None)") Then
            MetaDraw1.Text = ""
        Else
            MetaDraw1.Text = cboLine15.Text
        End If
        MetaDraw1.FontSize = intFontSize / 3
        MetaDraw1.FontName = "Times New Roman"
        intCenterY = (MetaDraw1.ObjBottom - MetaDraw1.ObjTop) / 2
        intCenterX = (MetaDraw1.ObjRight - MetaDraw1.ObjLeft) / 2

        MetaDraw1.RemoveObject(WELRONEX.MetaDraw.ObjHandle.Current)
        ' Offsets the label so its centre sits on the C's centre. With the C at left 100 and 40
        ' wide (half 20), and a label 10 wide (half 5), the left is 100 + 20 - 5 = 115, centring
        ' it at 120.
        MetaDraw1.AddObject(WELRONEX.MetaDraw.ObjectTypes.Text, New Point(intNewLeft + intCharWidth - intCenterX, intNewTop + intCharHeight - intCenterY))

        'Now make the roman numeral small
        If cboLine15.Text = TranslateNone("(None)") Then
            MetaDraw1.Text = ""
        Else
            MetaDraw1.Text = cboLine15.Text
        End If
        MetaDraw1.FontSize = intFontSize / 3
        MetaDraw1.FontName = "Times New Roman"

        ' Copies the color of the Control-C field with this id onto the label. If no field
        ' matches, the label keeps the current text color and is recorded as Black.
        For i = 0 To lstFields.Count - 1
            If lstFields.Item(i).CurrentID = intCodeCurrent Then
                MetaDraw1.TextColor = GetSystemColor(lstFields.Item(i).FontColor)
                strColor = lstFields.Item(i).FontColor
            End If
        Next
        ' The new field stores the C object's id as its Data. That is how the removal loop at the
        ' top finds this label on a later rebuild.
        fldNew = New FieldDef(MetaDraw1.Current, 0, intSelectedPatternID, "Control-Code", intCodeCurrent, "Arial", intFontSize, strColor, "White", False, False, False, "None", MetaDraw1.ObjTop, MetaDraw1.ObjLeft, MetaDraw1.ObjBottom, MetaDraw1.ObjRight, 0, MetaDraw1.ObjNumber, 0, 0)
        lstFields.Add(fldNew)
        ' Makes the C the current object again and selects it, so the user is left with the C
        ' selected rather than its label.
        MetaDraw1.Current = intCodeCurrent

        MetaDraw1.Action(WELRONEX.MetaDraw.Actions.btiSelect)
        MetaDraw1.ObjSelected = True

    End Sub

    ''' <summary>
    ''' Removes from the canvas every object whose field Data equals the current object's id, that
    ''' is, the labels tied to the current C. Their lstFields entries are left in place.
    ''' </summary>
    Private Sub Controlled_Move()
        Dim i As Int16
        For i = 0 To lstFields.Count - 1
            If lstFields.Item(i).Data = MetaDraw1.Current.ToString Then
                MetaDraw1.RemoveObject(lstFields.Item(i).CurrentID)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the label of every Control-C field so it shows the new choice, passing each C's
    ''' current position and stored size. On Error Resume Next lets the loop carry on past any
    ''' failure.
    ''' </summary>
    Private Sub cboLine15_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLine15.SelectedIndexChanged
        Dim i As Int16
        On Error Resume Next
        For i = 0 To lstFields.Count - 1
            If lstFields.Item(i).Type = "Control-C" Then
                MetaDraw1.Current = lstFields.Item(i).CurrentID
                Controlled_Roman(MetaDraw1.ObjTop, MetaDraw1.ObjLeft, MetaDraw1.Current, lstFields.Item(i).FontSize)
            End If
        Next
    End Sub

    ''' <summary>
    ''' In Report, Print and Post-Check modes a click on the canvas deselects the object at once, so
    ''' nothing can be picked up there.
    ''' </summary>
    Private Sub MetaDraw1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MetaDraw1.MouseDown
        On Error Resume Next
        If strMode = "Report" Or strMode = "Print" Or strMode = "Post-Check" Then
            MetaDraw1.ObjSelected = False
        End If
        ResetTimeOut()


    End Sub

    Private Sub chkMultiSelect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMultiSelect.CheckedChanged
        TreeView1.CheckBoxes = chkMultiSelect.Checked
    End Sub

    ''' <summary>
    ''' Sets every node below treeNode, at any depth, to the given checked state.
    ''' </summary>
    Private Sub CheckAllChildNodes(ByVal treeNode As TreeNode, ByVal nodeChecked As Boolean)
        Dim node As TreeNode
        For Each node In treeNode.Nodes
            ' Setting Checked from code raises AfterCheck with TreeViewAction.Unknown. The handler
            ' below ignores that action, so the recursion happens only here and not once more for
            ' each node.
            node.Checked = nodeChecked
            If node.Nodes.Count > 0 Then
                ' If the current node has child nodes, call the CheckAllChildsNodes method recursively.
                Me.CheckAllChildNodes(node, nodeChecked)
            End If
        Next
    End Sub


    Private Sub node_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterCheck

        ' The code only executes if the user caused the checked state to change. 
        If e.Action <> TreeViewAction.Unknown Then
            If e.Node.Nodes.Count > 0 Then
                ' Calls the CheckAllChildNodes method, passing in the current 
                ' Checked value of the TreeNode whose checked state changed. 
                Me.CheckAllChildNodes(e.Node, e.Node.Checked)
            End If
        End If
        ResetTimeOut()
    End Sub

    ''' <summary>
    ''' In Report mode this returns before the timeout reset. In every other mode the double click
    ''' only resets the timeout.
    ''' </summary>
    Private Sub MetaDraw1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MetaDraw1.DoubleClick
        If strMode = "Report" Then Exit Sub


        ResetTimeOut()

    End Sub

    ''' <summary>
    ''' Returns the translated step name with a row count, such as "Print (12)". Print counts
    ''' tblLabelPrint, Pre-Check counts tblLabelApprove, and Post-Check counts only unapproved
    ''' tblLog rows. Any other step returns just the translated name. Count gives a single row, so
    ''' the loop sets the text once, and rows with a null LabelID are not counted.
    ''' </summary>
    Private Function CountOfItems(ByVal strStep As String) As String
        Dim strMsg As String = ""
        Dim tblName As String = ""
        Dim strSQL As String
        Dim Adapter As OleDbDataAdapter
        Dim ds As DataSet
        Dim rowItem As DataRow
        Select Case strStep
            Case "Print" : tblName = "tblLabelPrint"
            Case "Pre-Check" : tblName = "tblLabelApprove"
            Case "Post-Check" : tblName = "tblLog"
        End Select
        strMsg = TranslateText(strStep)
        If tblName = "" Then Return strMsg
        strSQL = "SELECT Count(LabelID) AS CountOfLabelID FROM " & tblName
        If strStep = "Post-Check" Then
            strSQL = strSQL & " WHERE [Approved]=False;"
        Else
            strSQL = strSQL & ";"
        End If
        Adapter = New OleDbDataAdapter(strSQL, conn)
        ds = New DataSet
        Adapter.Fill(ds, "tblCount")
        For Each rowItem In ds.Tables("tblCount").Rows
            strMsg = TranslateText(strStep) & " (" & rowItem("CountOfLabelID") & ")"
        Next
        Return strMsg
    End Function

    ''' <summary>
    ''' Refreshes the four tab captions whose Tag is a counted step. The first three characters of
    ''' each caption are kept as a prefix, and the rest is replaced by the new count text. For
    ''' example, "1. Print (4)" becomes "1. Print (7)".
    ''' </summary>
    Public Sub UpdateCountOfItems()
        If btnTab1.Tag = "Print" Or btnTab1.Tag = "Pre-Check" Or btnTab1.Tag = "Post-Check" Then
            btnTab1.Text = Strings.Left(btnTab1.Text, 3) & CountOfItems(btnTab1.Tag)
        End If
        If btnTab2.Tag = "Print" Or btnTab2.Tag = "Pre-Check" Or btnTab2.Tag = "Post-Check" Then
            btnTab2.Text = Strings.Left(btnTab2.Text, 3) & CountOfItems(btnTab2.Tag)
        End If
        If btnTab3.Tag = "Print" Or btnTab3.Tag = "Pre-Check" Or btnTab3.Tag = "Post-Check" Then
            btnTab3.Text = Strings.Left(btnTab3.Text, 3) & CountOfItems(btnTab3.Tag)
        End If
        If btnTab4.Tag = "Print" Or btnTab4.Tag = "Pre-Check" Or btnTab4.Tag = "Post-Check" Then
            btnTab4.Text = Strings.Left(btnTab4.Text, 3) & CountOfItems(btnTab4.Tag)
        End If
    End Sub

    ''' <summary>
    ''' The button's Tag holds its next action: "Expand" expands all nodes, and the caption and Tag
    ''' then switch to collapse, and the reverse. A Tag with any other value does nothing.
    ''' </summary>
    Private Sub btnTBexpand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTBexpand.Click
        Select Case CType(sender, Button).Tag
            Case "Expand"
                CType(sender, Button).Text = TranslateText("Collapse All")
                CType(sender, Button).Tag = "Collapse"
                TreeView1.ExpandAll()
            Case "Collapse"
                CType(sender, Button).Text = TranslateText("Expand All")
                CType(sender, Button).Tag = "Expand"
                TreeView1.CollapseAll()
        End Select
        ResetTimeOut()
    End Sub

    ''' <summary>
    ''' Toggles multi-select through chkMultiSelect, whose change handler turns the tree's check
    ''' boxes on or off. Turning it off also puts the expand button back into its "Expand All"
    ''' state.
    ''' </summary>
    Private Sub btnTBmulti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTBmulti.Click
        If chkMultiSelect.Checked = True Then
            chkMultiSelect.Checked = False
            btnTBexpand.Text = TranslateText("Expand All")
            btnTBexpand.Tag = "Expand"
        Else
            chkMultiSelect.Checked = True
        End If
        ResetTimeOut()
    End Sub

    ''' <summary>
    ''' Records the cursor position in screen coordinates, not client coordinates, into curX and
    ''' curY when any of these buttons is pressed.
    ''' </summary>
    Private Sub Button_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button10.MouseDown, Button9.MouseDown, Button6.MouseDown, btnLabel1.MouseDown, btnLabel14.MouseDown, btnLabel13.MouseDown, btnLabel12.MouseDown, btnLabel11.MouseDown, btnLabel10.MouseDown, btnLabel9.MouseDown, btnLabel8.MouseDown, btnLabel7.MouseDown, btnLabel6.MouseDown, btnLabel5.MouseDown, btnLabel4.MouseDown, btnLabel3.MouseDown, btnLabel2.MouseDown, btnLabel19.MouseDown, btnLabel15.MouseDown, btnLabel18.MouseDown, Button11.MouseDown, btnTBcolor.MouseDown, btnTBsave.MouseDown, btnTBtext.MouseDown, btnTBimage.MouseDown, btnTBbarcode.MouseDown, btnTBbox.MouseDown, Button12.MouseDown, btnTBlineColor.MouseDown, btnTBfillColor.MouseDown, Button13.MouseDown, Button4.MouseDown, Button3.MouseDown, Button2.MouseDown, Button1.MouseDown, Button5.MouseDown, Button7.MouseDown, Button8.MouseDown, Button14.MouseDown, btnTBfX.MouseDown
        curX = System.Windows.Forms.Cursor.Position.X
        curY = System.Windows.Forms.Cursor.Position.Y
    End Sub

End Class
