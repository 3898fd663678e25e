' The order history Dialog11 (top screen 管理画面 → Form2 注文履歴確認) on orders laid out as
' a reception leaves them: the list, the check helpers and filters, the send of outsourced orders
' to the lab stand-in with the slip print or preview, 中止, 削除, 内容確認, とじる, and the send's
' error paths.
Public Class OrderHistoryTests
    ''' <summary>
    ''' Captured once, so these times and the order.log times Lay writes fall on the same day even
    ''' if a run passes midnight.
    ''' </summary>
    Private Shared ReadOnly Day As Date = Today
    ''' <summary>
    ''' 15:10:20 is Day.AddSeconds(54620) in Lay, since 54620 s = 15 h 10 min 20 s.
    ''' </summary>
    Private Shared ReadOnly YamadaTime As String = Day.ToString("yyyy_MM_dd") & "_15_10_20"
    ''' <summary>
    ''' 14:05:07 is 50707 s, as used in Lay.
    ''' </summary>
    Private Shared ReadOnly SatoTime As String = Day.ToString("yyyy_MM_dd") & "_14_05_07"

    ''' <summary>
    ''' Button6 checks the unsent rows, Form21 confirms and one box ends the send, and a slip is
    ''' printed for each order.
    ''' </summary>
    <Fact>
    Public Sub SendingTwoOrdersLandsThemOnTheLabMarksThemSentAndPrintsTheSlips()
        Kept(Sub()
                 Dim n = CInt(File.ReadAllText(Lab("customer/orderno1.csv")))
                 Dim pdfs = PrintedPdfs()
                 Forms.Dialog9.CheckBox15.Checked = True
                 ' For this test rd1 is on and rd3 off, in place of Kept's defaults.
                 calbevo.My.MySettings.Default.d11rd1 = True : calbevo.My.MySettings.Default.d11rd3 = False
                 InDialog11(Sub(d)
                                Dim rows = d.ListView1.Items.Cast(Of ListViewItem)()
                                ' One colour for each of the five order.log entries Lay writes.
                                Assert.Equal({Color.LightSkyBlue, Color.LightGray, Color.LightPink, Color.Yellow, Color.Yellow}, rows.Select(Function(r) r.BackColor))
                                d.Button6.PerformClick()
                                ' Button6 checks the last three rows and leaves the first two
                                ' unchecked.
                                Assert.Equal({False, False, True, True, True}, rows.Select(Function(r) r.Checked))
                                Ui.OnDialog(Of Form21)(Sub(f) f.OK_Button.PerformClick())
                                Ui.Answer(DialogResult.OK)
                                d.Button1.PerformClick()
                                Assert.All(rows.Skip(2), Sub(r) Assert.Equal("送信済", r.SubItems(3).Text))
                            End Sub)
                 Assert.Equal("現像所への転送作業完了。", Ui.Seen.Single())
                 Assert.Empty(Ui.Unexpected)
                 ' Two numbers are used: Sato's two sizes share n + 1 and Yamada gets n + 2.
                 Assert.Equal((n + 2).ToString(), File.ReadAllText(Lab("customer/orderno1.csv")))
                 Dim names = Directory.GetFiles(Lab("T1234pw5678")).Select(Function(p) IO.Path.GetFileName(p))
                 For Each f In {SatoTime & "_START.TXT", SatoTime & "_2L_光沢_c.jpg", SatoTime & "_L_光沢_d.jpg", SatoTime & "_佐藤.csv", SatoTime & ".txt", SatoTime & "_END2.TXT",
                                YamadaTime & "_START.TXT", YamadaTime & "_六切_光沢_a.jpg", YamadaTime & "_山田.csv", YamadaTime & ".txt", YamadaTime & "_END2.TXT"}
                     Assert.Contains(f, names)
                 Next
                 Using shrunk As New Bitmap(Lab("T1234pw5678/" & YamadaTime & "_六切_光沢_a.jpg"))
                     ' Yamada's photo was laid down at 2600 × 2500. The lab copy's height is 203 /
                     ' 25.4 × 300 = 2397.6, which CInt rounds to 2398.
                     Assert.Equal(CInt(203 / 25.4 * 300), shrunk.Height)
                 End Using
                 ' Yamada's list row now carries n + 2 where Lay wrote 未確定.
                 Assert.Contains(n + 2 & ",山田,写真,1", File.ReadAllText(Lab("T1234pw5678/" & YamadaTime & "_山田.csv"), Sjis))
                 Dim labLog = File.ReadAllText(Lab("logs/orderlog_T1234.csv"), Sjis)
                 Assert.Contains("未処理," & (n + 1).ToString("0000") & "," & SatoTime & "_佐藤,2,P,001:L/光沢,", labLog)
                 Assert.Contains("未処理," & (n + 2).ToString("0000") & "," & YamadaTime & "_山田,1,P,005:六切/光沢,", labLog)
                 Dim orders = File.ReadAllText("c:\FLINK_DATA\order.log", Sjis)
                 Assert.Contains(n + 1 & ",佐藤,001:L/光沢,送信済,", orders)
                 Assert.Contains(n + 2 & ",山田,005:六切/光沢,送信済,", orders)
                 ' The local slip, laid down with 注文番号：未確定, now holds the number.
                 Assert.Contains("注文番号：" & (n + 2).ToString("0000"), File.ReadAllText("c:\FLINK_DATA\log\" & YamadaTime & "_山田.txt", Sjis))
                 Assert.True(NewPdfs(pdfs, 2) >= 2)
             End Sub)
    End Sub

    ''' <summary>
    ''' With CheckBox18 on, each order shows a Form28 preview. In the first preview
    ''' ToolStripStatusLabel2 is clicked before Button1, so only that order is sent.
    ''' </summary>
    <Fact>
    Public Sub ThePreviewPrintsOnItsButtonAndStoppingKeepsWhatWasSent()
        Kept(Sub()
                 Dim n = CInt(File.ReadAllText(Lab("customer/orderno1.csv")))
                 Dim pdfs = PrintedPdfs()
                 Forms.Dialog9.CheckBox18.Checked = True
                 Dim slip As String = Nothing
                 InDialog11(Sub(d)
                                Ui.OnDialog(Of Form28)(Sub(p)
                                                           slip = p.RichTextBox1.Text
                                                           d.ToolStripStatusLabel2.PerformClick()
                                                           p.Button1.PerformClick()
                                                       End Sub)
                                d.Button1.PerformClick()
                            End Sub)
                 Assert.Empty(Ui.Unexpected)
                 Assert.Contains("注文番号：" & (n + 1).ToString("0000"), slip)
                 Dim orders = File.ReadAllText("c:\FLINK_DATA\order.log", Sjis)
                 Assert.Contains(n + 1 & ",佐藤,003:2L/光沢,送信済,", orders)
                 ' Sato's L entry keeps 未確定 and 未送信.
                 Assert.Contains("未確定,佐藤,001:L/光沢,未送信,", orders)
                 Assert.True(NewPdfs(pdfs, 1) >= 1)
             End Sub)
    End Sub

    <Fact>
    Public Sub AFilteredDeleteRemovesTheOrdersForGoodAndTheOtherButtonsKeepTheirSettings()
        Kept(Sub()
                 Dim s = calbevo.My.MySettings.Default
                 Dim slip As String = Nothing
                 InDialog11(Sub(d)
                                ' Selecting the first row and clicking Button4 opens Form19 with
                                ' that order's slip text, which starts with 発注書 as Lay wrote it.
                                d.ListView1.Items(0).Selected = True
                                Ui.OnDialog(Of Form19)(Sub(f)
                                                           slip = f.RichTextBox1.Text
                                                           f.Button1.PerformClick()
                                                       End Sub)
                                d.Button4.PerformClick()
                                Ui.OnDialog(Of Dialog12)(Sub(c) c.Cancel_Button.PerformClick())
                                ' The connection settings menu opens Dialog12, which is cancelled.
                                d.接続設定ToolStripMenuItem.PerformClick()
                                ' Button9's filter leaves two rows.
                                d.Button9.PerformClick()
                                Assert.Equal(2, d.ListView1.Items.Count)
                                d.Button6.PerformClick()
                                ' Button6 then Button2 mark every shown row 削除済.
                                d.Button2.PerformClick()
                                Assert.All(d.ListView1.Items.Cast(Of ListViewItem)(), Sub(r) Assert.Equal("削除済", r.SubItems(3).Text))
                                ' Changed while the dialog is open. After it closes, D11N1 is
                                ' expected to be 7 and d11rd2 on.
                                d.NumericUpDown1.Value = 7
                                d.RadioButton2.Checked = True
                            End Sub)
                 Assert.Empty(Ui.Unexpected)
                 Assert.StartsWith("発注書", slip)
                 ' Sato's order.log lines, the folder of Sato's L order and Sato's slip are gone,
                 ' while Yamada's entries remain.
                 Assert.DoesNotContain("佐藤", File.ReadAllText("c:\FLINK_DATA\order.log", Sjis))
                 Assert.Contains("山田", File.ReadAllText("c:\FLINK_DATA\order.log", Sjis))
                 Assert.False(Directory.Exists("c:\FLINK_DATA\" & SatoTime & "_佐藤---L_光沢"))
                 Assert.False(File.Exists("c:\FLINK_DATA\log\" & SatoTime & "_佐藤.txt"))
                 Assert.Equal(7, s.D11N1)
                 Assert.True(s.d11rd2)
             End Sub)
    End Sub

    <Fact>
    Public Sub AClosedServerAMissingFolderAndARefusedUploadStopTheSend()
        Kept(Sub()
                 ' Kept as text so the counter file can be compared unchanged after the
                 ' server-closed stop.
                 Dim n = File.ReadAllText(Lab("customer/orderno1.csv"))
                 File.WriteAllText(Lab("logs/orderlog_T1234on.ini"), "on" & vbCrLf)
                 Directory.Delete("c:\FLINK_DATA\" & YamadaTime & "_山田---六切_光沢", True)
                 InDialog11(Sub(d)
                                Ui.Answer(DialogResult.OK)
                                d.Button1.PerformClick()
                                Assert.Equal(n, File.ReadAllText(Lab("customer/orderno1.csv")))
                                ' Rewritten while the dialog is open, so the next send gets past
                                ' the server check.
                                File.WriteAllText(Lab("logs/orderlog_T1234on.ini"), "off" & vbCrLf)
                                d.Button5.PerformClick()
                                d.ListView1.Items(2).Checked = True
                                Ui.OnDialog(Of Form21)(Sub(f) f.OK_Button.PerformClick())
                                Ui.Answer(DialogResult.OK)
                                Ui.Answer(DialogResult.OK)
                                d.Button1.PerformClick()
                                Assert.Equal("エラー", d.ListView1.Items(2).SubItems(3).Text)
                                ' Renaming the lab folder makes the next upload fail with 550.
                                ' KeepFiles undoes the rename afterwards.
                                Directory.Move(Lab("T1234pw5678"), Lab("T1234pw5678.x"))
                                d.ListView1.Items(4).Checked = True
                                Ui.Answer(DialogResult.OK)
                                Ui.Answer(DialogResult.OK)
                                d.Button1.PerformClick()
                                Assert.Equal("エラー", d.ListView1.Items(4).SubItems(3).Text)
                                ' A failed row turns red.
                                Assert.Equal(Color.Red, d.ListView1.Items(4).BackColor)
                            End Sub)
                 Assert.Empty(Ui.Unexpected)
                 ' Seen holds the five box texts in the order they opened.
                 Assert.Equal("現在サーバーは一時閉鎖中です。", Ui.Seen(0))
                 Assert.Equal("山田　は存在しません。", Ui.Seen(1))
                 Assert.Equal("転送できるものがありません。", Ui.Seen(2))
                 Assert.Contains("550", Ui.Seen(3))
                 Assert.StartsWith("インターネット回線接続エラーが起こりました転送作業を中断します。", Ui.Seen(4))
             End Sub)
    End Sub

    <Fact>
    Public Sub WithNoDataFolderSetTheOrdersInTheDefaultFolderAreListed()
        Kept(Sub()
                 ' An extra order.log entry at 10:00 of the day (36000 s), whose folder x---L_光沢
                 ' is not laid out.
                 File.AppendAllText("c:\FLINK_DATA\order.log", "未確定,木村,001:L/光沢,未送信," & Day.AddSeconds(36000) & ",,x---L_光沢,2,1,P" & vbCrLf, Sjis)
                 Dim folder = d9t5
                 ' d9t5 is emptied for the dialog, and Finally puts it back even when the
                 ' assertion fails.
                 d9t5 = ""
                 Try
                     InDialog11(Sub(d) Assert.Contains(d.ListView1.Items.Cast(Of ListViewItem)(), Function(r) r.SubItems(1).Text = "木村"))
                 Finally
                     d9t5 = folder
                 End Try
                 Assert.Empty(Ui.Unexpected)
             End Sub)
    End Sub

    ' Opens Dialog11 as a user does (top screen 管理画面, Form2 注文履歴確認), runs body in it and
    ' closes it with とじる unless 中止 closed it.
    Private Shared Sub InDialog11(body As Action(Of Dialog11))
        Dim failure As Exception = Nothing
        ' Form2's Button6 opens Dialog11 modally, so it runs through BeginInvoke outside the Tick.
        ' Form2 is closed once Dialog11 returns.
        Ui.OnDialog(Of Form2)(Sub(f) f.BeginInvoke(Sub()
                                                       f.Button6.PerformClick()
                                                       f.Close()
                                                   End Sub))
        Ui.OnDialog(Of Dialog11)(Sub(d) d.BeginInvoke(Sub()
                                                          Try
                                                              body(d)
                                                          Catch ex As Exception
                                                              failure = ex
                                                          End Try
                                                          ' 中止 leaves a DialogResult set; otherwise OK closes
                                                          ' the dialog.
                                                          If d.DialogResult = DialogResult.None Then d.OK_Button.PerformClick()
                                                      End Sub))
        ' Button5 on the top screen opens Form2 and returns once it has closed.
        Program.Start().Button5.PerformClick()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ' Orders as a reception leaves them in c:\FLINK_DATA: order.log (Shift_JIS, oldest first), per
    ' order a folder <time>_<customer>---<size> with its photos in DCIM, and under log\ its order
    ' list (<time>_<customer>_order2.log) and slip (<time>_<customer>.txt), both saying 未確定.
    ' 佐藤 (F-Link-Neo, two sizes) and 山田 (outsourced 六切, one large photo) are unsent; 鈴木 is
    ' in-house, 花子 a folder send from long ago, both placed before 10:00.
    Private Shared Sub Lay()
        ' 09:30:00 is Day.AddSeconds(34200) in the entries below.
        Dim suzukiTime = Day.ToString("yyyy_MM_dd") & "_09_30_00"
        Dim hanakoTime = "2024_04_01_09_05_07"
        ' Sato has two entries, one for each size, sharing one timestamp.
        Dim lines = {"未確定,佐藤,003:2L/光沢,未送信," & Day.AddSeconds(50707) & ",," & SatoTime & "_佐藤---2L_光沢,2,3,P",
                     "未確定,佐藤,001:L/光沢,未送信," & Day.AddSeconds(50707) & ",," & SatoTime & "_佐藤---L_光沢,2,1,P",
                     "未確定,山田,005:六切/光沢,未送信," & Day.AddSeconds(54620) & ",," & YamadaTime & "_山田---六切_光沢,1,5,P",
                     "未確定,鈴木,001:L/光沢,保存中," & Day.AddSeconds(34200) & ",," & suzukiTime & "_鈴木---L_光沢,1,1,P",
                     "12,FolderAll_花子,001:L/光沢 ,送信済,2024/04/01 9:05:07,," & hanakoTime & "_FA_花子----FA_花子,3,1,P"}
        Directory.CreateDirectory("c:\FLINK_DATA\log")
        ' The file is removed for each test, and KeepFiles puts it back afterwards if it existed.
        File.Delete("c:\FLINK_DATA\orderkanri.csv")
        File.WriteAllText("c:\FLINK_DATA\order.log", String.Join(vbCrLf, lines) & vbCrLf, Sjis)
        ' In each entry the part before the backslash is the order folder and the part after it is
        ' the photo's file name.
        For Each p In {SatoTime & "_佐藤---2L_光沢\c", SatoTime & "_佐藤---L_光沢\d", YamadaTime & "_山田---六切_光沢\a", suzukiTime & "_鈴木---L_光沢\e", hanakoTime & "_FA_花子----FA_花子\f"}
            Dim dcim = "c:\FLINK_DATA\" & p.Split("\"c)(0) & "\DCIM"
            Directory.CreateDirectory(dcim)
            ' Only photo a, Yamada's, is large at 2600 × 2500, for the shrink check. The others
            ' are 40 × 30.
            Using b As New Bitmap(If(p.EndsWith("a"), 2600, 40), If(p.EndsWith("a"), 2500, 30))
                b.Save(dcim & "\" & p.Split("\"c)(1) & ".jpg", Imaging.ImageFormat.Jpeg)
            End Using
        Next
        For Each o In {SatoTime & "_佐藤", YamadaTime & "_山田", suzukiTime & "_鈴木", hanakoTime & "_FA_花子"}
            ' The timestamp is 19 characters plus an underscore, so Substring(20) leaves the
            ' customer: 佐藤, or FA_花子 for the folder send.
            Dim who = o.Substring(20)
            File.WriteAllText("c:\FLINK_DATA\log\" & o & "_order2.log", "未確定," & who & ",写真,1" & vbCrLf, Sjis)
            File.WriteAllText("c:\FLINK_DATA\log\" & o & ".txt", "発注書" & vbCrLf & "注文番号：未確定" & vbCrLf & "お客様：" & who & " 様" & vbCrLf & "∴", Sjis)
        Next
    End Sub

    Private Shared Sub Kept(body As Action)
        Ui.Run(Sub()
                   Program.Start()
                   Dim s = calbevo.My.MySettings.Default
                   ' An Object array holds the Booleans, numbers and strings in one place, and
                   ' Finally assigns them back.
                   Dim saved As Object() = {s.D11N1, s.d11rd1, s.d11rd2, s.d11rd3, Forms.Dialog9.CheckBox15.Checked, Forms.Dialog9.CheckBox18.Checked, s.d12ch1, s.pprintername, Forms.Dialog12.TextBox1.Text, Forms.Dialog12.TextBox2.Text}
                   ' Defaults for every test in this class; single tests override them before
                   ' opening the dialog.
                   s.d11rd1 = False : s.d11rd2 = False : s.d11rd3 = True : s.d12ch1 = True : s.pprintername = "PDF"
                   ' The lab folder the tests read is named by these two values joined together.
                   Forms.Dialog12.TextBox1.Text = "T1234" : Forms.Dialog12.TextBox2.Text = "pw5678"
                   Try
                       ' Lay runs inside KeepFiles, so the files it lays down are undone along
                       ' with the test's own changes.
                       KeepFiles(Sub()
                                     Lay()
                                     body()
                                 End Sub)
                   Finally
                       ' Save writes the restored settings back.
                       s.D11N1 = saved(0) : s.d11rd1 = saved(1) : s.d11rd2 = saved(2) : s.d11rd3 = saved(3) : s.d12ch1 = saved(6) : s.pprintername = saved(7) : s.Save()
                       Forms.Dialog9.CheckBox15.Checked = saved(4) : Forms.Dialog9.CheckBox18.Checked = saved(5)
                       Forms.Dialog12.TextBox1.Text = saved(8) : Forms.Dialog12.TextBox2.Text = saved(9)
                   End Try
               End Sub)
    End Sub
End Class
