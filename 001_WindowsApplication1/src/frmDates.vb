' Edits the date and time settings kept in tblSettings, shows a live preview of the chosen
' formats, and writes the choices back. On load the form translates its captions, applies Main's
' colours, fills both format dictionaries, fills the date-format list for the current language,
' and then reads the stored settings into the controls. That order matters because the French path
' of Load_Dates looks values up in dicDateFormatFR. The database always holds the .NET pattern.
' When Main.strLanguage is "FR", the user sees a J/A spelling of it, which is converted on the way
' in and out.
Imports System.Data.OleDb


Public Class frmDates

    Private Const WM_NCHITTEST As Int32 = &H84
    Private Const HTCLIENT As Int32 = &H1
    Private Const HTCAPTION As Int32 = &H2
    Dim dicDateFormatFR As New Dictionary(Of String, String)
    Dim dicDateFormatEN As New Dictionary(Of String, String)

    ''' <summary>
    ''' Treats a click on the form's own client surface as a click on a caption bar, so the
    ''' borderless window can be dragged from anywhere. The base handler must run first so its
    ''' hit-test result can be checked. Hits on child controls and borders are left unchanged.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        Select Case m.Msg
            Case WM_NCHITTEST
                MyBase.WndProc(m)
                If m.Result = HTCLIENT Then
                    m.Result = HTCAPTION
                End If

            Case Else
                MyBase.WndProc(m)
        End Select

    End Sub

    Private Sub btnTitle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        Me.Close()
    End Sub

    Private Sub frmDates_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Places the form next to the point stored in Main. For example, with Height 300 and curY
        ' 500, Top = 500 - 99 + 6 = 407.
        Me.Top = Main.curY - (Me.Height * 0.33) + 6
        Me.Left = Main.curX - 6

        Button1.Text = Main.TranslateText(Button1.Text)
        Button3.Text = Main.TranslateText(Button3.Text)
        btnTitle.Text = Main.TranslateText(btnTitle.Text)
        chkExpTime.Text = Main.TranslateText(chkExpTime.Text)
        rbnLast.Text = Main.TranslateText(rbnLast.Text)
        rbnOff.Text = Main.TranslateText(rbnOff.Text)
        rbnSaved.Text = Main.TranslateText(rbnSaved.Text)
        rbnToday.Text = Main.TranslateText(rbnToday.Text)
        rbnTodayPlus.Text = Main.TranslateText(rbnTodayPlus.Text)
        Label1.Text = Main.TranslateText(Label1.Text)
        Label2.Text = Main.TranslateText(Label2.Text)
        Label3.Text = Main.TranslateText(Label3.Text)
        Label4.Text = Main.TranslateText(Label4.Text)
        Label5.Text = Main.TranslateText(Label5.Text)
        Label6.Text = Main.TranslateText(Label6.Text)
        lblLabelName.Text = Main.TranslateText(lblLabelName.Text)

        'Colors
        Me.BackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        btnTitle.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        tlpWork.BackColor = Color.FromArgb(Main.lightRed, Main.lightGreen, Main.lightBlue)
        Button1.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)
        Button3.FlatAppearance.MouseOverBackColor = Color.FromArgb(Main.darkRed, Main.darkGreen, Main.darkBlue)


        Load_Date_Dic()
        Load_Date_Format()
        Load_Dates()

        'Shows Show Me Form
        If Main.blnShowMeActive Then
            Main.xShowMe = frmShowMeTop.Left
            Main.yShowMe = frmShowMeTop.Top
            Main.intShowMeSelectedIndex = frmShowMeTop.cboShowMeList.SelectedIndex
            Main.intShowMeStep -= 1

            frmShowMeTop.Close()
            frmShowMeTop.Show()
        End If
    End Sub

    ''' <summary>
    ''' dicDateFormatFR maps each .NET pattern to its French display form, and dicDateFormatEN maps
    ''' it back. Both are cleared first so a second call cannot add duplicate keys, which would
    ''' throw. Any new format has to be added to both dictionaries and to both lists in
    ''' Load_Date_Format.
    ''' </summary>
    Private Sub Load_Date_Dic()
        dicDateFormatFR.Clear()
        dicDateFormatFR.Add("M/d/yy", "M/J/AA")
        dicDateFormatFR.Add("M/d/yyyy", "M/J/AAAA")
        dicDateFormatFR.Add("MM/dd/yy", "MM/JJ/AA")
        dicDateFormatFR.Add("MM/dd/yyyy", "MM/JJ/AAAA")
        dicDateFormatFR.Add("MMM/d/yy", "MMM/J/AA")
        dicDateFormatFR.Add("MMM/d/yyyy", "MMM/J/AAAA")
        dicDateFormatFR.Add("MMM/dd/yy", "MMM/JJ/AA")
        dicDateFormatFR.Add("MMM/dd/yyyy", "MMM/JJ/AAAA")
        dicDateFormatFR.Add("M/yy", "M/AA")
        dicDateFormatFR.Add("MM/yy", "MM/AA")
        dicDateFormatFR.Add("M/yyyy", "M/AAAA")
        dicDateFormatFR.Add("MM/yyyy", "MM/AAAA")
        dicDateFormatFR.Add("yy/MM/dd", "AA/MM/JJ")
        dicDateFormatFR.Add("yyyy/MM/dd", "AAAA/MM/JJ")
        dicDateFormatFR.Add("yy/MM", "AA/MM")
        dicDateFormatFR.Add("yyyy/MM", "AAAA/MM")
        dicDateFormatFR.Add("dd/MM/yy", "JJ/MM/AA")
        dicDateFormatFR.Add("dd/MM/yyyy", "JJ/MM/AAAA")
        dicDateFormatFR.Add("dd/MMM/yy", "JJ/MMM/AA")
        dicDateFormatFR.Add("dd/MMM/yyyy", "JJ/MMM/AAAA")

        dicDateFormatEN.Clear()
        dicDateFormatEN.Add("M/J/AA", "M/d/yy")
        dicDateFormatEN.Add("M/J/AAAA", "M/d/yyyy")
        dicDateFormatEN.Add("MM/JJ/AA", "MM/dd/yy")
        dicDateFormatEN.Add("MM/JJ/AAAA", "MM/dd/yyyy")
        dicDateFormatEN.Add("MMM/J/AA", "MMM/d/yy")
        dicDateFormatEN.Add("MMM/J/AAAA", "MMM/d/yyyy")
        dicDateFormatEN.Add("MMM/JJ/AA", "MMM/dd/yy")
        dicDateFormatEN.Add("MMM/JJ/AAAA", "MMM/dd/yyyy")
        dicDateFormatEN.Add("M/AA", "M/yy")
        dicDateFormatEN.Add("MM/AA", "MM/yy")
        dicDateFormatEN.Add("M/AAAA", "M/yyyy")
        dicDateFormatEN.Add("MM/AAAA", "MM/yyyy")
        dicDateFormatEN.Add("AA/MM/JJ", "yy/MM/dd")
        dicDateFormatEN.Add("AAAA/MM/JJ", "yyyy/MM/dd")
        dicDateFormatEN.Add("AA/MM", "yy/MM")
        dicDateFormatEN.Add("AAAA/MM", "yyyy/MM")
        dicDateFormatEN.Add("JJ/MM/AA", "dd/MM/yy")
        dicDateFormatEN.Add("JJ/MM/AAAA", "dd/MM/yyyy")
        dicDateFormatEN.Add("JJ/MMM/AA", "dd/MMM/yy")
        dicDateFormatEN.Add("JJ/MMM/AAAA", "dd/MMM/yyyy")
    End Sub

    ''' <summary>
    ''' The French list is the key set of dicDateFormatEN, and the other list is the key set of
    ''' dicDateFormatFR. This keeps every selectable entry convertible. An entry missing from the
    ''' matching dictionary would make the Item lookups throw.
    ''' </summary>
    Private Sub Load_Date_Format()
        cboDate.Items.Clear()

        If Main.strLanguage = "FR" Then
            cboDate.Items.Add("M/J/AA")
            cboDate.Items.Add("M/J/AAAA")
            cboDate.Items.Add("MM/JJ/AA")
            cboDate.Items.Add("MM/JJ/AAAA")
            cboDate.Items.Add("MMM/J/AA")
            cboDate.Items.Add("MMM/J/AAAA")
            cboDate.Items.Add("MMM/JJ/AA")
            cboDate.Items.Add("MMM/JJ/AAAA")
            cboDate.Items.Add("M/AA")
            cboDate.Items.Add("MM/AA")
            cboDate.Items.Add("M/AAAA")
            cboDate.Items.Add("MM/AAAA")
            cboDate.Items.Add("AA/MM/JJ")
            cboDate.Items.Add("AAAA/MM/JJ")
            cboDate.Items.Add("AA/MM")
            cboDate.Items.Add("AAAA/MM")
            cboDate.Items.Add("JJ/MM/AA")
            cboDate.Items.Add("JJ/MM/AAAA")
            cboDate.Items.Add("JJ/MMM/AA")
            cboDate.Items.Add("JJ/MMM/AAAA")
        Else
            cboDate.Items.Add("M/d/yy")
            cboDate.Items.Add("M/d/yyyy")
            cboDate.Items.Add("MM/dd/yy")
            cboDate.Items.Add("MM/dd/yyyy")
            cboDate.Items.Add("MMM/d/yy")
            cboDate.Items.Add("MMM/d/yyyy")
            cboDate.Items.Add("MMM/dd/yy")
            cboDate.Items.Add("MMM/dd/yyyy")
            cboDate.Items.Add("M/yy")
            cboDate.Items.Add("MM/yy")
            cboDate.Items.Add("M/yyyy")
            cboDate.Items.Add("MM/yyyy")
            cboDate.Items.Add("yy/MM/dd")
            cboDate.Items.Add("yyyy/MM/dd")
            cboDate.Items.Add("yy/MM")
            cboDate.Items.Add("yyyy/MM")
            cboDate.Items.Add("dd/MM/yy")
            cboDate.Items.Add("dd/MM/yyyy")
            cboDate.Items.Add("dd/MMM/yy")
            cboDate.Items.Add("dd/MMM/yyyy")
        End If

    End Sub

    ''' <summary>
    ''' Forwards to Main's Show Me handler, but only while Main's matching button is enabled.
    ''' </summary>
    Private Sub btnShowMeNext_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Main.btnShowMeNext.Enabled Then Main.btnShowMeNext_Click(Main.btnShowMeNext, e)
    End Sub

    Private Sub btnBack_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Calls the same Main handler as the Next button, passing Main.btnShowMeBack as the sender
        ' instead.
        If Main.btnShowMeBack.Enabled Then Main.btnShowMeNext_Click(Main.btnShowMeBack, e)
    End Sub

    ''' <summary>
    ''' Loads every settings row in ID order into the same controls, so when several rows exist the
    ''' last one's values remain.
    ''' </summary>
    Private Sub Load_Dates()
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Dim row As DataRow

        da = New OleDb.OleDbDataAdapter("SELECT * " & _
                "FROM tblSettings " & _
                "ORDER BY ID;", Main.conn)
        ds = New DataSet()
        da.Fill(ds, "tblSettings")
        For Each row In ds.Tables("tblSettings").Rows
            'Radio Buttons
            Select Case row("DateCalc")
                Case "Today"
                    rbnToday.Checked = True
                Case "Today Plus"
                    rbnTodayPlus.Checked = True
                Case "Last"
                    rbnLast.Checked = True
                Case "Saved"
                    rbnSaved.Checked = True
                Case "Off"
                    rbnOff.Checked = True
            End Select

            'Days
            nudDays.Value = row("Days")

            'Months
            nudMonths.Value = row("Months")

            'Years
            nudYears.Value = row("Years")

            'Time
            cboTime.Text = row("Time")

            'Date Format
            If Main.strLanguage = "FR" Then
                ' Converts the stored .NET pattern to its French display form, for example
                ' "dd/MM/yyyy" becomes "JJ/MM/AAAA". A stored pattern that is not a key throws
                ' here.
                cboDate.Text = dicDateFormatFR.Item(row("Date"))
            Else
                cboDate.Text = row("Date")
            End If

            'HideTime
            chkExpTime.Checked = row("HideTime")

            'Compare to Mfg Date
            If row("MFGDate") = "Y" Then
                chkMFGCheck.Checked = True
            Else
                chkMFGCheck.Checked = False
            End If

        Next

    End Sub

    ''' <summary>
    ''' Previews the current date and time in the chosen patterns. J and A are not .NET format
    ''' letters, so the French entry is first mapped back, for example "JJ/MM/AAAA" becomes
    ''' "dd/MM/yyyy". Empty text leaves the matching sample label unchanged.
    ''' </summary>
    Private Sub ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTime.SelectedIndexChanged, cboDate.SelectedIndexChanged
        If Len(cboDate.Text) > 0 Then
            If Main.strLanguage = "FR" Then
                lblSampleDate.Text = Format(Now(), dicDateFormatEN.Item(cboDate.Text))
            Else
                lblSampleDate.Text = Format(Now(), cboDate.Text)
            End If
        End If
        If Len(cboTime.Text) > 0 Then
            lblSampleTime.Text = Format(Now(), cboTime.Text)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim str As String
        Dim sql As String
        Dim cmd As OleDbCommand

        '*******************************************************
        'Save Date Ranges
        '*******************************************************

        'Radio Button
        str = "Off"
        If rbnToday.Checked Then
            str = "Today"
        End If

        If rbnTodayPlus.Checked Then
            str = "Today Plus"
        End If

        If rbnLast.Checked Then
            str = "Last"
        End If

        If rbnSaved.Checked Then
            str = "Saved"
        End If

        'Date Calc
        'Days
        'Months
        'Years
        'Time
        'Date
        'Date Format
        'HideTime
        'MFGDate

        sql = "UPDATE tblSettings " & _
        "SET [DateCalc] = ?" & _
        ", [Days] = ?" & _
        ", [Months] = ?" & _
        ", [Years] = ?" & _
        ", [Time] = ?" & _
        ", [Date] = ?" & _
        ", [HideTime] = ?" & _
        ", [MFGDate] = ?" & _
        "  WHERE [ID] = 1" & _
        ";"

        ' OleDb binds the ? markers by position, not by name. The AddWithValue calls must
        ' therefore stay in the same order as the SET list, and the "@" names are only labels.
        ' Only the row with ID 1 is updated.
        cmd = New OleDbCommand(sql, Main.conn)
        cmd.Parameters.AddWithValue("@DateCalc", str)
        cmd.Parameters.AddWithValue("@Days", CInt(nudDays.Value))
        cmd.Parameters.AddWithValue("@Months", CInt(nudMonths.Value))
        cmd.Parameters.AddWithValue("@Years", CInt(nudYears.Value))
        cmd.Parameters.AddWithValue("@Time", cboTime.Text)

        If Main.strLanguage = "FR" Then
            ' Saves the .NET pattern whatever the display language, so Load_Dates and Main always
            ' read the same form.
            cmd.Parameters.AddWithValue("@Date", dicDateFormatEN.Item(cboDate.Text))
        Else
            cmd.Parameters.AddWithValue("@Date", cboDate.Text)
        End If

        cmd.Parameters.AddWithValue("@HideTime", chkExpTime.Checked)

        If chkMFGCheck.Checked Then
            cmd.Parameters.AddWithValue("@MFGDate", "Y")
            ' Also sets Main's flag right away, so the setting takes effect without rereading the
            ' table.
            Main.blnCheckMFGDate = True
        Else
            cmd.Parameters.AddWithValue("@MFGDate", "N")
            Main.blnCheckMFGDate = False
        End If

        cmd.ExecuteNonQuery()

        Me.Close()

        ' Has Main reload its date and time format from the row just written.
        Main.Load_DateTimeFormat()

    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Opens the Dates topic of the help file found in the help folder under Main.strEXEPath.
        Help.ShowHelp(Me, Main.strEXEPath & "help\MILT30.chm", HelpNavigator.Topic, "DatesMenu.htm")
    End Sub
End Class
