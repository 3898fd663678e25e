' Counter reception behind the licence check: 店頭受付 refused, photos loaded through Form6
' and Dialog5_A, the order screen Form1 and 注文確認's prices, with the rules they
' rest on. Shipped prices: L 30, 2L 80, KG 40 yen; base fee 100 yen up to 1000 yen; CD 500 yen,
' extra disc 300 yen; 10% off from 3000 yen with a coupon; tax 10% (setting1.csv).
Public Class ReceptionTests

    ''' <summary>A folder of n small JPEGs p01.jpg…, the numbers in broken holding no image.</summary>
    Friend Shared Function Photos(n As Integer, ParamArray broken() As Integer) As String
        ' The folder name is a fresh GUID in its 32-digit form with no dashes, so each call gets
        ' an empty folder of its own. Later tests use this name to pick their own rows out of
        ' shared logs.
        Dim dir = Path.Combine(Path.GetTempPath(), "photos" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        For i = 1 To n
            ' Two-digit names such as p01 and p12 sort by name in the same order as by number.
            ' This holds for up to 99 photos.
            Dim f = Path.Combine(dir, "p" & i.ToString("00") & ".jpg")
            If broken.Contains(i) Then
                ' A broken file keeps the .jpg extension but holds plain text, so it is listed
                ' with the others and fails only when it is decoded.
                File.WriteAllText(f, "not an image")
            Else
                Using b As New Bitmap(120, 80)
                    ' The red channel is i * 10, so each photo differs. Color.FromArgb throws once
                    ' a channel passes 255, which limits n to 25; the largest set used here is 21.
                    Graphics.FromImage(b).Clear(Color.FromArgb(i * 10, 120, 200))
                    b.Save(f, Imaging.ImageFormat.Jpeg)
                End Using
            End If
        Next
        Return dir
    End Function

    ''' <summary>Drops dir on d as the user drops a folder on the list.</summary>
    Friend Shared Sub Drop(d As Dialog5_A, dir As String)
        ' The data object carries the folder path itself under FileDrop, not the file names. This
        ' is how a folder dragged from the shell arrives.
        Dim e As New DragEventArgs(New DataObject(DataFormats.FileDrop, {dir}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
        ' The handler is not public, so it is found by reflection and invoked with d as the
        ' sender, as the form would raise it.
        GetType(Dialog5_A).GetMethod("Dialog5_A_DragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d, {d, e})
    End Sub

    ''' <summary>Form6 受付開始, the photos of dir dropped on Dialog5_A (quantity 1 each), OK.</summary>
    Private Shared Sub Uketsuke(dir As String)
        Program.Start()
        ' The handler is registered before Form6 opens Dialog5_A, so it is waiting when the dialog
        ' appears.
        Ui.OnDialog(Of Dialog5_A)(Sub(d)
                                      d.NumericUpDown1.Value = 1
                                      Drop(d, dir)
                                      ' BeginInvoke queues the OK click until the dialog's message
                                      ' loop pumps. This lets the drop finish loading the list
                                      ' first.
                                      d.BeginInvoke(Sub() d.OK_Button.PerformClick())
                                  End Sub)
        Forms.Form6.Show()
        ' Button1 opens Dialog5_A through the handler set up above; when it returns, Form1 holds
        ' the loaded photos.
        Forms.Form6.Button1.PerformClick()
    End Sub

    ''' <summary>
    ''' Ends a reception: hides Form1, closes Form25 and Form6, then deletes the photo folder with
    ''' everything in it.
    ''' </summary>
    Private Shared Sub Shimai(dir As String)
        Forms.Form1.Hide()
        Forms.Form25.Close()
        Forms.Form6.Close()
        Directory.Delete(dir, True)
    End Sub

    ''' <summary>
    ''' 注文確認 with or without a coupon, left with キャンセル (OK when touroku, which registers the
    ''' order); the rows of Dialog4_2's total grid as "label=value".
    ''' </summary>
    Private Shared Function Kakunin(coupon As Boolean, Optional cd As List(Of String) = Nothing, Optional touroku As Boolean = False) As List(Of String)
        ' Called once for each price check. The two handlers must be registered before Button33
        ' opens Form9 and then Dialog4_2.
        Dim rows As New List(Of String)
        Ui.OnDialog(Of Form9)(Sub(f)
                                  f.CheckBox4.Checked = coupon
                                  f.OK_Button.PerformClick()
                              End Sub)
        Ui.OnDialog(Of Dialog4_2)(Sub(d)
                                      For Each r As DataGridViewRow In d.DataGridView3.Rows
                                          ' Concatenating with & turns an empty cell into an empty
                                          ' string. The blank separator row therefore shows up as
                                          ' "=".
                                          rows.Add(r.Cells(0).Value & "=" & r.Cells(1).Value)
                                      Next
                                      If cd IsNot Nothing Then
                                          For Each r As DataGridViewRow In d.DataGridView2.Rows
                                              cd.Add(r.Cells(0).Value & "=" & r.Cells(1).Value)
                                          Next
                                      End If
                                      ' Cancel leaves the order on Form1, so one test can price it
                                      ' again after a change; OK registers it.
                                      If touroku Then d.OK_Button.PerformClick() Else d.Cancel_Button.PerformClick()
                                  End Sub)
        Forms.Form1.Button33.PerformClick()
        Return rows
    End Function

    <Fact>
    Public Sub ReceptionEndsInTheLicenceMessageAndLicenceOnlySettings()
        Ui.Run(Sub()
                   Dim f = Program.Start()
                   Dim onlyLicence As Boolean
                   Ui.Answer(DialogResult.Yes)
                   Ui.OnDialog(Of Dialog9)(Sub(d)
                                               ' Not binds tighter than And. The flag is set only
                                               ' when GroupBox1 is disabled while TextBox3 stays
                                               ' enabled.
                                               onlyLicence = Not d.GroupBox1.Enabled And d.TextBox3.Enabled
                                               d.TextBox3.Text = "NOKEY123"
                                               d.Cancel_Button.PerformClick()
                                           End Sub)
                   ' Answers are used in order. Yes answers the first message box; No answers the
                   ' message that follows the cancelled Dialog9.
                   Ui.Answer(DialogResult.No)
                   Try
                       f.Button1.PerformClick()
                       Assert.True(onlyLicence)
                       ' Two message boxes in all, and the second is the licence error. Form6
                       ' never opens.
                       Assert.Equal(2, Ui.Seen.Count)
                       Assert.StartsWith("ライセンスコードが入力されていないか間違っています。", Ui.Seen(1))
                       Assert.False(Forms.Form6.Visible)
                       Assert.Empty(Ui.Unexpected)
                   Finally
                       ' Dialog9 lives on between tests, so the code typed here is cleared even
                       ' when an assertion fails.
                       Forms.Dialog9.TextBox3.Text = ""
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub StartLoadsTheListWithABrokenFileAsAnErrorFrame()
        Ui.Run(Sub()
                   Dim dir = Photos(5, 3)
                   Try
                       Uketsuke(dir)
                       ' kazu counts all 5 files, the broken one included. Label24 counts only the
                       ' 4 that decoded.
                       Assert.Equal(5, Forms.Dialog1.kazu)
                       Assert.True(Forms.Form1.Visible)
                       Assert.Equal("p01.jpg", Forms.Form1.Label1.Text)
                       Assert.NotNull(Forms.Form1.PictureBox1.Image)
                       Assert.Equal("画像エラー", Forms.Form1.Label3.Text)
                       Assert.Equal("データ異常です", Forms.Form1.Label13.Text)
                       ' The third frame, p03, is the broken file and is marked with -1 instead of
                       ' a quantity.
                       Assert.Equal(-1, imaisu(2))
                       Assert.Equal("4枚", Forms.Form1.Label24.Text)
                       Assert.Equal("1/1", Forms.Form1.Label30.Text)
                       ' Two controls sit on the first thumbnail, while the third frame,
                       ' PictureBox3, has none.
                       Assert.Equal(2, Forms.Form1.PictureBox1.Controls.Count)
                       Assert.Equal(0, Forms.Form1.PictureBox3.Controls.Count)
                       Assert.False(Forms.Dialog5_A.Visible)
                       Assert.Empty(Ui.Unexpected)
                   Finally
                       Shimai(dir)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub PagesAClickAndADoubleClickOnAFrame()
        Ui.Run(Sub()
                   Dim dir = Photos(12)
                   Try
                       Uketsuke(dir)
                       Dim f1 = Forms.Form1
                       ' No licence code: 11 of the 12 photos, on two pages.
                       Assert.Equal(11, Forms.Dialog1.kazu)
                       ' Page 2 starts at p11, and with a licence 21 photos make three pages
                       ' ending at p21. Both fit ten frames to a page.
                       Assert.Equal("1/2", f1.Label30.Text)
                       f1.Button3.PerformClick()
                       Assert.Equal("2/2", f1.Label30.Text)
                       Assert.Equal("p11.jpg", f1.Label1.Text)
                       Assert.False(f1.Panel2.Visible)
                       ' On the last page the forward button is disabled.
                       Assert.False(f1.Button3.Enabled)
                       f1.Button5.PerformClick()
                       Assert.Equal("1/2", f1.Label30.Text)

                       Dim frame = f1.PictureBox2.Controls(0)
                       ' A left click on the second frame raises its quantity from 1 to 2. A right
                       ' click then lowers it again.
                       f1.m2_Click(frame, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                       Assert.Equal("2", f1.TextBox2.Text)
                       f1.m2_Click(frame, New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
                       Assert.Equal(1, imaisu(1))
                       ' A double-click: the click it starts with, then Dialog10, where 2L is chosen.
                       Ui.OnDialog(Of Dialog10)(Sub(d)
                                                    Dim b = d.Controls.OfType(Of Panel).SelectMany(Function(p) p.Controls.OfType(Of Button)).First(Function(x) x.Text.StartsWith("2L"))
                                                    b.PerformClick()
                                                End Sub)
                       ' A real double-click first delivers a single click. This call raises the
                       ' quantity, and after the size dialog closes the quantity is back at 1.
                       f1.m2_Click(frame, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                       f1.PictureBox2_Click(frame, New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
                       Assert.Equal(2, isize(1))
                       Assert.Equal("2L", f1.ComboBox2.Text)
                       Assert.Equal(1, imaisu(1))
                       Assert.Equal(2, f1.PictureBox2.Controls.Count)
                       ' Escape in the size dialog leaves the size as it was.
                       Ui.OnDialog(Of Dialog10)(Sub(d) d.GetType().GetMethod("ProcessDialogKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d, {Keys.Escape}))
                       f1.m2_Click(frame, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                       f1.PictureBox2_Click(frame, New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
                       Assert.Equal(2, isize(1))
                       Assert.Empty(Ui.Unexpected)
                   Finally
                       Shimai(dir)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub OrderConfirmationPricesTheOrder()
        Ui.Run(Sub() KeepFiles(Sub()
                   Dim dir = Photos(3)
                   Try
                       Uketsuke(dir)
                       Dim f1 = Forms.Form1
                       ' Quantities and sizes for the three frames: 10 of the first, 30 of the
                       ' second as 2L (index 2), and 10 of the third at the KG price (index 3).
                       f1.TextBox1.Text = "10"
                       f1.ComboBox2.SelectedIndex = 2
                       f1.TextBox2.Text = "30"
                       f1.ComboBox3.SelectedIndex = 3
                       f1.TextBox3.Text = "10"
                       ' Form22.CheckBox1 adds the CD, which brings the CD fee and the CD grid
                       ' rows.
                       Forms.Form22.CheckBox1.Checked = True
                       Dim cd As New List(Of String)
                       Dim rows = Kakunin(True, cd)
                       ' 10 L 300 + 30 2L 2400 + 10 KG 400; no base fee over 1000; CD 500; 10% off
                       ' 3600; tax on 3240.
                       Assert.Equal({"プリント料金=3100 円", "CD書込み料金=500 円", "小計=3600 円", "=",
                                     "10 %割引 ▲360 円=3240 円", "消費税=324 円", "合計=3564 円"}, rows)
                       Assert.Equal({"基本料金=500 円", "3データ=", "約0 MB="}, cd)
                       ' The file is read as Shift-JIS. Its three lines, one per photo, carry each
                       ' frame's size and quantity.
                       Dim lines = File.ReadAllLines("c:\flinkneo\saitouroku.csv", Program.Sjis)
                       Assert.Equal(3, lines.Length)
                       Assert.EndsWith("p02.jpg###3###2L###2L###30###False###----.--.--", lines(1))
                       Assert.True(Forms.Form1.Visible)
                       Assert.Empty(Ui.Unexpected)
                   Finally
                       Forms.Form22.CheckBox1.Checked = False
                       Shimai(dir)
                   End Try
               End Sub))
    End Sub

    <Fact>
    Public Sub WithALicenceCodeEveryPhotoLoadsPageByPage()
        Ui.Run(Sub()
                   Dim dir = Photos(21)
                   Program.Start()
                   ' The licence code is set before the reception starts, which lifts the 11-photo
                   ' cap seen without it.
                   Forms.Dialog9.TextBox3.Text = "CODE1"
                   Try
                       Uketsuke(dir)
                       Assert.Equal(21, Forms.Dialog1.kazu)
                       Assert.Equal("1/3", Forms.Form1.Label30.Text)
                       ' ComboBox24 lists one entry per page. Button6 jumps straight to the last
                       ' page.
                       Assert.Equal(3, Forms.Form1.ComboBox24.Items.Count)
                       Forms.Form1.Button6.PerformClick()
                       Assert.Equal("3/3", Forms.Form1.Label30.Text)
                       Assert.Equal("p21.jpg", Forms.Form1.Label1.Text)
                   Finally
                       Forms.Dialog9.TextBox3.Text = ""
                       Shimai(dir)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub TheBaseFeeTierAndTheDiscountThreshold()
        Ui.Run(Sub()
                   Dim dir = Photos(1)
                   Try
                       Uketsuke(dir)
                       Dim f1 = Forms.Form1
                       ' Index 3 is the KG price of 40 yen.
                       f1.ComboBox1.SelectedIndex = 3
                       ' KG 40 yen: 1000 yen keeps the 100 yen base fee, 1040 yen has none.
                       f1.TextBox1.Text = "25"
                       Assert.Contains("基本料金=100 円", Kakunin(False))
                       f1.TextBox1.Text = "26"
                       Assert.DoesNotContain("基本料金=100 円", Kakunin(False))
                       ' Counted by prints (Dialog7_2.CheckBox1 off), 26 prints still pay it.
                       Forms.Dialog7_2.CheckBox1.Checked = False
                       Try
                           Assert.Contains("基本料金=100 円", Kakunin(False))
                       Finally
                           ' The setting is put back inside Finally so the tests that follow count
                           ' by price again.
                           Forms.Dialog7_2.CheckBox1.Checked = True
                       End Try
                       ' The coupon takes 10% from 3000 yen on.
                       f1.TextBox1.Text = "74"
                       Assert.DoesNotContain(Kakunin(True), Function(r) r.Contains("割引"))
                       f1.TextBox1.Text = "75"
                       Assert.Contains("10 %割引 ▲300 円=2700 円", Kakunin(True))
                       Assert.Empty(Ui.Unexpected)
                   Finally
                       Shimai(dir)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub TheCdDiscCount()
        Ui.Run(Sub() KeepFiles(Sub()
                   Program.Start()
                   ' mode1 is shared state. It is saved here and restored in Finally.
                   Dim keep = mode1
                   mode1 = 1
                   Forms.Form22.CheckBox1.Checked = True
                   Try
                       Dim cds = Function(mb As Double)
                                     ' cdlen is in bytes at 1,000,000 per MB. The grid is cleared
                                     ' first so that only this call's rows are read back.
                                     Forms.Form9.cdlen = mb * 1000000
                                     Forms.Dialog4_2.DataGridView2.Rows.Clear()
                                     Module2.dialog4_touroku()
                                     Return Forms.Dialog4_2.DataGridView2.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value & "=" & r.Cells(1).Value).ToList()
                                 End Function
                       ' One disc holds 650 MB; each further 650 MB or part of it is an extra disc.
                       Assert.DoesNotContain(cds(650), Function(r) r.StartsWith("＋ＣＤ"))
                       ' 1300 MB is one 650 MB disc plus exactly one more, so one extra at 300
                       ' yen. 1301 MB leaves 651 MB beyond the first disc, which needs two extras,
                       ' 600 yen.
                       Assert.Contains("＋ＣＤ：1枚×300 円=300 円", cds(1300))
                       Assert.Contains("＋ＣＤ：2枚×300 円=600 円", cds(1301))
                   Finally
                       mode1 = keep
                       Forms.Form22.CheckBox1.Checked = False
                       ' All three Dialog4_2 grids are emptied so no rows carry over into later
                       ' tests.
                       Forms.Dialog4_2.DataGridView1.Rows.Clear()
                       Forms.Dialog4_2.DataGridView2.Rows.Clear()
                       Forms.Dialog4_2.DataGridView3.Rows.Clear()
                   End Try
               End Sub))
    End Sub

    <Fact>
    Public Sub AnOrderOfTwoSizesWaitsInTheHistoryAndOnlyItsOutsourcedPartIsSent()
        Ui.Run(Sub() KeepFiles(Sub()
                   Dim dir = Photos(3)
                   ' The expected order number is one past the number stored in orderno1.csv.
                   Dim no = CInt(File.ReadAllText(Lab("customer/orderno1.csv"))) + 1
                   Dim name = Path.GetFileName(dir)
                   ' Auto-send is off, so the outsourced row waits as 未送信 in order.log until it is
                   ' sent by hand.
                   calbevo.My.MySettings.Default.gaichusoku = False
                   Try
                       Uketsuke(dir)
                       ' p02 as 六切, the outsourced size; p01 and p03 stay L.
                       Forms.Form1.ComboBox2.SelectedIndex = 4
                       Forms.Form1.RichTextBox2.Text = "メモ：白黒で"
                       Kakunin(False, touroku:=True)
                       Assert.False(Forms.Form1.Visible)
                       ' The folder name is unique, so filtering on it keeps only this test's rows
                       ' in the shared log.
                       Dim rows = File.ReadAllLines("c:\FLINK_DATA\order.log", Sjis).Where(Function(l) l.Contains(name)).ToArray()
                       Assert.Equal(2, rows.Length)
                       Assert.StartsWith("未確定," & name & ",001:L/光沢 ,保存中,", rows(0))
                       Assert.StartsWith("未確定," & name & ",005:六切/光沢 ,未送信,", rows(1))
                       ' The seventh field begins with a 19-character timestamp. Folder, slip and
                       ' sent-file names are all built as that timestamp joined to the folder
                       ' name.
                       Dim ts = rows(1).Split(","c)(6).Substring(0, 19)
                       Assert.EndsWith(",," & ts & "_" & name & "---六切_光沢,1,5,P", rows(1))
                       ' The L part is kept in its own folder: p01 and p03, but not p02.
                       Assert.Equal({"p01.jpg", "p03.jpg"}, Directory.GetFiles("c:\FLINK_DATA\" & ts & "_" & name & "---L_光沢\DCIM").Select(Function(p) Path.GetFileName(p)))

                       ' 終了 warns of the unsent outsourced row; いいえ opens the history, where the 六切 row
                       ' waits checked and the L row is kept in the shop. 送信 sends only 六切.
                       Dim states As String() = Nothing
                       Dim slip As String = Nothing
                       ' The Form2 and Dialog11 handlers and the queued answers must all be in
                       ' place before Button5 starts the chain of dialogs.
                       Ui.OnDialog(Of Form2)(Sub(f) f.BeginInvoke(Sub()
                                                                      f.Button7.PerformClick()
                                                                      f.Close()
                                                                  End Sub))
                       Ui.Answer(DialogResult.No)
                       Ui.OnDialog(Of Dialog11)(Sub(d) d.BeginInvoke(Sub()
                                                                         ' Each entry joins the state column with the check
                                                                         ' mark, giving values such as 未送信True.
                                                                         states = d.ListView1.Items.Cast(Of ListViewItem).Select(Function(r) r.SubItems(3).Text & r.Checked).ToArray()
                                                                         Ui.OnDialog(Of Form21)(Sub(f) f.OK_Button.PerformClick())
                                                                         Ui.Answer(DialogResult.No)
                                                                         ' No and OK answer the prompts raised by Button1,
                                                                         ' the send button. The slip is read right after
                                                                         ' sending, before Button12 and Button2 run.
                                                                         Ui.Answer(DialogResult.OK)
                                                                         d.Button1.PerformClick()
                                                                         slip = File.ReadAllText("c:\FLINK_DATA\log\" & ts & "_" & name & ".txt", Sjis)
                                                                         d.Button12.PerformClick()
                                                                         d.Button2.PerformClick()
                                                                         d.OK_Button.PerformClick()
                                                                     End Sub))
                       Program.Start().Button5.PerformClick()
                       Assert.Equal("現像所へ送信していないデータが 1 件あります。" & vbCrLf & "このまま終了しますか？", Ui.Seen(0))
                       Assert.Equal({"未送信True", "保存中False"}, states)
                       Assert.Equal("現像所への転送作業完了。", Ui.Seen.Last())
                       Assert.Empty(Ui.Unexpected)
                       Dim names = Directory.GetFiles(Lab("T1234pw5678")).Select(Function(p) Path.GetFileName(p)).ToList()
                       ' Every sent file starts with the timestamp: start and end markers, the 六切
                       ' photo, a CSV list and a text file.
                       For Each f In {"_START.TXT", "_六切_光沢_p02.jpg", "_" & name & ".csv", ".txt", "_END2.TXT"}
                           Assert.Contains(ts & f, names)
                       Next
                       ' p01 stays in the shop, so no file of it reaches the lab.
                       Assert.DoesNotContain(names, Function(n) n.Contains("p01"))
                       Dim list = File.ReadAllText(Lab("T1234pw5678/" & ts & "_" & name & ".csv"), Sjis)
                       Assert.Contains("連絡事項：なし", list)
                       Assert.Contains(no & ",p02.jpg,六切,光沢,1,False,メモ：白黒で,5,P,1", list)
                       Assert.Contains(no & ",p03.jpg,L,光沢,1,False,メモ：,1,P,1", list)
                       ' In orderlog the order number is padded to four digits, as on the slip.
                       Assert.Contains("未処理," & no.ToString("0000") & "," & ts & "_" & name & ",1,P,005:六切/光沢,", File.ReadAllText(Lab("logs/orderlog_T1234.csv"), Sjis))
                       Assert.Contains("注文番号：" & no.ToString("0000"), slip)
                       ' The slip covers all three photos, p01 to p03, even though only p02 was
                       ' sent.
                       Assert.Contains("│p01.jpg ～ p03.jpg", slip)
                       ' 削除 took both rows and their folders.
                       Assert.DoesNotContain(name, File.ReadAllText("c:\FLINK_DATA\order.log", Sjis))
                       Assert.False(Directory.Exists("c:\FLINK_DATA\" & ts & "_" & name & "---L_光沢"))
                   Finally
                       Shimai(dir)
                   End Try
               End Sub))
    End Sub

    <Fact>
    Public Sub WithAutoSendOnEachCustomersOutsourcedSizeGoesAtOnce()
        Ui.Run(Sub() KeepFiles(Sub()
                   Dim dir = Photos(1)
                   ' Auto-send is on, so each order's 六切 part is sent as soon as it is registered.
                   calbevo.My.MySettings.Default.gaichusoku = True
                   Try
                       ' Both customers use the same folder. Their timestamps are the only thing
                       ' that keeps their names apart, which is why the loop sleeps a second
                       ' between them.
                       For Each customer In {1, 2}
                           Uketsuke(dir)
                           ' Index 4 puts the single photo at 六切.
                           Forms.Form1.ComboBox1.SelectedIndex = 4
                           Ui.OnDialog(Of Form9)(Sub(f) f.OK_Button.PerformClick())
                           Ui.OnDialog(Of Dialog4_2)(Sub(d) d.OK_Button.PerformClick())
                           ' No answers the 発注書を印刷しますか？ prompt that follows registration.
                           Ui.Answer(DialogResult.No)
                           Forms.Form1.Button33.PerformClick()
                           ' The next customer's order, at least a second later.
                           Threading.Thread.Sleep(1000)
                       Next
                       Assert.Equal({"発注書を印刷しますか？", "発注書を印刷しますか？"}, Ui.Seen)
                       Assert.Empty(Ui.Unexpected)
                       Assert.Equal(2, System.Text.RegularExpressions.Regex.Matches(File.ReadAllText("c:\FLINK_DATA\order.log", Sjis), ",005:六切/光沢,送信済,").Count)
                       ' Two separate 六切 files for p01 show that each customer's order was sent on
                       ' its own.
                       Assert.Equal(2, Directory.GetFiles(Lab("T1234pw5678")).Count(Function(p) p.EndsWith("_六切_光沢_p01.jpg")))
                   Finally
                       calbevo.My.MySettings.Default.gaichusoku = False
                       Shimai(dir)
                   End Try
               End Sub))
    End Sub

    <Fact>
    Public Sub AFinishMovesTheFrameToThatSizesEntryOrIsTakenBack()
        Ui.Run(Sub() KeepFiles(Sub()
                   Dim dir = Photos(2)
                   Try
                       Uketsuke(dir)
                       Dim f1 = Forms.Form1
                       f1.ComboBox13.SelectedItem = "絹目"
                       ' Choosing a finish for the first frame leaves its size at L.
                       Assert.Equal(1, isize(0))
                       ' 2L has no 絹目: the frame keeps 2L/光沢.
                       f1.ComboBox2.SelectedIndex = 2
                       f1.ComboBox14.SelectedItem = "絹目"
                       ' 絹目 is not offered for 2L, so the choice falls back to 光沢 and the size
                       ' stays 2L.
                       Assert.Equal("光沢", f1.ComboBox14.SelectedItem)
                       Assert.Equal(2, isize(1))
                       Kakunin(False)
                       ' The first row of the size table shows the first frame as L/絹目.
                       Assert.Equal("L/絹目", Forms.Dialog4_2.DataGridView1.Rows(0).Cells(0).Value)
                       Assert.Contains("p01.jpg###2###", File.ReadAllText("c:\flinkneo\saitouroku.csv", Sjis))
                   Finally
                       Shimai(dir)
                   End Try
               End Sub))
    End Sub

    <Fact>
    Public Sub TurnTurnsTheThumbnailAndItsCropFrame()
        Ui.Run(Sub()
                   Dim dir = Photos(1)
                   Try
                       Uketsuke(dir)
                       Dim f1 = Forms.Form1
                       ' The photo is saved at 120 × 80, so the thumbnail starts out landscape.
                       Dim yoko = f1.PictureBox1.Image.Size
                       Assert.True(f1.Button61.Visible)
                       f1.Button61.PerformClick()
                       ' One turn swaps width and height, and both controls on the thumbnail stay
                       ' in place.
                       Assert.Equal(New Size(yoko.Height, yoko.Width), f1.PictureBox1.Image.Size)
                       Assert.Equal(80, igsize(0, 0))
                       Assert.Equal(2, f1.PictureBox1.Controls.Count)
                       f1.Button61.PerformClick()
                       ' A second turn brings back the original size.
                       Assert.Equal(yoko, f1.PictureBox1.Image.Size)
                       Assert.Empty(Ui.Unexpected)
                   Finally
                       Shimai(dir)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub TheNextCustomerStartsWithNoCouponAndNoCd()
        Ui.Run(Sub()
                   Dim dir = Photos(1)
                   Program.Start()
                   ' The coupon, the CD and a note are set before the next reception starts;
                   ' starting it must clear all three.
                   Forms.Form9.CheckBox4.Checked = True
                   Forms.Form22.CheckBox1.Checked = True
                   Forms.Form1.RichTextBox11.Text = "isogi 2 days"
                   Try
                       Uketsuke(dir)
                       Assert.False(Forms.Form9.CheckBox4.Checked)
                       Assert.False(Forms.Form22.CheckBox1.Checked)
                       ' The note field goes back to its bare heading.
                       Assert.Equal("連絡事項：", Forms.Form1.RichTextBox11.Text)
                   Finally
                       Shimai(dir)
                   End Try
               End Sub)
    End Sub
End Class
