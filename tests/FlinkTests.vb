' F-Link sending from Dialog20 (opened by the top screen's F-Link-Neo button): the bulk folder
' send with its slip print, the file-selection send, the security login and the
' send's error paths (no ID, server closed, no photos, refused upload).
Public Class FlinkTests

    ''' <summary>
    ''' Three photos go out in one bulk send at two prints each. Ui gives each modal window to the
    ''' next queued handler, so the handlers must be queued before any click and in the order their
    ''' windows open: Dialog10, Dialog18, then three message boxes.
    ''' </summary>
    <Fact>
    Public Sub BulkSendUploadsTheFolderPrintsTheSlipAndLogsTheOrder()
        Kept(Sub()
                 ' Photos(3, True) leaves p1 and p2 in the folder and puts p3 in its sub folder,
                 ' so the count of three checked below holds only when the sub folder is taken in.
                 Dim dir = Photos(3, True)
                 ' The expected order number is one past the counter file's value before the send.
                 ' The check after the send expects the counter to move by exactly one.
                 Dim no = CInt(File.ReadAllText(Lab("customer/orderno1.csv"))) + 1
                 Dim pdfs = PrintedPdfs()
                 ' CheckBox15 on makes the send print the slip. With pprintername set to PDF, the
                 ' printed slip appears as a new file that NewPdfs waits for.
                 Forms.Dialog9.CheckBox15.Checked = True
                 calbevo.My.MySettings.Default.pprintername = "PDF"
                 InDialog20(Sub(d)
                                ' Controls(name) finds the button by its Name inside Dialog10's
                                ' last panel. The call throws if no such button exists.
                                Ui.OnDialog(Of Dialog10)(Sub(z) CType(z.Controls.OfType(Of Panel)().Last().Controls("0001"), Button).PerformClick())
                                Ui.OnDialog(Of Dialog18)(Sub(m)
                                                             ' The memo is entered with a line break. The list
                                                             ' file checked below holds it as 連絡事項：急ぎ, without
                                                             ' the break.
                                                             m.RichTextBox1.Text = "連絡事項：" & vbCrLf & "急ぎ"
                                                             m.OK_Button.PerformClick()
                                                         End Sub)
                                ' Seen keeps every message box text in the order the boxes opened,
                                ' so Seen(0) and Seen(1) below are the texts of the first two of
                                ' these three boxes.
                                Ui.Answer(DialogResult.OK)
                                Ui.Answer(DialogResult.OK)
                                Ui.Answer(DialogResult.Yes)
                                d.Button5.PerformClick()
                                d.Button3.PerformClick()
                                d.TextBox2.Text = "山田 様"
                                d.NumericUpDown1.Value = 2
                                ' The handler is non-public, so it is called through reflection
                                ' with the dialog as sender and no event args.
                                d.GetType().GetMethod("RichTextBox1_MouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d, {d, Nothing})
                                d.TextBox1.Text = dir
                                ' Takes the sub folder in, so all three photos count.
                                d.CheckBox1.Checked = True
                                d.Button2.PerformClick()
                                ' After a finished send Button7 reads 終了, and InDialog20 still
                                ' clicks it to close the dialog.
                                Assert.Equal("終了", d.Button7.Text)
                            End Sub)
                 Assert.Empty(Ui.Unexpected)
                 ' Three photos at two prints each gives 3 × 2 = 6 prints in all.
                 Assert.Contains("画像コマ数＝3個 各2枚 総枚数＝6枚", Ui.Seen(0))
                 Assert.Equal("現像所へ送信完了", Ui.Seen(1))
                 Assert.Equal(no.ToString(), File.ReadAllText(Lab("customer/orderno1.csv")))
                 Dim names = Directory.GetFiles(Lab("T1234pw5678")).Select(Function(p) IO.Path.GetFileName(p)).ToList()
                 ' Every lab file of the send starts with the same timestamp prefix, taken from
                 ' the single _START.TXT. Single fails if the folder holds none or more than one.
                 Dim ts = names.Single(Function(n) n.EndsWith("_START.TXT")).Replace("_START.TXT", "")
                 For Each n In {"_2L_光沢_p1.jpg", "_2L_光沢_p2.jpg", "_2L_光沢_p3.jpg", "_FA_山田_様.csv", ".txt", "_END2.TXT"}
                     Assert.Contains(ts & n, names)
                 Next
                 ' The customer's space becomes an underscore here, in the photo names and in the
                 ' order.log entry.
                 Dim list = File.ReadAllText(Lab("T1234pw5678/" & ts & "_FA_山田_様.csv"), Sjis)
                 Assert.Contains("連絡事項：急ぎ", list)
                 Assert.Contains(no & ",p3.jpg,2L,光沢,2,,メモ：,3,P,3", list)
                 Assert.Contains(no & ",FolderAll_山田_様,003:2L/光沢 ,送信済,", File.ReadAllText("c:\FLINK_DATA\order.log", Sjis))
                 ' In this bulk send the lab log pads the order number to seven digits, while the
                 ' file-selection test expects four.
                 Assert.Contains("未処理," & no.ToString("0000000") & "," & ts & "_FA_山田_様,3,P,003:2L/光沢,", File.ReadAllText(Lab("logs/orderlog_T1234.csv"), Sjis))
                 ' The slip text in Form3 carries the same zero-padded order number.
                 Assert.Contains("注文番号：" & no.ToString("0000000"), Forms.Form3.RichTextBox15.Text)
                 ' NewPdfs waits up to 20 seconds for at least one new file in the printer's PDF
                 ' folder.
                 Assert.True(NewPdfs(pdfs, 1) >= 1)
             End Sub)
    End Sub

    ''' <summary>
    ''' Dialog5_A takes in the folder's two photos, and Button6 brings back the hidden order screen
    ''' Form1 with them. Form1's Button33 then goes through Form9 and Dialog4_2 to the send, with no
    ''' message box along the way.
    ''' </summary>
    <Fact>
    Public Sub FileSelectionLoadsThePhotosInFLinkModeAndTheOrderIsSentAtOnce()
        Kept(Sub()
                 Dim dir = Photos(2, False)
                 Dim no = CInt(File.ReadAllText(Lab("customer/orderno1.csv"))) + 1
                 ' Dialog20's window state is read inside the body while the dialog is still open,
                 ' and checked once InDialog20 returns.
                 Dim state As FormWindowState
                 ' The order screen of an earlier order, hidden.
                 Forms.Form1.Show()
                 ' The screen is left hidden. The checks below expect Button6 to make it visible
                 ' and enabled again, and the send to hide it afterwards.
                 Forms.Form1.Hide()
                 InDialog20(Sub(d)
                                Ui.OnDialog(Of Dialog5_A)(Sub(a)
                                                              a.NumericUpDown1.Value = 1
                                                              ' tsuika is non-public, so it is invoked through
                                                              ' reflection with the folder path.
                                                              a.GetType().GetMethod("tsuika", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(a, {dir})
                                                              a.OK_Button.PerformClick()
                                                          End Sub)
                                d.TextBox2.Text = "佐藤 様"
                                d.Button6.PerformClick()
                                ' Both mode1 and mode2 are expected to be 2 once Button6 has
                                ' loaded the photos.
                                Assert.Equal(2, mode1)
                                Assert.Equal(2, mode2)
                                Assert.True(Forms.Form1.Visible)
                                Assert.True(Forms.Form1.Enabled)
                                ' Form1 shows the first photo and iname(1) holds the second, so
                                ' both files of the folder were taken in.
                                Assert.Equal("p1.jpg", Forms.Form1.Label1.Text)
                                Assert.Equal("p2.jpg", iname(1))
                                ' 注文確認 → OK: Dialog11 sends it at once (発注書印刷 off).
                                Forms.Form1.TextBox2.Text = "3"
                                ' This Kept does not restore CheckBox15, so the test turns it back
                                ' on after the dialog closes.
                                Forms.Dialog9.CheckBox15.Checked = False
                                Ui.OnDialog(Of Form9)(Sub(f) f.OK_Button.PerformClick())
                                Ui.OnDialog(Of Dialog4_2)(Sub(k) k.OK_Button.PerformClick())
                                Forms.Form1.Button33.PerformClick()
                                state = d.WindowState
                            End Sub)
                 Forms.Dialog9.CheckBox15.Checked = True
                 Assert.Empty(Ui.Unexpected)
                 ' No message box opened at all, not even one announcing completion.
                 Assert.Empty(Ui.Seen)
                 Assert.Equal(FormWindowState.Normal, state)
                 Assert.False(Forms.Form1.Visible)
                 Dim names = Directory.GetFiles(Lab("T1234pw5678")).Select(Function(p) IO.Path.GetFileName(p)).ToList()
                 Dim ts = names.Single(Function(n) n.EndsWith("_START.TXT")).Replace("_START.TXT", "")
                 For Each n In {"_L_光沢_p1.jpg", "_L_光沢_p2.jpg", "_佐藤_様.csv", ".txt", "_END2.TXT"}
                     Assert.Contains(ts & n, names)
                 Next
                 Assert.Contains(no & ",p2.jpg,L,光沢,3,False,メモ：,1,P,2", File.ReadAllText(Lab("T1234pw5678/" & ts & "_佐藤_様.csv"), Sjis))
                 Dim orders = File.ReadAllText("c:\FLINK_DATA\order.log", Sjis)
                 Assert.Contains(no & ",佐藤_様,001:L/光沢,送信済,", orders)
                 ' order.log also records the order's folder name, built from the lab timestamp,
                 ' the customer and the size.
                 Assert.Contains(",," & ts & "_佐藤_様---L_光沢,2,1,P", orders)
                 ' Here the lab log pads the number to four digits.
                 Assert.Contains("未処理," & no.ToString("0000") & "," & ts & "_佐藤_様,2,P,001:L/光沢,", File.ReadAllText(Lab("logs/orderlog_T1234.csv"), Sjis))
             End Sub)
    End Sub

    ''' <summary>
    ''' With CheckBox16 on, the F-Link-Neo button first opens Dialog31. A wrong password gives one
    ''' error box and a cancelled retry keeps Dialog20 shut, while the matching pair opens it.
    ''' </summary>
    <Fact>
    Public Sub SecurityLoginLetsOnlyAUsersIdAndPasswordThroughAndTheAdminMenuAndStopReturn()
        Kept(Sub()
                 Dim d12 = Forms.Dialog12
                 Program.Start()
                 Forms.Dialog9.CheckBox16.Checked = True
                 ' The user the login is expected to accept: ID in TextBox10, password in
                 ' TextBox11, name in TName2.
                 d12.TextBox10.Text = "T5678" : d12.TextBox11.Text = "pw0000" : d12.TName2.Text = "鈴木"
                 Ui.OnDialog(Of Dialog31)(Sub(d)
                                              Assert.Equal("サンプル写真店", d.TextBox2.Text)
                                              d.TextBox1.Text = "T5678" : d.TextBox3.Text = "pw5678"
                                              ' OK goes through BeginInvoke because it opens the
                                              ' error box, and the harness timer answers that box
                                              ' only after this handler's Tick has returned.
                                              d.BeginInvoke(Sub() d.OK_Button.PerformClick())
                                          End Sub)
                 ' Answers the error box. Dialog31 then opens again and the next handler cancels
                 ' it.
                 Ui.Answer(DialogResult.OK)
                 Ui.OnDialog(Of Dialog31)(Sub(d) d.Cancel_Button.PerformClick())
                 Program.Start().Button2.PerformClick()
                 Assert.Equal("IDまたはパスワードが違います。", Ui.Seen.Single())
                 ' wwttaa is expected to stay 0 after the failed login.
                 Assert.Equal(0, wwttaa)
                 Assert.False(Forms.Dialog20.Visible)
                 Dim label As String = Nothing
                 Ui.OnDialog(Of Dialog31)(Sub(d)
                                              d.TextBox1.Text = "T5678" : d.TextBox3.Text = "pw0000"
                                              d.OK_Button.PerformClick()
                                          End Sub)
                 InDialog20(Sub(d)
                                label = d.Label7.Text
                                ' The Form2 that 管理画面 opens is closed through its Button2, after
                                ' which Dialog20's Button2 is expected to be disabled.
                                Ui.OnDialog(Of Form2)(Sub(m) m.Button2.PerformClick())
                                d.管理画面ToolStripMenuItem.PerformClick()
                                Assert.False(d.Button2.Enabled)
                            End Sub)
                 ' The top screen is back to normal size once Dialog20 has closed.
                 Assert.Equal(FormWindowState.Normal, Program.Start().WindowState)
                 ' Label7 shows the TName2 name and the ID from the accepted login.
                 Assert.Equal("ユーザー：鈴木 ＩＤ：T5678", label)
                 ' tempoPASS takes the password that matched, and Kept puts the earlier value back
                 ' afterwards.
                 Assert.Equal("pw0000", tempoPASS)
                 ' An accepted login leaves RadioButton2 checked on Dialog12, and Kept sets
                 ' RadioButton1 back.
                 Assert.True(d12.RadioButton2.Checked)
                 Assert.Empty(Ui.Unexpected)
             End Sub)
    End Sub

    ''' <summary>
    ''' Four stops in turn, each run in its own InDialog20 call: an empty tempoID, the server-closed
    ''' flag file, a folder with no photo at top level, and a lab folder that is gone.
    ''' </summary>
    <Fact>
    Public Sub NoIdAClosedServerAnEmptyFolderAndARefusedUploadStopTheSend()
        Kept(Sub()
                 ' The one photo lands in the sub folder, which matters for the third case.
                 Dim dir = Photos(1, True)
                 Dim id = tempoID
                 ' With tempoID empty the send raises a box, answered OK, and opens Dialog12,
                 ' which is cancelled. The dialog stays open afterwards.
                 tempoID = ""
                 InDialog20(Sub(d)
                                Ui.Answer(DialogResult.OK)
                                Ui.OnDialog(Of Dialog12)(Sub(m) m.Cancel_Button.PerformClick())
                                d.Button5.PerformClick()
                                d.TextBox1.Text = dir
                                d.Button2.PerformClick()
                                Assert.True(d.Visible)
                            End Sub)
                 Assert.Equal("接続設定ファイルエラー", Ui.Seen.Last())
                 tempoID = id
                 ' A flag file holding on makes the send stop with the server-closed message. It
                 ' is deleted again before the next case.
                 File.WriteAllText(Lab("logs/orderlog_T1234on.ini"), "on" & vbCrLf)
                 InDialog20(Sub(d) Send(d, dir))
                 Assert.Equal("現在サーバーは一時閉鎖中です。", Ui.Seen.Last())
                 File.Delete(Lab("logs/orderlog_T1234on.ini"))
                 ' With subfolders off and the only photo in sub, no image is found.
                 InDialog20(Sub(d) Send(d, dir, False))
                 Assert.StartsWith("有効な画像ファイルが見つかりませんでした。", Ui.Seen.Last())
                 ' With the lab folder renamed, the upload is refused with a 550 reply. KeepFiles
                 ' deletes the renamed folder and rebuilds the original with its files afterwards.
                 Directory.Move(Lab("T1234pw5678"), Lab("T1234pw5678.x"))
                 Dim log As String = Nothing
                 ' Send returns RichTextBox2's transfer log, read after the attempt.
                 InDialog20(Sub(d) log = Send(d, dir))
                 Assert.Contains("エラー", log)
                 Assert.Contains("550", log)
                 Assert.DoesNotContain("送信完了", log)
                 Assert.Empty(Ui.Unexpected)
             End Sub)
    End Sub

    <Fact>
    Public Sub AnEmptyCountAStopAndAMissingServerListEndTheSendUnlogged()
        Kept(Sub()
                 Dim dir = Photos(2, False)
                 ' Reads order.log, or an empty string while the file does not exist, so the final
                 ' comparison works either way.
                 Dim log = Function() If(File.Exists("c:\FLINK_DATA\order.log"), File.ReadAllText("c:\FLINK_DATA\order.log", Sjis), "")
                 Dim orders = log()
                 InDialog20(Sub(d)
                                d.Button5.PerformClick()
                                d.TextBox1.Text = dir
                                d.TextBox3.Text = "20000"
                                ' TextBox3 feeds NumericUpDown1, which holds at most 10000, so
                                ' 20000 becomes 10000.
                                Assert.Equal(10000D, d.NumericUpDown1.Value)
                                ' An empty count makes the send stop with the zero-count box,
                                ' answered OK below.
                                d.TextBox3.Text = ""
                                Ui.Answer(DialogResult.OK)
                                d.Button2.PerformClick()
                                ' Left at one, since the later sends in this test do not set the
                                ' count.
                                d.TextBox3.Text = "1"
                            End Sub)
                 Assert.Equal("枚数０枚は転送できません。", Ui.Seen.Last())
                 ' 中止 pressed while the confirmation is up: the upload stops before the first photo.
                 InDialog20(Sub(d)
                                ' OnDialog(Of Form) takes whichever modal window comes next, here
                                ' the confirmation box. Dialog20's DialogResult is set to Cancel
                                ' before the box is answered OK.
                                Ui.OnDialog(Of Form)(Sub(box)
                                                         d.DialogResult = DialogResult.Cancel
                                                         box.DialogResult = DialogResult.OK
                                                     End Sub)
                                d.Button5.PerformClick()
                                d.TextBox1.Text = dir
                                d.Button2.PerformClick()
                            End Sub)
                 Dim names = Directory.GetFiles(Lab("T1234pw5678")).Select(Function(p) IO.Path.GetFileName(p)).ToList()
                 ' Only the start marker reached the lab, with no photo and no end marker.
                 Assert.Single(names, Function(n) n.EndsWith("_START.TXT"))
                 Assert.DoesNotContain(names, Function(n) n.EndsWith("_END2.TXT") Or n.EndsWith(".jpg"))
                 ' The lab's listing CGI cannot write its list, so there is none to check the upload.
                 Directory.CreateDirectory(Lab("output.csv"))
                 InDialog20(Sub(d)
                                ' Three boxes are answered OK up to the connection error.
                                Ui.Answer(DialogResult.OK)
                                Ui.Answer(DialogResult.OK)
                                Ui.Answer(DialogResult.OK)
                                d.Button5.PerformClick()
                                d.TextBox1.Text = dir
                                d.Button2.PerformClick()
                            End Sub)
                 Assert.Equal("インターネット回線接続エラーが起こりました転送作業を中断します。", Ui.Seen.Last())
                 Assert.Equal(orders, log())
                 Assert.Empty(Ui.Unexpected)
             End Sub)
    End Sub

    ' Bulk mode, the folder, 転送開始 (its message box answered OK); returns the transfer log.
    Private Shared Function Send(d As Dialog20, dir As String, Optional subfolders As Boolean = True) As String
        Ui.Answer(DialogResult.OK)
        d.Button5.PerformClick()
        d.TextBox1.Text = dir
        ' Subfolders default to on, so a photo placed only in sub is found.
        d.CheckBox1.Checked = subfolders
        d.Button2.PerformClick()
        Return d.RichTextBox2.Text
    End Function

    ' Opens Dialog20 from the top screen's F-Link-Neo button, runs body in it, then 中止.
    Private Shared Sub InDialog20(body As Action(Of Dialog20))
        Dim failure As Exception = Nothing
        ' The body runs through BeginInvoke after the handler's Tick has returned, so any modal
        ' window it opens is answered by later ticks.
        Ui.OnDialog(Of Dialog20)(Sub(d) d.BeginInvoke(Sub()
                                                          Try
                                                              body(d)
                                                          Catch ex As Exception
                                                              ' The exception is caught so Button7 still closes
                                                              ' the dialog and Button2's click can return. It is
                                                              ' thrown again after that.
                                                              failure = ex
                                                          End Try
                                                          d.Button7.PerformClick()
                                                      End Sub))
        ' Button2 opens Dialog20 modally and returns only once the dialog has closed.
        Program.Start().Button2.PerformClick()
        ' The wrapper keeps the body's message and carries the original as its inner exception.
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ' n small photos p1.jpg.. in a new folder, the last one in its subfolder when inSub.
    Private Shared Function Photos(n As Integer, inSub As Boolean) As String
        ' A GUID-named folder under the current directory, new for each call.
        Dim dir = IO.Path.GetFullPath("photos" & Guid.NewGuid().ToString("N"))
        ' sub is created on every call, and stays empty when inSub is False.
        Directory.CreateDirectory(IO.Path.Combine(dir, "sub"))
        For i = 1 To n
            Using b As New Bitmap(40, 30)
                ' With inSub the last photo goes to sub: n = 3 puts p1 and p2 in the folder and p3
                ' in sub.
                b.Save(IO.Path.Combine(If(inSub And i = n, IO.Path.Combine(dir, "sub"), dir), "p" & i & ".jpg"), Imaging.ImageFormat.Jpeg)
            End Using
        Next
        Return dir
    End Function

    ' Runs body on the UI thread with the lab's files, the shop's files and the settings and
    ' globals the sends change put back afterwards.
    Private Shared Sub Kept(body As Action)
        Ui.Run(Sub()
                   Program.Start()
                   Dim s = calbevo.My.MySettings.Default
                   Dim d12 = Forms.Dialog12
                   ' userIndex is kept as text to fit the String array, and CInt turns it back on
                   ' restore.
                   Dim user = {s.misecode1, s.ftppass1, s.userName0, s.userIndex.ToString(), tempoID, tempoPASS, usernameA, d12.TextBox1.Text, d12.TextBox2.Text, d12.TUserName.Text}
                   Try
                       KeepFiles(body)
                   Finally
                       ' Save writes the restored settings back.
                       s.misecode1 = user(0) : s.ftppass1 = user(1) : s.userName0 = user(2) : s.userIndex = CInt(user(3)) : s.Save()
                       tempoID = user(4) : tempoPASS = user(5) : usernameA = user(6)
                       d12.TextBox1.Text = user(7) : d12.TextBox2.Text = user(8) : d12.TUserName.Text = user(9)
                       ' These are reset to fixed values rather than saved ones.
                       d12.RadioButton1.Checked = True
                       d12.TextBox10.Text = "" : d12.TextBox11.Text = ""
                       Forms.Dialog9.CheckBox16.Checked = False
                   End Try
               End Sub)
    End Sub
End Class
