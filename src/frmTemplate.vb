' Declares the form's state: designer control fields, master-data tables, start date and time,
' settings read at start-up, and the integer codes for function keys, radio buttons, input items
' and their paired range boxes. The item codes and range-box codes follow a fixed arithmetic
' pattern, so either can be derived from the other. The radio codes fall into separate decades by
' group. Array and object fields start as Nothing and numeric fields start as zero, so any code
' that reads them must run after they are assigned. Option Strict Off allows implicit narrowing
' and late binding on these fields without casts.
Option Strict Off
Option Explicit On 

Partial Public Class frmTemplate
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls through Handles clauses, and assigning a
    ''' new instance to one of these fields moves the handlers from the old instance to the new one.
    ''' </summary>
    Friend WithEvents chk2_5 As System.Windows.Forms.CheckBox
    Friend WithEvents chk2_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chk2_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chk2_2 As System.Windows.Forms.CheckBox
    Friend WithEvents gbox_chk_2 As System.Windows.Forms.GroupBox
    Friend WithEvents CntFP As cntFkeyPanel.cntFkeyPanel
    Friend WithEvents AxSTARFAX1 As AxSFW95Lib.AxSTARFAX
    Friend WithEvents AxSfwDoc1 As AxSFWDOCLib.AxSfwDoc
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents SIIRE_NM As System.Windows.Forms.ColumnHeader
    Friend WithEvents TENPO_NM As System.Windows.Forms.ColumnHeader
    Friend WithEvents S_DATE As System.Windows.Forms.ColumnHeader
    Friend WithEvents DENP As System.Windows.Forms.ColumnHeader
    Friend WithEvents TANTO As System.Windows.Forms.ColumnHeader
    Friend WithEvents RESULT As System.Windows.Forms.ColumnHeader

    '初期処理補助クラス
    Public gFrmMs_Get As frmMASTER_GET.mfrmMASTER_GET

    '再表示時必須
    Public gdtbTenpo As DataTable
    ''' <summary>
    ''' Each table field stays Nothing until it is assigned, so reading a member of one before it is
    ''' loaded throws a NullReferenceException.
    ''' </summary>
    Public gdtbDbnri As DataTable
    Public gdtbBunri As DataTable
    Public gdtbBumon As DataTable
    Public gdtbSiire As DataTable
    Public gdtbMaker As DataTable
    Public gdtbTanto As DataTable
    Public gdtbSyohn As DataTable
    Public gdtbKmf As DataTable
    Public gdtbClass As DataTable
    Public gdtbRegmf As DataTable
    Public gdtbHinban As DataTable
    Public gdtbColor As DataTable
    Public gdtbSize As DataTable
    Public gdtbKisetu As DataTable

    ''' <summary>
    ''' The date and time are plain Integers, so comparisons are numeric and assigning a value does
    ''' no calendar validation.
    ''' </summary>
    Public gintSTART_Date As Integer
    Public gintSTART_Time As Integer

    ''' <summary>
    ''' The array is declared without bounds and stays Nothing until ReDim gives it a size, so
    ''' indexing it before then throws.
    ''' </summary>
    Public Fkey() As Boolean

    '初期値取得
    Private mintIni会社 As Integer
    Private mintIni店舗 As Integer
    Private mintIni端末 As Integer
    ''' <summary>
    ''' This value is Long, while the settings around it are Integer, so it can hold values outside
    ''' the 32-bit range.
    ''' </summary>
    Private mlngIni担当者 As Long
    Private mintIni担当Level As Integer
    Private mintIni処理店舗 As Integer
    Private mintIni週開始曜日 As Integer
    'プログラムID
    Private mstrPGMID As String

    ''' <summary>
    ''' The flag starts False and the two text box fields below start as Nothing, so the three must
    ''' be set before code relies on them.
    ''' </summary>
    Private mblnCopyFromTo As Boolean '送り処理
    Private mtxtBoxFirst As NnsTextBox.NnsTextBox '送り処理
    Private mtxtBoxLast As NnsTextBox.NnsTextBox '送り処理
    'タグ用番号
    Private mintTag As Integer '項目_26からの番号

    ''' <summary>
    ''' The left positions increase from A to E, and the gap from A to B (335 - 152 = 183) equals
    ''' the gap from D to E (570 - 387 = 183).
    ''' </summary>
    Private Const C_Top_A As Integer = 28
    Private Const C_Left_A As Integer = 152
    Private Const C_Left_B As Integer = 335
    Private Const C_Left_C As Integer = 355
    Private Const C_Left_D As Integer = 387
    Private Const C_Left_E As Integer = 570

    ''' <summary>
    ''' The function-key codes are not contiguous (1, 3, 5 to 8, 12, 13, 17), so they do not form a
    ''' dense index range.
    ''' </summary>
    Public Const C_F終了 As Integer = 1
    Public Const C_F中止 As Integer = 3
    Public Const C_F印刷 As Integer = 5
    Public Const C_F即印刷 As Integer = 6
    Public Const C_FＰＤＦ As Integer = 7
    Public Const C_FＣＳＶ As Integer = 8
    Public Const C_F実行 As Integer = 12
    Public Const C_F担当 As Integer = 13
    Public Const C_F設定 As Integer = 17

    ''' <summary>
    ''' Radio codes hold the group in the tens digit and the item in the units digit: group k, item
    ''' j is (k + 2) * 10 + j. For example, C_RBN2_5 = 4 * 10 + 5 = 45. Items 1 to 9 stay inside
    ''' their group's decade.
    ''' </summary>
    Public Const C_RBN1_1 As Integer = 31
    Public Const C_RBN1_2 As Integer = 32
    Public Const C_RBN1_3 As Integer = 33
    Public Const C_RBN1_4 As Integer = 34
    Public Const C_RBN1_5 As Integer = 35
    Public Const C_RBN1_6 As Integer = 36

    Public Const C_RBN1_7 As Integer = 37
    Public Const C_RBN1_8 As Integer = 38

    Public Const C_RBN2_1 As Integer = 41
    Public Const C_RBN2_2 As Integer = 42
    Public Const C_RBN2_3 As Integer = 43
    Public Const C_RBN2_4 As Integer = 44
    Public Const C_RBN2_5 As Integer = 45
    Public Const C_RBN2_6 As Integer = 46
    Public Const C_RBN2_7 As Integer = 47
    Public Const C_RBN2_8 As Integer = 48

    Public Const C_RBN3_1 As Integer = 51
    Public Const C_RBN3_2 As Integer = 52
    Public Const C_RBN3_3 As Integer = 53
    Public Const C_RBN3_4 As Integer = 54
    Public Const C_RBN3_5 As Integer = 55
    Public Const C_RBN3_6 As Integer = 56
    Public Const C_RBN3_7 As Integer = 57
    Public Const C_RBN3_8 As Integer = 58

    ''' <summary>
    ''' Item codes run from 1 to 26 with no gaps, and C_担当者変更 sits outside that run at 91.
    ''' </summary>
    Public Const C_店舗 As Integer = 1
    Public Const C_年月 As Integer = 2
    Public Const C_日付 As Integer = 3
    Public Const C_大分 As Integer = 4
    Public Const C_分類 As Integer = 5
    Public Const C_部門 As Integer = 6
    Public Const C_仕入先 As Integer = 7
    Public Const C_メーカー As Integer = 8
    Public Const C_商品 As Integer = 9
    Public Const C_得意先 As Integer = 10
    Public Const C_担当者 As Integer = 11
    Public Const C_担当者変更 As Integer = 91 '担当者ラベルNumber保持
    Public Const C_クラス As Integer = 12
    Public Const C_委託 As Integer = 13
    Public Const C_レポート As Integer = 14
    Public Const C_レジ As Integer = 15
    Public Const C_品番 As Integer = 16
    Public Const C_カラー As Integer = 17
    Public Const C_サイズ As Integer = 18
    Public Const C_季節 As Integer = 19
    Public Const C_年月日 As Integer = 20
    Public Const C_年月日２ As Integer = 21
    Public Const C_年月日３ As Integer = 22
    Public Const C_年月日４ As Integer = 23
    Public Const C_年月日５ As Integer = 24
    Public Const C_カラー名称 As Integer = 25
    Public Const C_サイズ名称 As Integer = 26

    ''' <summary>
    ''' Each item code n has two range codes, 2n - 1 in this set and 2n in the T set below. For
    ''' example, C_年月 = 2 gives 3 and 4, and C_サイズ名称 = 26 gives 51 and 52.
    ''' </summary>
    Public Const C_店舗F As Integer = 1
    Public Const C_年月F As Integer = 3
    Public Const C_日付F As Integer = 5
    Public Const C_大分F As Integer = 7
    Public Const C_分類F As Integer = 9
    Public Const C_部門F As Integer = 11
    Public Const C_仕入先F As Integer = 13
    Public Const C_メーカーF As Integer = 15
    Public Const C_商品F As Integer = 17
    Public Const C_得意先F As Integer = 19
    Public Const C_担当者F As Integer = 21
    Public Const C_クラスF As Integer = 23
    Public Const C_委託F As Integer = 25
    Public Const C_レポートF As Integer = 27
    Public Const C_レジF As Integer = 29
    Public Const C_品番F As Integer = 31
    Public Const C_カラーF As Integer = 33
    Public Const C_サイズF As Integer = 35
    Public Const C_季節F As Integer = 37
    Public Const C_年月日F As Integer = 39
    Public Const C_年月日２F As Integer = 41
    Public Const C_年月日３F As Integer = 43
    Public Const C_年月日４F As Integer = 45
    Public Const C_年月日５F As Integer = 47
    Public Const C_カラー名称F As Integer = 49
    Public Const C_サイズ名称F As Integer = 51

    Public Const C_店舗T As Integer = 2
    Public Const C_年月T As Integer = 4
    Public Const C_日付T As Integer = 6
    Public Const C_大分T As Integer = 8
    Public Const C_分類T As Integer = 10
    Public Const C_部門T As Integer = 12
    Public Const C_仕入先T As Integer = 14
    Public Const C_メーカーT As Integer = 16
    Public Const C_商品T As Integer = 18
    Public Const C_得意先T As Integer = 20
    Public Const C_担当者T As Integer = 22
    Public Const C_クラスT As Integer = 24
    Public Const C_委託T As Integer = 26
    Public Const C_レポートT As Integer = 28
    Public Const C_レジT As Integer = 30
    Public Const C_品番T As Integer = 32
    Public Const C_カラーT As Integer = 34
    Public Const C_サイズT As Integer = 36
    Public Const C_季節T As Integer = 38
    Public Const C_年月日T As Integer = 40
    Public Const C_年月日２T As Integer = 42
    Public Const C_年月日３T As Integer = 44
    Public Const C_年月日４T As Integer = 46
    Public Const C_年月日５T As Integer = 48
    Public Const C_カラー名称T As Integer = 50
    Public Const C_サイズ名称T As Integer = 52

    ''' <summary>
    ''' The values 101 to 105 are above the highest range code (52) and above 91, so they never
    ''' equal any of the codes declared above.
    ''' </summary>
    Public Const C_店舗Free As Integer = 101
    Public Const C_部門Free As Integer = 102
    Public Const C_仕入先Free As Integer = 103
    Public Const C_メーカーFree As Integer = 104
    Public Const C_季節Free As Integer = 105

    ''' <summary>
    ''' The checkbox, radio and header codes each restart at 1 and share values with the item codes
    ''' (C_チェック1 = C_ラジオ1 = C_店舗 = 1), so a value from one set has no meaning in another.
    ''' </summary>
    Public Const C_チェック1 As Integer = 1
    Public Const C_チェック2 As Integer = 2

    Public Const C_ラジオ1 As Integer = 1
    Public Const C_ラジオ2 As Integer = 2
    Public Const C_ラジオ3 As Integer = 3

    Public Const C_ヘッダー1 As Integer = 1
    Public Const C_ヘッダー2 As Integer = 2
    Public Const C_ヘッダー3 As Integer = 3
    Public Const C_ヘッダー4 As Integer = 4


    '画面設定情報ファイル読込
    Public mXml画面定義 As XmlData
    Public gudt項目Data() As 項目
    Public gudtチェックボックス項目Data() As チェックボックス項目
    ''' <summary>
    ''' The radio entries use the checkbox element type, so both arrays hold the same structure.
    ''' </summary>
    Public gudtラジオボックス項目Data() As チェックボックス項目
    Public gudtCommandData() As Command項目

    Private mintMax_項目 As Integer

    Private mobjCommDB As clsCommDB.mclsCommDB
    Public gobjTanto As clsTANTO.mclsTANTO
    Public gobj日付管理 As cls共通.mCls日付管理

    ''' <summary>
    ''' RaiseEvent does nothing when no handler is attached, so raising this event before anything
    ''' subscribes has no effect.
    ''' </summary>
    Public Event Frmプリント範囲_Out As Frmプリント範囲_OutEventHandler

    Public gudtSystmInfo As clsSYSTM.mclsSYSTM.Data
    ''' <summary>
    ''' Until it is assigned, this field holds ConnectionState.Closed, which is the enum's zero
    ''' value.
    ''' </summary>
    Private mIniCnnState As System.Data.ConnectionState

    Public gintSyohnTenpoLock As Integer
    Public Const C_NM_NG As String = "未登録"

End Class
