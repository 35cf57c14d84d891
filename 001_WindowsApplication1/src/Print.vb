''' <summary>
''' One data row of a label report (Form1.PrintList, filled by Main.CreateLabelQty). The report binds
''' each of its objects to the property of the same name, so the properties are named after the
''' report objects Form1.ConfigureCrystalReports positions:
''' Picture1, Picture8, Picture9, Picture10 hold the Label1-Label4 panel images of a label, and on
''' paired (flag) rows Picture11, Picture12, Picture5 those of the second label; Picture2 and
''' Picture6 the Log1 and Log2 panels of a fixed-log stock. BarCodePix1, 8, 9, 10 and 11 are the
''' bar codes of the pictures 1, 8, 9, 10 and 11 (on LD5000 rows the five labels), BarCodePix2 and
''' BarCodePix6 the Log1 and Log2 bar codes. fxLID shows the label number and fxDOD1 the date.
''' Values without a report object carry plain names.
''' </summary>
Public Class Print

    ''' <summary>Zero-based position of the row's first label.</summary>
    Public ReadOnly Property Index As Short
    Public ReadOnly Property Picture1 As String
    Public ReadOnly Property Picture8 As String
    Public ReadOnly Property Picture9 As String
    Public ReadOnly Property Picture10 As String
    Public ReadOnly Property Picture11 As String
    Public ReadOnly Property Picture12 As String
    Public ReadOnly Property Picture5 As String
    ''' <summary>Label4 panel of the second label on a paired row.</summary>
    Public ReadOnly Property PairLabel4 As String
    Public ReadOnly Property Picture2 As String
    Public ReadOnly Property Picture6 As String
    ''' <summary>Label ID number (one-based).</summary>
    Public ReadOnly Property fxLID As Short
    Public ReadOnly Property BarCodePix1 As String
    Public ReadOnly Property BarCodePix2 As String
    Public ReadOnly Property BarCodePix6 As String
    Public ReadOnly Property BarCodePix8 As String
    Public ReadOnly Property BarCodePix9 As String
    Public ReadOnly Property BarCodePix10 As String
    Public ReadOnly Property BarCodePix11 As String
    ''' <summary>True when the pattern has an fxLID field and the row is a label.</summary>
    Public ReadOnly Property fxLIDon As Boolean
    Public ReadOnly Property fxLIDFont As String
    Public ReadOnly Property fxLIDFontSize As String
    Public ReadOnly Property fxLIDFontColor As String
    Public ReadOnly Property fxLIDFontStyle As String
    ''' <summary>Date of the row, already formatted.</summary>
    Public ReadOnly Property fxDOD1 As String
    ''' <summary>True when the pattern has an fxDOD field.</summary>
    Public ReadOnly Property fxDODon As Boolean
    Public ReadOnly Property fxDOD1Font As String
    Public ReadOnly Property fxDOD1FontSize As String
    Public ReadOnly Property fxDOD1FontColor As String
    Public ReadOnly Property fxDOD1FontStyle As String

    Public Sub New(ByVal Index As Short, _
                   ByVal Picture1 As String, ByVal Picture8 As String, ByVal Picture9 As String, ByVal Picture10 As String, _
                   ByVal Picture11 As String, ByVal Picture12 As String, ByVal Picture5 As String, ByVal PairLabel4 As String, _
                   ByVal Picture2 As String, ByVal Picture6 As String, _
                   ByVal fxLID As Short, _
                   ByVal BarCodePix1 As String, ByVal BarCodePix2 As String, ByVal BarCodePix6 As String, _
                   ByVal BarCodePix8 As String, ByVal BarCodePix9 As String, ByVal BarCodePix10 As String, ByVal BarCodePix11 As String, _
                   ByVal fxLIDon As Boolean, _
                   ByVal fxLIDFont As String, ByVal fxLIDFontSize As String, ByVal fxLIDFontColor As String, ByVal fxLIDFontStyle As String, _
                   ByVal fxDOD1 As String, _
                   ByVal fxDODon As Boolean, _
                   ByVal fxDOD1Font As String, ByVal fxDOD1FontSize As String, ByVal fxDOD1FontColor As String, ByVal fxDOD1FontStyle As String)
        Me.Index = Index
        Me.Picture1 = Picture1
        Me.Picture8 = Picture8
        Me.Picture9 = Picture9
        Me.Picture10 = Picture10
        Me.Picture11 = Picture11
        Me.Picture12 = Picture12
        Me.Picture5 = Picture5
        Me.PairLabel4 = PairLabel4
        Me.Picture2 = Picture2
        Me.Picture6 = Picture6
        Me.fxLID = fxLID
        Me.BarCodePix1 = BarCodePix1
        Me.BarCodePix2 = BarCodePix2
        Me.BarCodePix6 = BarCodePix6
        Me.BarCodePix8 = BarCodePix8
        Me.BarCodePix9 = BarCodePix9
        Me.BarCodePix10 = BarCodePix10
        Me.BarCodePix11 = BarCodePix11
        Me.fxLIDon = fxLIDon
        Me.fxLIDFont = fxLIDFont
        Me.fxLIDFontSize = fxLIDFontSize
        Me.fxLIDFontColor = fxLIDFontColor
        Me.fxLIDFontStyle = fxLIDFontStyle
        Me.fxDOD1 = fxDOD1
        Me.fxDODon = fxDODon
        Me.fxDOD1Font = fxDOD1Font
        Me.fxDOD1FontSize = fxDOD1FontSize
        Me.fxDOD1FontColor = fxDOD1FontColor
        Me.fxDOD1FontStyle = fxDOD1FontStyle
    End Sub

End Class
