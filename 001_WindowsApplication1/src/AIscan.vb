''' <summary>
''' One element read from a scanned bar code in frmLookup: the value, the name it is listed under,
''' whether it is searched for, and the field it fills (Target 1-6 txtLine1-6, 7 dtpExpDate,
''' 8 dtpExpTime, 9-13 txtLine9-13, 14 dtpMfgExp, 15 cboLine15, 0 none).
''' </summary>
Public Class AIscan

    Public ReadOnly Property AIData As String
    Public ReadOnly Property AIField As String
    Public ReadOnly Property Scan As Boolean
    Public ReadOnly Property Target As Short

    Public Sub New(ByVal AIData As String, ByVal AIField As String, ByVal Scan As Boolean, ByVal Target As Short)
        Me.AIData = AIData
        Me.AIField = AIField
        Me.Scan = Scan
        Me.Target = Target
    End Sub

End Class
