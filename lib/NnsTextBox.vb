Namespace NnsTextBox

    ''' <summary>
    ''' 入力用テキストボックス。数値・日付モードでは数字（日付は "/" も）だけを受け付け、
    ''' 入った時に全選択、Enter で次の項目へ、離れる時に初期値・範囲チェック・書式を行う。
    ''' </summary>
    Public Class NnsTextBox
        Inherits TextBox

        Public Enum CHAR_MODE
            [DEFAULT]
            Normal
            Half_Byte
            全て
            DEFAULT半角英Ⅰ
        End Enum

        ''' <summary>
        ''' StringMode and 項キー制御 are free text. YearMonth, Date, DATE_CHAR, 日付 and 日付入力 take digits
        ''' and "/". NUMERIC, NumberMode and 数字 take digits only.
        ''' </summary>
        Public Enum USE_MODE
            NUMERIC
            NumberMode
            数字
            YearMonth
            [Date]
            DATE_CHAR
            日付
            日付入力
            StringMode
            項キー制御
        End Enum

        ''' <summary>
        ''' With this default, a new box accepts any key and skips both the range check and
        ''' formatting.
        ''' </summary>
        Public Property NnsMode As USE_MODE = USE_MODE.StringMode
        Public Property NnsCharMode As CHAR_MODE = CHAR_MODE.DEFAULT
        Public Property NnsFormat As String = ""
        Public Property NnsDefault As String = ""
        Public Property NnsMsg As String = ""
        ''' <summary>
        ''' Both bounds default to 0, so a numeric box with NnsExitCheck passes only 0 or a blank
        ''' until the range is set.
        ''' </summary>
        Public Property NnsMinValue As Decimal = 0
        Public Property NnsMaxValue As Decimal = 0
        Public Property NnsMaxByte As Integer
        Public Property NnsDecimal As Integer
        Public Property NnsOnlyChar As String = ""
        Public Property NnsErrValue As Boolean
        Public Property NnsExitCheck As Boolean
        Public Property NnsNextFocus As Boolean
        Public Property NnsSelAll As Boolean
        Public Property Nnsﾏｲﾅｽ As Boolean

        '文字入力か（範囲チェック・数字制限なし）
        Private Function fnc文字入力() As Boolean
            Return NnsMode = USE_MODE.StringMode OrElse NnsMode = USE_MODE.項キー制御
        End Function

        '日付入力か（"/" を許す）
        Private Function fnc日付入力() As Boolean
            Select Case NnsMode
                Case USE_MODE.YearMonth, USE_MODE.Date, USE_MODE.DATE_CHAR, USE_MODE.日付, USE_MODE.日付入力
                    Return True
            End Select
            Return False
        End Function

        ''' <summary>
        ''' 入力値が NnsMinValue～NnsMaxValue の範囲内なら True（"/" は除いて数値とみる）。
        ''' 空欄と文字入力モードは対象外で True。
        ''' </summary>
        Public Function NnsCheck() As Boolean
            ' "2024/05" becomes "202405" and is compared as 202405, so a year-month box needs its
            ' range written as yyyyMM numbers.
            Dim strVal As String = Replace(Me.Text, "/", "")
            ' A blank is accepted before IsNumeric runs, so an empty optional field never raises
            ' the error.
            If fnc文字入力() OrElse strVal = "" Then Return True
            ' Typing is filtered in OnKeyPress, but pasted or code-set text is not, so non-numeric
            ' text can still reach this check.
            If Not IsNumeric(strVal) Then Return False
            Dim decVal As Decimal = CDec(strVal)
            Return NnsMinValue <= decVal AndAlso decVal <= NnsMaxValue
        End Function

        ''' <summary>
        ''' Set only when focus arrived by a mouse press. Without it, the click's own caret
        ''' placement would undo the select-all done in OnEnter.
        ''' </summary>
        Private mblnSelAll As Boolean   'マウスで入った時、クリック後に全選択し直す

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            MyBase.OnEnter(e)
            If NnsSelAll Then Me.SelectAll()
            ' A keyboard (Tab) entry leaves this False, so the next ordinary click places the
            ' caret normally.
            mblnSelAll = NnsSelAll AndAlso Control.MouseButtons <> MouseButtons.None
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If mblnSelAll Then Me.SelectAll()
            ' Cleared after one use, so later clicks in the same visit behave normally.
            mblnSelAll = False
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            ' Control characters such as Backspace always pass. Digits pass in every non-text
            ' mode, and "/" passes only in date modes.
            If Not fnc文字入力() AndAlso Not Char.IsControl(e.KeyChar) _
               AndAlso Not (e.KeyChar >= "0"c AndAlso e.KeyChar <= "9"c) _
               AndAlso Not (e.KeyChar = "/"c AndAlso fnc日付入力()) Then
                e.Handled = True
            End If
            ' The base call comes after Handled is set, so KeyPress subscribers see the key
            ' already rejected.
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            '画面側の KeyDown（Enter で From→To 複写の指示）を先に通してから次へ移る
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.Enter AndAlso NnsNextFocus Then
                ' Suppressing the key press keeps the Enter from reaching OnKeyPress and the
                ' default handling.
                e.SuppressKeyPress = True
                Dim ctlRoot As Control = Me.FindForm()
                ' This fallback lets the box still move on when it is hosted without a form.
                If ctlRoot Is Nothing Then ctlRoot = Me.Parent
                ' The arguments move forward, stop only on tab stops, search nested containers and
                ' wrap from the last control to the first.
                If Not ctlRoot Is Nothing Then ctlRoot.SelectNextControl(Me, True, True, True, True)
            End If
        End Sub

        Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
            ' The default goes in before the check, so NnsDefault itself is range-checked and
            ' formatted like typed input.
            If Me.Text = "" Then Me.Text = NnsDefault
            '隠れた項目は入力できないので調べない（Mono は閉じる時に全項目を検証する）
            If NnsExitCheck AndAlso Me.Visible AndAlso Not NnsCheck() Then
                MessageBox.Show(NnsMsg, "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' Cancelling keeps focus in this box until the value is in range.
                e.Cancel = True
                Me.SelectAll()
            Else
                Dim strVal As String = Replace(Me.Text, "/", "")
                If NnsFormat <> "" AndAlso Not fnc文字入力() AndAlso IsNumeric(strVal) Then
                    ' With NnsFormat "#,##0", the text "1234" is shown as "1,234".
                    Me.Text = Format(CDec(strVal), NnsFormat)
                End If
            End If
            ' The base call runs last, so Validating handlers see the defaulted and formatted text
            ' and any Cancel set here.
            MyBase.OnValidating(e)
        End Sub

    End Class

End Namespace
