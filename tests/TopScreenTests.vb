' The top screen (Form17): start-up with the lab server stand-in, the notices, the
' upgrade page, the web/pro program buttons and the maintenance dialog and quit.
Public Class TopScreenTests

    <Fact>
    Public Sub StartUpLoadsTheStoreThePricesAndTheNotices()
        Ui.Run(Sub()
                   ' tempoID, d9t5, tank4, kihon and cdtank are named without a qualifier, so they
                   ' are shared module state that start-up fills and that later tests read again.
                   Dim f = Program.Start()
                   Assert.True(f.Button1.Visible)
                   Assert.True(f.Button2.Visible)
                   Assert.True(f.Button6.Visible)
                   Assert.Equal("T1234", tempoID)
                   Assert.Equal("c:\FLINK_DATA", d9t5)
                   ' These checks pin single cells of the loaded price table; the next test shows
                   ' a changed lab row landing at second index 3.
                   Assert.Equal("L", tank4(5, 1))
                   Assert.Equal("500", tank4(8, 5))
                   Assert.Equal(100, kihon(1, 0))
                   Assert.Equal(300, cdtank(1))
                   ' This URL has a www host, while the web button test expects the address
                   ' without it, so the two values are not the same string.
                   Assert.Equal("http://www.printserver.example/site2/", Forms.Dialog12.TextBox3.Text)
                   ' The desktop shortcut is read as plain text, so the check only needs the
                   ' argument line to appear somewhere in it.
                   Dim lnk = File.ReadAllText(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory), "F-Link Neo.lnk"))
                   Assert.Contains("Arguments=/a /b /c", lnk)
                   Assert.Empty(Ui.Unexpected)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheLabsPriceTableOverlaysTheShopsPrices()
        Ui.Run(Sub()
                   Program.Start()
                   Dim master = File.ReadAllText(Lab("customer/tanka4_2.csv"), Sjis)
                   ' The row's second field becomes 半光沢 and its fourth 999; after a new Form17
                   ' starts, tank4(6, 3) shows the new second field while tank4(8, 3) keeps 80
                   ' rather than 999, so that value does not come from this row.
                   File.WriteAllText(Lab("customer/tanka4_2.csv"), master.Replace("2L,光沢,P,80,127,178", "2L,半光沢,P,999,127,178"), Sjis)
                   Try
                       Dim f As New Form17
                       ' A new Form17 is shown after the edit so that its start-up reads the
                       ' changed file.
                       Program.ShowAndWait(f)
                       Assert.Equal("半光沢", tank4(6, 3))
                       Assert.Equal("80", tank4(8, 3))
                       f.Dispose()
                   Finally
                       ' The master text is written back in Finally, so the lab file is restored
                       ' even when an assertion throws.
                       File.WriteAllText(Lab("customer/tanka4_2.csv"), master, Sjis)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub AMissingStoreFileShowsTheErrorAndTheSettings()
        Ui.Run(Sub()
                   Program.Start()
                   ' Moving the store file aside sends start-up down the missing-file path; the
                   ' Finally block moves it back so later tests find it.
                   File.Move("c:\flinkneo\tenpojoho.ini", "c:\flinkneo\tenpojoho.bak")
                   Try
                       Ui.Answer(DialogResult.OK)
                       Ui.OnDialog(Of Dialog9)(Sub(d) d.Cancel_Button.PerformClick())
                       Dim f As New Form17
                       Program.ShowAndWait(f)
                       Assert.Equal("設定ファイルエラー", Ui.Seen(0))
                       Assert.Empty(Ui.Unexpected)
                       f.Dispose()
                   Finally
                       File.Move("c:\flinkneo\tenpojoho.bak", "c:\flinkneo\tenpojoho.ini")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub AStoreFileOfFifteenFieldsIsReadAndUncheckingTheCounterStartIsKept()
        Ui.Run(Sub()
                   Dim f = Program.Start()
                   Dim store = File.ReadAllBytes("c:\flinkneo\tenpojoho.ini")
                   Dim s = calbevo.My.MySettings.Default
                   Try
                       ' Checking and then unchecking the box, followed by Reload, shows the
                       ' unchecked state was saved, because Reload drops any value that was only
                       ' set in memory.
                       f.CheckBox1.Checked = True
                       f.CheckBox1.Checked = False
                       s.Reload()
                       Assert.False(s.f17ch1)
                       ' Only the first 15 comma fields are kept and the 15th, index 14, gets a
                       ' new store name, so the rewritten file has exactly fifteen fields and
                       ' Dialog31.TextBox2 must show that last one.
                       Dim fields = File.ReadAllText("c:\flinkneo\tenpojoho.ini", Sjis).Trim().Split(","c).Take(15).ToArray()
                       fields(14) = "十五項目の店"
                       File.WriteAllText("c:\flinkneo\tenpojoho.ini", String.Join(",", fields) & vbCrLf, Sjis)
                       Dim g As New Form17
                       Program.ShowAndWait(g)
                       Assert.Equal("十五項目の店", Forms.Dialog31.TextBox2.Text)
                       Assert.Empty(Ui.Unexpected)
                       g.Dispose()
                   Finally
                       ' The original file and f17ch1 are restored, then one more Form17 is shown
                       ' so its start-up refills the shared state from the restored file before
                       ' the next test.
                       File.WriteAllBytes("c:\flinkneo\tenpojoho.ini", store)
                       s.f17ch1 = False : s.Save()
                       Dim again As New Form17
                       Program.ShowAndWait(again)
                       again.Dispose()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub TheRemovalFlagRunsTheSafeRemovalToolOnce()
        Ui.Run(Sub()
                   Program.Start()
                   ' flag.ini holding True makes start-up run the removal tool; the log under
                   ' WINROOT records the rundll32 call, and the deleted flag file means a later
                   ' start will not run it again.
                   File.WriteAllText("c:\flinkneo\flag.ini", "True", Sjis)
                   Dim f As New Form17
                   Program.ShowAndWait(f)
                   Assert.Contains("shell32.dll,Control_RunDLL hotplug.dll", File.ReadAllText(IO.Path.Combine(Environment.GetEnvironmentVariable("WINROOT"), "rundll32.log")))
                   Assert.False(File.Exists("c:\flinkneo\flag.ini"))
                   f.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub NoticesAreDownloadedAndTheAttachmentSaved()
        Ui.Run(Sub()
                   Dim f = Program.Start()
                   ' The attachment is deleted first so the File.Exists check can only pass if the
                   ' notice button saved it again.
                   File.Delete("c:\flinkneo\tenpu_T1234.txt")
                   Ui.OnDialog(Of Form29)(Sub(d)
                                               Assert.Contains("テスト写真店", d.RichTextBox1.Text)
                                               Assert.Contains("全店", d.RichTextBox1.Text)
                                               d.Button1.PerformClick()
                                           End Sub)
                   f.Button6.PerformClick()
                   Assert.True(File.Exists("c:\flinkneo\tenpu_T1234.txt"))
                   Assert.Empty(Ui.Unexpected)
               End Sub)
    End Sub

    <Fact>
    Public Sub NoticeRowsShortOfAColumnOrOfTheFileNameStillShowTheNotices()
        Ui.Run(Sub()
                   Dim f = Program.Start()
                   Dim notices = File.ReadAllBytes(Lab("customer/oshirase/oshirase.csv"))
                   Try
                       ' Each variant breaks one row: the ALL row missing its third column, the
                       ' T1234 row missing its fifth, or the T1234 row with an empty file name;
                       ' every variant must still show both notices.
                       For Each rows In {"ALL,tenpu_ALL.txt" & vbCrLf & "T1234,お知らせ,2025/01/01,tenpu_T1234.txt,0",
                                         "ALL,tenpu_ALL.txt,0" & vbCrLf & "T1234,お知らせ,2025/01/01,tenpu_T1234.txt",
                                         "ALL,tenpu_ALL.txt,0" & vbCrLf & "T1234,お知らせ,2025/01/01,,0"}
                           File.WriteAllText(Lab("customer/oshirase/oshirase.csv"), rows & vbCrLf, Sjis)
                           ' The dialog text is copied out inside the handler, because the
                           ' assertions run only after the button click has returned.
                           Dim text As String = Nothing
                           Ui.OnDialog(Of Form29)(Sub(d)
                                                       text = d.RichTextBox1.Text
                                                       d.Button1.PerformClick()
                                                   End Sub)
                           f.Button6.PerformClick()
                           Assert.Contains("全店", text)
                           Assert.Contains("テスト写真店", text)
                       Next
                       Assert.Empty(Ui.Seen)
                       Assert.Empty(Ui.Unexpected)
                   Finally
                       File.WriteAllBytes(Lab("customer/oshirase/oshirase.csv"), notices)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub NoNoticeForTheStoreHidesTheNoticeButton()
        Ui.Run(Sub()
                   Program.Start()
                   Dim notices = File.ReadAllBytes(Lab("customer/oshirase/oshirase.csv"))
                   ' The only row belongs to OTHER, so nothing matches T1234 and Button6 stays
                   ' hidden.
                   File.WriteAllText(Lab("customer/oshirase/oshirase.csv"), "OTHER,x,0" & vbCrLf, Sjis)
                   Try
                       Dim f As New Form17
                       Program.ShowAndWait(f)
                       Assert.False(f.Button6.Visible)
                       f.Dispose()
                   Finally
                       File.WriteAllBytes(Lab("customer/oshirase/oshirase.csv"), notices)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub ARefusedNoticeDownloadShowsTheCodesMessage()
        Ui.Run(Sub()
                   Program.Start()
                   ' With the notice file moved away the download is refused, and the message
                   ' shown must contain the 404 code; Finally moves the file back.
                   File.Move(Lab("customer/oshirase/oshirase.csv"), Lab("customer/oshirase/oshirase.bak"))
                   Try
                       Ui.Answer(DialogResult.OK)
                       Ui.OnDialog(Of Form29)(Sub(d) d.Button1.PerformClick())
                       ' Form29 is opened directly through its default instance, so the download
                       ' runs without the top screen's button.
                       Forms.Form29.ShowDialog()
                       Assert.Contains("404", Ui.Seen(0))
                   Finally
                       File.Move(Lab("customer/oshirase/oshirase.bak"), Lab("customer/oshirase/oshirase.csv"))
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub ANewerVersionOpensTheUpgradePage()
        Ui.Run(Sub()
                   Program.Start()
                   Dim ini = File.ReadAllBytes(Lab("appli/upgrade.ini"))
                   ' upgrade.ini names a newer version, so start-up opens Dialog7 with that
                   ' version at the start of its text, and cancelling leaves the top screen open.
                   File.WriteAllText(Lab("appli/upgrade.ini"), "1401,Ver.14.0.1" & vbCrLf, Sjis)
                   Try
                       Dim text As String = Nothing
                       Ui.OnDialog(Of Dialog7)(Sub(d)
                                                   text = d.TextBox1.Text
                                                   d.Cancel_Button.PerformClick()
                                               End Sub)
                       Dim f As New Form17
                       Program.ShowAndWait(f)
                       Assert.StartsWith("Ver.14.0.1", text)
                       Assert.False(f.IsDisposed)
                       Ui.OnDialog(Of Dialog7)(Sub(d)
                                                   text = d.TextBox1.Text
                                                   d.Cancel_Button.PerformClick()
                                               End Sub)
                       ' Label2_DoubleClick is a private handler, so it is reached through
                       ' reflection; it opens Dialog7 again with a different question.
                       GetType(Form17).GetMethod("Label2_DoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {f.Label2, EventArgs.Empty})
                       Assert.StartsWith("旧バージョンへもどしますか？", text)
                       f.Dispose()
                   Finally
                       File.WriteAllBytes(Lab("appli/upgrade.ini"), ini)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub WebButtonStartsTheNamedProgramWithTheLabsAddress()
        Ui.Run(Sub()
                   Program.Start()
                   ' The script writes its first argument to a .out file beside it; the /bin/sh
                   ' line and chmod mean this test needs a Unix-like runtime.
                   Dim script = IO.Path.GetFullPath("web.sh")
                   File.WriteAllText(script, "#!/bin/sh" & vbLf & "echo ""$1"" > """ & script & ".out""" & vbLf)
                   Shell("chmod +x " & script, AppWinStyle.Hide, True)
                   ' proc1 and buttonmode4 are set before Form17 is created, and Button7 then
                   ' starts the program that proc1 names.
                   calbevo.My.MySettings.Default.proc1 = script
                   calbevo.My.MySettings.Default.buttonmode4 = True
                   Dim f As New Form17
                   Program.ShowAndWait(f)
                   f.Button7.PerformClick()
                   Dim until = Now.AddSeconds(10)
                   ' The program is started without waiting, so the test polls every 50 ms for up
                   ' to ten seconds until the output file is non-empty.
                   Do Until (File.Exists(script & ".out") AndAlso New FileInfo(script & ".out").Length > 0) OrElse Now > until : Threading.Thread.Sleep(50) : Loop
                   ' The argument is the lab address without the www host, and the top screen is
                   ' disposed once the program has been started.
                   Assert.Equal("http://printserver.example/site2/", File.ReadAllText(script & ".out").Trim())
                   Assert.True(f.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub HiddenPanelOpensTheMaintenanceDialogAndCancelQuits()
        Ui.Run(Sub()
                   Dim f = Program.Start()
                   Ui.OnDialog(Of Dialog21)(Sub(d) d.Close())
                   ' Panel1_DoubleClick is private, so it is invoked through reflection with the
                   ' panel as sender, as a double-click would.
                   Dim m = GetType(Form17).GetMethod("Panel1_DoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                   m.Invoke(f, {f.Panel1, EventArgs.Empty})
                   Assert.Empty(Ui.Unexpected)
                   ' Forms.Form1 is read before quitting so that the watashi check below looks at
                   ' the instance that existed when Button4 ran, not one created afterwards.
                   Dim f1 = Forms.Form1
                   f.Button4.PerformClick()
                   ' Application.Exit posted a quit message; this run goes on, so it is drained.
                   System.Windows.Forms.Application.DoEvents()
                   Assert.Equal(1, f1.watashi)
                   Assert.True(f.IsDisposed)
               End Sub)
    End Sub
End Class
