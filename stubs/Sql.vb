' Part of the DAO, ADODB and Access stand-ins: the SQLite file behind an Access database, and the
' few places where Access's SQL differs from SQLite's and the add-in's SQL uses it.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Friend Class AccessSql
    ''' <summary>The rows of a query: column names, declared column types and values (NULL as DBNull).</summary>
    Friend Class Result
        Friend Names As New List(Of String)
        Friend Types As New List(Of String)
        Friend Rows As New List(Of Object())
    End Class

    ''' <summary>Opens the file as SQLite; a missing file is an error, as in Access.</summary>
    Friend Shared Function Open(ByVal path As String, Optional ByVal create As Boolean = False) As SqliteConnection
        Dim full As String = IO.Path.GetFullPath(path)
        If Not create AndAlso Not IO.File.Exists(full) Then Throw New IO.FileNotFoundException("Could not find file '" & path & "'.", path)
        Dim connection As New SqliteConnection("Data Source=" & full & ";Version=3;FailIfMissing=" & If(create, "False", "True"))
        connection.Open()
        Return connection
    End Function

    ''' <summary>Carries Access SQL over to SQLite: COUNTER is an auto-numbered key, MEMO a long text,
    ''' text columns compare and sort without case, #MM/dd/yyyy# is a date literal, and with
    ''' accessWildcards LIKE patterns take * and ?, and [c] is the plain character c. String
    ''' literals stay as written.</summary>
    Friend Shared Function Translate(ByVal sql As String, Optional ByVal accessWildcards As Boolean = True) As String
        Dim parts As String() = Regex.Split(sql, "('(?:[^']|'')*')")
        For i As Integer = 0 To parts.Length - 1 Step 2
            parts(i) = Regex.Replace(parts(i), "\bCOUNTER\b", "INTEGER PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase)
            parts(i) = Regex.Replace(parts(i), "\bMEMO\b", "LONGTEXT COLLATE NOCASE", RegexOptions.IgnoreCase)
            parts(i) = Regex.Replace(parts(i), "\bTEXT\s*\(\s*\d+\s*\)", "$0 COLLATE NOCASE", RegexOptions.IgnoreCase)
            parts(i) = Regex.Replace(parts(i), "#(\d{1,2})/(\d{1,2})/(\d{4})#",
                                     Function(m) String.Format("'{0:0000}-{1:00}-{2:00} 00:00:00'", CInt(m.Groups(3).Value), CInt(m.Groups(1).Value), CInt(m.Groups(2).Value)))
        Next
        sql = String.Join("", parts)
        If accessWildcards Then
            ' SQLite's own wildcards % and _ are plain characters in Access: they are escaped.
            sql = Regex.Replace(sql, "(\bLIKE\s*)(\(\s*)?'((?:[^']|'')*)'(\s*\))?",
                                Function(m) m.Groups(1).Value & m.Groups(2).Value & "'" & Regex.Replace(m.Groups(3).Value, "\[(.)\]|[\\%_*?]", AddressOf LikeCharacter) & "'" &
                                            m.Groups(4).Value & If(m.Groups(2).Success AndAlso Not m.Groups(4).Success, "", " ESCAPE '\'"), RegexOptions.IgnoreCase)
        End If
        Return sql
    End Function

    ''' <summary>An Access LIKE wildcard or [c] in SQLite's form.</summary>
    Private Shared Function LikeCharacter(ByVal m As Match) As String
        If m.Value = "*" Then Return "%"
        If m.Value = "?" Then Return "_"
        Dim c As String = If(m.Groups(1).Success, m.Groups(1).Value, m.Value)
        Return If("\%_".Contains(c), "\" & c, c)
    End Function

    Friend Shared Function Command(ByVal connection As SqliteConnection, ByVal sql As String, ByVal ParamArray values() As Object) As SqliteCommand
        Dim cmd As New SqliteCommand(sql, connection)
        For i As Integer = 0 To values.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
        Next
        Return cmd
    End Function

    Friend Shared Function Query(ByVal connection As SqliteConnection, ByVal sql As String, ByVal ParamArray values() As Object) As Result
        Dim result As New Result
        Using cmd As SqliteCommand = Command(connection, sql, values), reader As SqliteDataReader = cmd.ExecuteReader()
            For i As Integer = 0 To reader.FieldCount - 1
                result.Names.Add(reader.GetName(i))
                result.Types.Add(reader.GetDataTypeName(i))
            Next
            While reader.Read()
                Dim row(reader.FieldCount - 1) As Object
                reader.GetValues(row)
                result.Rows.Add(row)
            End While
        End Using
        Return result
    End Function

    ''' <summary>The names of the file's tables (type "table") or saved queries (type "view").</summary>
    Friend Shared Function Names(ByVal connection As SqliteConnection, ByVal type As String) As List(Of String)
        Return Query(connection, "SELECT name FROM sqlite_master WHERE type = @p0 AND name NOT LIKE 'sqlite\_%' ESCAPE '\' ORDER BY name", type).Rows.Select(Function(r) CStr(r(0))).ToList()
    End Function

    ''' <summary>The SELECT statement of a saved query, as Access keeps it: lines ending in CR LF,
    ''' the last one in ";".</summary>
    Friend Shared Function ViewSql(ByVal connection As SqliteConnection, ByVal name As String) As String
        Dim rows = Query(connection, "SELECT sql FROM sqlite_master WHERE type = 'view' AND name = @p0", name).Rows
        If rows.Count = 0 Then Throw New ArgumentException("Item not found in this collection: " & name)
        Dim sql As String = Regex.Replace(CStr(rows(0)(0)), "^\s*CREATE\s+VIEW\s+(""[^""]*""|\[[^\]]*\]|`[^`]*`|\S+)\s+AS\s+", "", RegexOptions.IgnoreCase)
        Return Regex.Replace(sql.TrimEnd().TrimEnd(";"c), "\r?\n", vbCrLf) & ";" & vbCrLf
    End Function

    ''' <summary>The table a SELECT reads from (the first name after FROM).</summary>
    Friend Shared Function SourceTable(ByVal sql As String) As String
        Dim m As Match = Regex.Match(sql, "\bFROM\s+(\[[^\]]+\]|\w+)", RegexOptions.IgnoreCase)
        Return If(m.Success, m.Groups(1).Value.Trim("["c, "]"c), Nothing)
    End Function
End Class
