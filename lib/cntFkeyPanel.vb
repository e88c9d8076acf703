Namespace cntFkeyPanel

    ''' <summary>
    ''' 画面下のファンクションキーパネル。F1～F13 のボタン、メッセージ行、プログレスバー。
    ''' 使えるキーは mcntFPintF_FUNC(n) で決め、押されたキーは cntFkey_Down(n) で知らせる。
    ''' </summary>
    Public Class cntFkeyPanel
        Inherits UserControl

        ''' <summary>
        ''' Buttons and flags use indices 1 to 13, and index 0 is unused.
        ''' </summary>
        Public Const C_KEY_MAX As Integer = 13

        ''' <summary>
        ''' Raised only through cntsubFP_KeyDown, so disabled keys never reach handlers.
        ''' </summary>
        Public Event cntFkey_Down(ByVal intKey As Integer)

        ''' <summary>キー n（1～13）が使えるとき True。表示のたびにボタンへ反映する。</summary>
        Public mcntFPintF_FUNC(20) As Boolean
        Public mcntFPstrMsg As String = ""
        ''' <summary>(0) 最大値、(1) 現在値。</summary>
        Public mcntFPintPbar(1) As Integer

        ''' <summary>
        ''' Element 0 stays Nothing, and every loop starts at 1.
        ''' </summary>
        Private mbtnKey(C_KEY_MAX) As Button
        Private mlblMsg As Label
        Private mpbrBar As ProgressBar

        Public Sub New()
            Me.Dock = DockStyle.Bottom
            Me.TabStop = False
            Me.Height = 100
            mlblMsg = New Label With {.Location = New Point(4, 4), .Size = New Size(800, 36),
                .BorderStyle = BorderStyle.Fixed3D, .TextAlign = ContentAlignment.MiddleLeft,
                .Font = New Font("ＭＳ ゴシック", 14.0!, FontStyle.Bold), .ForeColor = Color.Blue}
            mpbrBar = New ProgressBar With {.Location = New Point(812, 8), .Size = New Size(208, 28)}
            Me.Controls.Add(mlblMsg)
            Me.Controls.Add(mpbrBar)
            For i As Integer = 1 To C_KEY_MAX
                ' Button i sits at x = 4 + (i - 1) * 78, so F1 is at 4 and F13 is at 940.
                mbtnKey(i) = New Button With {.Location = New Point(4 + (i - 1) * 78, 44), .Size = New Size(76, 52),
                    .Tag = i, .TabStop = False, .Enabled = False, .Font = New Font("ＭＳ ゴシック", 10.0!, FontStyle.Bold)}
                AddHandler mbtnKey(i).Click, AddressOf btnKey_Click
                Me.Controls.Add(mbtnKey(i))
            Next
            ' All flags start False, so every button starts disabled.
            subKey_Disp()
        End Sub

        ''' <summary>
        ''' 表示。5（prgBar）はメッセージ、6（prgBarシンク）はプログレスバー。どちらもキーの使用可否を反映する。
        ''' </summary>
        Public Sub cntsubFP_Disp(ByVal intMode As Integer)
            Select Case intMode
                Case 5
                    mlblMsg.Text = mcntFPstrMsg
                Case 6
                    ' The maximum is at least 1 and the value is clamped into 0..Maximum, because
                    ' ProgressBar.Value throws outside that range. (0)=0 and (1)=5 gives a maximum
                    ' of 1 and a value of 1.
                    mpbrBar.Maximum = Math.Max(mcntFPintPbar(0), 1)
                    mpbrBar.Value = Math.Max(0, Math.Min(mcntFPintPbar(1), mpbrBar.Maximum))
            End Select
            ' Runs for any mode number, so callers can just refresh the buttons.
            subKey_Disp()
        End Sub

        ''' <summary>キーボードのファンクションキー。使えるキーなら cntFkey_Down を起こす。</summary>
        Public Sub cntsubFP_KeyDown(ByVal intKey As Integer)
            ' Keys out of range or disabled are ignored, so clicks and keyboard keys pass the same
            ' check.
            If 1 <= intKey AndAlso intKey <= C_KEY_MAX AndAlso mcntFPintF_FUNC(intKey) Then
                RaiseEvent cntFkey_Down(intKey)
            End If
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            ' Reapplies flags that were set after the constructor ran.
            subKey_Disp()
            MyBase.OnLoad(e)
        End Sub

        Private Sub subKey_Disp()
            For i As Integer = 1 To C_KEY_MAX
                mbtnKey(i).Text = "F" & i
                mbtnKey(i).Enabled = mcntFPintF_FUNC(i)
            Next
        End Sub

        Private Sub btnKey_Click(ByVal sender As Object, ByVal e As EventArgs)
            cntsubFP_KeyDown(CInt(CType(sender, Button).Tag))
        End Sub

    End Class

End Namespace
