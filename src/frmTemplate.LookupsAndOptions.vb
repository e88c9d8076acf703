' Resolves codes typed or picked in the From/To range text boxes against in-memory master tables,
' opens a calendar for the date boxes, and handles three radio-button groups and two date-range
' layouts. A combo selection, the master search dialog (fnc検索ByMasterGet) or a direct table lookup
' fills the code and name label in SelectFromMasterGet, which can then copy the From values into
' the paired To controls. The combo handlers depend on each combo's Tag holding its paired
' TextBox. mblnCopyFromTo is set only by the combo commit handler and is cleared by
' SelectFromMasterGet, so one commit allows one copy. mintTag must be set before each
' subCalender_Syori call, and Option Strict Off allows the implicit Tag and string-to-Integer
' conversions used throughout.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class frmTemplate
    Inherits System.Windows.Forms.Form

#Region "コントロール配列の定数"
#End Region

#Region "共通"
    'DB
#End Region


    'マスター情報

    '開始日


    Public WithEvents rbn1_2 As System.Windows.Forms.RadioButton
    Public WithEvents rbn1_1 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Header panel; fnc検索ByMasterGet writes a returned code into its mcntHP_NAME slot 8 when the
    ''' master number is passed as -14.
    ''' </summary>
    Public WithEvents CntHP As cntHaedPanel.cntHeadPanel

