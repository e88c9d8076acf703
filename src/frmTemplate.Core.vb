''' <summary>
''' Builds a screen from a screen-definition XML file and a shared mclsCommDB. The constructor
''' copies the start-up settings, gives the staff reader and the master-search dialog the shared
''' connection, loads the item arrays through XmlData, and fetches each master whose item flag is
''' nonzero. It then fills the paired combos and shows the staff name in the header. Keyboard F1–F12
''' and panel clicks pass through CntFP's enabled-key check before reaching CntFP_cntFkey_Down,
''' which handles C_F担当 itself and raises Frmプリント範囲_Out for every other key. The remaining helpers
''' run SQL with error logging, look up names in loaded masters, show a calendar picker and turn
''' closing months into dates. This delegate is a handler shape that takes a key number.
''' </summary>
Public Delegate Sub Frmプリント範囲_OutEventHandler(ByVal e As Integer)

Partial Public Class frmTemplate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 共通オブジェクトの設定と画面定義ファイル（strXMLFile）から画面を作成する。
    ''' </summary>
    Public Sub New(ByVal objCommDB As clsCommDB.mclsCommDB, ByVal strXMLFile As String)
        InitializeComponent()

        '初期値取得
        mobjCommDB = objCommDB
        ' The values are copied once, so later changes in objCommDB do not reach this screen.
        mstrPGMID = objCommDB.mstrPGMID
        With objCommDB.Xml初期設定
            mintIni会社 = .Xml会社
            mintIni店舗 = .Xml店舗
            mintIni端末 = .Xml端末
            mlngIni担当者 = .Xml担当者
            mintIni担当Level = .Xml担当Level
            mintIni処理店舗 = .Xml処理店舗
            mintIni週開始曜日 = .Xml週開始曜日
            ' CntHP must already exist, which is why InitializeComponent runs first.
            CntHP.mcntHP_NAME(3) = .Xml名称
        End With
        ' Kept as numbers, so 09:30:05 becomes 93005.
        gintSTART_Date = CInt(Now.ToString("yyyyMMdd"))
        gintSTART_Time = CInt(Now.ToString("HHmmss"))
        ' Valid indices are 0 to C_F設定. subFkey_Function reads C_F終了 to C_F担当, which must lie
        ' inside that range.
        ReDim Fkey(C_F設定)

        ' mint締日 starts at 0, so until it is set the month conversions give calendar months.
        gobj日付管理 = New cls共通.mCls日付管理
        gobjTanto = New clsTANTO.mclsTANTO
        ' Both readers share the connection opened by pfc共通開始.
        gobjTanto.mcnnMate = objCommDB.mcnnMate
        gobjTanto.mobjcommDB = objCommDB
        gFrmMs_Get = New frmMASTER_GET.mfrmMASTER_GET
        gFrmMs_Get.mcnnMate = objCommDB.mcnnMate
        gFrmMs_Get.mobjCmn = objCommDB
        gFrmMs_Get.mintInKaisya = mintIni会社

        '画面定義ファイル読込
        mXml画面定義 = New XmlData(strXMLFile)
        ' The minimum index keeps every fixed item index up to C_サイズ名称 present even when the file
        ' defines fewer items.
        gudt項目Data = mXml画面定義.fncGetData(Of 項目)("項目", C_サイズ名称)
        gudtチェックボックス項目Data = mXml画面定義.fncGetData(Of チェックボックス項目)("チェックボックス項目", C_チェック2)
        gudtラジオボックス項目Data = mXml画面定義.fncGetData(Of チェックボックス項目)("ラジオボックス項目", C_ラジオ2)
        gudtCommandData = mXml画面定義.fncGetData(Of Command項目)("Command項目", 1)
        ' This is the highest item index, not a count.
        mintMax_項目 = gudt項目Data.Length - 1

        '表示する項目のマスター
        If gudt項目Data(C_店舗).mintFlag <> 0 Then gdtbTenpo = gFrmMs_Get.fncMaster_Get(3)
        ' Masters whose item flag is 0 stay Nothing. subCombo_Set and fncGetNM_MyTable treat
        ' Nothing as no data.
        If gudt項目Data(C_仕入先).mintFlag <> 0 Then gdtbSiire = gFrmMs_Get.fncMaster_Get(8)
        If gudt項目Data(C_担当者).mintFlag <> 0 Then gdtbTanto = gFrmMs_Get.fncMaster_Get(14)

        Call sub画面項目セット処理()

        'コンボの Tag に隣のテキストボックス、リストにマスター
        For Each objCbo As ComboBox In Me.Controls.OfType(Of ComboBox)()
            ' "cbo店舗From" is paired with "txt店舗From". False searches only the form's direct
            ' children.
            Dim objTxt() As Control = Me.Controls.Find("txt" & objCbo.Name.Substring(3), False)
            ' A combo with no matching text box keeps its Tag unchanged.
            If objTxt.Length > 0 Then objCbo.Tag = objTxt(0)
        Next
        Call subCombo_Set(gdtbTenpo, cbo店舗From, cbo店舗To)
        Call subCombo_Set(gdtbSiire, cbo仕入先from, cbo仕入先To)
        Call subCombo_Set(gdtbTanto, cbo担当者From, cbo担当者To)

        '担当者
        CntHP.mcntHP_NAME(8) = mlngIni担当者.ToString
        ' Slot 8 is filled first because subTANTO_Get reads it. False skips the refresh because
        ' the form is not shown yet.
        Call subTANTO_Get(False)

        Call sub画面初期化()
    End Sub

    Private Sub subCombo_Set(ByVal dtb As DataTable, ByVal ParamArray objCbo() As ComboBox)
        ' With no master loaded, the combos are left empty.
        If dtb Is Nothing Then Exit Sub
        For Each cbo As ComboBox In objCbo
            For Each row As DataRow In dtb.Rows
                ' Each entry reads "CD NM", so code 12 appears as "12 " followed by its name.
                cbo.Items.Add(row.Item("CD").ToString & " " & row.Item("NM").ToString)
            Next
        Next
    End Sub

    ''' <summary>画面タイトル（ヘッダーパネルの 0 番）</summary>
    Public WriteOnly Property gHeaderTitle() As String
        Set(ByVal value As String)
            CntHP.mcntHP_NAME(0) = value
        End Set
    End Property

    ''' <summary>
    ''' ファンクションキー（パネルのボタン、画面の F1～F12、ラジオボタンの 31～58）。担当者（F13）は
    ''' この画面で選び、その他は Frmプリント範囲_Out で呼び出し元へ渡す。
    ''' </summary>
    Public Sub CntFP_cntFkey_Down(ByVal intKey As Integer) Handles CntFP.cntFkey_Down
        ' The staff key is handled here and never raised to the caller.
        If intKey = C_F担当 Then
            Call fnc検索ByMasterGet(-14, 0)
            Exit Sub
        End If
        RaiseEvent Frmプリント範囲_Out(intKey)
    End Sub

    Private Sub frmTemplate_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' F13 falls outside this range, so it is reachable only through the panel button.
        If Keys.F1 <= e.KeyCode AndAlso e.KeyCode <= Keys.F12 Then
            e.Handled = True
            ' F5 gives key 5. Disabled keys are dropped inside cntsubFP_KeyDown.
            CntFP.cntsubFP_KeyDown(e.KeyCode - Keys.F1 + 1)
        End If
    End Sub

    ''' <summary>Fkey() をファンクションキーパネルに反映する。</summary>
    Public Sub subFkey_Function()
        For i As Integer = C_F終了 To C_F担当
            CntFP.mcntFPintF_FUNC(i) = Fkey(i)
        Next
        ' Mode prgBar also redraws the message line from mcntFPstrMsg.
        CntFP.cntsubFP_Disp(enmControlPanel.prgBar)
    End Sub

    ''' <summary>更新系 SQL の実行。返り値: 件数、エラー時 -1</summary>
    Public Function ExecuteNonQuery(ByVal strSQL As String) As Integer
        Dim cmdSQL As New OracleCommand
        Try
            cmdSQL.CommandText = strSQL
            ' Runs on the shared connection without a transaction, so each statement stands alone.
            cmdSQL.Connection = mobjCommDB.mcnnMate
            Return cmdSQL.ExecuteNonQuery()
        Catch ex As Exception
            ' The failing SQL text is written to the error log with the exception message.
            mobjCommDB.psbログ出力ERR(mstrPGMID, strSQL, ex)
            ' -1 separates a failure from a successful statement that touched 0 rows.
            Return -1
        End Try
    End Function

    ''' <summary>読込済みマスター（CD, NM）から名称を返す。無ければ C_NM_NG。</summary>
    Public Function fncGetNM_MyTable(ByVal dtb As DataTable, ByVal lngCD As Long) As String
        If Not dtb Is Nothing Then
            For Each row As DataRow In dtb.Rows
                ' Scans row by row and returns the first match. CLng throws when a CD value is not
                ' numeric.
                If CLng(row.Item("CD")) = lngCD Then Return row.Item("NM").ToString
            Next
        End If
        ' Returned both for a table that is Nothing and for a code that is not found.
        Return C_NM_NG
    End Function

    ''' <summary>カレンダー（日付選択）で選んだ日付を mintTag の日付テキストボックスへ入れる。</summary>
    Private Sub subCalender_Syori()
        Dim objTxt As NnsTextBox.NnsTextBox = Nothing
        For Each txt As NnsTextBox.NnsTextBox In Me.Controls.OfType(Of NnsTextBox.NnsTextBox)()
            ' Tags are compared as text with mintTag, and the last matching box wins.
            If CStr(txt.Tag) = mintTag.ToString Then objTxt = txt
        Next
        ' With no matching box, no calendar is shown.
        If objTxt Is Nothing Then Exit Sub

        Dim frmCal As New Form
        Dim dtpDate As New DateTimePicker
        Dim btnOK As New Button
        Dim dtmDate As Date
        frmCal.Text = "カレンダー"
        frmCal.FormBorderStyle = FormBorderStyle.FixedDialog
        frmCal.StartPosition = FormStartPosition.CenterParent
        frmCal.MinimizeBox = False
        frmCal.MaximizeBox = False
        frmCal.ShowInTaskbar = False
        frmCal.ClientSize = New Size(256, 40)
        dtpDate.Format = DateTimePickerFormat.Custom
        dtpDate.CustomFormat = "yyyy/MM/dd"
        dtpDate.SetBounds(8, 8, 160, 24)
        ' Text that does not parse leaves the picker on its default value, the current date.
        If Date.TryParse(objTxt.Text, dtmDate) Then dtpDate.Value = dtmDate
        btnOK.Text = "OK"
        btnOK.DialogResult = DialogResult.OK
        btnOK.SetBounds(176, 8, 72, 24)
        frmCal.AcceptButton = btnOK
        frmCal.Controls.Add(dtpDate)
        frmCal.Controls.Add(btnOK)
        ' Closing with the title-bar button changes nothing in the text box.
        If frmCal.ShowDialog(Me) = DialogResult.OK Then
            '年月（Tag 3,4）は年月のみ
            If mintTag = C_年月F Or mintTag = C_年月T Then
                ' A year-month box gets "2024/05" rather than a full date.
                objTxt.Text = dtpDate.Value.ToString("yyyy/MM")
            Else
                objTxt.Text = dtpDate.Value.ToString("yyyy/MM/dd")
            End If
        End If
        ' A form shown with ShowDialog is not disposed on close, so it is disposed here.
        frmCal.Dispose()
    End Sub

    ''' <summary>年月From の締月の開始日を日付From へ</summary>
    Private Sub subSYyyyMm_To_SDate()
        ' With 締日 20, "2024/05" gives 20240421, which formats as "2024/04/21". A blank 年月From
        ' makes CInt throw.
        txt日付From.Text = Format(gobj日付管理.fnc締月開始日(CInt(Replace(txt年月From.Text, "/", ""))), "0000/00/00")
    End Sub

    ''' <summary>年月To の締月の終了日を日付To へ</summary>
    Private Sub subEYyyyMm_To_EDate()
        ' With 締日 20, "2024/05" gives 20240520, which formats as "2024/05/20".
        txt日付To.Text = Format(gobj日付管理.fnc締月終了日(CInt(Replace(txt年月To.Text, "/", ""))), "0000/00/00")
    End Sub

    ''' <summary>ヘッダーの担当者コード（8）から担当者名（9）を表示する。blnDisp でヘッダーを再表示。</summary>
    Private Sub subTANTO_Get(ByVal blnDisp As Boolean)
        With gobjTanto
            .mudtTANTO(0).mintKAISYA = mintIni会社
            ' Val reads the leading digits, so a blank header gives code 0.
            .mudtTANTO(0).mlngCD = CLng(Val(CntHP.mcntHP_NAME(8)))
            If .fnc担当者_get() Then
                CntHP.mcntHP_NAME(9) = .mudtTANTO(0).mstrNM
            Else
                ' An unknown code shows C_NM_NG rather than leaving the old name.
                CntHP.mcntHP_NAME(9) = C_NM_NG
            End If
        End With
        ' The setters only invalidate, and Refresh repaints at once.
        If blnDisp Then CntHP.Refresh()
    End Sub

End Class
