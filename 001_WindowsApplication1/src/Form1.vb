Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports CrystalDecisions.Shared


''' <summary>
''' Preview form for one label report. It positions report objects from the selected label
''' definition and can print straight to the stored printer.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Each item becomes one data row of the report through SetDataSource, so it must be filled
    ''' before Load.
    ''' </summary>
    Public PrintList As New ArrayList 'creates list of labels to print with object for each label
    Private PrintReport As CrystalDecisions.CrystalReports.Engine.ReportDocument
    ''' <summary>
    ''' When True, the report is printed and the form closed during Load.
    ''' </summary>
    Public blnDoPrint As Boolean
    ''' <summary>
    ''' Filled from the Printer column of the label definition. It is empty if no row is found.
    ''' </summary>
    Private strSelectedPrinter As String


    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' z is Short, so the list must hold fewer than 32768 items. Clearing sets each item to
        ' Nothing but keeps Count the same.
        Dim z As Short 'used in empty list
        For z = 0 To PrintList.Count - 1
            PrintList.Item(z) = Nothing 'empty list
        Next z
        ' The form disposes itself as it closes, so PrintReport and the viewer cannot be reused
        ' after closing.
        If PrintReport IsNot Nothing Then
            CrystalReportViewer1.ReportSource = Nothing
            PrintReport.Close()
            PrintReport.Dispose()
            PrintReport = Nothing
        End If
        Me.Dispose() 'clear form

    End Sub

    ''' <summary>
    ''' Everything runs from Load, so PrintList, blnDoPrint and the Main and frmPrint values must be
    ''' set before the form is shown. Changing them afterwards has no effect on this report.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ConfigureCrystalReports()

    End Sub

    ''' <summary>
    ''' Loads the label report, places the barcode pictures and date fields from the layout, then
    ''' sets printer, paper source and size. With blnDoPrint set it also prints and closes the form.
    ''' Under On Error Resume Next a failing statement is skipped and the next one runs, so a
    ''' missing report object, a null column or a bad conversion never stops the sub. It only leaves
    ''' that one value unchanged.
    ''' </summary>
    Public Sub ConfigureCrystalReports()
        'added to allow whole screen label printing, position full screen label based on current positions
        'This indicates a fault, but there is no need to stop here.
        On Error Resume Next

        'dim what we need throughout the sub to avoid the type changing
        Dim strSize As String
        Dim strPaperSource As String
        Dim IsLaserPrinter As Boolean 'tells if is laser label and positiong uses label center
        Dim isLID As Boolean 'set true if this is lid 2 of 4 look, need to to reverse orientation data
        Dim blnAddrCenter As Boolean 'tells if is type of labled position from center true or from edge false
        Dim isLog As Boolean 'used to change printing of Log input to separate from non-log fields from Log field
        Dim Label1Bottom As Short ' includes all the below and makes object call shorter
        Dim Label1Left As Short
        Dim Label1Top As Short
        Dim Label1Right As Short
        Dim Label2Bottom As Short
        Dim Label2Top As Short
        Dim Label2Left As Short
        Dim Label2Right As Short
        Dim Label3Bottom As Short
        Dim Label3Top As Short
        Dim Label3Left As Short
        Dim Label4Bottom As Short
        Dim Label4Top As Short
        Dim Label4Left As Short
        Dim Log1Bottom As Short
        Dim Log1Top As Short
        Dim Log1Left As Short
        Dim Log1Right As Short
        Dim Log2Bottom As Short
        Dim Log2Top As Short
        Dim Log2Left As Short
        Dim Log2Right As Short
        Dim blnFixedLog As Boolean 'added to allow selection when log does not change. to take log data in text and translate all at once
        Dim Rotate1 As Short 'used to store rotate method of label1 only
        Dim Rotate2 As Short 'used to store rotate method of label2 only
        Dim Rotate3 As Short 'used to store rotate method of label3 only
        Dim Rotate4 As Short 'used to store rotate method of label4 only
        Dim Log1Rotate As Short 'used to store rotate method of log1 only
        Dim Log2Rotate As Short 'used to store rotate method of log2 only

        Dim blnIsArtic2_125Label As Boolean 'Used to Identify Artic15G Labels
        ' A strName ending in "T" marks the 2 x 5.25 label type. Only these skip the margin shift
        ' below and keep the report's own margins.
        If Strings.Right(Main.strName, 1) = "T" Then
            blnIsArtic2_125Label = True
        Else
            blnIsArtic2_125Label = False
        End If

        'Create variables that effect the bar-code print positions in the 6 x 2.5 artic15G label type

        'Printing Panel Scenarios)  ;o)
        'Panel 1 Contains Label 1 fields
        'Panel 2 Contains Label 2 fields
        'Panel 3 Contains Label 3 fields
        'Panel 4 Contains Label 4 fields
        'Panel 5 Contains Log 1 fields
        'Panel 6 Contains Log 2 fields

        Dim ReportPath As String = Main.strEXEPath & "Resource\"

        ' The file name is strName followed directly by the thermal type text, with no separator.
        ' For example, name "AB" and type "C" load Resource\ABC.rpt. strEXEPath must already end
        ' with a path separator.
        ReportPath = ReportPath & Main.strName
        ReportPath = ReportPath & frmPrint.cboThermalType.Text
        ReportPath = ReportPath & ".rpt"

        'Creates an instance of ReportDocument (Report Designer)
        PrintReport = New CrystalDecisions.CrystalReports.Engine.ReportDocument

        'Loads Specified Location of Report Document
        PrintReport.Load(ReportPath)

        'Sends Report Data Source to PrintReport was (Ireport)
        PrintReport.SetDataSource(CType(Me.PrintList, ICollection))

        'Set Page Margins


        If blnIsArtic2_125Label = False Then 'If Not Artic2.125 Label (2 x 5.25)
            ' Only the four margins are changed; the rest of the page setup keeps its report
            ' values.
            Dim Margins As PageMargins

            'Add DeltaHeight to Bottom = Move Down = Others Up
            'Subtract DeltaHeight from Top = Move Down = Others Up
            'Add DeltaWidth to Right = Move Left = Others Right
            'Subtract DeltaWidth Left = Move Left = Others Right

            Margins = PrintReport.PrintOptions.PageMargins
            ' Top grows and bottom shrinks by the same amount, and likewise left and right, so the
            ' printable area keeps its size and the content shifts by the offset. Example:
            ' intPrintTopMargin 2 adds 90 to topMargin and takes 90 from bottomMargin.
            Margins.bottomMargin = PrintReport.PrintOptions.PageMargins.bottomMargin - (frmPrint.intPrintTopMargin * 45)
            Margins.leftMargin = PrintReport.PrintOptions.PageMargins.leftMargin + (frmPrint.intPrintLeftMargin * 45)
            Margins.rightMargin = PrintReport.PrintOptions.PageMargins.rightMargin - (frmPrint.intPrintLeftMargin * 45)
            Margins.topMargin = PrintReport.PrintOptions.PageMargins.topMargin + (frmPrint.intPrintTopMargin * 45)
            PrintReport.PrintOptions.ApplyPageMargins(Margins)
        End If


        'Sends Formatted Report to Report Viewer ;o)
        CrystalReportViewer1.ReportSource = PrintReport
        'added to allow whole screen label printing, position full screen label based on current positions
        Dim adp As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM tblLabelDef WHERE ID =" & Main.intSelectedLabel & ";", Main.conn)
        ' this needs to be read by label ID in list
        Dim ds As New System.Data.DataSet
        ' These stay "" when the query returns no rows, which leaves paper source and size
        ' unchanged.
        strPaperSource = "" 'these need to be set to something before the loop since they will not be defined on every loop
        strSize = ""

        ' Only the row whose ID equals Main.intSelectedLabel is read. Main.conn must be usable
        ' here, since Fill opens it if needed.
        adp.Fill(ds, "tblLabelDef")


        ' Zero rows leave every position, rotation and flag at 0 or False and the printer name
        ' empty. Several rows would each overwrite the values, so the last row read wins.
        For Each dr As DataRow In ds.Tables("tblLabelDef").Rows

            ' Each column is converted into Short. A null or out-of-range value makes that one
            ' assignment fail and be skipped, leaving the previous value.
            Label1Left = dr("Label1Left")
            Label2Left = dr("Label2Left")
            Label3Left = dr("Label3Left")
            Label4Left = dr("Label4Left")
            Log1Left = dr("Log1Left")
            Log2Left = dr("Log2Left")

            Label1Top = dr("Label1Top")
            Label2Top = dr("Label2Top")
            Label3Top = dr("Label3Top")
            Label4Top = dr("Label4Top")
            Log1Top = dr("Log1Top")
            Log2Top = dr("Log2Top")

            Label1Right = dr("Label1Right")
            Label2Right = dr("Label2Right")
            Log1Right = dr("Log1Right")
            Log2Right = dr("Log2Right")

            Label1Bottom = dr("Label1Bottom")
            Label2Bottom = dr("Label2Bottom")
            Label3Bottom = dr("Label3Bottom")
            Log1Bottom = dr("Log1Bottom")
            Log2Bottom = dr("Log2Bottom")

            blnFixedLog = dr("FixedLog")
            strSelectedPrinter = dr("Printer") 'use the same code to pick up printer
            strPaperSource = dr("PaperSource")
            strSize = dr("Size") 'this is the saved paper name, as frmPrint shows it on screen

            ' ID 6 alone turns on the extra copies into BarCodePix8 to BarCodePix11 and
            ' BarCodePix9 below.
            If dr("ID") = 6 Then
                isLID = True
            Else
                isLID = False
            End If

            ' IDs 15 and 16 alone turn on the BarCodePix9 placement that runs for every barcode
            ' field.
            If dr("ID") = 15 Or dr("ID") = 16 Then 'added to test when 1 flied will print duplicate labels from one data field into two labels
                blnAddrCenter = True
            Else
                blnAddrCenter = False 'reset false if not a dual 4x2 label
            End If
            ' All four names, the thermal ones included, set IsLaserPrinter. The flag then selects
            ' the placement that puts each barcode on two fixed pictures, unrotated and without
            ' the 50 inset.
            IsLaserPrinter = False
            If dr("Name") = "LiquiDose Flag & Receipt Laser - LDF200" Then 'if laser label
                IsLaserPrinter = True
            End If
            If dr("Name") = "LiquiDose Flag & Receipt Thermal - LDF200-T" Then 'if Thermal label
                IsLaserPrinter = True
            End If
            If dr("Name") = "LiquiDose Flag & Receipt Laser - LDF100" Then 'if laser label
                IsLaserPrinter = True
            End If
            If dr("Name") = "LiquiDose Flag & Receipt Thermal - LDF100-T" Then 'if Thermal label
                IsLaserPrinter = True
            End If


            'load rotate properities
            Rotate1 = dr("Rotate1")
            Rotate2 = dr("Rotate2")
            Rotate3 = dr("Rotate3")
            Rotate4 = dr("Rotate4")


        Next dr

        'BarCodePix
        Dim CurrentObject As CrystalDecisions.CrystalReports.Engine.PictureObject 'sets the type of the object collection
        Dim acollection As CrystalDecisions.CrystalReports.Engine.ReportObjects 'creates collection of report objects
        acollection = PrintReport.ReportDefinition.ReportObjects   'gives all sections and top level objects
        'this code effects every scenario above.
        'Part A) We need to hide the BarCodePix1 because the BarCode is on a hidden Panel @ the Top of the Label.

        'Only thing that counts is the label type set before the print func was started from the main screen 
        CurrentObject = acollection.Item("BarCodePix1") 'tells which object to work with, the name assigned in the layout under selections
        ' Each name looked up in acollection must exist in every .rpt this form loads. A failed
        ' lookup is skipped rather than raised, and the following assignments then apply to
        ' whatever CurrentObject already held.
        CurrentObject.Height = 0
        CurrentObject.Width = 0

        Dim BarCount As Short
        ' Every barcode picture starts at zero size. Only those placed by a matching field below
        ' become visible, so a panel with no barcode field prints none.
        For BarCount = 2 To 5
            CurrentObject = acollection.Item("BarCodePix" & BarCount) 'tells which object to work with, the name assigned in the layout under selections
            CurrentObject.Height = 0
            CurrentObject.Width = 0
        Next BarCount

        For BarCount = 6 To 11
            CurrentObject = acollection.Item("BarCodePix" & BarCount) 'tells which object to work with, the name assigned in the layout under selections
            CurrentObject.Height = 0
            CurrentObject.Width = 0
        Next BarCount


        'Part B) For each of the 10 Scenarios we loop through all the records (LidText)
        Dim LidText As Short
        ' LidText is Short, so Main.lstFields must hold fewer than 32768 entries. Each field is
        ' matched to a panel by its FontName text.
        For LidText = 0 To Main.lstFields.Count - 1 'from first record to last record
            'Now we are going to enter the loop and extract the X/Y positions for each or the Labels

            If Main.lstFields.Item(LidText).Type = "BarCode" Then 'ignores other fields in TblLayoutLines than the ones tagged "BarCodes"
                ' declare is in beginning of sub
                If Main.blnPrintBarCode = True Then
                    ' FontName carries the panel name, Label1 to Label4 or Log1 and Log2, not a
                    ' font. Any other value places nothing.
                    If Main.lstFields.Item(LidText).FontName = "Label1" Then 'will product a combined barcode label on one 2 x 4 sticker
                        If IsLaserPrinter = True Then
                            'Label 1 Barcode Positions Label 1 -> Label 6
                            CurrentObject = acollection.Item("BarCodePix1")
                            Dim PicObject1 As CrystalDecisions.CrystalReports.Engine.PictureObject 'sets the type of the object collection
                            ' Field positions are layout offsets from the panel's own top-left
                            ' corner, scaled by 15 into report units and added to the picture that
                            ' marks the panel. Example: a field at Top 30 with Label1Top 10 lands
                            ' 300 below Picture1.Top.
                            PicObject1 = acollection.Item("Picture1")
                            ' added labels 1 - 10 top and left position to effect the BarCodePix1 position
                            CurrentObject.Top = ((Main.lstFields.Item(LidText).Top - Label1Top) * 15) + PicObject1.Top
                            CurrentObject.Left = ((Main.lstFields.Item(LidText).Left - Label1Left) * 15) + PicObject1.Left
                            'end of 5 sets of changes code
                            CurrentObject.Height = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15
                            CurrentObject.Width = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15
                            ' The laser path repeats the barcode on Picture11 with the same
                            ' offsets as on Picture1.
                            CurrentObject = acollection.Item("BarCodePix11")
                            Dim PicObject11 As CrystalDecisions.CrystalReports.Engine.PictureObject 'sets the type of the object collection
                            PicObject11 = acollection.Item("Picture11")
                            ' added labels 1 - 10 top and left position to effect the BarCodePix1 position
                            CurrentObject.Top = ((Main.lstFields.Item(LidText).Top - Label1Top) * 15) + PicObject11.Top
                            CurrentObject.Left = ((Main.lstFields.Item(LidText).Left - Label1Left) * 15) + PicObject11.Left
                            'end of 5 sets of changes code
                            CurrentObject.Height = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15
                            CurrentObject.Width = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15
                        Else
                            CurrentObject = acollection.Item("BarCodePix1")
                            Dim PicObject1 As CrystalDecisions.CrystalReports.Engine.PictureObject 'sets the type of the object collection
                            PicObject1 = acollection.Item("Picture1")
                            ' added PicObject1 data to effect the BarCodePix1 position

                            Select Case Rotate1

                                Case 0 'label has print down
                                    CurrentObject.Top = ((Main.lstFields.Item(LidText).Top - Label1Top) * 15) + PicObject1.Top
                                    CurrentObject.Left = ((Main.lstFields.Item(LidText).Left - Label1Left) * 15) + PicObject1.Left
                                    CurrentObject.Height = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15
                                    CurrentObject.Width = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15
                                Case 1 'label has print up code
                                    ' Print-up (case 1) turns the field a quarter turn. Top comes
                                    ' from the field's distance to the label's left edge, and Left
                                    ' from its distance to the label's bottom edge. Height and
                                    ' width swap and are inset by 50. Example: field Left 40,
                                    ' Right 140, Bottom 60 with Label1Left 10 and Label1Bottom 100
                                    ' gives Top = 450 + 50 + Picture1.Top, Left = 600 + 50 +
                                    ' Picture1.Left, Height = 1500 - 50 = 1450.
                                    CurrentObject.Top = ((Main.lstFields.Item(LidText).Left - Label1Left) * 15) + PicObject1.Top + 50
                                    CurrentObject.Left = ((Label1Bottom - Main.lstFields.Item(LidText).Bottom) * 15) + PicObject1.Left + 50
                                    CurrentObject.Height = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15 - 50
                                    CurrentObject.Width = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15 - 50
                                    ' Each pass replaces both PicObject1 and CurrentObject, so
                                    ' after this loop they refer to Picture11 and BarCodePix11,
                                    ' not Picture1 and BarCodePix1.
                                    If isLID = True Then 'if the lid then we need to duplicate the font info into the up portion of label
                                        ' 8 - 11 is part of the new print figures  7-9 = log1 Log2 = 14-17
                                        For BarCount = 8 To 11
                                            PicObject1 = acollection.Item("Picture" & BarCount)
                                            CurrentObject = acollection.Item("BarCodePix" & BarCount)
                                            CurrentObject.Top = ((Main.lstFields.Item(LidText).Left - Label1Left) * 15) + PicObject1.Top + 50
                                            CurrentObject.Left = ((Label1Bottom - Main.lstFields.Item(LidText).Bottom) * 15) + PicObject1.Left + 50
                                            CurrentObject.Height = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15 - 50
                                            CurrentObject.Width = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15 - 50
                                        Next
                                    End If
                                Case 2

                                    ' Case 2 counts Top upward from the bottom of Picture1 (its
                                    ' Height) rather than down from its top, so a larger field
                                    ' offset moves the barcode higher.
                                    CurrentObject.Top = PicObject1.Height - ((Main.lstFields.Item(LidText).Left - Label1Top) * 15) + 50 + PicObject1.Top
                                    CurrentObject.Left = ((Main.lstFields.Item(LidText).Top - Label1Top) * 15) + PicObject1.Left
                                    CurrentObject.Height = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15 - 50
                                    CurrentObject.Width = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15 - 50
                                Case 3
                                    CurrentObject.Top = PicObject1.Height - ((Main.lstFields.Item(LidText).Right - Label1Top) * 15) + 50 + PicObject1.Top
                                    CurrentObject.Left = ((Main.lstFields.Item(LidText).Top - Label1Top) * 15) + PicObject1.Left
                                    CurrentObject.Height = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15 - 50
                                    CurrentObject.Width = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15 - 50
                            End Select

                        End If
                    End If
                    If Main.lstFields.Item(LidText).FontName = "Label2" Then
                        If IsLaserPrinter = True Then

                            ' The laser path places the same barcode on Picture8 and Picture12,
                            ' both unrotated.
                            CurrentObject = acollection.Item("BarCodePix8")
                            Dim PicObject1 As CrystalDecisions.CrystalReports.Engine.PictureObject 'sets the type of the object collection
                            PicObject1 = acollection.Item("Picture8")
                            ' added labels 1 - 10 top and left position to effect the BarCodePix1 position
                            CurrentObject.Top = ((Main.lstFields.Item(LidText).Top - Label2Top) * 15) + PicObject1.Top
                            CurrentObject.Left = ((Main.lstFields.Item(LidText).Left - Label2Left) * 15) + PicObject1.Left
                            'end of 5 sets of changes code
                            CurrentObject.Height = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15
                            CurrentObject.Width = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15
                            CurrentObject = acollection.Item("BarCodePix12")
                            Dim PicObject12 As CrystalDecisions.CrystalReports.Engine.PictureObject 'sets the type of the object collection
                            PicObject12 = acollection.Item("Picture12")
                            ' added labels 1 - 10 top and left position to effect the BarCodePix1 position
                            CurrentObject.Top = ((Main.lstFields.Item(LidText).Top - Label2Top) * 15) + PicObject12.Top
                            CurrentObject.Left = ((Main.lstFields.Item(LidText).Left - Label2Left) * 15) + PicObject12.Left
                            'end of 5 sets of changes code
                            CurrentObject.Height = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15
                            CurrentObject.Width = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15
                        Else
                            CurrentObject = acollection.Item("BarCodePix8")
                            Dim PicObject1 As CrystalDecisions.CrystalReports.Engine.PictureObject 'sets the type of the object collection
                            PicObject1 = acollection.Item("Picture8")
                            ' added PicObject1 data to effect the BarCodePix8 position
                            Select Case Rotate2

                                Case 0 'label has print down
                                    CurrentObject.Top = ((Main.lstFields.Item(LidText).Top - Label2Top) * 15) + PicObject1.Top
                                    CurrentObject.Left = ((Main.lstFields.Item(LidText).Left - Label2Left) * 15) + PicObject1.Left
                                    CurrentObject.Height = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15
                                    CurrentObject.Width = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15
                                Case 1 'label has print up code

                                    CurrentObject.Top = ((Main.lstFields.Item(LidText).Left - Label2Left) * 15) + PicObject1.Top + 50
                                    CurrentObject.Left = ((Label2Bottom - Main.lstFields.Item(LidText).Bottom) * 15) + PicObject1.Left + 50
                                    'added 50 to each dimension to add space between so text does not overlap
                                    CurrentObject.Height = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15 - 50
                                    CurrentObject.Width = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15 - 50
                                Case 2

                                Case 3

                                    ' Label2 case 3 measures up from the bottom of Picture8. Case
                                    ' 2 leaves BarCodePix8 unchanged.
                                    CurrentObject.Top = PicObject1.Height - ((Main.lstFields.Item(LidText).Right - Label2Top) * 15) + 50 + PicObject1.Top
                                    CurrentObject.Left = ((Main.lstFields.Item(LidText).Top - Label2Top) * 15) + PicObject1.Left
                                    CurrentObject.Height = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15 - 50
                                    CurrentObject.Width = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15 - 50
                            End Select
                            'ADD COPY TO BarCodePix9
                            If isLID = True Then
                                CurrentObject = acollection.Item("BarCodePix9")
                                Dim PicObject9 As CrystalDecisions.CrystalReports.Engine.PictureObject 'sets the type of the object collection
                                PicObject9 = acollection.Item("Picture9")
                                ' added PicObject1 data to effect the BarCodePix1 position
                                Select Case Rotate2

                                    Case 0 'label has print down
                                        CurrentObject.Top = ((Main.lstFields.Item(LidText).Top - Label2Top) * 15) + PicObject9.Top
                                        CurrentObject.Left = ((Main.lstFields.Item(LidText).Left - Label2Left) * 15) + PicObject9.Left
                                        CurrentObject.Height = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15
                                        CurrentObject.Width = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15
                                    Case 1 'label has print up code

                                        CurrentObject.Top = ((Main.lstFields.Item(LidText).Left - Label2Left) * 15) + PicObject9.Top + 50
                                        CurrentObject.Left = ((Label2Bottom - Main.lstFields.Item(LidText).Bottom) * 15) + PicObject9.Left + 50
                                        'added 50 to each dimension to add space between so text does not overlap
                                        CurrentObject.Height = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15 - 50
                                        CurrentObject.Width = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15 - 50
                                    Case 2

                                    Case 3

                                        CurrentObject.Top = PicObject9.Height - ((Main.lstFields.Item(LidText).Right - Label2Top) * 15) + 50 + PicObject9.Top
                                        CurrentObject.Left = ((Main.lstFields.Item(LidText).Top - Label2Top) * 15) + PicObject9.Left
                                        CurrentObject.Height = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15 - 50
                                        CurrentObject.Width = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15 - 50
                                End Select
                            End If
                        End If
                    End If
                    ' This block is not inside any FontName check, so on label IDs 15 and 16 it
                    ' runs for every barcode field, whatever panel it belongs to. The last barcode
                    ' field in Main.lstFields decides where BarCodePix9 ends up, always measured
                    ' from the Label2 edges and Rotate2.
                    If blnAddrCenter = True Then
                        CurrentObject = acollection.Item("BarCodePix9")
                        Dim PicObject9 As CrystalDecisions.CrystalReports.Engine.PictureObject 'sets the type of the object collection
                        PicObject9 = acollection.Item("Picture9")
                        Select Case Rotate2

                            Case 0
                                CurrentObject.Top = ((Main.lstFields.Item(LidText).Top - Label2Top) * 15) + PicObject9.Top
                                CurrentObject.Left = ((Main.lstFields.Item(LidText).Left - Label2Left) * 15) + PicObject9.Left
                                CurrentObject.Height = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15
                                CurrentObject.Width = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15
                            Case 1

                                CurrentObject.Top = ((Main.lstFields.Item(LidText).Left - Label2Left) * 15) + PicObject9.Top + 50
                                CurrentObject.Left = ((Label2Bottom - Main.lstFields.Item(LidText).Bottom) * 15) + PicObject9.Left + 50
                                'added 50 to each dimension to add space between so text does not overlap
                                CurrentObject.Height = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15 - 50
                                CurrentObject.Width = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15 - 50
                            Case 2

                            Case 3
                                CurrentObject.Top = PicObject9.Height - ((Main.lstFields.Item(LidText).Right - Label2Left) * 15) + 50 + PicObject9.Top
                                CurrentObject.Left = ((Main.lstFields.Item(LidText).Top - Label2Top) * 15) + PicObject9.Left
                                CurrentObject.Height = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15 - 50
                                CurrentObject.Width = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15 - 50
                        End Select

                    End If

                    If Main.lstFields.Item(LidText).FontName = "Label3" Then
                        If IsLaserPrinter = True Then
                            'Label 3 Barcode Positions   Label 7 ->Label 12
                            CurrentObject = acollection.Item("BarCodePix5")
                            Dim PicObject5 As CrystalDecisions.CrystalReports.Engine.PictureObject 'sets the type of the object collection
                            PicObject5 = acollection.Item("Picture5")
                            ' added labels 1 - 10 top and left position to effect the BarCodePix position
                            CurrentObject.Top = ((Main.lstFields.Item(LidText).Top - Label3Top) * 15) + PicObject5.Top
                            CurrentObject.Left = ((Main.lstFields.Item(LidText).Left - Label3Left) * 15) + PicObject5.Left
                            'end of 5 sets of changes code

                            CurrentObject.Height = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15
                            CurrentObject.Width = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15

                            CurrentObject = acollection.Item("BarCodePix9")
                            Dim PicObject9 As CrystalDecisions.CrystalReports.Engine.PictureObject
                            PicObject9 = acollection.Item("Picture9")
                            ' added labels 1 - 10 top and left position to effect the BarCodePix position
                            CurrentObject.Top = ((Main.lstFields.Item(LidText).Top - Label3Top) * 15) + PicObject9.Top
                            CurrentObject.Left = ((Main.lstFields.Item(LidText).Left - Label3Left) * 15) + PicObject9.Left
                            'end of 5 sets of changes code

                            CurrentObject.Height = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15
                            CurrentObject.Width = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15
                        Else
                            CurrentObject = acollection.Item("BarCodePix9")
                            Dim PicObject9 As CrystalDecisions.CrystalReports.Engine.PictureObject
                            PicObject9 = acollection.Item("Picture9")
                            ' Label3 placement follows Rotate1 as written; Rotate3 is used only by
                            ' the Log1 panel. Rotate1 values 2 and 3 move nothing except what case
                            ' 3 sets.
                            Select Case Rotate1

                                Case 0
                                    CurrentObject.Top = ((Main.lstFields.Item(LidText).Top - Label3Top) * 15) + PicObject9.Top
                                    CurrentObject.Left = ((Main.lstFields.Item(LidText).Left - Label3Left) * 15) + PicObject9.Left
                                    CurrentObject.Height = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15
                                    CurrentObject.Width = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15
                                Case 1 'label has print up code

                                    CurrentObject.Top = ((Main.lstFields.Item(LidText).Left - Label3Left) * 15) + PicObject9.Top + 50
                                    CurrentObject.Left = ((Label3Bottom - Main.lstFields.Item(LidText).Bottom) * 15) + PicObject9.Left + 50
                                    'added 50 to each dimension to add space between so text does not overlap
                                    CurrentObject.Height = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15 - 50
                                    CurrentObject.Width = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15 - 50
                                Case 2

                                Case 3

                                    CurrentObject.Top = PicObject9.Height - ((Main.lstFields.Item(LidText).Right - Label3Top) * 15) + 50 + PicObject9.Top
                                    CurrentObject.Left = ((Main.lstFields.Item(LidText).Top - Label3Top) * 15) + PicObject9.Left
                                    CurrentObject.Height = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15 - 50
                                    CurrentObject.Width = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15 - 50
                            End Select
                        End If

                    End If

                    If Main.lstFields.Item(LidText).FontName = "Label4" Then 'will product a combined barcode label on one 2 x 4 sticker
                        'Label 4 Barcode Positions Label 13 -> Label 


                        CurrentObject = acollection.Item("BarCodePix10")
                        Dim PicObject10 As CrystalDecisions.CrystalReports.Engine.PictureObject
                        PicObject10 = acollection.Item("Picture10")
                        ' Label4 has no laser branch, so the same Rotate1 placement applies on
                        ' every printer type.
                        Select Case Rotate1

                            Case 0
                                CurrentObject.Top = ((Main.lstFields.Item(LidText).Top - Label4Top) * 15) + PicObject10.Top
                                CurrentObject.Left = ((Main.lstFields.Item(LidText).Left - Label4Left) * 15) + PicObject10.Left
                                CurrentObject.Height = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15
                                CurrentObject.Width = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15
                            Case 1

                                ' For Label4, Rotate1 value 1 uses the bottom-up placement that
                                ' other panels use for case 3, not the quarter-turn placement used
                                ' elsewhere for case 1. Rotate1 values 2 and 3 leave BarCodePix10
                                ' unchanged.
                                CurrentObject.Top = PicObject10.Height - ((Main.lstFields.Item(LidText).Right - Label4Top) * 15) + 50 + PicObject10.Top
                                CurrentObject.Left = ((Main.lstFields.Item(LidText).Top - Label4Top) * 15) + PicObject10.Left
                                CurrentObject.Height = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15 - 50
                                CurrentObject.Width = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15 - 50
                            Case 2

                            Case 3

                        End Select
                    End If


                    If Main.lstFields.Item(LidText).FontName = "Log1" Then 'will product a combined barcode label on one 2 x 4 sticker
                        'Label 1 Barcode Positions Label 17 -> Label 22
                        For BarCount = 2 To 5
                            Dim PicObject As CrystalDecisions.CrystalReports.Engine.PictureObject
                            ' When blnFixedLog is False, every pass of this loop targets
                            ' BarCodePix2 relative to Picture1, so the four passes repeat the same
                            ' placement. Only when it is True does each of BarCodePix2 to
                            ' BarCodePix5 get its own Picture2 to Picture5 origin.
                            If blnFixedLog = False Then
                                'added PicObject2 data to effect the BarCode
                                PicObject = acollection.Item("Picture1") 'gives the Top and the Left of the picture
                                CurrentObject = acollection.Item("BarCodePix2") 'assumes 0 rotation
                            Else
                                PicObject = acollection.Item("Picture" & BarCount) 'gives the Top and the Left of the picture
                                CurrentObject = acollection.Item("BarCodePix" & BarCount)
                            End If

                            ' Only Rotate3 values 0 and 1 place Log1 barcodes. Other values leave
                            ' them at zero size.
                            Select Case Rotate3

                                Case 0
                                    ' On the ID 6 layout, Log1 barcodes are measured from the
                                    ' Label1 edges rather than the Log1 edges.
                                    If isLID = True Then 'this code new for A x 2 * 4 = 8 barcodes in two 4 x 2 labels with cuts horizintal
                                        CurrentObject.Top = ((Main.lstFields.Item(LidText).Top - Label1Top) * 15) + PicObject.Top 'puts text in cut notch 4th lid
                                        CurrentObject.Left = ((Main.lstFields.Item(LidText).Left - Label1Left) * 15) + PicObject.Left 'puts text in cut notch 4th lid
                                        CurrentObject.Height = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15
                                        CurrentObject.Width = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15
                                    Else
                                        CurrentObject.Top = ((Main.lstFields.Item(LidText).Top - Log1Top) * 15) + PicObject.Top
                                        CurrentObject.Left = ((Main.lstFields.Item(LidText).Left - Log1Left) * 15) + PicObject.Left
                                        CurrentObject.Height = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15
                                        CurrentObject.Width = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15
                                    End If

                                Case 1

                                    CurrentObject.Top = ((Main.lstFields.Item(LidText).Left - Log1Left) * 15) + PicObject.Top + 50
                                    CurrentObject.Left = ((Log1Bottom - Main.lstFields.Item(LidText).Bottom) * 15) + PicObject.Left + 50
                                    'added 50 to each dimension to add space between so text does not overlap
                                    CurrentObject.Height = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15 - 50
                                    CurrentObject.Width = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15 - 50
                            End Select


                        Next
                    End If

                    If Main.lstFields.Item(LidText).FontName = "Log2" Then 'will product a combined barcode label on one 2 x 4 sticker
                        'Label 1 Barcode Positions Label 23 -> Label 28
                        For BarCount = 6 To 7
                            ' The object picked here is replaced a few lines down in both
                            ' branches, so the If below alone decides which picture is moved. When
                            ' blnFixedLog is False, both passes move BarCodePix6 relative to
                            ' Picture1.
                            CurrentObject = acollection.Item("BarCodePix" & BarCount)
                            Dim PicObject As CrystalDecisions.CrystalReports.Engine.PictureObject
                            If blnFixedLog = False Then
                                'added picture2 info to position
                                PicObject = acollection.Item("Picture1") 'gives the Top and the Left of the picture
                                CurrentObject = acollection.Item("BarCodePix6") 'assumes 0 rotation
                            Else
                                'added picture data to position code
                                PicObject = acollection.Item("Picture" & BarCount) 'gives the Top and the Left of the picture
                                CurrentObject = acollection.Item("BarCodePix" & BarCount)
                            End If

                            ' Only Rotate4 values 0 and 1 place Log2 barcodes. Other values leave
                            ' them at zero size.
                            Select Case Rotate4

                                Case 0 'label has print down
                                    If isLID = True Then 'this code new for A x 2 * 4 = 8 barcodes in two 4 x 2 labels with cuts horizintal
                                        CurrentObject.Top = ((Main.lstFields.Item(LidText).Top - Log2Top) * 15) + PicObject.Top
                                        CurrentObject.Left = ((Main.lstFields.Item(LidText).Left - Log2Left) * 15) + PicObject.Left
                                        CurrentObject.Height = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15
                                        CurrentObject.Width = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15
                                    Else
                                        CurrentObject.Top = ((Main.lstFields.Item(LidText).Top - Log2Top) * 15) + PicObject.Top
                                        CurrentObject.Left = ((Main.lstFields.Item(LidText).Left - Log2Left) * 15) + PicObject.Left
                                        CurrentObject.Height = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15
                                        CurrentObject.Width = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15
                                    End If

                                Case 1 'label has print up code

                                    CurrentObject.Top = ((Main.lstFields.Item(LidText).Left - Log2Left) * 15) + PicObject.Top + 50
                                    CurrentObject.Left = ((Log2Bottom - Main.lstFields.Item(LidText).Bottom) * 15) + PicObject.Left + 50
                                    'added 50 to each dimension to add space between so text does not overlap
                                    CurrentObject.Height = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15 - 50
                                    CurrentObject.Width = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15 - 50

                            End Select

                        Next

                        ' BarCodePix12 and 13 are not in the zero-size loops above. They keep
                        ' their report size until a Log2 barcode or the laser Label2 path moves
                        ' them.
                        For BarCount = 12 To 13
                            CurrentObject = acollection.Item("BarCodePix" & BarCount)
                            Dim PicObject As CrystalDecisions.CrystalReports.Engine.PictureObject
                            If blnFixedLog = False Then
                                'added picture2 info to position
                                PicObject = acollection.Item("Picture1") 'gives the Top and the Left of the picture
                                CurrentObject = acollection.Item("BarCodePix6") 'assumes 0 rotation
                            Else
                                'added picture data to position code
                                PicObject = acollection.Item("Picture" & BarCount) 'gives the Top and the Left of the picture
                                CurrentObject = acollection.Item("BarCodePix" & BarCount)
                            End If

                            Select Case Rotate4

                                'added case when rotation locked
                                Case 0 'label has print down
                                    If isLID = True Then 'this code new for A x 2 * 4 = 8 barcodes in two 4 x 2 labels with cuts horizintal
                                        CurrentObject.Top = ((Main.lstFields.Item(LidText).Top - Log2Top) * 15) + PicObject.Top
                                        CurrentObject.Left = ((Main.lstFields.Item(LidText).Left - Log2Left) * 15) + PicObject.Left
                                        CurrentObject.Height = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15
                                        CurrentObject.Width = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15
                                    Else
                                        CurrentObject.Top = ((Main.lstFields.Item(LidText).Top - Log2Top) * 15) + PicObject.Top
                                        CurrentObject.Left = ((Main.lstFields.Item(LidText).Left - Log2Left) * 15) + PicObject.Left
                                        CurrentObject.Height = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15
                                        CurrentObject.Width = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15
                                    End If

                                Case 1 'label has print up code

                                    CurrentObject.Top = ((Main.lstFields.Item(LidText).Left - Log2Left) * 15) + PicObject.Top + 50
                                    CurrentObject.Left = ((Log2Bottom - Main.lstFields.Item(LidText).Bottom) * 15) + PicObject.Left + 50
                                    'added 50 to each dimension to add space between so text does not overlap
                                    CurrentObject.Height = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15 - 50
                                    CurrentObject.Width = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15 - 50

                            End Select

                        Next
                    End If

                End If
            End If

            ' Function fields are placed whether or not Main.blnPrintBarCode is set. Only barcode
            ' pictures depend on that flag.
            If Main.lstFields.Item(LidText).Type = "Function" Then
                If Main.lstFields.Item(LidText).Data = "fxLID" Then
                    Dim PicObject1 As CrystalDecisions.CrystalReports.Engine.PictureObject 'sets the type of the object collection
                    PicObject1 = acollection.Item("Picture1")
                    Dim Field24 As CrystalDecisions.CrystalReports.Engine.FieldObject
                    Field24 = acollection.Item("fxLID")
                    Select Case Rotate1
                        Case 0
                            ' added labels 1 - 10 top and left position to effect the BarCodePix1 position
                            Field24.Top = ((Main.lstFields.Item(LidText).Top - Label1Top) * 15) + PicObject1.Top
                            Field24.Left = ((Main.lstFields.Item(LidText).Left - Label1Left) * 15) + PicObject1.Left
                            'end of 5 sets of changes code

                            Field24.Height = (Main.lstFields.Item(LidText).Bottom - Main.lstFields.Item(LidText).Top) * 15
                            Field24.Width = (Main.lstFields.Item(LidText).Right - Main.lstFields.Item(LidText).Left) * 15
                        Case 1
                            ' Print-up function fields are shifted 80 up and left and keep their
                            ' report size. Only case 0 resizes fxLID.
                            Field24.Top = ((Main.lstFields.Item(LidText).Left - Label1Left) * 15) + PicObject1.Top - 80 'added so each label is two columns wide which gives more space to the LID & DOD8hr Data
                            Field24.Left = ((Label1Bottom - Main.lstFields.Item(LidText).Bottom) * 15) + PicObject1.Left - 80 'added so each label is two columns wide which gives more space to the LID & DOD8hr Data
                    End Select
                End If
            End If
            If Main.lstFields.Item(LidText).Type = "Function" Then
                If Main.lstFields.Item(LidText).Data = "fxDOD" Then
                    CurrentObject = acollection.Item("Picture1")
                    Dim PicObject1 As CrystalDecisions.CrystalReports.Engine.PictureObject 'sets the type of the object collection
                    PicObject1 = acollection.Item("Picture1")
                    Dim Field25 As CrystalDecisions.CrystalReports.Engine.FieldObject
                    Field25 = acollection.Item("fxDOD1")

                    Select Case Rotate1

                        Case 0
                            'added to make left position like the cap data left position when the cap data and dod8h are in the same position
                            Field25.Top = ((Main.lstFields.Item(LidText).Top - Label1Top) * 15) + PicObject1.Top
                            ' fxDOD1 is only moved, never resized, so its report width must fit
                            ' the data.
                            Field25.Left = ((Main.lstFields.Item(LidText).Left - Label1Left) * 15) + PicObject1.Left


                        Case 1

                            Field25.Top = ((Main.lstFields.Item(LidText).Left - Label1Left) * 15) + PicObject1.Top - 80 'added so each label is two columns wide which gives more space to the LID & DOD8hr Data
                            Field25.Left = ((Label1Bottom - Main.lstFields.Item(LidText).Bottom) * 15) + PicObject1.Left - 80 'added so each label is two columns wide which gives more space to the LID & DOD8hr Data

                    End Select
                End If
            End If
        Next


        'Added to set printer
        PrintReport.PrintOptions.PrinterName = strSelectedPrinter
        ' p is Object, so SourceName is resolved late at run time. This needs Option Strict Off.
        Dim p As Object

        'Catches PaperSource
        Dim printSet As New System.Drawing.Printing.PrinterSettings
        ' PaperSources lists the trays of this printer only, so the name must be set before the
        ' loop below.
        printSet.PrinterName = strSelectedPrinter

        For Each p In printSet.PaperSources
            ' SourceName must match the stored text exactly. With no match, CustomPaperSource
            ' keeps the report's setting. With several matches, the last one wins.
            If p.SourceName = strPaperSource Then
                PrintReport.PrintOptions.CustomPaperSource = p
            End If
        Next p


        ' strSize holds the paper name frmPrint saved; the printer's paper of that name gives the
        ' number of the PaperSize member. With no match the report keeps its own paper size.
        For Each p In printSet.PaperSizes
            If p.PaperName = strSize Then
                PrintReport.PrintOptions.PaperSize = p.RawKind
            End If
        Next p


        If blnDoPrint = True Then
            ' This prints one uncollated copy of pages 1 to 1000; pages past 1000 are not sent.
            ' Printing happens during Load, before the preview is seen.
            PrintReport.PrintToPrinter(1, False, 1, 1000)
            ' Items are cleared before closing so the printed entries are not kept by PrintList.
            Dim z As Short 'used in empty list
            For z = 0 To PrintList.Count - 1
                PrintList.Item(z) = Nothing 'empty list
            Next z
            ' Closing raises FormClosing, which clears PrintList again and disposes the form.
            Me.Close()
        End If

    End Sub

End Class
