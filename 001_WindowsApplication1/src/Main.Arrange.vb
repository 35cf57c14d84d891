' Runs the toolbar actions of a label-pattern editor built on the MetaDraw1 canvas: rotating,
' restacking and aligning the selected object, and opening the first step of a show-me
' walkthrough. Each field record in lstFields is tied to a canvas object through CurrentID, so
' every action that moves, reorders or recreates an object copies its new bounds, order or ID back
' into the matching record. Alignment targets come from the region bounds held in lstLabel(0).
' Editing actions set blnPromptSavePattern so unsaved changes are noticed, and they call
' ResetTimeOut after acting.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports System.IO.Ports
Imports System.Net.Mail
Imports WELRONEX.MetaDraw

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rotates the selected object a quarter turn clockwise and advances the matching record's
    ''' angle through 0, 90, 180, 270 and back to 0, so 270 becomes 0. The bounds are read again
    ''' afterwards because a quarter turn swaps the box's width and height.
    ''' </summary>
    Private Sub btnTBRotate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTBRotate.Click

        On Error Resume Next

        ' The object at stacking position 1 is never rotated.
        If MetaDraw1.ObjNumber = 1 Then Exit Sub

        MetaDraw1.Action(Actions.RotateRight)

        For i As Short = 0 To lstFields.Count - 1
            If lstFields(i).CurrentID = MetaDraw1.Current Then
                If lstFields(i).Rotate < 270 Then
                    lstFields(i).Rotate = lstFields(i).Rotate + 90
                Else
                    lstFields(i).Rotate = 0
                End If

                lstFields(i).Top = MetaDraw1.ObjTop
                lstFields(i).Left = MetaDraw1.ObjLeft
                lstFields(i).Bottom = MetaDraw1.ObjBottom
                lstFields(i).Right = MetaDraw1.ObjRight
            End If
        Next

        blnPromptSavePattern = True
        Call ResetTimeOut()

    End Sub

    ''' <summary>
    ''' Moves the selected object one step down the stacking order while the object at position 1
    ''' stays at the bottom, then renumbers every field record.
    ''' </summary>
    Private Sub btnTBsendback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTBsendback.Click

        On Error Resume Next

        Dim intBottom As Integer
        Dim intCurrent As Integer = MetaDraw1.Current

        ' Setting ObjNumber to 1 makes the object at position 1 current, which is how its ID is
        ' captured for the next line.
        MetaDraw1.ObjNumber = 1
        intBottom = MetaDraw1.Current
        MetaDraw1.Current = intCurrent
        MetaDraw1.Action(Actions.OneDown)
        MetaDraw1.Current = intBottom
        ' Pushing the bottom object down once more returns it to position 1 if the previous step
        ' lifted it.
        MetaDraw1.Action(Actions.OneDown)

        ' Orders shift for several objects at once, so each record is refreshed by selecting its
        ' object and reading ObjNumber; this changes the selection, which is restored after the
        ' loop.
        For i As Short = 0 To lstFields.Count - 1
            MetaDraw1.Current = lstFields(i).CurrentID
            lstFields(i).Order = MetaDraw1.ObjNumber
        Next

        MetaDraw1.Current = intCurrent
        blnPromptSavePattern = True
        Call ResetTimeOut()

    End Sub

    ''' <summary>
    ''' Moves the selected object one step up the stacking order, then renumbers all records and
    ''' restores the selection the same way as sending back.
    ''' </summary>
    Private Sub btnTBbringforward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTBbringforward.Click

        On Error Resume Next

        Dim intCurrent As Integer = MetaDraw1.Current

        MetaDraw1.Action(Actions.OneUp)

        For i As Short = 0 To lstFields.Count - 1
            MetaDraw1.Current = lstFields(i).CurrentID
            lstFields(i).Order = MetaDraw1.ObjNumber
        Next

        MetaDraw1.Current = intCurrent
        blnPromptSavePattern = True
        Call ResetTimeOut()

    End Sub

    Private Sub Alignment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnTBleft.Click, btnTBcenter.Click, btnTBright.Click

        ' Each alignment button's Tag carries the "Left", "Center" or "Right" string that
        ' Align_Item matches; the cast assumes the sender is a Button.
        Call Align_Item(CType(sender, Button).Tag)
        blnPromptSavePattern = True
        Call ResetTimeOut()

    End Sub

    ''' <summary>
    ''' Shows the current object's ID, type, bounds, order and the picture size in a message box.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click

        MsgBox("CURRENT " & MetaDraw1.Current & vbCrLf & "TYPE " & MetaDraw1.ObjType & vbCrLf & "TOP " & MetaDraw1.ObjTop & vbCrLf & "LEFT " & MetaDraw1.ObjLeft & vbCrLf & "BOTTOM " & MetaDraw1.ObjBottom & vbCrLf & "RIGHT " & MetaDraw1.ObjRight & vbCrLf & "ORDER " & MetaDraw1.ObjNumber & vbCrLf & "PicWidth " & MetaDraw1.PicWidth & vbCrLf & "PicHeight " & MetaDraw1.PicHeight)

    End Sub

    Private Sub btnTBsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTBsave.Click

        ' Prefills the save dialog with the pattern name currently in the combo box before showing
        ' it modally.
        frmSavePattern.txtSaveAs.Text = cboTBpattern.Text
        frmSavePattern.ShowDialog()
        Call ResetTimeOut()

    End Sub

    ''' <summary>
    ''' Realigns the selected text object by deleting it and recreating it at an anchor computed
    ''' from the label regions, keeping its top edge.
    ''' </summary>
    Private Sub Align_Item(ByVal strAlign As String)

        On Error Resume Next

        Dim headY As Short = MetaDraw1.ObjTop
        Dim headX As Short
        Dim strText As String

        Dim headAlign As Short 'LEFT RIGHT CENTER

        ' Alignment is skipped entirely for the fxLID and fxDOD fields, for rotated fields and for
        ' Control-C and BarCode types.
        For i As Short = 0 To lstFields.Count - 1
            If lstFields(i).CurrentID = MetaDraw1.Current Then
                If lstFields(i).Data = "fxLID" Then Exit Sub
                If lstFields(i).Data = "fxDOD" Then Exit Sub

                If lstFields(i).Rotate <> 0 Then Exit Sub

                If lstFields(i).Type = "Control-C" Then Exit Sub
                If lstFields(i).Type = "BarCode" Then Exit Sub
            End If
        Next

        ' The region is picked by comparing the object's top with the bottoms of Label1, Label2,
        ' Log1 and Log2 in that order, so the first region whose bottom lies below the top wins.
        ' If the top lies below Log2Bottom, headX stays 0.
        Select Case strAlign
            Case "Left"
                headAlign = 0
                If MetaDraw1.ObjTop < lstLabel(0).Label1Bottom Then
                    ' When Label2 lies to the right of Label1, the two are side by side, and the
                    ' object's left edge decides which of them it sits in.
                    If lstLabel(0).Label2Left > lstLabel(0).Label1Left Then
                        If MetaDraw1.ObjLeft > lstLabel(0).Label2Left Then
                            ' Left anchors sit 3 units inside the region's left edge and right
                            ' anchors 3 units inside its right edge; for a region from 10 to 110,
                            ' Left gives 13 and Right gives 107.
                            headX = lstLabel(0).Label2Left + 3
                        Else
                            headX = lstLabel(0).Label1Left + 3
                        End If
                    Else
                        headX = lstLabel(0).Label1Left + 3
                    End If
                ElseIf MetaDraw1.ObjTop < lstLabel(0).Label2Bottom Then
                    headX = lstLabel(0).Label2Left + 3
                ElseIf MetaDraw1.ObjTop < lstLabel(0).Log1Bottom Then
                    headX = lstLabel(0).Log1Left + 3
                ElseIf MetaDraw1.ObjTop < lstLabel(0).Log2Bottom Then
                    headX = lstLabel(0).Log2Left + 3
                End If

                ' The chosen button gets a visible border and the other two lose theirs, marking
                ' the active alignment.
                btnTBleft.FlatAppearance.BorderSize = 1
                btnTBcenter.FlatAppearance.BorderSize = 0
                btnTBright.FlatAppearance.BorderSize = 0
            Case "Right"
                headAlign = 2
                If MetaDraw1.ObjTop < lstLabel(0).Label1Bottom Then
                    If lstLabel(0).Label2Left > lstLabel(0).Label1Left Then
                        If MetaDraw1.ObjLeft > lstLabel(0).Label2Left Then
                            headX = lstLabel(0).Label2Right - 3
                        Else
                            headX = lstLabel(0).Label1Right - 3
                        End If
                    Else
                        headX = lstLabel(0).Label1Right - 3
                    End If
                ElseIf MetaDraw1.ObjTop < lstLabel(0).Label2Bottom Then
                    headX = lstLabel(0).Label2Right - 3
                ElseIf MetaDraw1.ObjTop < lstLabel(0).Log1Bottom Then
                    headX = lstLabel(0).Log1Right - 3
                ElseIf MetaDraw1.ObjTop < lstLabel(0).Log2Bottom Then
                    headX = lstLabel(0).Log2Right - 3
                End If

                btnTBright.FlatAppearance.BorderSize = 1
                btnTBcenter.FlatAppearance.BorderSize = 0
                btnTBleft.FlatAppearance.BorderSize = 0
            Case "Center"
                headAlign = 1
                If MetaDraw1.ObjTop < lstLabel(0).Label1Bottom Then
                    If lstLabel(0).Label2Left > lstLabel(0).Label1Left Then
                        If MetaDraw1.ObjLeft > lstLabel(0).Label2Left Then
                            ' Centre anchors use the midpoint, and the Double result is rounded on
                            ' conversion to Short: (10 + 111) / 2 = 60.5 becomes 60.
                            headX = (lstLabel(0).Label2Right + lstLabel(0).Label2Left) / 2
                        Else
                            headX = (lstLabel(0).Label1Right + lstLabel(0).Label1Left) / 2
                        End If
                    Else
                        headX = (lstLabel(0).Label1Right + lstLabel(0).Label1Left) / 2
                    End If
                ElseIf MetaDraw1.ObjTop < lstLabel(0).Label2Bottom Then
                    headX = (lstLabel(0).Label2Right + lstLabel(0).Label2Left) / 2
                ElseIf MetaDraw1.ObjTop < lstLabel(0).Log1Bottom Then
                    headX = (lstLabel(0).Log1Right + lstLabel(0).Log1Left) / 2
                ElseIf MetaDraw1.ObjTop < lstLabel(0).Log2Bottom Then
                    headX = (lstLabel(0).Log2Right + lstLabel(0).Log2Left) / 2
                End If

                btnTBcenter.FlatAppearance.BorderSize = 1
                btnTBright.FlatAppearance.BorderSize = 0
                btnTBleft.FlatAppearance.BorderSize = 0
        End Select

        For i As Short = 0 To lstFields.Count - 1
            If lstFields(i).CurrentID = MetaDraw1.Current Then

                ' The text is saved first because the replacement object starts empty.
                strText = MetaDraw1.Text
                MetaDraw1.RemoveObject(ObjHandle.Selected)
                MetaDraw1.AddObject(ObjectTypes.Text, New Point(headX, headY))
                ' The recreated object has a new ID, so the record must be relinked or later
                ' lookups by CurrentID would miss it.
                lstFields(i).CurrentID = MetaDraw1.Current
                lstFields(i).Align = strAlign

                lstFields(i).Top = MetaDraw1.ObjTop
                lstFields(i).Left = MetaDraw1.ObjLeft
                lstFields(i).Bottom = MetaDraw1.ObjBottom
                lstFields(i).Right = MetaDraw1.ObjRight

                ' Alignment values 0, 1 and 2 stand for left, centre and right, matching how
                ' headAlign was set above.
                MetaDraw1.TextHAlign = headAlign
                MetaDraw1.Text = strText
                MetaDraw1.FontName = lstFields(i).FontName
                MetaDraw1.FontSize = lstFields(i).FontSize
                MetaDraw1.FontBold = lstFields(i).FontBold
                MetaDraw1.FontItalic = lstFields(i).FontItalic
                MetaDraw1.FontUnderline = lstFields(i).FontUnderline
                MetaDraw1.TextColor = GetSystemColor(lstFields(i).FontColor)

                ' Rotation is replayed as quarter turns clockwise, so 180 means two RotateRight
                ' actions.
                Select Case lstFields(i).Rotate
                    Case 90
                        MetaDraw1.Action(Actions.RotateRight)
                    Case 180
                        MetaDraw1.Action(Actions.RotateRight)
                        MetaDraw1.Action(Actions.RotateRight)
                    Case 270
                        MetaDraw1.Action(Actions.RotateRight)
                        MetaDraw1.Action(Actions.RotateRight)
                        MetaDraw1.Action(Actions.RotateRight)
                End Select
                Exit For

            End If
        Next

    End Sub

    ''' <summary>
    ''' Maps a stored colour name to a Color; the two grey shades are given as explicit ARGB values,
    ''' and an unrecognised name falls through and returns the default Color value.
    ''' </summary>
    Private Function GetSystemColor(ByVal strColor As String) As Color

        Select Case strColor

            Case "Pink" : Return Color.Pink
            Case "Red" : Return Color.Red
            Case "Orange" : Return Color.Orange
            Case "Yellow" : Return Color.Yellow
            Case "Purple" : Return Color.Purple
            Case "Brown" : Return Color.Brown
            Case "Blue" : Return Color.Blue
            Case "Cyan" : Return Color.Cyan
            Case "Black" : Return Color.Black
            Case "Gray" : Return Color.Gray
            Case "Silver" : Return Color.Silver
            Case "White" : Return Color.White
            Case "Green" : Return Color.Green
            Case "Lime" : Return Color.Lime
            Case "Dark Gray" : Return Color.FromArgb(255, 64, 64, 64)
            Case "Light Gray" : Return Color.FromArgb(255, 224, 224, 224)

        End Select

    End Function

    Private Sub PictureBox17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lock18.Click

    End Sub

    ''' <summary>
    ''' Restores ctlShowMe's background to the colour held in clrShowMe.
    ''' </summary>
    Public Sub btnShowMeCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowMeCancel.Click

        On Error Resume Next
        ctlShowMe.BackColor = clrShowMe

    End Sub

    ''' <summary>
    ''' Loads step 1 of the given show-me sequence into frmShowMeTop and shows the step counter
    ''' against the highest step number.
    ''' </summary>
    Public Sub ShowMeOpen(ByVal ShowMeID As Short)

        Dim dta As OleDbDataAdapter
        Dim cmd As OleDbCommand = New OleDbCommand("SELECT Max(Step) AS MaxOfStep FROM tblShowMeSteps WHERE ShowMeID = " & ShowMeID & ";", conn)
        ' ExecuteScalar needs conn to be open already; the highest Step value becomes the
        ' counter's total.
        intShowMeMaxStep = cmd.ExecuteScalar

        dta = New OleDbDataAdapter("SELECT * FROM tblShowMeSteps WHERE ShowMeID = " & ShowMeID & " AND Step = 1;", conn)

        Dim dts As New DataSet
        frmShowMeTop.Button1.Enabled = False
        frmShowMeTop.Button3.Enabled = True

        ' The step counter is reset to 1 only when no show-me is active, so a repeat call keeps
        ' the current count while the text shown is still step 1's.
        If blnShowMeActive = False Then
            intShowMeStep = 1
            blnShowMeActive = True
        End If

        intShowMeID = ShowMeID

        dta.Fill(dts, "tblShowMeSteps")

        Dim drRow As DataRow
        ' Each matching row overwrites the label and counter, so with one row per step this runs
        ' once; step 1 of 5 displays "1 of 5".
        For Each drRow In dts.Tables("tblShowMeSteps").Rows

            frmShowMeTop.Label2.Text = TranslateText(drRow.Item("Text"))
            frmShowMeTop.Button2.Text = (intShowMeStep) & " of " & intShowMeMaxStep

        Next

    End Sub

End Class
