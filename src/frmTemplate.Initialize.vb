' Fills the range-selection form's input controls from the per-item settings array gudt項目Data,
' which is indexed by the C_ constants. It sets the initial From/To codes, the name labels looked
' up in the master tables, the month and day ranges, and the checkbox and radio defaults. Some
' helpers swap a From/To code pair for one wide name label plus an editable free-text box.
' Handlers shared by many text boxes show an item memo on focus and call SelectFromMasterGet on
' validation, on the Home key or on a double-click. sub画面初期化 reads gudt項目Data, the master tables,
' the check and radio arrays and gudtCommandData, so these must be loaded before it runs.
Imports System.Data.OracleClient
Imports System.Math

Partial Public Class frmTemplate
    Inherits System.Windows.Forms.Form

    '<<<追加箇所>>> START 2011.12.13
    Private Sub Sub画面項目セット店舗_Sub()
        Dim lngCnt As Integer
        ' lngCnt is the store item's slot in gudt項目Data; its position and flag drive the layout
        ' below.
        lngCnt = C_店舗

        ' Only flags 10 and 11 collapse the store layout. For any other flag the designer layout
        ' is left as it is.
        If gudt項目Data(lngCnt).mintFlag = 10 Or gudt項目Data(lngCnt).mintFlag = 11 Then '特殊<-追加 2012.01.31
            txt店舗From.Visible = False
            cbo店舗From.Visible = False
            lbl店舗NmFrom.Visible = False
            lbl店舗NmTo.Visible = False

            ' The From name label moves to the item's configured position, shifted right by
            ' C_Left_A. It is sized 438 by 50 with top-left alignment, so a long name can wrap in
            ' the space the hidden code boxes used.
            lbl店舗NmFrom.Top = gudt項目Data(lngCnt).mintPosY
            lbl店舗NmFrom.Left = gudt項目Data(lngCnt).mintPosX + C_Left_A
            lbl店舗NmFrom.Width = 438
            lbl店舗NmFrom.Height = 50
            lbl店舗NmFrom.TextAlign = ContentAlignment.TopLeft
            ' It was hidden a few lines above and is shown again only once it has been
            ' repositioned.
            lbl店舗NmFrom.Visible = True

        End If
    End Sub

    Private Sub Sub画面項目セット部門_Sub()
        Dim lngCnt As Integer
        lngCnt = C_部門

        ' Unlike the store helper this runs with no flag check: the code boxes, the combo and both
        ' name labels are always hidden first.
        txt部門From.Visible = False
        cbo部門From.Visible = False
        lbl部門NmFrom.Visible = False
        lbl部門NmTo.Visible = False

        lbl部門NmFrom.Top = gudt項目Data(lngCnt).mintPosY
        lbl部門NmFrom.Left = gudt項目Data(lngCnt).mintPosX + C_Left_A
        lbl部門NmFrom.Width = 438
        lbl部門NmFrom.Height = 50
        lbl部門NmFrom.TextAlign = ContentAlignment.TopLeft
        lbl部門NmFrom.Visible = True


        ' The free-text box takes over input from the hidden code boxes. It is made visible,
        ' editable and reachable with Tab.
        txt部門Free.Visible = True
        txt部門Free.ReadOnly = False
        txt部門Free.TabStop = True
    End Sub

    Private Sub Sub画面項目セット仕入先_Sub()
        Dim lngCnt As Integer
        lngCnt = C_仕入先

        ' Same collapse as the department helper, applied to the supplier controls and item slot
        ' C_仕入先.
        txt仕入先From.Visible = False
        cbo仕入先from.Visible = False
        lbl仕入先NmFrom.Visible = False
        lbl仕入先NmTo.Visible = False

        lbl仕入先NmFrom.Top = gudt項目Data(lngCnt).mintPosY
        lbl仕入先NmFrom.Left = gudt項目Data(lngCnt).mintPosX + C_Left_A
        lbl仕入先NmFrom.Width = 438
        lbl仕入先NmFrom.Height = 50
        lbl仕入先NmFrom.TextAlign = ContentAlignment.TopLeft
        lbl仕入先NmFrom.Visible = True

        txt仕入先Free.Visible = True
        txt仕入先Free.ReadOnly = False
        txt仕入先Free.TabStop = True
    End Sub

    Private Sub Sub画面項目セットメーカー_Sub()
        Dim lngCnt As Integer
        lngCnt = C_メーカー

        ' Same collapse as the department helper, applied to the maker controls and item slot
        ' C_メーカー.
        txtメーカーFrom.Visible = False
        cboメーカーFrom.Visible = False
        lblメーカーNmFrom.Visible = False
        lblメーカーNmTo.Visible = False

        lblメーカーNmFrom.Top = gudt項目Data(lngCnt).mintPosY
        lblメーカーNmFrom.Left = gudt項目Data(lngCnt).mintPosX + C_Left_A
        lblメーカーNmFrom.Width = 438
        lblメーカーNmFrom.Height = 50
        lblメーカーNmFrom.TextAlign = ContentAlignment.TopLeft
        lblメーカーNmFrom.Visible = True

        txtメーカーFree.Visible = True
        txtメーカーFree.ReadOnly = False
        txtメーカーFree.TabStop = True
    End Sub

    Private Sub Sub画面項目セット季節_Sub()
        Dim lngCnt As Integer
        lngCnt = C_季節

        ' Same collapse as the department helper, applied to the season controls and item slot
        ' C_季節.
        txt季節From.Visible = False
        cbo季節From.Visible = False
        lbl季節NmFrom.Visible = False
        lbl季節NmTo.Visible = False

        lbl季節NmFrom.Top = gudt項目Data(lngCnt).mintPosY
        lbl季節NmFrom.Left = gudt項目Data(lngCnt).mintPosX + C_Left_A
        lbl季節NmFrom.Width = 438
        lbl季節NmFrom.Height = 50
        lbl季節NmFrom.TextAlign = ContentAlignment.TopLeft
        lbl季節NmFrom.Visible = True

        txt季節Free.Visible = True
        txt季節Free.ReadOnly = False
        txt季節Free.TabStop = True
    End Sub
    '<<<追加箇所>>> END
    Public Sub sub画面初期化(Optional ByVal blnShown As Boolean = False)
        '店舗コード
        If gudt項目Data(C_店舗).mintFlag > 0 Then

            '指定会社CD
            If mintIni処理店舗 = 99999 Then
                ' When mintIni処理店舗 is 99999 the configured initial range is used, but only for
                ' flags 1, 10 and 11. Other positive flags leave the store boxes untouched.
                If (gudt項目Data(C_店舗).mintFlag = 1 Or gudt項目Data(C_店舗).mintFlag = 10 Or gudt項目Data(C_店舗).mintFlag = 11) Then '特殊<-追加 2012.01.31

                    ' The numeric initial values are converted to text here and then back with
                    ' CInt for the name lookups. Text that is not numeric makes CInt throw.
                    txt店舗From.Text = gudt項目Data(C_店舗).mlngInitFrom
                    txt店舗To.Text = gudt項目Data(C_店舗).mlngInitTo
                    '店舗名称
                    lbl店舗NmFrom.Text = fncGetNM_MyTable(gdtbTenpo, CInt(txt店舗From.Text))
                    lbl店舗NmTo.Text = fncGetNM_MyTable(gdtbTenpo, CInt(txt店舗To.Text))
                End If
            Else
                ' Otherwise both ends are pinned to the one store in mintIni処理店舗. For example, 12
                ' gives From = To = 12, and both labels get that store's name.
                txt店舗From.Text = mintIni処理店舗
                lbl店舗NmFrom.Text = fncGetNM_MyTable(gdtbTenpo, mintIni処理店舗)
                txt店舗To.Text = mintIni処理店舗
                lbl店舗NmTo.Text = fncGetNM_MyTable(gdtbTenpo, mintIni処理店舗)
            End If

        Else
            ' A flag of zero or less means the store item is not used. Unless blnShown is True,
            ' chk1_2 is set again further down from gudtチェックボックス項目Data(1).
            chk1_2.Checked = True
        End If
        '年月
        If CInt(gudt項目Data(C_年月).mlngInitFrom) = 0 Then
            ' 0 means no initial month, so the start month is taken from gintSTART_Date. The /
            ' operator gives a Double: 20120131 / 100 = 201201.31. The "0000/00" format rounds
            ' that to 201201 and shows 2012/01, since the day part is never more than .31.
            txt年月From.Text = Format(gintSTART_Date / 100, "0000/00")
        Else
            txt年月From.Text = Format(CInt(gudt項目Data(C_年月).mlngInitFrom), "0000/00")
        End If

        ' 999999 stands for an open upper month. It is replaced by the same start month as the
        ' lower end.
        If CInt(gudt項目Data(C_年月).mlngInitTo) = 999999 Then
            txt年月To.Text = Format(gintSTART_Date / 100, "0000/00")
        Else
            txt年月To.Text = Format(CInt(gudt項目Data(C_年月).mlngInitTo), "0000/00")
        End If

        ' Week start, fiscal-year start and closing day are copied into gobj日付管理. This happens
        ' before the month-to-date conversions below are called.
        gobj日付管理.mint週開始 = mintIni週開始曜日
        gobj日付管理.mint期首 = gudtSystmInfo.mintHAJIME
        gobj日付管理.mint締日 = gudtSystmInfo.mintSIME

        ' With month flag 1 the month range fills the day range. If mintToTxtFlag is 0 the To
        ' month first copies the From month, so a single month is converted at both ends.
        If gudt項目Data(C_年月).mintFlag = 1 Then
            Call subSYyyyMm_To_SDate()
            If gudt項目Data(C_年月).mintToTxtFlag = 0 Then
                txt年月To.Text = txt年月From.Text
            End If
            Call subEYyyyMm_To_EDate()
        Else
            ' Otherwise the day range takes its own initial values. 0 falls back to
            ' gintSTART_Date, so 20120131 shows as 2012/01/31. 99999999 marks an open upper end
            ' and gets the same date.
            If CInt(gudt項目Data(C_日付).mlngInitFrom) = 0 Then
                txt日付From.Text = Format(gintSTART_Date, "0000/00/00")
            Else
                txt日付From.Text = Format(CInt(gudt項目Data(C_日付).mlngInitFrom), "0000/00/00")
            End If
            If CInt(gudt項目Data(C_日付).mlngInitTo) = 99999999 Then
                txt日付To.Text = Format(gintSTART_Date, "0000/00/00")
            Else
                txt日付To.Text = Format(CInt(gudt項目Data(C_日付).mlngInitTo), "0000/00/00")
            End If
        End If
        '起動時のみ下記実行
        If blnShown = True Then
            ' With blnShown True only the store and date fields are refreshed. The code fields,
            ' labels, check and radio defaults, function keys and focus below stay as they were.
            Exit Sub
        End If

        '大分類
        txt大分類From.Text = gudt項目Data(C_大分).mlngInitFrom
        txt大分類To.Text = gudt項目Data(C_大分).mlngInitTo
        '分類
        txt分類From.Text = gudt項目Data(C_分類).mlngInitFrom
        txt分類To.Text = gudt項目Data(C_分類).mlngInitTo
        '部門
        txt部門From.Text = gudt項目Data(C_部門).mlngInitFrom
        txt部門To.Text = gudt項目Data(C_部門).mlngInitTo
        '仕入先
        txt仕入先From.Text = gudt項目Data(C_仕入先).mlngInitFrom
        txt仕入先To.Text = gudt項目Data(C_仕入先).mlngInitTo
        'メーカー
        txtメーカーFrom.Text = gudt項目Data(C_メーカー).mlngInitFrom
        txtメーカーTo.Text = gudt項目Data(C_メーカー).mlngInitTo
        '商品CD
        txt商品From.Text = gudt項目Data(C_商品).mlngInitFrom
        txt商品To.Text = gudt項目Data(C_商品).mlngInitTo
        '得意先CD
        txt得意先From.Text = gudt項目Data(C_得意先).mlngInitFrom
        txt得意先To.Text = gudt項目Data(C_得意先).mlngInitTo
        '担当者
        txt担当者From.Text = gudt項目Data(C_担当者).mlngInitFrom
        txt担当者To.Text = gudt項目Data(C_担当者).mlngInitTo
        'クラスCD
        txtクラスFrom.Text = gudt項目Data(C_クラス).mlngInitFrom
        txtクラスTo.Text = gudt項目Data(C_クラス).mlngInitTo
        '委託CD
        txt委託From.Text = gudt項目Data(C_委託).mlngInitFrom
        txt委託To.Text = gudt項目Data(C_委託).mlngInitTo

        'レポート95CD  <---追加　2007/07/03
        txtレポートFrom.Text = gudt項目Data(C_レポート).mlngInitFrom
        txtレポートTo.Text = gudt項目Data(C_レポート).mlngInitTo

        'レジマスCD　　<---追加　2007/12/08
        txtレジFrom.Text = gudt項目Data(C_レジ).mlngInitFrom
        txtレジTo.Text = gudt項目Data(C_レジ).mlngInitTo

        '商品CD(文字コード)
        txt品番From.Text = gudt項目Data(C_品番).mstrInitFrom
        txt品番to.Text = gudt項目Data(C_品番).mstrInitTo

        'カラーコード・サイズコード　<---ここから追加　2012.01.11
        'ｶﾗｰCD項目を復活
        txtカラーFrom.Text = gudt項目Data(C_カラー).mlngInitFrom
        txtカラーTo.Text = gudt項目Data(C_カラー).mlngInitTo
        txtサイズFrom.Text = gudt項目Data(C_サイズ).mlngInitFrom
        txtサイズTo.Text = gudt項目Data(C_サイズ).mlngInitTo


        '季節CD　<---ここから追加　2005/10/31
        txt季節From.Text = gudt項目Data(C_季節).mlngInitFrom
        txt季節To.Text = gudt項目Data(C_季節).mlngInitTo

        '年月日T追加　<---追加　2006.03.03
        '日付
        txt年月日From.Text = Format(CInt(gudt項目Data(C_年月日).mlngInitFrom), "0000/00/00")
        txt年月日To.Text = Format(CInt(gudt項目Data(C_年月日).mlngInitTo), "0000/00/00")
        '初期値を使用している商品CDが複数あるので
        '初期値がない場合の処理を追加
        If gudt項目Data.Length > 24 Then '配列数が0から始まるけど、項目数は1から始まっているので
            txt年月日５From.Text = Format(CInt(gudt項目Data(C_年月日５).mlngInitFrom), "0000/00/00")
            txt年月日５To.Text = Format(CInt(gudt項目Data(C_年月日５).mlngInitTo), "0000/00/00")
        End If

        If gudt項目Data.Length > 21 Then
            txt年月日２From.Text = Format(CInt(gudt項目Data(C_年月日２).mlngInitFrom), "0000/00/00")
            txt年月日２To.Text = Format(CInt(gudt項目Data(C_年月日２).mlngInitTo), "0000/00/00")
        End If
        If gudt項目Data.Length > 22 Then
            txt年月日３From.Text = Format(CInt(gudt項目Data(C_年月日３).mlngInitFrom), "0000/00/00")
            txt年月日３To.Text = Format(CInt(gudt項目Data(C_年月日３).mlngInitTo), "0000/00/00")
        End If
        If gudt項目Data.Length > 23 Then
            txt年月日４From.Text = Format(CInt(gudt項目Data(C_年月日４).mlngInitFrom), "0000/00/00")
            txt年月日４To.Text = Format(CInt(gudt項目Data(C_年月日４).mlngInitTo), "0000/00/00")
        End If

        '名称
        ' Flag = 0 .... 画面に表示しない
        ' Flag = 1 .... 画面に表示して、名称表示もする。
        '大分類名
        If gudt項目Data(C_大分).mintFlag = 1 Then
            lbl大分類NmFrom.Text = fncGetNM_MyTable(gdtbDbnri, CInt(txt大分類From.Text))
            lbl大分類NmTo.Text = fncGetNM_MyTable(gdtbDbnri, CInt(txt大分類To.Text))
        End If
        '分類名
        If gudt項目Data(C_分類).mintFlag = 1 Then
            lbl分類NmFrom.Text = fncGetNM_MyTable(gdtbBunri, CInt(txt分類From.Text))
            lbl分類NmTo.Text = fncGetNM_MyTable(gdtbBunri, CInt(txt分類To.Text))
        End If
        '部門
        If gudt項目Data(C_部門).mintFlag = 1 Then
            lbl部門NmFrom.Text = fncGetNM_MyTable(gdtbBumon, CInt(txt部門From.Text))
            lbl部門NmTo.Text = fncGetNM_MyTable(gdtbBumon, CInt(txt部門To.Text))
        End If
        '仕入先
        If gudt項目Data(C_仕入先).mintFlag = 1 Then
            lbl仕入先NmFrom.Text = fncGetNM_MyTable(gdtbSiire, CInt(txt仕入先From.Text))
            lbl仕入先NmTo.Text = fncGetNM_MyTable(gdtbSiire, CInt(txt仕入先To.Text))
        End If
        'メーカー
        If gudt項目Data(C_メーカー).mintFlag = 1 Then
            lblメーカーNmFrom.Text = fncGetNM_MyTable(gdtbMaker, CInt(txtメーカーFrom.Text))
            lblメーカーNmTo.Text = fncGetNM_MyTable(gdtbMaker, CInt(txtメーカーTo.Text))
        End If
        '得意先
        If gudt項目Data(C_得意先).mintFlag = 1 Then
            ' Customer, staff, class and register codes are converted with CType to Long instead
            ' of Integer before the lookup.
            lbl得意先NmFrom.Text = fncGetNM_MyTable(gdtbKmf, CType(txt得意先From.Text, Long))
            lbl得意先NmTo.Text = fncGetNM_MyTable(gdtbKmf, CType(txt得意先To.Text, Long))
        End If
        '担当者
        If gudt項目Data(C_担当者).mintFlag = 1 Then
            lbl担当者NmFrom.Text = fncGetNM_MyTable(gdtbTanto, CType(txt担当者From.Text, Long))
            lbl担当者NmTo.Text = fncGetNM_MyTable(gdtbTanto, CType(txt担当者To.Text, Long))
        End If
        'クラス
        If gudt項目Data(C_クラス).mintFlag = 1 Then
            lblクラスNmFrom.Text = fncGetNM_MyTable(gdtbClass, CType(txtクラスFrom.Text, Long))
            lblクラスNmTo.Text = fncGetNM_MyTable(gdtbClass, CType(txtクラスTo.Text, Long))
        End If

        'レジCD　<---追加　2007/12/08
        If gudt項目Data(C_レジ).mintFlag = 1 Then
            lblレジNmFrom.Text = fncGetNM_MyTable(gdtbRegmf, CType(txtレジFrom.Text, Long))
            lblレジNmTo.Text = fncGetNM_MyTable(gdtbRegmf, CType(txtレジTo.Text, Long))
        End If

        '商品CD
        lbl品番NmFrom.Text = ""
        lbl品番NmTo.Text = ""

        ' When the optional colour-name item exists and its flag is 1, its string initial values
        ' replace the numeric colour codes set earlier in the same boxes.
        If gudt項目Data.Length > 25 Then
            If gudt項目Data(C_カラー名称).mintFlag = 1 Then
                txtカラーFrom.Text = gudt項目Data(C_カラー名称).mstrInitFrom
                txtカラーTo.Text = gudt項目Data(C_カラー名称).mstrInitTo
            End If
        End If

        ' The same replacement as for colour, applied to the size boxes when the size-name item
        ' exists with flag 1.
        If gudt項目Data.Length > 26 Then
            If gudt項目Data(C_サイズ名称).mintFlag = 1 Then
                txtサイズFrom.Text = gudt項目Data(C_サイズ名称).mstrInitFrom
                txtサイズTo.Text = gudt項目Data(C_サイズ名称).mstrInitTo
            End If
        End If

        '選択項目（ラジオ、チェックボックス）初期値設定
        chk1_1.Checked = gudtチェックボックス項目Data(1).mblnchkNm1_Chk
        chk1_2.Checked = gudtチェックボックス項目Data(1).mblnchkNm2_Chk
        chk1_3.Checked = gudtチェックボックス項目Data(1).mblnchkNm3_Chk
        chk1_4.Checked = gudtチェックボックス項目Data(1).mblnchkNm4_Chk
        chk1_5.Checked = gudtチェックボックス項目Data(1).mblnchkNm5_Chk
        chk1_6.Checked = gudtチェックボックス項目Data(1).mblnchkNm6_Chk
        rbn1_1.Checked = gudtラジオボックス項目Data(1).mblnchkNm1_Chk
        rbn1_2.Checked = gudtラジオボックス項目Data(1).mblnchkNm2_Chk
        rbn1_3.Checked = gudtラジオボックス項目Data(1).mblnchkNm3_Chk
        rbn1_4.Checked = gudtラジオボックス項目Data(1).mblnchkNm4_Chk
        rbn1_5.Checked = gudtラジオボックス項目Data(1).mblnchkNm5_Chk
        rbn1_6.Checked = gudtラジオボックス項目Data(1).mblnchkNm6_Chk
        rbn1_7.Checked = gudtラジオボックス項目Data(1).mblnchkNm7_Chk
        rbn1_8.Checked = gudtラジオボックス項目Data(1).mblnchkNm8_Chk

        chk2_1.Checked = gudtチェックボックス項目Data(2).mblnchkNm1_Chk
        chk2_2.Checked = gudtチェックボックス項目Data(2).mblnchkNm2_Chk
        chk2_3.Checked = gudtチェックボックス項目Data(2).mblnchkNm3_Chk
        chk2_4.Checked = gudtチェックボックス項目Data(2).mblnchkNm4_Chk
        chk2_5.Checked = gudtチェックボックス項目Data(2).mblnchkNm5_Chk
        chk2_6.Checked = gudtチェックボックス項目Data(2).mblnchkNm6_Chk
        rbn2_1.Checked = gudtラジオボックス項目Data(2).mblnchkNm1_Chk
        rbn2_2.Checked = gudtラジオボックス項目Data(2).mblnchkNm2_Chk
        rbn2_3.Checked = gudtラジオボックス項目Data(2).mblnchkNm3_Chk
        rbn2_4.Checked = gudtラジオボックス項目Data(2).mblnchkNm4_Chk
        rbn2_5.Checked = gudtラジオボックス項目Data(2).mblnchkNm5_Chk
        rbn2_6.Checked = gudtラジオボックス項目Data(2).mblnchkNm6_Chk
        rbn2_7.Checked = gudtラジオボックス項目Data(2).mblnchkNm7_Chk
        rbn2_8.Checked = gudtラジオボックス項目Data(2).mblnchkNm8_Chk
        If gudtラジオボックス項目Data.Length = 4 Then
            rbn3_1.Checked = gudtラジオボックス項目Data(3).mblnchkNm1_Chk
            rbn3_2.Checked = gudtラジオボックス項目Data(3).mblnchkNm2_Chk
            rbn3_3.Checked = gudtラジオボックス項目Data(3).mblnchkNm3_Chk
            rbn3_4.Checked = gudtラジオボックス項目Data(3).mblnchkNm4_Chk
            rbn3_5.Checked = gudtラジオボックス項目Data(3).mblnchkNm5_Chk
            rbn3_6.Checked = gudtラジオボックス項目Data(3).mblnchkNm6_Chk
            rbn3_7.Checked = gudtラジオボックス項目Data(3).mblnchkNm7_Chk
            rbn3_8.Checked = gudtラジオボックス項目Data(3).mblnchkNm8_Chk
        End If

        ' Called only after every check and radio default has been applied.
        subFkey_Function()

        ' When group-2 radios have flag 1 and command data is present, each of radios 1 to 6 that
        ' is not checked is disabled. This locks in the initial choice. Radios 7 and 8 are left
        ' enabled.
        If gudtラジオボックス項目Data(2).mintFlag = 1 Then
            'コマンドデータが無い場合は何もしない
            If Not gudtCommandData(1).mstrConnand = Nothing Then
                If rbn2_1.Checked = False Then rbn2_1.Enabled = False
                If rbn2_2.Checked = False Then rbn2_2.Enabled = False
                If rbn2_3.Checked = False Then rbn2_3.Enabled = False
                If rbn2_4.Checked = False Then rbn2_4.Enabled = False
                If rbn2_5.Checked = False Then rbn2_5.Enabled = False
                If rbn2_6.Checked = False Then rbn2_6.Enabled = False
            End If
        End If

        ' Focus goes to mtxtBoxFirst, whichever item it belongs to.
        ActiveControl = mtxtBoxFirst
    End Sub

    '選択時フォーカス
    Private Sub txt_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt年月日５From.GotFocus, txt年月日５To.GotFocus, txt年月日４To.GotFocus, txt年月日４From.GotFocus, txt年月日２To.GotFocus, txt年月日２From.GotFocus, txt年月日３To.GotFocus, txt年月日３From.GotFocus, txt年月日To.GotFocus, txt年月日From.GotFocus, txt季節To.GotFocus, txt季節From.GotFocus, txtサイズTo.GotFocus, txtサイズFrom.GotFocus, txtカラーTo.GotFocus, txtカラーFrom.GotFocus, txt品番to.GotFocus, txt品番From.GotFocus, txtレジTo.GotFocus, txtレジFrom.GotFocus, txtレポートTo.GotFocus, txtレポートFrom.GotFocus, txt委託To.GotFocus, txt委託From.GotFocus, txtクラスTo.GotFocus, txtクラスFrom.GotFocus, txt担当者To.GotFocus, txt担当者From.GotFocus, txt得意先To.GotFocus, txt得意先From.GotFocus, txt商品To.GotFocus, txt商品From.GotFocus, txt部門To.GotFocus, txt分類To.GotFocus, txt大分類To.GotFocus, txt店舗To.GotFocus, txt日付From.GotFocus, txt部門From.GotFocus, txt分類From.GotFocus, txt大分類From.GotFocus, txt店舗From.GotFocus, txtメーカーTo.GotFocus, txtメーカーFrom.GotFocus, txt仕入先To.GotFocus, txt仕入先From.GotFocus, txt日付To.GotFocus, txt年月To.GotFocus, txt年月From.GotFocus

        ' From and To boxes share one item: the Tag number is mapped with integer division. Tags 1
        ' and 2 give item 1; tags 3 and 4 give item 2.
        Dim lngCnt As Integer = (CInt(CType(sender, Control).Tag) + 1) \ 2
        ' The item's mstrMemo1 text is passed to CntFP and shown through cntsubFP_Disp.
        CntFP.mcntFPstrMsg = gudt項目Data(lngCnt).mstrMemo1
        CntFP.cntsubFP_Disp(enmControlPanel.prgBar)

    End Sub

    'フォーカスロスト
    Private Sub txt_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt季節To.Validated, txt季節From.Validated, txtサイズTo.Validated, txtサイズFrom.Validated, txtカラーTo.Validated, txtカラーFrom.Validated, txt品番to.Validated, txt品番From.Validated, txtレジTo.Validated, txtレジFrom.Validated, txtレポートTo.Validated, txtレポートFrom.Validated, txt委託To.Validated, txt委託From.Validated, txtクラスTo.Validated, txtクラスFrom.Validated, txt担当者To.Validated, txt担当者From.Validated, txt得意先To.Validated, txt得意先From.Validated, txt商品To.Validated, txt商品From.Validated, txt部門To.Validated, txt分類To.Validated, txt大分類To.Validated, txt店舗To.Validated, txt部門From.Validated, txt分類From.Validated, txt大分類From.Validated, txt店舗From.Validated, txtメーカーTo.Validated, txtメーカーFrom.Validated, txt仕入先To.Validated, txt仕入先From.Validated
        ' Date boxes are not wired to this handler. Validation passes False as the second
        ' argument, while the Home-key and double-click paths pass True.
        Call SelectFromMasterGet(sender, False, -1)
    End Sub
    Private Sub txtBox_KeyDown(ByVal sender As System.Object, _
     ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt季節To.KeyDown, txt季節From.KeyDown, txtサイズTo.KeyDown, txtサイズFrom.KeyDown, txtカラーTo.KeyDown, txtカラーFrom.KeyDown, txt品番to.KeyDown, txt品番From.KeyDown, txtレジTo.KeyDown, txtレジFrom.KeyDown, txtレポートTo.KeyDown, txtレポートFrom.KeyDown, txt委託To.KeyDown, txt委託From.KeyDown, txtクラスTo.KeyDown, txtクラスFrom.KeyDown, txt担当者To.KeyDown, txt担当者From.KeyDown, txt得意先To.KeyDown, txt得意先From.KeyDown, txt商品To.KeyDown, txt商品From.KeyDown, txt部門To.KeyDown, txt分類To.KeyDown, txt大分類To.KeyDown, txt店舗To.KeyDown, txt部門From.KeyDown, txt分類From.KeyDown, txt大分類From.KeyDown, txt店舗From.KeyDown, txtメーカーTo.KeyDown, txtメーカーFrom.KeyDown, txt仕入先To.KeyDown, txt仕入先From.KeyDown
        Dim objTextBox As TextBox = CType(sender, TextBox)
        '選択機能
        If e.KeyCode = Keys.Enter AndAlso 0.0! < Val(objTextBox.Text) Then
            mblnCopyFromTo = True
        End If

        ' Home calls SelectFromMasterGet with the same arguments as a double-click on the box.
        If (e.KeyCode = Keys.Home) Then
            Call SelectFromMasterGet(sender, True, -1)
        End If
    End Sub
    'マウスダブルクリック対応
    Private Sub txtBox_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt季節To.DoubleClick, txt季節From.DoubleClick, txtサイズTo.DoubleClick, txtサイズFrom.DoubleClick, txtカラーTo.DoubleClick, txtカラーFrom.DoubleClick, txt品番to.DoubleClick, txt品番From.DoubleClick, txtレジTo.DoubleClick, txtレジFrom.DoubleClick, txtレポートTo.DoubleClick, txtレポートFrom.DoubleClick, txt委託To.DoubleClick, txt委託From.DoubleClick, txtクラスTo.DoubleClick, txtクラスFrom.DoubleClick, txt担当者To.DoubleClick, txt担当者From.DoubleClick, txt得意先To.DoubleClick, txt得意先From.DoubleClick, txt商品To.DoubleClick, txt商品From.DoubleClick, txt部門To.DoubleClick, txt分類To.DoubleClick, txt大分類To.DoubleClick, txt店舗To.DoubleClick, txt部門From.DoubleClick, txt分類From.DoubleClick, txt大分類From.DoubleClick, txt店舗From.DoubleClick, txtメーカーTo.DoubleClick, txtメーカーFrom.DoubleClick, txt仕入先To.DoubleClick, txt仕入先From.DoubleClick
        ' Same call as the Home key, with True and -1, for a mouse double-click on any of the
        ' listed code boxes.
        Call SelectFromMasterGet(sender, True, -1)
    End Sub
End Class
