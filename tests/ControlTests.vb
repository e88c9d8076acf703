''' <summary>The screen libraries: NnsTextBox entry rules, the function-key panel, the master lookup, closing months.</summary>
Public Class ControlTests

    ''' <summary>Reaches the box's key and leave handling as the screen's typing and focus changes do.</summary>
    Private Class TestBox
        Inherits NnsTextBox.NnsTextBox

        ''' <summary>
        ''' Raises the protected key handler with a fresh KeyPressEventArgs. The box rejects a
        ''' character by setting Handled, so True means the character would not be typed.
        ''' </summary>
        Public Function Refused(ByVal c As Char) As Boolean
            Dim e As New KeyPressEventArgs(c)
            OnKeyPress(e)
            Return e.Handled
        End Function

        ''' <summary>
        ''' Runs the protected Validating handler with a fresh CancelEventArgs. Cancel set to True
        ''' means the box refuses to give up focus.
        ''' </summary>
        Public Function LeaveRefused() As Boolean
            Dim e As New System.ComponentModel.CancelEventArgs
            OnValidating(e)
            Return e.Cancel
        End Function
    End Class

    <Fact>
    Public Sub Number_and_date_boxes_take_only_digits()
        ' NUMERIC takes digits and backspace (ChrW(8)) but refuses letters and the slash.
        ' DATE_CHAR also takes the slash but still refuses the hyphen.
        Dim txtNum As New TestBox With {.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMERIC}
        Dim txtDate As New TestBox With {.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE_CHAR}
        Assert.False(txtNum.Refused("7"c))
        Assert.False(txtNum.Refused(ChrW(8)))
        Assert.True(txtNum.Refused("a"c))
        Assert.True(txtNum.Refused("/"c))
        Assert.False(txtDate.Refused("/"c))
        Assert.True(txtDate.Refused("-"c))
    End Sub

    <Fact>
    Public Sub Leaving_a_box_checks_the_range_and_keeps_focus_with_the_message()
        Dim txt As New TestBox With {.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMERIC, .NnsMinValue = 1, .NnsMaxValue = 999,
                                     .NnsExitCheck = True, .NnsDefault = "1", .NnsFormat = "##0", .NnsMsg = "入力は 1-999 です。"}
        ' With the range 1 to 999, both 1000 and 0 lie outside it, so NnsCheck returns False for
        ' each.
        txt.Text = "1000"
        Assert.False(txt.NnsCheck())
        txt.Text = "0"
        Assert.False(txt.NnsCheck())

        ' Out of range: a message box is shown (closed here by a timer) and leaving is refused.
        Dim strShown As String = Nothing
        ' The message box shown during validation blocks this thread in its own modal loop. A
        ' Windows Forms timer still ticks inside that loop, so it can read the topmost open form's
        ' caption and close it.
        Dim tmr As New Timer With {.Interval = 300}
        AddHandler tmr.Tick, Sub()
                                 ' Until the box is open there may be no form at all. The tick
                                 ' returns and tries again 300 ms later.
                                 If Application.OpenForms.Count = 0 Then Exit Sub
                                 Dim frm As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                                 ' Stopping before closing keeps a later tick from closing some
                                 ' other form.
                                 tmr.Stop()
                                 strShown = frm.Text
                                 frm.Close()
                             End Sub
        tmr.Start()
        Assert.True(txt.LeaveRefused())
        Assert.Equal("入力エラー", strShown)

        ' Empty: the default, formatted; then leaving is allowed.
        txt.Text = ""
        ' Empty text is replaced by NnsDefault "1" formatted with "##0", giving "1", and leaving
        ' is allowed.
        Assert.False(txt.LeaveRefused())
        Assert.Equal("1", txt.Text)
        ' "0999" is within 1 to 999. The "##0" format drops the leading zero, so the text becomes
        ' "999".
        txt.Text = "0999"
        Assert.False(txt.LeaveRefused())
        Assert.Equal("999", txt.Text)
    End Sub

    <Fact>
    Public Sub Only_enabled_function_keys_raise_the_key_event()
        Dim cnt As New cntFkeyPanel.cntFkeyPanel
        Dim lstKey As New List(Of Integer)
        AddHandler cnt.cntFkey_Down, Sub(intKey) lstKey.Add(intKey)
        ' Only F12 is switched on. KeyDown(5) raises nothing and KeyDown(12) raises cntFkey_Down
        ' with 12, so the list holds just 12.
        cnt.mcntFPintF_FUNC(12) = True
        cnt.cntsubFP_KeyDown(5)
        cnt.cntsubFP_KeyDown(12)
        Assert.Equal(New Integer() {12}, lstKey.ToArray)
    End Sub

    ''' <summary>A database with stores of companies 1 and 2 and a lookup for company 1.</summary>
    Private Shared Function NewLookup(ByVal intMaster As Integer) As frmMASTER_GET.mfrmMASTER_GET
        Dim strDir As String = TestDb.Create()
        ' Company 1 has codes 20, 5 and 1000; company 2 has code 7. The lookup's range 0 to 999
        ' leaves out 1000, and its company 1 filter leaves out 7.
        TestDb.Exec(strDir, "INSERT INTO TENPO (KAISYA, CD, NM) VALUES (1, 20, '二十'), (1, 5, '五'), (1, 1000, '千'), (2, 7, '他社');")
        Return New frmMASTER_GET.mfrmMASTER_GET With {
            .mcnnMate = New OracleConnection("Data Source=" & Path.Combine(strDir, "MT0204.db")),
            .mintInMaster = intMaster, .mintInKaisya = 1,
            .mblnInCond1_Flag = True, .mstrInCond1_Name = "店舗:", .mlngInCond1_From = 0, .mlngInCond1_To = 999}
    End Function

    <Fact>
    Public Sub A_master_lists_its_company_within_the_range_by_code()
        Dim lstRow As New List(Of String)
        For Each row As DataRow In NewLookup(3).fncMaster_Get(3).Rows
            lstRow.Add(row("CD").ToString & " " & row("NM").ToString)
        Next
        ' Only codes 5 and 20 qualify, and they come back ascending by code even though they were
        ' inserted as 20 then 5.
        Assert.Equal(New String() {"5 五", "20 二十"}, lstRow.ToArray)
    End Sub

    <Fact>
    Public Sub The_lookup_returns_the_chosen_row_and_nothing_when_closed()
        Dim frm As frmMASTER_GET.mfrmMASTER_GET = NewLookup(3)
        ' Show, not ShowDialog, so the test keeps control and can drive the list and buttons
        ' itself.
        frm.Show()
        Dim lvw As ListView = Nothing
        ' Only the form's top-level controls are scanned, so this finds the ListView only if it
        ' sits directly on the form.
        For Each ctl As Control In frm.Controls
            If TypeOf ctl Is ListView Then lvw = ctl
        Next
        Assert.Equal(2, lvw.Items.Count)
        ' Item 1 is code 20 because rows are listed by code. The accept button copies the chosen
        ' row into the out fields and hides the form.
        lvw.Items(1).Selected = True
        frm.AcceptButton.PerformClick()
        Assert.True(frm.mblnOutFlag)
        Assert.Equal(20L, frm.mlngOutCD)
        Assert.Equal("二十", frm.mstrOutNM)
        Assert.False(frm.Visible)

        ' A fresh lookup closed without a choice leaves mblnOutFlag False.
        frm = NewLookup(3)
        frm.Show()
        frm.Close()
        Assert.False(frm.mblnOutFlag)
    End Sub

    <Theory>
    <InlineData(0, 202402, 20240201, 20240229)>
    <InlineData(20, 202401, 20231221, 20240120)>
    <InlineData(30, 202303, 20230301, 20230330)>
    Public Sub A_closing_month_runs_from_the_day_after_the_last_closing_day(ByVal int締日 As Integer, ByVal intYyyyMm As Integer, ByVal intStart As Integer, ByVal intEnd As Integer)
        ' Day 0 gives the calendar month: 202402 runs from the 1st to the 29th, a leap year. Day
        ' 20 makes 202401 run from 20231221 to 20240120. Day 30 makes 202303 end on the 30th. It
        ' starts 20230301 because February 2023 ends on the 28th, before day 30.
        Dim obj As New cls共通.mCls日付管理 With {.mint締日 = int締日}
        Assert.Equal(intStart, obj.fnc締月開始日(intYyyyMm))
        Assert.Equal(intEnd, obj.fnc締月終了日(intYyyyMm))
    End Sub

End Class
