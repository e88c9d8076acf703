''' <summary>The start, the search ranges, the lookups, the calendar, F1 and F13.</summary>
Public Class StartTests

    <Fact>
    Public Sub Start_shows_the_screen_of_the_definition_with_its_header_and_keys()
        ' Run hands this body the search screen of frmMT0204 started on a Shop folder; a failure
        ' in the body is rethrown once the program ends.
        ProgramRun.Run(Shop.Create(), Sub(frm)
            Assert.Equal("MT0204 ＦＡＸ発注送信", frm.Text)
            ' Header parts 8 and 9 show the staff code and name, here staff 1 from Shop's TANTO
            ' rows.
            Assert.Equal(New String() {"ＦＡＸ発注送信", "ＦＡＸ発注", "Ver 1.00", "本部", "1", "佐藤"},
                         New String() {frm.CntHP.mcntHP_NAME(0), frm.CntHP.mcntHP_NAME(1), frm.CntHP.mcntHP_NAME(2),
                                       frm.CntHP.mcntHP_NAME(3), frm.CntHP.mcntHP_NAME(8), frm.CntHP.mcntHP_NAME(9)})
            For Each txt As Control In New Control() {frm.txt店舗From, frm.txt店舗To, frm.txt日付From, frm.txt仕入先To,
                                                      frm.txt担当者From, frm.txt委託To, frm.txtレポートFrom, frm.txt年月日To}
                Assert.True(txt.Visible, txt.Name)
            Next
            Assert.False(frm.txt部門From.Visible)
            ' The date From box starts at today in yyyy/MM/dd, the same format the calendar
            ' writes.
            Assert.Equal(Now.ToString("yyyy/MM/dd"), frm.txt日付From.Text)
            Assert.Equal(frmTemplate.C_NM_NG, frm.lbl店舗NmFrom.Text)
            ' Without /DEBUG: F1 F3 F6 F12 F13 only.
            Dim lstOn As New List(Of Integer)
            ' Keys 1 to C_KEY_MAX are checked inclusively; only those whose mcntFPintF_FUNC flag
            ' is set are kept.
            For i As Integer = 1 To cntFkeyPanel.cntFkeyPanel.C_KEY_MAX
                If frm.CntFP.mcntFPintF_FUNC(i) Then lstOn.Add(i)
            Next
            Assert.Equal(New Integer() {1, 3, 6, 12, 13}, lstOn.ToArray)
        End Sub)
    End Sub

    <Fact>
    Public Sub Start_without_the_database_says_so_and_ends()
        Dim strDir As String = TestDb.Create()
        ' The folder keeps its settings but loses MT0204.db, so the program starts without its
        ' database.
        File.Delete(Path.Combine(strDir, "MT0204.db"))
        Using proc As Process = ProgramRun.Start(strDir)
            ' The message box's OK button is clicked; then the program ends.
            Dim strOK As String = ProgramRun.Xdotool("search --sync --onlyvisible --name ^OK$")
            Assert.False(proc.HasExited)
            ProgramRun.Xdotool("mousemove --window " & strOK & " 5 5 click 1")
            Assert.True(proc.WaitForExit(20000))
            Assert.Equal(0, proc.ExitCode)
        End Using
    End Sub

    <Fact>
    Public Sub A_code_box_shows_its_name_or_未登録_and_Enter_copies_From_into_To()
        ProgramRun.Run(Shop.Create(), Sub(frm)
            frm.txt仕入先From.Focus()
            frm.txt仕入先From.Text = "999"
            ' Setting Text does not validate, so OnValidated is raised directly; code 999 is not
            ' among Shop's suppliers 100 and 200.
            ProgramRun.Raise(frm.txt仕入先From, "OnValidated", EventArgs.Empty)
            Assert.Equal("未登録", frm.lbl仕入先NmFrom.Text)

            ' Enter moves on; leaving the box shows the name and copies it into To.
            frm.txt仕入先From.Text = "100"
            ' Enter moves focus to the To box, and leaving From shows supplier 100's name and
            ' copies the code and name into To.
            ProgramRun.Raise(frm.txt仕入先From, "OnKeyDown", New KeyEventArgs(Keys.Enter))
            Assert.True(frm.txt仕入先To.Focused)
            Assert.Equal("山田商事", frm.lbl仕入先NmFrom.Text)
            Assert.Equal("100", frm.txt仕入先To.Text)
            Assert.Equal("山田商事", frm.lbl仕入先NmTo.Text)
        End Sub)
    End Sub

    <Fact>
    Public Sub The_lookup_and_the_combo_fill_the_code_and_the_name()
        ProgramRun.Run(Shop.Create(), Sub(frm)
            ' The timer finds the lookup by its type name on the screen's thread while Home's
            ' handler has it open, then chooses code 200 and accepts.
            ProgramRun.OnOpen("mfrmMASTER_GET", Sub(f) ProgramRun.Choose(f, 200))
            ProgramRun.Raise(frm.txt仕入先From, "OnKeyDown", New KeyEventArgs(Keys.Home))
            Assert.Equal("200", frm.txt仕入先From.Text)
            Assert.Equal("鈴木物産", frm.lbl仕入先NmFrom.Text)

            frm.cbo担当者To.SelectedIndex = 1
            ' Setting SelectedIndex in code does not raise SelectionChangeCommitted, so it is
            ' raised here; index 1 is staff 2.
            ProgramRun.Raise(frm.cbo担当者To, "OnSelectionChangeCommitted", EventArgs.Empty)
            Assert.Equal("2", frm.txt担当者To.Text)
            Assert.Equal("田中", frm.lbl担当者NmTo.Text)
        End Sub)
    End Sub

    <Fact>
    Public Sub Choosing_a_date_kind_raises_its_key()
        ProgramRun.Run(Shop.Create(), Sub(frm)
            Dim lstKey As New List(Of Integer)
            AddHandler frm.Frmプリント範囲_Out, Sub(intKey) lstKey.Add(intKey)
            frm.rbn1_1.Checked = True
            frm.rbn1_2.Checked = True
            frm.rbn1_3.Checked = True
            Assert.Equal({frmTemplate.C_RBN1_1, frmTemplate.C_RBN1_2, frmTemplate.C_RBN1_3}, lstKey)
        End Sub)
    End Sub

    <Fact>
    Public Sub The_screen_starts_on_the_first_shown_box()
        ' A definition whose first row is the maker's free-text row (flag 2, no To box), then the store.
        Dim strXML As String = Path.Combine(TestDb.Create(), "INI", "Maker.xml")
        ' Item 1 is the store (flag 1, with a To box) and item 8 has flag 2 and no To box; the
        ' screen must start on the store From box.
        File.WriteAllText(strXML, "<XmlData><項目 No=""0""><mstrMemo1>T</mstrMemo1></項目>" &
                          "<項目 No=""1""><mintFlag>1</mintFlag><mintIndex>2</mintIndex><mintTabStop>1</mintTabStop><mintNnsMaxByte>3</mintNnsMaxByte><mintToTxtFlag>1</mintToTxtFlag><mlngInitTo>999</mlngInitTo></項目>" &
                          "<項目 No=""8""><mintFlag>2</mintFlag><mintIndex>1</mintIndex><mintTabStop>1</mintTabStop><mintNnsMaxByte>4</mintNnsMaxByte></項目></XmlData>")
        ' Going up from the XML past INI gives the folder whose database the form opens; the form
        ' is never shown, only disposed.
        Dim frm As New MT0204.frmTemplate(TestDb.Start(Path.GetDirectoryName(Path.GetDirectoryName(strXML))), strXML)
        Assert.Same(frm.txt店舗From, frm.ActiveControl)
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub The_calendar_puts_the_picked_date_into_the_box()
        ProgramRun.Run(Shop.Create(), Sub(frm)
            ProgramRun.OnOpen("カレンダー", Sub(f)
                                                 ' The calendar is found by its title; setting
                                                 ' DialogResult closes it with the picked date.
                                                 f.Controls.OfType(Of DateTimePicker).First.Value = #1/15/2026#
                                                 f.DialogResult = DialogResult.OK
                                             End Sub)
            ProgramRun.Raise(frm.txt日付From, "OnKeyDown", New KeyEventArgs(Keys.Home))
            Assert.Equal("2026/01/15", frm.txt日付From.Text)
        End Sub)
    End Sub

    <Fact>
    Public Sub F13_changes_the_staff_in_the_header()
        ProgramRun.Run(Shop.Create(), Sub(frm)
            ProgramRun.OnOpen("mfrmMASTER_GET", Sub(f) ProgramRun.Choose(f, 2))
            ' F13 is pressed through the key panel with C_F担当; the lookup chooses staff 2, which
            ' replaces header parts 8 and 9.
            frm.CntFP.cntsubFP_KeyDown(frmTemplate.C_F担当)
            Assert.Equal("2", frm.CntHP.mcntHP_NAME(8))
            Assert.Equal("田中", frm.CntHP.mcntHP_NAME(9))
        End Sub)
    End Sub

    <Fact>
    Public Sub F1_is_refused_while_StarFax_runs_and_ends_the_program_otherwise()
        ' A new folder becomes STARFAX_SEND_FOLDER, and STARFAX.RUN in it makes the program refuse
        ' F1.
        Dim strFax As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N"))).FullName
        File.WriteAllText(Path.Combine(strFax, "STARFAX.RUN"), "")
        Using proc As Process = ProgramRun.Start(Shop.Create(), strFax)
            ' Both redirected streams are read in the background so that a full pipe cannot stall
            ' the program; their text is checked at the end.
            Dim tskOut As Threading.Tasks.Task(Of String) = proc.StandardOutput.ReadToEndAsync()
            Dim tskErr As Threading.Tasks.Task(Of String) = proc.StandardError.ReadToEndAsync()
            Dim strScreen As String = ProgramRun.Xdotool("search --sync --onlyvisible --name ^MT0204")
            ProgramRun.Xdotool("windowfocus --sync " & strScreen & " key F1")
            ' The refusal's OK is clicked; the program goes on.
            Dim strOK As String = ProgramRun.Xdotool("search --sync --onlyvisible --name ^OK$")
            ProgramRun.Xdotool("mousemove --window " & strOK & " 5 5 click 1")
            ' The program must still be running one second after the refusal is closed.
            Assert.False(proc.WaitForExit(1000))

            ' StarFax ended: F1 on the panel (without a window manager the keyboard does not come back) ends it cleanly.
            File.Delete(Path.Combine(strFax, "STARFAX.RUN"))
            ' With STARFAX.RUN gone, the panel's F1 button is clicked, and the program must exit
            ' with code 0 and no unhandled exception.
            ProgramRun.Xdotool("mousemove --window " & ProgramRun.Xdotool("search --onlyvisible --name ^F1$") & " 5 5 click 1")
            Assert.True(proc.WaitForExit(20000))
            Assert.Equal(0, proc.ExitCode)
            Assert.DoesNotContain("Unhandled Exception", tskOut.Result & tskErr.Result)
        End Using
    End Sub

End Class
