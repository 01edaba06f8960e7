' Stand-in for ADODB: a connection to an Access file (an SQLite file, see AccessSql), commands,
' and read-only recordsets whose fields carry ADO's type codes for the columns' declared types.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace ADODB
    Public Enum CursorTypeEnum
        adOpenUnspecified = -1
        adOpenForwardOnly = 0
        adOpenKeyset = 1
        adOpenDynamic = 2
        adOpenStatic = 3
    End Enum

    Public Enum LockTypeEnum
        adLockUnspecified = -1
        adLockReadOnly = 1
        adLockPessimistic = 2
        adLockOptimistic = 3
        adLockBatchOptimistic = 4
    End Enum

    Public Enum DataTypeEnum
        adEmpty = 0
        adSmallInt = 2
        adInteger = 3
        adSingle = 4
        adDouble = 5
        adCurrency = 6
        adDate = 7
        adBoolean = 11
        adVariant = 12
        adUnsignedTinyInt = 17
        adBigInt = 20
        adVarWChar = 202
        adLongVarWChar = 203
    End Enum

    Public Class Connection
        Friend SqlConnection As SqliteConnection

        Public Property ConnectionString As String

        ''' <summary>Opens the file named by the connection string's Data Source.</summary>
        Public Sub Open(Optional ByVal ConnectionString As String = "", Optional ByVal UserID As String = "", Optional ByVal Password As String = "", Optional ByVal Options As Integer = -1)
            If ConnectionString <> "" Then Me.ConnectionString = ConnectionString
            Dim m As Match = Regex.Match(Me.ConnectionString, "Data Source\s*=\s*([^;]+)", RegexOptions.IgnoreCase)
            If Not m.Success Then Throw New ArgumentException("No Data Source in the connection string.")
            SqlConnection = AccessSql.Open(m.Groups(1).Value.Trim())
        End Sub

        Public Sub Close()
            If SqlConnection IsNot Nothing Then SqlConnection.Close()
        End Sub
    End Class

    Public Class Command
        Public Property ActiveConnection As Connection
        Public Property CommandText As String
    End Class

    Public Class Field
        Public ReadOnly Property Name As String
        Public ReadOnly Property Type As DataTypeEnum
        Public ReadOnly Property Value As Object

        Friend Sub New(ByVal name As String, ByVal type As DataTypeEnum, ByVal value As Object)
            Me.Name = name
            Me.Type = type
            Me.Value = value
        End Sub
    End Class

    Public Class Recordset
        Private mResult As AccessSql.Result
        Private mPosition As Integer

        ''' <summary>Source is a Command or an SQL text; ActiveConnection a Connection or a connection string.</summary>
        Public Sub Open(Optional ByVal Source As Object = Nothing, Optional ByVal ActiveConnection As Object = Nothing, Optional ByVal CursorType As CursorTypeEnum = CursorTypeEnum.adOpenUnspecified, Optional ByVal LockType As LockTypeEnum = LockTypeEnum.adLockUnspecified, Optional ByVal Options As Integer = -1)
            Dim sql As String
            If TypeOf Source Is Command Then
                sql = DirectCast(Source, Command).CommandText
                If ActiveConnection Is Nothing Then ActiveConnection = DirectCast(Source, Command).ActiveConnection
            Else
                sql = CStr(Source)
            End If
            If TypeOf ActiveConnection Is String Then
                Dim connection As New Connection
                connection.Open(CStr(ActiveConnection))
                ActiveConnection = connection
            End If
            If ActiveConnection Is Nothing Then Throw New InvalidOperationException("The connection cannot be used to perform this operation.")
            mResult = AccessSql.Query(DirectCast(ActiveConnection, Connection).SqlConnection, AccessSql.Translate(sql, False))
            mPosition = 0
        End Sub

        Public ReadOnly Property EOF As Boolean
            Get
                Return mPosition >= mResult.Rows.Count
            End Get
        End Property

        Public Sub MoveNext()
            ' Moving past the last row here only keeps counting, unlike ADO, which raises an error
            ' when EOF is already true.
            mPosition += 1
        End Sub

        Public ReadOnly Property Fields As StandInItems(Of Field)
            Get
                ' At EOF each field's Value is Nothing in this stub, while ADO raises an error on
                ' reading a field with no current record.
                Return New StandInItems(Of Field)(0, Function(f) f.Name, mResult.Names.Select(Function(n, i) New Field(n, AdoType(mResult.Types(i)), If(EOF, Nothing, mResult.Rows(mPosition)(i)))).ToList())
            End Get
        End Property

        ''' <summary>ADO's type code for an Access column type.</summary>
        Private Shared Function AdoType(ByVal declared As String) As DataTypeEnum
            Select Case Regex.Replace(If(declared, ""), "\(.*", "").Trim().ToUpperInvariant()
                Case "TEXT", "VARCHAR", "CHAR", "NVARCHAR", "STRING" : Return DataTypeEnum.adVarWChar
                Case "LONGTEXT", "MEMO", "NOTE" : Return DataTypeEnum.adLongVarWChar
                Case "INTEGER", "INT", "LONG", "COUNTER", "AUTOINCREMENT" : Return DataTypeEnum.adInteger
                Case "SMALLINT", "SHORT" : Return DataTypeEnum.adSmallInt
                Case "BYTE", "TINYINT" : Return DataTypeEnum.adUnsignedTinyInt
                Case "DOUBLE", "FLOAT", "REAL", "NUMBER" : Return DataTypeEnum.adDouble
                Case "SINGLE" : Return DataTypeEnum.adSingle
                Case "CURRENCY", "MONEY" : Return DataTypeEnum.adCurrency
                Case "DATE", "DATETIME", "TIME" : Return DataTypeEnum.adDate
                Case "BIT", "BOOLEAN", "YESNO", "LOGICAL" : Return DataTypeEnum.adBoolean
                Case Else : Return DataTypeEnum.adVariant
            End Select
        End Function

        Public Sub Close()
            If mResult Is Nothing Then Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
            mResult = Nothing
        End Sub
    End Class
End Namespace
