' Part of the Jet OLE DB provider stand-in (see OleDbConnection.vb): turns the Jet forms the
' program's SQL uses into SQLite's, leaving quoted text and [bracketed] names as they are.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class JetSql

        Private Shared ReadOnly US As CultureInfo = CultureInfo.GetCultureInfo("en-US")

        ''' <summary>
        ''' #date# literals become 'yyyy-MM-dd HH:mm:ss' text, "DELETE * FROM" loses its "*",
        ''' "UPDATE t SET t.col" loses the "t.", the bare word Index is quoted, and
        ''' "ALTER TABLE ... ALTER COLUMN" (a width change SQLite has no use for) gives Nothing.
        ''' True/False, [names], ? parameters and LIKE '%' need no change.
        ''' </summary>
        Public Shared Function ToSqlite(ByVal sql As String) As String
            Dim text As String = If(sql, "").Trim()
            If Regex.IsMatch(text, "^ALTER\s+TABLE\s+\S+\s+ALTER\s+COLUMN\s", RegexOptions.IgnoreCase) Then Return Nothing
            text = Regex.Replace(text, "^DELETE\s+\*\s+FROM\s", "DELETE FROM ", RegexOptions.IgnoreCase)
            Dim update As Match = Regex.Match(text, "^UPDATE\s+(\w+)\s+SET\s", RegexOptions.IgnoreCase)
            Dim result As New StringBuilder
            Dim i As Integer = 0
            While i < text.Length
                Dim j As Integer
                Select Case text(i)
                    Case "'"c, """"c
                        ' A quoted string (or "name"); a doubled quote stays inside it.
                        j = i + 1
                        While j < text.Length
                            If text(j) = text(i) Then
                                If j + 1 < text.Length AndAlso text(j + 1) = text(i) Then
                                    j += 1
                                Else
                                    Exit While
                                End If
                            End If
                            j += 1
                        End While
                        j = Math.Min(j + 1, text.Length)
                        result.Append(text, i, j - i)
                    Case "["c
                        j = text.IndexOf("]"c, i)
                        j = If(j < 0, text.Length, j + 1)
                        result.Append(text, i, j - i)
                    Case "#"c
                        j = text.IndexOf("#"c, i + 1)
                        If j < 0 Then Throw New InvalidOperationException("Syntax error in date in query expression '" & text.Substring(i) & "'.")
                        result.Append("'").Append(DateText(JetDate(text.Substring(i + 1, j - i - 1)))).Append("'")
                        j += 1
                    Case Else
                        j = text.IndexOfAny(New Char() {"'"c, """"c, "["c, "#"c}, i)
                        If j < 0 Then j = text.Length
                        Dim plain As String = text.Substring(i, j - i)
                        plain = Regex.Replace(plain, "\bIndex\b", """Index""", RegexOptions.IgnoreCase)
                        If update.Success Then
                            plain = Regex.Replace(plain, "\b" & update.Groups(1).Value & "\s*\.\s*", "", RegexOptions.IgnoreCase)
                        End If
                        result.Append(plain)
                End Select
                i = j
            End While
            Return result.ToString()
        End Function

        ''' <summary>
        ''' The one text form dates are stored in, so that they compare as text and read back as
        ''' DateTime.
        ''' </summary>
        Public Shared Function DateText(ByVal value As DateTime) As String
            Return value.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        End Function

        ''' <summary>
        ''' Reads the inside of a #...# literal as Jet does: numbers month first (US), day first
        ''' when that is no date; two-digit years 30-99 are 19xx, 00-29 are 20xx; a date without a
        ''' time is at midnight, a time without a date is on 30 Dec 1899. Other text (month names)
        ''' is read as US, then as the current culture.
        ''' </summary>
        Public Shared Function JetDate(ByVal literal As String) As DateTime
            Dim text As String = literal.Trim()
            Dim time As TimeSpan
            Dim m As Match = Regex.Match(text, "^(\d{1,4})[/.-](\d{1,4})(?:[/.-](\d{1,4}))?(?:\s+(.+))?$")
            If m.Success Then
                Dim day As DateTime
                If NumericDate(m.Groups(1).Value, m.Groups(2).Value, m.Groups(3).Value, day) AndAlso _
                   (Not m.Groups(4).Success OrElse ClockTime(m.Groups(4).Value, time)) Then
                    Return day + time
                End If
            ElseIf ClockTime(text, time) Then
                Return New DateTime(1899, 12, 30) + time
            Else
                Dim parsed As DateTime
                If DateTime.TryParse(text, US, DateTimeStyles.AllowWhiteSpaces, parsed) OrElse _
                   DateTime.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, parsed) Then
                    Return parsed
                End If
            End If
            Throw New InvalidOperationException("Syntax error in date in query expression '#" & literal & "#'.")
        End Function

        Private Shared Function NumericDate(ByVal a As String, ByVal b As String, ByVal c As String, ByRef day As DateTime) As Boolean
            If c = "" Then
                ' Two parts: month/day of this year, day/month, then month/year.
                If b.Length <= 2 AndAlso (MakeDate(DateTime.Today.Year, a, b, day) OrElse MakeDate(DateTime.Today.Year, b, a, day)) Then Return True
                If a.Length >= 3 Then Return MakeDate(FullYear(a), b, "1", day)
                Return MakeDate(FullYear(b), a, "1", day)
            End If
            If a.Length >= 3 Then Return MakeDate(FullYear(a), b, c, day)
            Return MakeDate(FullYear(c), a, b, day) OrElse MakeDate(FullYear(c), b, a, day) OrElse _
                   (c.Length <= 2 AndAlso MakeDate(FullYear(a), b, c, day))
        End Function

        Private Shared Function FullYear(ByVal digits As String) As Integer
            Dim value As Integer = Integer.Parse(digits, CultureInfo.InvariantCulture)
            If digits.Length <= 2 Then value += If(value < 30, 2000, 1900)
            Return value
        End Function

        Private Shared Function MakeDate(ByVal y As Integer, ByVal month As String, ByVal dayOfMonth As String, ByRef day As DateTime) As Boolean
            Dim mo As Integer = Integer.Parse(month, CultureInfo.InvariantCulture)
            Dim d As Integer = Integer.Parse(dayOfMonth, CultureInfo.InvariantCulture)
            If y < 100 OrElse y > 9999 OrElse mo < 1 OrElse mo > 12 OrElse d < 1 OrElse d > DateTime.DaysInMonth(y, mo) Then Return False
            day = New DateTime(y, mo, d)
            Return True
        End Function

        ''' <summary>
        ''' A clock time such as "10:30 AM", "14:05:33" or "12:00:01 AM".
        ''' </summary>
        Private Shared Function ClockTime(ByVal text As String, ByRef time As TimeSpan) As Boolean
            Dim parsed As DateTime
            If Not Regex.IsMatch(text.Trim(), "^\d{1,2}:\d{1,2}(:\d{1,2})?(\s*[AaPp]\.?[Mm]\.?)?$") Then Return False
            If Not DateTime.TryParse(text.Trim(), US, DateTimeStyles.NoCurrentDateDefault, parsed) Then Return False
            time = parsed.TimeOfDay
            Return True
        End Function

    End Class

End Namespace
