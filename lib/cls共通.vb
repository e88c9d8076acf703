Namespace cls共通

    ''' <summary>
    ''' 日付管理。締日から締月（yyyyMM）の開始日・終了日（yyyyMMdd）を求める。
    ''' 締日 0 または 31 以上は月末締め（暦月）、それ以外は前月締日の翌日～当月締日。
    ''' </summary>
    Public Class mCls日付管理
        Public mint週開始 As Integer
        Public mint期首 As Integer
        Public mint締日 As Integer

        Public Function fnc締月開始日(ByVal intYyyyMm As Integer) As Integer
            ' With 締日 0, 202405 gives 20240501.
            If mint締日 <= 0 OrElse 31 <= mint締日 Then Return intYyyyMm * 100 + 1
            ' With 締日 20, 202405 gives fnc締日(2024, 4) = 2024/04/20, plus one day, so 20240421.
            ' 202401 passes month 0, which gives 20231221.
            Return fnc日付To数値(fnc締日(intYyyyMm \ 100, intYyyyMm Mod 100 - 1).AddDays(1))
        End Function

        Public Function fnc締月終了日(ByVal intYyyyMm As Integer) As Integer
            If mint締日 <= 0 OrElse 31 <= mint締日 Then
                ' The first of the next month minus one day: 202402 gives 20240229.
                Return fnc日付To数値(New DateTime(intYyyyMm \ 100, intYyyyMm Mod 100, 1).AddMonths(1).AddDays(-1))
            End If
            ' With 締日 20, 202405 gives 20240520.
            Return fnc日付To数値(fnc締日(intYyyyMm \ 100, intYyyyMm Mod 100))
        End Function

        '指定月の締日（月の日数を超えるときは月末）。月 0 は前年 12 月
        Private Function fnc締日(ByVal intYear As Integer, ByVal intMonth As Integer) As DateTime
            ' Months are added from January 1, so month 0 lands on December of the year before and
            ' month 13 on January of the next.
            Dim dtm月初 As DateTime = New DateTime(intYear, 1, 1).AddMonths(intMonth - 1)
            ' A 締日 of 30 in February 2024 is capped at 29, giving 2024/02/29.
            Return dtm月初.AddDays(Math.Min(mint締日, DateTime.DaysInMonth(dtm月初.Year, dtm月初.Month)) - 1)
        End Function

        Private Function fnc日付To数値(ByVal dtm As DateTime) As Integer
            Return dtm.Year * 10000 + dtm.Month * 100 + dtm.Day
        End Function
    End Class

End Namespace
