''' <summary>
''' A draggable introduction window that walks the user through ten pages of help, each with
''' translated text and, on most pages, a picture loaded from disk. The Load handler applies the
''' shared colour scheme, translates the fixed captions and starts at page 1. The Back and Next
''' buttons move the shared intStep counter by one and call SetStep, which redraws the page for that
''' step. WndProc lets the user drag the window by its uncovered surface. The title button can clear
''' the current user's introduction flag in tblUsers before closing.
''' </summary>
Public Class frm123

    Private Const WM_NCHITTEST As Integer = &H84
    Private Const HTCLIENT As Integer = &H1
    Private Const HTCAPTION As Integer = &H2

    ''' <summary>
    ''' Answers each non-client hit test by first letting the base form compute the normal result,
    ''' then turning a client-area hit into a caption hit. Windows then treats a press on any part
    ''' of the form not covered by a child control as a press on the title bar, so the borderless
    ''' window can be dragged. The base call must come first, because m.Result only holds the
    ''' default answer after it returns. All other messages pass through unchanged.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case WM_NCHITTEST
                MyBase.WndProc(m)
                If m.Result = CType(HTCLIENT, System.IntPtr) Then
                    m.Result = CType(HTCAPTION, System.IntPtr)
                End If

            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub

    ''' <summary>
    ''' When the check box is ticked, sets Introduction to False for the current user before
    ''' closing. The form closes whether or not the box is ticked.
    ''' </summary>
    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        If chkNeverAgain.Checked = True Then
            Dim cmd As OleDb.OleDbCommand
            ' OleDb binds the ? placeholder by position, not by name, so the "@UserID" name below
            ' is only a label and the parameter order is what matters. Main.conn must already be
            ' open, or ExecuteNonQuery throws and the Close call after it never runs.
            cmd = New OleDb.OleDbCommand("UPDATE tblUsers SET [Introduction] = False WHERE [UserID] = ?;", Main.conn)
            ' A Nothing user ID is replaced by an empty string, so the parameter always carries a
            ' value. In that case the update only matches a row whose UserID is empty.
            cmd.Parameters.AddWithValue("@UserID", If(Main.strCurrentUserID, ""))
            cmd.ExecuteNonQuery()
        End If
        Me.Close()

    End Sub


    ''' <summary>
    ''' Builds the window from the shared RGB components in Main. The form background and every
    ''' button's hover colour use the dark shade, while button faces and the two labels use the
    ''' light shade. Captions set in the designer are then passed through TranslateText, and the
    ''' tour starts at page 1.
    ''' </summary>
    Private Sub frm123_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        btnBack.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnBack.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        btnNext.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnNext.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        lblSpace.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        lblPage.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)

        btnBack.Text = Main.TranslateText(btnBack.Text)
        btnNext.Text = Main.TranslateText(btnNext.Text)
        chkNeverAgain.Text = Main.TranslateText(chkNeverAgain.Text)


        ' Cleared first so the label stays empty unless the license string equals the fixed value
        ' tested below.
        lblSpace.Text = ""
        If Main.strLicense = "062964.MLT" Then
            lblSpace.Text = "Distributed by SelviNor®"
        End If

        ' Must be set before SetStep, which clamps and draws whatever intStep holds.
        intStep = 1
        SetStep()

    End Sub


    ''' <summary>
    ''' Current tour page. SetStep keeps it within 1 to 10, and the Back and Next handlers change it
    ''' by one.
    ''' </summary>
    Dim intStep As Short
    ''' <summary>
    ''' Redraws the whole window for intStep. Each case sets the picture position and image, the
    ''' title, the text label's bounds and the body text. Button and check box states change only on
    ''' the pages at the ends of the tour. Steps 3 to 8 leave Back and Next untouched, because
    ''' moving one page at a time means they are always reached through step 2 or step 9, which set
    ''' those states correctly.
    ''' </summary>
    Private Sub SetStep()
        ' Clamps out-of-range values, e.g. Back pressed at page 1 makes intStep 0, which becomes 1
        ' again.
        If intStep < 1 Then intStep = 1
        If intStep > 10 Then intStep = 10

        ' Only " of 10" is translated, and the number is prefixed, e.g. step 3 shows "3" followed
        ' by the translated " of 10".
        lblPage.Text = CStr(intStep) & Main.TranslateText(" of 10")

        ' Releases the previous page's image and its file before the next page loads one.
        Dim imgOld As Image = pbxPix.Image
        ' The picture box is emptied before the old image is disposed, so it never holds or paints
        ' a disposed image.
        pbxPix.Image = Nothing
        If imgOld IsNot Nothing Then imgOld.Dispose()

        Select Case intStep
            Case 1
                ' Page 1 has no previous page, so Back is disabled. The check box is hidden so it
                ' only appears on the final page.
                btnBack.Enabled = False
                chkNeverAgain.Visible = False
                pbxPix.Left = 47
                pbxPix.Top = 400
                pbxPix.Height = 20
                pbxPix.Width = 20
                ' The first page shows no picture, and the picture box is shrunk to 20 by 20.
                pbxPix.Image = Nothing
                lblTitle.Text = Main.TranslateText("Welcome to MILT® 3.0!")
                lblText.Left = 170
                lblText.Top = 156
                lblText.Width = 545
                lblText.Height = 250
                lblText.Text = Main.TranslateText("The new features in MILT® 3.0 allow you to design your labels on screen and to adapt the software to your workflow.") & vbCrLf & vbCrLf & _
                    Main.TranslateText("Even if you have used previous versions of ZalnoTra® software, you will benefit from this introduction to the new version.") & vbCrLf & vbCrLf & _
                    Main.TranslateText("Please take a few minutes now to view this introduction so you can make the most of your new program.") & vbCrLf & vbCrLf & vbCrLf & _
                    Main.TranslateText("**NOTE** You can grab the colored border on any side of this window to drag it around your screen.")

            Case 2
                ' Re-enables Back, both when the user moves forward from page 1 and when the user
                ' moves back from page 3.
                btnBack.Enabled = True
                pbxPix.Left = 47
                pbxPix.Top = 304
                ' strPathLocal must end with a path separator for this concatenation to form a
                ' valid path. Image.FromFile throws if the file is missing, and it keeps the file
                ' open until the image is disposed, which SetStep does on the next page change.
                pbxPix.Image = Image.FromFile(Main.strPathLocal & "Resource/Intro2.jpg")
                lblTitle.Text = Main.TranslateText("Main Work Area")
                lblText.Left = 170
                lblText.Top = 140
                lblText.Width = 545
                lblText.Height = 175
                lblText.Text = Main.TranslateText("The main work area is divided into three columns:") & vbCrLf & vbCrLf & _
                    Main.TranslateText("1. Formulary - This is your list of medications that you package.") & vbCrLf & vbCrLf & _
                    Main.TranslateText("2. Data Fields - The information contained within each Formulary item.") & vbCrLf & vbCrLf & _
                    Main.TranslateText("3. Label Pattern - The layout and formatting of the Data Fields which will print on your labels.")

            Case 3
                pbxPix.Left = 16
                pbxPix.Top = 175
                pbxPix.Image = Image.FromFile(Main.strPathLocal & "Resource/Intro3.jpg")
                lblTitle.Text = Main.TranslateText("Formulary")
                lblText.Left = 250
                lblText.Top = 200
                lblText.Width = 465
                lblText.Height = 324
                ' Unlike the other pages, this text starts on the line after the assignment. The
                ' concatenation still forms one string.
                lblText.Text =
                    Main.TranslateText("The Formulary is the list of medications you package.") & vbCrLf & vbCrLf & _
                    Main.TranslateText("1. You can use the three sort boxes at the top to group and sort your list.  Select (None) in the 2nd and 3rd boxes for a non-tree view of your list.") & vbCrLf & vbCrLf & _
                    Main.TranslateText("2.  Click the plus sign (+) to expand the list or double-click an item to select it.  The information for that item will appear in the Data Fields.")

            Case 4
                pbxPix.Left = 16
                pbxPix.Top = 175
                pbxPix.Image = Image.FromFile(Main.strPathLocal & "Resource/Intro4.jpg")
                lblTitle.Text = Main.TranslateText("Data Fields")
                lblText.Left = 300
                lblText.Top = 200
                lblText.Width = 415
                lblText.Height = 324
                lblText.Text = Main.TranslateText("The Data Fields area displays the information stored in each Formulary Item.") & vbCrLf & vbCrLf & _
                    Main.TranslateText("1. Type in a field to change the information for that line.") & vbCrLf & vbCrLf & _
                    Main.TranslateText("2.  Click on a field name to access a menu of options for that field such as adding it to the Label Pattern or changing the name of that field.") & vbCrLf & vbCrLf & _
                    Main.TranslateText("3.  This field was locked by clicking on the field name and selecting the 'Lock Field' option.  Users with LOW authority will not be able to edit the text in this field.")

            Case 5
                pbxPix.Left = 16
                pbxPix.Top = 175
                pbxPix.Image = Image.FromFile(Main.strPathLocal & "Resource/Intro5.jpg")
                lblTitle.Text = Main.TranslateText("Label Pattern")
                lblText.Left = 300
                lblText.Top = 200
                lblText.Width = 415
                lblText.Height = 324
                lblText.Text = Main.TranslateText("The Label Pattern is the layout that will appear on your printed label.  It is a template that can be applied to any Formulary Item.") & vbCrLf & vbCrLf & _
                    Main.TranslateText("1. Use these lists to choose a label and a pattern to use with the selected Formulary Item.") & vbCrLf & vbCrLf & _
                    Main.TranslateText("2.  Click on any item in the pattern to select it.  You can then move, format or even delete that item.") & vbCrLf & vbCrLf & _
                    Main.TranslateText("3.  These buttons let you add, delete or format an item you have selected on your label pattern.") & vbCrLf & vbCrLf & _
                    Main.TranslateText("4.  Click the Save Pattern button to either save your changes to a new label pattern, or overwrite the existing one.")
            Case 6
                pbxPix.Left = 16
                pbxPix.Top = 175
                pbxPix.Image = Image.FromFile(Main.strPathLocal & "Resource/Intro6.jpg")
                lblTitle.Text = Main.TranslateText("Action Buttons - Assistance")
                lblText.Left = 150
                lblText.Top = 200
                lblText.Width = 515
                lblText.Height = 324
                lblText.Text = Main.TranslateText("Not sure what to do?  Click on the Show Me! or Help buttons for assistance.") & vbCrLf & vbCrLf & _
                    Main.TranslateText("1.  Show Me! offers step-by-step guidance for common operations.") & vbCrLf & vbCrLf & _
                    Main.TranslateText("2.  Help opens the documentation for MILT.  The same Help button on each menu will open the documentation to the page for that particular feature.")

            Case 7
                pbxPix.Left = 16
                pbxPix.Top = 175
                pbxPix.Image = Image.FromFile(Main.strPathLocal & "Resource/Intro7.jpg")
                lblTitle.Text = Main.TranslateText("Action Buttons - File Operations")
                lblText.Left = 150
                lblText.Top = 200
                lblText.Width = 515
                lblText.Height = 324
                lblText.Text = Main.TranslateText("These buttons let you print, clear, save or delete a Formulary Item.") & vbCrLf & vbCrLf & _
                    Main.TranslateText("1.  Print will allow you to print the selected item as it appears in the Label Pattern area.") & vbCrLf & vbCrLf & _
                    Main.TranslateText("2.  Clear resets all of the data fields so you can start a fresh item.") & vbCrLf & vbCrLf & _
                    Main.TranslateText("3.  Save allows you to overwrite the current Formulary Item or to save it as a new Formulary Item.") & vbCrLf & vbCrLf & _
                    Main.TranslateText("4.  Delete allows you to delete the currently selected Formulary Item.  This does not affect your log record of items already printed.") & vbCrLf & vbCrLf & _
                    Main.TranslateText("*NOTE* These buttons are for Formulary Items.  Use the Save Pattern Button in the Label Pattern area to manage your patterns.")

            Case 8
                pbxPix.Left = 16
                pbxPix.Top = 175
                pbxPix.Image = Image.FromFile(Main.strPathLocal & "Resource/Intro8.jpg")
                lblTitle.Text = Main.TranslateText("Action Buttons - Special")
                lblText.Left = 150
                lblText.Top = 200
                lblText.Width = 515
                lblText.Height = 324
                lblText.Text = Main.TranslateText("1.  Lookup will allow you to search your Formulary or the NDC Database by scanning a bar code or entering text.") & vbCrLf & vbCrLf & _
                    Main.TranslateText("2.  Tools opens the Tools Menu where you can configure global options in MILT like Users, Workflow and Date Settings.") & vbCrLf & vbCrLf & _
                    Main.TranslateText("3.  Logout allows you to switch users or to close MILT.")

            Case 9
                ' Hides the check box again when the user steps back from page 10, and re-enables
                ' Next, which page 10 disabled.
                chkNeverAgain.Visible = False
                btnNext.Enabled = True
                pbxPix.Left = 100
                pbxPix.Top = 175
                pbxPix.Image = Image.FromFile(Main.strPathLocal & "Resource/Intro9.jpg")
                lblTitle.Text = Main.TranslateText("Workflow Tabs")
                lblText.Left = 150
                lblText.Top = 250
                lblText.Width = 515
                lblText.Height = 300
                lblText.Text = Main.TranslateText("The tabs at the top of the screen represent the steps in your workflow.") & vbCrLf & vbCrLf & _
                    Main.TranslateText("*  You can set the workflow so some users need approval before printing, while others do not.") & vbCrLf & vbCrLf & _
                    Main.TranslateText("*  Remember, too much workflow means too much work!  Only add the steps and controls you need!") & vbCrLf & vbCrLf & _
                    Main.TranslateText("*  To configure the workflow to your liking, go to Tools - Workflow/Rights.")

            Case 10
                ' The "never again" check box is shown only on the last page. Next is disabled
                ' here because there is no page 11.
                chkNeverAgain.Visible = True
                btnNext.Enabled = False
                pbxPix.Left = 100
                pbxPix.Top = 175
                pbxPix.Height = 20
                pbxPix.Width = 20
                ' Like page 1, the final page shows no picture, and the picture box is shrunk to
                ' 20 by 20.
                pbxPix.Image = Nothing
                lblTitle.Text = Main.TranslateText("Thank You!")
                lblText.Left = 150
                lblText.Top = 150
                lblText.Width = 515
                lblText.Height = 400
                lblText.Text = Main.TranslateText("MILT® 3.0 provides many options for designing your labels and adapting the software to your workflow.  We recommend that you do not turn them all on - just the ones you need to make the program work well for you.") & vbCrLf & vbCrLf & _
                    Main.TranslateText("We appreciate your business and hope you enjoy using MILT® 3.0.") & vbCrLf & vbCrLf
                ' The contact block depends on the same license comparison used in Load. The
                ' matching branch appends its lines without passing them through TranslateText.
                ' The other branch translates each line.
                If Main.strLicense = "062964.MLT" Then
                    lblText.Text = lblText.Text & _
                    "Please do not hesitate to contact us if you have any questions or comments." & vbCrLf & vbCrLf & _
                    "Toll Free: 800-555-0100 M-F 8:30-5:00 ET" & vbCrLf & vbCrLf & _
                    "Email: info@selvinor.example" & vbCrLf & vbCrLf & _
                    "Website: www.selvinor.example"
                Else
                    lblText.Text = lblText.Text & _
                   Main.TranslateText("As always, support for ZalnoTra® software is free and unlimited.") & vbCrLf & vbCrLf & _
                   Main.TranslateText("Please do not hesitate to contact us if you have any questions or comments.") & vbCrLf & vbCrLf & _
                   Main.TranslateText("Toll Free: 800-555-0101 M-F 8-5:30 ET") & vbCrLf & vbCrLf & _
                   Main.TranslateText("Email: info@zalnotra.example") & vbCrLf & vbCrLf & _
                   Main.TranslateText("Website: www.zalnotra.example")
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Moves forward one page. SetStep clamps the value, so an extra click at page 10 leaves the
    ''' window on page 10.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        intStep += 1
        SetStep()
    End Sub


    ''' <summary>
    ''' Moves back one page. SetStep clamps at 1 if the button is somehow pressed on the first page.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        intStep -= 1
        SetStep()
    End Sub
End Class