#Region "共通処理"

    ''' <summary>
    ''' Fills one range text box and its name label from the master table chosen by the box's Name.
    ''' With intCboSelIndex &gt;= 0 it takes that row directly. Otherwise it opens the search dialog
    ''' (blnShowMasterGet) or looks up the typed code. sender must be a TextBox with a numeric Tag,
    ''' or the casts throw.
    ''' </summary>
    Private Sub SelectFromMasterGet(ByVal sender As Object, ByVal blnShowMasterGet As Boolean, Optional ByVal intCboSelIndex As Integer = -1)
        Dim intMaster As Integer
        Dim objTxt As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
        Dim intMasterSub As Integer
        Dim intIndex As Integer
        Dim lblNM As Label
        Dim lblTo As Label
        Dim txtTo As TextBox
        Dim dtbMaster As DataTable
        intMaster = 0
        intMasterSub = 0
        lblNM = Nothing
        lblTo = Nothing
        txtTo = Nothing
        dtbMaster = Nothing
        ' Maps a From/To pair of tags onto one item index by integer division, e.g. Tag 5 gives
        ' 6\2 = 3 and Tag 6 gives 7\2 = 3. Both boxes of a pair therefore read the same gudt項目Data
        ' entry.
        intIndex = (CInt(objTxt.Tag) + 1) \ 2
        ' Only the From cases set lblTo/txtTo, so only a From box can copy into its To partner. A
        ' name that matches no case leaves intMaster at 0, so no lookup and no copy happen.
        Select Case objTxt.Name
            Case "txt店舗From"
                lblNM = lbl店舗NmFrom
                intMaster = 3
                dtbMaster = gdtbTenpo
                lblTo = lbl店舗NmTo
                txtTo = txt店舗To
            Case "txt店舗To"
                lblNM = lbl店舗NmTo
                intMaster = 3
                dtbMaster = gdtbTenpo
            Case "txt部門From"
                lblNM = lbl部門NmFrom
                intMaster = 5
                dtbMaster = gdtbBumon
                lblTo = lbl部門NmTo
                txtTo = txt部門To
            Case "txt部門To"
                lblNM = lbl部門NmTo
                intMaster = 5
                dtbMaster = gdtbBumon
            Case "txt仕入先From"
                lblNM = lbl仕入先NmFrom
                intMaster = 8
                dtbMaster = gdtbSiire
                lblTo = lbl仕入先NmTo
                txtTo = txt仕入先To
            Case "txt仕入先To"
                lblNM = lbl仕入先NmTo
                intMaster = 8
                dtbMaster = gdtbSiire
            Case "txtメーカーFrom"
                lblNM = lblメーカーNmFrom
                intMaster = 9
                dtbMaster = gdtbMaker
                lblTo = lblメーカーNmTo
                txtTo = txtメーカーTo
            Case "txtメーカーTo"
                lblNM = lblメーカーNmTo
                intMaster = 9
                dtbMaster = gdtbMaker
            Case "txt得意先From"
                lblNM = lbl得意先NmFrom
                intMaster = 22
                dtbMaster = gdtbKmf
                lblTo = lbl得意先NmTo
                txtTo = txt得意先To
            Case "txt得意先To"
                lblNM = lbl得意先NmTo
                intMaster = 22
                dtbMaster = gdtbKmf
            Case "txtクラスFrom"
                lblNM = lblクラスNmFrom
                intMaster = 23
                dtbMaster = gdtbClass
                lblTo = lblクラスNmTo
                txtTo = txtクラスTo
            Case "txtクラスTo"
                lblNM = lblクラスNmTo
                intMaster = 23
                dtbMaster = gdtbClass
            ' The report and product boxes have no master table here: intMaster stays 0, so the
            ' lookup is skipped and only the text can be copied to the To box.
            Case "txtレポートFrom"
                txtTo = txtレポートTo
            Case "txtレポートTo"
            Case "txt商品From"
                txtTo = txt商品To
            Case "txt商品To"
            Case "txt担当者From"
                lblNM = lbl担当者NmFrom
                intMaster = 14
                dtbMaster = gdtbTanto
                lblTo = lbl担当者NmTo
                txtTo = txt担当者To
            Case "txt担当者To"
                lblNM = lbl担当者NmTo
                intMaster = 14
                dtbMaster = gdtbTanto
            Case "txt品番From"
                lblNM = lbl品番NmFrom
                intMaster = 30
                dtbMaster = gdtbHinban
                lblTo = lbl品番NmTo
                txtTo = txt品番to
            Case "txt品番To"
                lblNM = lbl品番NmTo
                intMaster = 30
                dtbMaster = gdtbHinban
            Case "txtカラーFrom"
                lblNM = lblカラーNmFrom
                intMaster = 13
                dtbMaster = gdtbColor
                lblTo = lblカラーNmTo
                txtTo = txtカラーTo
                ' Colour, size and season all use master 13 and differ only by the sub-kind. A
                ' mintHome above 1300 supplies it through its last two digits (e.g. 1315 Mod 100 =
                ' 15). Otherwise the fixed default in the Else branch is used.
                intMasterSub = gudt項目Data(C_カラー).mintHome
                If intMasterSub > 1300 Then
                    intMasterSub = intMasterSub Mod 100
                Else
                    intMasterSub = 8
                End If
            Case "txtカラーTo"
                lblNM = lblカラーNmTo
                intMaster = 13
                dtbMaster = gdtbColor
                intMasterSub = gudt項目Data(C_カラー).mintHome
                If intMasterSub > 1300 Then
                    intMasterSub = intMasterSub Mod 100
                Else
                    intMasterSub = 8
                End If
            Case "txtサイズFrom"
                lblNM = lblサイズNmFrom
                intMaster = 13
                dtbMaster = gdtbSize
                lblTo = lblサイズNmTo
                txtTo = txtサイズTo
                intMasterSub = gudt項目Data(C_サイズ).mintHome
                If intMasterSub > 1300 Then
                    intMasterSub = intMasterSub Mod 100
                Else
                    intMasterSub = 6
                End If
            Case "txtサイズTo"
                lblNM = lblサイズNmTo
                intMaster = 13
                dtbMaster = gdtbSize
                intMasterSub = gudt項目Data(C_サイズ).mintHome
                If intMasterSub > 1300 Then
                    intMasterSub = intMasterSub Mod 100
                Else
                    intMasterSub = 6
                End If
            Case "txt季節From"
                lblNM = lbl季節NmFrom
                intMaster = 13
                dtbMaster = gdtbKisetu
                lblTo = lbl季節NmTo
                txtTo = txt季節To
                intMasterSub = gudt項目Data(C_季節).mintHome
                If intMasterSub > 1300 Then
                    intMasterSub = intMasterSub Mod 100
                Else
                    intMasterSub = 3
                End If
            Case "txt季節To"
                lblNM = lbl季節NmTo
                intMaster = 13
                dtbMaster = gdtbKisetu
                intMasterSub = gudt項目Data(C_季節).mintHome
                If intMasterSub > 1300 Then
                    intMasterSub = intMasterSub Mod 100
                Else
                    intMasterSub = 3
                End If
        End Select
        ' intMaster is non-zero exactly when lblNM and dtbMaster were assigned, so the label and
        ' table references below are set.
        If intMaster > 0 Then
            ' A combo index is used as a row position in the master table, so the combo items must
            ' be in the same order as dtbMaster rows. Index -1 (nothing selected) falls through to a
            ' lookup by the typed code.
            If -1 < intCboSelIndex Then
                objTxt.Text = dtbMaster.Rows(intCboSelIndex).Item("CD").ToString
                lblNM.Text = dtbMaster.Rows(intCboSelIndex).Item("NM").ToString
            Else
                ' When the dialog returns -1 (nothing chosen), the label is refilled from the code
                ' already in the box. Val reads leading digits only, so "12ab" looks up 12 and
                ' non-numeric text looks up 0.
                If blnShowMasterGet = True Then
                    Dim lngCD As Long
                    ' On success the dialog has already written the name into lblNM, so only the
                    ' code needs to be placed in the text box.
                    lngCD = fnc検索ByMasterGet(intMaster, intMasterSub, lblNM)
                    If lngCD > -1 Then
                        objTxt.Text = lngCD.ToString
                    Else
                        lblNM.Text = fncGetNM_MyTable(dtbMaster, Val(objTxt.Text))
                    End If
                Else
                    ' Plain lookup path used for combo-less, dialog-less calls, with the same Val
                    ' conversion as above.
                    lblNM.Text = fncGetNM_MyTable(dtbMaster, Val(objTxt.Text))
                End If
            End If
            lblNM.Refresh()
        End If
        ' And evaluates both operands, so gudt項目Data(intIndex) is indexed even when no copy was
        ' requested. The Tag must therefore always map to a valid item index.
        If mblnCopyFromTo = True And gudt項目Data(intIndex).mintCopyFlag = 1 Then
            If Not txtTo Is Nothing Then
                txtTo.Text = objTxt.Text
            End If
            If Not lblTo Is Nothing Then
                lblTo.Text = lblNM.Text
            End If
        End If
        ' Clearing here limits the From-to-To copy to the one call that follows a combo commit.
        ' Every other caller reaches this method with the flag already False.
        mblnCopyFromTo = False
        Exit Sub

    End Sub
    ''' <summary>
    ''' Home in any date box opens the calendar. subCalender_Syori takes no arguments, so the box's
    ''' Tag is passed through mintTag, which must be assigned first.
    ''' </summary>
    Private Sub txt日付_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt日付From.KeyDown, txt日付To.KeyDown, txt年月From.KeyDown, txt年月To.KeyDown, _
             txt年月日From.KeyDown, txt年月日To.KeyDown, txt年月日２From.KeyDown, txt年月日２To.KeyDown, txt年月日３From.KeyDown, txt年月日３To.KeyDown, txt年月日４From.KeyDown, txt年月日４To.KeyDown, txt年月日５From.KeyDown, txt年月日５To.KeyDown
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.Home
                Dim objTxt As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
                mintTag = objTxt.Tag
                Call subCalender_Syori()
        End Select
    End Sub

    ''' <summary>
    ''' Double-click takes the same path as the Home key: tag into mintTag, then the calendar
    ''' routine.
    ''' </summary>
    Private Sub txt日付_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt年月From.DoubleClick, txt年月To.DoubleClick, txt日付From.DoubleClick, txt日付To.DoubleClick, _
        txt年月日From.DoubleClick, txt年月日To.DoubleClick, txt年月日２From.DoubleClick, txt年月日２To.DoubleClick, txt年月日３From.DoubleClick, txt年月日３To.DoubleClick, txt年月日４From.DoubleClick, txt年月日４To.DoubleClick, txt年月日５From.DoubleClick, txt年月日５To.DoubleClick
        Dim objTxt As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
        mintTag = objTxt.Tag
        Call subCalender_Syori()
    End Sub

    ''' <summary>
    ''' Runs the modal master search dialog and returns the chosen code, or -1 when the dialog ends
    ''' without a selection. A negative intMaster selects the same master as its absolute value but
    ''' changes what happens after a selection.
    ''' </summary>
    Private Function fnc検索ByMasterGet(ByVal intMaster As Integer, ByVal intMasterSub As Integer, Optional ByVal lblNM As Label = Nothing) As Long
        Dim lngRtn As Long
        lngRtn = -1
        ' A new dialog instance is built per call, so no search state carries over between calls.
        Dim frmMASTER_GET As Global.frmMASTER_GET.mfrmMASTER_GET
        frmMASTER_GET = New Global.frmMASTER_GET.mfrmMASTER_GET
        With frmMASTER_GET
            .mcnnMate = mobjCommDB.mcnnMate
            .mobjCmn = mobjCommDB
            ' Both optional conditions are reset first, so only the masters named in the Select
            ' below show a range condition.
            .mblnInCond1_Flag = False
            .mstrInCond1_Name = ""
            .mlngInCond1_From = 0
            .mlngInCond1_To = 0
            .mblnInCond2_Flag = False
            .mstrInCond2_Name = ""
            .mlngInCond2_From = 0
            .mlngInCond2_To = 0
            ' The sign is dropped for the dialog (e.g. -14 becomes 14) but kept in intMaster for
            ' the post-dialog Select Case.
            If intMaster < 0 Then
                .mintInMaster = intMaster * -1
            Else
                .mintInMaster = intMaster
            End If
            .mintInKaisya = mintIni会社
            .mintInMasterSub = intMasterSub
            ' Masters 3, 5 and 8 get a first condition with a fixed From/To code range. Every
            ' other master gets none.
            Select Case .mintInMaster
                Case 3   '店舗
                    .mblnInCond1_Flag = True
                    .mstrInCond1_Name = "店舗:"
                    .mlngInCond1_From = 0
                    .mlngInCond1_To = 999
                Case 5   '部門
                    .mblnInCond1_Flag = True
                    .mstrInCond1_Name = "部門:"
                    .mlngInCond1_From = 0
                    .mlngInCond1_To = 9999
                Case 8
                    .mblnInCond1_Flag = True
                    .mstrInCond1_Name = "仕入先:"
                    .mlngInCond1_From = 1
                    .mlngInCond1_To = 999999
            End Select
            ' The form is made taller only when a condition row is shown: 500 for one condition,
            ' 525 for two.
            If .mblnInCond1_Flag = True Then
                .Height = 500
                If .mblnInCond2_Flag = True Then
                    .Height = 525
                End If
            End If
        End With

        ' ShowDialog blocks until the user closes the form. All outputs are read afterwards from
        ' the same instance.
        frmMASTER_GET.ShowDialog()
        With frmMASTER_GET
            If .mblnOutFlag = True Then
                ' Only -14 routes the code into header slot 8 and calls subTANTO_Get. Any other
                ' value, including every value passed by SelectFromMasterGet, just moves focus to
                ' the next control.
                Select Case intMaster
                    Case -14 '担当者
                        Me.CntHP.mcntHP_NAME(8) = .mlngOutCD.ToString
                        Call subTANTO_Get(True)
                    Case Else
                        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                End Select
                lngRtn = .mlngOutCD
                If Not lblNM Is Nothing Then
                    ' TrimEnd strips trailing padding from the returned name before it is shown.
                    lblNM.Text = .mstrOutNM.TrimEnd
                End If
            End If
        End With
        ' Dispose comes after all outputs are read. A form shown with ShowDialog is not disposed
        ' when it closes, so this call releases it.
        frmMASTER_GET.Dispose()
        Return lngRtn
    End Function
    Private Sub cbo_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo店舗From.DropDown, cbo店舗To.DropDown, cbo部門From.DropDown, cbo部門To.DropDown, _
    cbo仕入先from.DropDown, cbo仕入先To.DropDown, cboメーカーFrom.DropDown, cboメーカーTo.DropDown, cbo得意先From.DropDown, cbo得意先to.DropDown, cboクラスFrom.DropDown, cboクラスTo.DropDown, _
    cbo大分類From.DropDown, cbo大分類To.DropDown, cbo分類From.DropDown, cbo分類To.DropDown, Cbo商品From.DropDown, cbo商品To.DropDown, cbo担当者From.DropDown, cbo担当者To.DropDown, _
    cbo品番From.DropDown, cbo品番To.DropDown, cboカラーFrom.DropDown, cboカラーTo.DropDown, cboサイズFrom.DropDown, cboサイズTo.DropDown, cbo季節From.DropDown, cbo季節To.DropDown, _
    cboレジFrom.DropDown, cboレジTo.DropDown
        'DropDown
        Dim objCbo As System.Windows.Forms.ComboBox = CType(sender, System.Windows.Forms.ComboBox)
        ' Every wired combo must carry its paired TextBox in Tag, or this cast fails.
        Dim objTxt As System.Windows.Forms.TextBox = CType(objCbo.Tag, System.Windows.Forms.TextBox)
        ' Stretches the combo over its text box so the list opens at full width. With the text box
        ' at Left 100 and Width 60 and the combo 20 wide, the combo moves to 100 with width 80.
        objCbo.SetBounds(objTxt.Left, objTxt.Top, objTxt.Width + objCbo.Width, objCbo.Height)
        Exit Sub
    End Sub
    Private Sub cbo_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo店舗From.DropDownClosed, cbo店舗To.DropDownClosed, cbo部門From.DropDownClosed, cbo部門To.DropDownClosed, _
    cbo仕入先from.DropDownClosed, cbo仕入先To.DropDownClosed, cboメーカーFrom.DropDownClosed, cboメーカーTo.DropDownClosed, cbo得意先From.DropDownClosed, cbo得意先to.DropDownClosed, cboクラスFrom.DropDownClosed, cboクラスTo.DropDownClosed, _
    cbo大分類From.DropDownClosed, cbo大分類To.DropDownClosed, cbo分類From.DropDownClosed, cbo分類To.DropDownClosed, Cbo商品From.DropDownClosed, cbo商品To.DropDownClosed, cbo担当者From.DropDownClosed, cbo担当者To.DropDownClosed, _
    cbo品番From.DropDownClosed, cbo品番To.DropDownClosed, cboカラーFrom.DropDownClosed, cboカラーTo.DropDownClosed, cboサイズFrom.DropDownClosed, cboサイズTo.DropDownClosed, cbo季節From.DropDownClosed, cbo季節To.DropDownClosed, _
    cboレジFrom.DropDownClosed, cboレジTo.DropDownClosed
        'DropDownClosed 
        Dim objCbo As System.Windows.Forms.ComboBox = CType(sender, System.Windows.Forms.ComboBox)
        Dim objTxt As System.Windows.Forms.TextBox = CType(objCbo.Tag, System.Windows.Forms.TextBox)
        ' Undoes the DropDown resize: Left = 100 + 60 = 160, Width = 80 - 60 = 20. This holds only
        ' if the text box size did not change while the list was open.
        objCbo.SetBounds(objTxt.Left + objTxt.Width, objTxt.Top, objCbo.Width - objTxt.Width, objCbo.Height)
        'フォーカスアウト
        Me.SelectNextControl(objTxt, True, True, True, True)
    End Sub

    ''' <summary>
    ''' The flag must be set before the call, because SelectFromMasterGet reads it to decide on the
    ''' From-to-To copy and then clears it. For boxes with no matching case (e.g. 大分類, 分類, レジ) the
    ''' call only clears the flag.
    ''' </summary>
    Private Sub cbo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo店舗From.SelectionChangeCommitted, cbo店舗To.SelectionChangeCommitted, cbo部門From.SelectionChangeCommitted, cbo部門To.SelectionChangeCommitted, _
    cbo仕入先from.SelectionChangeCommitted, cbo仕入先To.SelectionChangeCommitted, cboメーカーFrom.SelectionChangeCommitted, cboメーカーTo.SelectionChangeCommitted, cbo得意先From.SelectionChangeCommitted, cbo得意先to.SelectionChangeCommitted, cboクラスFrom.SelectionChangeCommitted, cboクラスTo.SelectionChangeCommitted, _
    cbo大分類From.SelectionChangeCommitted, cbo大分類To.SelectionChangeCommitted, cbo分類From.SelectionChangeCommitted, cbo分類To.SelectionChangeCommitted, Cbo商品From.SelectionChangeCommitted, cbo商品To.SelectionChangeCommitted, cbo担当者From.SelectionChangeCommitted, cbo担当者To.SelectionChangeCommitted, _
    cbo品番From.SelectionChangeCommitted, cbo品番To.SelectionChangeCommitted, cboカラーFrom.SelectionChangeCommitted, cboカラーTo.SelectionChangeCommitted, cboサイズFrom.SelectionChangeCommitted, cboサイズTo.SelectionChangeCommitted, cbo季節From.SelectionChangeCommitted, cbo季節To.SelectionChangeCommitted, _
    cboレジFrom.SelectionChangeCommitted, cboレジTo.SelectionChangeCommitted
        'SelectionChangeCommitted
        '値の設定：選択したコードとフォーカスアウト 
        Dim objCbo As System.Windows.Forms.ComboBox = CType(sender, System.Windows.Forms.ComboBox)
        Dim objTxt As System.Windows.Forms.TextBox = CType(objCbo.Tag, System.Windows.Forms.TextBox)
        mblnCopyFromTo = True
        ' The combo's SelectedIndex is used as a row number in the master table. Because a commit
        ' always has a selection, the lookup takes the row path rather than the dialog path.
        Call SelectFromMasterGet(objTxt, False, objCbo.SelectedIndex)
    End Sub
    Private Sub cbo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo年月From.Click, cbo年月To.Click _
    , cbo日付From.Click, cbo日付To.Click, cbo年月日From.Click, cbo年月日To.Click, cbo年月日２From.Click _
    , cbo年月日２To.Click, cbo年月日３From.Click, cbo年月日３To.Click, cbo年月日４From.Click, cbo年月日４To.Click _
    , cbo年月日５From.Click, cbo年月日５To.Click
        ' The date combos act only as calendar buttons: the paired text box's tag goes into
        ' mintTag, and then the calendar opens.
        Dim objCbo As System.Windows.Forms.ComboBox = CType(sender, System.Windows.Forms.ComboBox)
        Dim objTxt As System.Windows.Forms.TextBox = CType(objCbo.Tag, System.Windows.Forms.TextBox)

        mintTag = objTxt.Tag
        Call subCalender_Syori()
    End Sub

