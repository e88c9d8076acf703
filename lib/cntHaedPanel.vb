Namespace cntHaedPanel

    ''' <summary>
    ''' 画面上部の見出しパネル。mcntHP_NAME(n) に入れた文字を描く（入れると描き直す）。
    ''' 0 画面名, 1 プログラム名, 2 バージョン, 3 会社, 4 店舗, 5 端末, 6 日付, 7 担当レベル(非表示),
    ''' 8 担当者コード, 9 担当者名, 10 予備。
    ''' </summary>
    Public Class cntHeadPanel
        Inherits UserControl

        ''' <summary>
        ''' Slots 0 to 10. Any other index throws from mcntHP_NAME.
        ''' </summary>
        Private mstrName(10) As String

        Public Property mcntHP_NAME(ByVal intIdx As Integer) As String
            Get
                Return mstrName(intIdx)
            End Get
            Set(ByVal value As String)
                mstrName(intIdx) = value
                ' Only schedules a repaint. An immediate redraw needs Refresh.
                Me.Invalidate()
            End Set
        End Property

        Public Sub New()
            For i As Integer = 0 To mstrName.Length - 1
                mstrName(i) = ""
            Next
            ' Reduces flicker when OnPaint redraws every line.
            Me.DoubleBuffered = True
            Me.TabStop = False
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            ' The fonts are created for each paint and disposed when it ends.
            Using fntS As New Font("ＭＳ ゴシック", 9.0!), fntL As New Font("ＭＳ ゴシック", 14.0!, FontStyle.Bold)
                Dim sfR As New StringFormat With {.Alignment = StringAlignment.Far}
                Dim intW As Integer = Me.ClientSize.Width - 4
                ' The program name and version share the top-left line, and Trim drops the gap
                ' when the version is blank. Slots 7 and 10 are never drawn.
                g.DrawString(Trim(mstrName(1) & "  " & mstrName(2)), fntS, Brushes.Black, 4, 6)
                ' Far alignment in a rectangle 4 px narrower than the client area right-aligns the
                ' date 4 px from the edge.
                g.DrawString(mstrName(6), fntS, Brushes.Black, New RectangleF(0, 6, intW, 16), sfR)
                g.DrawString(mstrName(0), fntL, Brushes.Navy, 4, 22)
                g.DrawString(Trim(mstrName(3) & " " & mstrName(4) & " " & mstrName(5)), fntS, Brushes.Black, 4, 46)
                ' When both staff slots are blank, this still shows "担当".
                g.DrawString(Trim("担当 " & mstrName(8) & " " & mstrName(9)), fntS, Brushes.Black, New RectangleF(0, 46, intW, 16), sfR)
            End Using
        End Sub

    End Class

End Namespace
