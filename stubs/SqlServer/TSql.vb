' Part of the SQL Server stand-in: turns the T-SQL that the pages send into SQLite's dialect,
' changing only what SQLite lacks.
Module TSql

    ' String literals and comments: kept as they are.
    Private Const Literal As String = "('(?:[^']|'')*'|--[^\n]*)"

    ''' <summary>Splits a batch at the semicolons that stand outside string literals.</summary>
    Function Statements(batch As String) As IEnumerable(Of String)
        Dim result As New List(Of String)
        Dim current As New StringBuilder
        Dim parts = Regex.Split(batch, Literal)
        For i = 0 To parts.Length - 1
            If i Mod 2 = 1 Then
                current.Append(parts(i))
                Continue For
            End If
            Dim pieces = parts(i).Split(";"c)
            For j = 0 To pieces.Length - 1
                If j > 0 Then
                    result.Add(current.ToString())
                    current.Clear()
                End If
                current.Append(pieces(j))
            Next
        Next
        result.Add(current.ToString())
        Return result.Where(Function(s) s.Trim() <> "")
    End Function

    ''' <summary>
    ''' Three-part names lose their database and schema, GetDate() and ISNULL become their SQLite
    ''' forms, TOP n becomes LIMIT n, and text columns of a new table compare without case, as
    ''' under SQL Server's default collation, and hold no more than their declared length. String
    ''' literals are left as they are.
    ''' </summary>
    Function Translate(statement As String) As String
        Dim top As String = Nothing
        Dim createTable As Boolean = Regex.IsMatch(statement, "^\s*create\s+table\b", RegexOptions.IgnoreCase)
        Dim parts = Regex.Split(statement, Literal)
        For i = 0 To parts.Length - 1 Step 2
            Dim part = parts(i)
            part = Regex.Replace(part, "\b\w+\.dbo\.|\bdbo\.", "", RegexOptions.IgnoreCase)
            part = Regex.Replace(part, "\bGetDate\s*\(\s*\)", "datetime('now','localtime')", RegexOptions.IgnoreCase)
            part = Regex.Replace(part, "\bisnull\s*\(", "ifnull(", RegexOptions.IgnoreCase)
            part = Regex.Replace(part, "\bselect(\s+distinct)?\s+top\s+(\d+)\b",
                                 Function(m)
                                     top = m.Groups(2).Value
                                     Return "select" & m.Groups(1).Value
                                 End Function, RegexOptions.IgnoreCase)
            If createTable Then
                ' A value longer than its column fails, as SQL Server's "would be truncated" does.
                part = Regex.Replace(part, "\b(\w+)\s+n?(var)?char\s*\(\s*(\d+)\s*\)", "$0 CHECK (length($1) <= $3)", RegexOptions.IgnoreCase)
                part = Regex.Replace(part, "\bn?(var)?char\b(\s*\([^)]*\))?|\bn?text\b", "$0 COLLATE NOCASE", RegexOptions.IgnoreCase)
            End If
            parts(i) = part
        Next
        Dim result = String.Concat(parts).Trim()
        If top IsNot Nothing Then result &= " LIMIT " & top
        Return result
    End Function

End Module
