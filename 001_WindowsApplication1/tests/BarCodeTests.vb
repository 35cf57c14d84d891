Imports AxTBARCODE5Lib
Imports TBARCODE5Lib
Imports ZXing

''' <summary>
''' The barcode control as MakeBarCode (Main.12.vb:199-305) drives it: the image SaveImage writes to
''' Temp\BC\ must be a JPEG that decodes back to the data, and data the symbology cannot hold must
''' throw so that MakeBarCode returns False.
''' </summary>
Public Class BarCodeTests
    Implements IDisposable

    Private ReadOnly strPathLocal As String = Path.Combine(Path.GetTempPath(), "bc" & Guid.NewGuid().ToString("N")) & "\"
    Private ReadOnly tBarTest As New AxTBarCode5

    Private Function Render(ByVal intType As tag_BarCType, ByVal strData As String, ByVal xSize As Int16, ByVal ySize As Int16) As String
        tBarTest.LicenseMe("YOUR_LICENSEE_NAME", 3, 1, "YOUR_LICENSE_KEY", 16)
        tBarTest.BarCode = intType
        tBarTest.Orientation = tag_Degree.deg0
        tBarTest.PrintDataText = False
        tBarTest.Text = strData
        tBarTest.SaveImage(strPathLocal & "Temp\BC\" & "42Label1.jpg", tag_ImageType.eIMJpg, xSize, ySize, 203, 203)
        Return strPathLocal.Replace("\", "/") & "Temp/BC/42Label1.jpg"
    End Function

    Private Shared Function Decode(ByVal strFile As String) As Result
        Dim bytes As Byte() = File.ReadAllBytes(strFile)
        Assert.True(bytes(0) = &HFF AndAlso bytes(1) = &HD8, "not a JPEG")
        Using ms As New MemoryStream(bytes), bmp As New Bitmap(ms)
            Dim reader As New BarcodeReader
            reader.Options.TryHarder = True
            Return reader.Decode(bmp)
        End Using
    End Function

    <Fact>
    Public Sub SaveImageWritesJpegThatDecodesToTheData()
        ' BarCodeChange passes CountModules (0 on the first call), 50 and 203 dpi.
        Assert.Equal(0, tBarTest.CountModules)
        Dim result As Result = Decode(Render(tag_BarCType.eBC_Code128B, "LOT A123-45", tBarTest.CountModules, 50))
        Assert.NotNull(result)
        Assert.Equal(BarcodeFormat.CODE_128, result.BarcodeFormat)
        Assert.Equal("LOT A123-45", result.Text)
        Assert.True(tBarTest.CountModules > 0)

        ' Data Matrix is forced to 192 x 192.
        result = Decode(Render(tag_BarCType.eBC_DataMatrix, "00093-0058-01 EXP 2026-01", 192, 192))
        Assert.NotNull(result)
        Assert.Equal(BarcodeFormat.DATA_MATRIX, result.BarcodeFormat)
        Assert.Equal("00093-0058-01 EXP 2026-01", result.Text)
    End Sub

    <Fact>
    Public Sub InvalidEan13DataThrows()
        Assert.ThrowsAny(Of Exception)(Sub() Render(tag_BarCType.eBC_EAN13, "ABCDEFGHIJKL", 0, 50))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tBarTest.Dispose()
        If Directory.Exists(strPathLocal.Replace("\", "/")) Then Directory.Delete(strPathLocal.Replace("\", "/"), True)
    End Sub
End Class
