' Stand-in for SQL Server's dialect: the program's given SQL is written for SQL Server, and here it runs on MariaDB.
' clsGeneralMethods.returnSQLDataset and nonquerySQL pass each statement through ToMariaDB, which rewrites only
' what MariaDB reads differently, outside string literals unless noted:
'   CONVERT(DATETIME, '...', 102)      -> CAST('...' AS DATETIME)
'   [bracketed name]                   -> `bracketed name` (trailing blanks dropped, as SQL Server ignores them)
'   [db].[dbo]. and dbo. prefixes      -> removed
'   Condition (an alias the SQL uses)  -> `Condition`: a reserved word in MariaDB, not in SQL Server
'   a backslash inside a '...' literal -> doubled (SQL Server reads it as itself, MariaDB as an escape), and
'                                         doubled again in a LIKE pattern, where MariaDB escapes with it too
' N'...' literals are left as they are: MariaDB reads them too.
Imports System.Text
Imports System.Text.RegularExpressions

Public NotInheritable Class SqlTranslate

    Private Shared ReadOnly rxLiteral As New Regex("'(?:[^']|'')*'")
    Private Shared ReadOnly rxConvert As New Regex("CONVERT\s*\(\s*DATETIME\s*,\s*(N?'(?:[^']|'')*')\s*,\s*\d+\s*\)", RegexOptions.IgnoreCase)
    Private Shared ReadOnly rxBracket As New Regex("\[([^\]]*)\]")
    Private Shared ReadOnly rxDbo As New Regex("(?<![\w`.])(?:(?:`[^`]*`|\w+)\.)?(?:`dbo`|dbo)\.", RegexOptions.IgnoreCase)
    Private Shared ReadOnly rxLike As New Regex("LIKE\s*N?$", RegexOptions.IgnoreCase)
    Private Shared ReadOnly rxReserved As New Regex("(?<![`\w])Condition(?![`\w])", RegexOptions.IgnoreCase)

    Public Shared Function ToMariaDB(ByVal strSQL As String) As String
        If strSQL Is Nothing Then Return strSQL
        ' A CONVERT counts only where an even number of quotes precede it, i.e. outside any literal.
        strSQL = rxConvert.Replace(strSQL, Function(m As Match)
                                               If strSQL.Substring(0, m.Index).Split("'"c).Length Mod 2 = 0 Then Return m.Value
                                               Return "CAST(" & m.Groups(1).Value & " AS DATETIME)"
                                           End Function)
        Dim sb As New StringBuilder()
        Dim pos As Integer = 0
        For Each m As Match In rxLiteral.Matches(strSQL)
            Dim strCode As String = Code(strSQL.Substring(pos, m.Index - pos))
            sb.Append(strCode)
            sb.Append(m.Value.Replace("\", If(rxLike.IsMatch(strCode), "\\\\", "\\")))
            pos = m.Index + m.Length
        Next
        sb.Append(Code(strSQL.Substring(pos)))
        Return sb.ToString()
    End Function

    Private Shared Function Code(ByVal strPart As String) As String
        strPart = rxBracket.Replace(strPart, Function(m As Match) "`" & m.Groups(1).Value.TrimEnd() & "`")
        strPart = rxDbo.Replace(strPart, "")
        Return rxReserved.Replace(strPart, "`$&`")
    End Function

End Class