#End Region

#Region "画面"

#Region "日付区分"

    ''' <summary>
    ''' Shared by all eight buttons of group 1. Every button is repainted black, then the sender,
    ''' found by the last character of its name, is painted red. CheckedChanged also fires for the
    ''' button being cleared, and the Checked tests stop that call from sending a function-key
    ''' request.
    ''' </summary>
    Private Sub rbn1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn1_1.CheckedChanged, rbn1_2.CheckedChanged, rbn1_3.CheckedChanged _
    , rbn1_4.CheckedChanged, rbn1_5.CheckedChanged, rbn1_6.CheckedChanged _
    , rbn1_7.CheckedChanged, rbn1_8.CheckedChanged
        rbn1_1.ForeColor = Color.Black
        rbn1_2.ForeColor = Color.Black
        rbn1_3.ForeColor = Color.Black
        rbn1_4.ForeColor = Color.Black
        rbn1_5.ForeColor = Color.Black
        rbn1_6.ForeColor = Color.Black
        rbn1_7.ForeColor = Color.Black
        rbn1_8.ForeColor = Color.Black
        '選択したものを赤文字にする
        Dim intTag As Integer
        Dim strName As String
        strName = CType(sender, System.Windows.Forms.Control).Name
        ' Option Strict Off converts the one-character string to Integer, e.g. "rbn1_3" gives 3. A
        ' name not ending in a digit would raise InvalidCastException.
        intTag = strName.Substring(strName.Length - 1, 1)
        Select Case intTag
            Case 1
                rbn1_1.ForeColor = Color.Red
                If rbn1_1.Checked = True Then
                    'フッダー処理呼び出し(F1キー押下処理指示)
                    CntFP_cntFkey_Down(C_RBN1_1)
                End If
            Case 2
                rbn1_2.ForeColor = Color.Red
                If rbn1_2.Checked = True Then
                    'フッダー処理呼び出し(F2キー押下処理指示)
                    CntFP_cntFkey_Down(C_RBN1_2)
                End If
            Case 3
                rbn1_3.ForeColor = Color.Red
                If rbn1_3.Checked = True Then
                    'フッダー処理呼び出し(F3キー押下処理指示)
                    CntFP_cntFkey_Down(C_RBN1_3)
                End If
            Case 4
                rbn1_4.ForeColor = Color.Red
                If rbn1_4.Checked = True Then
                    'フッダー処理呼び出し(F4キー押下処理指示)
                    CntFP_cntFkey_Down(C_RBN1_4)
                End If
            Case 5
                rbn1_5.ForeColor = Color.Red
                If rbn1_5.Checked = True Then
                    'フッダー処理呼び出し(F5キー押下処理指示)
                    CntFP_cntFkey_Down(C_RBN1_5)
                End If
            Case 6

                rbn1_6.ForeColor = Color.Red
                If rbn1_6.Checked = True Then
                    'フッダー処理呼び出し(F6キー押下処理指示)
                    CntFP_cntFkey_Down(C_RBN1_6)
                End If
            Case 7

                rbn1_7.ForeColor = Color.Red
                If rbn1_7.Checked = True Then
                    'フッダー処理呼び出し(F7キー押下処理指示)
                    CntFP_cntFkey_Down(C_RBN1_7)
                End If
            Case 8

                rbn1_8.ForeColor = Color.Red
                If rbn1_8.Checked = True Then
                    'フッダー処理呼び出し(F8キー押下処理指示)
                    CntFP_cntFkey_Down(C_RBN1_8)
                End If
        End Select

        ' With the store box disabled, focus is first put on 部門From and then moved forward from
        ' 店舗From. Otherwise focus moves forward from 店舗From and then back one tab stop.
        If txt店舗From.Enabled = False Then
            txt部門From.Focus()
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        End If
    End Sub
