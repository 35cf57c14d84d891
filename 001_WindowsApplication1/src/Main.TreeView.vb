' Builds and navigates a one-, two- or three-level TreeView of label records on the main form.
' Load_TreeView gets the column for each level from the three sort combo boxes, translated by
' Find_FieldName, and queries the given table sorted by those columns. It adds a group node for
' each run of equal values and one leaf per record, storing the record's LabelID as the leaf's
' Name. Select_Node later searches that same leaf level, chosen from the same combo settings, to
' select a record by LabelID and pass it to Formulary_Select. Load_LabelNames separately sets
' button captions from tblFields.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Imports System.Data.OleDb

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Searches only the depth where Load_TreeView puts the LabelID-named leaves: roots when
    ''' cboSort2 is at index 17, children when only cboSort3 is at 17, and grandchildren otherwise.
    ''' Group nodes, named "0", sit above that depth and are not examined. The loops do not stop at
    ''' a hit, so each matching leaf is selected in turn and Formulary_Select runs once per match,
    ''' with the last match left selected.
    ''' </summary>
    Public Sub Select_Node(ByVal intNode As Integer)

        Dim intO, intI, intC As Short

        For intO = 0 To TreeView1.Nodes.Count - 1
            ' The combo settings must be the ones used for the last Load_TreeView, because they
            ' decide which level is searched.
            If cboSort2.SelectedIndex <> 17 Then
                If cboSort3.SelectedIndex <> 17 Then
                    For intC = 0 To TreeView1.Nodes(intO).Nodes.Count - 1
                        For intI = 0 To TreeView1.Nodes(intO).Nodes(intC).Nodes.Count - 1
                            ' Names hold LabelIDs as text, so intNode is converted with ToString
                            ' before comparing.
                            If TreeView1.Nodes(intO).Nodes(intC).Nodes(intI).Name = intNode.ToString Then
                                TreeView1.SelectedNode = TreeView1.Nodes(intO).Nodes(intC).Nodes(intI)
                                Call Formulary_Select(intNode.ToString)
                            End If
                        Next intI
                    Next intC
                Else
                    For intC = 0 To TreeView1.Nodes(intO).Nodes.Count - 1
                        If TreeView1.Nodes(intO).Nodes(intC).Name = intNode.ToString Then
                            TreeView1.SelectedNode = TreeView1.Nodes(intO).Nodes(intC)
                            Call Formulary_Select(intNode.ToString)
                        End If
                    Next intC
                End If
            Else
                If TreeView1.Nodes(intO).Name = intNode.ToString Then
                    TreeView1.SelectedNode = TreeView1.Nodes(intO)
                    Call Formulary_Select(intNode.ToString)
                End If
            End If
        Next intO

        ' Focus moves to the tree so the chosen node shows as the active selection.
        TreeView1.Focus()

    End Sub

    ''' <summary>
    ''' strTable is concatenated into the SQL as a table name, and only tblLog gets an approval
    ''' filter. Index 17 in cboSort2 or cboSort3 ends the tree at the level above. Each record
    ''' becomes one leaf named with its LabelID, while group nodes are named "0".
    ''' </summary>
    Public Sub Load_TreeView(ByVal strTable As String)

        'Procedure to load the Treeview
        'with distinct elements from selected field

        Dim cmd          As OleDbDataAdapter

        Dim DS           As New DataSet
        Dim strValue     As String
        Dim strFields    As String
        Dim strSortField As String
        Dim strField1    As String
        Dim strField2    As String
        Dim strField3    As String
        ' Previous row's group values, compared with the current row to detect where a new group
        ' node starts.
        Dim strCheck1    As String
        Dim strCheck2    As String
        Dim strCheck3    As String
        Dim strCheck     As String

        Dim strNode1     As String
        Dim strNode2     As String
        Dim strNode3     As String
        ' Index of the node most recently added at each level, used to reach it again through
        ' Nodes(...) because Add's return value is not kept.
        Dim sglNode1     As Short
        Dim sglNode2     As Short
        Dim sglNode3     As Short

        ' Errors are not raised to the caller. A failed query is reported and ends the load; any
        ' other failing statement is skipped and execution continues with the next one.
        On Error Resume Next

        btnTBexpand.Text = TranslateText("Expand All")
        btnTBexpand.Tag = "Expand"

        ' Starts empty so that tables other than tblLog are queried without a WHERE clause.
        Dim strApprovalFilter As String = ""

        If strTable = "tblLog" Then
            ' Post-Check mode lists only unapproved entries and ignores strFilter and
            ' blnViewErrors.
            If strMode = "Post-Check" Then
                strApprovalFilter = " WHERE [Approved]=False "
            Else
                If Len(strFilter) < 1 Then
                    ' CStr writes True or False into the SQL, so blnViewErrors chooses between
                    ' rejected and non-rejected approved entries.
                    strApprovalFilter = " WHERE [Approved]=True AND [Rejected]=" & CStr(blnViewErrors) & " "
                Else
                    ' strFilter goes in front of AND and no WHERE is added, so it must already
                    ' contain its own WHERE clause.
                    strApprovalFilter = strFilter & " AND [Approved]=True AND [Rejected]=" & CStr(blnViewErrors) & " "
                End If
            End If
        End If

        ' Exiting here leaves the current nodes in place, because the tree has not yet been
        ' cleared. Only the expand button text and tag have been reset.
        If blnSort = False Then Exit Sub

        Call ClearFields()
        TreeView1.Nodes.Clear()

        strFields = Find_FieldName(cboSort1.SelectedIndex)

        ' One-level tree: each row becomes its own root node, so equal values appear as separate
        ' nodes in sorted order.
        If cboSort2.SelectedIndex = 17 Then

            strSortField = "SELECT LabelID, [" & strFields & "] FROM " & strTable & strApprovalFilter & " ORDER BY [" & strFields & "];"

            cmd = New OleDbDataAdapter(strSortField, conn)
            ' Err is cleared just before Fill so the check below reports only a failure of the
            ' query, not an earlier skipped error.
            Err.Clear()
            cmd.Fill(DS, strTable)
            If Err.Number <> 0 Then
                MsgBox(Err.Description, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            sglNode1 = 0
            sglNode2 = 0

            Dim row As DataRow

            For Each row In DS.Tables(strTable).Rows

                sglNode2 = sglNode2 + 1
                strValue = TranslateNone("(None)")

                ' Date and time columns use the application's display formats, Controlled goes
                ' through TranslateNone, and any other column uses its plain text.
                Select Case strFields
                    Case "Controlled"
                        strValue = TranslateNone(row.Item(strFields).ToString)
                    Case "ExpDate", "MfgExp", "PkgdOn"
                        strValue = Format(row.Item(strFields), strDateFormat)
                    Case "ExpTime"
                        strValue = Format(row.Item(strFields), strTimeFormat)
                    Case Else
                        strValue = row.Item(strFields).ToString
                End Select

                ' Blank or single-space values are shown as the translated (None) text.
                If Len(strValue) = 0 Then
                    strValue = TranslateNone("(None)")
                ElseIf strValue = " " Then
                    strValue = TranslateNone("(None)")
                End If

                TreeView1.Nodes.Add(TranslateNone(strValue))
                ' sglNode1 equals the index of the node just added, which lets the LabelID be set
                ' as its Name right after Add.
                TreeView1.Nodes(sglNode1).Name = row.Item("LabelID")
                sglNode1 = sglNode1 + 1
            Next row

        Else

            strField1 = Find_FieldName(cboSort2.SelectedIndex)

            If cboSort3.SelectedIndex = 17 Then

                ' Two-level tree: roots group rows by the first column, and each row adds one
                ' child holding the second column's value.
                strSortField = "SELECT LabelID, [" & strFields & "], [" & strField1 & "] FROM " & strTable & strApprovalFilter & " ORDER BY [" & strFields & "], [" & strField1 & "];"

                cmd = New OleDbDataAdapter(strSortField, conn)
                Err.Clear()
                cmd.Fill(DS, strTable)
                If Err.Number <> 0 Then
                    MsgBox(Err.Description, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                ' Starts at -1 so the first root added gets index 0.
                sglNode1 = -1
                sglNode2 = 0
                sglNode3 = 0
                ' Sentinel text, so the first row opens a root group unless its value equals this
                ' text ignoring case.
                strCheck1 = "ISCHKABIBBLE"

                Dim row As DataRow

                For Each row In DS.Tables(strTable).Rows

                    strValue = TranslateNone("(None)")

                    Select Case strFields
                        Case "Controlled"
                            strNode1 = TranslateNone(row.Item(strFields).ToString)
                        Case "ExpDate", "MfgExp", "PkgdOn"
                            strValue = Format(row.Item(strFields), strDateFormat)
                        Case "ExpTime"
                            strValue = Format(row.Item(strFields), strTimeFormat)
                        Case Else
                            strValue = row.Item(strFields).ToString
                    End Select

                    ' Rows arrive sorted on strFields, so equal values are adjacent and one
                    ' comparison with the previous row finds each group boundary. UCase makes the
                    ' test case-insensitive. Example: rows A/x, A/y, B/x give root A with children
                    ' x and y, then root B with child x.
                    If UCase(strCheck1) <> UCase(strValue) Then

                        sglNode1 = sglNode1 + 1
                        sglNode2 = sglNode2 + 1
                        strNode1 = TranslateNone("(None)")

                        Select Case strFields
                            Case "Controlled"
                                strNode1 = TranslateNone(row.Item(strFields).ToString)
                            Case "ExpDate", "MfgExp", "PkgdOn"
                                strNode1 = Format(row.Item(strFields), strDateFormat)
                            Case "ExpTime"
                                strNode1 = Format(row.Item(strFields), strTimeFormat)
                            Case Else
                                strNode1 = row.Item(strFields).ToString
                        End Select

                        If Len(strNode1) = 0 Then
                            strNode1 = TranslateNone("(None)")
                        ElseIf strNode1 = " " Then
                            strNode1 = TranslateNone("(None)")
                        End If

                        TreeView1.Nodes.Add(TranslateNone(strNode1))
                        ' Group nodes get the Name 0 instead of a LabelID.
                        TreeView1.Nodes(sglNode1).Name = 0

                        ' The child index restarts for the new root.
                        sglNode3 = 0

                    End If

                    strNode2 = TranslateNone("(None)")

                    Select Case strField1
                        Case "Controlled"
                            strNode2 = TranslateNone(row.Item(strField1).ToString)
                        Case "ExpDate", "MfgExp", "PkgdOn"
                            strNode2 = Format(row.Item(strField1), strDateFormat)
                        Case "ExpTime"
                            strNode2 = Format(row.Item(strField1), strTimeFormat)
                        Case Else
                            strNode2 = row.Item(strField1).ToString
                    End Select

                    If Len(strNode2) = 0 Then
                        strNode2 = TranslateNone("(None)")
                    ElseIf strNode2 = " " Then
                        strNode2 = TranslateNone("(None)")
                    End If

                    ' Every row, whether or not it opened a group, adds one child under the
                    ' current root named with the row's LabelID.
                    TreeView1.Nodes(sglNode1).Nodes.Add(strNode2)
                    TreeView1.Nodes(sglNode1).Nodes(sglNode3).Name = row.Item("LabelID")
                    sglNode3 = sglNode3 + 1

                    ' Keeps this row's first-column value for the boundary test on the next row.
                    strCheck1 = TranslateNone("(None)")

                    Select Case strFields
                        Case "Controlled"
                            strNode2 = TranslateNone(row.Item(strFields).ToString)
                        Case "ExpDate", "MfgExp", "PkgdOn"
                            strCheck1 = Format(row.Item(strFields), strDateFormat)
                        Case "ExpTime"
                            strCheck1 = Format(row.Item(strFields), strTimeFormat)
                        Case Else
                            strCheck1 = row.Item(strFields).ToString
                    End Select

                Next row

            Else

                strField2 = Find_FieldName(cboSort3.SelectedIndex)

                ' Three-level tree: roots group by the first column, children by the second column
                ' within each root, and each row becomes a grandchild.
                strSortField = "SELECT LabelID, [" & strFields & "], [" & strField1 & "], [" & strField2 & "] FROM " & strTable & strApprovalFilter & " ORDER BY [" & strFields & "], [" & strField1 & "], [" & strField2 & "];"

                cmd = New OleDbDataAdapter(strSortField, conn)
                Err.Clear()
                cmd.Fill(DS, strTable)
                If Err.Number <> 0 Then
                    MsgBox(Err.Description, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                ' Both upper indexes start at -1 so the first nodes added get index 0.
                sglNode1 = -1
                sglNode2 = -1
                sglNode3 = 0
                strCheck1 = "ISCHKABIBBLE"
                strCheck2 = "ISCHKABIBBLE"

                Dim row As DataRow
                For Each row In DS.Tables(strTable).Rows

                    strNode1 = TranslateNone("(None)")

                    Select Case strFields
                        Case "Controlled"
                            strValue = TranslateNone(row.Item(strFields).ToString)
                        Case "ExpDate", "MfgExp", "PkgdOn"
                            strNode1 = Format(row.Item(strFields), strDateFormat)
                        Case "ExpTime"
                            strNode1 = Format(row.Item(strFields), strTimeFormat)
                        Case Else
                            strNode1 = row.Item(strFields).ToString
                    End Select

                    ' A change in the first column, ignoring case, opens a new root.
                    If UCase(strCheck1) <> UCase(strNode1) Then

                        sglNode1 = sglNode1 + 1
                        sglNode2 = sglNode2 + 1
                        strValue = TranslateNone("(None)")

                        Select Case strFields
                            Case "Controlled"
                                strValue = TranslateNone(row.Item(strFields).ToString)
                            Case "ExpDate", "MfgExp", "PkgdOn"
                                strValue = Format(row.Item(strFields), strDateFormat)
                            Case "ExpTime"
                                strValue = Format(row.Item(strFields), strTimeFormat)
                            Case Else
                                strValue = row.Item(strFields).ToString
                        End Select

                        If Len(strValue) = 0 Then
                            strValue = TranslateNone("(None)")
                        ElseIf strValue = " " Then
                            strValue = TranslateNone("(None)")
                        End If

                        TreeView1.Nodes.Add(TranslateNone(strValue))
                        TreeView1.Nodes(sglNode1).Name = 0
                        ' Resetting the second-level sentinel and index forces a new child under
                        ' each new root, even if the second value matches the last one under the
                        ' previous root. Example: rows A/x, B/x give A>x and B>x, not a shared x.
                        strCheck2 = "ISCHKABIBBLE"
                        sglNode2 = -1
                        sglNode3 = 0
                    End If

                    strNode2 = TranslateNone("(None)")

                    Select Case strField1
                        Case "Controlled"
                            strValue = TranslateNone(row.Item(strField1).ToString)
                        Case "ExpDate", "MfgExp", "PkgdOn"
                            strNode2 = Format(row.Item(strField1), strDateFormat)
                        Case "ExpTime"
                            strNode2 = Format(row.Item(strField1), strTimeFormat)
                        Case Else
                            strNode2 = row.Item(strField1).ToString
                    End Select

                    ' Within the same root, a change in the second column, ignoring case, opens a
                    ' new child.
                    If UCase(strCheck2) <> UCase(strNode2) Then

                        sglNode2 = sglNode2 + 1

                        strValue = TranslateNone("(None)")

                        Select Case strField1
                            Case "Controlled"
                                strValue = TranslateNone(row.Item(strField1).ToString)
                            Case "ExpDate", "MfgExp", "PkgdOn"
                                strValue = Format(row.Item(strField1), strDateFormat)
                            Case "ExpTime"
                                strValue = Format(row.Item(strField1), strTimeFormat)
                            Case Else
                                strValue = row.Item(strField1).ToString
                        End Select

                        If Len(strValue) = 0 Then
                            strValue = TranslateNone("(None)")
                        ElseIf strValue = " " Then
                            strValue = TranslateNone("(None)")
                        End If

                        TreeView1.Nodes(sglNode1).Nodes.Add(strValue)
                        TreeView1.Nodes(sglNode1).Nodes(sglNode2).Name = 0
                        strCheck2 = TranslateNone("(None)")

                        Select Case strField1
                            Case "Controlled"
                                strValue = TranslateNone(row.Item(strField1).ToString)
                            Case "ExpDate", "MfgExp", "PkgdOn"
                                strCheck2 = Format(row.Item(strField1), strDateFormat)
                            Case "ExpTime"
                                strCheck2 = Format(row.Item(strField1), strTimeFormat)
                            Case Else
                                strCheck2 = row.Item(strField1).ToString
                        End Select

                        ' The leaf index restarts for the new child.
                        sglNode3 = 0

                    End If

                    strValue = TranslateNone("(None)")

                    Select Case strField2
                        Case "Controlled"
                            strValue = TranslateNone(row.Item(strField2).ToString)
                        Case "ExpDate", "MfgExp", "PkgdOn"
                            strValue = Format(row.Item(strField2), strDateFormat)
                        Case "ExpTime"
                            strValue = Format(row.Item(strField2), strTimeFormat)
                        Case Else
                            strValue = row.Item(strField2).ToString
                    End Select

                    If Len(strValue) = 0 Then
                        strValue = TranslateNone("(None)")
                    ElseIf strValue = " " Then
                        strValue = TranslateNone("(None)")
                    End If

                    ' Each row adds one grandchild under the current root and child, named with
                    ' its LabelID. sglNode3 is advanced afterwards so it points past that leaf.
                    TreeView1.Nodes(sglNode1).Nodes(sglNode2).Nodes.Add(strValue)
                    TreeView1.Nodes(sglNode1).Nodes(sglNode2).Nodes(sglNode3).Name = row.Item("LabelID")
                    ' Keeps this row's first-column value for the next row's root boundary test.
                    strCheck1 = TranslateNone("(None)")

                    Select Case strFields
                        Case "Controlled"
                            strValue = TranslateNone(row.Item(strFields).ToString)
                        Case "ExpDate", "MfgExp", "PkgdOn"
                            strCheck1 = Format(row.Item(strFields), strDateFormat)
                        Case "ExpTime"
                            strCheck1 = Format(row.Item(strFields), strTimeFormat)
                        Case Else
                            strCheck1 = row.Item(strFields).ToString
                    End Select

                    sglNode3 = sglNode3 + 1

                Next row

            End If

        End If

    End Sub

    ''' <summary>
    ''' Maps a sort combo index to the column name that Load_TreeView uses in its SQL and in its
    ''' choice of formatting. In Create mode, indexes 15 and 16 fall back to index 0, Medication.
    ''' Any index outside 0–16, including 17, returns the initial single space.
    ''' </summary>
    Private Function Find_FieldName(ByVal intIndex As Short) As String

        Dim strField As String = " "

        If strMode = "Create" AndAlso (intIndex = 15 Or intIndex = 16) Then intIndex = 0

        Select Case intIndex
            Case 0
                strField = "Medication"
            Case 1
                strField = "Line2"
            Case 2
                strField = "Line3"
            Case 3
                strField = "Line4"
            Case 4
                strField = "Line5"
            Case 5
                strField = "Line6"
            Case 6
                strField = "ExpDate"
            Case 7
                strField = "ExpTime"
            Case 8
                strField = "Note1"
            Case 9
                strField = "Note2"
            Case 10
                strField = "Note3"
            Case 11
                strField = "Note4"
            Case 12
                strField = "Note5"
            Case 13
                strField = "MfgExp"
            Case 14
                strField = "NarcType"
            Case 15
                strField = "PkgdOn"
            Case 16
                strField = "PkgdBy"
        End Select

        Return strField

    End Function

    ''' <summary>
    ''' Reads the tblFields rows whose Type is Names and copies columns Line1–Line15 and
    ''' Line18–Line19 onto the btnLabel buttons with the same numbers. If several rows match, the
    ''' last one read sets the captions; if none match, the captions stay unchanged. There is no
    ''' error handling here, so a failing query raises to the caller.
    ''' </summary>
    Private Sub Load_LabelNames()

        'Procedure to load the Labelnames into the Buttonnames

        Dim cmd As New OleDbDataAdapter("Select * FROM tblFields WHERE Type='Names'", conn)
        Dim DS As New DataSet
        ' The Fill result is placed in a DataSet table named tblFields, which the loop below
        ' reads.
        cmd.Fill(DS, "tblFields")

        Dim row As DataRow
        For Each row In DS.Tables("tblFields").Rows

            btnLabel1.Text = row.Item("Line1")
            btnLabel2.Text = row.Item("Line2")
            btnLabel3.Text = row.Item("Line3")
            btnLabel4.Text = row.Item("Line4")
            btnLabel5.Text = row.Item("Line5")
            btnLabel6.Text = row.Item("Line6")
            btnLabel7.Text = row.Item("Line7")
            btnLabel8.Text = row.Item("Line8")
            btnLabel9.Text = row.Item("Line9")
            btnLabel10.Text = row.Item("Line10")
            btnLabel11.Text = row.Item("Line11")
            btnLabel12.Text = row.Item("Line12")
            btnLabel13.Text = row.Item("Line13")
            btnLabel14.Text = row.Item("Line14")
            btnLabel15.Text = row.Item("Line15")
            btnLabel18.Text = row.Item("Line18")
            btnLabel19.Text = row.Item("Line19")

        Next row

    End Sub

End Class
