' Turns pending fax-method purchase orders into fax send files and records each result, using a
' shared template form that supplies the range inputs, function keys, list view, report export and
' fax controls. Load prepares the common DB object and settings and builds the template. Shown
' then shows the template modally and closes this form when it returns. The template raises key
' events back here. F12 queries the orders through MakeSQL and GetToDataTable into the shared
' gdtbTable, and Execute then sends one fax per batch of rows, marks those rows sent and lists the
' outcome. The global gintRow is the row cursor: GetPrintData resets it, the Execute loop depends
' on it, and SendFax and AddListView read the row just before it as the current batch's last row.
Imports System.IO
Imports System.Diagnostics
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.Form
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports System.Data.OracleClient

''' <summary>
''' Acts only as a host: all interaction happens on the template form held in mFrmプリント範囲.
''' </summary>
Public Class frmMT0204
    ''' <summary>
    ''' WithEvents lets the handlers below (Load, Shown, Frmプリント範囲_Out) attach. They attach only
    ''' once the form is assigned in frmMT0204_Load, which happens before it is shown.
    ''' </summary>
    Private WithEvents mFrmプリント範囲 As frmTemplate

    Public Delegate Sub DispResultDelegate()
    ''' <summary>
    ''' Built in the F6 handler and invoked from Proc_Exit, so the re-enable code in DispResult runs
    ''' on the UI thread.
    ''' </summary>
    Private mdgtDispResult As DispResultDelegate

#Region "New （初期処理）"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        '' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        '' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    ''' <summary>
    ''' The string argument is accepted but not used; this behaves like the parameterless
    ''' constructor.
    ''' </summary>
    Public Sub New(ByVal strArg As String)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        Me.New()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    ''' <summary>
    ''' Storing the caller's object in the global gobjCommDB makes frmMT0204_Load skip creating and
    ''' starting a new one.
    ''' </summary>
    Public Sub New(ByVal objCommDB As clsCommDB.mclsCommDB)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        Me.New()

        '   ローカル変数で参照出来るようにする
        gobjCommDB = objCommDB
    End Sub

    Public Sub New(ByVal objCommDB As clsCommDB.mclsCommDB, ByVal strArg As String)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        Me.New()

        '   ローカル変数で参照出来るようにする
        gobjCommDB = objCommDB
    End Sub
#End Region

#Region "frmMT0204_Load （起動） "
    ''' <summary>
    ''' Must finish before Shown: it sets gFrmプリント範囲 and mFrmプリント範囲, which every later handler uses.
    ''' </summary>
    Private Sub frmMT0204_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strMsg As String = ""
        Dim intRet As Integer = 0
        Dim strXML定義ファイル名 As String

        ' XML定義のパスファイル名を定義
        strXML定義ファイル名 = Application.StartupPath & "\INI\MT0204_FAX発注.xml"

        '
        '   初期設定
        '
        '   起動時の設定項目『環境設定保存』
        ' 起動元からの共通オブジェクトGETされていなかったら、新規作成
        If gobjCommDB Is Nothing Then
            ' Standalone start: no common object was handed in, so one is created and started
            ' here. If pfc共通開始 fails, End stops the whole process, not just this form.
            gobjCommDB = New clsCommDB.mclsCommDB

            gobjCommDB.mstrPATH = Application.StartupPath
            gobjCommDB.mstrPGMID = gstrPGMID
            '
            ' プログラム開始
            If Not gobjCommDB.pfc共通開始(Nothing) Then
                '
                strMsg = "プログラム開始できませんでした。強制終了いたします。"
                MessageBox.Show(strMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End
            End If
        Else
            ' A supplied object is reused but still gets this program's path and ID, so its
            ' logging and settings refer to this program.
            gobjCommDB.mstrPATH = Application.StartupPath
            gobjCommDB.mstrPGMID = gstrPGMID
        End If

        ' 定義ファイルの取得
        With gobjCommDB
            ' Copies the XML startup settings into globals. gintIni会社 is used later as the company
            ' key in every query and update.
            gintIni会社 = .Xml初期設定.Xml会社
            gintIni店舗 = .Xml初期設定.Xml店舗
            gstrIni名称 = .Xml初期設定.Xml名称
            gintIni端末 = .Xml初期設定.Xml端末
            gstrIni端末名称 = .Xml初期設定.Xml端末名称
            glngIni担当者 = .Xml初期設定.Xml担当者
            gintIni複数起動 = .Xml初期設定.Xml複数起動
            gstrIniオラクル = .Xml初期設定.Xmlオラクル
            gstrIniCSV_READ_PATH = .Xml初期設定.XmlCSV_READ_PATH
            gstrIniCSV_READ_PATHLast = .Xml初期設定.XmlCSV_READ_PATHLast
            gintIniCSV_READ_Last = .Xml初期設定.XmlCSV_READ_Last
            gstrIniCSV_WRITE_PATH = .Xml初期設定.XmlCSV_WRITE_PATH
            gstrIniCSV_WRITE_PATHLast = .Xml初期設定.XmlCSV_WRITE_PATHLast
            gintIniCSV_WRITE_Last = .Xml初期設定.XmlCSV_WRITE_Last
            gstrIniEXCEL_PATH = .Xml初期設定.XmlEXCEL_PATH
            gstrIniPDF_PATH = .Xml初期設定.XmlPDF_PATH
            gstrIniLOG_PATH = .Xml初期設定.XmlLOG_PATH
            gstrIniLOG = .Xml初期設定.XmlLOG
            gintIni端末Level = .Xml初期設定.Xml端末Level
            gintIni担当Level = .Xml初期設定.Xml担当Level
            gintIniメンテMode = .Xml初期設定.XmlメンテMode
            gblnIni実行chk = .Xml初期設定.Xml実行チェック
            gintIniSuperPassWord = .Xml初期設定.XmlSuperPassWord
            gintIniPrintNo = .Xml初期設定.XmlPrintNo
            gintIni検索 = .Xml初期設定.Xml検索
            gintIni処理店舗 = .Xml初期設定.Xml処理店舗
            gintIni週開始曜日 = .Xml初期設定.Xml週開始曜日
            gstrIniプリンター = .Xml初期設定.Xmlプリンター
            gintIni合計検証 = .Xml初期設定.Xml合計検証
            gintIni複数実行 = .Xml初期設定.Xml複数実行
            gintIni履歴実行 = .Xml初期設定.Xml履歴実行
            gintIniMATE = .Xml初期設定.XmlMATE
            gintIni発仕分配 = .Xml初期設定.Xml発仕分配
            gintIni伝票変更Pass = .Xml初期設定.Xml伝票変更Pass
            gintIni伝票削除Pass = .Xml初期設定.Xml伝票削除Pass
            gintIni下代表示 = .Xml初期設定.Xml下代表示
        End With
        '
        '   プリント画面の初期設定
        '
        gFrmプリント範囲 = New frmTemplate(gobjCommDB, strXML定義ファイル名)
        ' Assigning the WithEvents field here is what attaches the template's Load, Shown and Out
        ' handlers. This must happen before ShowDialog in frmMT0204_Shown.
        mFrmプリント範囲 = gFrmプリント範囲
        '
        With gFrmプリント範囲
            ' Header slots 1 and 2 receive the program name and version; slot 0 already holds the
            ' item title used for the caption below.
            .CntHP.mcntHP_NAME(1) = gstrName
            .CntHP.mcntHP_NAME(2) = gstrVER
        '   フォームタイトルに項目タイトルを表示する
            .Text = gstrPGMID & " " & Replace(.CntHP.mcntHP_NAME(0), " ", "")
        End With

    End Sub
#End Region

#Region "frmMT0204_Shown "
    Private Sub frmMT0204_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Blocks until the template closes. This form never shows its own content, and closing it
        ' afterwards ends this screen.
        gFrmプリント範囲.ShowDialog()
        Me.Close()
    End Sub
#End Region

    ''' <summary>
    ''' Returns -1 only when the fax check fails. Otherwise it returns 0, even if individual faxes
    ''' fail, because per-supplier failures are shown as list rows instead.
    ''' </summary>
    Private Function Execute() As Integer
        Dim strMsg As String = ""
        Dim intRet As Integer = 0
        ' A 261-character buffer filled with Chr(0) is passed ByRef so the fax document control
        ' can write the send-folder path into it.
        Dim strFilePath As String = New String(Chr(0), 261)    ' 送信作業フォルダパス

        ' スターＦＡＸ接続チェック
        strMsg = CheckStarFax(strFilePath)
        If strMsg <> "" Then
            MessageBox.Show(strMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return -1
        End If

        With mFrmプリント範囲.CntFP
            .mcntFPstrMsg = "ＦＡＸデータの作成中です　・・・　"
            .cntsubFP_Disp(enmControlPanel.prgBar)
            .Refresh()
        End With

        ' 一覧クリア
        mFrmプリント範囲.ListView1.Items.Clear()
        ' Clearing the sorter keeps list rows in the order the batches were processed.
        mFrmプリント範囲.ListView1.ListViewItemSorter = Nothing

        ' ＦＡＸデータ送信（SendFax の帳票が仕入先１社分の行を進める）
        While (gintRow < gdtbTable.Rows.Count)
            ' Remembers where this batch starts; the rows from intFirst up to gintRow - 1 are the
            ' ones this single fax covers.
            Dim intFirst As Integer = gintRow

            intRet = SendFax(strFilePath)       ' FAXデータ作成

            ' The orders are marked sent only when conversion and hand-off both returned 0, so a
            ' failed fax keeps SENDDATE 0 and is listed again on the next run. Every row of the
            ' fax is updated, so each of its slips is marked.
            If intRet = 0 Then
                For intIdx As Integer = intFirst To gintRow - 1
                    intRet = UpDateFaxField(gdtbTable.Rows(intIdx))     ' DB更新
                Next
            Else
                intRet = -1
            End If

            ' AddListView shows success only for values above zero. After the update intRet holds
            ' the ExecuteNonQuery result; when SendFax failed, whatever its code, -1 is passed.
            AddListView(intRet)     ' 一覧を表示
        End While

        With mFrmプリント範囲.CntFP
            .mcntFPstrMsg = "ＦＡＸデータを作成しました。スターＦＡＸで確認出来ます。"
            .cntsubFP_Disp(enmControlPanel.prgBar)
            .Refresh()
        End With

        Return 0
    End Function

    ''' <summary>
    ''' Returns an empty string when the send folder is known and the fax monitor is running, or has
    ''' just been started; otherwise it returns the message to show. strFilePath is filled as a side
    ''' effect.
    ''' </summary>
    Private Function CheckStarFax(ByRef strFilePath As String) As String
        Dim strMsg As String = ""

        With mFrmプリント範囲
            '   スターＦＡＸフォルダの取得
            .AxSfwDoc1.GetStarFaxSendFolder(strFilePath)
            If strFilePath = "" Then
                strMsg = "送信作業フォルダを取得出来ませんでした。" & vbCrLf & _
                         "　　    処理を中止します。"
                Return strMsg
            End If

            '   スターＦＡＸの起動チェック（未起動時は、起動ＭＯＤＥ:5)
            If .AxSTARFAX1.MonStatus() = 0 Then
                ' Runs only when MonStatus reports 0; a non-zero result from MonExec aborts the
                ' whole send.
                If .AxSTARFAX1.MonExec(5) <> 0 Then
                    strMsg = "スターＦＡＸの起動に失敗しました。" & vbCrLf & _
                             "　　     処理を中止します。"
                    Return strMsg
                End If
                ' Lets pending window messages be processed right after the monitor is launched,
                ' before any conversion starts.
                Application.DoEvents()
            End If

        End With

        Return strMsg
    End Function

    ''' <summary>
    ''' Result codes: -1 if no TIFF was produced, the conversion result if it is non-zero, otherwise
    ''' the FaxSendEx result. Execute treats only 0 as success.
    ''' </summary>
    Private Function SendFax(ByVal strFilePath As String) As Integer
        Dim objRpt As New rptHacyuFish  ' プリンタオブジェクト
        Dim strTmpFile As String = ""   ' 作業ファイル
        Dim strDestFile As String       ' 作業ファイル
        Dim strDestFax As String        ' 送り先Faxナンバー
        Dim intRet As Integer = -1      ' 返り値
        Dim strSiireNm As String = ""   ' 仕入先名

        Dim intItems As Short = 0       ' FaxConvert A引数
        Dim intMode As Short = 0        ' FaxConvert B引数
        Dim intWdRange As Short = 0     ' FaxConvert C引数
        Dim intExecMode As Short = 1    ' FaxConvert D引数

        ' Tiffファイルパス取得
        strTmpFile = Application.StartupPath & "\FAX\Temp.Tiff"

        ' Tiffファイルは既にあったら消す
        If My.Computer.FileSystem.FileExists(strTmpFile) Then
            ' A TIFF left over from a previous batch is removed first, so the existence check
            ' after the export proves this run wrote the file.
            My.Computer.FileSystem.DeleteFile(strTmpFile)
        End If

        ' Tiffファイル作成
        objRpt.Run()
        ' The report is run and then exported as a TIFF to the fixed work path; each batch
        ' overwrites the same file.
        TiffExport1.Export(objRpt.Document, strTmpFile)  ' ファイルを書き出す

        ' Tiffが作成出来ていたら、FAX作成   
        If My.Computer.FileSystem.FileExists(strTmpFile) Then

            ' gintRow - 1 is the last row the report consumed, so the fax number, name and code
            ' come from the supplier of this batch.
            strDestFax = gdtbTable.Rows(gintRow - 1).Item("FAX").ToString     '   FAX-NO
            strSiireNm = gdtbTable.Rows(gintRow - 1).Item("SIIRE_NM").ToString  '   仕入先名
            ' The name joins a second-resolution timestamp with the supplier code, for example
            ' <timestamp>_123.SFD for supplier 123, so consecutive batches get distinct files.
            strDestFile = strFilePath & "\" & Now.ToString("yyyyMMddHHmmss") & "_" & gdtbTable.Rows(gintRow - 1).Item("SIIRE").ToString & ".SFD"    ' 送信ファイル

            With mFrmプリント範囲
                ' Tiff⇒スターFaxフォーマット(ID TEXT Dateヘッダーなし）
                ' A引数：-1:1枚目のみ 0:全頁出力
                ' B引数：0:B5/2枚目出力 1:1枚目
                ' C引数：0:A4-B5-B4 1:A3-A4-B5-B4 2:B5-B4
                ' D引数：0:本体モード(遅い) 1:ライブラリモード(高速）
                intRet = .AxSfwDoc1.ConvertStarFaxFile(strTmpFile, strDestFile, intItems, intMode, intWdRange, intExecMode)

                If intRet = 0 Then
                    ' Hand-off is attempted only after a successful conversion; the recipient name
                    ' is the supplier name and the fourth argument is passed empty.
                    intRet = mFrmプリント範囲.AxSTARFAX1.FaxSendEx(strSiireNm, strDestFile, strDestFax, "")
                End If

            End With

        End If

        Return intRet
    End Function

    ''' <summary>
    ''' Adds one list row for the current batch, taken from its last row. Any intRet of zero or
    ''' below is shown as a failure.
    ''' </summary>
    Private Sub AddListView(ByVal intRet As Integer)

        Dim row As DataRow = gdtbTable.Rows(gintRow - 1)
        Dim stResult As String = "  ○ 成功"    ' 結果
        Dim lngSDate As Integer

        ' S_DATE is a yyyyMMdd-style integer. The mask "0000/00/00" inserts the slashes, so
        ' 12345678 is shown as 1234/56/78.
        lngSDate = row.Item("S_DATE")

        With mFrmプリント範囲.ListView1

            ' List ビューにアイテムを追加（仕入先名）
            Dim item As ListViewItem = .Items.Add(row.Item("SIIRE_NM").ToString)

            item.SubItems.Add(row.Item("TENPO_NM").ToString)      ' 店舗名
            item.SubItems.Add(lngSDate.ToString("0000/00/00"))      ' 発注日
            item.SubItems.Add(row.Item("DENP").ToString())      ' 伝票番号

            item.SubItems.Add(row.Item("TANTO").ToString())      ' 発注者
            ' 結果---成功,失敗
            If intRet <= 0 Then
                stResult = "  × 失敗"
            End If
            item.SubItems.Add(stResult)

        End With

    End Sub

    ''' <summary>
    ''' Marks one order slip as sent by writing the current date and time into its change and sent
    ''' columns. It returns the template's ExecuteNonQuery result, which Execute forwards to
    ''' AddListView.
    ''' </summary>
    Private Function UpDateFaxField(ByVal row As DataRow) As Integer

        Dim strSQL As String = ""

        ' SQL作成  SENDDATEが挿入
        strSQL = strSQL & " update HACYU set "
        ' Now is read separately for each column and each row, so all values come from the moment
        ' this statement is built.
        strSQL = strSQL & "  HENDATE = " & Now.ToString("yyyyMMdd")
        strSQL = strSQL & " ,KOSDATE = " & Now.ToString("yyyyMMdd")
        strSQL = strSQL & " ,KOSTIME = " & Now.ToString("HHmmss")
        strSQL = strSQL & " ,PGMID   = '" & gstrPGMID & "'"
        strSQL = strSQL & " ,SENDDATE= " & Now.ToString("yyyyMMdd")       ' 送信済み
        strSQL = strSQL & " where "
        ' Keys match the slip by company, order date, store, supplier and slip number. HAHOU = 2
        ' and DELDATE = 0 restrict it to live fax orders, the same rows MakeSQL selects.
        strSQL = strSQL & "       KAISYA = " & gintIni会社
        strSQL = strSQL & "   and S_DATE = " & row.Item("S_DATE").ToString
        strSQL = strSQL & "   and TENPO  = " & row.Item("TENPO").ToString
        strSQL = strSQL & "   and SIIRE  = " & row.Item("SIIRE").ToString
        strSQL = strSQL & "   and DENP   = " & row.Item("DENP").ToString
        strSQL = strSQL & "   and HAHOU    = 2 "
        strSQL = strSQL & "   and DELDATE  = 0 "  '   削除レコードでない事

        '   SQL実行
        Return mFrmプリント範囲.ExecuteNonQuery(strSQL)
    End Function

    ''' <summary>
    ''' Runs when the template loads. It decides which function keys exist, and sets both the panel
    ''' flags and the key states so they agree.
    ''' </summary>
    Private Sub mFrmプリント範囲_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles mFrmプリント範囲.Load
        gblnDebug = False
        ' The check is case-insensitive because the command line is uppercased first; "/debug"
        ' anywhere in it turns debug mode on.
        If -1 < Command.ToUpper.IndexOf("/DEBUG") Then
            gblnDebug = True
        End If

        With mFrmプリント範囲.CntFP
            .mcntFPintF_FUNC(enmTEMPLATE.F1_BACK) = True
            .mcntFPintF_FUNC(enmTEMPLATE.F3_AGENT) = True
            ' Preview (F5) and the data-grid dump (F8) are only available in debug mode; F7 is
            ' always off.
            .mcntFPintF_FUNC(enmTEMPLATE.F5_PRINT) = gblnDebug
            .mcntFPintF_FUNC(enmTEMPLATE.F6_EDIT) = True
            .mcntFPintF_FUNC(enmTEMPLATE.F7_INSERT) = False
            .mcntFPintF_FUNC(enmTEMPLATE.F8_DELETE) = gblnDebug
            .mcntFPintF_FUNC(enmTEMPLATE.F12_EXEC) = True
            .mcntFPintF_FUNC(frmTemplate.C_F担当) = True
        End With
        With mFrmプリント範囲
            .Fkey(enmTEMPLATE.F1_BACK) = True
            .Fkey(enmTEMPLATE.F3_AGENT) = True
            .Fkey(enmTEMPLATE.F5_PRINT) = gblnDebug
            .Fkey(enmTEMPLATE.F6_EDIT) = True
            .Fkey(enmTEMPLATE.F7_INSERT) = False
            .Fkey(enmTEMPLATE.F8_DELETE) = gblnDebug
            .Fkey(enmTEMPLATE.F12_EXEC) = True
            .Fkey(frmTemplate.C_F担当) = True
        End With

        ' FAXフォルダが無かったら作成

        If My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\FAX") = False Then
            ' SendFax writes its work TIFF into this folder, so it must exist before any send.
            My.Computer.FileSystem.CreateDirectory(Application.StartupPath & "\FAX")
        End If

    End Sub

    ''' <summary>
    ''' Loads company information into the template's gudtSystmInfo and reads two settings from the
    ''' misc-name table, all keyed by gintIni会社.
    ''' </summary>
    Private Sub mFrmプリント範囲_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles mFrmプリント範囲.Shown
        '
        ''システム情報の取得
        Dim objSYSTM As New clsSYSTM.mclsSYSTM

        '   接続文字列の転送
        objSYSTM.mcnnMate = gobjCommDB.mcnnMate
        objSYSTM.mobjcommDB = gobjCommDB
        '   会社レコードのクリア
        objSYSTM.subシステム_Clear_All()
        '
        With objSYSTM
            ' Only entry 0 is filled with the company key before fncシステム_get; its fields are then
            ' copied to the template.
            .mudtSYSTM(0).mintKAISYA = gintIni会社
            'データ取得
            .fncシステム_get()
            '
            With mFrmプリント範囲
                .gudtSystmInfo.mstrNM = objSYSTM.mudtSYSTM(0).mstrNM
                .gudtSystmInfo.mstrZIPCD = objSYSTM.mudtSYSTM(0).mstrZIPCD
                .gudtSystmInfo.mstrADDR1 = objSYSTM.mudtSYSTM(0).mstrADDR1
                .gudtSystmInfo.mstrADDR2 = objSYSTM.mudtSYSTM(0).mstrADDR2
                .gudtSystmInfo.mstrTEL = objSYSTM.mudtSYSTM(0).mstrTEL
                .gudtSystmInfo.mstrFAX = objSYSTM.mudtSYSTM(0).mstrFAX
                .gudtSystmInfo.mintHADENGYO = objSYSTM.mudtSYSTM(0).mintHADENGYO
            End With
        End With

        '   その他名称の設定
        Dim objSNAME As New clsSNAME.mclsSNAME

        '   接続文字列の転送
        objSNAME.mcnnMate = gobjCommDB.mcnnMate
        objSNAME.mobjcommDB = gobjCommDB
        With objSNAME
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 20  '   伝票並び順
            '
            If .fncその他名_get() Then
                ' gintNotUse changes only when the lookup succeeds with a value above zero;
                ' otherwise it keeps whatever it held before.
                If 0 < .mudtSNAME(0).mdecVALUE1 Then
                    gintNotUse = .mudtSNAME(0).mdecVALUE1
                End If
            End If
        End With

        '   伝票に出力する仕入先のコード（１:仕入先コード, ２:発注VD）
        gintAddrType = 0
        ' The same object is reused, so company and main key are set again before the second
        ' lookup. gintAddrType stays 0 when the lookup fails.
        With objSNAME
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 69	'	 仕入先印字
            If .fncその他名_get() Then
                gintAddrType = .mudtSNAME(0).mdecVALUE1
            End If
        End With
    End Sub

    ''' <summary>
    ''' Dispatches the template's function-key events. Every path except the F1 refusal falls
    ''' through to the common ending, which restores the cursor and re-enables F3.
    ''' </summary>
    Public Sub mFrmプリント範囲_Out(ByVal e As Integer) Handles mFrmプリント範囲.Frmプリント範囲_Out
        Dim strMSG As String = ""
        Dim intRet As Integer = 0

        Select Case e

            Case enmTEMPLATE.F1_BACK    '前頁
                With mFrmプリント範囲
                    ' Closing is refused while the fax monitor reports a non-zero status, so faxes
                    ' still in progress are not left unchecked.
                    If .AxSTARFAX1.MonStatus <> 0 Then
                        strMsg = "スターＦＡＸが起動しています。" & vbCrLf & _
                                "ＦＡＸの送信完了を確認して、スターＦＡＸを終了して下さい。" & vbCrLf & _
                                "タスクバーにある STARFAX をクリックすると表示されます。"
                        MessageBox.Show(strMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If

                    .Close()
                End With
                Me.Close()

            Case enmTEMPLATE.F3_AGENT     '次頁
                Exit Select
            Case enmTEMPLATE.F5_PRINT     'プレビュー
                ' Preview sets debug mode before fetching, and F12 clears it. Each path therefore
                ' leaves gblnDebug set to match what was last run.
                gblnDebug = True
                'データの取得
                If 0 < GetPrintData(gdtbTable) Then
                    'Viewer起動
                    '   プレビュー設定
                    With mFrmプリント範囲.CntFP
                        '   起動（プリント作成中)の表示
                        .mcntFPstrMsg = "印刷レイアウト作成中　・・・　"
                        .cntsubFP_Disp(enmControlPanel.prgBar)
                        '   ProgressBarの設定
                        .mcntFPintPbar(0) = 100         'ProgressBar Max
                        .mcntFPintPbar(1) = 30          'ProgressBar 初期値
                        .cntsubFP_Disp(enmControlPanel.prgBarシンク)
                        .Refresh()                      '   画面再表示
                    End With

                    Dim objRpt As New rptHacyuFish

                    ' The viewer gets the report's Document before Run, so the pages fill in the
                    ' viewer as they are generated.
                    frmView.Viewer1.Document = objRpt.Document
                    objRpt.Run()
                    frmView.ShowDialog()
                    ' メッセージクリア
                    With mFrmプリント範囲.CntFP
                        .mcntFPstrMsg = ""
                        .cntsubFP_Disp(enmControlPanel.prgBar)
                        .mcntFPintPbar(1) = 0           'ProgressBar 初期値
                        .cntsubFP_Disp(enmControlPanel.prgBarシンク)
                        .Refresh()                      '   画面再表示
                    End With
                End If
                Exit Select

            Case enmTEMPLATE.F6_EDIT        ' 編集 確認
                ' The program to launch for checking sends comes from the memo field of the first
                ' item definition, with spaces trimmed; if no file exists at that path, nothing
                ' happens.
                Dim strFilePath As String = Trim(mFrmプリント範囲.gudt項目Data(0).mstrMemo2)

                If My.Computer.FileSystem.FileExists(strFilePath) Then
                    mdgtDispResult = New DispResultDelegate(AddressOf DispResult)

                    Dim myProc As New Process()
                    myProc.StartInfo.FileName = strFilePath
                    ' Exited is hooked before the start, so a program that ends at once still
                    ' enables the screen; Invoke runs DispResult only after this key is handled.
                    myProc.EnableRaisingEvents = True
                    AddHandler myProc.Exited, AddressOf Proc_Exit
                    myProc.Start()

                    '送信確認中は非活性にする
                    mFrmプリント範囲.Enabled = False

                End If


            Case enmTEMPLATE.F7_INSERT  '    ↓ｷｰ
                Exit Select

            Case enmTEMPLATE.F8_DELETE      ' Debug--データテーブルをイミディエイトでGET
                '
                If 0 < GetPrintData(gdtbTable) Then
                    ' Shows the raw query result in a grid; only reachable when F8 is enabled,
                    ' which Load allows only in debug mode.
                    frmDebug.DataGridView1.DataSource = gdtbTable
                    frmDebug.ShowDialog()
                End If

            Case enmTEMPLATE.F12_EXEC    'ＦＡＸ送信
                gblnDebug = False
                'データの取得
                If 0 < GetPrintData(gdtbTable) AndAlso 0 = Execute() Then  ' ＦＡＸ送信

                    ' メッセージ
                    With mFrmプリント範囲.CntFP
                        .mcntFPstrMsg = "ＦＡＸデータを作成しました。 F6.確認で送信完了を確認して下さい。"
                        .cntsubFP_Disp(enmControlPanel.prgBar)
                        .Refresh()                          '   画面再表示
                    End With

                End If

        End Select

        ' 終了
        With mFrmプリント範囲
            .Cursor = Cursors.Default

            ' Undoes the disabling done in GetPrintData; this runs even when no rows were found.
            .Fkey(enmTEMPLATE.F3_AGENT) = True
            .subFkey_Function()
        End With

    End Sub

#Region "GetPrintData データの存在チェック("
    ''' <summary>
    ''' Fills dtbTable with the rows for the current screen ranges and returns the count, 0 or -1 on
    ''' error. It also resets gintRow so the next report and send start at the first row.
    ''' </summary>
    Private Function GetPrintData(ByRef dtbTable As DataTable) As Integer
        Dim strSQL As String
        Dim intCnt As Integer
        '   SQL作成
        strSQL = MakeSQL()

        gintRow = 0

        '   メッセージ
        With mFrmプリント範囲.CntFP
            .mcntFPstrMsg = "データの抽出中です　・・・　"
            .cntsubFP_Disp(enmControlPanel.prgBar)
            .mcntFPintPbar(0) = 100
            .mcntFPintPbar(1) = 10
            .Refresh()                          '   画面再表示
        End With

        '   FKey設定
        With mFrmプリント範囲
            .Cursor = Cursors.WaitCursor
            ' F3 is disabled and a wait cursor shown while querying; the end of mFrmプリント範囲_Out
            ' restores both.
            .Fkey(enmTEMPLATE.F3_AGENT) = False
            .subFkey_Function()
        End With

        '   SQL実行して件数取得
        intCnt = GetToDataTable(strSQL, dtbTable)

        '   該当データ無しの場合
        If intCnt <= 0 Then
            '   該当なし　メッセージ
            With gobjCommDB
                ' With no rows (or -1 on error), the panel shows the message text from FncGET_MSG
                ' when it is found, and the progress bar is reset.
                If .FncGET_MSG(15, 15) = True Then
                    mFrmプリント範囲.CntFP.mcntFPstrMsg = .mstrMsg_1
                End If
            End With
            ' 終了
            mFrmプリント範囲.CntFP.cntsubFP_Disp(enmControlPanel.prgBar)
            mFrmプリント範囲.CntFP.mcntFPintPbar(1) = 0           'ProgressBar 初期値
            mFrmプリント範囲.CntFP.cntsubFP_Disp(enmControlPanel.prgBarシンク)
            mFrmプリント範囲.Cursor = Cursors.Default
        End If

        Return intCnt
    End Function
#End Region

    ' -----------------------------------------------------------------------------
    ' 名称          : SQL実行してデータテーブルに取得
    ' 返り値        : 正常時: 件数  エラー時: -1
    ' -----------------------------------------------------------------------------
    Public Function GetToDataTable(ByVal strSQL As String, ByRef dtbTable As DataTable) As Integer
        Dim cmdSQL As OracleCommand
        Dim drReader As OracleDataReader
        Dim intCnt As Integer = 0

        drReader = Nothing
        cmdSQL = New OracleCommand
        ' The table is cleared first, so a failed query leaves it empty instead of holding the
        ' previous run's rows.
        dtbTable.Clear()

        Try
            With cmdSQL
                .CommandText = strSQL
                .Connection = gobjCommDB.mcnnMate
            End With
            drReader = cmdSQL.ExecuteReader()
            dtbTable.Load(drReader, LoadOption.OverwriteChanges)
            intCnt = dtbTable.Rows.Count
        Catch ex As Exception
            '   エラーログ出力
            gobjCommDB.psbログ出力ERR(gstrPGMID, strSQL, Nothing)
            ' Errors are logged with the SQL text and reported as -1 instead of being thrown to
            ' the key handler.
            intCnt = -1
        End Try

        ' The reader is closed whether Load succeeded or not. It stays Nothing if ExecuteReader
        ' itself failed.
        If drReader IsNot Nothing AndAlso Not drReader.IsClosed Then
            drReader.Close()
        End If

        Return intCnt
    End Function

    ' -----------------------------------------------------------------------------
    ' 名称          : 入力値を数値としてSQLに埋め込む
    ' 返り値        : 数値の文字列（数値でない場合は NULL）
    ' -----------------------------------------------------------------------------
    Private Function SqlNumber(ByVal strText As String) As String
        Dim lngValue As Long

        ' Long.TryParse accepts an optional sign and surrounding spaces. " 12" becomes "12", while
        ' "" or "12a" becomes NULL; under SQL rules, "= NULL" or "BETWEEN NULL ..." then matches
        ' no rows.
        If Long.TryParse(strText, lngValue) Then
            Return lngValue.ToString()
        End If

        Return "NULL"
    End Function

    ' -----------------------------------------------------------------------------
    ' 名称          : SQL文の作成
    ' 返り値        : 正常時: SQL文
    ' -----------------------------------------------------------------------------
    Private Function MakeSQL() As String
        ' Builds the order query from the fixed filters plus one optional condition per visible
        ' range pair. User text reaches the SQL only through SqlNumber.
        Dim strSQL As String = ""

        With mFrmプリント範囲

            strSQL = strSQL & " SELECT "
            strSQL = strSQL & "   NVL(A.TENPO ,0 ) AS TENPO "
            strSQL = strSQL & "  ,NVL(A.SIIRE ,0 ) AS SIIRE "
            strSQL = strSQL & "  ,NVL(A.S_DATE,0 ) AS S_DATE "
            strSQL = strSQL & "  ,NVL(A.KOSU  ,0 ) AS KOSU  "
            strSQL = strSQL & "  ,NVL(A.UKINS ,0 ) AS UKINS "
            strSQL = strSQL & "  ,NVL(A.DKINS ,0 ) AS DKINS "
            strSQL = strSQL & "  ,NVL(A.DENP  ,0 ) AS DENP  "
            strSQL = strSQL & "  ,NVL(A.TANTO ,0 ) AS TANTO "
            strSQL = strSQL & "  ,NVL(A.MEMO1 ,' ' ) AS MEMO1 "
            ' When JAN is 0 the row shows its department code and department name; otherwise it
            ' shows the product code and product name.
            strSQL = strSQL & "  ,DECODE(A.JAN, 0, A.BUMON, A.JAN) AS JAN "
            strSQL = strSQL & "  ,DECODE(A.JAN, 0, E.NM, B.NM)     AS JAN_NM "
            strSQL = strSQL & "  ,NVL(C.NM  , ' ') AS TENPO_NM "
            strSQL = strSQL & "  ,NVL(D.NM  , ' ') AS SIIRE_NM "
            strSQL = strSQL & "  ,NVL(F.NM  , ' ') AS MAKER_NM "
            strSQL = strSQL & "  ,NVL(D.FAX , '0') AS FAX "
            strSQL = strSQL & " FROM HACYU A, SYOHN B, TENPO C, SIIRE D, BUMON E, MAKER F "
            strSQL = strSQL & " WHERE "
            strSQL = strSQL & "       A.KAISYA = " & gintIni会社.ToString()
            strSQL = strSQL & "   and A.KUBN = 1 "
            strSQL = strSQL & "   and A.HAHOU = 2 "        '   ＦＡＸ
            ' Without /DEBUG on the command line only unsent orders (SENDDATE 0) are selected; in
            ' debug mode already-sent orders are listed too.
            If -1 = Command.ToUpper.IndexOf("/DEBUG") Then
                strSQL = strSQL & "   and A.SENDDATE = 0 "     '   送信日
            End If
            strSQL = strSQL & "   and A.DELDATE = 0 "

            '店舗         From To
            Dim strStartCode As String = mFrmプリント範囲.gudt項目Data(frmTemplate.C_店舗).mlngInitFrom.ToString
            Dim strEndCode As String = mFrmプリント範囲.gudt項目Data(frmTemplate.C_店舗).mlngInitTo.ToString

            ' Single-value filter when only From is visible, or when the initial From and To are
            ' equal. Range filter when both are visible and either text differs from its initial
            ' value. Example: initial 1 and 999, with 5 and 20 entered, gives BETWEEN 5 and 20;
            ' leaving 1 and 999 adds no condition.
            If (.txt店舗From.Visible = True And .txt店舗To.Visible = False) Or _
               (.txt店舗From.Visible = True And .txt店舗To.Visible = True And strStartCode = strEndCode) Then
                strSQL = strSQL & "  and A.TENPO = " & SqlNumber(.txt店舗From.Text)
            ElseIf (.txt店舗From.Visible = True And .txt店舗To.Visible = True) And _
                     (.txt店舗From.Text <> strStartCode Or .txt店舗To.Text <> strEndCode) Then
                strSQL = strSQL & " and A.TENPO BETWEEN " & SqlNumber(.txt店舗From.Text) & " and " & SqlNumber(.txt店舗To.Text)
            End If

            '発注日         From To
            strStartCode = mFrmプリント範囲.gudt項目Data(frmTemplate.C_日付).mlngInitFrom.ToString
            strEndCode = mFrmプリント範囲.gudt項目Data(frmTemplate.C_日付).mlngInitTo.ToString

            ' Date ranges compare the text with "0" and "9999/99/99" rather than with the initial
            ' values. Slashes are removed before conversion, so 1234/56/78 is sent as 12345678.
            If (.txt日付From.Visible = True And .txt日付To.Visible = False) Or _
               (.txt日付From.Visible = True And .txt日付To.Visible = True And strStartCode = strEndCode) Then
                strSQL = strSQL & "  and A.S_DATE = " & SqlNumber(Replace(.txt日付From.Text, "/", ""))
            ElseIf (.txt日付From.Visible = True And .txt日付To.Visible = True) And _
                     (.txt日付From.Text <> "0" Or .txt日付To.Text <> "9999/99/99") Then
                strSQL = strSQL & " and A.S_DATE BETWEEN " & SqlNumber(Replace(.txt日付From.Text, "/", "")) & " and " & SqlNumber(Replace(.txt日付To.Text, "/", ""))
            End If

            '仕入先         From To
            strStartCode = mFrmプリント範囲.gudt項目Data(frmTemplate.C_仕入先).mlngInitFrom.ToString
            strEndCode = mFrmプリント範囲.gudt項目Data(frmTemplate.C_仕入先).mlngInitTo.ToString

            If (.txt仕入先From.Visible = True And .txt仕入先To.Visible = False) Or _
               (.txt仕入先From.Visible = True And .txt仕入先To.Visible = True And strStartCode = strEndCode) Then
                strSQL = strSQL & "  and A.SIIRE = " & SqlNumber(.txt仕入先From.Text)
            ElseIf (.txt仕入先From.Visible = True And .txt仕入先To.Visible = True) And _
                     (.txt仕入先From.Text <> strStartCode Or .txt仕入先To.Text <> strEndCode) Then
                strSQL = strSQL & " and A.SIIRE BETWEEN " & SqlNumber(.txt仕入先From.Text) & " and " & SqlNumber(.txt仕入先To.Text)
            End If

            '委託           From To
            strStartCode = mFrmプリント範囲.gudt項目Data(frmTemplate.C_委託).mlngInitFrom.ToString
            strEndCode = mFrmプリント範囲.gudt項目Data(frmTemplate.C_委託).mlngInitTo.ToString

            If (.txt委託From.Visible = True And .txt委託To.Visible = False) Or _
               (.txt委託From.Visible = True And .txt委託To.Visible = True And strStartCode = strEndCode) Then
                strSQL = strSQL & "  and A.TOKUBAI = " & SqlNumber(.txt委託From.Text)
            ElseIf (.txt委託From.Visible = True And .txt委託To.Visible = True) And _
                     (.txt委託From.Text <> strStartCode Or .txt委託To.Text <> strEndCode) Then
                strSQL = strSQL & " and A.TOKUBAI BETWEEN " & SqlNumber(.txt委託From.Text) & " and " & SqlNumber(.txt委託To.Text)
            End If

            '担当者         From To
            strStartCode = mFrmプリント範囲.gudt項目Data(frmTemplate.C_担当者).mlngInitFrom.ToString
            strEndCode = mFrmプリント範囲.gudt項目Data(frmTemplate.C_担当者).mlngInitTo.ToString

            If (.txt担当者From.Visible = True And .txt担当者To.Visible = False) Or _
               (.txt担当者From.Visible = True And .txt担当者To.Visible = True And strStartCode = strEndCode) Then
                strSQL = strSQL & "  and A.TANTO = " & SqlNumber(.txt担当者From.Text)
            ElseIf (.txt担当者From.Visible = True And .txt担当者To.Visible = True) And _
                     (.txt担当者From.Text <> strStartCode Or .txt担当者To.Text <> strEndCode) Then
                strSQL = strSQL & " and A.TANTO BETWEEN " & SqlNumber(.txt担当者From.Text) & " and " & SqlNumber(.txt担当者To.Text)
            End If

            'レポート       From To
            strStartCode = mFrmプリント範囲.gudt項目Data(frmTemplate.C_レポート).mlngInitFrom.ToString
            strEndCode = mFrmプリント範囲.gudt項目Data(frmTemplate.C_レポート).mlngInitTo.ToString

            If (.txtレポートFrom.Visible = True And .txtレポートTo.Visible = False) Or _
               (.txtレポートFrom.Visible = True And .txtレポートTo.Visible = True And strStartCode = strEndCode) Then
                strSQL = strSQL & "  and A.DENP = " & SqlNumber(.txtレポートFrom.Text)
            ElseIf (.txtレポートFrom.Visible = True And .txtレポートTo.Visible = True) And _
                     (.txtレポートFrom.Text <> strStartCode Or .txtレポートTo.Text <> strEndCode) Then
                strSQL = strSQL & " and A.DENP BETWEEN " & SqlNumber(.txtレポートFrom.Text) & " and " & SqlNumber(.txtレポートTo.Text)
            End If

            '年月日         From To
            strStartCode = mFrmプリント範囲.gudt項目Data(frmTemplate.C_年月日).mlngInitFrom.ToString
            strEndCode = mFrmプリント範囲.gudt項目Data(frmTemplate.C_年月日).mlngInitTo.ToString

            If (.txt年月日From.Visible = True And .txt年月日To.Visible = False) Or _
               (.txt年月日From.Visible = True And .txt年月日To.Visible = True And strStartCode = strEndCode) Then
                strSQL = strSQL & "  and A.NDATE = " & SqlNumber(Replace(.txt年月日From.Text, "/", ""))
            ElseIf (.txt年月日From.Visible = True And .txt年月日To.Visible = True) And _
                     (.txt年月日From.Text <> "0" Or .txt年月日To.Text <> "9999/99/99") Then
                strSQL = strSQL & " and A.NDATE BETWEEN " & SqlNumber(Replace(.txt年月日From.Text, "/", "")) & _
                                                      " and " & SqlNumber(Replace(.txt年月日To.Text, "/", ""))
            End If

            ' The (+) outer joins keep orders that have no matching product, store, supplier,
            ' department or maker row; the NVL defaults in the select then fill the names.
            strSQL = strSQL & "  and A.KAISYA = B.KAISYA(+)"
            ' When gintSyohnTenpoLock is 1, products are matched on the store-0 rows instead of
            ' the order's store.
            If mFrmプリント範囲.gintSyohnTenpoLock = 1 Then   '   商品に店舗を持っていないタイプ
                strSQL = strSQL & "  and 0 = B.TENPO(+)"
            Else
                strSQL = strSQL & "  and A.TENPO  = B.TENPO(+)"
            End If
            strSQL = strSQL & "  and A.JAN    = B.CD(+)"
            strSQL = strSQL & "  and A.KAISYA = C.KAISYA(+)"
            strSQL = strSQL & "  and A.TENPO = C.CD(+)"
            strSQL = strSQL & "  and A.KAISYA = D.KAISYA(+)"
            strSQL = strSQL & "  and A.SIIRE = D.CD(+)"
            strSQL = strSQL & "  and A.KAISYA = E.KAISYA(+)"
            strSQL = strSQL & "  and A.BUMON  = E.CD(+)"
            strSQL = strSQL & "  and A.KAISYA = F.KAISYA(+)"
            strSQL = strSQL & "  and A.MAKER  = F.CD(+)"

        End With
        ' Sorting by store and then supplier keeps each store-supplier pair's slips contiguous,
        ' which is what lets Execute treat a run of consecutive rows as one fax.
        strSQL = strSQL & " ORDER BY TENPO, SIIRE, S_DATE, DENP "

        Return strSQL
    End Function

    Private Sub Proc_Exit(ByVal sender As Object, ByVal e As EventArgs)
        ' Process.Exited is raised on a worker thread when no synchronizing object is set, so
        ' Invoke is needed to touch the form safely.
        Me.Invoke(mdgtDispResult)
    End Sub

    Private Sub DispResult()
        ' Re-enables the template disabled by the F6 handler and brings it back to the front.
        mFrmプリント範囲.Enabled = True
        mFrmプリント範囲.Activate()
    End Sub

End Class
