''' <summary>
''' Holds process-wide state for the program as module-level globals shared by its forms: its
''' identity strings, settings read into the gIni fields, the extracted rows with the current row
''' index, and display options. Main is the entry point. It enables visual styles, runs frmMT0204 as
''' a modal dialog, and then disposes the print range form.
''' </summary>
Module modMT0204

    'プログラム情報
    Public gstrPGMID As String = "MT0204"
    Public gstrName As String = "ＦＡＸ発注"
    Public gstrVER As String = "Ver 1.00"

    '共通オブジェクト
    Public gobjCommDB As clsCommDB.mclsCommDB

    '初期設定（環境設定）
    Public gintIni会社 As Integer
    Public gintIni店舗 As Integer
    Public gstrIni名称 As String
    Public gintIni端末 As Integer
    Public gstrIni端末名称 As String
    Public glngIni担当者 As Long
    Public gintIni複数起動 As Integer
    Public gstrIniオラクル As String
    Public gstrIniCSV_READ_PATH As String
    Public gstrIniCSV_READ_PATHLast As String
    Public gintIniCSV_READ_Last As Integer
    Public gstrIniCSV_WRITE_PATH As String
    Public gstrIniCSV_WRITE_PATHLast As String
    Public gintIniCSV_WRITE_Last As Integer
    Public gstrIniEXCEL_PATH As String
    Public gstrIniPDF_PATH As String
    Public gstrIniLOG_PATH As String
    Public gstrIniLOG As String
    Public gintIni端末Level As Integer
    Public gintIni担当Level As Integer
    Public gintIniメンテMode As Integer
    Public gblnIni実行chk As Boolean
    Public gintIniSuperPassWord As Integer
    Public gintIniPrintNo As Integer
    Public gintIni検索 As Integer
    Public gintIni処理店舗 As Integer
    Public gintIni週開始曜日 As Integer
    Public gstrIniプリンター As String
    Public gintIni合計検証 As Integer
    Public gintIni複数実行 As Integer
    Public gintIni履歴実行 As Integer
    Public gintIniMATE As Integer
    Public gintIni発仕分配 As Integer
    Public gintIni伝票変更Pass As Integer
    Public gintIni伝票削除Pass As Integer
    Public gintIni下代表示 As Integer

    'プリント範囲画面
    Public gFrmプリント範囲 As frmTemplate

    '抽出データと処理中の行
    Public gdtbTable As New DataTable
    Public gintRow As Integer
    Public gblnDebug As Boolean
    '金額の非表示（1:原価 2:全て）
    Public gintNotUse As Integer
    '住所の印字（1:店舗）
    Public gintAddrType As Integer

    'ファンクションキー
    Public Enum enmTEMPLATE
        ''' <summary>
        ''' Values equal the function key numbers, so F5_PRINT is 5 and F12_EXEC is 12.
        ''' </summary>
        F1_BACK = 1
        F3_AGENT = 3
        F5_PRINT = 5
        F6_EDIT = 6
        F7_INSERT = 7
        F8_DELETE = 8
        F12_EXEC = 12
    End Enum

    'コントロールパネルの表示
    Public Enum enmControlPanel
        prgBar = 5
        prgBarシンク = 6
    End Enum

    Public Sub Main()
        Application.EnableVisualStyles()
        ' ShowDialog blocks until frmMT0204 closes, and no reference to that form is kept here.
        Call New frmMT0204().ShowDialog()
        ' Called unconditionally, so gFrmプリント範囲 must have been assigned while the dialog was open.
        gFrmプリント範囲.Dispose()
    End Sub

End Module
