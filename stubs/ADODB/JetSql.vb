' Stands in for what Jet did with the program's SQL text and file names: turns Jet SQL and
' Windows paths into what SQLite takes. Used by the ADODB and the OleDb replacements.
Imports System.Data.Common
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace ADODB
    Public NotInheritable Class JetSql

        ''' <summary>Jet SQL to SQLite SQL: "text" literals become 'text', DELETE * FROM becomes
        ''' DELETE FROM, YEAR/MONTH/DAY/HOUR(x) become strftime, a bare [Table] becomes SELECT * FROM it.</summary>
        Public Shared Function Translate(ByVal sql As String) As String
            Dim s As String = sql.Trim()
            If Regex.IsMatch(s, "^(\[[^\]]+\]|`[^`]+`|\w+)$") Then s = "SELECT * FROM " & s
            Dim sb As New StringBuilder
            Dim i As Integer = 0
            While i < s.Length
                Dim c As Char = s(i)
                If c = """"c OrElse c = "'"c Then
                    ' a literal: copied as a single-quoted SQLite literal; a doubled quote is an escaped one
                    Dim text As New StringBuilder
                    i += 1
                    While i < s.Length
                        If s(i) = c Then
                            If i + 1 < s.Length AndAlso s(i + 1) = c Then
                                text.Append(c)
                                i += 2
                                Continue While
                            End If
                            Exit While
                        End If
                        text.Append(s(i))
                        i += 1
                    End While
                    sb.Append("'").Append(text.ToString().Replace("'", "''")).Append("'")
                    i += 1
                ElseIf c = "["c OrElse c = "`"c Then
                    Dim j As Integer = s.IndexOf(If(c = "["c, "]"c, "`"c), i + 1)
                    If j < 0 Then j = s.Length - 1
                    sb.Append(s, i, j - i + 1)
                    i = j + 1
                Else
                    Dim j As Integer = s.IndexOfAny(New Char() {""""c, "'"c, "["c, "`"c}, i)
                    If j < 0 Then j = s.Length
                    sb.Append(TranslateCode(s.Substring(i, j - i)))
                    i = j
                End If
            End While
            Return DateParts(sb.ToString())
        End Function

        Private Shared Function TranslateCode(ByVal code As String) As String
            Return Regex.Replace(code, "\bDELETE\s+\*\s+FROM\b", "DELETE FROM", RegexOptions.IgnoreCase)
        End Function

        Private Shared Function DateParts(ByVal s As String) As String
            Dim m As Match = Regex.Match(s, "\b(YEAR|MONTH|DAY|HOUR)\s*\(", RegexOptions.IgnoreCase)
            While m.Success
                Dim depth As Integer = 1
                Dim j As Integer = m.Index + m.Length
                While j < s.Length AndAlso depth > 0
                    If s(j) = "("c Then depth += 1
                    If s(j) = ")"c Then depth -= 1
                    j += 1
                End While
                Dim inner As String = s.Substring(m.Index + m.Length, j - 1 - m.Index - m.Length)
                Dim fmt As String = Choose(Array.IndexOf(New String() {"YEAR", "MONTH", "DAY", "HOUR"}, m.Groups(1).Value.ToUpperInvariant()) + 1, "%Y", "%m", "%d", "%H")
                Dim repl As String = "CAST(strftime('" & fmt & "', " & inner & ") AS INTEGER)"
                s = s.Substring(0, m.Index) & repl & s.Substring(j)
                m = Regex.Match(s, "\b(YEAR|MONTH|DAY|HOUR)\s*\(", RegexOptions.IgnoreCase)
            End While
            Return s
        End Function

        ''' <summary>The parts of a Jet connection string (or a bare file name) by key, case-insensitively.</summary>
        Public Shared Function ConnectionParts(ByVal connectionString As String) As DbConnectionStringBuilder
            Dim b As New DbConnectionStringBuilder
            If connectionString.Contains("=") Then
                b.ConnectionString = connectionString
            Else
                b("Data Source") = connectionString
            End If
            Return b
        End Function

        ''' <summary>A Jet file name as a path native SQLite opens: |DataDirectory| filled in, \ turned into /.</summary>
        Public Shared Function FilePath(ByVal dataSource As String) As String
            If dataSource.Contains("|DataDirectory|") Then
                Dim dir As String = TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String)
                If String.IsNullOrEmpty(dir) Then dir = AppDomain.CurrentDomain.BaseDirectory
                dataSource = dataSource.Replace("|DataDirectory|", dir.TrimEnd("\"c, "/"c) & "/")
            End If
            Return dataSource.Replace("\", "/")
        End Function

        ''' <summary>Opens the SQLite file a Jet connection string names; a missing file is an error, as in Jet.</summary>
        Public Shared Function OpenDatabase(ByVal connectionString As String) As SqliteConnection
            Dim parts As DbConnectionStringBuilder = ConnectionParts(connectionString)
            Dim path As String = FilePath(CStr(parts("Data Source")))
            If Not File.Exists(path) Then Throw New FileNotFoundException("Could not find file '" & path & "'.", path)
            Dim cn As New SqliteConnection("Data Source=" & path & ";Version=3")
            cn.Open()
            Return cn
        End Function

        ''' <summary>A SQLite command for Jet SQL whose ? markers take the values in order.</summary>
        Public Shared Function NewCommand(ByVal cn As SqliteConnection, ByVal sql As String, ByVal values As IEnumerable) As SqliteCommand
            Dim cmd As New SqliteCommand(Translate(sql), cn)
            If values IsNot Nothing Then
                For Each v As Object In values
                    cmd.Parameters.Add(New SqliteParameter With {.Value = If(v Is Nothing, DBNull.Value, v)})
                Next
            End If
            Return cmd
        End Function
    End Class
End Namespace
