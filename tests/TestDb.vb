''' <summary>
''' Shared test helper: a temporary program folder as the program sees it — INI\MT0204.xml (the shipped
''' src\INI settings) and MT0204.db made from the shipped src\DB\schema.sql.
''' </summary>
Public Class TestDb

    ''' <summary>The checkout's root: the first folder above the test assembly holding src\DB\schema.sql.</summary>
    Public Shared Function RepoRoot() As String
        Dim strDir As String = Path.GetDirectoryName(New Uri(GetType(TestDb).Assembly.CodeBase).LocalPath)
        Do Until File.Exists(Path.Combine(strDir, "src", "DB", "schema.sql"))
            strDir = Path.GetDirectoryName(strDir)
        Loop
        Return strDir
    End Function

    ''' <summary>Makes a new program folder (settings + database with the schema and message 15,15) and returns its path.</summary>
    Public Shared Function Create() As String
        Dim strDir As String = Path.Combine(Path.GetTempPath(), "MT0204_" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Path.Combine(strDir, "INI"))
        File.Copy(Path.Combine(RepoRoot(), "src", "INI", "MT0204.xml"), Path.Combine(strDir, "INI", "MT0204.xml"))
        Exec(strDir, File.ReadAllText(Path.Combine(RepoRoot(), "src", "DB", "schema.sql")))
        Return strDir
    End Function

    ''' <summary>Runs SQLite SQL (one or more statements, e.g. INSERTs) on the folder's MT0204.db; returns the rows changed.</summary>
    Public Shared Function Exec(ByVal strDir As String, ByVal strSQL As String) As Integer
        Using cnn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Path.Combine(strDir, "MT0204.db"))
            cnn.Open()
            Using cmd As New Mono.Data.Sqlite.SqliteCommand(strSQL, cnn)
                Return cmd.ExecuteNonQuery()
            End Using
        End Using
    End Function

    ''' <summary>A clsCommDB started on the folder the way frmMT0204 starts it (mstrPGMID "MT0204"; mcnnMate open).</summary>
    Public Shared Function Start(ByVal strDir As String) As clsCommDB.mclsCommDB
        Dim objDB As New clsCommDB.mclsCommDB With {.mstrPATH = strDir, .mstrPGMID = "MT0204"}
        If Not objDB.pfc共通開始(Nothing) Then Throw New InvalidOperationException("pfc共通開始 failed in " & strDir)
        Return objDB
    End Function
End Class
