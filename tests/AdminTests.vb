' The admin menu Form2: settings, their backup on the lab and the discount rules, channel
' prices, users, the discount coupon, the order folder and exit.
Public Class AdminTests

    ' Runs body on the UI thread with the admin menu shown, then puts back the files (KeepFiles)
    ' and every My.Setting as they were, and loads the top screen again (into a new settings
    ' dialog) so the globals are as they were too.
    Private Shared Sub WithMenu(body As Action(Of Form2))
        ' Program.Start brings up the top screen first, so Form2 opens over the same state a user
        ' would see.
        Ui.Run(Sub()
                   Program.Start()
                   Dim s = calbevo.My.MySettings.Default
                   ' Every setting is copied by name into a dictionary before body runs, so values
                   ' changed through any dialog can be written back afterwards.
                   Dim settings = s.Properties.Cast(Of Configuration.SettingsProperty)().ToDictionary(Function(p) p.Name, Function(p) s(p.Name))
                   Dim m = Forms.Form2
                   Program.ShowAndWait(m)
                   Try
                       KeepFiles(Sub()
                                     Try
                                         body(m)
                                     Finally
                                         ' Several tests end with Form2 already disposed (the
                                         ' missing store file closes it), so Close is skipped
                                         ' then.
                                         If Not m.IsDisposed Then m.Close()
                                     End Try
                                 End Sub)
                   Finally
                       ' Each value is assigned back and then saved, so the stored settings match
                       ' the in-memory ones before the top screen reloads.
                       For Each kv In settings : s(kv.Key) = kv.Value : Next
                       s.Save()
                       ' Setting a My.Forms default instance to Nothing disposes it, and the next
                       ' access creates a fresh one.
                       Forms.Dialog9 = Nothing
                       Reloaded()
                   End Try
               End Sub)
    End Sub

    ' Under the test runner (no entry assembly) Application.Restart throws NotSupportedException
    ' before it ends or starts anything: that stands for the restart here.
    Private Shared Sub Restarting(click As Action)
        Assert.Throws(Of NotSupportedException)(click)
    End Sub

    ''' <summary>
    ''' Form17 is shown, waited on and disposed; after a simulated restart, this lets the tests
    ''' inspect the globals it reads back from the files and settings.
    ''' </summary>
    Private Shared Sub Reloaded()
        Dim f As New Form17
        Program.ShowAndWait(f)
        f.Dispose()
    End Sub

    ''' <summary>
    ''' The folder of the setting files (waribiki.ini, tenpojoho.ini, fsize.csv and the rest) that
    ''' the tests delete, rewrite and compare.
    ''' </summary>
    Private Const Fl = "c:\flinkneo\"

    <Fact>
    Public Sub SettingsOpenAsLoadedAndOkKeepsThemAfterARestart()
        WithMenu(
                 Sub(m)
                     ' Captures the values the dialog opened with, before the handler edits them.
                     Dim shown = ""
                     Ui.OnDialog(Of Dialog9)(Sub(d)
                                                 shown = d.TextBox1.Text & " " & d.TextBox5.Text
                                                 d.TextBox1.Text = "駅前写真店"
                                                 d.TextBox14.Text = "駅前店"
                                                 d.OK_Button.PerformClick()
                                             End Sub)
                     m.Button1.PerformClick()
                     ' The dialog first showed the sample store name and data folder.
                     Assert.Equal("サンプル写真店 c:\FLINK_DATA", shown)
                     ' OK alone changes nothing global; the new store short name reaches tenmei1
                     ' only once the top screen loads again.
                     Reloaded()
                     Assert.Equal("駅前写真店", Forms.Dialog9.TextBox1.Text)
                     Assert.Equal("駅前店", Forms.Dialog9.TextBox14.Text)
                     Assert.Equal("駅前店", tenmei1)
                 End Sub)
    End Sub

    <Fact>
    Public Sub SettingsGoToTheLabAndComeBack()
        ' The first eight are uploaded copies of local files; shokidata.csv is a marker holding
        ' "True" or "False" for whether the upload finished.
        Dim names = {"cd4.ini", "fsize.csv", "setting1.csv", "tanka4.csv", "tanka4_2.csv", "tanka5.csv", "tenpojoho.ini", "waribiki.ini", "shokidata.csv"}
        WithMenu(
                 Sub(m)
                     Dim d = Forms.Dialog9
                     Program.ShowAndWait(d)
                     d.TextBox19.Text = "T1234"
                     d.TextBox21.Text = "pw5678"
                     Try
                         ' Queues the reply to the next message box, the one announcing the
                         ' upload.
                         Ui.Answer(DialogResult.OK)
                         d.Button13.PerformClick()
                         Assert.Equal("設定のＵＰ登録完了", Ui.Seen(0))
                         For Each n In names.Take(8)
                             ' Each lab file is named by ID plus password, e.g. "T1234" & "pw5678"
                             ' gives "T1234pw5678_fsize.csv", and must match the local file byte
                             ' for byte.
                             Assert.Equal(File.ReadAllBytes(Fl & n), File.ReadAllBytes(Lab("customer/T1234pw5678_" & n)))
                         Next
                         Assert.Equal("True", File.ReadAllText(Lab("customer/T1234pw5678_shokidata.csv")))
                         Dim rules = File.ReadAllBytes(Fl & "waribiki.ini")
                         ' The local rules are overwritten with different ones, so the download
                         ' can be seen restoring the uploaded bytes.
                         File.WriteAllText(Fl & "waribiki.ini", "False,True,0,,,", Sjis)
                         Ui.Answer(DialogResult.OK)
                         ' The download ends in a restart, so the click must raise
                         ' NotSupportedException.
                         Restarting(Sub() d.Button12.PerformClick())
                         Assert.Equal("設定のダウンロード・インポート完了", Ui.Seen(1))
                         Assert.Equal(rules, File.ReadAllBytes(Fl & "waribiki.ini"))
                     Finally
                         ' All nine names are removed, including the marker.
                         For Each n In names : File.Delete(Lab("customer/T1234pw5678_" & n)) : Next
                     End Try
                 End Sub)
    End Sub

    <Fact>
    Public Sub AFailedBackupIsMarkedAndNotRestored()
        WithMenu(
                 Sub(m)
                     Dim d = Forms.Dialog9
                     Program.ShowAndWait(d)
                     d.TextBox19.Text = "T1234"
                     d.TextBox21.Text = "pw5678"
                     ' With fsize.csv gone, the upload cannot complete.
                     File.Delete(Fl & "fsize.csv")
                     Try
                         ' Four replies, one per message box: the checked indices put the upload
                         ' error third and the refused restore fourth.
                         For i = 1 To 4 : Ui.Answer(DialogResult.OK) : Next
                         d.Button13.PerformClick()
                         Assert.Equal("設定のＵＰでエラーが発生しました。登録作業を中断しました。", Ui.Seen(2))
                         ' The marker records the failed upload, and the download checks it.
                         Assert.Equal("False", File.ReadAllText(Lab("customer/T1234pw5678_shokidata.csv")))
                         ' The refused download does not restart, so no Restarting wrapper is
                         ' needed.
                         d.Button12.PerformClick()
                         Assert.Equal("初期設定データが存在しないか壊れています。", Ui.Seen(3))
                     Finally
                         ' A wildcard is used because which files reached the lab before the
                         ' failure is not fixed.
                         For Each f In Directory.GetFiles(Lab("customer"), "T1234pw5678_*") : File.Delete(f) : Next
                     End Try
                 End Sub)
    End Sub

    <Fact>
    Public Sub ChannelPricesAreSavedAndReadBackAfterTheRestart()
        WithMenu(
                 Sub(m)
                     ' Cancelling Dialog3 leaves dwatashi at 0 and opens no price table, which the
                     ' empty Unexpected list confirms.
                     Ui.OnDialog(Of Dialog3)(Sub(d) d.Cancel_Button.PerformClick())
                     m.Button4.PerformClick()
                     Assert.Equal(0, Forms.Dialog3.dwatashi)
                     Assert.Empty(Ui.Unexpected)

                     Ui.OnDialog(Of Dialog3)(Sub(d) d.OK_Button.PerformClick())
                     Ui.OnDialog(Of Dialog7_2)(Sub(d)
                                                   ' The test expects column 8 of grid row 0 to read
                                                   ' back as tank4(8, 1) after the reload.
                                                   d.DataGridView1.Item(8, 0).Value = "35"
                                                   d.TextBox26.Text = "350"
                                                   ' This row becomes the third entry of kihon:
                                                   ' kihon(0, 2) = 3000 and kihon(1, 2) = 50.
                                                   d.DataGridView2.Rows.Add("3000", "50")
                                                   d.TextBox2.Text = "8"
                                                   ' OK saves the prices and restarts, so it runs
                                                   ' inside Restarting.
                                                   Restarting(Sub() d.OK_Button.PerformClick())
                                               End Sub)
                     m.Button4.PerformClick()
                     Assert.Empty(Ui.Unexpected)
                     ' OK on Dialog3 leaves dwatashi at 1, unlike the cancelled run above.
                     Assert.Equal(1, Forms.Dialog3.dwatashi)
                     Reloaded()
                     Assert.Equal("35", tank4(8, 1))
                     Assert.Equal(350, cdtank(1))
                     Assert.Equal(3000, kihon(0, 2))
                     Assert.Equal(50, kihon(1, 2))
                     Assert.Equal(8.0, calbevo.My.MySettings.Default.shouhizeiritsu1)
                 End Sub)
    End Sub

    <Fact>
    Public Sub ThePixelCalculatorFillsTheSelectedChannel()
        WithMenu(
                 Sub(m)
                     Dim d = Forms.Dialog7_2
                     Program.ShowAndWait(d)
                     ' Row 1998 is used so row 0 can show that only the selected row is filled.
                     Dim row = d.DataGridView1.Rows(1998)
                     row.Cells(9).Value = "102"
                     row.Cells(10).Value = "152"
                     row.Selected = True
                     ' The calculator is a plain Form: its first TextBox gets 300 and DialogResult
                     ' OK closes it.
                     Ui.OnDialog(Of Form)(Sub(f)
                                              f.Controls.OfType(Of TextBox)().First().Text = "300"
                                              f.DialogResult = DialogResult.OK
                                          End Sub)
                     d.Button8.PerformClick()
                     ' Both cells are read before Close; the selected row becomes 166 while row 0
                     ' reads 121.
                     Dim shown = row.Cells(11).Value & " " & d.DataGridView1.Item(11, 0).Value
                     d.Close()
                     Assert.Equal("166 121", shown)
                 End Sub)
    End Sub

    <Fact>
    Public Sub TheChosenUserBecomesTheCurrentIdAfterARestart()
        WithMenu(
                 Sub(m)
                     Ui.OnDialog(Of Dialog12)(Sub(d)
                                                  d.TextBox10.Text = "T5555"
                                                  d.TextBox11.Text = "pw55"
                                                  d.TName2.Text = "二号店"
                                                  d.RadioButton2.Checked = True
                                                  d.CheckBox1.Checked = True
                                                  ' The track bar value reaches the netspeed global.
                                                  d.TrackBar1.Value = 200000
                                                  d.OK_Button.PerformClick()
                                              End Sub)
                     m.Button5.PerformClick()
                     ' tempoID changes at once; the password, user name, speed and tick are
                     ' checked only after the reload.
                     Assert.Equal("T5555", tempoID)
                     Reloaded()
                     Assert.Equal("T5555", tempoID)
                     Assert.Equal("pw55", tempoPASS)
                     Assert.Equal("二号店", usernameA)
                     Assert.Equal(200000, netspeed)
                     Assert.True(Forms.Dialog12.CheckBox1.Checked)
                 End Sub)
    End Sub

    ' Form5's answer, then the coupon text Form2 prints ("" when it prints none).
    Private Shared Function Coupon(m As Form2, total As String, Optional ok As Boolean = True) As String
        ' Cleared first, so a click that prints nothing returns "".
        Forms.Form3.RichTextBox15.Text = ""
        Ui.OnDialog(Of Form5)(Sub(d)
                                  d.TextBox1.Text = total
                                  If ok Then d.OK_Button.PerformClick() Else d.Cancel_Button.PerformClick()
                              End Sub)
        ' Button9 asks Form5 for the total, then prints the coupon into Form3.RichTextBox15.
        m.Button9.PerformClick()
        Return Forms.Form3.RichTextBox15.Text
    End Function

    <Fact>
    Public Sub TheCouponOfTheMatchingTierIsPrinted()
        WithMenu(
                 Sub(m)
                     ' A total of 3500 falls in the 10％ tier, valid for three months from today.
                     Dim pct = Coupon(m, "3500")
                     Assert.Contains("次回割引　：10％", pct)
                     Assert.Contains("有効期限　：" & Now.AddMonths(3).ToString("yyyy/MM/dd") & "まで", pct)
                     Assert.DoesNotContain("お釣り", pct)
                     ' A total of 20000 reaches the yen tier: 500円 with no change given, and the
                     ' store's phone number printed.
                     Dim yen = Coupon(m, "20000")
                     Assert.Contains("次回割引　：500円", yen)
                     Assert.Contains("お釣りは出ません。", yen)
                     Assert.Contains("電話：03-0000-0000", yen)
                     ' 900 is below every tier, and neither Cancel nor an empty total prints a
                     ' coupon.
                     Assert.Equal("", Coupon(m, "900"))
                     Assert.Equal("", Coupon(m, "3500", False))
                     Assert.Equal("", Coupon(m, ""))
                     Assert.Empty(Ui.Unexpected)
                 End Sub)
    End Sub

    <Fact>
    Public Sub NoCouponWithoutTheRulesOrTheStoreFile()
        WithMenu(
                 Sub(m)
                     File.Delete(Fl & "waribiki.ini")
                     ' Dialog13 is dropped so it is rebuilt without the deleted rules.
                     Forms.Dialog13 = Nothing
                     Assert.Equal("", Coupon(m, "20000"))
                     File.Delete(Fl & "tenpojoho.ini")
                     Ui.Answer(DialogResult.OK)
                     m.Button9.PerformClick()
                     ' Without tenpojoho.ini, Button9 reports the error and Form2 closes.
                     Assert.Equal("設定ファイルエラー", Ui.Seen(0))
                     Assert.True(m.IsDisposed)
                 End Sub)
        ' Dropped again after the files are restored, so later tests rebuild it from the restored
        ' rules.
        Ui.Run(Sub() Forms.Dialog13 = Nothing)
    End Sub

    <Fact>
    Public Sub DiscountRulesAreShownAndWrittenBack()
        WithMenu(
                 Sub(m)
                     Dim shown = ""
                     Ui.OnDialog(Of Dialog13)(Sub(d)
                                                  shown = d.TextBox2.Text
                                                  d.TextBox9.Text = "800"
                                                  d.OK_Button.PerformClick()
                                              End Sub)
                     Dim d9 = Forms.Dialog9
                     Program.ShowAndWait(d9)
                     d9.Button14.PerformClick()
                     ' TextBox2 showed 3000, the sixth field of the stored rule line.
                     Assert.Equal("3000", shown)
                     ' The 800 typed into TextBox9 lands as the last field of line index 1.
                     Assert.Equal("True,3,1000,5,,3000,10,,5000,15,,10000,0,800", File.ReadAllLines(Fl & "waribiki.ini", Sjis)(1))
                     ' A 20000 total now earns 800円 instead of 500円.
                     Assert.Contains("次回割引　：800円", Coupon(m, "20000"))
                 End Sub)
    End Sub

    <Fact>
    Public Sub ExitCountsTheUnsentOrdersAndTheFolderOpensInTheExplorer()
        Dim log = "c:\FLINK_DATA\order.log"
        WithMenu(
                 Sub(m)
                     ' Two of the three entries are 未送信 (佐藤 and 山田), so the exit question counts
                     ' 2.
                     File.WriteAllLines(log, {"未確定,佐藤,001:L/光沢,未送信,2026/12/15 9:30:00,,a,2,1,P", "12,鈴木,001:L/光沢,送信済,2026/12/15 9:30:00,,b,2,1,P", "未確定,山田,003:2L/光沢,未送信,2026/12/15 9:30:00,,c,2,3,P"}, Sjis)
                     ' Answering No keeps Form2 open; a Dialog11 that opens during the click is
                     ' closed.
                     Ui.Answer(DialogResult.No)
                     Ui.OnDialog(Of Dialog11)(Sub(d) d.Close())
                     m.Button7.PerformClick()
                     Assert.Equal("現像所へ送信していないデータが 2 件あります。" & vbCrLf & "このまま終了しますか？", Ui.Seen(0))
                     Assert.Empty(Ui.Unexpected)
                     Assert.False(m.IsDisposed)

                     ' The explorer run from WINROOT writes its arguments to explorer.log, deleted
                     ' first so a stale log cannot pass.
                     Dim explorer = Path.Combine(Environment.GetEnvironmentVariable("WINROOT"), "explorer.log")
                     File.Delete(explorer)
                     m.Button3.PerformClick()
                     Dim until = Now.AddSeconds(10)
                     ' The explorer starts apart from this thread, so the log is polled every 50
                     ' ms for up to 10 seconds.
                     Do Until File.Exists(explorer) OrElse Now > until : Threading.Thread.Sleep(50) : Loop
                     ' The logged argument ends with the order folder C:\FLINK_DATA\.
                     Assert.EndsWith(" C:\FLINK_DATA\", File.ReadAllText(explorer).TrimEnd())
                 End Sub)
    End Sub
End Class
