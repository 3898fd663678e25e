''' <summary>
''' Sends every image in one chosen folder to a remote server as a single order, then writes,
''' uploads, logs and optionally prints an order slip for it. Load sets a compact window and reads
''' the network settings. Button5, or Button6_Click_1 which then opens Dialog5_A, scans tank4 into
''' the shared tables NsizeA, NsizeB, NsizeC, tateyoko and racio and picks the default row index
''' shokisize, which Button3 can change through Dialog10. Button2 runs the send and reads NsizeA at
''' row shokisize + 1 for the size and paper in every remote file name and log line, so it relies on
''' one of the scan handlers having filled that table. Most state lives in shared variables declared
''' elsewhere, such as netspeed, tempoID, d9t5 and the serverftp values, and DialogResult doubles as
''' the stop signal read by the send loop.
''' </summary>
Friend Class Form23

    Private hacchusho As String
    ''' <summary>
    ''' Local path of the slip text file for the current send; Button2 sets it from d9t5 and datest,
    ''' appends the slip to it and uploads it.
    ''' </summary>
    Private hacchusho2 As String

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The note is edited in Dialog18: its box is loaded with the current text, shown modally, and
    ''' its text is copied back whatever way the dialog was closed, so closing it without edits
    ''' leaves the note as it was.
    ''' </summary>
    Private Sub RichTextBox1_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles RichTextBox1.MouseClick
        Dialog18.RichTextBox1.Text = RichTextBox1.Text
        Dialog18.ShowDialog()
        RichTextBox1.Text = Dialog18.RichTextBox1.Text
    End Sub

    Private Sub Form23_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The note starts as the bare label; Button2 treats exactly this text, or empty text, as
        ' no note and writes 連絡事項：なし instead.
        RichTextBox1.Text = "連絡事項："
        Me.TopLevel = True
        TextBox1.Text = ""
        ' Only the top controls show until Button5 grows the form to 700 and shows the status
        ' strip.
        Me.Height = 150
        Form6.WindowState = FormWindowState.Minimized
        ' Clears any Cancel left by an earlier stop-label click, since the send loop stops as soon
        ' as it sees Cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.None
        StatusStrip1.Visible = False
        netspeed = My.Settings.netspeed1
        ' Values outside 100000 to 500000 fall back to 100000, e.g. 50000 and 600000 both become
        ' 100000 while 300000 stays. netspeed is the connection timeout in milliseconds for every
        ' transfer, so the default is 100 seconds.
        If netspeed < 100000 Or netspeed > 500000 Then netspeed = 100000
        Dialog12.TrackBar1.Value = netspeed
        tempoID = My.Settings.misecode1
        tempoPASS = My.Settings.ftppass1
        Dialog12.CheckBox1.Checked = My.Settings.d12ch1
        Button5.Visible = True
        Button6.Visible = True
    End Sub

    Private Sub vlBox1_DragEnter(ByVal sender As Object,
                         ByVal e As System.Windows.Forms.DragEventArgs _
                         ) Handles Panel1.DragEnter, TextBox1.DragEnter
        ' Both Panel1 and TextBox1 accept only file-list drags; the drop handler then keeps only a
        ' folder.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            'コントロール内にドラッグされたとき、ドラッグされたデータ形式を調べる
            e.Effect = DragDropEffects.All
        Else
            'ファイル以外は受け付けない
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub vlBox1_DragDrop(ByVal sender As Object,
                         ByVal e As System.Windows.Forms.DragEventArgs _
                         ) Handles Panel1.DragDrop, TextBox1.DragDrop

        Dim fileNames() As String = CType(e.Data.GetData(DataFormats.FileDrop, False), String())

        ' Only the first dropped path is used, and only when it is an existing directory; a
        ' dropped file or any further paths leave TextBox1 unchanged.
        If System.IO.Directory.Exists(fileNames(0)) Then
            TextBox1.Text = fileNames(0)
        End If

        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Opens Dialog5_A with whatever tables are already built, without rescanning tank4.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs)
        Dialog5_A.ShowDialog()

    End Sub

    ''' <summary>
    ''' Grows the form to show progress and the send log, hides Button6, then rebuilds the counts
    ''' and tables from tank4 columns 0 to 300. The arrays are reused and only grown, not cleared.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        Me.Height = 700
        mode1 = 3
        mode2 = 1
        StatusStrip1.Visible = True
        RichTextBox2.Text = ""
        Button6.Visible = False


        Dim i As Integer = 0
        sizeA = 0
        sizeB = 0
        sizeC = 0
        ' -1 marks that no row has matched the saved code yet; it becomes 0 after the scan.
        shokisize = -1


        ' Each tank4 column is tested separately for each of the three tables, so one entry can
        ' land in NsizeA, NsizeB and NsizeC at once.
        For okyaku As Integer = 0 To 300
            i = i + 1

            ' A row joins NsizeA when column 5 is non-empty and column 4 reads true in any letter
            ' case, e.g. True or TRUE.
            If tank4(5, okyaku) <> "" And tank4(4, okyaku) <> "" AndAlso tank4(4, okyaku).ToLower = "true" Then
                sizeA = sizeA + 1
                ' NsizeA is filled from index 1 in its second dimension while kkeik is 0-based, so
                ' NsizeA row n pairs with kkeik(n - 1); kkeik is resized in the same step, and
                ' Preserve keeps earlier rows.
                If UBound(NsizeA, 2) < sizeA Then
                    ReDim Preserve NsizeA(7, sizeA)
                    ReDim Preserve kkeik(sizeA - 1)
                End If
                NsizeA(0, sizeA) = tank4(5, okyaku) 'サイズ
                NsizeA(1, sizeA) = tank4(6, okyaku) 'ペーパー
                NsizeA(2, sizeA) = tank4(8, okyaku) 'FA
                NsizeA(3, sizeA) = tank4(9, okyaku) 'DPE
                NsizeA(4, sizeA) = tank4(10, okyaku) 'PC
                NsizeA(5, sizeA) = tank4(2, okyaku) '商品名

                NsizeA(6, sizeA) = tank4(0, okyaku) 'DFJ商品コード
                NsizeA(7, sizeA) = tank4(7, okyaku) 'カテゴリ

                kkeik(sizeA - 1) = Val(tank4(11, okyaku)) '掲載ページ
                ' shokisize holds the 0-based position of the last row whose numeric code equals
                ' ssize3, so NsizeA(x, shokisize + 1) reads it back; e.g. a match on the third
                ' added row gives shokisize = 2.
                If Val(NsizeA(6, sizeA)) = My.Settings.ssize3 Then shokisize = sizeA - 1

            End If
            ' NsizeB takes the name and column 3 from rows whose column 8 reads true, whether or
            ' not the row joined NsizeA; NsizeC does the same for column 9.
            If tank4(8, okyaku) <> "" AndAlso tank4(8, okyaku).ToLower = "true" Then
                sizeB = sizeB + 1
                If UBound(NsizeB, 2) < sizeB Then
                    ReDim Preserve NsizeB(2, sizeB)
                End If
                NsizeB(0, sizeB) = tank4(2, okyaku)
                NsizeB(1, sizeB) = tank4(3, okyaku)

            End If
            If tank4(9, okyaku) <> "" AndAlso tank4(9, okyaku).ToLower = "true" Then
                sizeC = sizeC + 1
                If UBound(NsizeC, 2) < sizeC Then
                    ReDim Preserve NsizeC(2, sizeC)
                End If
                NsizeC(0, sizeC) = tank4(2, okyaku)
                NsizeC(1, sizeC) = tank4(3, okyaku)

            End If

        Next okyaku

        ' With no match, the first NsizeA row, index 1, becomes the default.
        If shokisize = -1 Then shokisize = 0
        ' Shows the chosen row's size and paper, the same pair Button2 later puts into every
        ' remote image name.
        Button3.Text = "サイズ/面種 ＝ " & NsizeA(0, shokisize + 1) & "/" & NsizeA(1, shokisize + 1)

        ' tateyoko is 0-based: for NsizeA row n, entry (0, n - 1) takes column 3 and entry (1, n -
        ' 1) takes column 4.
        ReDim tateyoko(1, sizeA - 1)
        For n As Integer = 1 To sizeA
            For j As Integer = 0 To 1

                tateyoko(j, n - 1) = NsizeA(3 + j, n)
                i = i + 1

            Next j

        Next

        ReDim racio(sizeA - 1)

        For k As Integer = 0 To sizeA - 1
            ' Each ratio divides column 4 by column 3 as numbers, e.g. 4.5 over 3 gives 1.5; both
            ' entries have to be numeric text for the division to go through.
            racio(k) = tateyoko(1, k) / tateyoko(0, k)
        Next k
    End Sub

    ''' <summary>
    ''' Runs the same scan as Button5 with a different row rule and saved code, leaves the window
    ''' size, status strip and Button3 text as they are, and opens Dialog5_A at the end.
    ''' </summary>
    Private Sub Button6_Click_1(sender As Object, e As EventArgs) Handles Button6.Click
        mode2 = 2

        Dim i As Integer = 0
        sizeA = 0
        sizeB = 0
        sizeC = 0
        shokisize = -1

        For okyaku As Integer = 0 To 300
            i = i + 1

            ' Here a row joins NsizeA when column 0 is non-empty and column 3 reads true, so
            ' unlike Button5 the size column may be empty.
            If tank4(0, okyaku) <> "" AndAlso tank4(3, okyaku).ToLower = "true" Then
                sizeA = sizeA + 1
                If UBound(NsizeA, 2) < sizeA Then
                    ReDim Preserve NsizeA(7, sizeA)
                    ReDim Preserve kkeik(sizeA - 1)
                End If
                NsizeA(0, sizeA) = tank4(5, okyaku) 'サイズ
                NsizeA(1, sizeA) = tank4(6, okyaku) 'ペーパー
                NsizeA(2, sizeA) = tank4(8, okyaku) 'FA
                NsizeA(3, sizeA) = tank4(9, okyaku) 'DPE
                NsizeA(4, sizeA) = tank4(10, okyaku) 'PC
                NsizeA(5, sizeA) = tank4(2, okyaku) '商品名

                NsizeA(6, sizeA) = tank4(0, okyaku) 'DFJ商品コード
                NsizeA(7, sizeA) = tank4(7, okyaku) 'カテゴリ

                kkeik(sizeA - 1) = Val(tank4(11, okyaku)) '掲載ページ
                ' The default row is the last one whose numeric code equals ssize2 instead of
                ' ssize3.
                If Val(NsizeA(6, sizeA)) = My.Settings.ssize2 Then
                    shokisize = sizeA - 1
                End If

            End If
            If tank4(8, okyaku) <> "" AndAlso tank4(8, okyaku).ToLower = "true" Then
                sizeB = sizeB + 1
                If UBound(NsizeB, 2) < sizeB Then
                    ReDim Preserve NsizeB(2, sizeB)
                End If
                NsizeB(0, sizeB) = tank4(2, okyaku)
                NsizeB(1, sizeB) = tank4(3, okyaku)

            End If
            If tank4(9, okyaku) <> "" AndAlso tank4(9, okyaku).ToLower = "true" Then
                sizeC = sizeC + 1
                If UBound(NsizeC, 2) < sizeC Then
                    ReDim Preserve NsizeC(2, sizeC)
                End If
                NsizeC(0, sizeC) = tank4(2, okyaku)
                NsizeC(1, sizeC) = tank4(3, okyaku)

            End If

        Next okyaku

        If shokisize = -1 Then shokisize = 0

        ReDim tateyoko(1, sizeA - 1)
        For n As Integer = 1 To sizeA
            For j As Integer = 0 To 1

                tateyoko(j, n - 1) = NsizeA(3 + j, n)
                i = i + 1

            Next j

        Next

        ReDim racio(sizeA - 1)

        For k As Integer = 0 To sizeA - 1
            racio(k) = tateyoko(1, k) / tateyoko(0, k)
        Next k

        ' Dialog5_A opens only after tateyoko and racio are rebuilt, so it sees this scan's
        ' tables.
        Dialog5_A.ShowDialog()

    End Sub

    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        ' Restarts the whole application; after a finished send this button reads 終了.
        Application.Restart()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Browsing starts at d9t12; a cancelled dialog or an empty selection leaves TextBox1
        ' unchanged.
        FolderBrowserDialog1.Description = "転送する画像データのフォルダを選んでください。"
        'ダイアログのデフォルトの選択位置を設定する
        FolderBrowserDialog1.SelectedPath = d9t12
        'ダイアログを表示する
        If (FolderBrowserDialog1.ShowDialog() = DialogResult.OK) Then
            'OKボタンがクリックされた時の処理
            Dim selectedPath As String = FolderBrowserDialog1.SelectedPath

            If selectedPath <> "" Then
                TextBox1.Text = selectedPath
            End If

        End If
    End Sub

    ''' <summary>
    ''' Sends the folder in TextBox1 as one order in a fixed sequence: confirm, reserve an order
    ''' number on the server, upload each image, upload the order list, build and upload the slip,
    ''' optionally print, then append the local and server order logs. Failures in the order-number
    ''' and server-log transfers end the send; failed image, list and slip uploads are only
    ''' collected in errormoji and reported.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click

        If System.IO.Directory.Exists(TextBox1.Text) = False Then
            System.Windows.Forms.MessageBox.Show("フォルダーが存在しません。")
            Exit Sub
        End If

        ' d9t5 and its log subfolder must exist before the order list and slip are written there.
        If Not (System.IO.Directory.Exists(d9t5)) Then
            System.IO.Directory.CreateDirectory(d9t5)
        End If

        If Not (System.IO.Directory.Exists(d9t5 + "\log")) Then
            System.IO.Directory.CreateDirectory(d9t5 + "\log")
        End If

        Dim folderParent As String = TextBox1.Text

        Dim iniStreamReader As Microsoft.VisualBasic.FileIO.TextFieldParser
        Dim iniast1() As String

        Dim nowtime As DateTime = Now
        Dim datest As String
        datest = nowtime.ToString("yyyy_MM_dd_HH_mm_ss")
        ' One timestamp names everything in this send: hacchuid keeps it bare for image names,
        ' while datest later gets _FA_ and the title appended.
        Dim hacchuid As String = datest
        Dim sp As String = datest.Replace("_", "")

        Dim kaisu As Integer = 0
        Dim atai As Integer = 0
        Dim atai2 As Integer = 0
        Dim sr2 As System.IO.StreamWriter
        Dim orderno As Integer = 0


        Dim fi As System.IO.FileInfo

        Dim filepath As String
        Dim betname As String
        Dim enctit As String

        Dim atarashiname As String


        Dim bibou As String = RichTextBox1.Text

        ' Untouched note text is replaced so the order list always carries an explicit note line.
        If bibou = "連絡事項：" Then
            bibou = "連絡事項：なし"

        End If


        Dim fmoji2 As String = ""
        Dim errormoji As String = "エラーファイル："
        Dim fstring1 As String
        Dim fmojisu As Integer
        Dim gyou(,) As String
        Dim gyou2(,) As Integer
        Dim fstring2 As String
        Dim moji As Integer
        Dim moji1 As Integer
        Dim kyou As Integer
        Dim gmei As String
        Dim filestr As String
        ' This first count covers only the top folder and six extensions in any case; subfolders
        ' and other file types are never sent.
        For Each fpath As String In System.IO.Directory.GetFiles(folderParent, "*.*",
System.IO.SearchOption.TopDirectoryOnly)
            fi = New System.IO.FileInfo(fpath)
            atarashiname = fi.Extension.ToLower
            If atarashiname = ".jpg" Or atarashiname = ".jpeg" Or atarashiname = ".bmp" Or atarashiname = ".tif" Or atarashiname = ".psd" Or atarashiname = ".raw" Then atai = atai + 1
        Next

        Dim msgResult As DialogResult = MessageBox.Show("現像所へ転送してもよろしいですか？" + vbCrLf + vbCrLf + "画像総数 ＝ " + atai.ToString + " 個", "転送確認", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)

        ' Cancelling here happens before any network call, so no order number is consumed.
        If msgResult = Windows.Forms.DialogResult.Cancel Then Exit Sub

        betname = ""
        atarashiname = ""


        ' Only the first line of the settings file is read; its first field must convert to
        ' Boolean, e.g. True or False, and the next two fields go into Form1.
        If System.IO.File.Exists("c:\flinkneo\tenpojoho.ini") Then
            iniStreamReader = New Microsoft.VisualBasic.FileIO.TextFieldParser("c:\flinkneo\tenpojoho.ini", System.Text.Encoding.GetEncoding("Shift_JIS"))
            iniStreamReader.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
            iniStreamReader.SetDelimiters(",")

            'CSVファイルを1行すべて読み込み
            iniast1 = iniStreamReader.ReadFields()

            iniStreamReader.Dispose()

            Form1.prboo = CType(iniast1(0), Boolean)
            Form1.prmise = iniast1(1)
            Form1.pritel = iniast1(2)

            ' Reloads the same speed clamp and account values as Load, plus the shop name, contact
            ' and phone used in the slip header.
            netspeed = My.Settings.netspeed1
            If netspeed < 100000 Or netspeed > 500000 Then netspeed = 100000
            Dialog12.TrackBar1.Value = netspeed
            tempoID = My.Settings.misecode1
            tempoPASS = My.Settings.ftppass1

            tenmei1 = My.Settings.tenmei1
            tentantou1 = My.Settings.tantousha1
            tendenwa1 = My.Settings.denwabangou1

            iniStreamReader.Dispose()
        Else
            ' After the warning and Dialog9, the send carries on with whatever the shared
            ' variables already hold.
            System.Windows.Forms.MessageBox.Show("設定ファイルエラー", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Dialog9.ShowDialog()
        End If

        ' The title becomes part of local folder and file names and of remote names, so the listed
        ' symbols and every character the system forbids in file names turn into underscores, e.g.
        ' 山田/様 becomes 山田_様.
        enctit = TextBox2.Text
        enctit = enctit.Replace("/", "_")
        enctit = enctit.Replace("\", "_")
        enctit = enctit.Replace(",", "_")
        enctit = enctit.Replace("$", "_")
        enctit = enctit.Replace("&", "_")
        enctit = enctit.Replace(Chr(22), "_")
        enctit = enctit.Replace("%", "_")
        enctit = enctit.Replace("'", "_")
        For Each c As Char In System.IO.Path.GetInvalidFileNameChars()
            enctit = enctit.Replace(c, "_")
        Next

        ' From here datest holds timestamp_FA_title, while hacchuid still holds the bare
        ' timestamp.
        datest = datest + "_FA_" + enctit

        hacchusho2 = d9t5 + "\log\" + datest + ".txt"
        ' The folder name repeats the title: datest already ends with it and ----FA_ plus the
        ' title follows.
        Dim folder2 As String = d9t5 + "\" + datest + "----FA_" + enctit

        If Not (System.IO.Directory.Exists(folder2)) Then
            System.IO.Directory.CreateDirectory(folder2)
        End If

        RichTextBox2.Text = "データ転送準備中"

        orderno = 0
        kaisu = 0

' The label and GoTo form a retry loop: kaisu counts failures, and the 51st failure in a row shows
' the error and ends the send, so at most 51 attempts are made. Every later transfer uses the same
' pattern.
orderjump1:

        Try
            ' The counter file is fetched over the local copy, since overwrite is True, with
            ' netspeed as the timeout.
            My.Computer.Network.DownloadFile(serverftp2 + "customer/orderno1.csv",
                        "c:\flinkneo\orderno1.csv", serverftp3, serverftp4, False, netspeed, True)
        Catch ex As Exception

            kaisu = kaisu + 1
            If kaisu < 51 Then GoTo orderjump1

            Form7.Close()
            System.Windows.Forms.MessageBox.Show(ex.Message)
            System.Windows.Forms.MessageBox.Show("インターネット回線接続エラーが起こりました転送作業を中断します。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try


        ' CSVファイルを開く
        Dim csvReader17 As New System.IO.StreamReader(
        "c:\flinkneo\orderno1.csv", System.Text.Encoding.GetEncoding("Shift_JIS"))

        ' ファイルを 1 行ずつ読み込む
        orderno = Val(csvReader17.ReadLine())
        ' ファイルを閉じる
        csvReader17.Close()

        ' The first line was read with Val, so a missing or non-numeric value counts as 0 and
        ' gives order 1. Numbers wrap after 9999999 so they fit the seven digits printed on the
        ' slip, e.g. 9999999 becomes 1.
        orderno = orderno + 1
        If orderno > 9999999 Then orderno = 1

        ' 書き込むファイルが既に存在している場合は、上書きする
        sr2 = New System.IO.StreamWriter(
  "c:\flinkneo\orderno1.csv", False, System.Text.Encoding.GetEncoding("Shift_JIS"))

        ' テキスト内に出力する
        sr2.Write(orderno.ToString)

        ' ファイルを閉じる
        sr2.Close()

        ' Writing the new value back reserves the number before any image goes out, so a later
        ' stop or failure still uses it up.
        kaisu = 0

orderjump2:

        Try
            My.Computer.Network.UploadFile(
                  "c:\flinkneo\orderno1.csv",
                   serverftp2 + "customer/orderno1.csv", serverftp3, serverftp4, False, netspeed, CType(-1, FileIO.UICancelOption))
        Catch ex As Exception

            kaisu = kaisu + 1
            If kaisu < 51 Then GoTo orderjump2

            Form7.Close()
            System.Windows.Forms.MessageBox.Show(ex.Message)
            System.Windows.Forms.MessageBox.Show("インターネット回線接続エラーが起こりました転送作業を中断します。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        ' This recount gives atai2, the progress denominator and the slip's image count; it runs
        ' after the number exchange, so files added since the confirmation are included.
        For Each fpath As String In System.IO.Directory.GetFiles(folderParent, "*.*",
System.IO.SearchOption.TopDirectoryOnly)
            fi = New System.IO.FileInfo(fpath)
            atarashiname = fi.Extension.ToLower
            If atarashiname = ".jpg" Or atarashiname = ".jpeg" Or atarashiname = ".bmp" Or atarashiname = ".tif" Or atarashiname = ".psd" Or atarashiname = ".raw" Then atai2 = atai2 + 1
        Next

        ' atai now counts images handled in this loop, whether or not their upload succeeded.
        atai = 0
        For Each fpath As String In System.IO.Directory.GetFiles(folderParent, "*.*",
System.IO.SearchOption.TopDirectoryOnly)
            fi = New System.IO.FileInfo(fpath)
            atarashiname = fi.Extension.ToLower
            If atarashiname = ".jpg" Or atarashiname = ".jpeg" Or atarashiname = ".bmp" Or atarashiname = ".tif" Or atarashiname = ".psd" Or atarashiname = ".raw" Then
                filepath = fi.Name

                ' betname keeps the first image name and fmoji2 later takes the last, giving the
                ' first ～ last range on the slip.
                If betname = "" Then betname = filepath

                ToolStripStatusLabel1.Text = filepath + "送信中"
                RichTextBox2.AppendText(vbCrLf + filepath + "送信中")
                RichTextBox2.ScrollToCaret()
                ' Progress is the share handled before this file, e.g. 3 of 8 gives CInt(37.5) =
                ' 38 by banker's rounding; the cap at 100 covers more files turning up than were
                ' counted.
                moji = CInt(atai / atai2 * 100)
                If moji > 100 Then moji = 100
                ToolStripProgressBar1.Value = moji
                Application.DoEvents()

                ' The stop label sets DialogResult to Cancel, and the DoEvents above lets that
                ' click run. The value is checked once per file before its upload. After Exit For,
                ' the send ends: no order list, slip, end markers or logs make it a whole order.
                If DialogResult = Windows.Forms.DialogResult.Cancel Then Exit For

                kaisu = 0

jumpne4:

                Try
                    ' Each image goes into the remote folder named from tempoID and tempoPASS as
                    ' hacchuid_size_paper_name. After 51 failed attempts the error is logged and
                    ' the loop moves on to the next file.
                    My.Computer.Network.UploadFile(
                       fpath,
                        serverftp2 + tempoID + tempoPASS + "/" + hacchuid + "_" + NsizeA(0, shokisize + 1) + "_" + NsizeA(1, shokisize + 1) + "_" + filepath, serverftp3, serverftp4, False, netspeed, CType(-1, FileIO.UICancelOption))
                Catch ex As Exception
                    kaisu = kaisu + 1
                    If kaisu < 51 Then GoTo jumpne4

                    RichTextBox2.AppendText(vbCrLf + filepath + "エラー " + ex.Message)
                    RichTextBox2.ScrollToCaret()
                    Application.DoEvents()
                    errormoji = errormoji + "/" + filepath + ":" + ex.Message

                End Try

                ' Every image, sent or not, adds one CSV line to bibou: order number, file name,
                ' size, paper, 1, an empty field, メモ：, product code, category and 3.
                bibou = bibou + vbCrLf + orderno.ToString + "," _
                        + filepath + "," + NsizeA(0, shokisize + 1) + "," + NsizeA(1, shokisize + 1) + "," + "1" + "," + "" + "," _
                        + "メモ：" + "," + NsizeA(6, shokisize + 1) + "," + NsizeA(7, shokisize + 1) + "," + "3"

                atai = atai + 1
            End If
        Next

        If DialogResult = Windows.Forms.DialogResult.Cancel Then Exit Sub

        ' filepath still holds the last image name from the loop.
        fmoji2 = filepath
        ToolStripProgressBar1.Value = 100
        Application.DoEvents()

        Dim datest5 As Integer = atai
        Dim datest6 As Integer = atai2


        ' The order list is written locally as log\<datest>_order2.log and uploaded under the name
        ' <datest>.csv.
        Dim orderok As String = d9t5 + "\log\" _
            + datest + "_" + "order2.log"

        filepath = datest + ".csv"

        ' Overwrites any earlier file with a blank line, the note, then one line per image.
        sr2 = New System.IO.StreamWriter(orderok, False, System.Text.Encoding.GetEncoding("Shift_JIS"))

        'ヘッダ部
        sr2.WriteLine(vbCrLf + bibou)

        ' ファイルを閉じる
        sr2.Close()
        kaisu = 0
        RichTextBox2.AppendText(vbCrLf + orderok + "送信中")
        RichTextBox2.ScrollToCaret()
        Application.DoEvents()

jumpne7:

        Try
            My.Computer.Network.UploadFile(
               orderok,
                serverftp2 + tempoID + tempoPASS + "/" + filepath, serverftp3, serverftp4, False, netspeed, CType(-1, FileIO.UICancelOption))
        Catch ex As Exception
            kaisu = kaisu + 1
            If kaisu < 51 Then GoTo jumpne7

            ' A failed order-list upload does not stop the slip and log steps; it only adds to
            ' errormoji.
            Form7.Close()
            RichTextBox2.AppendText(vbCrLf + filepath + "エラー " + ex.Message)
            RichTextBox2.ScrollToCaret()
            Application.DoEvents()
            errormoji = errormoji + "/" + filepath + ":" + ex.Message
        End Try

        ToolStripProgressBar1.Value = 0
        ToolStripStatusLabel1.Text = "完了"
        RichTextBox2.AppendText(vbCrLf + "送信完了")

        ' errormoji still equal to its starting label means no transfer failed; any appended text
        ' switches to the warning message.
        If errormoji = "エラーファイル：" Then
            System.Windows.Forms.MessageBox.Show("現像所へ送信完了", "作業完了", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Else
            System.Windows.Forms.MessageBox.Show("現像所へ送信完了 エラー転送あり。" + vbCrLf + vbCrLf _
                + "詳細は保存ファイル編集画面の注文内容でご確認ください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

        RichTextBox2.ScrollToCaret()
        Application.DoEvents()


        '==================================

        '発注書部分
        ReDim gyou(2, 0)
        ReDim gyou2(2, 0)

        ' kyou is the page number printed under the slip; it stays 1.
        kyou = 1

        '-----------------------------

        Form3.RichTextBox15.Text = "発　注　書　（控）　　　　注文操作日： " + Now.ToString("yyyy年MM月dd日　HH時mm分") + "　　注文番号：" + orderno.ToString("0000000") + vbCrLf

        ' The header joins kokyakuID1 with the shop values reloaded above and the cleaned title.
        Form3.RichTextBox15.AppendText(vbCrLf + "店コード：" + kokyakuID1 + "  店名：" + tenmei1 + "様　担当：" + tentantou1 + "様　 電話:" + tendenwa1 + vbCrLf + vbCrLf + "お客様名/付加名 等： " + enctit + vbCrLf)

        Form3.RichTextBox15.AppendText(vbCrLf + "┌──────────────────────────────────────────────────────────────┐")

        fstring1 = ""
        fmojisu = 0
        Dim syori As Integer = 0
        Dim mozi1 As Integer

        fstring1 = RichTextBox1.Text
        If fstring1 = "" Or fstring1 = "連絡事項：" Then fstring1 = "連絡事項：なし"
        fstring2 = ""

春1:
        ' Wraps the note into lines of at most 124 Shift_JIS bytes, where full-width characters
        ' take 2 bytes and half-width ones 1. Characters are dropped from the end one at a time
        ' until the prefix fits, that prefix is stored with its missing width, and the dropped
        ' tail is wrapped again; e.g. 70 full-width characters give a 62-character line with 0
        ' padding and an 8-character rest with 108 spaces.
        fmojisu = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(fstring1)
        If fmojisu > 124 Then
            mozi1 = 0
            For i As Integer = 1 To fstring1.Length
                fstring2 = Mid(fstring1, 1, fstring1.Length - i)
                fmojisu = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(fstring2)
                If fmojisu <= 124 Then
                    mozi1 = i
                    Exit For
                End If
            Next

            ' Rows grow one at a time with Preserve so earlier lines stay; the width preset on
            ' growth is overwritten just below.
            If UBound(gyou, 2) < syori Then
                ReDim Preserve gyou(2, syori)
                ReDim Preserve gyou2(2, syori)
                gyou2(0, syori) = 124
            End If

            gyou(0, syori) = fstring2
            gyou2(0, syori) = 124 - fmojisu
            syori = syori + 1
            fstring1 = Mid(fstring1, fstring1.Length - mozi1 + 1)
            GoTo 春1
        End If


        ' The last piece, now at most 124 bytes, always gets a row, so the box holds at least one
        ' line.
        If UBound(gyou, 2) < syori Then
            ReDim Preserve gyou(2, syori)
            ReDim Preserve gyou2(2, syori)
            gyou2(0, syori) = 124
        End If

        gyou(0, syori) = fstring1
        gyou2(0, syori) = 124 - fmojisu
        syori = syori + 1

        ' Space adds half-width spaces of one byte each, so every row's right border lands in the
        ' same column.
        For masa As Integer = 0 To syori - 1
            Form3.RichTextBox15.AppendText(vbCrLf + "│" + gyou(0, masa) + Space(gyou2(0, masa)) + "│")
        Next

        Form3.RichTextBox15.AppendText(vbCrLf + "└──────────────────────────────────────────────────────────────┘")


        ' The table has a file column 48 bytes wide, an 8-character count column and a 64-byte
        ' note column.
        Form3.RichTextBox15.AppendText(vbCrLf + "┌────────────────────────┬────┬────────────────────────────────┐")
        Form3.RichTextBox15.AppendText(vbCrLf + "│ファイル名　　　　　　　　　　　　　　　　　　　│枚数　　│　備考　　　　　　　　　　　　　　　　　　　　　　　　　　　　　│")
        Form3.RichTextBox15.AppendText(vbCrLf + "├────────────────────────┼────┼────────────────────────────────┤")

        Dim masu As Integer = moji1 + 9

        If Not (System.IO.Directory.Exists(d9t5)) Then
            System.IO.Directory.CreateDirectory(d9t5)
        End If

        If Not (System.IO.Directory.Exists(d9t5 + "\log")) Then
            System.IO.Directory.CreateDirectory(d9t5 + "\log")
        End If

        ' The arrays are reset for the table: column 0 holds the file-name range wrapped at 48
        ' bytes and column 1 the error text wrapped at 64 bytes.
        ReDim gyou(2, 0)
        ReDim gyou2(2, 0)

        '-----------------------------------------

        syori = 0


        ' With one image the range shows that name twice, e.g. a.jpg ～ a.jpg.
        fstring1 = betname + " ～ " + fmoji2
        fstring2 = ""

舞1:

        ' Same wrapping as the note box, at 48 bytes for the file column.
        fmojisu = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(fstring1)
        If fmojisu > 48 Then
            mozi1 = 0
            For i As Integer = 1 To fstring1.Length
                fstring2 = Mid(fstring1, 1, fstring1.Length - i)
                fmojisu = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(fstring2)
                If fmojisu <= 48 Then
                    mozi1 = i
                    Exit For
                End If
            Next
            ' A new row starts with full widths 48 and 64 in both columns, so a cell with no text
            ' in that row prints as all spaces.
            If UBound(gyou, 2) < syori Then
                ReDim Preserve gyou(2, syori)
                ReDim Preserve gyou2(2, syori)
                gyou2(0, syori) = 48
                gyou2(1, syori) = 64

            End If
            gyou(0, syori) = fstring2
            gyou2(0, syori) = 48 - fmojisu
            syori = syori + 1
            fstring1 = Mid(fstring1, fstring1.Length - mozi1 + 1)
            GoTo 舞1
        End If


        If UBound(gyou, 2) < syori Then
            ReDim Preserve gyou(2, syori)
            ReDim Preserve gyou2(2, syori)
            gyou2(0, syori) = 48
            gyou2(1, syori) = 64

        End If

        gyou(0, syori) = fstring1
        gyou2(0, syori) = 48 - fmojisu
        syori = syori + 1

        ' moji1 keeps the file column's row count while syori restarts at 0 for the error column.
        moji1 = syori
        syori = 0

        ' With no failures the note column is empty, so its single row is 64 spaces.
        If errormoji = "エラーファイル：" Then errormoji = ""
        fstring1 = errormoji
        fstring2 = ""

春4:
        ' Error text wraps at 64 bytes into column 1, filling rows from the top beside the file
        ' column.
        fmojisu = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(fstring1)
        If fmojisu > 64 Then
            mozi1 = 0
            For i As Integer = 1 To fstring1.Length
                fstring2 = Mid(fstring1, 1, fstring1.Length - i)
                fmojisu = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(fstring2)
                If fmojisu <= 64 Then
                    mozi1 = i
                    Exit For
                End If
            Next

            If UBound(gyou, 2) < syori Then
                ReDim Preserve gyou(2, syori)
                ReDim Preserve gyou2(2, syori)
                gyou2(0, syori) = 48
                gyou2(1, syori) = 64

            End If

            gyou(1, syori) = fstring2

            gyou2(1, syori) = 64 - fmojisu
            syori = syori + 1
            fstring1 = Mid(fstring1, fstring1.Length - mozi1 + 1)
            GoTo 春4
        End If


        If UBound(gyou, 2) < syori Then
            ReDim Preserve gyou(2, syori)
            ReDim Preserve gyou2(2, syori)
            gyou2(0, syori) = 48
            gyou2(1, syori) = 64

        End If
        gyou(1, syori) = fstring1

        gyou2(1, syori) = 64 - fmojisu
        syori = syori + 1

        ' The table has as many rows as the taller column, e.g. 2 file rows and 3 error rows give
        ' 3; a missing cell prints as empty text plus its preset padding.
        If moji1 < syori Then moji1 = syori

        masu = masu + (moji1 + 4)

        For masa As Integer = 0 To moji1 - 1

            If masa = 0 Then
                ' Only the first row shows the image count atai2, left-aligned in 8 characters;
                ' later rows leave that column blank.
                Form3.RichTextBox15.AppendText(vbCrLf + "│" + gyou(0, masa) + Space(gyou2(0, masa)) + "│" & atai2.ToString.PadRight(8) + "│" + gyou(1, masa) + Space(gyou2(1, masa)) + "│")
            Else
                Form3.RichTextBox15.AppendText(vbCrLf + "│" + gyou(0, masa) + Space(gyou2(0, masa)) + "│" & Space(8) + "│" + gyou(1, masa) + Space(gyou2(1, masa)) + "│")
            End If

        Next

        Form3.RichTextBox15.AppendText(vbCrLf + "└────────────────────────┴────┴────────────────────────────────┘")
        Form3.RichTextBox15.AppendText(vbCrLf + "　　　　　　　　　　　　　　　　　　　　　　　　　　　　    　　　　　─" + kyou.ToString + "─ ")

        ' The slip is appended to hacchusho2, not overwritten, and that file is uploaded under the
        ' bare timestamp with .txt.
        sr2 = New System.IO.StreamWriter(hacchusho2, True, System.Text.Encoding.GetEncoding("Shift_JIS"))

        sr2.Write(Form3.RichTextBox15.Text)

        ' ファイルを閉じる
        sr2.Close()

        filepath = nowtime.ToString("yyyy_MM_dd_HH_mm_ss") + ".txt"

        kaisu = 0

        RichTextBox2.AppendText(vbCrLf + filepath + "送信中")
        RichTextBox2.ScrollToCaret()
        Application.DoEvents()


jumpne2:


        Try
            My.Computer.Network.UploadFile(
               hacchusho2,
               serverftp2 + tempoID + tempoPASS + "/" + filepath, serverftp3, serverftp4, False, netspeed, CType(-1, FileIO.UICancelOption))
        Catch ex As Exception
            ' As with the order list, a failed slip upload is recorded and the remaining steps
            ' still run.
            kaisu = kaisu + 1
            If kaisu < 51 Then GoTo jumpne2
            Form7.Close()
            RichTextBox2.AppendText(vbCrLf + filepath + "エラー " + ex.Message)
            RichTextBox2.ScrollToCaret()
            Application.DoEvents()
            errormoji = errormoji + "/" + filepath + ":" + ex.Message
        End Try


        RichTextBox2.AppendText(vbCrLf + filepath + "送信完了")
        RichTextBox2.ScrollToCaret()
        Application.DoEvents()

        Dim myResult As DialogResult = MessageBox.Show("発注書を印刷しますか？", "発注書印刷", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If myResult = Windows.Forms.DialogResult.Yes Then

            ' Margins are in hundredths of an inch: left from Dialog9's number box, right 0, top
            ' and bottom 10.
            Dialog9.pagesetting.Margins = New Printing.Margins(Convert.ToInt32(Dialog9.NumericUpDown1.Value), 0, 10, 10)

            PrintDocument1.DefaultPageSettings = Dialog9.pagesetting
            ' Print raises PrintDocument1_PrintPage, which draws the slip text.
            PrintDocument1.Print()

        End If

        Dim pcselect As String = ""

        Dim sr As System.IO.StreamWriter
        ' order.log in d9t5 grows by one entry per finished send.
        sr = New System.IO.StreamWriter(d9t5 + "\" + "order.log", True, System.Text.Encoding.GetEncoding("Shift_JIS"))

        '発注書書き込み
        pcselect = vbCrLf + orderno.ToString + "," _
             + "FolderAll_" + enctit + "," _
            + Val(NsizeA(6, shokisize + 1)).ToString("000") + ":" + NsizeA(0, shokisize + 1) + "/" + NsizeA(1, shokisize + 1) + " ,送信済," + CStr(nowtime) + "," _
            + "," + datest + "----FA_" + enctit + "," + "3" + "," + NsizeA(6, shokisize + 1) + "," + NsizeA(7, shokisize + 1)
        ' Fields: order number, FolderAll_ with the title, three-digit code with size/paper, 送信済,
        ' send time, an empty field, the order folder name, 3, code and category.
        sr.WriteLine(vbCrLf + pcselect)
        ' ファイルを閉じる
        sr.Close()

        ' The server log line starts with status 未処理 and the order number padded to seven digits,
        ' e.g. 42 gives 0000042; the code is padded to three, e.g. 7 gives 007.
        filestr = "未処理," + orderno.ToString("0000000") + "," + nowtime.ToString("yyyy_MM_dd_HH_mm_ss") + "_FA_" + enctit + "," + "3" + "," + NsizeA(7, shokisize + 1) + "," + Val(NsizeA(6, shokisize + 1)).ToString("000") + ":" + NsizeA(0, shokisize + 1) + "/" + NsizeA(1, shokisize + 1) + "," + Now.ToString("yyyy/MM/dd HH:mm")

        ' The per-shop server log is fetched over orderkanri.csv, one line is appended, and the
        ' file is uploaded back; a failure in either transfer ends the handler before Button7
        ' changes.
        gmei = d9t5 + "\orderkanri.csv"
        filepath = "orderlog_" + tempoID + ".csv"

        kaisu = 0

orderjump3:

        Try
            My.Computer.Network.DownloadFile(serverftp2 + "logs/" + filepath,
                        gmei, serverftp3, serverftp4, False, netspeed, True)
        Catch ex As Exception

            kaisu = kaisu + 1
            If kaisu < 51 Then GoTo orderjump3

            Form7.Close()
            System.Windows.Forms.MessageBox.Show(ex.Message)
            System.Windows.Forms.MessageBox.Show("インターネット回線接続エラーが起こりました転送作業を中断します。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Exit Sub
        End Try

        ' ファイルを開く
        sr2 = New System.IO.StreamWriter(gmei, True, System.Text.Encoding.GetEncoding("Shift_JIS"))

        ' テキスト内に出力する
        sr2.WriteLine(vbCrLf + filestr)

        ' ファイルを閉じる
        sr2.Close()

        kaisu = 0
orderjump4:

        Try
            My.Computer.Network.UploadFile(
                   gmei,
                    serverftp2 + "logs/" + filepath, serverftp3, serverftp4, False, netspeed, CType(-1, FileIO.UICancelOption))
        Catch ex As Exception

            kaisu = kaisu + 1
            If kaisu < 51 Then GoTo orderjump4

            Form7.Close()
            System.Windows.Forms.MessageBox.Show(ex.Message)
            System.Windows.Forms.MessageBox.Show("インターネット回線接続エラーが起こりました転送作業を中断します。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        ' Reached only when the whole sequence ran without an early exit.
        Button7.Text = "終了"

    End Sub

    Private Sub 管理画面ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 管理画面ToolStripMenuItem.Click
        menuwatari = 0
        Form2.ShowDialog()

    End Sub

    ''' <summary>
    ''' Does not interrupt a transfer already running; Load clears the value for the next run.
    ''' </summary>
    Private Sub ToolStripStatusLabel2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripStatusLabel2.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Draws the whole slip text from the top-left margin corner on one page; with HasMorePages
    ''' False, text past the page bottom is not carried onto another page. Drawing errors are shown
    ''' in a message box instead of being thrown.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Try
            Using slipFont As New Font("ＭＳ ゴシック", 11)
                e.Graphics.DrawString(Form3.RichTextBox15.Text, slipFont, Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Top)
            End Using
            e.HasMorePages = False
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' watashi1 is set to -2 before Dialog10 opens; afterwards the label is rebuilt from NsizeA row
    ''' shokisize + 1, so any change to shokisize made while the dialog was open shows up.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Form1.watashi1 = -2
        Dialog10.ShowDialog()
        Button3.Text = "サイズ/面種 ＝ " & NsizeA(0, shokisize + 1) & "/" & NsizeA(1, shokisize + 1)
    End Sub
End Class
