' Part of the stand-in for the Microsoft Jet OLE DB provider: turns the Jet SQL the program sends
' into SQL that SQLite reads the same way, and gives SQLite the Jet functions Int, Str and Now.
' Dates are kept as ISO text (yyyy-MM-dd HH:mm:ss), so they sort, compare and read back as Date.

Namespace Global.System.Data.OleDb

    Friend Module JetSql
        Private Const IsoFormat As String = "yyyy-MM-dd HH:mm:ss"

        Private ReadOnly DeleteStar As New Regex("^\s*DELETE\s+\*\s+FROM\b", RegexOptions.IgnoreCase)
        Private ReadOnly SelectTop As New Regex("^\s*SELECT\s+TOP\s+(\d+)\s+(.*?)\s*;?\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        Private ReadOnly UpdateJoin As New Regex("^\s*UPDATE\s+(\[[^\]]+\]|\w+)\s+((?:INNER|LEFT)\s+JOIN\s+.+?)\s+SET\s+(.+?)(?:\s+WHERE\s+(.+?))?\s*;?\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        Private ReadOnly TextDate As New Regex("^\d{1,2}/\d{1,2}/\d{4}$")

        Function ToSqlite(ByVal sql As String) As String
            sql = Literals(sql)
            sql = DeleteStar.Replace(sql, "DELETE FROM")
            Dim m As Match = SelectTop.Match(sql)
            If m.Success Then sql = "SELECT " & m.Groups(2).Value & " LIMIT " & m.Groups(1).Value
            m = UpdateJoin.Match(sql)
            If m.Success Then
                ' Jet updates through a join; SQLite updates the rows the same join selects.
                Dim target As String = m.Groups(1).Value
                Dim qualifier As New Regex("(\[?" & Regex.Escape(target.Trim("["c, "]"c)) & "\]?)\.", RegexOptions.IgnoreCase)
                sql = "UPDATE " & target & " SET " & qualifier.Replace(m.Groups(3).Value, "") &
                      " WHERE rowid IN (SELECT " & target & ".rowid FROM " & target & " " & m.Groups(2).Value &
                      If(m.Groups(4).Success, " WHERE " & m.Groups(4).Value, "") & ")"
            End If
            Return sql
        End Function

        ' Walks the text once, leaving bracketed names alone: #date# literals and quoted
        ' dd/MM/yyyy text become ISO text, and the & operator becomes ||.
        Private Function Literals(ByVal sql As String) As String
            Dim result As New Text.StringBuilder(sql.Length + 16)
            Dim i As Integer = 0
            Do While i < sql.Length
                Dim c As Char = sql(i)
                Dim close As Integer
                Select Case c
                    Case "'"c
                        close = i + 1
                        Do While close < sql.Length
                            If sql(close) = "'"c Then
                                If close + 1 < sql.Length AndAlso sql(close + 1) = "'"c Then close += 1 Else Exit Do
                            End If
                            close += 1
                        Loop
                        Dim text As String = sql.Substring(i, Math.Min(close, sql.Length - 1) - i + 1)
                        ' Jet turns text written into a date column into a date by the regional settings.
                        If TextDate.IsMatch(text.Trim("'"c)) Then
                            text = "'" & Date.Parse(text.Trim("'"c), Globalization.CultureInfo.CurrentCulture).ToString(IsoFormat) & "'"
                        End If
                        result.Append(text)
                        i = close + 1
                    Case "["c
                        close = sql.IndexOf("]"c, i)
                        If close < 0 Then close = sql.Length - 1
                        result.Append(sql, i, close - i + 1)
                        i = close + 1
                    Case "#"c
                        close = sql.IndexOf("#"c, i + 1)
                        result.Append("'" & JetDate(sql.Substring(i + 1, close - i - 1)).ToString(IsoFormat) & "'")
                        i = close + 1
                    Case "&"c
                        result.Append("||")
                        i += 1
                    Case Else
                        result.Append(c)
                        i += 1
                End Select
            Loop
            Return result.ToString()
        End Function

        ' A Jet date literal is read month first, and day first when month first is impossible.
        Function JetDate(ByVal literal As String) As Date
            Dim parts() As String = literal.Trim().Split(New Char() {" "c}, 2)
            Dim d() As String = parts(0).Split("/"c, "-"c)
            Dim first As Integer = CInt(d(0)), second As Integer = CInt(d(1)), year As Integer = CInt(d(2))
            Dim result As Date = If(first <= 12, New Date(year, first, second), New Date(year, second, first))
            If parts.Length > 1 Then result = result.Add(Date.Parse(parts(1), Globalization.CultureInfo.InvariantCulture).TimeOfDay)
            Return result
        End Function

        <Mono.Data.Sqlite.SqliteFunction(Name:="Int", Arguments:=1, FuncType:=Mono.Data.Sqlite.FunctionType.Scalar)>
        Public Class JetInt
            Inherits Mono.Data.Sqlite.SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                If IsDBNull(args(0)) Then Return DBNull.Value
                Return Math.Floor(Convert.ToDouble(args(0), Globalization.CultureInfo.InvariantCulture))
            End Function
        End Class

        <Mono.Data.Sqlite.SqliteFunction(Name:="Str", Arguments:=1, FuncType:=Mono.Data.Sqlite.FunctionType.Scalar)>
        Public Class JetStr
            Inherits Mono.Data.Sqlite.SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                If IsDBNull(args(0)) Then Return DBNull.Value
                Return Microsoft.VisualBasic.Conversion.Str(args(0))
            End Function
        End Class

        <Mono.Data.Sqlite.SqliteFunction(Name:="Now", Arguments:=0, FuncType:=Mono.Data.Sqlite.FunctionType.Scalar)>
        Public Class JetNow
            Inherits Mono.Data.Sqlite.SqliteFunction
            Public Overrides Function Invoke(ByVal args() As Object) As Object
                Return Date.Now.ToString(IsoFormat)
            End Function
        End Class
    End Module

End Namespace
