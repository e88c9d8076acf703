Imports System.Data.OracleClient

Partial Public Class frmTemplate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lays out the search screen from gudt項目Data, gudtチェックボックス項目Data and gudtラジオボックス項目Data. Entry
    ''' 0 of gudt項目Data must exist, because the title is read from it before the loop. Checkbox
    ''' entries 1 and 2 and radio entries 1 and 2 must also exist, because their group boxes are
    ''' sized whether or not they are shown. Apart from the Nm name labels, this method only ever
    ''' switches controls to visible, never back. So a control that should stay hidden for an item
    ''' must already be hidden when this runs. On return, mtxtBoxFirst and mtxtBoxLast hold the text
    ''' boxes with the lowest and highest TabIndex among the tracked boxes. If no box qualifies,
    ''' both fields keep the values they had before the call.
    ''' </summary>
    Public Sub sub画面項目セット処理()
        ' Holds the lowest TabIndex accepted so far. It is updated in the same step as
        ' mtxtBoxFirst, so each comparison is made against the current winner of this call. It is
        ' not compared against the form field, which may still point at a box chosen by an earlier
        ' call.
        Dim intTabIndexFirst As Integer     'TABの最初の位置
        ' Works like the first tracker, but for mtxtBoxLast. Both trackers are locals and restart
        ' on every call. The two form fields they feed keep their values between calls and are
        ' read after this method returns, for example by sub画面初期化 when it sets ActiveControl to
        ' mtxtBoxFirst.
        Dim intTabIndexLast As Integer      'TABの最後の位置

        ' 99 is the starting point for the minimum search, so only a TabIndex of 98 or less can
        ' become the first box. With From = mintIndex * 2 - 1, that means mintIndex 49 or less. A
        ' From box at mintIndex 50 gets 99 and is never chosen as first.
        intTabIndexFirst = 99
        ' 0 is the starting point for the maximum search, so any tracked box with TabIndex 1 or
        ' more can become the last one.
        intTabIndexLast = 0

        '共通項目
        Dim i As Integer                    '汎用ループ用

        ' Entry 0 holds the screen title in mstrMemo1 rather than an item, which is why the item
        ' loop starts at 1. RTrim drops trailing spaces only.
        gHeaderTitle = RTrim(gudt項目Data(0).mstrMemo1)     'Formのタイトルに画面名をセット

        '見出し項目の処理
        For i = 1 To gudt項目Data.Length - 1

            ' The slot number alone decides which row an entry drives: entry 1 is always the
            ' store, entry 2 the year-month, and so on up to entry 24. Entries after 24 match no
            ' case and are ignored. If the array holds only entry 0, the loop body never runs.
            ' Some cases leave with Continue For when mintFlag is 0. Others only skip the layout
            ' block, and their tab checks still run afterwards.
            Select Case i
                ' The store row is the only row whose layout and tab tracking also depend on
                ' gintIni処理店舗. The same entry can therefore give an editable From/To range or a
                ' single locked store, depending on that value.
                Case C_店舗  '店舗from
                    ' mintFlag 0 hides the item. Continue For skips both the layout and the
                    ' first/last tab tracking, so the store controls keep their current state.
                    If gudt項目Data(i).mintFlag = 0 Then Continue For

                    '項目の見え方からラベルのテキスト、配置をセット
                    lbl店舗.Text = gudt項目Data(i).mstrName
                    ' Each item owns two consecutive tab slots: mintIndex 3 gives From 5 and To 6,
                    ' and mintIndex 1 gives From 1 and To 2. Distinct mintIndex values therefore
                    ' never share a slot. mintIndex must be 1 or more, because Windows Forms
                    ' rejects a negative TabIndex and mintIndex 0 would give From -1.
                    Me.txt店舗From.TabIndex = gudt項目Data(i).mintIndex * 2 - 1
                    ' mintTabStop is an Integer assigned to a Boolean. 0 turns the tab stop off,
                    ' and any other value turns it on.
                    Me.txt店舗From.TabStop = gudt項目Data(i).mintTabStop
                    ' The To box gets its TabIndex even when it will stay hidden. The Tab key
                    ' passes over a hidden control whatever its TabIndex, so in that case the slot
                    ' simply goes unused.
                    Me.txt店舗To.TabIndex = gudt項目Data(i).mintIndex * 2
                    ' From and To share one mintTabStop, so the pair always enters or leaves the
                    ' Tab cycle together. The entry has no way to give the two ends different
                    ' settings.
                    Me.txt店舗To.TabStop = gudt項目Data(i).mintTabStop

                    'テキストボックスの項目のバイト数に応じて、入力可能桁数及び最大値をセット
                    Me.txt店舗From.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                    ' Both ends receive the same limit, so a range can never accept a longer code
                    ' at one end than at the other.
                    Me.txt店舗To.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte

                    ' MaxLength is the standard TextBox limit on what the user types or pastes.
                    ' Text assigned from code is not shortened by it, such as the defaults written
                    ' further down in this method or by sub画面初期化.
                    Me.txt店舗From.MaxLength = gudt項目Data(i).mintNnsMaxByte
                    Me.txt店舗To.MaxLength = gudt項目Data(i).mintNnsMaxByte

                    ' This is the largest value that fits the digit count: mintNnsMaxByte 5 gives
                    ' 10^5 - 1 = 99999. The ^ operator computes in Double, which holds 10^n - 1
                    ' exactly up to 15 digits.
                    Me.txt店舗From.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1
                    ' Worked values: mintNnsMaxByte 2 gives 10^2 - 1 = 99, and mintNnsMaxByte 0
                    ' gives 10^0 - 1 = 0. An entry left at zero digits therefore ends up with a
                    ' maximum of 0.
                    Me.txt店舗To.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1

                    '画面に項目を見えるようにする。
                    Me.lbl店舗.Top = gudt項目Data(i).mintPosY
                    ' Every control of the row takes the same Top, caption included, so they share
                    ' one top edge. The gap between rows comes only from the entries' mintPosY
                    ' values. Two entries with equal mintPosY and mintPosX draw on top of each
                    ' other.
                    Me.txt店舗From.Top = gudt項目Data(i).mintPosY
                    ' The From combo gets the row's Top even when it stays hidden, so showing it
                    ' on a later call needs no repositioning.
                    Me.cbo店舗From.Top = gudt項目Data(i).mintPosY
                    Me.lbl店舗から.Top = gudt項目Data(i).mintPosY
                    Me.txt店舗To.Top = gudt項目Data(i).mintPosY
                    Me.cbo店舗To.Top = gudt項目Data(i).mintPosY

                    ' Only the caption sits exactly at mintPosX, and every other control is offset
                    ' from it. Changing mintPosX therefore moves the whole row as one unit, name
                    ' and note labels included.
                    Me.lbl店舗.Left = gudt項目Data(i).mintPosX
                    ' The C_Left offsets fix the column order of the row, all measured from the
                    ' caption's mintPosX: From box at A, From combo at B, the から label at C, To
                    ' box at D and To combo at E.
                    Me.txt店舗From.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.cbo店舗From.Left = gudt項目Data(i).mintPosX + C_Left_B
                    Me.lbl店舗から.Left = gudt項目Data(i).mintPosX + C_Left_C
                    Me.txt店舗To.Left = gudt項目Data(i).mintPosX + C_Left_D
                    ' The To combo is placed in column E even when it stays hidden, so turning it
                    ' on later needs no further positioning.
                    Me.cbo店舗To.Left = gudt項目Data(i).mintPosX + C_Left_E

                    ' Name and note labels sit 28 units below the input row. The note label shares
                    ' the From name label's left edge, so the two overlap. The note-flag branches
                    ' show only one of them.
                    Me.lbl店舗NmFrom.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl店舗NmTo.Top = gudt項目Data(i).mintPosY + C_Top_A
                    ' The note label shares the name labels' Top, so whichever of them is shown
                    ' appears on the same line beneath the inputs.
                    Me.lbl店舗Note.Top = gudt項目Data(i).mintPosY + C_Top_A

                    Me.lbl店舗NmFrom.Left = gudt項目Data(i).mintPosX + C_Left_A
                    ' The To name sits in column D under the To box. The From name and the note
                    ' sit in column A under the From box. Each name therefore lines up with the
                    ' code it describes.
                    Me.lbl店舗NmTo.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.lbl店舗Note.Left = gudt項目Data(i).mintPosX + C_Left_A

                    ' The labels are cleared before any branch decides visibility. A label that
                    ' ends up shown without new text is therefore blank, not holding older text.
                    Me.lbl店舗NmFrom.Text = ""
                    ' The labels are emptied on every call. Names written by sub画面初期化 or by a
                    ' master lookup are lost whenever this method runs again after them, and must
                    ' be filled in afresh.
                    Me.lbl店舗NmTo.Text = ""
                    Me.lbl店舗Note.Text = ""

                    ' For any nonzero flag the caption and From box are switched on here, before
                    ' the gintIni処理店舗 test. For flags 10 and 11, Sub画面項目セット店舗_Sub switches the
                    ' From box off again afterwards.
                    Me.lbl店舗.Visible = True
                    ' The From box is shown for every nonzero store flag. Whether it can be edited
                    ' is decided further down by gintIni処理店舗, which may disable it.
                    Me.txt店舗From.Visible = True

                    ' A combo is shown only when mintOrder is not 999. The same test guards every
                    ' combo in the rows below.
                    If gudt項目Data(i).mintOrder <> 999 Then Me.cbo店舗From.Visible = True

                    ' NmFrom is made visible before the note branch. With mintNoteFlag 2, which
                    ' touches no label, it stays visible.
                    Me.lbl店舗NmFrom.Visible = True

                    'ノート表示フラグによって表示するラベルを制御
                    If gudt項目Data(i).mintNoteFlag = 2 Then
                    ElseIf gudt項目Data(i).mintNoteFlag = 1 Then
                        ' Note flag 1 puts the note text where the name labels would be and hides
                        ' both name labels, so they do not overlap.
                        Me.lbl店舗Note.Visible = True
                        ' This method never sets a note label back to hidden. A note label left
                        ' visible by an earlier call therefore stays visible with empty text when
                        ' the flag is no longer 1, since its Text was emptied above.
                        Me.lbl店舗Note.Text = gudt項目Data(i).mstrNoteContents

                        Me.lbl店舗NmFrom.Visible = False
                        Me.lbl店舗NmTo.Visible = False
                    Else
                        ' Any flag other than 1 or 2 shows the From name. The To name is shown
                        ' only when the item has a To box.
                        Me.lbl店舗NmFrom.Visible = True
                        ' mintToTxtFlag still holds the configured value here, because the store
                        ' block below zeroes it only afterwards. The locked-store branch then
                        ' hides NmTo again, and for flags 10 and 11 so does Sub画面項目セット店舗_Sub. With
                        ' 99999 and a flag such as 2, this label stays visible.
                        If gudt項目Data(i).mintToTxtFlag = 1 Then Me.lbl店舗NmTo.Visible = True
                    End If

                    ' When gintIni処理店舗 holds 99999, the store range is left open for input and the
                    ' configured defaults are used. Any other value fixes both ends of the range
                    ' to that store.
                    If gintIni処理店舗 = 99999 Then
                        ' The To box, its combo and the configured defaults are used only for a
                        ' required store (mintFlag 1) that has a To box. Every other nonzero flag
                        ' goes to Sub画面項目セット店舗_Sub.
                        If gudt項目Data(i).mintFlag = 1 And gudt項目Data(i).mintToTxtFlag = 1 Then
                            ' Only this branch shows the store's から label and To box. Every other
                            ' path leaves them in whatever state they had before the call, since
                            ' nothing in this method hides them.
                            Me.lbl店舗から.Visible = True
                            ' The store To box appears only for mintFlag 1 with a To box while the
                            ' store is open. This is stricter than most later rows, where any
                            ' nonzero flag with mintToTxtFlag 1 shows the To box.
                            Me.txt店舗To.Visible = True
                            If gudt項目Data(i).mintOrder <> 999 Then Me.cbo店舗To.Visible = True
                            ' '####0' prints the number without leading zeros and with at least
                            ' one digit: 0 gives '0' and 12 gives '12'.
                            Me.txt店舗From.Text = Format(gudt項目Data(i).mlngInitFrom, "####0")
                            ' The two stored defaults are shown as they are. Their order is not
                            ' compared here, so From 5 and To 3 show as '5' and '3'.
                            Me.txt店舗To.Text = Format(gudt項目Data(i).mlngInitTo, "####0")
                        Else
                            ' Setting mintToTxtFlag to 0 in the shared entry keeps the To box out
                            ' of the To-side tab checks below. The From box is already out,
                            ' because those checks need mintFlag 1 and the store being open for
                            ' input. Anything that reads gudt項目Data(C_店舗) after this method sees the
                            ' item as From-only.
                            gudt項目Data(i).mintToTxtFlag = 0
                            ' The Sub runs after the From box and NmFrom were switched on above.
                            ' For flags 10 and 11 its hiding of the From box, combo and name
                            ' labels is what remains, and NmFrom is reused as one wide label. For
                            ' any other flag it changes nothing, and the row keeps a From box with
                            ' no To and no default text from this method.
                            Call Sub画面項目セット店舗_Sub()
                        End If
                    Else
                        ' Both ends carry the fixed store, so the range covers that single store.
                        ' The From box and its combo are disabled so the value cannot be changed.
                        Me.txt店舗From.Text = Format(gintIni処理店舗, "####0")
                        ' The To box receives the store code even though this branch never makes
                        ' it visible. sub画面初期化 likewise writes the same store into both boxes, so
                        ' both ends hold one value.
                        Me.txt店舗To.Text = Format(gintIni処理店舗, "####0")
                        ' Only the From side is disabled. The To box stays enabled, but while the
                        ' store is locked it is neither shown here nor offered to the tab
                        ' tracking.
                        Me.txt店舗From.Enabled = False
                        ' The combo is disabled only when it could have been shown, that is when
                        ' mintOrder is not 999. With 999 it stays hidden and its Enabled state is
                        ' left untouched.
                        If gudt項目Data(i).mintOrder <> 999 Then Me.cbo店舗From.Enabled = False
                        ' With a fixed store the To name label is hidden, even when the note
                        ' branch above made it visible.
                        Me.lbl店舗NmTo.Visible = False
                    End If

                    ' Every row repeats the same four checks in the same order: From for first, To
                    ' for first, From for last, To for last. The From checks need mintFlag 1 and
                    ' the To checks need mintToTxtFlag 1.
                    If gudt項目Data(i).mintFlag = 1 Then
                        ' The first and last searches compare TabIndex values across every item,
                        ' so the result depends only on the TabIndex values, not on slot order.
                        ' The comparisons are strict, so on equal values the box met first in slot
                        ' order is kept.
                        If intTabIndexFirst > Me.txt店舗From.TabIndex Then
                            ' The store boxes are recorded as first or last tab target only while
                            ' the store is open for input. With a fixed store the From box is
                            ' disabled, and a disabled control cannot take focus.
                            If gintIni処理店舗 = 99999 Then
                                ' mtxtBoxFirst is a form field, so the choice outlives this call.
                                ' sub画面初期化 ends by making it the ActiveControl, which puts the
                                ' input focus in this box when it is the final winner.
                                mtxtBoxFirst = Me.txt店舗From
                                ' The tracker takes the same TabIndex, so a later row must offer a
                                ' strictly lower slot to replace this box as first.
                                intTabIndexFirst = Me.txt店舗From.TabIndex
                            End If
                        End If
                    End If

                    'ToのTabIndexが最初の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        ' To is always From + 1, so when both are tracked the From box already
                        ' wins the first-box comparison. This check only decides the outcome when
                        ' the From box is not tracked, that is when mintFlag is not 1.
                        If intTabIndexFirst > Me.txt店舗To.TabIndex Then
                            ' With a locked store neither store box is recorded, so the first and
                            ' last boxes can only come from other rows.
                            If gintIni処理店舗 = 99999 Then
                                mtxtBoxFirst = Me.txt店舗To
                                intTabIndexFirst = Me.txt店舗To.TabIndex
                            End If
                        End If
                    End If

                    If gudt項目Data(i).mintFlag = 1 Then
                        ' Because To is From + 1, the To box wins the last-box comparison over its
                        ' own From whenever both are tracked.
                        If intTabIndexLast < Me.txt店舗From.TabIndex Then
                            ' Example: with the store open, mintFlag 1, mintIndex 1 and a To box,
                            ' the slots are 1 and 2. From becomes first, since no slot can be
                            ' lower than 1. From is also recorded as last until the To check just
                            ' below replaces it with slot 2.
                            If gintIni処理店舗 = 99999 Then
                                mtxtBoxLast = Me.txt店舗From
                                intTabIndexLast = Me.txt店舗From.TabIndex
                            End If
                        End If
                    End If

                    'ToのTabIndexが最終の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        ' Same condition as the first-box check: the To box counts only while the
                        ' store is open for input.
                        If intTabIndexLast < Me.txt店舗To.TabIndex Then
                            ' Continuing the example, the To box at slot 2 stays last only if no
                            ' later row offers a tracked box with a TabIndex above 2.
                            If gintIni処理店舗 = 99999 Then
                                mtxtBoxLast = Me.txt店舗To
                                intTabIndexLast = Me.txt店舗To.TabIndex
                            End If
                        End If
                    End If

                ' Year-month row. mintFlag 0 skips only the layout block. The tab checks after it
                ' still run.
                Case C_年月  '日付(年月)
                    ' Unlike the store row, a zero flag does not leave the case. The four tab
                    ' checks after this block still run and read whatever TabIndex the boxes
                    ' already had, because the assignments below were skipped.
                    If gudt項目Data(i).mintFlag <> 0 Then
                        lbl年月.Text = gudt項目Data(i).mstrName
                        ' The year-month boxes use the same slot formula as every other row. The
                        ' row's place in the Tab cycle is set by mintIndex alone, not by mintPosY
                        ' or by where the case appears in this method.
                        Me.txt年月From.TabIndex = gudt項目Data(i).mintIndex * 2 - 1
                        Me.txt年月From.TabStop = gudt項目Data(i).mintTabStop
                        Me.txt年月To.TabIndex = gudt項目Data(i).mintIndex * 2
                        Me.txt年月To.TabStop = gudt項目Data(i).mintTabStop

                        ' Example: mintNnsMaxByte 6 gives both year-month boxes a limit of six
                        ' typed characters and a maximum of 999999.
                        Me.txt年月From.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                        Me.txt年月From.MaxLength = gudt項目Data(i).mintNnsMaxByte
                        Me.txt年月To.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                        Me.txt年月To.MaxLength = gudt項目Data(i).mintNnsMaxByte

                        Me.txt年月From.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1
                        Me.txt年月To.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1

                        ' Every year-month control takes the row's mintPosY, combos included, even
                        ' though the combos may stay hidden.
                        Me.lbl年月.Top = gudt項目Data(i).mintPosY
                        Me.txt年月From.Top = gudt項目Data(i).mintPosY
                        Me.cbo年月From.Top = gudt項目Data(i).mintPosY
                        Me.lbl年月から.Top = gudt項目Data(i).mintPosY
                        Me.txt年月To.Top = gudt項目Data(i).mintPosY
                        Me.cbo年月To.Top = gudt項目Data(i).mintPosY

                        Me.lbl年月.Left = gudt項目Data(i).mintPosX
                        Me.txt年月From.Left = gudt項目Data(i).mintPosX + C_Left_A
                        Me.cbo年月From.Left = gudt項目Data(i).mintPosX + C_Left_B
                        Me.lbl年月から.Left = gudt項目Data(i).mintPosX + C_Left_C
                        Me.txt年月To.Left = gudt項目Data(i).mintPosX + C_Left_D
                        Me.cbo年月To.Left = gudt項目Data(i).mintPosX + C_Left_E

                        Me.lbl年月NmFrom.Top = gudt項目Data(i).mintPosY + C_Top_A
                        Me.lbl年月NmTo.Top = gudt項目Data(i).mintPosY + C_Top_A
                        Me.lbl年月Note.Top = gudt項目Data(i).mintPosY + C_Top_A

                        Me.lbl年月NmFrom.Left = gudt項目Data(i).mintPosX + C_Left_A
                        Me.lbl年月NmTo.Left = gudt項目Data(i).mintPosX + C_Left_D
                        Me.lbl年月Note.Left = gudt項目Data(i).mintPosX + C_Left_A

                        ' Neither this method nor sub画面初期化 writes text into the year-month name
                        ' labels, so once cleared here they stay empty whenever they are shown.
                        Me.lbl年月NmFrom.Text = ""
                        Me.lbl年月NmTo.Text = ""
                        Me.lbl年月Note.Text = ""

                        '必須
                        Me.lbl年月.Visible = True
                        ' '必須' refers to these lines: for any nonzero flag the caption and From
                        ' box are shown, whatever mintToTxtFlag says.
                        Me.txt年月From.Visible = True
                        If gudt項目Data(i).mintOrder <> 999 Then Me.cbo年月From.Visible = True
                        ' With a To box the row becomes a month range filled from the stored
                        ' defaults, and without one it is a single month. sub画面初期化 rewrites both
                        ' year-month boxes in every case, from the entry or from gintSTART_Date.
                        ' These texts only last until it runs.
                        If gudt項目Data(i).mintToTxtFlag = 1 Then
                            Me.lbl年月から.Visible = True
                            Me.txt年月To.Visible = True
                            If gudt項目Data(i).mintOrder <> 999 Then Me.cbo年月To.Visible = True
                            ' '0000/00' pads to six digits and puts a slash before the last two:
                            ' 123456 gives '1234/56', and 0 gives '0000/00'.
                            Me.txt年月From.Text = Format(gudt項目Data(i).mlngInitFrom, "0000/00")
                            Me.txt年月To.Text = Format(gudt項目Data(i).mlngInitTo, "0000/00")
                        Else
                            ' Without a To box, the From box shows the current month and
                            ' mlngInitFrom is ignored. In a custom date format, '/' stands for the
                            ' current culture's date separator, so the separator shown follows the
                            ' machine's culture.
                            Me.txt年月From.Text = Today.ToString("yyyy/MM")
                        End If

                        'NOTE表示フラグ＝1の場合は、From,ToのNMと、NOTEのラベルを重ねて表示
                        If gudt項目Data(i).mintNoteFlag = 1 Then
                            ' The overlay here and the branch below both act on note flag 1. The
                            ' branch below also hides the To name label.
                            Me.lbl年月Note.Visible = True
                            Me.lbl年月Note.Text = gudt項目Data(i).mstrNoteContents
                            Me.lbl年月NmFrom.Visible = False
                        End If

                        ' Note flag 2 takes the empty branch, so the name labels keep the
                        ' visibility they had before the call. Only their text was cleared above.
                        If gudt項目Data(i).mintNoteFlag = 2 Then
                        ElseIf gudt項目Data(i).mintNoteFlag = 1 Then
                            Me.lbl年月Note.Visible = True
                            Me.lbl年月Note.Text = gudt項目Data(i).mstrNoteContents

                            Me.lbl年月NmFrom.Visible = False
                            Me.lbl年月NmTo.Visible = False
                        Else
                            ' Flags other than 1 and 2 show the From name. The To name is shown
                            ' only with a To box.
                            Me.lbl年月NmFrom.Visible = True
                            If gudt項目Data(i).mintToTxtFlag = 1 Then Me.lbl年月NmTo.Visible = True
                        End If
                    End If

                    'FromのTabIndexが最初の場合
                    If gudt項目Data(i).mintFlag = 1 Then
                        ' Only a required item (mintFlag 1) offers its From box as first or last
                        ' tab target. An optional item's From box is shown but not tracked.
                        If intTabIndexFirst > Me.txt年月From.TabIndex Then
                            ' No condition applies here beyond the flags, since this method never
                            ' disables the year-month boxes.
                            mtxtBoxFirst = Me.txt年月From
                            intTabIndexFirst = Me.txt年月From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最初の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        ' The To side is tracked on mintToTxtFlag alone, without the mintFlag
                        ' test.
                        If intTabIndexFirst > Me.txt年月To.TabIndex Then
                            ' With mintFlag 0 and mintToTxtFlag 1, the To box is still offered as
                            ' first here. This happens even though the layout block above did not
                            ' run and did not make it visible.
                            mtxtBoxFirst = Me.txt年月To
                            intTabIndexFirst = Me.txt年月To.TabIndex
                        End If
                    End If

                    'FromのTabIndexが最終の場合
                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexLast < Me.txt年月From.TabIndex Then
                            mtxtBoxLast = Me.txt年月From
                            intTabIndexLast = Me.txt年月From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最終の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexLast < Me.txt年月To.TabIndex Then
                            mtxtBoxLast = Me.txt年月To
                            intTabIndexLast = Me.txt年月To.TabIndex
                        End If
                    End If

                ' Full-date row. mintFlag 0 skips only the layout block, and the tab checks below
                ' still run.
                Case C_日付  '日付
                    ' The full-date row follows the year-month rules. Its layout needs a nonzero
                    ' flag, but the tab checks after the block run regardless.
                    If gudt項目Data(i).mintFlag <> 0 Then

                        Me.lbl日付.Text = gudt項目Data(i).mstrName
                        Me.txt日付From.TabIndex = gudt項目Data(i).mintIndex * 2 - 1
                        Me.txt日付From.TabStop = gudt項目Data(i).mintTabStop
                        Me.txt日付To.TabIndex = gudt項目Data(i).mintIndex * 2
                        Me.txt日付To.TabStop = gudt項目Data(i).mintTabStop

                        Me.txt日付From.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                        Me.txt日付From.MaxLength = gudt項目Data(i).mintNnsMaxByte
                        Me.txt日付To.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                        Me.txt日付To.MaxLength = gudt項目Data(i).mintNnsMaxByte

                        ' Example: mintNnsMaxByte 8 gives 10^8 - 1 = 99999999 as the highest value
                        ' either date box accepts.
                        Me.txt日付From.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1
                        Me.txt日付To.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1

                        Me.lbl日付.Top = gudt項目Data(i).mintPosY
                        Me.txt日付From.Top = gudt項目Data(i).mintPosY
                        Me.cbo日付From.Top = gudt項目Data(i).mintPosY
                        Me.lbl日付から.Top = gudt項目Data(i).mintPosY
                        Me.txt日付To.Top = gudt項目Data(i).mintPosY
                        Me.cbo日付To.Top = gudt項目Data(i).mintPosY

                        Me.lbl日付.Left = gudt項目Data(i).mintPosX
                        Me.txt日付From.Left = gudt項目Data(i).mintPosX + C_Left_A
                        Me.cbo日付From.Left = gudt項目Data(i).mintPosX + C_Left_B
                        Me.lbl日付から.Left = gudt項目Data(i).mintPosX + C_Left_C
                        Me.txt日付To.Left = gudt項目Data(i).mintPosX + C_Left_D
                        Me.cbo日付To.Left = gudt項目Data(i).mintPosX + C_Left_E

                        Me.lbl日付NmFrom.Top = gudt項目Data(i).mintPosY + C_Top_A
                        Me.lbl日付NmTo.Top = gudt項目Data(i).mintPosY + C_Top_A
                        Me.lbl日付Note.Top = gudt項目Data(i).mintPosY + C_Top_A

                        Me.lbl日付NmFrom.Left = gudt項目Data(i).mintPosX + C_Left_A
                        Me.lbl日付NmTo.Left = gudt項目Data(i).mintPosX + C_Left_D
                        Me.lbl日付Note.Left = gudt項目Data(i).mintPosX + C_Left_A

                        Me.lbl日付NmFrom.Text = ""
                        Me.lbl日付NmTo.Text = ""
                        Me.lbl日付Note.Text = ""

                        '必須
                        Me.lbl日付.Visible = True
                        Me.txt日付From.Visible = True
                        If gudt項目Data(i).mintOrder <> 999 Then Me.cbo日付From.Visible = True

                        ' This method writes the raw stored dates. sub画面初期化 rewrites these boxes
                        ' only when the year-month flag is not 1, and then shows a From of 0 and a
                        ' To of 99999999 as the start date instead.
                        If gudt項目Data(i).mintToTxtFlag = 1 Then
                            Me.lbl日付から.Visible = True
                            Me.txt日付To.Visible = True
                            If gudt項目Data(i).mintOrder <> 999 Then Me.cbo日付To.Visible = True
                            ' '0000/00/00' pads to eight digits and inserts slashes after the
                            ' fourth and sixth: 12345678 gives '1234/56/78', and 0 gives
                            ' '0000/00/00'.
                            Me.txt日付From.Text = Format(gudt項目Data(i).mlngInitFrom, "0000/00/00")
                            Me.txt日付To.Text = Format(gudt項目Data(i).mlngInitTo, "0000/00/00")
                        Else
                            ' Without a To box, the From box still takes mlngInitFrom here. The
                            ' later full-date entries, 20 to 24, use today instead.
                            Me.txt日付From.Text = Format(gudt項目Data(i).mlngInitFrom, "0000/00/00")
                        End If

                        'NOTE表示フラグ＝1の場合は、From,ToのNMと、NOTEのラベルを重ねて表示
                        If gudt項目Data(i).mintNoteFlag = 1 Then
                            ' As in the year-month row, note flag 1 is handled twice. Both blocks
                            ' show the same note text, and only the second also hides the To name
                            ' label.
                            Me.lbl日付Note.Visible = True
                            Me.lbl日付Note.Text = gudt項目Data(i).mstrNoteContents
                            Me.lbl日付NmFrom.Visible = False
                        End If

                        If gudt項目Data(i).mintNoteFlag = 2 Then
                        ElseIf gudt項目Data(i).mintNoteFlag = 1 Then
                            Me.lbl日付Note.Visible = True
                            Me.lbl日付Note.Text = gudt項目Data(i).mstrNoteContents

                            Me.lbl日付NmFrom.Visible = False
                            Me.lbl日付NmTo.Visible = False
                        Else
                            ' Any note flag other than 1 and 2, such as 0, shows the From name
                            ' here. The To name follows only when the entry has a To box.
                            Me.lbl日付NmFrom.Visible = True
                            If gudt項目Data(i).mintToTxtFlag = 1 Then Me.lbl日付NmTo.Visible = True
                        End If
                    End If

                    'FromのTabIndexが最初の場合
                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexFirst > Me.txt日付From.TabIndex Then
                            ' This check compares the TabIndex assigned above. Changing the date
                            ' entry's mintIndex is therefore enough to move the date From box into
                            ' first place.
                            mtxtBoxFirst = Me.txt日付From
                            intTabIndexFirst = Me.txt日付From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最初の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexFirst > Me.txt日付To.TabIndex Then
                            mtxtBoxFirst = Me.txt日付To
                            intTabIndexFirst = Me.txt日付To.TabIndex
                        End If
                    End If

                    'FromのTabIndexが最終の場合
                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexLast < Me.txt日付From.TabIndex Then
                            mtxtBoxLast = Me.txt日付From
                            intTabIndexLast = Me.txt日付From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最終の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexLast < Me.txt日付To.TabIndex Then
                            ' From here on, a later row takes over as last only with a strictly
                            ' higher TabIndex.
                            mtxtBoxLast = Me.txt日付To
                            intTabIndexLast = Me.txt日付To.TabIndex
                        End If
                    End If

                ' Category row. Layout runs for any nonzero mintFlag. Only mintFlag 1 feeds the
                ' From box into the tab tracking.
                Case C_大分  '大分類
                    ' From the category row on, defaults are written with plain number masks
                    ' instead of date masks, so codes print as integers without separators.
                    If gudt項目Data(i).mintFlag <> 0 Then

                        'Selectのテキスト取得
                        lbl大分類.Text = gudt項目Data(i).mstrName
                        Me.txt大分類From.TabIndex = gudt項目Data(i).mintIndex * 2 - 1
                        Me.txt大分類From.TabStop = gudt項目Data(i).mintTabStop
                        Me.txt大分類To.TabIndex = gudt項目Data(i).mintIndex * 2
                        Me.txt大分類To.TabStop = gudt項目Data(i).mintTabStop

                        'テキストボックスの項目のバイト数に応じて、入力可能桁数及び最大値をセット
                        Me.txt大分類From.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                        Me.txt大分類To.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte

                        Me.txt大分類From.MaxLength = gudt項目Data(i).mintNnsMaxByte
                        Me.txt大分類To.MaxLength = gudt項目Data(i).mintNnsMaxByte

                        Me.txt大分類From.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1
                        Me.txt大分類To.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1
                        Me.lbl大分類.Top = gudt項目Data(i).mintPosY
                        Me.txt大分類From.Top = gudt項目Data(i).mintPosY
                        Me.cbo大分類From.Top = gudt項目Data(i).mintPosY
                        Me.lbl大分類から.Top = gudt項目Data(i).mintPosY
                        Me.txt大分類To.Top = gudt項目Data(i).mintPosY
                        Me.cbo大分類To.Top = gudt項目Data(i).mintPosY

                        Me.lbl大分類.Left = gudt項目Data(i).mintPosX
                        Me.txt大分類From.Left = gudt項目Data(i).mintPosX + C_Left_A
                        Me.cbo大分類From.Left = gudt項目Data(i).mintPosX + C_Left_B
                        Me.lbl大分類から.Left = gudt項目Data(i).mintPosX + C_Left_C
                        Me.txt大分類To.Left = gudt項目Data(i).mintPosX + C_Left_D
                        Me.cbo大分類To.Left = gudt項目Data(i).mintPosX + C_Left_E

                        Me.lbl大分類NmFrom.Top = gudt項目Data(i).mintPosY + C_Top_A
                        Me.lbl大分類NmTo.Top = gudt項目Data(i).mintPosY + C_Top_A
                        Me.lbl大分類Note.Top = gudt項目Data(i).mintPosY + C_Top_A
                        Me.lbl大分類NmFrom.Left = gudt項目Data(i).mintPosX + C_Left_A
                        Me.lbl大分類NmTo.Left = gudt項目Data(i).mintPosX + C_Left_D
                        Me.lbl大分類Note.Left = gudt項目Data(i).mintPosX + C_Left_A

                        ' sub画面初期化 fills these two labels from gdtbDbnri only when the flag is
                        ' exactly 1. With another nonzero flag they stay empty after this clear.
                        Me.lbl大分類NmFrom.Text = ""
                        Me.lbl大分類NmTo.Text = ""
                        Me.lbl大分類Note.Text = ""

                        Me.lbl大分類.Visible = True
                        Me.txt大分類From.Visible = True

                        ' mintOrder 999 keeps the combo hidden. Any other value, 0 included, shows
                        ' it beside the From box.
                        If gudt項目Data(i).mintOrder <> 999 Then Me.cbo大分類From.Visible = True

                        If gudt項目Data(i).mintToTxtFlag = 1 Then
                            Me.lbl大分類から.Visible = True
                            Me.txt大分類To.Visible = True
                            If gudt項目Data(i).mintOrder <> 999 Then Me.cbo大分類To.Visible = True
                            ' '###0' and '####0' print the same way. Each '#' is an optional
                            ' digit, so the count of '#' does not cap the width: 123456 still
                            ' prints in full.
                            Me.txt大分類From.Text = Format(gudt項目Data(i).mlngInitFrom, "###0")
                            Me.txt大分類To.Text = Format(gudt項目Data(i).mlngInitTo, "###0")
                        Else
                            ' Without a To box only the From default is written here. sub画面初期化
                            ' still writes mlngInitTo into txt大分類To, even though this branch does
                            ' not show it.
                            Me.txt大分類From.Text = Format(gudt項目Data(i).mlngInitFrom, "###0")
                        End If

                        ' Note flag 2 changes no label visibility. The labels only lose their
                        ' text.
                        If gudt項目Data(i).mintNoteFlag <> 2 Then
                            If gudt項目Data(i).mintNoteFlag = 1 Then
                                ' Here note flag 1 is handled in one nested block, rather than the
                                ' two blocks of the date rows. The outcome is the same: the note
                                ' is shown and both name labels are hidden.
                                Me.lbl大分類Note.Visible = True
                                Me.lbl大分類Note.Text = gudt項目Data(i).mstrNoteContents

                                Me.lbl大分類NmFrom.Visible = False
                                Me.lbl大分類NmTo.Visible = False
                            Else
                                Me.lbl大分類NmFrom.Visible = True
                                If gudt項目Data(i).mintToTxtFlag = 1 Then Me.lbl大分類NmTo.Visible = True
                            End If
                        End If
                    End If

                    'FromのTabIndexが最初の場合
                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexFirst > Me.txt大分類From.TabIndex Then
                            mtxtBoxFirst = Me.txt大分類From
                            intTabIndexFirst = Me.txt大分類From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最初の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        ' The To side has no mintFlag test. An optional category with flag 2 and a
                        ' To box can therefore still become first or last through its To box, even
                        ' though its From box is ignored.
                        If intTabIndexFirst > Me.txt大分類To.TabIndex Then
                            mtxtBoxFirst = Me.txt大分類To
                            intTabIndexFirst = Me.txt大分類To.TabIndex
                        End If
                    End If

                    'FromのTabIndexが最終の場合
                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexLast < Me.txt大分類From.TabIndex Then
                            mtxtBoxLast = Me.txt大分類From
                            intTabIndexLast = Me.txt大分類From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最終の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexLast < Me.txt大分類To.TabIndex Then
                            mtxtBoxLast = Me.txt大分類To
                            intTabIndexLast = Me.txt大分類To.TabIndex
                        End If
                    End If

                ' Same rules as entry 4: a nonzero mintFlag lays out the row, and only mintFlag 1
                ' makes the From box a tab target.
                Case C_分類  '分類
                    '1は必須、0は非表示、それ以外は任意
                    If gudt項目Data(i).mintFlag <> 0 Then

                        'Selectのテキスト取得
                        lbl分類.Text = gudt項目Data(i).mstrName
                        Me.txt分類From.TabIndex = gudt項目Data(i).mintIndex * 2 - 1
                        Me.txt分類From.TabStop = gudt項目Data(i).mintTabStop
                        Me.txt分類To.TabIndex = gudt項目Data(i).mintIndex * 2
                        Me.txt分類To.TabStop = gudt項目Data(i).mintTabStop

                        'テキストボックスの項目のバイト数に応じて、入力可能桁数及び最大値をセット
                        Me.txt分類From.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                        Me.txt分類To.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte

                        Me.txt分類From.MaxLength = gudt項目Data(i).mintNnsMaxByte
                        Me.txt分類To.MaxLength = gudt項目Data(i).mintNnsMaxByte

                        ' Example: mintNnsMaxByte 3 gives 999 as the highest code accepted at
                        ' either end of the range.
                        Me.txt分類From.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1
                        Me.txt分類To.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1
                        Me.lbl分類.Top = gudt項目Data(i).mintPosY
                        Me.txt分類From.Top = gudt項目Data(i).mintPosY
                        Me.cbo分類From.Top = gudt項目Data(i).mintPosY
                        Me.lbl分類から.Top = gudt項目Data(i).mintPosY
                        Me.txt分類To.Top = gudt項目Data(i).mintPosY
                        Me.cbo分類To.Top = gudt項目Data(i).mintPosY

                        Me.lbl分類.Left = gudt項目Data(i).mintPosX
                        Me.txt分類From.Left = gudt項目Data(i).mintPosX + C_Left_A
                        Me.cbo分類From.Left = gudt項目Data(i).mintPosX + C_Left_B
                        Me.lbl分類から.Left = gudt項目Data(i).mintPosX + C_Left_C
                        Me.txt分類To.Left = gudt項目Data(i).mintPosX + C_Left_D
                        Me.cbo分類To.Left = gudt項目Data(i).mintPosX + C_Left_E

                        Me.lbl分類NmFrom.Top = gudt項目Data(i).mintPosY + C_Top_A
                        Me.lbl分類NmTo.Top = gudt項目Data(i).mintPosY + C_Top_A
                        Me.lbl分類Note.Top = gudt項目Data(i).mintPosY + C_Top_A
                        Me.lbl分類NmFrom.Left = gudt項目Data(i).mintPosX + C_Left_A
                        Me.lbl分類NmTo.Left = gudt項目Data(i).mintPosX + C_Left_D
                        Me.lbl分類Note.Left = gudt項目Data(i).mintPosX + C_Left_A

                        ' sub画面初期化 looks these names up in gdtbBunri only for mintFlag 1.
                        Me.lbl分類NmFrom.Text = ""
                        Me.lbl分類NmTo.Text = ""
                        Me.lbl分類Note.Text = ""

                        Me.lbl分類.Visible = True
                        Me.txt分類From.Visible = True

                        If gudt項目Data(i).mintOrder <> 999 Then Me.cbo分類From.Visible = True

                        If gudt項目Data(i).mintToTxtFlag = 1 Then
                            Me.lbl分類から.Visible = True
                            Me.txt分類To.Visible = True
                            If gudt項目Data(i).mintOrder <> 999 Then Me.cbo分類To.Visible = True
                            ' Worked example: mlngInitFrom 0 and mlngInitTo 999 show as '0' and
                            ' '999'.
                            Me.txt分類From.Text = Format(gudt項目Data(i).mlngInitFrom, "###0")
                            Me.txt分類To.Text = Format(gudt項目Data(i).mlngInitTo, "###0")
                        Else
                            ' Without a To box only From is written. The To box keeps its earlier
                            ' text until sub画面初期化 writes mlngInitTo into it.
                            Me.txt分類From.Text = Format(gudt項目Data(i).mlngInitFrom, "###0")
                        End If

                        If gudt項目Data(i).mintNoteFlag <> 2 Then
                            If gudt項目Data(i).mintNoteFlag = 1 Then
                                Me.lbl分類Note.Visible = True
                                Me.lbl分類Note.Text = gudt項目Data(i).mstrNoteContents

                                Me.lbl分類NmFrom.Visible = False
                                Me.lbl分類NmTo.Visible = False
                            Else
                                Me.lbl分類NmFrom.Visible = True
                                If gudt項目Data(i).mintToTxtFlag = 1 Then Me.lbl分類NmTo.Visible = True
                            End If
                        End If
                    End If

                    'FromのTabIndexが最初の場合
                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexFirst > Me.txt分類From.TabIndex Then
                            mtxtBoxFirst = Me.txt分類From
                            intTabIndexFirst = Me.txt分類From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最初の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexFirst > Me.txt分類To.TabIndex Then
                            mtxtBoxFirst = Me.txt分類To
                            intTabIndexFirst = Me.txt分類To.TabIndex
                        End If
                    End If

                    'FromのTabIndexが最終の場合
                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexLast < Me.txt分類From.TabIndex Then
                            mtxtBoxLast = Me.txt分類From
                            intTabIndexLast = Me.txt分類From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最終の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        ' Example: take a category at mintIndex 2 and a sub-category at mintIndex
                        ' 4, both flag 1 with To boxes. They occupy slots 3-4 and 7-8. The
                        ' category From at 3 ends as first and the sub-category To at 8 as last,
                        ' unless other rows reach further.
                        If intTabIndexLast < Me.txt分類To.TabIndex Then
                            mtxtBoxLast = Me.txt分類To
                            intTabIndexLast = Me.txt分類To.TabIndex
                        End If
                    End If

                ' Department row. Only the caption is always shown. The input boxes are switched
                ' on only for mintFlag 1. Any other nonzero flag leaves the boxes as they are, and
                ' Sub画面項目セット部門_Sub handles the row.
                Case C_部門  '部門
                    ' Unlike the category rows, the department row leaves the case on flag 0, so
                    ' it also skips its tab checks.
                    If gudt項目Data(i).mintFlag = 0 Then Continue For

                    'Selectのテキスト取得
                    lbl部門.Text = gudt項目Data(i).mstrName
                    Me.txt部門From.TabIndex = gudt項目Data(i).mintIndex * 2 - 1
                    ' The Free box takes the From box's tab slot and, below, its exact position.
                    ' The two therefore overlap on screen and share a place in the tab order.
                    Me.txt部門Free.TabIndex = gudt項目Data(i).mintIndex * 2 - 1
                    ' Only From and To take mintTabStop. The Free box's TabStop is left to
                    ' Sub画面項目セット部門_Sub, which sets it to True.
                    Me.txt部門From.TabStop = gudt項目Data(i).mintTabStop
                    Me.txt部門To.TabIndex = gudt項目Data(i).mintIndex * 2
                    Me.txt部門To.TabStop = gudt項目Data(i).mintTabStop

                    'テキストボックスの項目のバイト数に応じて、入力可能桁数及び最大値をセット
                    Me.txt部門From.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                    Me.txt部門To.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte

                    Me.txt部門From.MaxLength = gudt項目Data(i).mintNnsMaxByte
                    Me.txt部門To.MaxLength = gudt項目Data(i).mintNnsMaxByte

                    Me.txt部門From.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1
                    Me.txt部門To.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1
                    ' The Free box is positioned for every nonzero flag, but only Sub画面項目セット部門_Sub
                    ' makes it visible. For flag 1 it keeps whatever visibility it had before.
                    Me.lbl部門.Top = gudt項目Data(i).mintPosY
                    Me.txt部門From.Top = gudt項目Data(i).mintPosY
                    Me.cbo部門From.Top = gudt項目Data(i).mintPosY
                    Me.lbl部門から.Top = gudt項目Data(i).mintPosY
                    Me.txt部門To.Top = gudt項目Data(i).mintPosY
                    Me.cbo部門To.Top = gudt項目Data(i).mintPosY
                    Me.txt部門Free.Top = gudt項目Data(i).mintPosY

                    Me.lbl部門.Left = gudt項目Data(i).mintPosX
                    Me.txt部門From.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.cbo部門From.Left = gudt項目Data(i).mintPosX + C_Left_B
                    Me.lbl部門から.Left = gudt項目Data(i).mintPosX + C_Left_C
                    Me.txt部門To.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.cbo部門To.Left = gudt項目Data(i).mintPosX + C_Left_E
                    Me.txt部門Free.Left = gudt項目Data(i).mintPosX + C_Left_A

                    ' These name-label positions hold for flag 1. For other flags,
                    ' Sub画面項目セット部門_Sub moves NmFrom up to the input row's own mintPosY and resizes
                    ' it to 438 by 50, over the space of the hidden From box.
                    Me.lbl部門NmFrom.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl部門NmTo.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl部門Note.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl部門NmFrom.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.lbl部門NmTo.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.lbl部門Note.Left = gudt項目Data(i).mintPosX + C_Left_A

                    ' The cleared NmFrom is the label the Sub later shows in its wide form, so it
                    ' starts out blank there.
                    Me.lbl部門NmFrom.Text = ""
                    Me.lbl部門NmTo.Text = ""
                    Me.lbl部門Note.Text = ""

                    Me.lbl部門.Visible = True
                    ' Input boxes are shown only for mintFlag 1. This differs from entries 9 to
                    ' 18, where any nonzero flag shows them.
                    If gudt項目Data(i).mintFlag = 1 Then
                        ' The flag-1 path never hides the Free box, and the Sub never shows the
                        ' From box. Which of the two is visible therefore depends on the flags of
                        ' every call so far, not just this one.
                        Me.txt部門From.Visible = True

                        If gudt項目Data(i).mintOrder <> 999 Then Me.cbo部門From.Visible = True

                        If gudt項目Data(i).mintToTxtFlag = 1 Then
                            Me.lbl部門から.Visible = True
                            Me.txt部門To.Visible = True
                            If gudt項目Data(i).mintOrder <> 999 Then Me.cbo部門To.Visible = True
                            ' Example: mlngInitFrom 0 and mlngInitTo 9999 give '0' and '9999'.
                            ' sub画面初期化 writes the raw values into the same boxes again.
                            Me.txt部門From.Text = Format(gudt項目Data(i).mlngInitFrom, "###0")
                            Me.txt部門To.Text = Format(gudt項目Data(i).mlngInitTo, "###0")
                        Else
                            Me.txt部門From.Text = Format(gudt項目Data(i).mlngInitFrom, "###0")
                        End If

                        ' For department and the rows after it, note flag 1 shows the note without
                        ' explicitly hiding the name labels. They stay hidden only because nothing
                        ' in this branch turns them on.
                        If gudt項目Data(i).mintNoteFlag <> 2 Then
                            If gudt項目Data(i).mintNoteFlag = 1 Then
                                Me.lbl部門Note.Visible = True
                                Me.lbl部門Note.Text = gudt項目Data(i).mstrNoteContents
                            Else
                                Me.lbl部門NmFrom.Visible = True
                                If gudt項目Data(i).mintToTxtFlag = 1 Then Me.lbl部門NmTo.Visible = True
                            End If
                        End If
                    Else
                        ' Zeroing mintToTxtFlag keeps the To box out of the tab tracking below.
                        ' The From box is already out, because mintFlag is not 1 here. The entry
                        ' keeps the zero after this method returns.
                        gudt項目Data(i).mintToTxtFlag = 0
                        ' The Sub is called after mintToTxtFlag is zeroed. It reads only mintPosX
                        ' and mintPosY from the entry, so the zeroing does not affect its layout.
                        Call Sub画面項目セット部門_Sub()
                    End If

                    'FromのTabIndexが最初の場合
                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexFirst > Me.txt部門From.TabIndex Then
                            mtxtBoxFirst = Me.txt部門From
                            intTabIndexFirst = Me.txt部門From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最初の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        ' For flags other than 0 and 1, both the From and the To conditions here
                        ' are false, so the department row adds nothing to first or last. The Free
                        ' box is never tracked.
                        If intTabIndexFirst > Me.txt部門To.TabIndex Then
                            mtxtBoxFirst = Me.txt部門To
                            intTabIndexFirst = Me.txt部門To.TabIndex
                        End If
                    End If

                    'FromのTabIndexが最終の場合
                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexLast < Me.txt部門From.TabIndex Then
                            mtxtBoxLast = Me.txt部門From
                            intTabIndexLast = Me.txt部門From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最終の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexLast < Me.txt部門To.TabIndex Then
                            mtxtBoxLast = Me.txt部門To
                            intTabIndexLast = Me.txt部門To.TabIndex
                        End If
                    End If
                ' Supplier row. It follows the department rules: only the caption is always shown,
                ' mintFlag 1 shows the boxes, and any other nonzero flag goes to
                ' Sub画面項目セット仕入先_Sub.
                Case C_仕入先  '仕入先
                    ' The supplier row follows the department row step for step, with its own Free
                    ' box, the combo cbo仕入先from and a '#####0' default mask.
                    If gudt項目Data(i).mintFlag = 0 Then Continue For

                    'Selectのテキスト取得
                    lbl仕入先.Text = gudt項目Data(i).mstrName
                    Me.txt仕入先From.TabIndex = gudt項目Data(i).mintIndex * 2 - 1
                    ' The Free box shares the From box's tab slot, and below its position, so the
                    ' two overlap exactly.
                    Me.txt仕入先Free.TabIndex = gudt項目Data(i).mintIndex * 2 - 1
                    ' As for the department, the Free box gets a TabIndex from the entry but no
                    ' TabStop here.
                    Me.txt仕入先From.TabStop = gudt項目Data(i).mintTabStop
                    Me.txt仕入先To.TabIndex = gudt項目Data(i).mintIndex * 2
                    Me.txt仕入先To.TabStop = gudt項目Data(i).mintTabStop

                    'テキストボックスの項目のバイト数に応じて、入力可能桁数及び最大値をセット
                    Me.txt仕入先From.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                    Me.txt仕入先To.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte

                    Me.txt仕入先From.MaxLength = gudt項目Data(i).mintNnsMaxByte
                    Me.txt仕入先To.MaxLength = gudt項目Data(i).mintNnsMaxByte

                    Me.txt仕入先From.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1
                    Me.txt仕入先To.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1

                    Me.lbl仕入先.Top = gudt項目Data(i).mintPosY
                    Me.txt仕入先From.Top = gudt項目Data(i).mintPosY
                    Me.txt仕入先Free.Top = gudt項目Data(i).mintPosY
                    Me.cbo仕入先from.Top = gudt項目Data(i).mintPosY
                    Me.lbl仕入先から.Top = gudt項目Data(i).mintPosY
                    Me.txt仕入先To.Top = gudt項目Data(i).mintPosY
                    Me.cbo仕入先To.Top = gudt項目Data(i).mintPosY

                    Me.lbl仕入先.Left = gudt項目Data(i).mintPosX
                    Me.txt仕入先From.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.txt仕入先Free.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.cbo仕入先from.Left = gudt項目Data(i).mintPosX + C_Left_B
                    Me.lbl仕入先から.Left = gudt項目Data(i).mintPosX + C_Left_C
                    Me.txt仕入先To.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.cbo仕入先To.Left = gudt項目Data(i).mintPosX + C_Left_E

                    Me.lbl仕入先NmFrom.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl仕入先NmTo.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl仕入先Note.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl仕入先NmFrom.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.lbl仕入先NmTo.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.lbl仕入先Note.Left = gudt項目Data(i).mintPosX + C_Left_A

                    Me.lbl仕入先NmFrom.Text = ""
                    Me.lbl仕入先NmTo.Text = ""
                    Me.lbl仕入先Note.Text = ""

                    Me.lbl仕入先.Visible = True

                    ' Only mintFlag 1 switches on the supplier input boxes and sets their
                    ' defaults.
                    If gudt項目Data(i).mintFlag = 1 Then
                        Me.txt仕入先From.Visible = True

                        If gudt項目Data(i).mintOrder <> 999 Then Me.cbo仕入先from.Visible = True

                        If gudt項目Data(i).mintToTxtFlag = 1 Then
                            Me.lbl仕入先から.Visible = True
                            Me.txt仕入先To.Visible = True
                            If gudt項目Data(i).mintOrder <> 999 Then Me.cbo仕入先To.Visible = True
                            ' A negative stored default prints with a leading minus sign; for
                            ' example, -12 shows as '-12'.
                            Me.txt仕入先From.Text = Format(gudt項目Data(i).mlngInitFrom, "#####0")
                            Me.txt仕入先To.Text = Format(gudt項目Data(i).mlngInitTo, "#####0")
                        Else
                            Me.txt仕入先From.Text = Format(gudt項目Data(i).mlngInitFrom, "#####0")
                        End If

                        If gudt項目Data(i).mintNoteFlag <> 2 Then
                            If gudt項目Data(i).mintNoteFlag = 1 Then
                                Me.lbl仕入先Note.Visible = True
                                Me.lbl仕入先Note.Text = gudt項目Data(i).mstrNoteContents
                            Else
                                Me.lbl仕入先NmFrom.Visible = True
                                If gudt項目Data(i).mintToTxtFlag = 1 Then Me.lbl仕入先NmTo.Visible = True
                            End If
                        End If
                    Else
                        ' The shared entry keeps the zeroed mintToTxtFlag, which keeps the To box
                        ' out of the tab checks below.
                        gudt項目Data(i).mintToTxtFlag = 0
                        ' Sub画面項目セット仕入先_Sub makes txt仕入先Free editable and gives it a tab stop. For
                        ' these flags, the Free box is the one that receives Tab at the From slot.
                        Call Sub画面項目セット仕入先_Sub()
                    End If

                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexFirst > Me.txt仕入先From.TabIndex Then
                            mtxtBoxFirst = Me.txt仕入先From
                            intTabIndexFirst = Me.txt仕入先From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最初の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        ' After the zeroing above, only mintFlag 1 can bring the supplier To box
                        ' to this assignment.
                        If intTabIndexFirst > Me.txt仕入先To.TabIndex Then
                            mtxtBoxFirst = Me.txt仕入先To
                            intTabIndexFirst = Me.txt仕入先To.TabIndex
                        End If
                    End If

                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexLast < Me.txt仕入先From.TabIndex Then
                            mtxtBoxLast = Me.txt仕入先From
                            intTabIndexLast = Me.txt仕入先From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最終の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexLast < Me.txt仕入先To.TabIndex Then
                            mtxtBoxLast = Me.txt仕入先To
                            intTabIndexLast = Me.txt仕入先To.TabIndex
                        End If
                    End If

                ' Maker row. It follows the department rules, with its own Free box and
                ' Sub画面項目セットメーカー_Sub for flags other than 0 and 1.
                Case C_メーカー  'メーカー
                    If gudt項目Data(i).mintFlag = 0 Then Continue For

                    'Selectのテキスト取得
                    lblメーカー.Text = gudt項目Data(i).mstrName
                    Me.txtメーカーFrom.TabIndex = gudt項目Data(i).mintIndex * 2 - 1
                    ' The Free box gets the From box's tab slot. Its TabStop is not set here.
                    Me.txtメーカーFree.TabIndex = gudt項目Data(i).mintIndex * 2 - 1
                    Me.txtメーカーFrom.TabStop = gudt項目Data(i).mintTabStop
                    Me.txtメーカーTo.TabIndex = gudt項目Data(i).mintIndex * 2
                    Me.txtメーカーTo.TabStop = gudt項目Data(i).mintTabStop

                    'テキストボックスの項目のバイト数に応じて、入力可能桁数及び最大値をセット
                    Me.txtメーカーFrom.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                    Me.txtメーカーTo.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                    Me.txtメーカーFrom.MaxLength = gudt項目Data(i).mintNnsMaxByte
                    Me.txtメーカーTo.MaxLength = gudt項目Data(i).mintNnsMaxByte
                    ' Example: mintNnsMaxByte 9 gives 10^9 - 1 = 999999999.
                    Me.txtメーカーFrom.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1
                    Me.txtメーカーTo.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1

                    Me.lblメーカー.Top = gudt項目Data(i).mintPosY
                    Me.txtメーカーFrom.Top = gudt項目Data(i).mintPosY
                    Me.txtメーカーFree.Top = gudt項目Data(i).mintPosY
                    Me.cboメーカーFrom.Top = gudt項目Data(i).mintPosY
                    Me.lblメーカーから.Top = gudt項目Data(i).mintPosY
                    Me.txtメーカーTo.Top = gudt項目Data(i).mintPosY
                    Me.cboメーカーTo.Top = gudt項目Data(i).mintPosY

                    Me.lblメーカー.Left = gudt項目Data(i).mintPosX
                    Me.txtメーカーFrom.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.txtメーカーFree.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.cboメーカーFrom.Left = gudt項目Data(i).mintPosX + C_Left_B
                    Me.lblメーカーから.Left = gudt項目Data(i).mintPosX + C_Left_C
                    Me.txtメーカーTo.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.cboメーカーTo.Left = gudt項目Data(i).mintPosX + C_Left_E

                    Me.lblメーカーNmFrom.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lblメーカーNmTo.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lblメーカーNote.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lblメーカーNmFrom.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.lblメーカーNmTo.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.lblメーカーNote.Left = gudt項目Data(i).mintPosX + C_Left_A

                    Me.lblメーカーNmFrom.Text = ""
                    Me.lblメーカーNmTo.Text = ""
                    Me.lblメーカーNote.Text = ""

                    Me.lblメーカー.Visible = True
                    ' Only mintFlag 1 switches on the maker input boxes and sets their defaults.
                    If gudt項目Data(i).mintFlag = 1 Then
                        Me.txtメーカーFrom.Visible = True

                        If gudt項目Data(i).mintOrder <> 999 Then Me.cboメーカーFrom.Visible = True

                        If gudt項目Data(i).mintToTxtFlag = 1 Then
                            Me.lblメーカーから.Visible = True
                            Me.txtメーカーTo.Visible = True
                            If gudt項目Data(i).mintOrder <> 999 Then Me.cboメーカーTo.Visible = True
                            ' '########0' shows the default in full without leading zeros, for
                            ' example 42 as '42'. sub画面初期化 looks up the maker name from this text
                            ' only when the flag is 1.
                            Me.txtメーカーFrom.Text = Format(gudt項目Data(i).mlngInitFrom, "########0")
                            Me.txtメーカーTo.Text = Format(gudt項目Data(i).mlngInitTo, "########0")
                        Else
                            Me.txtメーカーFrom.Text = Format(gudt項目Data(i).mlngInitFrom, "########0")
                        End If

                        If gudt項目Data(i).mintNoteFlag <> 2 Then
                            If gudt項目Data(i).mintNoteFlag = 1 Then
                                Me.lblメーカーNote.Visible = True
                                Me.lblメーカーNote.Text = gudt項目Data(i).mstrNoteContents
                            Else
                                Me.lblメーカーNmFrom.Visible = True
                                If gudt項目Data(i).mintToTxtFlag = 1 Then Me.lblメーカーNmTo.Visible = True
                            End If
                        End If
                    Else
                        ' The zeroed mintToTxtFlag stays in the shared entry after this method
                        ' returns.
                        gudt項目Data(i).mintToTxtFlag = 0
                        ' As with department and supplier, the Sub makes the Free box visible,
                        ' editable and a tab stop. This method gave it only a TabIndex and a
                        ' position.
                        Call Sub画面項目セットメーカー_Sub()
                    End If

                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexFirst > Me.txtメーカーFrom.TabIndex Then
                            mtxtBoxFirst = Me.txtメーカーFrom
                            intTabIndexFirst = Me.txtメーカーFrom.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最初の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexFirst > Me.txtメーカーTo.TabIndex Then
                            mtxtBoxFirst = Me.txtメーカーTo
                            intTabIndexFirst = Me.txtメーカーTo.TabIndex
                        End If
                    End If

                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexLast < Me.txtメーカーFrom.TabIndex Then
                            mtxtBoxLast = Me.txtメーカーFrom
                            intTabIndexLast = Me.txtメーカーFrom.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最終の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexLast < Me.txtメーカーTo.TabIndex Then
                            mtxtBoxLast = Me.txtメーカーTo
                            intTabIndexLast = Me.txtメーカーTo.TabIndex
                        End If
                    End If

                ' Product row. Layout runs for any nonzero mintFlag. Only mintFlag 1 feeds the
                ' From box into the tab tracking.
                Case C_商品  '商品
                    ' The product row returns to the category pattern: a nonzero flag lays it out,
                    ' and flag 0 still reaches the tab checks.
                    If gudt項目Data(i).mintFlag <> 0 Then
                        lbl商品.Text = gudt項目Data(i).mstrName
                        Me.txt商品From.TabIndex = gudt項目Data(i).mintIndex * 2 - 1
                        Me.txt商品From.TabStop = gudt項目Data(i).mintTabStop
                        Me.txt商品To.TabIndex = gudt項目Data(i).mintIndex * 2
                        Me.txt商品To.TabStop = gudt項目Data(i).mintTabStop

                        Me.txt商品From.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                        Me.txt商品To.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                        Me.txt商品From.MaxLength = gudt項目Data(i).mintNnsMaxByte
                        Me.txt商品To.MaxLength = gudt項目Data(i).mintNnsMaxByte
                        Me.txt商品From.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1
                        Me.txt商品To.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1

                        Me.lbl商品.Top = gudt項目Data(i).mintPosY
                        Me.txt商品From.Top = gudt項目Data(i).mintPosY
                        Me.Cbo商品From.Top = gudt項目Data(i).mintPosY
                        Me.lbl商品から.Top = gudt項目Data(i).mintPosY
                        Me.txt商品To.Top = gudt項目Data(i).mintPosY
                        Me.cbo商品To.Top = gudt項目Data(i).mintPosY

                        Me.lbl商品.Left = gudt項目Data(i).mintPosX
                        Me.txt商品From.Left = gudt項目Data(i).mintPosX + C_Left_A
                        Me.Cbo商品From.Left = gudt項目Data(i).mintPosX + C_Left_B
                        Me.lbl商品から.Left = gudt項目Data(i).mintPosX + C_Left_C
                        Me.txt商品To.Left = gudt項目Data(i).mintPosX + C_Left_D
                        Me.cbo商品To.Left = gudt項目Data(i).mintPosX + C_Left_E

                        Me.lbl商品NmFrom.Top = gudt項目Data(i).mintPosY + C_Top_A
                        Me.lbl商品NmTo.Top = gudt項目Data(i).mintPosY + C_Top_A
                        Me.lbl商品Note.Top = gudt項目Data(i).mintPosY + C_Top_A

                        Me.lbl商品NmFrom.Left = gudt項目Data(i).mintPosX + C_Left_A
                        Me.lbl商品NmTo.Left = gudt項目Data(i).mintPosX + C_Left_D
                        Me.lbl商品Note.Left = gudt項目Data(i).mintPosX + C_Left_A

                        ' sub画面初期化 sets the product code boxes but writes nothing into these name
                        ' labels.
                        Me.lbl商品NmFrom.Text = ""
                        Me.lbl商品NmTo.Text = ""
                        Me.lbl商品Note.Text = ""

                        Me.lbl商品.Visible = True
                        Me.txt商品From.Visible = True

                        If gudt項目Data(i).mintOrder <> 999 Then Me.Cbo商品From.Visible = True

                        If gudt項目Data(i).mintToTxtFlag = 1 Then
                            Me.lbl商品から.Visible = True
                            Me.txt商品To.Visible = True
                            If gudt項目Data(i).mintOrder <> 999 Then Me.cbo商品To.Visible = True

                            ' sub画面初期化 later writes mlngInitFrom and mlngInitTo into these boxes
                            ' without any mask. For a whole number the resulting digits are the
                            ' same.
                            Me.txt商品From.Text = Format(gudt項目Data(i).mlngInitFrom, "############0")
                            Me.txt商品To.Text = Format(gudt項目Data(i).mlngInitTo, "############0")
                        Else
                            Me.txt商品From.Text = Format(gudt項目Data(i).mlngInitFrom, "############0")
                        End If

                        ' As in the other rows from entry 6 on, note flag 1 sets the note without
                        ' hiding the name labels.
                        If gudt項目Data(i).mintNoteFlag <> 2 Then
                            If gudt項目Data(i).mintNoteFlag = 1 Then
                                Me.lbl商品Note.Visible = True
                                Me.lbl商品Note.Text = gudt項目Data(i).mstrNoteContents
                            Else
                                Me.lbl商品NmFrom.Visible = True
                                If gudt項目Data(i).mintToTxtFlag = 1 Then Me.lbl商品NmTo.Visible = True
                            End If
                        End If
                    End If

                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexFirst > Me.txt商品From.TabIndex Then
                            mtxtBoxFirst = Me.txt商品From
                            intTabIndexFirst = Me.txt商品From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最初の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexFirst > Me.txt商品To.TabIndex Then
                            mtxtBoxFirst = Me.txt商品To
                            intTabIndexFirst = Me.txt商品To.TabIndex
                        End If
                    End If

                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexLast < Me.txt商品From.TabIndex Then
                            mtxtBoxLast = Me.txt商品From
                            intTabIndexLast = Me.txt商品From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最終の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        ' A product row with flag 0 but a To box still competes here, using the
                        ' TabIndex its To box already had.
                        If intTabIndexLast < Me.txt商品To.TabIndex Then
                            mtxtBoxLast = Me.txt商品To
                            intTabIndexLast = Me.txt商品To.TabIndex
                        End If
                    End If

                ' Customer row. mintFlag 0 skips the row entirely, including the tab checks. Any
                ' other value lays it out.
                Case C_得意先 '得意先
                    '1は必須、0は非表示、それ以外は任意
                    If gudt項目Data(i).mintFlag = 0 Then Continue For

                    'テキストボックスの項目のラベルを取得
                    lbl得意先.Text = gudt項目Data(i).mstrName
                    Me.txt得意先From.TabIndex = gudt項目Data(i).mintIndex * 2 - 1
                    Me.txt得意先From.TabStop = gudt項目Data(i).mintTabStop
                    Me.txt得意先To.TabIndex = gudt項目Data(i).mintIndex * 2
                    Me.txt得意先To.TabStop = gudt項目Data(i).mintTabStop

                    Me.txt得意先From.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                    Me.txt得意先To.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                    Me.txt得意先From.MaxLength = gudt項目Data(i).mintNnsMaxByte
                    Me.txt得意先To.MaxLength = gudt項目Data(i).mintNnsMaxByte
                    Me.txt得意先From.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1
                    Me.txt得意先To.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1

                    Me.lbl得意先.Top = gudt項目Data(i).mintPosY
                    Me.txt得意先From.Top = gudt項目Data(i).mintPosY
                    Me.cbo得意先From.Top = gudt項目Data(i).mintPosY
                    Me.lbl得意先から.Top = gudt項目Data(i).mintPosY
                    Me.txt得意先To.Top = gudt項目Data(i).mintPosY
                    Me.cbo得意先to.Top = gudt項目Data(i).mintPosY

                    Me.lbl得意先.Left = gudt項目Data(i).mintPosX
                    Me.txt得意先From.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.cbo得意先From.Left = gudt項目Data(i).mintPosX + C_Left_B
                    Me.lbl得意先から.Left = gudt項目Data(i).mintPosX + C_Left_C
                    Me.txt得意先To.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.cbo得意先to.Left = gudt項目Data(i).mintPosX + C_Left_E

                    Me.lbl得意先NmFrom.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl得意先NmTo.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl得意先Note.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl得意先NmFrom.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.lbl得意先NmTo.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.lbl得意先Note.Left = gudt項目Data(i).mintPosX + C_Left_A

                    ' sub画面初期化 fills these names from gdtbKmf only for mintFlag 1. For other
                    ' nonzero flags they stay empty.
                    Me.lbl得意先NmFrom.Text = ""
                    Me.lbl得意先NmTo.Text = ""
                    Me.lbl得意先Note.Text = ""

                    Me.lbl得意先.Visible = True
                    ' From this row on, except for season, any nonzero flag shows the From box. No
                    ' Sub takes over these rows the way it does for department, supplier, maker
                    ' and season.
                    Me.txt得意先From.Visible = True

                    If gudt項目Data(i).mintOrder <> 999 Then Me.cbo得意先From.Visible = True

                    ' Any nonzero mintFlag shows the boxes here, but only mintFlag 1 makes the
                    ' From box a tab target.
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        Me.lbl得意先から.Visible = True
                        Me.txt得意先To.Visible = True
                        If gudt項目Data(i).mintOrder <> 999 Then Me.cbo得意先to.Visible = True

                        Me.txt得意先From.Text = Format(gudt項目Data(i).mlngInitFrom, "############0")
                        Me.txt得意先To.Text = Format(gudt項目Data(i).mlngInitTo, "############0")
                    Else
                        ' Without a To box only the From box gets a default here. sub画面初期化 still
                        ' writes the To default into the To box.
                        Me.txt得意先From.Text = Format(gudt項目Data(i).mlngInitFrom, "############0")
                    End If

                    ' Note flag 2 leaves label visibility unchanged. 1 shows the note, and other
                    ' values show the names.
                    If gudt項目Data(i).mintNoteFlag <> 2 Then
                        If gudt項目Data(i).mintNoteFlag = 1 Then
                            Me.lbl得意先Note.Visible = True
                            Me.lbl得意先Note.Text = gudt項目Data(i).mstrNoteContents
                        Else
                            Me.lbl得意先NmFrom.Visible = True
                            If gudt項目Data(i).mintToTxtFlag = 1 Then Me.lbl得意先NmTo.Visible = True
                        End If
                    End If

                    'FromのTabIndexが最初の場合
                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexFirst > Me.txt得意先From.TabIndex Then
                            mtxtBoxFirst = Me.txt得意先From
                            intTabIndexFirst = Me.txt得意先From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最初の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexFirst > Me.txt得意先To.TabIndex Then
                            mtxtBoxFirst = Me.txt得意先To
                            intTabIndexFirst = Me.txt得意先To.TabIndex
                        End If
                    End If

                    'FromのTabIndexが最終の場合
                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexLast < Me.txt得意先From.TabIndex Then
                            mtxtBoxLast = Me.txt得意先From
                            intTabIndexLast = Me.txt得意先From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最終の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexLast < Me.txt得意先To.TabIndex Then
                            mtxtBoxLast = Me.txt得意先To
                            intTabIndexLast = Me.txt得意先To.TabIndex
                        End If
                    End If

                ' Staff row. mintFlag 0 skips it entirely, including the tab checks.
                Case C_担当者 '担当者
                    If gudt項目Data(i).mintFlag = 0 Then Continue For
                    lbl担当者.Text = gudt項目Data(i).mstrName
                    Me.txt担当者From.TabIndex = gudt項目Data(i).mintIndex * 2 - 1
                    Me.txt担当者From.TabStop = gudt項目Data(i).mintTabStop
                    Me.txt担当者To.TabIndex = gudt項目Data(i).mintIndex * 2
                    Me.txt担当者To.TabStop = gudt項目Data(i).mintTabStop

                    Me.txt担当者From.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                    Me.txt担当者To.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                    Me.txt担当者From.MaxLength = gudt項目Data(i).mintNnsMaxByte
                    Me.txt担当者To.MaxLength = gudt項目Data(i).mintNnsMaxByte
                    Me.txt担当者From.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1
                    Me.txt担当者To.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1

                    Me.lbl担当者.Top = gudt項目Data(i).mintPosY
                    Me.txt担当者From.Top = gudt項目Data(i).mintPosY
                    Me.cbo担当者From.Top = gudt項目Data(i).mintPosY
                    Me.lbl担当者から.Top = gudt項目Data(i).mintPosY
                    Me.txt担当者To.Top = gudt項目Data(i).mintPosY
                    Me.cbo担当者To.Top = gudt項目Data(i).mintPosY

                    Me.lbl担当者.Left = gudt項目Data(i).mintPosX
                    Me.txt担当者From.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.cbo担当者From.Left = gudt項目Data(i).mintPosX + C_Left_B
                    Me.lbl担当者から.Left = gudt項目Data(i).mintPosX + C_Left_C
                    Me.txt担当者To.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.cbo担当者To.Left = gudt項目Data(i).mintPosX + C_Left_E

                    Me.lbl担当者NmFrom.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl担当者NmTo.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl担当者Note.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl担当者NmFrom.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.lbl担当者NmTo.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.lbl担当者Note.Left = gudt項目Data(i).mintPosX + C_Left_A

                    ' sub画面初期化 looks up staff names in gdtbTanto only for mintFlag 1.
                    Me.lbl担当者NmFrom.Text = ""
                    Me.lbl担当者NmTo.Text = ""
                    Me.lbl担当者Note.Text = ""

                    Me.lbl担当者.Visible = True
                    Me.txt担当者From.Visible = True

                    If gudt項目Data(i).mintOrder <> 999 Then Me.cbo担当者From.Visible = True

                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        Me.lbl担当者から.Visible = True
                        Me.txt担当者To.Visible = True
                        If gudt項目Data(i).mintOrder <> 999 Then Me.cbo担当者To.Visible = True
                        ' Defaults come from the entry in both branches. Without a To box, only
                        ' mlngInitFrom is used.
                        Me.txt担当者From.Text = Format(gudt項目Data(i).mlngInitFrom, "####0")
                        Me.txt担当者To.Text = Format(gudt項目Data(i).mlngInitTo, "####0")
                    Else
                        Me.txt担当者From.Text = Format(gudt項目Data(i).mlngInitFrom, "####0")
                    End If

                    If gudt項目Data(i).mintNoteFlag <> 2 Then
                        If gudt項目Data(i).mintNoteFlag = 1 Then
                            Me.lbl担当者Note.Visible = True
                            Me.lbl担当者Note.Text = gudt項目Data(i).mstrNoteContents
                        Else
                            Me.lbl担当者NmFrom.Visible = True
                            If gudt項目Data(i).mintToTxtFlag = 1 Then Me.lbl担当者NmTo.Visible = True
                        End If
                    End If

                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexFirst > Me.txt担当者From.TabIndex Then
                            mtxtBoxFirst = Me.txt担当者From
                            intTabIndexFirst = Me.txt担当者From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最初の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexFirst > Me.txt担当者To.TabIndex Then
                            mtxtBoxFirst = Me.txt担当者To
                            intTabIndexFirst = Me.txt担当者To.TabIndex
                        End If
                    End If

                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexLast < Me.txt担当者From.TabIndex Then
                            mtxtBoxLast = Me.txt担当者From
                            intTabIndexLast = Me.txt担当者From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最終の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexLast < Me.txt担当者To.TabIndex Then
                            mtxtBoxLast = Me.txt担当者To
                            intTabIndexLast = Me.txt担当者To.TabIndex
                        End If
                    End If

                ' Class row, under the same rules as the staff row.
                Case C_クラス 'クラス
                    If gudt項目Data(i).mintFlag = 0 Then Continue For
                    lblクラス.Text = gudt項目Data(i).mstrName
                    Me.txtクラスFrom.TabIndex = gudt項目Data(i).mintIndex * 2 - 1
                    Me.txtクラスFrom.TabStop = gudt項目Data(i).mintTabStop
                    Me.txtクラスTo.TabIndex = gudt項目Data(i).mintIndex * 2
                    Me.txtクラスTo.TabStop = gudt項目Data(i).mintTabStop

                    Me.txtクラスFrom.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                    Me.txtクラスTo.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte

                    Me.txtクラスFrom.MaxLength = gudt項目Data(i).mintNnsMaxByte
                    Me.txtクラスTo.MaxLength = gudt項目Data(i).mintNnsMaxByte

                    Me.txtクラスFrom.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1
                    Me.txtクラスTo.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1

                    Me.lblクラス.Top = gudt項目Data(i).mintPosY
                    Me.txtクラスFrom.Top = gudt項目Data(i).mintPosY
                    Me.cboクラスFrom.Top = gudt項目Data(i).mintPosY
                    Me.lblクラスから.Top = gudt項目Data(i).mintPosY
                    Me.txtクラスTo.Top = gudt項目Data(i).mintPosY
                    Me.cboクラスTo.Top = gudt項目Data(i).mintPosY

                    Me.lblクラス.Left = gudt項目Data(i).mintPosX
                    Me.txtクラスFrom.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.cboクラスFrom.Left = gudt項目Data(i).mintPosX + C_Left_B
                    Me.lblクラスから.Left = gudt項目Data(i).mintPosX + C_Left_C
                    Me.txtクラスTo.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.cboクラスTo.Left = gudt項目Data(i).mintPosX + C_Left_E

                    Me.lblクラスNmFrom.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lblクラスNmTo.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lblクラスNote.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lblクラスNmFrom.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.lblクラスNmTo.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.lblクラスNote.Left = gudt項目Data(i).mintPosX + C_Left_A

                    ' sub画面初期化 also takes class names from gdtbClass only for mintFlag 1.
                    Me.lblクラスNmFrom.Text = ""
                    Me.lblクラスNmTo.Text = ""
                    Me.lblクラスNote.Text = ""

                    Me.lblクラス.Visible = True
                    Me.txtクラスFrom.Visible = True

                    If gudt項目Data(i).mintOrder <> 999 Then Me.cboクラスFrom.Visible = True

                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        Me.lblクラスから.Visible = True
                        Me.txtクラスTo.Visible = True
                        If gudt項目Data(i).mintOrder <> 999 Then Me.cboクラスTo.Visible = True
                        Me.txtクラスFrom.Text = Format(gudt項目Data(i).mlngInitFrom, "####0")
                        Me.txtクラスTo.Text = Format(gudt項目Data(i).mlngInitTo, "####0")
                    Else
                        Me.txtクラスFrom.Text = Format(gudt項目Data(i).mlngInitFrom, "####0")
                    End If

                    If gudt項目Data(i).mintNoteFlag <> 2 Then
                        If gudt項目Data(i).mintNoteFlag = 1 Then
                            Me.lblクラスNote.Visible = True
                            Me.lblクラスNote.Text = gudt項目Data(i).mstrNoteContents
                        Else
                            Me.lblクラスNmFrom.Visible = True
                            If gudt項目Data(i).mintToTxtFlag = 1 Then Me.lblクラスNmTo.Visible = True
                        End If
                    End If

                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexFirst > Me.txtクラスFrom.TabIndex Then
                            mtxtBoxFirst = Me.txtクラスFrom
                            intTabIndexFirst = Me.txtクラスFrom.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最初の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexFirst > Me.txtクラスTo.TabIndex Then
                            mtxtBoxFirst = Me.txtクラスTo
                            intTabIndexFirst = Me.txtクラスTo.TabIndex
                        End If
                    End If

                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexLast < Me.txtクラスFrom.TabIndex Then
                            mtxtBoxLast = Me.txtクラスFrom
                            intTabIndexLast = Me.txtクラスFrom.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最終の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexLast < Me.txtクラスTo.TabIndex Then
                            mtxtBoxLast = Me.txtクラスTo
                            intTabIndexLast = Me.txtクラスTo.TabIndex
                        End If
                    End If
                ' This row has no combos and no name labels. Only the caption, the two boxes, the
                ' から label and the note are placed.
                Case C_委託 '委託(ラジオボタン)
                    If gudt項目Data(i).mintFlag = 0 Then Continue For
                    ' The consignment caption comes from the entry like every other row. This row
                    ' has no combo and no name label in this method's layout.
                    lbl委託.Text = gudt項目Data(i).mstrName
                    Me.txt委託From.TabIndex = gudt項目Data(i).mintIndex * 2 - 1
                    Me.txt委託From.TabStop = gudt項目Data(i).mintTabStop
                    Me.txt委託To.TabIndex = gudt項目Data(i).mintIndex * 2
                    Me.txt委託To.TabStop = gudt項目Data(i).mintTabStop

                    Me.txt委託From.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                    Me.txt委託To.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                    Me.txt委託From.MaxLength = gudt項目Data(i).mintNnsMaxByte
                    Me.txt委託To.MaxLength = gudt項目Data(i).mintNnsMaxByte
                    Me.txt委託From.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1
                    Me.txt委託To.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1

                    ' Only columns A, C and D are used, so the combo columns B and E stay empty in
                    ' this row.
                    Me.lbl委託.Top = gudt項目Data(i).mintPosY
                    Me.txt委託From.Top = gudt項目Data(i).mintPosY
                    Me.lbl委託から.Top = gudt項目Data(i).mintPosY
                    Me.txt委託To.Top = gudt項目Data(i).mintPosY

                    Me.lbl委託.Left = gudt項目Data(i).mintPosX
                    Me.txt委託From.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.lbl委託から.Left = gudt項目Data(i).mintPosX + C_Left_C
                    Me.txt委託To.Left = gudt項目Data(i).mintPosX + C_Left_D

                    ' Only the note label is placed below the row. No name labels are positioned
                    ' or shown for this row.
                    Me.lbl委託Note.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl委託Note.Left = gudt項目Data(i).mintPosX + C_Left_A

                    Me.lbl委託Note.Text = ""

                    Me.lbl委託.Visible = True
                    Me.txt委託From.Visible = True
                    ' The To box and the から label appear only when the item has a To box.
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        Me.lbl委託から.Visible = True
                        Me.txt委託To.Visible = True

                        ' sub画面初期化 later writes mlngInitFrom and mlngInitTo into these boxes. It
                        ' writes mlngInitTo into txt委託To even when the entry has no To box.
                        Me.txt委託From.Text = Format(gudt項目Data(i).mlngInitFrom, "####0")
                        Me.txt委託To.Text = Format(gudt項目Data(i).mlngInitTo, "####0")
                    Else
                        Me.txt委託From.Text = Format(gudt項目Data(i).mlngInitFrom, "####0")
                    End If

                    ' Only note flag 1 changes a label here. Every other value leaves the note
                    ' label hidden or as it was.
                    If gudt項目Data(i).mintNoteFlag <> 2 Then
                        If gudt項目Data(i).mintNoteFlag = 1 Then
                            Me.lbl委託Note.Visible = True
                            Me.lbl委託Note.Text = gudt項目Data(i).mstrNoteContents
                        ElseIf gudt項目Data(i).mintToTxtFlag = 1 Then
                        End If
                    End If

                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexFirst > Me.txt委託From.TabIndex Then
                            mtxtBoxFirst = Me.txt委託From
                            intTabIndexFirst = Me.txt委託From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最初の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexFirst > Me.txt委託To.TabIndex Then
                            mtxtBoxFirst = Me.txt委託To
                            intTabIndexFirst = Me.txt委託To.TabIndex
                        End If
                    End If

                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexLast < Me.txt委託From.TabIndex Then
                            mtxtBoxLast = Me.txt委託From
                            intTabIndexLast = Me.txt委託From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最終の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexLast < Me.txt委託To.TabIndex Then
                            mtxtBoxLast = Me.txt委託To
                            intTabIndexLast = Me.txt委託To.TabIndex
                        End If
                    End If

                ' Report row, laid out like entry 13 with no combos and no name labels.
                Case C_レポート 'レポート
                    If gudt項目Data(i).mintFlag = 0 Then Continue For
                    lblレポート.Text = gudt項目Data(i).mstrName
                    Me.txtレポートFrom.TabIndex = gudt項目Data(i).mintIndex * 2 - 1
                    Me.txtレポートFrom.TabStop = gudt項目Data(i).mintTabStop
                    Me.txtレポートTo.TabIndex = gudt項目Data(i).mintIndex * 2
                    Me.txtレポートTo.TabStop = gudt項目Data(i).mintTabStop

                    Me.txtレポートFrom.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                    Me.txtレポートTo.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte

                    Me.txtレポートFrom.MaxLength = gudt項目Data(i).mintNnsMaxByte
                    Me.txtレポートTo.MaxLength = gudt項目Data(i).mintNnsMaxByte

                    Me.txtレポートFrom.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1
                    Me.txtレポートTo.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1

                    Me.lblレポート.Top = gudt項目Data(i).mintPosY
                    Me.txtレポートFrom.Top = gudt項目Data(i).mintPosY
                    Me.lblレポートから.Top = gudt項目Data(i).mintPosY
                    Me.txtレポートTo.Top = gudt項目Data(i).mintPosY

                    Me.lblレポート.Left = gudt項目Data(i).mintPosX
                    Me.txtレポートFrom.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.lblレポートから.Left = gudt項目Data(i).mintPosX + C_Left_C
                    Me.txtレポートTo.Left = gudt項目Data(i).mintPosX + C_Left_D

                    Me.lblレポートNote.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lblレポートNote.Left = gudt項目Data(i).mintPosX + C_Left_A

                    Me.lblレポートNote.Text = ""

                    Me.lblレポート.Visible = True
                    Me.txtレポートFrom.Visible = True
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        Me.lblレポートから.Visible = True
                        Me.txtレポートTo.Visible = True

                        Me.txtレポートFrom.Text = Format(gudt項目Data(i).mlngInitFrom, "####0")
                        Me.txtレポートTo.Text = Format(gudt項目Data(i).mlngInitTo, "####0")
                    Else
                        Me.txtレポートFrom.Text = Format(gudt項目Data(i).mlngInitFrom, "####0")
                    End If

                    ' Only note flag 1 shows a label in this row.
                    If gudt項目Data(i).mintNoteFlag <> 2 Then
                        If gudt項目Data(i).mintNoteFlag = 1 Then
                            Me.lblレポートNote.Visible = True
                            Me.lblレポートNote.Text = gudt項目Data(i).mstrNoteContents
                        ElseIf gudt項目Data(i).mintToTxtFlag = 1 Then
                        End If
                    End If

                    ' The report boxes enter the tab search like any other row. Having no combo
                    ' makes no difference to it.
                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexFirst > Me.txtレポートFrom.TabIndex Then
                            mtxtBoxFirst = Me.txtレポートFrom
                            intTabIndexFirst = Me.txtレポートFrom.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最初の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexFirst > Me.txtレポートTo.TabIndex Then
                            mtxtBoxFirst = Me.txtレポートTo
                            intTabIndexFirst = Me.txtレポートTo.TabIndex
                        End If
                    End If

                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexLast < Me.txtレポートFrom.TabIndex Then
                            mtxtBoxLast = Me.txtレポートFrom
                            intTabIndexLast = Me.txtレポートFrom.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最終の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexLast < Me.txtレポートTo.TabIndex Then
                            mtxtBoxLast = Me.txtレポートTo
                            intTabIndexLast = Me.txtレポートTo.TabIndex
                        End If
                    End If

                ' Register row. mintFlag 0 skips it entirely, and any other value lays it out with
                ' both combos.
                Case C_レジ 'レジ
                    If gudt項目Data(i).mintFlag = 0 Then Continue For
                    lblレジ.Text = gudt項目Data(i).mstrName
                    Me.txtレジFrom.TabIndex = gudt項目Data(i).mintIndex * 2 - 1
                    Me.txtレジFrom.TabStop = gudt項目Data(i).mintTabStop
                    Me.txtレジTo.TabIndex = gudt項目Data(i).mintIndex * 2
                    Me.txtレジTo.TabStop = gudt項目Data(i).mintTabStop

                    Me.txtレジFrom.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                    Me.txtレジTo.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte

                    Me.txtレジFrom.MaxLength = gudt項目Data(i).mintNnsMaxByte
                    Me.txtレジTo.MaxLength = gudt項目Data(i).mintNnsMaxByte

                    Me.txtレジFrom.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1
                    Me.txtレジTo.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1

                    Me.lblレジ.Top = gudt項目Data(i).mintPosY
                    Me.txtレジFrom.Top = gudt項目Data(i).mintPosY
                    Me.cboレジFrom.Top = gudt項目Data(i).mintPosY
                    Me.lblレジから.Top = gudt項目Data(i).mintPosY
                    Me.txtレジTo.Top = gudt項目Data(i).mintPosY
                    Me.cboレジTo.Top = gudt項目Data(i).mintPosY

                    Me.lblレジ.Left = gudt項目Data(i).mintPosX
                    Me.txtレジFrom.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.cboレジFrom.Left = gudt項目Data(i).mintPosX + C_Left_B
                    Me.lblレジから.Left = gudt項目Data(i).mintPosX + C_Left_C
                    Me.txtレジTo.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.cboレジTo.Left = gudt項目Data(i).mintPosX + C_Left_E

                    Me.lblレジNmFrom.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lblレジNmTo.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lblレジNote.Top = gudt項目Data(i).mintPosY + C_Top_A

                    Me.lblレジNmFrom.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.lblレジNmTo.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.lblレジNote.Left = gudt項目Data(i).mintPosX + C_Left_A


                    ' sub画面初期化 fills these names from gdtbRegmf only for mintFlag 1.
                    Me.lblレジNmFrom.Text = ""
                    Me.lblレジNmTo.Text = ""
                    Me.lblレジNote.Text = ""

                    Me.lblレジ.Visible = True
                    Me.txtレジFrom.Visible = True

                    If gudt項目Data(i).mintOrder <> 999 Then Me.cboレジFrom.Visible = True

                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        Me.lblレジから.Visible = True
                        Me.txtレジTo.Visible = True
                        If gudt項目Data(i).mintOrder <> 999 Then Me.cboレジTo.Visible = True
                        Me.txtレジFrom.Text = Format(gudt項目Data(i).mlngInitFrom, "####0")
                        Me.txtレジTo.Text = Format(gudt項目Data(i).mlngInitTo, "####0")
                    Else
                        Me.txtレジFrom.Text = Format(gudt項目Data(i).mlngInitFrom, "####0")
                    End If

                    If gudt項目Data(i).mintNoteFlag <> 2 Then
                        If gudt項目Data(i).mintNoteFlag = 1 Then
                            Me.lblレジNote.Visible = True
                            Me.lblレジNote.Text = gudt項目Data(i).mstrNoteContents
                        Else
                            Me.lblレジNmFrom.Visible = True
                            If gudt項目Data(i).mintToTxtFlag = 1 Then Me.lblレジNmTo.Visible = True
                        End If
                    End If


                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexFirst > Me.txtレジFrom.TabIndex Then
                            mtxtBoxFirst = Me.txtレジFrom
                            intTabIndexFirst = Me.txtレジFrom.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最初の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexFirst > Me.txtレジTo.TabIndex Then
                            mtxtBoxFirst = Me.txtレジTo
                            intTabIndexFirst = Me.txtレジTo.TabIndex
                        End If
                    End If


                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexLast < Me.txtレジFrom.TabIndex Then
                            mtxtBoxLast = Me.txtレジFrom
                            intTabIndexLast = Me.txtレジFrom.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最終の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexLast < Me.txtレジTo.TabIndex Then
                            mtxtBoxLast = Me.txtレジTo
                            intTabIndexLast = Me.txtレジTo.TabIndex
                        End If
                    End If

                ' The part-number range is filled as text, not as a number. From starts empty and
                ' To starts as a fixed run of 'z' characters. mlngInitFrom and mlngInitTo are not
                ' read for this item.
                Case C_品番 '品番
                    If gudt項目Data(i).mintFlag = 0 Then Continue For
                    lbl品番.Text = gudt項目Data(i).mstrName

                    Me.txt品番From.TabIndex = gudt項目Data(i).mintIndex * 2 - 1
                    Me.txt品番From.TabStop = gudt項目Data(i).mintTabStop
                    Me.txt品番To.TabIndex = gudt項目Data(i).mintIndex * 2
                    Me.txt品番To.TabStop = gudt項目Data(i).mintTabStop

                    Me.txt品番From.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                    Me.txt品番To.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                    Me.txt品番From.MaxLength = gudt項目Data(i).mintNnsMaxByte
                    Me.txt品番To.MaxLength = gudt項目Data(i).mintNnsMaxByte
                    Me.txt品番From.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1
                    Me.txt品番To.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1

                    Me.lbl品番.Top = gudt項目Data(i).mintPosY
                    Me.txt品番From.Top = gudt項目Data(i).mintPosY
                    Me.cbo品番From.Top = gudt項目Data(i).mintPosY
                    Me.lbl品番から.Top = gudt項目Data(i).mintPosY
                    Me.txt品番To.Top = gudt項目Data(i).mintPosY

                    Me.cbo品番To.Top = gudt項目Data(i).mintPosY

                    Me.lbl品番.Left = gudt項目Data(i).mintPosX
                    Me.txt品番From.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.cbo品番From.Left = gudt項目Data(i).mintPosX + C_Left_B
                    Me.lbl品番から.Left = gudt項目Data(i).mintPosX + C_Left_C
                    Me.txt品番To.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.cbo品番To.Left = gudt項目Data(i).mintPosX + C_Left_E

                    Me.lbl品番NmFrom.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl品番NmTo.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl品番Note.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl品番NmFrom.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.lbl品番NmTo.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.lbl品番Note.Left = gudt項目Data(i).mintPosX + C_Left_A

                    ' sub画面初期化 also empties both part-number name labels, so they are blank after
                    ' that call whatever the flag.
                    Me.lbl品番NmFrom.Text = ""
                    Me.lbl品番NmTo.Text = ""
                    Me.lbl品番Note.Text = ""

                    Me.lbl品番.Visible = True
                    Me.txt品番From.Visible = True

                    If gudt項目Data(i).mintOrder <> 999 Then Me.cbo品番From.Visible = True

                    ' The 'z' default is written only with a To box. The From box is emptied
                    ' whatever mintToTxtFlag says.
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        Me.lbl品番から.Visible = True
                        Me.txt品番To.Visible = True
                        If gudt項目Data(i).mintOrder <> 999 Then Me.cbo品番To.Visible = True
                        ' Both boxes are filled with literal text here, so no numeric mask
                        ' applies. The digit limit and maximum value set above still apply to
                        ' anything typed later.
                        Me.txt品番From.Text = ""
                        ' The To default does not depend on mintNnsMaxByte.
                        Me.txt品番To.Text = "zzzzzzzzzzzzzzzzzzzzzzzz"
                    Else
                        ' Without a To box only From is cleared here. sub画面初期化 then writes
                        ' mstrInitFrom and mstrInitTo into both boxes, replacing the empty text
                        ' and the 'z' run.
                        Me.txt品番From.Text = ""
                    End If

                    ' Note flag 2 leaves label visibility unchanged. 1 shows the note, and other
                    ' values show the names.
                    If gudt項目Data(i).mintNoteFlag <> 2 Then
                        If gudt項目Data(i).mintNoteFlag = 1 Then
                            Me.lbl品番Note.Visible = True
                            Me.lbl品番Note.Text = gudt項目Data(i).mstrNoteContents
                        Else
                            Me.lbl品番NmFrom.Visible = True
                            If gudt項目Data(i).mintToTxtFlag = 1 Then Me.lbl品番NmTo.Visible = True
                        End If
                    End If

                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexFirst > Me.txt品番From.TabIndex Then
                            mtxtBoxFirst = Me.txt品番From
                            intTabIndexFirst = Me.txt品番From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最初の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexFirst > Me.txt品番To.TabIndex Then
                            mtxtBoxFirst = Me.txt品番To
                            intTabIndexFirst = Me.txt品番To.TabIndex
                        End If
                    End If

                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexLast < Me.txt品番From.TabIndex Then
                            mtxtBoxLast = Me.txt品番From
                            intTabIndexLast = Me.txt品番From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最終の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexLast < Me.txt品番To.TabIndex Then
                            mtxtBoxLast = Me.txt品番To
                            intTabIndexLast = Me.txt品番To.TabIndex
                        End If
                    End If

                ' Colour row. mintFlag 0 skips it entirely, and any other value lays it out.
                Case C_カラー 'カラー
                    If gudt項目Data(i).mintFlag = 0 Then Continue For
                    lblカラー.Text = gudt項目Data(i).mstrName
                    Me.txtカラーFrom.TabIndex = gudt項目Data(i).mintIndex * 2 - 1
                    Me.txtカラーFrom.TabStop = gudt項目Data(i).mintTabStop
                    Me.txtカラーTo.TabIndex = gudt項目Data(i).mintIndex * 2
                    Me.txtカラーTo.TabStop = gudt項目Data(i).mintTabStop

                    Me.txtカラーFrom.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                    Me.txtカラーTo.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte

                    Me.txtカラーFrom.MaxLength = gudt項目Data(i).mintNnsMaxByte
                    Me.txtカラーTo.MaxLength = gudt項目Data(i).mintNnsMaxByte

                    Me.txtカラーFrom.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1
                    Me.txtカラーTo.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1

                    Me.lblカラー.Top = gudt項目Data(i).mintPosY
                    Me.txtカラーFrom.Top = gudt項目Data(i).mintPosY
                    Me.cboカラーFrom.Top = gudt項目Data(i).mintPosY
                    Me.lblカラーから.Top = gudt項目Data(i).mintPosY
                    Me.txtカラーTo.Top = gudt項目Data(i).mintPosY
                    Me.cboカラーTo.Top = gudt項目Data(i).mintPosY

                    Me.lblカラー.Left = gudt項目Data(i).mintPosX
                    Me.txtカラーFrom.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.cboカラーFrom.Left = gudt項目Data(i).mintPosX + C_Left_B
                    Me.lblカラーから.Left = gudt項目Data(i).mintPosX + C_Left_C
                    Me.txtカラーTo.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.cboカラーTo.Left = gudt項目Data(i).mintPosX + C_Left_E

                    Me.lblカラーNmFrom.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lblカラーNmTo.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lblカラーNote.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lblカラーNmFrom.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.lblカラーNmTo.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.lblカラーNote.Left = gudt項目Data(i).mintPosX + C_Left_A

                    Me.lblカラーNmFrom.Text = ""
                    Me.lblカラーNmTo.Text = ""
                    Me.lblカラーNote.Text = ""

                    Me.lblカラー.Visible = True
                    Me.txtカラーFrom.Visible = True

                    If gudt項目Data(i).mintOrder <> 999 Then Me.cboカラーFrom.Visible = True

                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        Me.lblカラーから.Visible = True
                        Me.txtカラーTo.Visible = True
                        If gudt項目Data(i).mintOrder <> 999 Then Me.cboカラーTo.Visible = True
                        ' If the colour-name entry exists and has flag 1, sub画面初期化 replaces these
                        ' numeric defaults with that entry's mstrInitFrom and mstrInitTo text.
                        Me.txtカラーFrom.Text = Format(gudt項目Data(i).mlngInitFrom, "####0")
                        Me.txtカラーTo.Text = Format(gudt項目Data(i).mlngInitTo, "####0")
                    Else
                        ' Without a To box only From is written. If the colour-name entry has flag
                        ' 1, sub画面初期化 overwrites both boxes anyway.
                        Me.txtカラーFrom.Text = Format(gudt項目Data(i).mlngInitFrom, "####0")
                    End If

                    If gudt項目Data(i).mintNoteFlag <> 2 Then
                        If gudt項目Data(i).mintNoteFlag = 1 Then
                            Me.lblカラーNote.Visible = True
                            Me.lblカラーNote.Text = gudt項目Data(i).mstrNoteContents
                        Else
                            Me.lblカラーNmFrom.Visible = True
                            If gudt項目Data(i).mintToTxtFlag = 1 Then Me.lblカラーNmTo.Visible = True
                        End If
                    End If

                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexFirst > Me.txtカラーFrom.TabIndex Then
                            mtxtBoxFirst = Me.txtカラーFrom
                            intTabIndexFirst = Me.txtカラーFrom.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最初の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexFirst > Me.txtカラーTo.TabIndex Then
                            mtxtBoxFirst = Me.txtカラーTo
                            intTabIndexFirst = Me.txtカラーTo.TabIndex
                        End If
                    End If

                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexLast < Me.txtカラーFrom.TabIndex Then
                            mtxtBoxLast = Me.txtカラーFrom
                            intTabIndexLast = Me.txtカラーFrom.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最終の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexLast < Me.txtカラーTo.TabIndex Then
                            mtxtBoxLast = Me.txtカラーTo
                            intTabIndexLast = Me.txtカラーTo.TabIndex
                        End If
                    End If

                ' Size row, under the same rules as the colour row.
                Case C_サイズ 'サイズ
                    If gudt項目Data(i).mintFlag = 0 Then Continue For
                    lblサイズ.Text = gudt項目Data(i).mstrName
                    Me.txtサイズFrom.TabIndex = gudt項目Data(i).mintIndex * 2 - 1
                    Me.txtサイズFrom.TabStop = gudt項目Data(i).mintTabStop
                    Me.txtサイズTo.TabIndex = gudt項目Data(i).mintIndex * 2
                    Me.txtサイズTo.TabStop = gudt項目Data(i).mintTabStop

                    Me.txtサイズFrom.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                    Me.txtサイズTo.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte

                    Me.txtサイズFrom.MaxLength = gudt項目Data(i).mintNnsMaxByte
                    Me.txtサイズTo.MaxLength = gudt項目Data(i).mintNnsMaxByte

                    Me.txtサイズFrom.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1
                    Me.txtサイズTo.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1

                    Me.lblサイズ.Top = gudt項目Data(i).mintPosY
                    Me.txtサイズFrom.Top = gudt項目Data(i).mintPosY
                    Me.cboサイズFrom.Top = gudt項目Data(i).mintPosY
                    Me.lblサイズから.Top = gudt項目Data(i).mintPosY
                    Me.txtサイズTo.Top = gudt項目Data(i).mintPosY
                    Me.cboサイズTo.Top = gudt項目Data(i).mintPosY

                    Me.lblサイズ.Left = gudt項目Data(i).mintPosX
                    Me.txtサイズFrom.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.cboサイズFrom.Left = gudt項目Data(i).mintPosX + C_Left_B
                    Me.lblサイズから.Left = gudt項目Data(i).mintPosX + C_Left_C
                    Me.txtサイズTo.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.cboサイズTo.Left = gudt項目Data(i).mintPosX + C_Left_E

                    Me.lblサイズNmFrom.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lblサイズNmTo.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lblサイズNote.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lblサイズNmFrom.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.lblサイズNmTo.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.lblサイズNote.Left = gudt項目Data(i).mintPosX + C_Left_A

                    Me.lblサイズNmFrom.Text = ""
                    Me.lblサイズNmTo.Text = ""
                    Me.lblサイズNote.Text = ""

                    Me.lblサイズ.Visible = True
                    Me.txtサイズFrom.Visible = True

                    If gudt項目Data(i).mintOrder <> 999 Then Me.cboサイズFrom.Visible = True

                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        Me.lblサイズから.Visible = True
                        Me.txtサイズTo.Visible = True
                        If gudt項目Data(i).mintOrder <> 999 Then Me.cboサイズTo.Visible = True
                        ' In the same way, a size-name entry with flag 1 makes sub画面初期化 overwrite
                        ' these with its text defaults.
                        Me.txtサイズFrom.Text = Format(gudt項目Data(i).mlngInitFrom, "####0")
                        Me.txtサイズTo.Text = Format(gudt項目Data(i).mlngInitTo, "####0")
                    Else
                        Me.txtサイズFrom.Text = Format(gudt項目Data(i).mlngInitFrom, "####0")
                    End If

                    If gudt項目Data(i).mintNoteFlag <> 2 Then
                        If gudt項目Data(i).mintNoteFlag = 1 Then
                            Me.lblサイズNote.Visible = True
                            Me.lblサイズNote.Text = gudt項目Data(i).mstrNoteContents
                        Else
                            Me.lblサイズNmFrom.Visible = True
                            If gudt項目Data(i).mintToTxtFlag = 1 Then Me.lblサイズNmTo.Visible = True
                        End If
                    End If

                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexFirst > Me.txtサイズFrom.TabIndex Then
                            mtxtBoxFirst = Me.txtサイズFrom
                            intTabIndexFirst = Me.txtサイズFrom.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最初の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexFirst > Me.txtサイズTo.TabIndex Then
                            mtxtBoxFirst = Me.txtサイズTo
                            intTabIndexFirst = Me.txtサイズTo.TabIndex
                        End If
                    End If

                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexLast < Me.txtサイズFrom.TabIndex Then
                            mtxtBoxLast = Me.txtサイズFrom
                            intTabIndexLast = Me.txtサイズFrom.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最終の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexLast < Me.txtサイズTo.TabIndex Then
                            mtxtBoxLast = Me.txtサイズTo
                            intTabIndexLast = Me.txtサイズTo.TabIndex
                        End If
                    End If

                ' Season row. It follows the department rules: only the caption is always shown,
                ' and flags other than 0 and 1 go to Sub画面項目セット季節_Sub.
                Case C_季節 '季節
                    If gudt項目Data(i).mintFlag = 0 Then Continue For
                    lbl季節.Text = gudt項目Data(i).mstrName

                    Me.txt季節From.TabIndex = gudt項目Data(i).mintIndex * 2 - 1
                    ' The Free box shares the From box's tab slot and, below, its position.
                    Me.txt季節Free.TabIndex = gudt項目Data(i).mintIndex * 2 - 1
                    ' Only From and To take mintTabStop here. The Free box gets its tab stop from
                    ' Sub画面項目セット季節_Sub.
                    Me.txt季節From.TabStop = gudt項目Data(i).mintTabStop
                    Me.txt季節To.TabIndex = gudt項目Data(i).mintIndex * 2
                    Me.txt季節To.TabStop = gudt項目Data(i).mintTabStop

                    Me.txt季節From.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                    Me.txt季節To.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                    Me.txt季節From.MaxLength = gudt項目Data(i).mintNnsMaxByte
                    Me.txt季節To.MaxLength = gudt項目Data(i).mintNnsMaxByte
                    Me.txt季節From.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1
                    Me.txt季節To.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1

                    Me.lbl季節.Top = gudt項目Data(i).mintPosY
                    Me.txt季節From.Top = gudt項目Data(i).mintPosY
                    Me.txt季節Free.Top = gudt項目Data(i).mintPosY
                    Me.cbo季節From.Top = gudt項目Data(i).mintPosY
                    Me.lbl季節から.Top = gudt項目Data(i).mintPosY
                    Me.txt季節To.Top = gudt項目Data(i).mintPosY
                    Me.cbo季節To.Top = gudt項目Data(i).mintPosY

                    Me.lbl季節.Left = gudt項目Data(i).mintPosX
                    Me.txt季節From.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.txt季節Free.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.cbo季節From.Left = gudt項目Data(i).mintPosX + C_Left_B
                    Me.lbl季節から.Left = gudt項目Data(i).mintPosX + C_Left_C
                    Me.txt季節To.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.cbo季節To.Left = gudt項目Data(i).mintPosX + C_Left_E

                    Me.lbl季節NmFrom.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl季節NmTo.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl季節note.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl季節NmFrom.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.lbl季節NmTo.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.lbl季節note.Left = gudt項目Data(i).mintPosX + C_Left_A

                    Me.lbl季節NmFrom.Text = ""
                    Me.lbl季節NmTo.Text = ""
                    Me.lbl季節note.Text = ""

                    Me.lbl季節.Visible = True

                    ' Only mintFlag 1 switches on the season input boxes and sets their defaults.
                    If gudt項目Data(i).mintFlag = 1 Then
                        Me.txt季節From.Visible = True

                        If gudt項目Data(i).mintOrder <> 999 Then Me.cbo季節From.Visible = True

                        If gudt項目Data(i).mintToTxtFlag = 1 Then
                            Me.lbl季節から.Visible = True
                            Me.txt季節To.Visible = True
                            If gudt項目Data(i).mintOrder <> 999 Then Me.cbo季節To.Visible = True
                            Me.txt季節From.Text = Format(gudt項目Data(i).mlngInitFrom, "########0")
                            Me.txt季節To.Text = Format(gudt項目Data(i).mlngInitTo, "########0")
                        Else
                            Me.txt季節From.Text = Format(gudt項目Data(i).mlngInitFrom, "########0")
                        End If

                        If gudt項目Data(i).mintNoteFlag <> 2 Then
                            If gudt項目Data(i).mintNoteFlag = 1 Then
                                Me.lbl季節note.Visible = True
                                Me.lbl季節note.Text = gudt項目Data(i).mstrNoteContents
                            Else
                                Me.lbl季節NmFrom.Visible = True
                                If gudt項目Data(i).mintToTxtFlag = 1 Then Me.lbl季節NmTo.Visible = True
                            End If
                        End If
                    Else
                        ' The zeroed mintToTxtFlag keeps the To box out of the tab checks below
                        ' and stays in the shared entry.
                        gudt項目Data(i).mintToTxtFlag = 0
                        ' The Sub hides the season From box and combo, which this method did not
                        ' show for these flags. That hiding matters only when they were visible
                        ' from an earlier call.
                        Call Sub画面項目セット季節_Sub()
                    End If

                    'FromのTabIndexが最初の場合
                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexFirst > Me.txt季節From.TabIndex Then
                            mtxtBoxFirst = Me.txt季節From
                            intTabIndexFirst = Me.txt季節From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最初の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexFirst > Me.txt季節To.TabIndex Then
                            mtxtBoxFirst = Me.txt季節To
                            intTabIndexFirst = Me.txt季節To.TabIndex
                        End If
                    End If

                    'FromのTabIndexが最終の場合
                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexLast < Me.txt季節From.TabIndex Then
                            mtxtBoxLast = Me.txt季節From
                            intTabIndexLast = Me.txt季節From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最終の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexLast < Me.txt季節To.TabIndex Then
                            mtxtBoxLast = Me.txt季節To
                            intTabIndexLast = Me.txt季節To.TabIndex
                        End If
                    End If

                ' Full-date row for the 年月日 controls. mintFlag 0 skips it entirely, including the
                ' tab checks.
                Case C_年月日 '日付(年月日)
                    If gudt項目Data(i).mintFlag = 0 Then Continue For
                    lbl年月日.Text = gudt項目Data(i).mstrName
                    Me.txt年月日From.TabIndex = gudt項目Data(i).mintIndex * 2 - 1
                    Me.txt年月日From.TabStop = gudt項目Data(i).mintTabStop
                    Me.txt年月日To.TabIndex = gudt項目Data(i).mintIndex * 2
                    Me.txt年月日To.TabStop = gudt項目Data(i).mintTabStop

                    Me.txt年月日From.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                    Me.txt年月日To.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                    Me.txt年月日From.MaxLength = gudt項目Data(i).mintNnsMaxByte
                    Me.txt年月日To.MaxLength = gudt項目Data(i).mintNnsMaxByte
                    Me.txt年月日From.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1
                    Me.txt年月日To.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1

                    Me.lbl年月日.Top = gudt項目Data(i).mintPosY
                    Me.txt年月日From.Top = gudt項目Data(i).mintPosY
                    Me.cbo年月日From.Top = gudt項目Data(i).mintPosY
                    Me.lbl年月日から.Top = gudt項目Data(i).mintPosY
                    Me.txt年月日To.Top = gudt項目Data(i).mintPosY
                    Me.cbo年月日To.Top = gudt項目Data(i).mintPosY

                    Me.lbl年月日.Left = gudt項目Data(i).mintPosX
                    Me.txt年月日From.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.cbo年月日From.Left = gudt項目Data(i).mintPosX + C_Left_B
                    Me.lbl年月日から.Left = gudt項目Data(i).mintPosX + C_Left_C
                    Me.txt年月日To.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.cbo年月日To.Left = gudt項目Data(i).mintPosX + C_Left_E

                    Me.lbl年月日NmFrom.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl年月日NmTo.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl年月日note.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl年月日NmFrom.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.lbl年月日NmTo.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.lbl年月日note.Left = gudt項目Data(i).mintPosX + C_Left_A


                    Me.lbl年月日NmFrom.Text = ""
                    Me.lbl年月日NmTo.Text = ""
                    Me.lbl年月日note.Text = ""

                    '必須
                    Me.lbl年月日.Visible = True
                    Me.txt年月日From.Visible = True
                    If gudt項目Data(i).mintOrder <> 999 Then Me.cbo年月日From.Visible = True
                    ' With a To box, both ends take their stored defaults. Without one, From is
                    ' replaced by today below.
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        Me.lbl年月日から.Visible = True
                        Me.txt年月日To.Visible = True
                        If gudt項目Data(i).mintOrder <> 999 Then Me.cbo年月日To.Visible = True
                        Me.txt年月日From.Text = Format(gudt項目Data(i).mlngInitFrom, "0000/00/00")
                        ' With a To box both dates are taken from the entry, and the entry itself
                        ' is left unchanged.
                        Me.txt年月日To.Text = Format(gudt項目Data(i).mlngInitTo, "0000/00/00")
                    Else
                        ' Without a To box, the shared entry's mlngInitFrom is overwritten with
                        ' today. The 'yyyyMMdd' text is converted to a number when assigned, and
                        ' '0000/00/00' then puts the slashes back, so the digits 12345678 would
                        ' print as '1234/56/78'. 'yyyyMMdd' has no separator, so the culture's
                        ' date separator does not affect the stored value. Anything that reads
                        ' this entry after this method sees today's value, not the stored default.
                        gudt項目Data(i).mlngInitFrom = Today.ToString("yyyyMMdd")
                        ' sub画面初期化 formats mlngInitFrom again for this box, so the box still shows
                        ' today's date after that call.
                        Me.txt年月日From.Text = Format(gudt項目Data(i).mlngInitFrom, "0000/00/00")
                    End If

                    If gudt項目Data(i).mintNoteFlag <> 2 Then
                        If gudt項目Data(i).mintNoteFlag = 1 Then
                            Me.lbl年月日note.Visible = True
                            Me.lbl年月日note.Text = gudt項目Data(i).mstrNoteContents
                        Else
                            Me.lbl年月日NmFrom.Visible = True
                            If gudt項目Data(i).mintToTxtFlag = 1 Then Me.lbl年月日NmTo.Visible = True
                        End If
                    End If

                    'FromのTabIndexが最初の場合
                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexFirst > Me.txt年月日From.TabIndex Then
                            mtxtBoxFirst = Me.txt年月日From
                            intTabIndexFirst = Me.txt年月日From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最初の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexFirst > Me.txt年月日To.TabIndex Then
                            mtxtBoxFirst = Me.txt年月日To
                            intTabIndexFirst = Me.txt年月日To.TabIndex
                        End If
                    End If

                    'FromのTabIndexが最終の場合
                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexLast < Me.txt年月日From.TabIndex Then
                            mtxtBoxLast = Me.txt年月日From
                            intTabIndexLast = Me.txt年月日From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最終の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexLast < Me.txt年月日To.TabIndex Then
                            mtxtBoxLast = Me.txt年月日To
                            intTabIndexLast = Me.txt年月日To.TabIndex
                        End If
                    End If

                ' Entry 21 drives the 年月日２ controls under the same rules as entry 20.
                Case C_年月日２ '日付(年月日)
                    If gudt項目Data(i).mintFlag = 0 Then Continue For
                    lbl年月日２.Text = gudt項目Data(i).mstrName
                    ' This row's slots follow its own mintIndex and are not tied to the first 年月日
                    ' row's slots, so the date rows can sit anywhere in the tab order.
                    Me.txt年月日２From.TabIndex = gudt項目Data(i).mintIndex * 2 - 1
                    Me.txt年月日２From.TabStop = gudt項目Data(i).mintTabStop
                    Me.txt年月日２To.TabIndex = gudt項目Data(i).mintIndex * 2
                    Me.txt年月日２To.TabStop = gudt項目Data(i).mintTabStop

                    Me.txt年月日２From.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                    Me.txt年月日２To.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                    Me.txt年月日２From.MaxLength = gudt項目Data(i).mintNnsMaxByte
                    Me.txt年月日２To.MaxLength = gudt項目Data(i).mintNnsMaxByte
                    Me.txt年月日２From.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1
                    Me.txt年月日２To.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1

                    Me.lbl年月日２.Top = gudt項目Data(i).mintPosY
                    Me.txt年月日２From.Top = gudt項目Data(i).mintPosY
                    Me.cbo年月日２From.Top = gudt項目Data(i).mintPosY
                    Me.lbl年月日２から.Top = gudt項目Data(i).mintPosY
                    Me.txt年月日２To.Top = gudt項目Data(i).mintPosY
                    Me.cbo年月日２To.Top = gudt項目Data(i).mintPosY

                    Me.lbl年月日２.Left = gudt項目Data(i).mintPosX
                    Me.txt年月日２From.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.cbo年月日２From.Left = gudt項目Data(i).mintPosX + C_Left_B
                    Me.lbl年月日２から.Left = gudt項目Data(i).mintPosX + C_Left_C
                    Me.txt年月日２To.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.cbo年月日２To.Left = gudt項目Data(i).mintPosX + C_Left_E

                    Me.lbl年月日２NmFrom.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl年月日２NmTo.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl年月日２Note.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl年月日２NmFrom.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.lbl年月日２NmTo.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.lbl年月日２Note.Left = gudt項目Data(i).mintPosX + C_Left_A


                    Me.lbl年月日２NmFrom.Text = ""
                    Me.lbl年月日２NmTo.Text = ""
                    Me.lbl年月日２Note.Text = ""

                    '必須
                    Me.lbl年月日２.Visible = True
                    Me.txt年月日２From.Visible = True
                    If gudt項目Data(i).mintOrder <> 999 Then Me.cbo年月日２From.Visible = True
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        Me.lbl年月日２から.Visible = True
                        Me.txt年月日２To.Visible = True
                        If gudt項目Data(i).mintOrder <> 999 Then Me.cbo年月日２To.Visible = True
                        Me.txt年月日２From.Text = Format(gudt項目Data(i).mlngInitFrom, "0000/00/00")
                        Me.txt年月日２To.Text = Format(gudt項目Data(i).mlngInitTo, "0000/00/00")
                    Else
                        ' Today's date replaces the stored mlngInitFrom in the shared entry, as
                        ' for entry 20.
                        gudt項目Data(i).mlngInitFrom = Today.ToString("yyyyMMdd")
                        ' sub画面初期化 formats mlngInitFrom for this box again when its length test on
                        ' the array passes. The box then shows the same today's date written just
                        ' above.
                        Me.txt年月日２From.Text = Format(gudt項目Data(i).mlngInitFrom, "0000/00/00")
                    End If

                    If gudt項目Data(i).mintNoteFlag <> 2 Then
                        If gudt項目Data(i).mintNoteFlag = 1 Then
                            Me.lbl年月日２Note.Visible = True
                            Me.lbl年月日２Note.Text = gudt項目Data(i).mstrNoteContents
                        Else
                            Me.lbl年月日２NmFrom.Visible = True
                            If gudt項目Data(i).mintToTxtFlag = 1 Then Me.lbl年月日２NmTo.Visible = True
                        End If
                    End If

                    'FromのTabIndexが最初の場合
                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexFirst > Me.txt年月日２From.TabIndex Then
                            mtxtBoxFirst = Me.txt年月日２From
                            intTabIndexFirst = Me.txt年月日２From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最初の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexFirst > Me.txt年月日２To.TabIndex Then
                            mtxtBoxFirst = Me.txt年月日２To
                            intTabIndexFirst = Me.txt年月日２To.TabIndex
                        End If
                    End If

                    'FromのTabIndexが最終の場合
                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexLast < Me.txt年月日２From.TabIndex Then
                            mtxtBoxLast = Me.txt年月日２From
                            intTabIndexLast = Me.txt年月日２From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最終の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexLast < Me.txt年月日２To.TabIndex Then
                            mtxtBoxLast = Me.txt年月日２To
                            intTabIndexLast = Me.txt年月日２To.TabIndex
                        End If
                    End If

                ' Entry 22 drives the 年月日３ controls under the same rules as entry 20.
                Case C_年月日３ '日付(年月日)
                    If gudt項目Data(i).mintFlag = 0 Then Continue For
                    lbl年月日３.Text = gudt項目Data(i).mstrName
                    Me.txt年月日３From.TabIndex = gudt項目Data(i).mintIndex * 2 - 1
                    Me.txt年月日３From.TabStop = gudt項目Data(i).mintTabStop
                    Me.txt年月日３To.TabIndex = gudt項目Data(i).mintIndex * 2
                    Me.txt年月日３To.TabStop = gudt項目Data(i).mintTabStop

                    Me.txt年月日３From.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                    Me.txt年月日３To.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                    Me.txt年月日３From.MaxLength = gudt項目Data(i).mintNnsMaxByte
                    Me.txt年月日３To.MaxLength = gudt項目Data(i).mintNnsMaxByte
                    Me.txt年月日３From.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1
                    Me.txt年月日３To.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1

                    Me.lbl年月日３.Top = gudt項目Data(i).mintPosY
                    Me.txt年月日３From.Top = gudt項目Data(i).mintPosY
                    Me.cbo年月日３From.Top = gudt項目Data(i).mintPosY
                    Me.lbl年月日３から.Top = gudt項目Data(i).mintPosY
                    Me.txt年月日３To.Top = gudt項目Data(i).mintPosY
                    Me.cbo年月日３To.Top = gudt項目Data(i).mintPosY

                    Me.lbl年月日３.Left = gudt項目Data(i).mintPosX
                    Me.txt年月日３From.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.cbo年月日３From.Left = gudt項目Data(i).mintPosX + C_Left_B
                    Me.lbl年月日３から.Left = gudt項目Data(i).mintPosX + C_Left_C
                    Me.txt年月日３To.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.cbo年月日３To.Left = gudt項目Data(i).mintPosX + C_Left_E

                    Me.lbl年月日３NmFrom.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl年月日３NmTo.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl年月日３Note.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl年月日３NmFrom.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.lbl年月日３NmTo.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.lbl年月日３Note.Left = gudt項目Data(i).mintPosX + C_Left_A

                    Me.lbl年月日３NmFrom.Text = ""
                    Me.lbl年月日３NmTo.Text = ""
                    Me.lbl年月日３Note.Text = ""

                    Me.lbl年月日３.Visible = True
                    Me.txt年月日３From.Visible = True
                    If gudt項目Data(i).mintOrder <> 999 Then Me.cbo年月日３From.Visible = True
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        Me.lbl年月日３から.Visible = True
                        Me.txt年月日３To.Visible = True
                        If gudt項目Data(i).mintOrder <> 999 Then Me.cbo年月日３To.Visible = True
                        Me.txt年月日３From.Text = Format(gudt項目Data(i).mlngInitFrom, "0000/00/00")
                        Me.txt年月日３To.Text = Format(gudt項目Data(i).mlngInitTo, "0000/00/00")
                    Else
                        ' Today's date replaces the stored mlngInitFrom in the shared entry.
                        gudt項目Data(i).mlngInitFrom = Today.ToString("yyyyMMdd")
                        ' As for the other 年月日 rows, sub画面初期化 rewrites this box from the updated
                        ' entry when its length test on the array passes.
                        Me.txt年月日３From.Text = Format(gudt項目Data(i).mlngInitFrom, "0000/00/00")
                    End If

                    If gudt項目Data(i).mintNoteFlag <> 2 Then
                        If gudt項目Data(i).mintNoteFlag = 1 Then
                            Me.lbl年月日３Note.Visible = True
                            Me.lbl年月日３Note.Text = gudt項目Data(i).mstrNoteContents
                        Else
                            Me.lbl年月日３NmFrom.Visible = True
                            If gudt項目Data(i).mintToTxtFlag = 1 Then Me.lbl年月日３NmTo.Visible = True
                        End If
                    End If

                    'FromのTabIndexが最初の場合
                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexFirst > Me.txt年月日３From.TabIndex Then
                            mtxtBoxFirst = Me.txt年月日３From
                            intTabIndexFirst = Me.txt年月日３From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最初の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexFirst > Me.txt年月日３To.TabIndex Then
                            mtxtBoxFirst = Me.txt年月日３To
                            intTabIndexFirst = Me.txt年月日３To.TabIndex
                        End If
                    End If

                    'FromのTabIndexが最終の場合
                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexLast < Me.txt年月日３From.TabIndex Then
                            mtxtBoxLast = Me.txt年月日３From
                            intTabIndexLast = Me.txt年月日３From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最終の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexLast < Me.txt年月日３To.TabIndex Then
                            mtxtBoxLast = Me.txt年月日３To
                            intTabIndexLast = Me.txt年月日３To.TabIndex
                        End If
                    End If

                ' Entry 23 drives the 年月日４ controls under the same rules as entry 20.
                Case C_年月日４ '日付(年月日)
                    If gudt項目Data(i).mintFlag = 0 Then Continue For
                    lbl年月日４.Text = gudt項目Data(i).mstrName
                    Me.txt年月日４From.TabIndex = gudt項目Data(i).mintIndex * 2 - 1
                    Me.txt年月日４From.TabStop = gudt項目Data(i).mintTabStop
                    Me.txt年月日４To.TabIndex = gudt項目Data(i).mintIndex * 2
                    Me.txt年月日４To.TabStop = gudt項目Data(i).mintTabStop

                    Me.txt年月日４From.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                    Me.txt年月日４To.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                    Me.txt年月日４From.MaxLength = gudt項目Data(i).mintNnsMaxByte
                    Me.txt年月日４To.MaxLength = gudt項目Data(i).mintNnsMaxByte
                    Me.txt年月日４From.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1
                    Me.txt年月日４To.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1

                    Me.lbl年月日４.Top = gudt項目Data(i).mintPosY
                    Me.txt年月日４From.Top = gudt項目Data(i).mintPosY
                    Me.cbo年月日４From.Top = gudt項目Data(i).mintPosY
                    Me.lbl年月日４から.Top = gudt項目Data(i).mintPosY
                    Me.txt年月日４To.Top = gudt項目Data(i).mintPosY
                    Me.cbo年月日４To.Top = gudt項目Data(i).mintPosY

                    Me.lbl年月日４.Left = gudt項目Data(i).mintPosX
                    Me.txt年月日４From.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.cbo年月日４From.Left = gudt項目Data(i).mintPosX + C_Left_B
                    Me.lbl年月日４から.Left = gudt項目Data(i).mintPosX + C_Left_C
                    Me.txt年月日４To.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.cbo年月日４To.Left = gudt項目Data(i).mintPosX + C_Left_E

                    Me.lbl年月日４NmFrom.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl年月日４NmTo.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl年月日４Note.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl年月日４NmFrom.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.lbl年月日４NmTo.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.lbl年月日４Note.Left = gudt項目Data(i).mintPosX + C_Left_A


                    Me.lbl年月日４NmFrom.Text = ""
                    Me.lbl年月日４NmTo.Text = ""
                    Me.lbl年月日４Note.Text = ""

                    '必須
                    Me.lbl年月日４.Visible = True
                    Me.txt年月日４From.Visible = True
                    If gudt項目Data(i).mintOrder <> 999 Then Me.cbo年月日４From.Visible = True
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        Me.lbl年月日４から.Visible = True
                        Me.txt年月日４To.Visible = True
                        If gudt項目Data(i).mintOrder <> 999 Then Me.cbo年月日４To.Visible = True
                        Me.txt年月日４From.Text = Format(gudt項目Data(i).mlngInitFrom, "0000/00/00")
                        Me.txt年月日４To.Text = Format(gudt項目Data(i).mlngInitTo, "0000/00/00")
                    Else
                        ' Today's date replaces the stored mlngInitFrom in the shared entry.
                        gudt項目Data(i).mlngInitFrom = Today.ToString("yyyyMMdd")
                        ' As for the other 年月日 rows, sub画面初期化 rewrites this box from the updated
                        ' entry when its length test on the array passes.
                        Me.txt年月日４From.Text = Format(gudt項目Data(i).mlngInitFrom, "0000/00/00")
                    End If

                    If gudt項目Data(i).mintNoteFlag <> 2 Then
                        If gudt項目Data(i).mintNoteFlag = 1 Then
                            Me.lbl年月日４Note.Visible = True
                            Me.lbl年月日４Note.Text = gudt項目Data(i).mstrNoteContents
                        Else
                            Me.lbl年月日４NmFrom.Visible = True
                            If gudt項目Data(i).mintToTxtFlag = 1 Then Me.lbl年月日４NmTo.Visible = True
                        End If
                    End If

                    'FromのTabIndexが最初の場合
                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexFirst > Me.txt年月日４From.TabIndex Then
                            mtxtBoxFirst = Me.txt年月日４From
                            intTabIndexFirst = Me.txt年月日４From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最初の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexFirst > Me.txt年月日４To.TabIndex Then
                            mtxtBoxFirst = Me.txt年月日４To
                            intTabIndexFirst = Me.txt年月日４To.TabIndex
                        End If
                    End If

                    'FromのTabIndexが最終の場合
                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexLast < Me.txt年月日４From.TabIndex Then
                            mtxtBoxLast = Me.txt年月日４From
                            intTabIndexLast = Me.txt年月日４From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最終の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexLast < Me.txt年月日４To.TabIndex Then
                            mtxtBoxLast = Me.txt年月日４To
                            intTabIndexLast = Me.txt年月日４To.TabIndex
                        End If
                    End If

                ' Entry 24 drives the 年月日５ controls under the same rules as entry 20.
                Case C_年月日５ '日付(年月日)
                    If gudt項目Data(i).mintFlag = 0 Then Continue For
                    lbl年月日５.Text = gudt項目Data(i).mstrName
                    Me.txt年月日５From.TabIndex = gudt項目Data(i).mintIndex * 2 - 1
                    Me.txt年月日５From.TabStop = gudt項目Data(i).mintTabStop
                    Me.txt年月日５To.TabIndex = gudt項目Data(i).mintIndex * 2
                    Me.txt年月日５To.TabStop = gudt項目Data(i).mintTabStop

                    Me.txt年月日５From.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                    Me.txt年月日５To.NnsMaxByte = gudt項目Data(i).mintNnsMaxByte
                    Me.txt年月日５From.MaxLength = gudt項目Data(i).mintNnsMaxByte
                    Me.txt年月日５To.MaxLength = gudt項目Data(i).mintNnsMaxByte
                    Me.txt年月日５From.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1
                    Me.txt年月日５To.NnsMaxValue = 10 ^ gudt項目Data(i).mintNnsMaxByte - 1

                    Me.lbl年月日５.Top = gudt項目Data(i).mintPosY
                    Me.txt年月日５From.Top = gudt項目Data(i).mintPosY
                    Me.cbo年月日５From.Top = gudt項目Data(i).mintPosY
                    Me.lbl年月日５から.Top = gudt項目Data(i).mintPosY
                    Me.txt年月日５To.Top = gudt項目Data(i).mintPosY
                    Me.cbo年月日５To.Top = gudt項目Data(i).mintPosY

                    Me.lbl年月日５.Left = gudt項目Data(i).mintPosX
                    Me.txt年月日５From.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.cbo年月日５From.Left = gudt項目Data(i).mintPosX + C_Left_B
                    Me.lbl年月日５から.Left = gudt項目Data(i).mintPosX + C_Left_C
                    Me.txt年月日５To.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.cbo年月日５To.Left = gudt項目Data(i).mintPosX + C_Left_E

                    Me.lbl年月日５NmFrom.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl年月日５NmTo.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl年月日５Note.Top = gudt項目Data(i).mintPosY + C_Top_A
                    Me.lbl年月日５NmFrom.Left = gudt項目Data(i).mintPosX + C_Left_A
                    Me.lbl年月日５NmTo.Left = gudt項目Data(i).mintPosX + C_Left_D
                    Me.lbl年月日５Note.Left = gudt項目Data(i).mintPosX + C_Left_A


                    Me.lbl年月日５NmFrom.Text = ""
                    Me.lbl年月日５NmTo.Text = ""
                    Me.lbl年月日５Note.Text = ""

                    '必須
                    Me.lbl年月日５.Visible = True
                    Me.txt年月日５From.Visible = True
                    If gudt項目Data(i).mintOrder <> 999 Then Me.cbo年月日５From.Visible = True
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        Me.lbl年月日５から.Visible = True
                        Me.txt年月日５To.Visible = True
                        If gudt項目Data(i).mintOrder <> 999 Then Me.cbo年月日５To.Visible = True
                        Me.txt年月日５From.Text = Format(gudt項目Data(i).mlngInitFrom, "0000/00/00")
                        Me.txt年月日５To.Text = Format(gudt項目Data(i).mlngInitTo, "0000/00/00")
                    Else
                        ' Today's date replaces the stored mlngInitFrom in the shared entry.
                        gudt項目Data(i).mlngInitFrom = Today.ToString("yyyyMMdd")
                        ' As for the other 年月日 rows, sub画面初期化 rewrites this box from the updated
                        ' entry when its length test on the array passes.
                        Me.txt年月日５From.Text = Format(gudt項目Data(i).mlngInitFrom, "0000/00/00")
                    End If

                    If gudt項目Data(i).mintNoteFlag <> 2 Then
                        If gudt項目Data(i).mintNoteFlag = 1 Then
                            Me.lbl年月日５Note.Visible = True
                            Me.lbl年月日５Note.Text = gudt項目Data(i).mstrNoteContents
                        Else
                            Me.lbl年月日５NmFrom.Visible = True
                            If gudt項目Data(i).mintToTxtFlag = 1 Then Me.lbl年月日５NmTo.Visible = True
                        End If
                    End If

                    'FromのTabIndexが最初の場合
                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexFirst > Me.txt年月日５From.TabIndex Then
                            mtxtBoxFirst = Me.txt年月日５From
                            intTabIndexFirst = Me.txt年月日５From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最初の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexFirst > Me.txt年月日５To.TabIndex Then
                            mtxtBoxFirst = Me.txt年月日５To
                            intTabIndexFirst = Me.txt年月日５To.TabIndex
                        End If
                    End If

                    'FromのTabIndexが最終の場合
                    If gudt項目Data(i).mintFlag = 1 Then
                        If intTabIndexLast < Me.txt年月日５From.TabIndex Then
                            mtxtBoxLast = Me.txt年月日５From
                            intTabIndexLast = Me.txt年月日５From.TabIndex
                        End If
                    End If

                    'ToのTabIndexが最終の場合
                    If gudt項目Data(i).mintToTxtFlag = 1 Then
                        If intTabIndexLast < Me.txt年月日５To.TabIndex Then
                            mtxtBoxLast = Me.txt年月日５To
                            intTabIndexLast = Me.txt年月日５To.TabIndex
                        End If
                    End If

            End Select
        Next

        '---------------------------------------------------------------------------------------------
        Dim intCount As Integer
        ' The checkbox groups are tied to entries 1 and 2. Entry 0 of the checkbox array is not
        ' read here.
        intCount = C_チェック1

        ' The group is shown and filled only when mintFlag is exactly 1. Any other value leaves
        ' its contents untouched, but the group is still sized below.
        If gudtチェックボックス項目Data(intCount).mintFlag = 1 Then
            ' Visible is only ever set to True here. A group left visible by an earlier call stays
            ' visible even when its flag is no longer 1.
            gbox_chk_1.Visible = True

            ' Enabled is forced to True as well, so a group disabled before the call becomes
            ' usable whenever its flag is 1.
            gbox_chk_1.Enabled = True
            gbox_chk_1.Text = gudtチェックボックス項目Data(intCount).mstrGbxNm

            ' Each of the eight boxes is shown only when its own flag is True. Its text and
            ' position come from the matching numbered fields.
            If gudtチェックボックス項目Data(intCount).mblnchkNm1Flag = True Then
                Me.chk1_1.Visible = True
                Me.chk1_1.Text = gudtチェックボックス項目Data(intCount).mstrchkNm1
                ' Each box is placed by its own X and Y from the entry, separately from the
                ' group's location and size set below.
                Me.chk1_1.Top = gudtチェックボックス項目Data(intCount).mintchkNm1_Y
                Me.chk1_1.Left = gudtチェックボックス項目Data(intCount).mintchkNm1_X
                ' BringToFront puts the box on top of its parent's z-order, so a control
                ' overlapping it in the same parent, such as the group box, does not cover it.
                Me.chk1_1.BringToFront()
            End If
            If gudtチェックボックス項目Data(intCount).mblnchkNm2Flag = True Then
                Me.chk1_2.Visible = True
                Me.chk1_2.Text = gudtチェックボックス項目Data(intCount).mstrchkNm2
                Me.chk1_2.Top = gudtチェックボックス項目Data(intCount).mintchkNm2_Y
                Me.chk1_2.Left = gudtチェックボックス項目Data(intCount).mintchkNm2_X
                Me.chk1_2.BringToFront()
            End If
            If gudtチェックボックス項目Data(intCount).mblnchkNm3Flag = True Then
                Me.chk1_3.Visible = True
                Me.chk1_3.Text = gudtチェックボックス項目Data(intCount).mstrchkNm3
                Me.chk1_3.Top = gudtチェックボックス項目Data(intCount).mintchkNm3_Y
                Me.chk1_3.Left = gudtチェックボックス項目Data(intCount).mintchkNm3_X
                Me.chk1_3.BringToFront()
            End If
            If gudtチェックボックス項目Data(intCount).mblnchkNm4Flag = True Then
                Me.chk1_4.Visible = True
                Me.chk1_4.Text = gudtチェックボックス項目Data(intCount).mstrchkNm4
                Me.chk1_4.Top = gudtチェックボックス項目Data(intCount).mintchkNm4_Y
                Me.chk1_4.Left = gudtチェックボックス項目Data(intCount).mintchkNm4_X
                Me.chk1_4.BringToFront()
            End If
            If gudtチェックボックス項目Data(intCount).mblnchkNm5Flag = True Then
                Me.chk1_5.Visible = True
                Me.chk1_5.Text = gudtチェックボックス項目Data(intCount).mstrchkNm5
                Me.chk1_5.Top = gudtチェックボックス項目Data(intCount).mintchkNm5_Y
                Me.chk1_5.Left = gudtチェックボックス項目Data(intCount).mintchkNm5_X
                Me.chk1_5.BringToFront()
            End If
            If gudtチェックボックス項目Data(intCount).mblnchkNm6Flag = True Then
                Me.chk1_6.Visible = True
                Me.chk1_6.Text = gudtチェックボックス項目Data(intCount).mstrchkNm6
                Me.chk1_6.Top = gudtチェックボックス項目Data(intCount).mintchkNm6_Y
                Me.chk1_6.Left = gudtチェックボックス項目Data(intCount).mintchkNm6_X
                Me.chk1_6.BringToFront()
            End If
            ' Boxes 7 and 8 are laid out here, but sub画面初期化 restores the Checked state only for
            ' boxes 1 to 6 of each checkbox group.
            If gudtチェックボックス項目Data(intCount).mblnchkNm7Flag = True Then
                Me.chk1_7.Visible = True
                Me.chk1_7.Text = gudtチェックボックス項目Data(intCount).mstrchkNm7
                Me.chk1_7.Top = gudtチェックボックス項目Data(intCount).mintchkNm7_Y
                Me.chk1_7.Left = gudtチェックボックス項目Data(intCount).mintchkNm7_X
                Me.chk1_7.BringToFront()
            End If
            If gudtチェックボックス項目Data(intCount).mblnchkNm8Flag = True Then
                Me.chk1_8.Visible = True
                Me.chk1_8.Text = gudtチェックボックス項目Data(intCount).mstrchkNm8
                Me.chk1_8.Top = gudtチェックボックス項目Data(intCount).mintchkNm8_Y
                Me.chk1_8.Left = gudtチェックボックス項目Data(intCount).mintchkNm8_X
                Me.chk1_8.BringToFront()
            End If

        End If
        ' SetBounds runs even when the group is not shown, so checkbox entry 1 must carry a
        ' location and size in either case. The call sets left, top, width and height together.
        gbox_chk_1.SetBounds(gudtチェックボックス項目Data(intCount).mintLocationX, gudtチェックボックス項目Data(intCount).mintLocationY, _
                     gudtチェックボックス項目Data(intCount).mintSizeWidth, gudtチェックボックス項目Data(intCount).mintSizeHeight)


        '------------------------------------------------------------2段目
        intCount = C_チェック2

        ' Second checkbox group, under the same rules as the first: filled only for mintFlag 1 and
        ' sized either way.
        If gudtチェックボックス項目Data(intCount).mintFlag = 1 Then
            gbox_chk_2.Visible = True
            gbox_chk_2.Enabled = True
            gbox_chk_2.Text = gudtチェックボックス項目Data(intCount).mstrGbxNm

            If gudtチェックボックス項目Data(intCount).mblnchkNm1Flag = True Then
                Me.chk2_1.Visible = True
                Me.chk2_1.Text = gudtチェックボックス項目Data(intCount).mstrchkNm1
                Me.chk2_1.Top = gudtチェックボックス項目Data(intCount).mintchkNm1_Y
                Me.chk2_1.Left = gudtチェックボックス項目Data(intCount).mintchkNm1_X
                Me.chk2_1.BringToFront()
            End If
            If gudtチェックボックス項目Data(intCount).mblnchkNm2Flag = True Then
                Me.chk2_2.Visible = True
                Me.chk2_2.Text = gudtチェックボックス項目Data(intCount).mstrchkNm2
                Me.chk2_2.Top = gudtチェックボックス項目Data(intCount).mintchkNm2_Y
                Me.chk2_2.Left = gudtチェックボックス項目Data(intCount).mintchkNm2_X
                Me.chk2_2.BringToFront()
            End If
            If gudtチェックボックス項目Data(intCount).mblnchkNm3Flag = True Then
                Me.chk2_3.Visible = True
                Me.chk2_3.Text = gudtチェックボックス項目Data(intCount).mstrchkNm3
                Me.chk2_3.Top = gudtチェックボックス項目Data(intCount).mintchkNm3_Y
                Me.chk2_3.Left = gudtチェックボックス項目Data(intCount).mintchkNm3_X
                Me.chk2_3.BringToFront()
            End If
            If gudtチェックボックス項目Data(intCount).mblnchkNm4Flag = True Then
                Me.chk2_4.Visible = True
                Me.chk2_4.Text = gudtチェックボックス項目Data(intCount).mstrchkNm4
                Me.chk2_4.Top = gudtチェックボックス項目Data(intCount).mintchkNm4_Y
                Me.chk2_4.Left = gudtチェックボックス項目Data(intCount).mintchkNm4_X
                Me.chk2_4.BringToFront()
            End If
            If gudtチェックボックス項目Data(intCount).mblnchkNm5Flag = True Then
                Me.chk2_5.Visible = True
                Me.chk2_5.Text = gudtチェックボックス項目Data(intCount).mstrchkNm5
                Me.chk2_5.Top = gudtチェックボックス項目Data(intCount).mintchkNm5_Y
                Me.chk2_5.Left = gudtチェックボックス項目Data(intCount).mintchkNm5_X
                Me.chk2_5.BringToFront()
            End If
            If gudtチェックボックス項目Data(intCount).mblnchkNm6Flag = True Then
                Me.chk2_6.Visible = True
                Me.chk2_6.Text = gudtチェックボックス項目Data(intCount).mstrchkNm6
                Me.chk2_6.Top = gudtチェックボックス項目Data(intCount).mintchkNm6_Y
                Me.chk2_6.Left = gudtチェックボックス項目Data(intCount).mintchkNm6_X
                Me.chk2_6.BringToFront()
            End If
            If gudtチェックボックス項目Data(intCount).mblnchkNm7Flag = True Then
                Me.chk2_7.Visible = True
                Me.chk2_7.Text = gudtチェックボックス項目Data(intCount).mstrchkNm7
                Me.chk2_7.Top = gudtチェックボックス項目Data(intCount).mintchkNm7_Y
                Me.chk2_7.Left = gudtチェックボックス項目Data(intCount).mintchkNm7_X
                Me.chk2_7.BringToFront()
            End If
            If gudtチェックボックス項目Data(intCount).mblnchkNm8Flag = True Then
                Me.chk2_8.Visible = True
                Me.chk2_8.Text = gudtチェックボックス項目Data(intCount).mstrchkNm8
                Me.chk2_8.Top = gudtチェックボックス項目Data(intCount).mintchkNm8_Y
                Me.chk2_8.Left = gudtチェックボックス項目Data(intCount).mintchkNm8_X
                Me.chk2_8.BringToFront()
            End If

        End If
        ' Checkbox entry 2 must carry a location and size even when the group is not shown.
        gbox_chk_2.SetBounds(gudtチェックボックス項目Data(intCount).mintLocationX, gudtチェックボックス項目Data(intCount).mintLocationY, _
                     gudtチェックボックス項目Data(intCount).mintSizeWidth, gudtチェックボックス項目Data(intCount).mintSizeHeight)

        '=====================================================================================
        intCount = C_ラジオ1
        ' The radio groups follow the checkbox rules: filled only for mintFlag 1, each button
        ' shown by its own flag.
        If gudtラジオボックス項目Data(intCount).mintFlag = 1 Then
            ' The first radio group follows the checkbox pattern: Visible and Enabled are only
            ' ever set to True here, never back.
            gbox_rbn_1.Visible = True

            gbox_rbn_1.Enabled = True
            gbox_rbn_1.Text = gudtラジオボックス項目Data(intCount).mstrGbxNm

            ' The radio entries reuse the checkbox field names for the button captions and
            ' positions.
            If gudtラジオボックス項目Data(intCount).mblnchkNm1Flag = True Then
                ' By default, radio buttons that share a parent control uncheck one another, so at
                ' most one of them stays checked. sub画面初期化 then sets each button's Checked from
                ' this entry.
                Me.rbn1_1.Visible = True
                Me.rbn1_1.Text = gudtラジオボックス項目Data(intCount).mstrchkNm1
                Me.rbn1_1.Top = gudtラジオボックス項目Data(intCount).mintchkNm1_Y
                Me.rbn1_1.Left = gudtラジオボックス項目Data(intCount).mintchkNm1_X
                Me.rbn1_1.BringToFront()
            End If
            If gudtラジオボックス項目Data(intCount).mblnchkNm2Flag = True Then
                Me.rbn1_2.Visible = True
                Me.rbn1_2.Text = gudtラジオボックス項目Data(intCount).mstrchkNm2
                Me.rbn1_2.Top = gudtラジオボックス項目Data(intCount).mintchkNm2_Y
                Me.rbn1_2.Left = gudtラジオボックス項目Data(intCount).mintchkNm2_X
                Me.rbn1_2.BringToFront()
            End If
            If gudtラジオボックス項目Data(intCount).mblnchkNm3Flag = True Then
                Me.rbn1_3.Visible = True
                Me.rbn1_3.Text = gudtラジオボックス項目Data(intCount).mstrchkNm3
                Me.rbn1_3.Top = gudtラジオボックス項目Data(intCount).mintchkNm3_Y
                Me.rbn1_3.Left = gudtラジオボックス項目Data(intCount).mintchkNm3_X
                Me.rbn1_3.BringToFront()
            End If
            If gudtラジオボックス項目Data(intCount).mblnchkNm4Flag = True Then
                Me.rbn1_4.Visible = True
                Me.rbn1_4.Text = gudtラジオボックス項目Data(intCount).mstrchkNm4
                Me.rbn1_4.Top = gudtラジオボックス項目Data(intCount).mintchkNm4_Y
                Me.rbn1_4.Left = gudtラジオボックス項目Data(intCount).mintchkNm4_X
                Me.rbn1_4.BringToFront()
            End If
            If gudtラジオボックス項目Data(intCount).mblnchkNm5Flag = True Then
                Me.rbn1_5.Visible = True
                Me.rbn1_5.Text = gudtラジオボックス項目Data(intCount).mstrchkNm5
                Me.rbn1_5.Top = gudtラジオボックス項目Data(intCount).mintchkNm5_Y
                Me.rbn1_5.Left = gudtラジオボックス項目Data(intCount).mintchkNm5_X
                Me.rbn1_5.BringToFront()
            End If
            If gudtラジオボックス項目Data(intCount).mblnchkNm6Flag = True Then
                Me.rbn1_6.Visible = True
                Me.rbn1_6.Text = gudtラジオボックス項目Data(intCount).mstrchkNm6
                Me.rbn1_6.Top = gudtラジオボックス項目Data(intCount).mintchkNm6_Y
                Me.rbn1_6.Left = gudtラジオボックス項目Data(intCount).mintchkNm6_X
                Me.rbn1_6.BringToFront()
            End If
            If gudtラジオボックス項目Data(intCount).mblnchkNm7Flag = True Then
                Me.rbn1_7.Visible = True
                Me.rbn1_7.Text = gudtラジオボックス項目Data(intCount).mstrchkNm7
                Me.rbn1_7.Top = gudtラジオボックス項目Data(intCount).mintchkNm7_Y
                Me.rbn1_7.Left = gudtラジオボックス項目Data(intCount).mintchkNm7_X
                Me.rbn1_7.BringToFront()
            End If
            If gudtラジオボックス項目Data(intCount).mblnchkNm8Flag = True Then
                Me.rbn1_8.Visible = True
                Me.rbn1_8.Text = gudtラジオボックス項目Data(intCount).mstrchkNm8
                Me.rbn1_8.Top = gudtラジオボックス項目Data(intCount).mintchkNm8_Y
                Me.rbn1_8.Left = gudtラジオボックス項目Data(intCount).mintchkNm8_X
                Me.rbn1_8.BringToFront()
            End If

        End If
        ' Radio entry 1 must carry a location and size even when the group is not shown.
        gbox_rbn_1.SetBounds(gudtラジオボックス項目Data(intCount).mintLocationX, gudtラジオボックス項目Data(intCount).mintLocationY, _
                     gudtラジオボックス項目Data(intCount).mintSizeWidth, gudtラジオボックス項目Data(intCount).mintSizeHeight)
        '2

        intCount = C_ラジオ2
        ' The second radio group is always read, so radio entry 2 must exist.
        If gudtラジオボックス項目Data(intCount).mintFlag = 1 Then
            gbox_rbn_2.Visible = True

            gbox_rbn_2.Enabled = True
            gbox_rbn_2.Text = gudtラジオボックス項目Data(intCount).mstrGbxNm

            ' When this group's flag is 1 and gudtCommandData(1) carries a command, sub画面初期化 later
            ' disables every unchecked button among the first six laid out here.
            If gudtラジオボックス項目Data(intCount).mblnchkNm1Flag = True Then
                Me.rbn2_1.Visible = True
                Me.rbn2_1.Text = gudtラジオボックス項目Data(intCount).mstrchkNm1
                Me.rbn2_1.Top = gudtラジオボックス項目Data(intCount).mintchkNm1_Y
                Me.rbn2_1.Left = gudtラジオボックス項目Data(intCount).mintchkNm1_X
                Me.rbn2_1.BringToFront()
            End If
            If gudtラジオボックス項目Data(intCount).mblnchkNm2Flag = True Then
                Me.rbn2_2.Visible = True
                Me.rbn2_2.Text = gudtラジオボックス項目Data(intCount).mstrchkNm2
                Me.rbn2_2.Top = gudtラジオボックス項目Data(intCount).mintchkNm2_Y
                Me.rbn2_2.Left = gudtラジオボックス項目Data(intCount).mintchkNm2_X
                Me.rbn2_2.BringToFront()
            End If
            If gudtラジオボックス項目Data(intCount).mblnchkNm3Flag = True Then
                Me.rbn2_3.Visible = True
                Me.rbn2_3.Text = gudtラジオボックス項目Data(intCount).mstrchkNm3
                Me.rbn2_3.Top = gudtラジオボックス項目Data(intCount).mintchkNm3_Y
                Me.rbn2_3.Left = gudtラジオボックス項目Data(intCount).mintchkNm3_X
                Me.rbn2_3.BringToFront()
            End If
            If gudtラジオボックス項目Data(intCount).mblnchkNm4Flag = True Then
                Me.rbn2_4.Visible = True
                Me.rbn2_4.Text = gudtラジオボックス項目Data(intCount).mstrchkNm4
                Me.rbn2_4.Top = gudtラジオボックス項目Data(intCount).mintchkNm4_Y
                Me.rbn2_4.Left = gudtラジオボックス項目Data(intCount).mintchkNm4_X
                Me.rbn2_4.BringToFront()
            End If
            If gudtラジオボックス項目Data(intCount).mblnchkNm5Flag = True Then
                Me.rbn2_5.Visible = True
                Me.rbn2_5.Text = gudtラジオボックス項目Data(intCount).mstrchkNm5
                Me.rbn2_5.Top = gudtラジオボックス項目Data(intCount).mintchkNm5_Y
                Me.rbn2_5.Left = gudtラジオボックス項目Data(intCount).mintchkNm5_X
                Me.rbn2_5.BringToFront()
            End If
            If gudtラジオボックス項目Data(intCount).mblnchkNm6Flag = True Then
                Me.rbn2_6.Visible = True
                Me.rbn2_6.Text = gudtラジオボックス項目Data(intCount).mstrchkNm6
                Me.rbn2_6.Top = gudtラジオボックス項目Data(intCount).mintchkNm6_Y
                Me.rbn2_6.Left = gudtラジオボックス項目Data(intCount).mintchkNm6_X
                Me.rbn2_6.BringToFront()
            End If
            If gudtラジオボックス項目Data(intCount).mblnchkNm7Flag = True Then
                Me.rbn2_7.Visible = True
                Me.rbn2_7.Text = gudtラジオボックス項目Data(intCount).mstrchkNm7
                Me.rbn2_7.Top = gudtラジオボックス項目Data(intCount).mintchkNm7_Y
                Me.rbn2_7.Left = gudtラジオボックス項目Data(intCount).mintchkNm7_X
                Me.rbn2_7.BringToFront()
            End If
            If gudtラジオボックス項目Data(intCount).mblnchkNm8Flag = True Then
                Me.rbn2_8.Visible = True
                Me.rbn2_8.Text = gudtラジオボックス項目Data(intCount).mstrchkNm8
                Me.rbn2_8.Top = gudtラジオボックス項目Data(intCount).mintchkNm8_Y
                Me.rbn2_8.Left = gudtラジオボックス項目Data(intCount).mintchkNm8_X
                Me.rbn2_8.BringToFront()
            End If

        End If
        ' The group is sized whether or not mintFlag is 1.
        gbox_rbn_2.SetBounds(gudtラジオボックス項目Data(intCount).mintLocationX, gudtラジオボックス項目Data(intCount).mintLocationY, _
                     gudtラジオボックス項目Data(intCount).mintSizeWidth, gudtラジオボックス項目Data(intCount).mintSizeHeight)


        ' gbox_rbn_2 is raised above its siblings whether or not it is shown.
        gbox_rbn_2.BringToFront()
        '3
        If gudtラジオボックス項目Data.Length = 4 Then

            ' The third radio group is read only when the array has exactly four entries, 0 to 3.
            ' An array of any other length leaves gbox_rbn_3 untouched.
            intCount = C_ラジオ3
            ' The third group is filled only for mintFlag 1, like the others.
            If gudtラジオボックス項目Data(intCount).mintFlag = 1 Then
                ' gbox_rbn_3 is shown only from here. With a shorter or longer array this whole
                ' block is skipped, and sub画面初期化 skips the third group's Checked values under the
                ' same length test.
                gbox_rbn_3.Visible = True

                gbox_rbn_3.Enabled = True
                gbox_rbn_3.Text = gudtラジオボックス項目Data(intCount).mstrGbxNm

                ' The captions and positions for this group come from entry 3, the last index of a
                ' four-entry array.
                If gudtラジオボックス項目Data(intCount).mblnchkNm1Flag = True Then
                    Me.rbn3_1.Visible = True
                    Me.rbn3_1.Text = gudtラジオボックス項目Data(intCount).mstrchkNm1
                    Me.rbn3_1.Top = gudtラジオボックス項目Data(intCount).mintchkNm1_Y
                    Me.rbn3_1.Left = gudtラジオボックス項目Data(intCount).mintchkNm1_X
                    Me.rbn3_1.BringToFront()
                End If
                If gudtラジオボックス項目Data(intCount).mblnchkNm2Flag = True Then
                    Me.rbn3_2.Visible = True
                    Me.rbn3_2.Text = gudtラジオボックス項目Data(intCount).mstrchkNm2
                    Me.rbn3_2.Top = gudtラジオボックス項目Data(intCount).mintchkNm2_Y
                    Me.rbn3_2.Left = gudtラジオボックス項目Data(intCount).mintchkNm2_X
                    Me.rbn3_2.BringToFront()
                End If
                If gudtラジオボックス項目Data(intCount).mblnchkNm3Flag = True Then
                    Me.rbn3_3.Visible = True
                    Me.rbn3_3.Text = gudtラジオボックス項目Data(intCount).mstrchkNm3
                    Me.rbn3_3.Top = gudtラジオボックス項目Data(intCount).mintchkNm3_Y
                    Me.rbn3_3.Left = gudtラジオボックス項目Data(intCount).mintchkNm3_X
                    Me.rbn3_3.BringToFront()
                End If
                If gudtラジオボックス項目Data(intCount).mblnchkNm4Flag = True Then
                    Me.rbn3_4.Visible = True
                    Me.rbn3_4.Text = gudtラジオボックス項目Data(intCount).mstrchkNm4
                    Me.rbn3_4.Top = gudtラジオボックス項目Data(intCount).mintchkNm4_Y
                    Me.rbn3_4.Left = gudtラジオボックス項目Data(intCount).mintchkNm4_X
                    Me.rbn3_4.BringToFront()
                End If
                If gudtラジオボックス項目Data(intCount).mblnchkNm5Flag = True Then
                    Me.rbn3_5.Visible = True
                    Me.rbn3_5.Text = gudtラジオボックス項目Data(intCount).mstrchkNm5
                    Me.rbn3_5.Top = gudtラジオボックス項目Data(intCount).mintchkNm5_Y
                    Me.rbn3_5.Left = gudtラジオボックス項目Data(intCount).mintchkNm5_X
                    Me.rbn3_5.BringToFront()
                End If
                If gudtラジオボックス項目Data(intCount).mblnchkNm6Flag = True Then
                    Me.rbn3_6.Visible = True
                    Me.rbn3_6.Text = gudtラジオボックス項目Data(intCount).mstrchkNm6
                    Me.rbn3_6.Top = gudtラジオボックス項目Data(intCount).mintchkNm6_Y
                    Me.rbn3_6.Left = gudtラジオボックス項目Data(intCount).mintchkNm6_X
                    Me.rbn3_6.BringToFront()
                End If
                If gudtラジオボックス項目Data(intCount).mblnchkNm7Flag = True Then
                    Me.rbn3_7.Visible = True
                    Me.rbn3_7.Text = gudtラジオボックス項目Data(intCount).mstrchkNm7
                    Me.rbn3_7.Top = gudtラジオボックス項目Data(intCount).mintchkNm7_Y
                    Me.rbn3_7.Left = gudtラジオボックス項目Data(intCount).mintchkNm7_X
                    Me.rbn3_7.BringToFront()
                End If
                If gudtラジオボックス項目Data(intCount).mblnchkNm8Flag = True Then
                    Me.rbn3_8.Visible = True
                    Me.rbn3_8.Text = gudtラジオボックス項目Data(intCount).mstrchkNm8
                    Me.rbn3_8.Top = gudtラジオボックス項目Data(intCount).mintchkNm8_Y
                    Me.rbn3_8.Left = gudtラジオボックス項目Data(intCount).mintchkNm8_X
                    Me.rbn3_8.BringToFront()
                End If

            End If
            ' This runs only inside the four-entry test, so radio entry 3 is never read from a
            ' shorter array.
            gbox_rbn_3.SetBounds(gudtラジオボックス項目Data(intCount).mintLocationX, gudtラジオボックス項目Data(intCount).mintLocationY, _
                         gudtラジオボックス項目Data(intCount).mintSizeWidth, gudtラジオボックス項目Data(intCount).mintSizeHeight)


            ' Raised above its siblings whether or not it is shown, as for the second group.
            gbox_rbn_3.BringToFront()
        End If

    End Sub

End Class
