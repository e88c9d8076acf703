Namespace clsCommDB

    ''' <summary>
    ''' Shared start-up object of a program: its folder and id, the settings of INI\&lt;id&gt;.xml,
    ''' the open database connection, messages and the error log.
    ''' </summary>
    Public Class mclsCommDB

        ''' <summary>The settings values; each is filled from the element of the same name without "Xml".</summary>
        Public Class cls初期設定
            ''' <summary>
            ''' The three-character "Xml" prefix is cut off to find the element name, so a new field
            ''' must keep that prefix and match an element name exactly.
            ''' </summary>
            Public Xml会社 As Integer
            Public Xml店舗 As Integer
            Public Xml名称 As String = ""
            Public Xml端末 As Integer
            Public Xml端末名称 As String = ""
            Public Xml担当者 As Long
            Public Xml複数起動 As Integer
            ''' <summary>
            ''' This is the path to the database file. A relative path is taken under mstrPATH.
            ''' </summary>
            Public Xmlオラクル As String = ""
            Public XmlCSV_READ_PATH As String = ""
            Public XmlCSV_READ_PATHLast As String = ""
            Public XmlCSV_READ_Last As Integer
            Public XmlCSV_WRITE_PATH As String = ""
            Public XmlCSV_WRITE_PATHLast As String = ""
            Public XmlCSV_WRITE_Last As Integer
            Public XmlEXCEL_PATH As String = ""
            Public XmlPDF_PATH As String = ""
            ''' <summary>
            ''' When blank, errors are logged under mstrPATH\LOG.
            ''' </summary>
            Public XmlLOG_PATH As String = ""
            Public XmlLOG As String = ""
            Public Xml端末Level As Integer
            Public Xml担当Level As Integer
            Public XmlメンテMode As Integer
            Public Xml実行チェック As Boolean
            Public XmlSuperPassWord As Integer
            Public XmlPrintNo As Integer
            Public Xml検索 As Integer
            Public Xml処理店舗 As Integer
            Public Xml週開始曜日 As Integer
            Public Xmlプリンター As String = ""
            Public Xml合計検証 As Integer
            Public Xml複数実行 As Integer
            Public Xml履歴実行 As Integer
            Public XmlMATE As Integer
            Public Xml発仕分配 As Integer
            Public Xml伝票変更Pass As Integer
            Public Xml伝票削除Pass As Integer
            Public Xml下代表示 As Integer
        End Class

        ''' <summary>
        ''' mstrPATH and mstrPGMID must be set before pfc共通開始, because they build the settings file
        ''' path.
        ''' </summary>
        Public mstrPATH As String = ""
        Public mstrPGMID As String = ""
        Public Xml初期設定 As New cls初期設定
        ''' <summary>
        ''' Opened by pfc共通開始 and handed to the master reader classes and screens, which use it
        ''' without opening it.
        ''' </summary>
        Public mcnnMate As OracleConnection
        Public mstrMsg_1 As String = ""

        ''' <summary>
        ''' Reads mstrPATH\INI\mstrPGMID.xml and opens mcnnMate on its オラクル entry (the database file,
        ''' relative to mstrPATH unless rooted). False when either cannot be had; objForm is not used.
        ''' </summary>
        Public Function pfc共通開始(ByVal objForm As Object) As Boolean
            Try
                Dim xmlDoc As New XmlDocument
                ' With mstrPATH "C:\App" and mstrPGMID "P100", the file read is
                ' C:\App\INI\P100.xml.
                xmlDoc.LoadXml(File.ReadAllText(mstrPATH & "\INI\" & mstrPGMID & ".xml"))
                For Each fld As Reflection.FieldInfo In GetType(cls初期設定).GetFields()
                    ' Item returns the root's first child element with that name, or Nothing when
                    ' there is none.
                    Dim xmlNode As XmlNode = xmlDoc.DocumentElement.Item(fld.Name.Substring(3))
                    ' A missing or blank element leaves the field at its default (0, "" or False).
                    If xmlNode IsNot Nothing AndAlso xmlNode.InnerText.Trim <> "" Then
                        ' Text that cannot convert to the field type throws into the Catch, so the
                        ' result is False while the fields before it are already filled.
                        fld.SetValue(Xml初期設定, CTypeDynamic(xmlNode.InnerText.Trim, fld.FieldType))
                    End If
                Next
                Dim strDB As String = fncFullPath(Xml初期設定.Xmlオラクル)
                ' A missing database file returns False without trying to connect.
                If Not File.Exists(strDB) Then Return False
                mcnnMate = New OracleConnection("Data Source=" & strDB)
                mcnnMate.Open()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>Fills mstrMsg_1 with message (intNo1, intNo2); False when there is none.</summary>
        Public Function FncGET_MSG(ByVal intNo1 As Integer, ByVal intNo2 As Integer) As Boolean
            Dim cmd As New OracleCommand("SELECT MSG1 FROM MESSAGE WHERE NO1 = :NO1 AND NO2 = :NO2", mcnnMate)
            cmd.Parameters.Add(New OracleParameter("NO1", intNo1))
            cmd.Parameters.Add(New OracleParameter("NO2", intNo2))
            Using dr As OracleDataReader = cmd.ExecuteReader()
                ' When there is no row, mstrMsg_1 keeps whatever text it held before.
                If Not dr.Read() Then Return False
                mstrMsg_1 = dr.Item("MSG1").ToString
            End Using
            Return True
        End Function

        ''' <summary>Appends "yyyy/MM/dd HH:mm:ss id text [error]" to LOG_PATH\&lt;id&gt;_ERR.log; never throws.</summary>
        Public Sub psbログ出力ERR(ByVal strPGMID As String, ByVal strMsg As String, ByVal ex As Exception)
            ' Every failure is swallowed, so calling this from a Catch block cannot raise a second
            ' error.
            Try
                Dim strDir As String = fncFullPath(If(Xml初期設定.XmlLOG_PATH = "", "LOG", Xml初期設定.XmlLOG_PATH))
                Directory.CreateDirectory(strDir)
                Dim strLine As String = Now.ToString("yyyy/MM/dd HH:mm:ss") & vbTab & strPGMID & vbTab & strMsg
                ' ex may be Nothing, and then the line ends after the message text.
                If ex IsNot Nothing Then strLine &= vbTab & ex.Message
                File.AppendAllText(strDir & "\" & strPGMID & "_ERR.log", strLine & vbCrLf)
            Catch
            End Try
        End Sub

        Private Function fncFullPath(ByVal strPath As String) As String
            ' "D:\DB\m.db" is returned unchanged, while "data\m.db" becomes mstrPATH &
            ' "\data\m.db".
            If Path.IsPathRooted(strPath) Then Return strPath
            Return mstrPATH & "\" & strPath
        End Function
    End Class

End Namespace
