' Stand-in for System.Data.OracleClient (the Oracle server and its .NET client). Commands go to the
' SQLite file that the connection string's Data Source names, through Mono.Data.Sqlite. Oracle's NVL,
' DECODE and (+) outer joins are rewritten into SQLite's forms first; numbers come back as Decimal,
' as Oracle's client gives them.
Namespace System.Data.OracleClient

    Public Class OracleConnection

        Public Property ConnectionString As String
        Friend mcnnSqlite As Mono.Data.Sqlite.SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal strConnect As String)
            ConnectionString = strConnect
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                If mcnnSqlite Is Nothing Then Return ConnectionState.Closed
                Return mcnnSqlite.State
            End Get
        End Property

        ''' <summary>Opens the SQLite file named by Data Source; a missing file fails as an unknown server would.</summary>
        Public Sub Open()
            ' Calling Open again on an open connection replaces mcnnSqlite with a new SQLite
            ' connection. System.Data.OracleClient throws InvalidOperationException when the
            ' connection is already open.
            Dim csb As New System.Data.Common.DbConnectionStringBuilder
            csb.ConnectionString = ConnectionString
            ' Native SQLite does not see MONO_IOMAP, so the backslashes are turned here.
            Dim strFile As String = csb("Data Source").ToString.Replace("\"c, Path.DirectorySeparatorChar)
            mcnnSqlite = New Mono.Data.Sqlite.SqliteConnection("Data Source=" & strFile & ";FailIfMissing=True")
            mcnnSqlite.Open()
        End Sub

        Public Sub Close()
            If mcnnSqlite IsNot Nothing Then mcnnSqlite.Close()
        End Sub
    End Class

    Public Class OracleParameter
        Public Property ParameterName As String
        Public Property Value As Object

        Public Sub New(ByVal strName As String, ByVal objValue As Object)
            ParameterName = strName
            Value = objValue
        End Sub
    End Class

    Public Class OracleParameterCollection
        Inherits List(Of OracleParameter)
    End Class

    Public Class OracleCommand
        Implements IDisposable

        Public Property CommandText As String
        Public Property Connection As OracleConnection
        Public ReadOnly Property Parameters As New OracleParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal strSQL As String, ByVal cnn As OracleConnection)
            CommandText = strSQL
            Connection = cnn
        End Sub

        Public Function ExecuteReader() As OracleDataReader
            Return New OracleDataReader(fncSqlite().ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd As Mono.Data.Sqlite.SqliteCommand = fncSqlite()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>
        ''' Dispose does nothing in this stub, and the SqliteCommand that ExecuteReader builds is
        ''' not released with it. System.Data.OracleClient's command releases its resources on
        ''' Dispose.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        Private Function fncSqlite() As Mono.Data.Sqlite.SqliteCommand
            Dim cmd As New Mono.Data.Sqlite.SqliteCommand(fncToSQLite(CommandText), Connection.mcnnSqlite)
            For Each prm As OracleParameter In Parameters
                cmd.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter(":" & prm.ParameterName.TrimStart(":"c), prm.Value))
            Next
            Return cmd
        End Function

        ''' <summary>NVL(a,b) → IFNULL(a,b); DECODE(x,a,b,...,d) → CASE WHEN x = a THEN b ... ELSE d END; (+) → LEFT JOIN.</summary>
        Friend Shared Function fncToSQLite(ByVal strSQL As String) As String
            strSQL = Regex.Replace(strSQL, "\bNVL\s*\(", "IFNULL(", RegexOptions.IgnoreCase)
            Dim m As Match = Regex.Match(strSQL, "\bDECODE\s*\(", RegexOptions.IgnoreCase Or RegexOptions.RightToLeft)
            ' The last DECODE holds no other, so inner ones are turned first.
            Do While m.Success
                Dim intEnd As Integer
                Dim lstArg As List(Of String) = fncArgs(strSQL, m.Index + m.Length, intEnd)
                Dim strCase As String = "CASE"
                For i As Integer = 1 To lstArg.Count - 2 Step 2
                    ' Each pair becomes a WHEN with "=", so a search value of NULL never matches a
                    ' null x here. Oracle's DECODE treats two nulls as equal and takes that
                    ' branch.
                    strCase &= " WHEN " & lstArg(0) & " = " & lstArg(i) & " THEN " & lstArg(i + 1)
                Next
                If lstArg.Count Mod 2 = 0 Then strCase &= " ELSE " & lstArg(lstArg.Count - 1)
                strSQL = strSQL.Substring(0, m.Index) & strCase & " END" & strSQL.Substring(intEnd + 1)
                m = Regex.Match(strSQL, "\bDECODE\s*\(", RegexOptions.IgnoreCase Or RegexOptions.RightToLeft)
            Loop
            If strSQL.Contains("(+)") Then strSQL = fncOuterJoin(strSQL)
            Return strSQL
        End Function

        ''' <summary>The comma-separated arguments from intStart to the closing parenthesis (its index in intEnd).</summary>
        Private Shared Function fncArgs(ByVal strSQL As String, ByVal intStart As Integer, ByRef intEnd As Integer) As List(Of String)
            Dim lstArg As New List(Of String)
            Dim intDepth As Integer = 0
            Dim blnQuote As Boolean = False
            intEnd = intStart
            Do
                Dim c As Char = strSQL(intEnd)
                If c = "'"c Then blnQuote = Not blnQuote
                If Not blnQuote AndAlso intDepth = 0 AndAlso (c = ","c OrElse c = ")"c) Then
                    lstArg.Add(strSQL.Substring(intStart, intEnd - intStart).Trim)
                    intStart = intEnd + 1
                    If c = ")"c Then Return lstArg
                ElseIf Not blnQuote AndAlso c = "("c Then
                    intDepth += 1
                ElseIf Not blnQuote AndAlso c = ")"c Then
                    intDepth -= 1
                End If
                intEnd += 1
            Loop
        End Function

        ''' <summary>
        ''' FROM A, B ... WHERE x and A.X = B.Y(+) and 0 = B.Z(+) → FROM A LEFT JOIN B ON (A.X = B.Y and 0 = B.Z) ...
        ''' WHERE x: each table's (+) conditions become its ON clause, in the order of the FROM list.
        ''' </summary>
        Private Shared Function fncOuterJoin(ByVal strSQL As String) As String
            Dim m As Match = Regex.Match(strSQL, "^(?<head>.*?)\bFROM\b(?<from>.*?)\bWHERE\b(?<where>.*?)(?<tail>\b(ORDER|GROUP)\s+BY\b.*)?$",
                                         RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            Dim dicOn As New Dictionary(Of String, List(Of String))(StringComparer.OrdinalIgnoreCase)
            Dim lstWhere As New List(Of String)
            ' The "and" of BETWEEN x and y joins no conditions.
            For Each strCond As String In Regex.Split(m.Groups("where").Value, "(?<!\bBETWEEN\s+\S+\s*)\s+and\s+", RegexOptions.IgnoreCase)
                Dim mOuter As Match = Regex.Match(strCond, "(\w+)\.\w+\s*\(\+\)")
                If mOuter.Success Then
                    Dim strAlias As String = mOuter.Groups(1).Value
                    If Not dicOn.ContainsKey(strAlias) Then dicOn(strAlias) = New List(Of String)
                    dicOn(strAlias).Add(strCond.Replace("(+)", "").Trim)
                ElseIf strCond.Trim <> "" Then
                    lstWhere.Add(strCond.Trim)
                End If
            Next
            Dim strFrom As String = ""
            Dim strJoin As String = ""
            For Each strTable As String In m.Groups("from").Value.Split(","c)
                strTable = strTable.Trim
                Dim strAlias As String = Regex.Match(strTable, "\w+$").Value
                If dicOn.ContainsKey(strAlias) Then
                    strJoin &= " LEFT JOIN " & strTable & " ON (" & String.Join(" and ", dicOn(strAlias)) & ")"
                Else
                    strFrom &= If(strFrom = "", "", ", ") & strTable
                End If
            Next
            Dim strWhere As String = If(lstWhere.Count = 0, "", " WHERE " & String.Join(" and ", lstWhere))
            Return m.Groups("head").Value & "FROM " & strFrom & strJoin & strWhere & " " & m.Groups("tail").Value
        End Function
    End Class

    ''' <summary>Hands on SQLite's reader; numbers as Decimal. No schema table, so DataTable.Load takes names and types from the fields.</summary>
    Public Class OracleDataReader
        Inherits System.Data.Common.DbDataReader

        Private ReadOnly mdr As Mono.Data.Sqlite.SqliteDataReader

        Friend Sub New(ByVal dr As Mono.Data.Sqlite.SqliteDataReader)
            mdr = dr
        End Sub

        Private Shared Function fncIsNumber(ByVal typ As Type) As Boolean
            Return typ Is GetType(Long) OrElse typ Is GetType(Integer) OrElse typ Is GetType(Short) OrElse
                   typ Is GetType(Double) OrElse typ Is GetType(Single) OrElse typ Is GetType(Decimal)
        End Function

        Public Overrides Function GetValue(ByVal i As Integer) As Object
            Dim obj As Object = mdr.GetValue(i)
            If obj IsNot DBNull.Value AndAlso fncIsNumber(obj.GetType) Then Return Convert.ToDecimal(obj)
            Return obj
        End Function

        Public Overrides Function GetFieldType(ByVal i As Integer) As Type
            Dim typ As Type = mdr.GetFieldType(i)
            Return If(fncIsNumber(typ), GetType(Decimal), typ)
        End Function

        Public Overrides Function GetValues(ByVal values() As Object) As Integer
            Dim n As Integer = Math.Min(values.Length, FieldCount)
            For i As Integer = 0 To n - 1
                values(i) = GetValue(i)
            Next
            Return n
        End Function

        Default Public Overrides ReadOnly Property Item(ByVal i As Integer) As Object
            Get
                Return GetValue(i)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        ''' <summary>
        ''' No schema table is given in this stub, so callers that read column metadata from it get
        ''' Nothing. System.Data.OracleClient returns a DataTable that describes each column.
        ''' </summary>
        Public Overrides Function GetSchemaTable() As DataTable
            Return Nothing
        End Function

        Public Overrides Function GetDecimal(ByVal i As Integer) As Decimal
            Return Convert.ToDecimal(mdr.GetValue(i))
        End Function

        Public Overrides Function Read() As Boolean
            Return mdr.Read()
        End Function

        Public Overrides Sub Close()
            mdr.Close()
        End Sub

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return mdr.IsClosed
            End Get
        End Property

        Public Overrides Function NextResult() As Boolean
            Return mdr.NextResult()
        End Function

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return mdr.FieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return mdr.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return mdr.Depth
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return mdr.RecordsAffected
            End Get
        End Property

        Public Overrides Function GetName(ByVal i As Integer) As String
            Return mdr.GetName(i)
        End Function

        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            Return mdr.GetOrdinal(name)
        End Function

        Public Overrides Function GetDataTypeName(ByVal i As Integer) As String
            Return mdr.GetDataTypeName(i)
        End Function

        Public Overrides Function IsDBNull(ByVal i As Integer) As Boolean
            Return mdr.IsDBNull(i)
        End Function

        Public Overrides Function GetString(ByVal i As Integer) As String
            Return mdr.GetString(i)
        End Function

        Public Overrides Function GetBoolean(ByVal i As Integer) As Boolean
            Return mdr.GetBoolean(i)
        End Function

        Public Overrides Function GetByte(ByVal i As Integer) As Byte
            Return mdr.GetByte(i)
        End Function

        Public Overrides Function GetBytes(ByVal i As Integer, ByVal dataOffset As Long, ByVal buffer() As Byte, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return mdr.GetBytes(i, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChar(ByVal i As Integer) As Char
            Return mdr.GetChar(i)
        End Function

        Public Overrides Function GetChars(ByVal i As Integer, ByVal dataOffset As Long, ByVal buffer() As Char, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return mdr.GetChars(i, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetDateTime(ByVal i As Integer) As Date
            Return mdr.GetDateTime(i)
        End Function

        Public Overrides Function GetDouble(ByVal i As Integer) As Double
            Return mdr.GetDouble(i)
        End Function

        Public Overrides Function GetFloat(ByVal i As Integer) As Single
            Return mdr.GetFloat(i)
        End Function

        Public Overrides Function GetGuid(ByVal i As Integer) As Guid
            Return mdr.GetGuid(i)
        End Function

        Public Overrides Function GetInt16(ByVal i As Integer) As Short
            Return mdr.GetInt16(i)
        End Function

        Public Overrides Function GetInt32(ByVal i As Integer) As Integer
            Return mdr.GetInt32(i)
        End Function

        Public Overrides Function GetInt64(ByVal i As Integer) As Long
            Return mdr.GetInt64(i)
        End Function

        Public Overrides Function GetEnumerator() As System.Collections.IEnumerator
            Return New System.Data.Common.DbEnumerator(Me)
        End Function
    End Class

End Namespace
