' Part of the stand-in for SQL Server Compact 4.0 on SQLite, for this machine: turns the few pieces
' of SQL CE's dialect that the program's SQL uses into SQLite's before a command runs. It is plain
' text replacement, not a parser: string literals are not told apart from the rest of the text.
Namespace System.Data.SqlServerCe

    Friend Module SqlCeDialect

        ' "OFFSET n ROWS FETCH NEXT m ROWS ONLY" is written "LIMIT m OFFSET n" in SQLite.
        Private ReadOnly OffsetFetch As New Regex("\bOFFSET\s+(\S+?)\s+ROWS?\s+FETCH\s+(?:NEXT|FIRST)\s+(\S+?)\s+ROWS?\s+ONLY\b",
                                                  RegexOptions.IgnoreCase)

        ' A text-typed column in CREATE TABLE or ALTER TABLE ... ADD. SQL CE compares text without
        ' regard to case, SQLite's default BINARY collation does not, so these get COLLATE NOCASE.
        Private ReadOnly TableDefinition As New Regex("^\s*(?:CREATE|ALTER)\s+TABLE\b", RegexOptions.IgnoreCase)
        Private ReadOnly TextColumn As New Regex("((?:[(,]|\bADD(?:\s+COLUMN)?)\s*(?:\[[^\]]+\]|""[^""]+""|\w+)\s+)" &
                                                 "(N?VARCHAR|N?CHAR|NTEXT|TEXT)\b(\s*\(\s*(?:\d+|MAX)\s*\))?",
                                                 RegexOptions.IgnoreCase)

        Friend Function ToSqlite(sql As String) As String
            If String.IsNullOrEmpty(sql) Then Return sql
            sql = OffsetFetch.Replace(sql, "LIMIT $2 OFFSET $1")
            If TableDefinition.IsMatch(sql) Then
                sql = TextColumn.Replace(sql, "$1$2$3 COLLATE NOCASE")
            End If
            Return sql
        End Function

    End Module

End Namespace
