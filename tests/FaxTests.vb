''' <summary>F12 ＦＡＸ送信, F5 プレビュー, F8 データ, F6 確認, through frmMT0204's key handler.</summary>
Public Class FaxTests

    ''' <summary>Today's FAX orders: supplier 100 with slips 1001 (two lines) and 1002, supplier 200 with slip 1003.</summary>
    Private Shared Function Orders() As String
        Dim strDir As String = Shop.Create()
        ' All four lines are dated today: supplier 100 has slip 1001 (two lines, memo set) and
        ' slip 1002, and supplier 200 at store 2 has slip 1003 with JAN 0.
        TestDb.Exec(strDir, "INSERT INTO HACYU (KAISYA, KUBN, HAHOU, S_DATE, TENPO, SIIRE, DENP, TANTO, JAN, KOSU, UKINS, DKINS, MEMO1) VALUES " &
                    "(1, 1, 2, " & Now.ToString("yyyyMMdd") & ", 1, 100, 1001, 1, 11, 5, 500, 800, '至急'), (1, 1, 2, " & Now.ToString("yyyyMMdd") & ", 1, 100, 1001, 1, 12, 3, 300, 480, '至急')," &
                    "(1, 1, 2, " & Now.ToString("yyyyMMdd") & ", 1, 100, 1002, 1, 13, 2, 200, 320, ''), (1, 1, 2, " & Now.ToString("yyyyMMdd") & ", 2, 200, 1003, 2, 0, 7, 700, 1120, '');")
        Return strDir
    End Function

    Private Shared Function Unsent(ByVal strDir As String) As Integer
        ' The update changes nothing, but TestDb.Exec's returned row count tells how many lines
        ' still have SENDDATE 0.
        Return TestDb.Exec(strDir, "UPDATE HACYU SET PGMID = PGMID WHERE SENDDATE = 0")
    End Function

    ''' <summary>Runs body with the StarFax send folder set to a new folder (or unset with Nothing).</summary>
    Private Shared Sub WithSendFolder(ByVal strFax As String, ByVal body As Action)
        ' The stub reads this variable on every call, so setting it here steers the send folder.
        ' Passing Nothing unsets it, and Finally clears it even if the body throws.
        Environment.SetEnvironmentVariable("STARFAX_SEND_FOLDER", strFax)
        Try
            body()
        Finally
            Environment.SetEnvironmentVariable("STARFAX_SEND_FOLDER", Nothing)
        End Try
    End Sub

    Private Shared Function NewFolder() As String
        ' A Guid-named folder starts empty, with no STARFAX.RUN and no QUEUE.TXT.
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N"))).FullName
    End Function

    <Fact>
    Public Sub F12_faxes_each_supplier_once_and_marks_every_slip_sent()
        Dim strDir As String = Orders()
        Dim strFax As String = NewFolder()
        WithSendFolder(strFax, Sub()
            ProgramRun.Run(strDir, Sub(frm)
                ' F12 runs within this call. Afterwards ListView1 has one item per supplier, with
                ' the send result in sub-item 5.
                frm.CntFP_cntFkey_Down(enmTEMPLATE.F12_EXEC)
                Dim lstResult As New List(Of String)
                For Each item As ListViewItem In frm.ListView1.Items
                    lstResult.Add(item.Text & " " & item.SubItems(5).Text.Trim)
                Next
                Assert.Equal({"山田商事 ○ 成功", "鈴木物産 ○ 成功"}, lstResult)
            End Sub)
        End Sub)
        Assert.Equal(0, Unsent(strDir))
        ' Each FaxSendEx appends one tab-separated line. Two suppliers give two lines even though
        ' there are three slips.
        Dim strQueue() As String = File.ReadAllLines(Path.Combine(strFax, "QUEUE.TXT"))
        Assert.Equal(2, strQueue.Length)
        Assert.StartsWith("山田商事" & vbTab, strQueue(0))
        Assert.Contains(vbTab & "03-5555-0200", strQueue(1))
        Dim strSFD() As String = Directory.GetFiles(strFax, "*.SFD")
        Assert.Equal(2, strSFD.Length)
        ' Each .SFD file is a converted copy of a generated TIFF. "II*" is the little-endian TIFF
        ' header.
        Assert.Equal("II*", Text.Encoding.ASCII.GetString(File.ReadAllBytes(strSFD(0)), 0, 3))
        ' The folder began empty, so this file exists only because MonExec ran during F12.
        Assert.True(File.Exists(Path.Combine(strFax, "STARFAX.RUN")))
    End Sub

    <Fact>
    Public Sub F12_without_orders_shows_the_no_data_message_and_without_a_send_folder_sends_nothing()
        ProgramRun.Run(Shop.Create(), Sub(frm)
            ' With no orders at all, F12 shows the no-data text in the key panel's message area.
            frm.CntFP_cntFkey_Down(enmTEMPLATE.F12_EXEC)
            Assert.Equal("該当データがありません。", frm.CntFP.mcntFPstrMsg)
        End Sub)

        Dim strDir As String = Orders()
        Dim strMsg As String = Nothing
        WithSendFolder(Nothing, Sub()
            ProgramRun.Run(strDir, Sub(frm)
                ' The handler is registered before the key press so it runs when the 確認 form opens
                ' during F12. With no send folder nothing is listed, and all four lines stay
                ' unsent.
                ProgramRun.OnOpen("確認", Sub(f)
                                            strMsg = f.Text
                                            f.Close()
                                        End Sub)
                frm.CntFP_cntFkey_Down(enmTEMPLATE.F12_EXEC)
                Assert.Equal(0, frm.ListView1.Items.Count)
            End Sub)
        End Sub)
        Assert.Equal("確認", strMsg)
        Assert.Equal(4, Unsent(strDir))
    End Sub

    <Fact>
    Public Sub F5_previews_a_page_per_slip_and_F8_lists_the_rows_without_sending()
        Dim strDir As String = Orders()
        ' Slip 1003 alone gets a 納品日, which the later single-day F8 run filters on.
        TestDb.Exec(strDir, "UPDATE HACYU SET NDATE = 20240115 WHERE DENP = 1003")
        Dim intPages As Integer = -1
        Dim intRows As Integer = -1
        Dim intDayRows As Integer = -1
        ProgramRun.Run(strDir, Sub(frm)
            ProgramRun.OnOpen("frmView", Sub(f)
                                            ' Three pages, one per slip: 1001, 1002 and 1003, with
                                            ' 1001's two lines sharing a page.
                                            intPages = CType(f, MT0204.frmView).Viewer1.Document.Pages.Count
                                            f.Close()
                                        End Sub)
            frm.CntFP_cntFkey_Down(enmTEMPLATE.F5_PRINT)
            ProgramRun.OnOpen("frmDebug", Sub(f)
                                             ' The grid's blank new-row placeholder is excluded,
                                             ' so 4 means one row per order line.
                                             intRows = CType(f, MT0204.frmDebug).DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow)
                                             f.Close()
                                         End Sub)
            frm.CntFP_cntFkey_Down(enmTEMPLATE.F8_DELETE)

            ' One 納品日 (a definition whose bounds are alike), typed with slashes.
            frm.gudt項目Data(frmTemplate.C_年月日).mlngInitTo = frm.gudt項目Data(frmTemplate.C_年月日).mlngInitFrom
            frm.txt年月日From.Text = "2024/01/15"
            ProgramRun.OnOpen("frmDebug", Sub(f)
                                             intDayRows = gdtbTable.Rows.Count
                                             f.Close()
                                         End Sub)
            frm.CntFP_cntFkey_Down(enmTEMPLATE.F8_DELETE)
        End Sub)
        Assert.Equal(3, intPages)
        Assert.Equal(4, intRows)
        Assert.Equal(1, intDayRows)
        ' Neither preview nor the data list marks anything sent.
        Assert.Equal(4, Unsent(strDir))
    End Sub

    <Fact>
    Public Sub F6_runs_the_confirmation_program_and_enables_the_screen_when_it_ends()
        ProgramRun.Run(Shop.Create(), Sub(frm)
            ' F6 disables the screen while the confirmation program runs. xdotool then waits for a
            ' window titled StarFax and closes it.
            frm.CntFP_cntFkey_Down(enmTEMPLATE.F6_EDIT)
            Assert.False(frm.Enabled)
            Using proc As Process = Process.Start(New ProcessStartInfo("xdotool", "search --sync --name StarFax windowclose") With {.UseShellExecute = False})
                Assert.True(proc.WaitForExit(30000))
            End Using
            Dim dtmEnd As Date = Now.AddSeconds(20)
            ' The wait pumps DoEvents so re-enabling that arrives through the message loop can
            ' run. It gives up after 20 seconds, and the assert then fails.
            Do Until frm.Enabled OrElse dtmEnd < Now
                Application.DoEvents()
                Threading.Thread.Sleep(50)
            Loop
            Assert.True(frm.Enabled)
        End Sub)
    End Sub

    <Fact>
    Public Sub The_screen_takes_the_sheet_settings_from_SYSTM_and_SNAME_999()
        Dim strDir As String = Shop.Create()
        TestDb.Exec(strDir, "INSERT INTO SNAME (KAISYA, MAIN, SUB, VALUE1) VALUES (1, 999, 20, 2), (1, 999, 69, 1);")
        ' Resetting to 0 first proves the screen itself set 2 from SNAME 999/20. gintAddrType 1
        ' comes from 999/69, and HADENGYO and the name come from the SYSTM row made by
        ' Shop.Create.
        gintNotUse = 0
        ProgramRun.Run(strDir, Sub(frm)
            Assert.Equal(2, gintNotUse)
            Assert.Equal(1, gintAddrType)
            Assert.Equal(9, frm.gudtSystmInfo.mintHADENGYO)
            Assert.Equal("テスト商事", frm.gudtSystmInfo.mstrNM)
        End Sub)
    End Sub

End Class
