''' <summary>The data layer on a database made from the shipped schema and settings.</summary>
Public Class DataTests

    ' MakeSQL's text with the untouched default ranges (company 1, no /DEBUG, store-bound items).
    Private Const C_MakeSQL As String =
        " SELECT    NVL(A.TENPO ,0 ) AS TENPO   ,NVL(A.SIIRE ,0 ) AS SIIRE   ,NVL(A.S_DATE,0 ) AS S_DATE   ,NVL(A.KOSU  ,0 ) AS KOSU    ,NVL(A.UKINS ,0 ) AS UKINS " &
        "  ,NVL(A.DKINS ,0 ) AS DKINS   ,NVL(A.DENP  ,0 ) AS DENP    ,NVL(A.TANTO ,0 ) AS TANTO   ,NVL(A.MEMO1 ,' ' ) AS MEMO1   ,DECODE(A.JAN, 0, A.BUMON, A.JAN) AS JAN " &
        "  ,DECODE(A.JAN, 0, E.NM, B.NM)     AS JAN_NM   ,NVL(C.NM  , ' ') AS TENPO_NM   ,NVL(D.NM  , ' ') AS SIIRE_NM   ,NVL(F.NM  , ' ') AS MAKER_NM   ,NVL(D.FAX , '0') AS FAX " &
        " FROM HACYU A, SYOHN B, TENPO C, SIIRE D, BUMON E, MAKER F  WHERE        A.KAISYA = 1   and A.KUBN = 1    and A.HAHOU = 2    and A.SENDDATE = 0    and A.DELDATE = 0 " &
        "  and A.KAISYA = B.KAISYA(+)  and A.TENPO  = B.TENPO(+)  and A.JAN    = B.CD(+)  and A.KAISYA = C.KAISYA(+)  and A.TENPO = C.CD(+)  and A.KAISYA = D.KAISYA(+) " &
        " and A.SIIRE = D.CD(+)  and A.KAISYA = E.KAISYA(+)  and A.BUMON  = E.CD(+)  and A.KAISYA = F.KAISYA(+)  and A.MAKER  = F.CD(+) ORDER BY TENPO, SIIRE, S_DATE, DENP "

    Private Shared Function Query(ByVal objDB As clsCommDB.mclsCommDB, ByVal strSQL As String) As DataTable
        Dim dtb As New DataTable
        ' Runs the SQL on the database object's open connection and loads every row. Columns take
        ' the SELECT aliases, so tests index rows by names like "SIIRE".
        dtb.Load(New OracleCommand(strSQL, objDB.mcnnMate).ExecuteReader(), LoadOption.OverwriteChanges)
        Return dtb
    End Function

    <Fact>
    Public Sub Start_opens_the_database_of_the_settings_and_fails_without_it()
        Dim strDir As String = TestDb.Create()
        Dim objDB As New clsCommDB.mclsCommDB With {.mstrPATH = strDir, .mstrPGMID = "MT0204"}
        ' Start opens the database file named by mstrPGMID under mstrPATH, then reads the
        ' settings; the person in charge comes back as 1.
        Assert.True(objDB.pfc共通開始(Nothing))
        Assert.Equal(ConnectionState.Open, objDB.mcnnMate.State)
        Assert.Equal(1L, objDB.Xml初期設定.Xml担当者)

        ' With the database file gone, start must return False. The following assert shows the
        ' failed open did not leave a new, empty file in its place.
        File.Delete(Path.Combine(strDir, "MT0204.db"))
        Assert.False(New clsCommDB.mclsCommDB With {.mstrPATH = strDir, .mstrPGMID = "MT0204"}.pfc共通開始(Nothing))
        Assert.False(File.Exists(Path.Combine(strDir, "MT0204.db")))
    End Sub

    <Fact>
    Public Sub Master_reads_fill_the_record_when_found()
        Dim strDir As String = TestDb.Create()
        TestDb.Exec(strDir, "INSERT INTO SYSTM (KAISYA, NM, ADDR1, TEL, FAX, HADENGYO, HAJIME, SIME) VALUES (1, '本社', '東京', '03-1', '03-2', 10, 4, 20);" &
                            "INSERT INTO SNAME (KAISYA, MAIN, SUB, VALUE1) VALUES (1, 999, 20, 2);" &
                            "INSERT INTO TENPO (KAISYA, CD, NM, ADDR2, FAX) VALUES (1, 5, '新宿店', '新宿', '03-9')")
        Dim objDB As clsCommDB.mclsCommDB = TestDb.Start(strDir)

        Dim objSYSTM As New clsSYSTM.mclsSYSTM With {.mcnnMate = objDB.mcnnMate, .mobjcommDB = objDB}
        ' The record is cleared before its key is set. mintKAISYA of element 0 is the key: a
        ' matching row fills the fields and returns True, while company 2 has no row and returns
        ' False.
        objSYSTM.subシステム_Clear_All()
        objSYSTM.mudtSYSTM(0).mintKAISYA = 1
        Assert.True(objSYSTM.fncシステム_get())
        Assert.Equal({"本社", "東京", "03-2"}, {objSYSTM.mudtSYSTM(0).mstrNM, objSYSTM.mudtSYSTM(0).mstrADDR1, objSYSTM.mudtSYSTM(0).mstrFAX})
        Assert.Equal({10, 4, 20}, {objSYSTM.mudtSYSTM(0).mintHADENGYO, objSYSTM.mudtSYSTM(0).mintHAJIME, objSYSTM.mudtSYSTM(0).mintSIME})
        objSYSTM.mudtSYSTM(0).mintKAISYA = 2
        Assert.False(objSYSTM.fncシステム_get())

        Dim objSNAME As New clsSNAME.mclsSNAME With {.mcnnMate = objDB.mcnnMate, .mobjcommDB = objDB}
        ' The SNAME key is company, MAIN and SUB. SUB 20 finds VALUE1 2; SUB 69 has no row, so the
        ' read returns False.
        objSNAME.mudtSNAME(0) = New clsSNAME.mclsSNAME.Data With {.mintKAISYA = 1, .mintMAIN = 999, .mlngSUB = 20}
        Assert.True(objSNAME.fncその他名_get())
        Assert.Equal(2D, objSNAME.mudtSNAME(0).mdecVALUE1)
        objSNAME.mudtSNAME(0).mlngSUB = 69
        Assert.False(objSNAME.fncその他名_get())

        Dim objTENPO As New clsTENPO.mclsTENPO With {.mcnnMate = objDB.mcnnMate, .mobjcommDB = objDB}
        objTENPO.mudtTENPO(0) = New clsTENPO.mclsTENPO.Data With {.mintKAISYA = 1, .mintCD = 5}
        Assert.True(objTENPO.fnc店舗_get())
        ' ADDR1 was never inserted, yet it reads back as "", so a NULL column arrives as an empty
        ' string rather than Nothing.
        Assert.Equal({"", "新宿", "03-9"}, {objTENPO.mudtTENPO(0).mstrADDR1, objTENPO.mudtTENPO(0).mstrADDR2, objTENPO.mudtTENPO(0).mstrFAX})
        objTENPO.mudtTENPO(0).mintCD = 6
        Assert.False(objTENPO.fnc店舗_get())
    End Sub

    <Fact>
    Public Sub Message_15_15_is_the_no_data_text()
        Dim objDB As clsCommDB.mclsCommDB = TestDb.Start(TestDb.Create())
        ' Message 15/15 fills mstrMsg_1 and returns True. The pair 1/1 has no message, so it
        ' returns False.
        Assert.True(objDB.FncGET_MSG(15, 15))
        Assert.Equal("該当データがありません。", objDB.mstrMsg_1)
        Assert.False(objDB.FncGET_MSG(1, 1))
    End Sub

    <Fact>
    Public Sub Error_log_gets_a_dated_line_under_the_LOG_path()
        Dim strDir As String = TestDb.Create()
        ' The log goes to LOG\<program id>_ERR.log under mstrPATH. Its line starts with today's
        ' date and carries both the SQL text and the exception message.
        TestDb.Start(strDir).psbログ出力ERR("MT0204", "SELECT X", New Exception("boom"))
        Dim strLog As String = File.ReadAllText(Path.Combine(strDir, "LOG", "MT0204_ERR.log"))
        Assert.StartsWith(Now.ToString("yyyy/MM/dd"), strLog)
        Assert.Contains("SELECT X", strLog)
        Assert.Contains("boom", strLog)
    End Sub

    <Fact>
    Public Sub MakeSQL_runs_with_outer_joins_NVL_and_DECODE()
        Dim strDir As String = TestDb.Create()
        ' Three order lines are seeded. The HAHOU 1 line fails A.HAHOU = 2, leaving two rows
        ' sorted by TENPO then SIIRE: supplier 10 before 20.
        TestDb.Exec(strDir, "INSERT INTO SIIRE (KAISYA, CD, NM, FAX) VALUES (1, 10, '丸山商事', '03-1111');" &
                            "INSERT INTO SYOHN (KAISYA, TENPO, CD, NM) VALUES (1, 1, 4900000000001, 'ペン');" &
                            "INSERT INTO BUMON (KAISYA, CD, NM) VALUES (1, 7, '文具');" &
                            "INSERT INTO HACYU (KAISYA, KUBN, HAHOU, TENPO, SIIRE, S_DATE, DENP, JAN, BUMON, KOSU, UKINS) VALUES " &
                            "(1, 1, 2, 1, 20, 20240105, 2, 0, 7, 3, 99.5), (1, 1, 2, 1, 10, 20240101, 1, 4900000000001, 7, 1, 100)," &
                            "(1, 1, 1, 1, 10, 20240101, 3, 0, 7, 1, 100)")
        Dim objDB As clsCommDB.mclsCommDB = TestDb.Start(strDir)

        ' The Oracle-style (+) outer joins, NVL and DECODE must all run on this connection for the
        ' query to return anything.
        Dim dtb As DataTable = Query(objDB, C_MakeSQL)
        Assert.Equal(2, dtb.Rows.Count)
        ' The first row has a JAN, so DECODE takes its name from SYOHN, and supplier 10 exists
        ' with its name and fax.
        Assert.Equal({"10", "ペン", "丸山商事", "03-1111"}, {dtb.Rows(0)("SIIRE").ToString, dtb.Rows(0)("JAN_NM").ToString, dtb.Rows(0)("SIIRE_NM").ToString, dtb.Rows(0)("FAX").ToString})
        Dim row As DataRow = dtb.Rows(1)
        Assert.Equal(20240105, CInt(row.Item("S_DATE")))
        Assert.Equal(20, CInt(row.Item("SIIRE")))
        Assert.Equal(7L, CLng(row.Item("JAN")))
        Assert.Equal(99.5D, CDec(row.Item("UKINS")))
        ' JAN 0 makes DECODE return BUMON 7 and the department name. Supplier 20 has no SIIRE row,
        ' so NVL yields ' ' for the name and '0' for the fax.
        Assert.Equal({"文具", " ", "0"}, {row("JAN_NM").ToString, row("SIIRE_NM").ToString, row("FAX").ToString})

        ' Ranges as MakeSQL adds them, with items shared across stores; then UpDateFaxField's update.
        Dim strRange As String = C_MakeSQL.Replace("and A.DELDATE = 0 ", "and A.DELDATE = 0   and A.TENPO = 1 and A.S_DATE BETWEEN 20240101 and 20240131 and A.SIIRE BETWEEN 15 and 25") _
                                          .Replace("A.TENPO  = B.TENPO(+)", "0 = B.TENPO(+)")
        Assert.Equal(20, CInt(Query(objDB, strRange).Rows(0)("SIIRE")))
        Assert.Equal(1, Query(objDB, strRange).Rows.Count)
        ' The update marks supplier 10's slip 1 as sent. MakeSQL keeps only SENDDATE = 0, so
        ' afterwards it returns just the supplier 20 row.
        Dim strUpdate As String = " update HACYU set   HENDATE = 20240201 ,KOSDATE = 20240201 ,KOSTIME = 101010 ,PGMID   = 'MT0204' ,SENDDATE= 20240201 where " &
                                  "      KAISYA = 1   and S_DATE = 20240101   and TENPO  = 1   and SIIRE  = 10   and DENP   = 1   and HAHOU    = 2    and DELDATE  = 0 "
        Assert.Equal(1, New OracleCommand(strUpdate, objDB.mcnnMate).ExecuteNonQuery())
        Assert.Equal(1, Query(objDB, C_MakeSQL).Rows.Count)
    End Sub
End Class