#End Region
#Region "日付形式指定"
    ''' <summary>
    ''' Group 2 resets the date controls through sub通常指定 before anything else. Each change event,
    ''' including the one for the button being cleared, therefore rewrites both date boxes with the
    ''' start date.
    ''' </summary>
    Private Sub rbn2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn2_1.CheckedChanged, rbn2_2.CheckedChanged, rbn2_3.CheckedChanged _
                , rbn2_4.CheckedChanged, rbn2_5.CheckedChanged, rbn2_6.CheckedChanged _
                , rbn2_7.CheckedChanged, rbn2_8.CheckedChanged
        sub通常指定()
        rbn2_1.ForeColor = Color.Black
        rbn2_2.ForeColor = Color.Black
        rbn2_3.ForeColor = Color.Black
        rbn2_4.ForeColor = Color.Black
        rbn2_5.ForeColor = Color.Black
        rbn2_6.ForeColor = Color.Black
        rbn2_7.ForeColor = Color.Black
        rbn2_8.ForeColor = Color.Black
        '選択したものを赤文字にする
        Dim intTag As Integer
        Dim strName As String
        strName = CType(sender, System.Windows.Forms.Control).Name
        intTag = strName.Substring(strName.Length - 1, 1)
        ' Same digit-from-name dispatch as group 1, sending the matching C_RBN2_n code when the
        ' sender is the checked button.
        Select Case intTag
            Case 1
                rbn2_1.ForeColor = Color.Red
                If rbn2_1.Checked = True Then
                    'フッダー処理呼び出し(F1キー押下処理指示)
                    CntFP_cntFkey_Down(C_RBN2_1)
                End If
            Case 2
                rbn2_2.ForeColor = Color.Red
                If rbn2_2.Checked = True Then
                    'フッダー処理呼び出し(F2キー押下処理指示)
                    CntFP_cntFkey_Down(C_RBN2_2)
                End If
            Case 3
                rbn2_3.ForeColor = Color.Red
                If rbn2_3.Checked = True Then
                    'フッダー処理呼び出し(F3キー押下処理指示)
                    CntFP_cntFkey_Down(C_RBN2_3)
                End If
            Case 4
                rbn2_4.ForeColor = Color.Red
                If rbn2_4.Checked = True Then
                    'フッダー処理呼び出し(F4キー押下処理指示)
                    CntFP_cntFkey_Down(C_RBN2_4)
                End If
            Case 5
                rbn2_5.ForeColor = Color.Red
                If rbn2_5.Checked = True Then
                    'フッダー処理呼び出し(F5キー押下処理指示)
                    CntFP_cntFkey_Down(C_RBN2_5)
                End If
            Case 6

                rbn2_6.ForeColor = Color.Red
                If rbn2_6.Checked = True Then
                    'フッダー処理呼び出し(F6キー押下処理指示)
                    CntFP_cntFkey_Down(C_RBN2_6)
                End If
            Case 7
                rbn2_7.ForeColor = Color.Red
                If rbn2_7.Checked = True Then
                    'フッダー処理呼び出し(F7キー押下処理指示)
                    CntFP_cntFkey_Down(C_RBN2_7)
                End If
            Case 8
                rbn2_8.ForeColor = Color.Red
                If rbn2_8.Checked = True Then
                    'フッダー処理呼び出し(F8キー押下処理指示)
                    CntFP_cntFkey_Down(C_RBN2_8)
                End If
        End Select

        ' Same focus repositioning as the other radio groups, run after sub通常指定 has already moved
        ' focus once.
        If txt店舗From.Enabled = False Then
            txt部門From.Focus()
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        End If
    End Sub
#End Region
#Region "支払区分"
    ''' <summary>
    ''' Group 3 follows the group 1 pattern exactly: black reset, red for the sender, and a C_RBN3_n
    ''' request only for the checked button.
    ''' </summary>
    Private Sub rbn3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn3_1.CheckedChanged, rbn3_2.CheckedChanged, rbn3_3.CheckedChanged _
                , rbn3_4.CheckedChanged, rbn3_5.CheckedChanged, rbn3_6.CheckedChanged _
                , rbn3_7.CheckedChanged, rbn3_8.CheckedChanged
        rbn3_1.ForeColor = Color.Black
        rbn3_2.ForeColor = Color.Black
        rbn3_3.ForeColor = Color.Black
        rbn3_4.ForeColor = Color.Black
        rbn3_5.ForeColor = Color.Black
        rbn3_6.ForeColor = Color.Black
        rbn3_7.ForeColor = Color.Black
        rbn3_8.ForeColor = Color.Black
        '選択したものを赤文字にする
        Dim intTag As Integer
        Dim strName As String
        strName = CType(sender, System.Windows.Forms.Control).Name
        intTag = strName.Substring(strName.Length - 1, 1)
        Select Case intTag
            Case 1
                rbn3_1.ForeColor = Color.Red
                If rbn3_1.Checked = True Then
                    'フッダー処理呼び出し(F1キー押下処理指示)
                    CntFP_cntFkey_Down(C_RBN3_1)
                End If
            Case 2
                rbn3_2.ForeColor = Color.Red
                If rbn3_2.Checked = True Then
                    'フッダー処理呼び出し(F2キー押下処理指示)
                    CntFP_cntFkey_Down(C_RBN3_2)
                End If
            Case 3
                rbn3_3.ForeColor = Color.Red
                If rbn3_3.Checked = True Then
                    'フッダー処理呼び出し(F3キー押下処理指示)
                    CntFP_cntFkey_Down(C_RBN3_3)
                End If
            Case 4
                rbn3_4.ForeColor = Color.Red
                If rbn3_4.Checked = True Then
                    'フッダー処理呼び出し(F4キー押下処理指示)
                    CntFP_cntFkey_Down(C_RBN3_4)
                End If
            Case 5
                rbn3_5.ForeColor = Color.Red
                If rbn3_5.Checked = True Then
                    'フッダー処理呼び出し(F5キー押下処理指示)
                    CntFP_cntFkey_Down(C_RBN3_5)
                End If
            Case 6
                rbn3_6.ForeColor = Color.Red
                If rbn3_6.Checked = True Then
                    'フッダー処理呼び出し(F6キー押下処理指示)
                    CntFP_cntFkey_Down(C_RBN3_6)
                End If
            Case 7
                rbn3_7.ForeColor = Color.Red
                If rbn3_7.Checked = True Then
                    'フッダー処理呼び出し(F7キー押下処理指示)
                    CntFP_cntFkey_Down(C_RBN3_7)
                End If
            Case 8
                rbn3_8.ForeColor = Color.Red
                If rbn3_8.Checked = True Then
                    'フッダー処理呼び出し(F8キー押下処理指示)
                    CntFP_cntFkey_Down(C_RBN3_8)
                End If
        End Select

        ' Same focus repositioning as groups 1 and 2.
        If txt店舗From.Enabled = False Then
            txt部門From.Focus()
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        End If
    End Sub
#End Region

    '通常実質ｶｼｮｳｺ
    Private Sub sub通常指定()
        ' Single-date layout: hides the month range and the date To controls, leaving only the
        ' date From box and its combo visible.
        lbl年月.Visible = False
        txt年月From.Visible = False
        cbo年月From.Visible = False
        lbl年月から.Visible = False
        txt年月To.Visible = False
        cbo年月To.Visible = False
        ' The name labels are toggled only when the item's mintNoteFlag is 0. Any other value
        ' leaves their visibility as it was.
        If gudt項目Data(C_年月).mintNoteFlag = 0 Then
            lbl年月NmFrom.Visible = False
            lbl年月NmTo.Visible = False
        End If
        lbl日付.Visible = True
        txt日付From.Visible = True
        cbo日付From.Visible = True
        lbl日付から.Visible = False
        txt日付To.Visible = False
        cbo日付To.Visible = False
        If gudt項目Data(C_日付).mintNoteFlag = 0 Then
            lbl日付NmFrom.Visible = True
            lbl日付NmTo.Visible = False
        End If

        ' The controls just hidden or shown may have changed the tab order, so focus is re-placed
        ' with the same two-step move as the radio handlers.
        If txt店舗From.Enabled = False Then
            txt部門From.Focus()
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        End If
        ' Both boxes get the start date, even though the To box is hidden here. An eight-digit
        ' value such as 12345678 formats as "1234/56/78".
        txt日付From.Text = VB.Format(gintSTART_Date, "0000/00/00")
        txt日付To.Text = VB.Format(gintSTART_Date, "0000/00/00")
        Exit Sub
    End Sub
    '期間指定ｶｼｮｳｺ
    Private Sub sub期間指定()
        ' Range layout: shows the month and date From/To controls together, then derives the dates
        ' from the months.
        lbl年月.Visible = True
        txt年月From.Visible = True
        cbo年月From.Visible = True
        lbl年月から.Visible = True
        txt年月To.Visible = True
        cbo年月To.Visible = True
        If gudt項目Data(C_年月).mintNoteFlag = 0 Then
            lbl年月NmFrom.Visible = True
            lbl年月NmTo.Visible = True
        End If
        lbl日付.Visible = True
        txt日付From.Visible = True
        cbo日付From.Visible = True
        lbl日付から.Visible = True
        txt日付To.Visible = True
        cbo日付To.Visible = True
        ' As in sub通常指定, the name labels are shown only when mintNoteFlag is 0.
        If gudt項目Data(C_日付).mintNoteFlag = 0 Then
            lbl日付NmFrom.Visible = True
            lbl日付NmTo.Visible = True
        End If

        If txt店舗From.Enabled = False Then
            txt部門From.Focus()
            Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            Me.SelectNextControl(txt店舗From, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        End If
        ' Order matters: the start date is derived first, then the To month may be copied from the
        ' From month, and only then is the end date derived, so subEYyyyMm_To_EDate sees the
        ' copied value.
        Call subSYyyyMm_To_SDate()
        '「年月Ｔｏ」ﾌﾗｸﾞ　0:「年月From」と連動
        If gudt項目Data(C_年月).mintToTxtFlag = 0 Then
            txt年月To.Text = txt年月From.Text
        End If
        Call subEYyyyMm_To_EDate()
        Exit Sub
    End Sub

#End Region
End Class
