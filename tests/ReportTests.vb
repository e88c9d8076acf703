''' <summary>The order sheet's rules: rptHacyuFish run as SendFax and F5 run it, on the program's globals.</summary>
Public Class ReportTests

    ''' <summary>The globals as frmMT0204 sets them (company 1, SYSTM copied as mFrmプリント範囲_Shown does).</summary>
    Private Shared Sub Setup(ByVal intHADENGYO As Integer, Optional ByVal strSQL As String = "")
        Dim strDir As String = TestDb.Create()
        ' HADENGYO plus 1 is the number of lines per page: at 1, a page holds two lines.
        TestDb.Exec(strDir, "INSERT INTO SYSTM (KAISYA, NM, ADDR1, ADDR2, TEL, FAX, HADENGYO) VALUES (1, '本社', '東京', '港区', '03-1', '03-2', " & intHADENGYO & ");" & strSQL)
        gobjCommDB = TestDb.Start(strDir)
        gintIni会社 = 1
        ' The report reads its settings through gFrmプリント範囲, which is built here from the shipped
        ' FAX order definition that TestDb.Create does not copy.
        gFrmプリント範囲 = New frmTemplate(gobjCommDB, Path.Combine(TestDb.RepoRoot(), "src", "INI", "MT0204_FAX発注.xml"))
        Dim objSYSTM As New clsSYSTM.mclsSYSTM With {.mcnnMate = gobjCommDB.mcnnMate, .mobjcommDB = gobjCommDB}
        ' Clear, then set company 1 as the key, then fetch; record 0 becomes gudtSystmInfo, whose
        ' address the heading shows.
        objSYSTM.subシステム_Clear_All()
        objSYSTM.mudtSYSTM(0).mintKAISYA = 1
        objSYSTM.fncシステム_get()
        gFrmプリント範囲.gudtSystmInfo = objSYSTM.mudtSYSTM(0)
        ' These globals outlive a test, so each test starts them at 0 or False here.
        gblnDebug = False
        gintNotUse = 0
        gintAddrType = 0
    End Sub

    ''' <summary>Rows as GetPrintData selects them, each "SIIRE,DENP,MEMO1": store 5, KOSU 2, UKINS 1000.5, DKINS 700.25.</summary>
    Private Shared Function Rows(ParamArray strRows() As String) As DataTable
        Dim dtb As New DataTable
        ' Columns added by name alone are String columns, so every value is kept as text.
        For Each strCol As String In "TENPO SIIRE S_DATE KOSU UKINS DKINS DENP TANTO MEMO1 JAN JAN_NM TENPO_NM SIIRE_NM MAKER_NM FAX".Split(" "c)
            dtb.Columns.Add(strCol)
        Next
        For Each strRow As String In strRows
            Dim strItem() As String = strRow.Split(","c)
            ' Only SIIRE, DENP and MEMO1 vary; in "1,10," Split keeps the empty memo.
            dtb.Rows.Add(5, strItem(0), 20240115, 2, 1000.5, 700.25, strItem(1), 1, strItem(2), 4901234567890, "品", "店", "仕入", "メーカー", "03-9")
        Next
        Return dtb
    End Function

    Private Shared Function Run(ByVal dtb As DataTable) As rptHacyuFish
        ' The report reads gdtbTable from gintRow and leaves gintRow at the first row it did not
        ' print.
        gdtbTable = dtb
        gintRow = 0
        Dim rpt As New rptHacyuFish
        rpt.Run()
        Return rpt
    End Function

    Private Shared Function Ctl(ByVal rpt As rptHacyuFish, ByVal strSection As String, ByVal intIndex As Integer) As Object
        ' The indices follow the order of the controls in each section's layout.
        Return rpt.Sections(strSection).Controls(intIndex)
    End Function

    <Fact>
    Public Sub Each_slip_starts_a_page_of_HADENGYO_plus_1_numbered_lines_with_its_memo_first_and_totals()
        Setup(1)
        Dim rpt As New rptHacyuFish
        Dim lstLines As New List(Of String)
        Dim lstSlips As New List(Of String)
        ' The stand-in lays the report out twice; the second pass (drawing pages) is recorded.
        AddHandler rpt.Sections("Detail").AfterPrint, Sub() If 0 < rpt.Document.Pages.Count Then lstLines.Add(rpt.Document.Pages.Count & ":" & Ctl(rpt, "Detail", 3).Text & ":" & Ctl(rpt, "Detail", 0).Text)
        AddHandler rpt.Sections("GroupFooter5").AfterPrint, Sub() If 0 < rpt.Document.Pages.Count Then lstSlips.Add(Ctl(rpt, "GroupHeader5", 30).Visible & " " & Ctl(rpt, "GroupHeader5", 31).Visible & " " &
                                                                       Ctl(rpt, "GroupFooter5", 2).Text & " " & Ctl(rpt, "GroupFooter5", 10).Text & " " & Ctl(rpt, "GroupFooter5", 11).Text)
        ' Slip 10's three rows total KOSU 6, UKINS 3,001.50 and DKINS 2,100.75 and fill pages 1
        ' and 2; slip 11 takes page 3.
        gdtbTable = Rows("1,10,至急", "1,10,至急", "1,10,至急", "1,11,午前")
        gintRow = 0
        rpt.Run()

        ' lines numbered per slip across its pages (its header repeats on page 2), the memo on its first line only
        Assert.Equal({"1:1:至急", "1:2:", "2:3:", "3:1:午前"}, lstLines)
        ' page number and page total shown only for a slip of two pages or more
        Assert.Equal({"True True 6 3,001.50 2,100.75", "False False 2 1,000.50 700.25"}, lstSlips)
        Assert.Equal(3, rpt.Document.Pages.Count)
    End Sub

    <Fact>
    Public Sub A_report_covers_one_supplier_unless_debugging()
        Setup(10)
        Dim dtb As DataTable = Rows("1,10,", "1,11,", "2,20,")
        ' Rows 0 and 1 are supplier 1, so the report stops at the change to supplier 2, leaving
        ' gintRow at 2.
        Assert.Equal(2, Run(dtb).Document.Pages.Count)
        Assert.Equal(2, gintRow)
        ' A new report without a reset goes on with row 2; with gblnDebug set, all three slips go
        ' into one report.
        Call New rptHacyuFish().Run()
        Assert.Equal(3, gintRow)

        gblnDebug = True
        Assert.Equal(3, Run(dtb).Document.Pages.Count)
        Assert.Equal(3, gintRow)
    End Sub

    <Fact>
    Public Sub SNAME_20_hides_cost_amounts_at_1_and_all_amounts_at_2()
        Setup(10)
        For intNotUse As Integer = 0 To 2
            gintNotUse = intNotUse
            Dim rpt As rptHacyuFish = Run(Rows("1,10,"))
            ' Cost amounts (Detail 5, total 11) show only at 0; sales amounts (Detail 1, total 10)
            ' are hidden only at 2.
            Assert.Equal(intNotUse < 1, Ctl(rpt, "Detail", 5).Visible)          ' DKINS
            Assert.Equal(intNotUse < 1, Ctl(rpt, "GroupFooter5", 11).Visible)
            Assert.Equal(intNotUse < 2, Ctl(rpt, "Detail", 1).Visible)          ' UKINS
            Assert.Equal(intNotUse < 2, Ctl(rpt, "GroupFooter5", 10).Visible)
        Next
    End Sub

    <Fact>
    Public Sub SNAME_69_at_1_prints_the_stores_address_instead_of_the_companys()
        ' Store 5 matches the TENPO value that Rows gives every line.
        Setup(10, "INSERT INTO TENPO (KAISYA, CD, NM, ADDR1, ADDR2, TEL, FAX) VALUES (1, 5, '新宿店', '新宿1-1', '新宿ビル', '03-5', '03-6')")
        Dim rpt As rptHacyuFish = Run(Rows("1,10,"))
        ' At gintAddrType 0, controls 34 to 37 show SYSTM's address, TEL and FAX from Setup; at 1,
        ' they show store 5's TENPO row.
        Assert.Equal("東京 港区 TEL: 03-1 FAX: 03-2", String.Join(" ", Ctl(rpt, "GroupHeader5", 34).Text, Ctl(rpt, "GroupHeader5", 35).Text, Ctl(rpt, "GroupHeader5", 36).Text, Ctl(rpt, "GroupHeader5", 37).Text))

        gintAddrType = 1
        rpt = Run(Rows("1,10,"))
        Assert.Equal("新宿1-1 新宿ビル TEL: 03-5 FAX: 03-6", String.Join(" ", Ctl(rpt, "GroupHeader5", 34).Text, Ctl(rpt, "GroupHeader5", 35).Text, Ctl(rpt, "GroupHeader5", 36).Text, Ctl(rpt, "GroupHeader5", 37).Text))
    End Sub

    <Fact>
    Public Sub Note_flag_2_retitles_the_columns_and_moves_the_remarks_into_the_cost_column()
        Setup(10)
        gFrmプリント範囲.gudt項目Data(0).mintNoteFlag = 2
        Dim rpt As rptHacyuFish = Run(Rows("1,10,至急"))
        Assert.Equal("定価", Ctl(rpt, "GroupHeader5", 15).Text)
        Assert.False(Ctl(rpt, "Detail", 5).Visible)
        ' The memo takes the hidden cost column's place, and UKINS 1000.5 is shown without
        ' decimals as 1,001.
        Assert.Equal(Ctl(rpt, "Detail", 5).Location, Ctl(rpt, "Detail", 0).Location)
        Assert.Equal("1,001", Ctl(rpt, "Detail", 1).Text)
    End Sub
End Class
