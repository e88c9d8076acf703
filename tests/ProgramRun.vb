<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs MT0204 as the program joins it: frmMT0204 made with a started clsCommDB (as a menu program
''' does), its search screen shown modally, and the test's body run on the screen once it is shown.
''' A failure in the body is thrown again after the program has ended.
''' </summary>
Public Class ProgramRun

    Public Shared Sub Run(ByVal strDir As String, ByVal body As Action(Of MT0204.frmTemplate))
        Dim exFail As Exception = Nothing
        Dim frm As New MT0204.frmMT0204(TestDb.Start(strDir))
        AddHandler frm.Load, Sub()
                                 AddHandler MT0204.modMT0204.gFrmプリント範囲.Shown,
                                     Sub(sender, e)
                                         Dim frmT As MT0204.frmTemplate = sender
                                         Try
                                             body(frmT)
                                         Catch ex As Exception
                                             exFail = ex
                                         End Try
                                         If Not frmT.IsDisposed Then frmT.Close()
                                     End Sub
                             End Sub
        frm.ShowDialog()
        ' As modMT0204.Main does once frmMT0204 has returned.
        MT0204.modMT0204.gFrmプリント範囲.Dispose()
        If exFail IsNot Nothing Then Throw New Exception("in the program: " & exFail.Message, exFail)
    End Sub

    ''' <summary>Once a form with this title or type name is open, hands it to act (a timer on the screen's thread).</summary>
    Public Shared Sub OnOpen(ByVal strName As String, ByVal act As Action(Of Form))
        Dim tmr As New Timer With {.Interval = 200}
        AddHandler tmr.Tick, Sub()
                                 For Each frm As Form In Application.OpenForms
                                     If frm.Text = strName OrElse frm.GetType.Name = strName Then
                                         tmr.Stop()
                                         act(frm)
                                         Exit Sub
                                     End If
                                 Next
                             End Sub
        tmr.Start()
    End Sub

    ''' <summary>Starts MT0204.exe as a user does, as its own process in strDir (a Shop or TestDb folder), STARFAX_SEND_FOLDER strFax.</summary>
    Public Shared Function Start(ByVal strDir As String, Optional ByVal strFax As String = "") As Process
        Dim strBin As String = Path.GetDirectoryName(New Uri(GetType(ProgramRun).Assembly.CodeBase).LocalPath)
        For Each strFile As String In New String() {"MT0204.exe", "lib.dll", "stubs.dll", Path.Combine("INI", "MT0204_FAX発注.xml")}
            File.Copy(Path.Combine(strBin, strFile), Path.Combine(strDir, strFile))
        Next
        Dim psi As New ProcessStartInfo("mono", "MT0204.exe") With {.WorkingDirectory = strDir, .UseShellExecute = False,
                                                                    .RedirectStandardOutput = True, .RedirectStandardError = True}
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        psi.EnvironmentVariables("STARFAX_SEND_FOLDER") = strFax
        Return Process.Start(psi)
    End Function

    ''' <summary>Runs xdotool (keys, clicks, window search on the test's display); returns the first line it prints.</summary>
    Public Shared Function Xdotool(ByVal strArgs As String) As String
        Dim psi As New ProcessStartInfo("xdotool", strArgs) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using proc As Process = Process.Start(psi)
            Assert.True(proc.WaitForExit(30000))
            Return proc.StandardOutput.ReadToEnd.Split(ChrW(10))(0).Trim
        End Using
    End Function

    ''' <summary>Raises a control's own input event (OnKeyDown, OnDoubleClick, …) as typing or the mouse would.</summary>
    Public Shared Sub Raise(ByVal ctl As Control, ByVal strOn As String, ByVal e As EventArgs)
        ctl.GetType.GetMethod(strOn, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic,
                              Nothing, New Type() {e.GetType}, Nothing).Invoke(ctl, New Object() {e})
    End Sub

    ''' <summary>Chooses the row of the lookup dialog whose code is lngCD.</summary>
    Public Shared Sub Choose(ByVal frm As Form, ByVal lngCD As Long)
        For Each lvw As ListView In frm.Controls.OfType(Of ListView)()
            For Each item As ListViewItem In lvw.Items
                item.Selected = (item.Text = lngCD.ToString)
            Next
        Next
        frm.AcceptButton.PerformClick()
    End Sub
End Class

''' <summary>A program folder's database with company 1, two stores, two suppliers and two staff.</summary>
Public Class Shop
    Public Shared Function Create() As String
        Dim strDir As String = TestDb.Create()
        TestDb.Exec(strDir, "INSERT INTO SYSTM (KAISYA, NM, ADDR1, ADDR2, TEL, FAX, HADENGYO) VALUES (1, 'テスト商事', '東京都千代田区', '本社ビル', '03-1111-1111', '03-1111-2222', 9);" &
                    "INSERT INTO TENPO (KAISYA, CD, NM, ADDR1, ADDR2, TEL, FAX) VALUES (1, 1, '本店', '新宿区1-1', '本店ビル', '03-2222-1111', '03-2222-2222'), (1, 2, '駅前店', '', '', '', '');" &
                    "INSERT INTO SIIRE (KAISYA, CD, NM, FAX) VALUES (1, 100, '山田商事', '03-5555-0100'), (1, 200, '鈴木物産', '03-5555-0200');" &
                    "INSERT INTO TANTO (KAISYA, CD, NM) VALUES (1, 1, '佐藤'), (1, 2, '田中');")
        Return strDir
    End Function
End Class
