' Shows a Crystal Reports report in this form. On load it builds the report path from
' Main.strEXEPath and frmReportList.strReportName and binds the report to frmReportList.dsReport.
' It then sets named text objects to Main's button captions or to text from Main.TranslateText,
' and Main.blnViewErrors picks rejection headings or hides the error fields. On closing it clears
' the shared dataset and closes and disposes the report document. frmReportList must fill the
' dataset and the report name before this form loads.
Imports CrystalDecisions.Shared

Public Class frmReport

    ''' <summary>
    ''' Owned by this form: created in ConfigureCrystalReports and released in FormClosing.
    ''' </summary>
    Private ReportDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument

    Private Sub frmReport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The dataset belongs to frmReportList, so clearing it here leaves it empty for the next
        ' report built there.
        frmReportList.dsReport.Clear()
        ' ReportDoc stays Nothing if creating it failed, so it is only closed and disposed when it
        ' exists.
        If ReportDoc IsNot Nothing Then
            ReportDoc.Close()
            ReportDoc.Dispose()
        End If
        Me.Dispose()
    End Sub

    Private Sub frmReport_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
    End Sub

    Private Sub frmReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ConfigureCrystalReports()
    End Sub

    Sub ConfigureCrystalReports()
        Dim fnReportName As String

        ' No separator is added before "Resource\", so strEXEPath must end with one: "C:\App\" and
        ' "Log.rpt" give "C:\App\Resource\Log.rpt".
        fnReportName = Main.strEXEPath & "Resource\" & frmReportList.strReportName

        ' A failure to load or bind the report is shown to the user. After that, every failure is
        ' skipped and the next statement runs, so a misnamed object does not raise an error.
        On Error GoTo ReportLoadError

        ReportDoc = New CrystalDecisions.CrystalReports.Engine.ReportDocument
        ReportDoc.Load(fnReportName)
        ' Binding happens before the viewer receives the report, and still under the handler that
        ' reports failures.
        ReportDoc.SetDataSource(frmReportList.dsReport)

        On Error Resume Next

        CrystalReportViewer1.ReportSource = ReportDoc

        Dim report1 As CrystalDecisions.CrystalReports.Engine.ReportObjects
        report1 = ReportDoc.ReportDefinition.ReportObjects

        Dim text1 As CrystalDecisions.CrystalReports.Engine.TextObject
        text1 = report1.Item("Text1")
        text1.Text = Main.btnLabel1.Text

        text1 = report1.Item("Text2")
        text1.Text = Main.btnLabel2.Text

        text1 = report1.Item("Text3")
        text1.Text = Main.btnLabel3.Text

        text1 = report1.Item("Text4")
        text1.Text = Main.btnLabel4.Text

        text1 = report1.Item("Text5")
        text1.Text = Main.btnLabel5.Text

        text1 = report1.Item("Text6")
        text1.Text = Main.btnLabel6.Text

        text1 = report1.Item("Text9")
        text1.Text = Main.btnLabel9.Text

        text1 = report1.Item("Text10")
        text1.Text = Main.btnLabel10.Text

        text1 = report1.Item("Text11")
        text1.Text = Main.btnLabel11.Text

        text1 = report1.Item("Text12")
        text1.Text = Main.btnLabel12.Text

        text1 = report1.Item("Text13")
        text1.Text = Main.btnLabel13.Text

        text1 = report1.Item("Text7")
        text1.Text = Main.TranslateText("Exp Date")

        text1 = report1.Item("Text8")
        text1.Text = Main.TranslateText("Exp Time")

        text1 = report1.Item("Text18")
        text1.Text = Main.TranslateText("Pkgd By")

        text1 = report1.Item("Text19")
        text1.Text = Main.TranslateText("Pkgd On")

        text1 = report1.Item("Text20")
        text1.Text = Main.TranslateText("Approved By")

        text1 = report1.Item("Text16")
        text1.Text = Main.TranslateText("Error")

        text1 = report1.Item("Text17")
        text1.Text = Main.TranslateText("Controlled")

        text1 = report1.Item("Text22")
        text1.Text = Main.TranslateText("Qty Label")

        text1 = report1.Item("Text23")
        text1.Text = Main.TranslateText("Qty Log 1")

        text1 = report1.Item("Text24")
        text1.Text = Main.TranslateText("Qty Log 2")

        text1 = report1.Item("Text21")
        text1.Text = Main.TranslateText("Approved On")

        ' Unlike the others, Text27 is translated from the caption already stored in the report
        ' design rather than from a fixed English key.
        text1 = report1.Item("Text27")
        text1.Text = Main.TranslateText(text1.Text)

        ' The error view overwrites the Text27, Text20 and Text21 captions set just above.
        If Main.blnViewErrors Then
            text1 = report1.Item("Text27")
            text1.Text = Main.TranslateText("Error Report")

            text1 = report1.Item("Text20")
            text1.Text = Main.TranslateText("Rejected By")

            text1 = report1.Item("Text21")
            text1.Text = Main.TranslateText("Rejected On")
        Else
            ' A height of 0 collapses the error and rejection objects so they take no room outside
            ' the error view.
            text1 = report1.Item("Text16")
            text1.Height = 0

            text1 = report1.Item("RejectedReason1")
            text1.Height = 0

            text1 = report1.Item("RejectedComment1")
            text1.Height = 0
        End If

        ' Keeps the normal path from falling into the handler below.
        Exit Sub

ReportLoadError:
        ' Reached only from a failure in creating, loading or binding the report; the form still
        ' opens after the message.
        MessageBox.Show(Err.Description)
    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub
End Class
