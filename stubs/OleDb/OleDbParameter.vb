' Stand-in for the Jet OLE DB provider's parameters (see OleDbConnection.vb): OleDbParameter,
' OleDbParameterCollection and OleDbType. Values are bound by position; names are kept but unused,
' as in OleDb.
Imports System.Collections
Imports System.Collections.Generic

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Date] = 7
    End Enum

    Public Class OleDbParameter

        Public Property ParameterName As String
        Public Property Value As Object
        Public Property OleDbType As OleDbType

        ''' <summary>
        ''' The value as SQLite stores it: dates in the one text form the SQL literals use
        ''' (yyyy-MM-dd HH:mm:ss), Yes/No as 1/0, whole Decimals as integers. Nothing fails as in
        ''' OleDb ("no default value").
        ''' </summary>
        Friend Function SqliteValue() As Object
            If Value Is Nothing Then
                Throw New InvalidOperationException("Parameter " & ParameterName & " has no default value.")
            End If
            If TypeOf Value Is DateTime Then Return JetSql.DateText(CType(Value, DateTime))
            If TypeOf Value Is Boolean Then Return If(CBool(Value), 1L, 0L)
            If TypeOf Value Is Decimal Then
                Dim number As Decimal = CDec(Value)
                If Decimal.Truncate(number) = number Then Return Decimal.ToInt64(number)
                Return Decimal.ToDouble(number)
            End If
            Return Value
        End Function

    End Class

    Public Class OleDbParameterCollection
        Implements IEnumerable

        Private ReadOnly list As New List(Of OleDbParameter)

        Public ReadOnly Property Count As Integer
            Get
                Return list.Count
            End Get
        End Property

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Dim parameter As New OleDbParameter With {.ParameterName = parameterName, .Value = value}
            list.Add(parameter)
            Return parameter
        End Function

        Public Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType) As OleDbParameter
            Dim parameter As New OleDbParameter With {.ParameterName = parameterName, .OleDbType = oleDbType}
            list.Add(parameter)
            Return parameter
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return list.GetEnumerator()
        End Function

    End Class

End Namespace
