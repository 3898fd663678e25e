''' <summary>
''' Lets the user pick a folder of images and send every file with a listed image extension to the
''' server over FTP as one order. Button5_Click or Button6_Click_1 first rebuilds the module-level
''' size tables NsizeA, NsizeB and NsizeC from the rows of tank4 and chooses a default entry,
''' shokisize. Button2_Click then reads entry shokisize + 1 of NsizeA to name each uploaded file and
''' to fill the order slip and the logs. The send runs as a fixed sequence: allocate an order
''' number, upload a START marker, upload the images, upload the order CSV and two END2 markers,
''' check the server's file list, then append to the local and remote order logs. Much of the state
''' is shared with other forms and module fields, such as tempoID, netspeed and Form3.RichTextBox15,
''' which holds the slip text.
''' </summary>
Public Class Dialog20
    Dim hacchusho As String
    ''' <summary>
    ''' Path of the slip text file under d9t5\log, set in Button2_Click once the customer name is
    ''' known; the slip text is appended to it after the upload.
    ''' </summary>
    Dim hacchusho2 As String
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' ShowDialog blocks, so the text is copied back only after Dialog18 closes, and it is copied
    ''' back however that dialog was closed.
    ''' </summary>
    Private Sub RichTextBox1_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles RichTextBox1.MouseClick
        Dialog18.RichTextBox1.Text = RichTextBox1.Text
        Dialog18.ShowDialog()
        RichTextBox1.Text = Dialog18.RichTextBox1.Text
    End Sub

    ''' <summary>
    ''' Shared by the text box and the panel, so a drop works on either; the DragDrop handler below
    ''' expects only file-drop data to get through.
    ''' </summary>
    Private Sub vlBox1_DragEnter(ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.DragEventArgs) _
    Handles TextBox1.DragEnter, Panel1.DragEnter

        'データがファイルであるかを調べる
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            'ファイルならドロップ可
            e.Effect = DragDropEffects.All
        Else
            'ファイル以外はドロップ不可とする
            e.Effect = DragDropEffects.None
        End If
    End Sub
    Private Sub vlBox1_DragDrop(sender As System.Object, _
    e As System.Windows.Forms.DragEventArgs) _
    Handles TextBox1.DragDrop, Panel1.DragDrop
        'ドロップされたすべてのファイル名を取得する

        Dim fnames As String() = CType(e.Data.GetData(DataFormats.FileDrop, False), String())
        ' Only the first dropped path is looked at, and only a directory is taken; dropped files
        ' are ignored without a message.
        If System.IO.Directory.Exists(fnames(0)) Then
            TextBox1.Text = fnames(0)
        End If
        Application.DoEvents()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs)
        Dialog5_A.ShowDialog()
    End Sub
    ''' <summary>
    ''' Enlarges the form into its full sending layout, stores order type 3, and scans tank4 for
    ''' rows whose column 4 flag is "true" to build the size tables used by Button2_Click.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' The maximum is raised before Height and Width are set, because a form's size is clamped
        ' to MaximumSize.
        MaximumSize = New Size(680, 700)
        Me.Height = 700
        Me.Width = 680
        TopMost = False
        ' The management-menu handler disables this button and asks the user to press this one
        ' again, so this is the handler that re-enables sending.
        Button2.Enabled = True
        Button2.Text = "送信開始"
        AutoScroll = True
        mode1 = 3
        If usernameA = "" Then
            Label7.Text = "ＩＤ：" & tempoID
        Else
            Label7.Text = "ユーザー：" & usernameA & " ＩＤ：" & tempoID
        End If
        ' Overwrites the file with the single number in mode1, here always "3", in Shift_JIS;
        ' Button6_Click_1 writes the same file with whatever mode1 then holds.
        Dim SW As New System.IO.StreamWriter("c:\flinkneo\ordertype1.csv", False, System.Text.Encoding.GetEncoding("Shift_JIS"))
        SW.Write(mode1.ToString())
        'ファイルを閉じる
        SW.Close()
        mode2 = 1

        StatusStrip1.Visible = True
        RichTextBox2.Text = ""
        Button6.Visible = False
        Dim p As Integer = 0
        ' Only the counts restart here; the arrays keep their current size, so slots past the new
        ' sizeA can still hold rows from an earlier scan.
        sizeA = 0
        sizeB = 0
        sizeC = 0

        ' -1 means no row matched the saved default yet; it is turned into 0 after the scan, so
        ' the first entry becomes the default.
        shokisize = -1
        ' Scans a fixed 2000 rows, so tank4, Fsize and FsizeN must each have an index 1999 in the
        ' dimension read here.
        For i = 0 To 1999
            p = p + 1
            ' A row enters NsizeA only if column 5 is filled and column 4 reads "true" in any
            ' letter case.
            If tank4(5, i) <> "" And tank4(4, i) <> "" Then
                If tank4(4, i).ToLower = "true" Then
                    ' NsizeA, NsizeAF and NsizeAFN are 1-based, with slot 0 unused, while kkeik is
                    ' 0-based; the third matching row goes to NsizeA(…, 3) and kkeik(2).
                    sizeA = sizeA + 1
                    ' ReDim Preserve can only change the last dimension, which is why the entry
                    ' index is the second dimension; the arrays grow one slot at a time, only when
                    ' needed.
                    If UBound(NsizeA, 2) < sizeA Then
                        ReDim Preserve NsizeA(7, sizeA)
                        ReDim Preserve kkeik(sizeA - 1)
                        ReDim Preserve NsizeAF(sizeA)
                        ReDim Preserve NsizeAFN(sizeA)
                    End If
                    ' Fields 0 and 1 name the size and finish in file names and on the slip,
                    ' fields 3 and 4 must be whole numbers for the CInt below, and fields 6 and 7
                    ' go into the order logs.
                    NsizeA(0, sizeA) = tank4(5, i)
                    NsizeA(1, sizeA) = tank4(6, i)
                    NsizeA(2, sizeA) = tank4(8, i)
                    NsizeA(3, sizeA) = tank4(9, i)
                    NsizeA(4, sizeA) = tank4(10, i)
                    NsizeA(5, sizeA) = tank4(2, i)
                    NsizeA(6, sizeA) = tank4(0, i)
                    NsizeA(7, sizeA) = tank4(7, i)
                    NsizeAF(sizeA) = Fsize(i)
                    NsizeAFN(sizeA) = FsizeN(i)
                    ' Val turns a blank or non-numeric column 11 into 0 instead of failing.
                    kkeik(sizeA - 1) = Val(tank4(11, i))
                    ' The default is the row whose column 0 equals the saved ssize3 setting; if
                    ' several rows match, the last one wins, and shokisize keeps the 0-based
                    ' index.
                    If Val(NsizeA(6, sizeA)) = My.Settings.ssize3 Then
                        shokisize = sizeA - 1
                    End If
                End If
            End If

            ' Independent of the NsizeA test: any row with column 8 set to "true" is counted, even
            ' if its column 5 is empty; entries are 1-based and hold columns 2 and 3.
            If tank4(8, i) <> "" Then
                If tank4(8, i).ToLower = "true" Then
                    sizeB = sizeB + 1
                    If UBound(NsizeB, 2) < sizeB Then
                        ReDim Preserve NsizeB(2, sizeB)
                    End If
                    NsizeB(0, sizeB) = tank4(2, i)
                    NsizeB(1, sizeB) = tank4(3, i)
                End If
            End If
            ' Same as the NsizeB block, but driven by column 9.
            If tank4(9, i) <> "" Then
                If tank4(9, i).ToLower = "true" Then
                    sizeC = sizeC + 1
                    If UBound(NsizeC, 2) < sizeC Then
                        ReDim Preserve NsizeC(2, sizeC)
                    End If
                    NsizeC(0, sizeC) = tank4(2, i)
                    NsizeC(1, sizeC) = tank4(3, i)
                End If
            End If
        Next i

        If shokisize = -1 Then shokisize = 0
        ' shokisize is 0-based while NsizeA is 1-based, hence the +1; with shokisize 0 the caption
        ' shows NsizeA(0, 1)/NsizeA(1, 1).
        Button3.Text = "サイズ/面種 ＝ " & NsizeA(0, shokisize + 1) & "/" & NsizeA(1, shokisize + 1)
        ' tateyoko(0, k) takes NsizeA(3, k + 1), which is tank4 column 9, and tateyoko(1, k) takes
        ' NsizeA(4, k + 1), which is column 10; CInt throws if either is blank or not numeric.
        ReDim tateyoko(1, sizeA - 1)
        Dim j As Integer
        Dim t As Integer

        For i = 1 To sizeA
            j = 0
            ' The loop runs exactly twice, for j = 0 and j = 1.
            Do
                tateyoko(j, i - 1) = CInt(NsizeA(3 + j, i))
                p = p + 1
                j = j + 1
            Loop Until j > 1
        Next i
        ReDim racio(sizeA - 1)

        ' racio(k) is the second stored number divided by the first, as a floating-point result;
        ' for 127 and 178 it is about 1.40.
        For i = 0 To sizeA - 1
            racio(i) = tateyoko(1, i) / tateyoko(0, i)
        Next i

        If usernameA = "" Then
            Label7.Text = "ＩＤ：" & tempoID
        Else
            Label7.Text = "ユーザー：" & usernameA & " ＩＤ：" & tempoID
        End If
    End Sub

    ''' <summary>
    ''' Same scan as Button5_Click, with three differences: column 3 is the flag, the default comes
    ''' from ssize2, and the tables are emptied first; the form then steps aside for Dialog5_A.
    ''' </summary>
    Private Sub Button6_Click_1(sender As Object, e As EventArgs) Handles Button6.Click
        mode2 = 2
        mode10 = 2
        mode2hiduke = False
        ' Writes the current mode1 unchanged; this handler does not set it.
        Dim SW As New System.IO.StreamWriter("c:\flinkneo\ordertype1.csv", False, System.Text.Encoding.GetEncoding("Shift_JIS"))
        SW.Write(mode1.ToString())
        SW.Close()
        Dim p As Integer = 0
        sizeA = 0
        sizeB = 0
        sizeC = 0
        ' ReDim without Preserve discards the old entries, so stale rows from an earlier scan
        ' cannot survive here, unlike in Button5_Click.
        ReDim NsizeA(7, sizeA)
        ReDim kkeik(sizeA)
        ReDim NsizeAF(sizeA)
        ReDim NsizeAFN(sizeA)
        shokisize = -1
        For i = 0 To 1999
            p = p + 1
            ' Column 3 is also stored as the second value of NsizeB and NsizeC entries, so the
            ' same row can feed all three tables.
            If tank4(5, i) <> "" And tank4(3, i) <> "" Then
                If tank4(3, i).ToLower = "true" Then
                    sizeA = sizeA + 1
                    If UBound(NsizeA, 2) < sizeA Then
                        ReDim Preserve NsizeA(7, sizeA)
                        ReDim Preserve kkeik(sizeA - 1)
                        ReDim Preserve NsizeAF(sizeA)
                        ReDim Preserve NsizeAFN(sizeA)
                    End If
                    NsizeA(0, sizeA) = tank4(5, i)
                    NsizeA(1, sizeA) = tank4(6, i)
                    NsizeA(2, sizeA) = tank4(8, i)
                    NsizeA(3, sizeA) = tank4(9, i)
                    NsizeA(4, sizeA) = tank4(10, i)
                    NsizeA(5, sizeA) = tank4(2, i)
                    NsizeA(6, sizeA) = tank4(0, i)
                    NsizeA(7, sizeA) = tank4(7, i)
                    NsizeAF(sizeA) = Fsize(i)
                    NsizeAFN(sizeA) = FsizeN(i)
                    kkeik(sizeA - 1) = Val(tank4(11, i))
                    If Val(NsizeA(6, sizeA)) = My.Settings.ssize2 Then
                        shokisize = sizeA - 1
                    End If
                End If
            End If

            If tank4(8, i) <> "" Then
                If tank4(8, i).ToLower = "true" Then
                    sizeB = sizeB + 1
                    If UBound(NsizeB, 2) < sizeB Then
                        ReDim Preserve NsizeB(2, sizeB)
                    End If
                    NsizeB(0, sizeB) = tank4(2, i)
                    NsizeB(1, sizeB) = tank4(3, i)
                End If
            End If
            If tank4(9, i) <> "" Then
                If tank4(9, i).ToLower = "true" Then
                    sizeC = sizeC + 1
                    If UBound(NsizeC, 2) < sizeC Then
                        ReDim Preserve NsizeC(2, sizeC)
                    End If
                    NsizeC(0, sizeC) = tank4(2, i)
                    NsizeC(1, sizeC) = tank4(3, i)
                End If
            End If
        Next i
        If shokisize = -1 Then shokisize = 0
        ReDim tateyoko(1, sizeA - 1)
        Dim j As Integer
        Dim t As Integer

        For i = 1 To sizeA
            j = 0
            Do
                tateyoko(j, i - 1) = CInt(NsizeA(3 + j, i))
                p = p + 1
                j = j + 1
            Loop Until j > 1
        Next i
        ReDim racio(sizeA - 1)

        For i = 0 To sizeA - 1
            racio(i) = tateyoko(1, i) / tateyoko(0, i)
        Next i
        ' This form gives up TopMost and minimizes so that Dialog5_A, made TopMost, shows above
        ' it; ShowDialog blocks until that dialog closes.
        TopMost = False
        WindowState = FormWindowState.Minimized
        Dialog5_A.TopMost = True
        Dialog5_A.ShowDialog()
        ' Minimized without a window manager, this dialog stays on screen; from a later opening
        ' on, its window is newer than the order screen's and would cover it.
        Form1.BringToFront()


    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' Form17 is restored and shown before this dialog closes; after a successful send this
        ' button reads "終了".
        Form17.Show()
        Form17.WindowState = FormWindowState.Normal
        Form17.TopLevel = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' The browser opens at d9t12, and the chosen folder is copied to TextBox1 only on OK with a
    ''' non-empty path.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        FolderBrowserDialog1.Description =
            "転送する画像データのフォルダを選んでください。"

        'はじめのフォルダを指定する
        FolderBrowserDialog1.SelectedPath = d9t12

        'ダイアログを表示する
        Dim dlgResult As System.Windows.Forms.DialogResult = FolderBrowserDialog1.ShowDialog()

        'OKボタンがクリックされたとき、選択されたフォルダを表示する
        If dlgResult = System.Windows.Forms.DialogResult.OK Then

            Dim Directory As String = FolderBrowserDialog1.SelectedPath
            If Not Directory = "" Then
                TextBox1.Text = Directory
            End If
        End If

    End Sub
    ''' <summary>
    ''' Runs a whole order: checks the input and settings, reads a server-closed flag, counts the
    ''' images and asks for confirmation, takes the next order number, uploads START, the images,
    ''' the order CSV and the END2 markers, checks the server's file list, prints the slip if asked,
    ''' and appends to the order logs. Each network step retries up to a fixed count; some failures
    ''' abort, others are only recorded in lognoname2.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Val of an empty or non-numeric text is 0, so a blank count is also refused; the text box
        ' and the up-down control are kept in step by the two change handlers at the end of the
        ' class.
        If Val(TextBox3.Text) = 0 Or NumericUpDown1.Value = 0 Then
            MessageBox.Show("枚数０枚は転送できません。")
            Exit Sub
        End If
        If System.IO.Directory.Exists(TextBox1.Text) = False Then
            MessageBox.Show("フォルダーが存在しません。")
            Exit Sub
        End If
        ' Local log files are written under d9t5\log later on, so both folders are created here
        ' when missing.
        If Not System.IO.Directory.Exists(d9t5) Then
            System.IO.Directory.CreateDirectory(d9t5)
        End If
        If Not System.IO.Directory.Exists(d9t5 & "\log") Then
            System.IO.Directory.CreateDirectory(d9t5 & "\log")
        End If

        TopMost = True
        TopLevel = True
        Dim filenamesort As String

        filenamesort = TextBox1.Text
        Dim time As DateTime = Now
        ' One timestamp in the form yyyy_MM_dd_HH_mm_ss is taken for the whole send, so the START
        ' and END2 markers, the slip and the uploaded images share the same stamp; outTime2 keeps
        ' this bare form.
        Dim outTime As String = time.ToString("yyyy_MM_dd_HH_mm_ss")
        Dim outTime2 As String = outTime
        outTime.Replace("_", "")
        Dim xyz As Integer = 0
        Dim fflg As Integer = 0
        Dim pppp As Integer = 0
        Dim SW As System.IO.StreamWriter
        Dim sw2 As String = ""
        Dim kensu As Integer = 0
        Dim FSz As System.IO.FileInfo
        Dim tempo As String
        Dim tempo2 As String
        Dim tempo3 As String
        Dim tempo4 As String

        Dim onflg As String = "c:\flinkneo\on.ini"
        Dim onflg2 As String = "off"
        Dim lognoshorui As String = ""
        Dim lognoname As String = ""
        Dim searchOpt As System.IO.SearchOption
        ' These three settings fill the shop line at the top of the slip.
        tenmei1 = My.Settings.tenmei1
        tentantou1 = My.Settings.tantousha1
        tendenwa1 = My.Settings.denwabangou1
        ' Half-width and full-width spaces are removed only for this emptiness check; the uploads
        ' below use tempoID and tempoPASS as they are.
        tempo = tempoID.Replace(" ", "")
        tempo = tempo.Replace("　", "")
        tempo2 = tempoPASS.Replace(" ", "")
        tempo2 = tempo2.Replace("　", "")
        ' If the ID, the password or any of the four server values is empty, the send stops and
        ' Dialog12 opens; the user has to press send again afterwards.
        If tempo = "" Or tempo2 = "" Or serverftp = "" Or serverftp2 = "" Or serverftp3 = "" Or serverftp4 = "" Then
            MessageBox.Show("接続設定ファイルエラー", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TopMost = False
            Dialog12.ShowDialog()
            Exit Sub
        End If
        ' The same search option is used for all three folder scans, so the counts in the
        ' confirmation, the progress bar and the upload loop agree.
        If CheckBox1.Checked = True Then
            searchOpt = System.IO.SearchOption.AllDirectories
        Else
            searchOpt = System.IO.SearchOption.TopDirectoryOnly
        End If
        tempo4 = "orderlog_" & tempoID & "on.ini"
        'FTPからorderlog_***on.iniを取得
        xyz = 0
        ' Retry pattern used throughout: a failed call raises xyz and retries until 51 attempts
        ' have failed. Here a final failure is ignored, and netspeed is passed as the connection
        ' timeout in milliseconds.
        Do
            Try
                My.Computer.Network.DownloadFile(serverftp &
                    "logs/" & tempo4,
                    onflg, "", "", False, netspeed, True)
            Catch ex As Exception
                xyz = xyz + 1
                If xyz < 51 Then
                    Continue Do
                End If
            End Try
            Exit Do
        Loop
        ' If every download failed, an on.ini left from an earlier run is read instead; if no file
        ' exists, onflg2 keeps "off" and sending goes on.
        If System.IO.File.Exists(onflg) Then
            'ファイル入力ストリームを作成する
            Dim Sr As New System.IO.StreamReader(onflg, System.Text.Encoding.GetEncoding("Shift_JIS"))
            onflg2 = Sr.ReadLine
            'ファイルを閉じる
            Sr.Close()
        End If
        ' Only an exact "on" on the first line blocks the send.
        If onflg2 = "on" Then
            Form7.Close()
            MessageBox.Show("現在サーバーは一時閉鎖中です。", "サーバー閉鎖中", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Starts as the note text and gets one CSV line per image; it becomes the _order2.log file
        ' that is uploaded as the order CSV.
        Dim lognoshorui2 As String = RichTextBox1.Text
        If lognoshorui2 = "連絡事項：" Then lognoshorui2 = "連絡事項：なし"
        Dim stringtempo As String = ""
        Dim stringtempo2 As String = ""
        Dim lognoname2 As String = "エラーファイル："
        xyz = 0
        ' Counts the files whose extension, lowercased, is one of the six listed, so ".JPG"
        ' counts; no other files are ever sent.
        For Each fpath As String In System.IO.Directory.GetFiles(filenamesort, "*.*", searchOpt)
            FSz = New System.IO.FileInfo(fpath)
            tempo3 = FSz.Extension.ToLower
            If tempo3 = ".jpg" Or tempo3 = ".jpeg" Or tempo3 = ".bmp" Or tempo3 = ".tif" Or tempo3 = ".psd" Or tempo3 = ".raw" Then
                xyz = xyz + 1
            End If

        Next
        If xyz = 0 Then
            MessageBox.Show("有効な画像ファイルが見つかりませんでした。" & vbCrLf & vbCrLf & "転送を中止します。", "ファイルエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The total shown is the per-image count times the number of images; 12 images at 2 each
        ' gives 24.
        Dim result As DialogResult = MessageBox.Show("現像所へ転送してもよろしいですか？" & vbCrLf & vbCrLf & "画像コマ数＝" & xyz.ToString & "個 各" & TextBox3.Text & "枚 総枚数＝" & (Val(TextBox3.Text) * xyz).ToString & "枚", "転送確認",
            MessageBoxButtons.OKCancel,
            MessageBoxIcon.Question)
        Dim ii As Integer

        If result <> DialogResult.Cancel Then
            Dim tempa() As String
            tempo4 = ""
            tempo3 = ""
            ' Only the first record of tenpojoho.ini is read, and its three fields go to Form1; if
            ' the file is missing, a message is shown and Dialog9 opens, but the send still goes
            ' on.
            If System.IO.File.Exists("c:\flinkneo\tenpojoho.ini") Then
                Dim tpc As New Microsoft.VisualBasic.FileIO.TextFieldParser _
                            ("c:\flinkneo\tenpojoho.ini", System.Text.Encoding.GetEncoding("Shift_JIS"))
                tpc.TextFieldType = FileIO.FieldType.Delimited
                tpc.SetDelimiters(",")
                tempa = tpc.ReadFields()
                tpc.Dispose()
                Form1.prboo = tempa(0)
                Form1.prmise = tempa(1)
                Form1.pritel = tempa(2)
                netspeed = My.Settings.netspeed1
                ' A timeout outside 100000–500000 ms, that is 100–500 seconds, falls back to
                ' 100000.
                If netspeed < 100000 Or netspeed > 500000 Then
                    netspeed = 100000
                End If
                Dialog12.TrackBar1.Value = netspeed
                tpc.Dispose()
            Else
                MessageBox.Show("設定ファイルエラー", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Dialog9.ShowDialog()
            End If
            ' The customer name is made fit for file and folder names, since it becomes part of
            ' the local folder, the remote CSV name and the logs; "Tanaka / A&B" becomes
            ' "Tanaka___A_B".
            Dim tempfa As String = TextBox2.Text
            tempfa = tempfa.Replace("/", "_")
            tempfa = tempfa.Replace("\", "_")
            tempfa = tempfa.Replace(",", "_")
            tempfa = tempfa.Replace("$", "_")
            tempfa = tempfa.Replace("&", "_")
            tempfa = tempfa.Replace(ChrW(22), "_")
            tempfa = tempfa.Replace("%", "_")
            tempfa = tempfa.Replace("'", "_")
            tempfa = tempfa.Replace(" ", "_")
            tempfa = tempfa.Replace("　", "_")
            For Each c As Char In System.IO.Path.GetInvalidFileNameChars()
                tempfa = tempfa.Replace(c, "_")
            Next
            ' outTime becomes "<stamp>_FA_<name>"; the slip file and the order logs are named from
            ' it.
            outTime = outTime & "_FA_" & tempfa
            hacchusho2 = d9t5 & "\log\" & outTime & ".txt"


            ' Because outTime already ends in "_FA_<name>", this folder name holds the name twice,
            ' as "<stamp>_FA_<name>----FA_<name>"; nothing is written into it here.
            tempo = d9t5 & "\" & outTime & "----" & "FA_" & tempfa
            If Not System.IO.Directory.Exists(tempo) Then
                System.IO.Directory.CreateDirectory(tempo)
            End If
            RichTextBox2.Text = "データ転送準備中"
            'FTPから控え用発注番号の取得orderno1.csv
            ii = 0
            'FTPからorderno1.csvの取得
            xyz = 0
            ' Order-number allocation: the shared counter file is downloaded, raised by one and
            ' uploaded again. Downloads go to serverftp with empty credentials, while uploads go
            ' to serverftp2 with serverftp3 and serverftp4 as user and password. After 51 failures
            ' the whole send stops.
            Do
                Try
                    My.Computer.Network.DownloadFile(serverftp &
                        "customer/orderno1.csv",
                        "c:\flinkneo\orderno1.csv", "", "", False, netspeed, True)
                Catch ex As Exception
                    xyz = xyz + 1
                    If xyz < 51 Then
                        Continue Do
                    End If
                    Form7.Close()
                    MessageBox.Show(ex.Message)
                    MessageBox.Show("インターネット回線接続エラーが起こりました転送作業を中断します。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End Try
                Exit Do
            Loop
            Dim SR As New System.IO.StreamReader("c:\flinkneo\orderno1.csv", System.Text.Encoding.GetEncoding("Shift_JIS"))
            ' Val of an empty first line is 0, so a blank counter file yields order number 1.
            ii = Val(SR.ReadLine)
            'ファイルを閉じる
            SR.Close()
            ii = ii + 1
            ' The number stays within seven digits: 9999999 + 1 wraps to 1, which matches the
            ' "0000000" format used on the slip and in the logs.
            If ii > 9999999 Then
                ii = 1
            End If
            SW = New System.IO.StreamWriter("c:\flinkneo\orderno1.csv", False, System.Text.Encoding.GetEncoding("Shift_JIS"))
            SW.Write(ii.ToString())
            'ファイルを閉じる
            SW.Close()
            'orderno1.csvにアップ

            xyz = 0
            Do
                Try
                    My.Computer.Network.UploadFile("c:\flinkneo\orderno1.csv", serverftp2 & "customer/orderno1.csv", serverftp3, serverftp4, False, netspeed)
                Catch ex As Exception
                    xyz = xyz + 1
                    If xyz < 51 Then
                        Continue Do
                    End If
                    Form7.Close()
                    MessageBox.Show(ex.Message)
                    MessageBox.Show("インターネット回線接続エラーが起こりました転送作業を中断します。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End Try
                Exit Do
            Loop

            'Noshutokulog.csvの取得
            xyz = 0
            ' This log may fail to download without harm; the record is appended and uploaded only
            ' when the download succeeded.
            Do
                Try
                    My.Computer.Network.DownloadFile(serverftp &
                        "customer/noshutokulog.csv",
                        "c:\flinkneo\noshutokulog.csv", "", "", False, netspeed, True)
                Catch ex As Exception
                    xyz = xyz + 1
                    If xyz < 51 Then
                        Continue Do
                    End If
                End Try
                Exit Do
            Loop
            If xyz < 51 Then
                SW = New System.IO.StreamWriter("c:\flinkneo\noshutokulog.csv", True, System.Text.Encoding.GetEncoding("Shift_JIS"))
                ' The leading vbCrLf together with WriteLine leaves an empty line before each
                ' "order number,ID" record.
                SW.WriteLine(vbCrLf & ii.ToString & "," & tempoID)
                SW.Close()
                'my.Computer.UploadFileでlogFTPへ以下をアップ
                xyz = 0
                Do
                    Try
                        My.Computer.Network.UploadFile("c:\flinkneo\noshutokulog.csv", serverftp2 & "customer/noshutokulog.csv", serverftp3, serverftp4, False, netspeed)
                    Catch ex As Exception
                        xyz = xyz + 1
                        If xyz < 51 Then
                            Continue Do
                        End If
                    End Try
                    Exit Do
                Loop
            End If
            xyz = 0
            tempo4 = time.ToString("yyyy_MM_dd_HH_mm_ss") & "_START.TXT"
            'flinkFTPへ
            Do
                Try
                    My.Computer.Network.UploadFile("C:\flinkneo\START.TXT", serverftp2 & tempoID & tempoPASS & "/" & time.ToString("yyyy_MM_dd_HH_mm_ss") & "_START.TXT", serverftp3, serverftp4, False, netspeed)
                Catch ex As Exception
                    xyz = xyz + 1
                    If xyz < 51 Then
                        Continue Do
                    End If
                    Form7.Close()
                    RichTextBox2.AppendText(vbCrLf & tempo4 & "エラー" & " " & ex.Message)
                    RichTextBox2.ScrollToCaret()
                    Application.DoEvents()
                    lognoname2 = lognoname2 & "/" & tempo4 & ":" & ex.Message
                    Exit Sub
                End Try
                Exit Do
            Loop
            tempo4 = tempo & "_START.TXT"
            lognoshorui = tempo4
            lognoname = lognoname & vbCrLf & lognoshorui
            tempo4 = tempo & "_END2.TXT"
            lognoshorui = tempo4
            lognoname = lognoname & vbCrLf & lognoshorui
            ' fflg is counted again here; it is the divisor for the progress bar and the number of
            ' frames printed on the slip.
            For Each fpath As String In System.IO.Directory.GetFiles(filenamesort, "*.*", searchOpt)
                FSz = New System.IO.FileInfo(fpath)
                tempo3 = FSz.Extension.ToLower
                If tempo3 = ".jpg" Or tempo3 = ".jpeg" Or tempo3 = ".bmp" Or tempo3 = ".tif" Or tempo3 = ".psd" Or tempo3 = ".raw" Then
                    fflg = fflg + 1
                End If
            Next
            xyz = 0
            ' Both lists start again, so lognoname ends up naming only the files uploaded from
            ' here on, which the server check compares.
            lognoshorui = ""
            lognoname = ""
            For Each fpath As String In System.IO.Directory.GetFiles(filenamesort, "*.*", searchOpt)
                FSz = New System.IO.FileInfo(fpath)
                tempo3 = FSz.Extension.ToLower
                If tempo3 = ".jpg" Or tempo3 = ".jpeg" Or tempo3 = ".bmp" Or tempo3 = ".tif" Or tempo3 = ".psd" Or tempo3 = ".raw" Then
                    ' Half-width and full-width spaces become underscores and U+2212 becomes "-"
                    ' in the remote name; the local file is not renamed.
                    tempo4 = FSz.Name
                    tempo4 = tempo4.Replace(" ", "_")
                    tempo4 = tempo4.Replace("　", "_")
                    tempo4 = tempo4.Replace("−", "-")
                    ' The first and last uploaded names, kept in stringtempo and stringtempo2,
                    ' give the "first ～ last" range on the slip.
                    If stringtempo = "" Then
                        stringtempo = tempo4
                    End If
                    ToolStripStatusLabel1.Text = tempo4 & "送信中"
                    RichTextBox2.AppendText(vbCrLf & tempo4 & "送信中")
                    RichTextBox2.ScrollToCaret()
                    ' Computed before the current file is uploaded, so it shows files already
                    ' done; the 3rd of 8 files gives 2 / 8 * 100 = 25.
                    pppp = xyz / fflg * 100
                    If pppp > 100 Then pppp = 100
                    ToolStripProgressBar1.Value = pppp

                    ' Processing messages here lets a click on ToolStripStatusLabel2 set
                    ' DialogResult to Cancel; this is checked before each file, and the check
                    ' after the loop then ends the whole send.
                    Application.DoEvents()
                    If Me.DialogResult = System.Windows.Forms.DialogResult.Cancel Then Exit For
                    lognoshorui = outTime2 & "_" & NsizeA(0, shokisize + 1) & "_" & NsizeA(1, shokisize + 1) & "_" & tempo4
                    lognoname = lognoname & vbCrLf & lognoshorui
                    kensu = 0

                    ' Per-file retry with its own counter: after 51 failures the error is shown
                    ' and recorded in lognoname2, and the loop moves on to the next file instead
                    ' of aborting.
                    Do
                        Try
                            My.Computer.Network.UploadFile(fpath, serverftp2 & tempoID & tempoPASS & "/" & outTime2 & "_" & NsizeA(0, shokisize + 1) & "_" & NsizeA(1, shokisize + 1) & "_" & tempo4, serverftp3, serverftp4, False, netspeed)
                        Catch ex As Exception
                            kensu = kensu + 1
                            If kensu < 51 Then
                                Continue Do
                            End If

                            RichTextBox2.AppendText(vbCrLf & tempo4 & "エラー" & " " & ex.Message)
                            RichTextBox2.ScrollToCaret()
                            Application.DoEvents()
                            lognoname2 = lognoname2 & "/" & tempo4 & ":" & ex.Message
                        End Try
                        Exit Do
                    Loop
                    ' The CSV line is added even when the upload failed. Its fields are order
                    ' number, file name, size, finish, copies, an empty field, "メモ：", NsizeA
                    ' fields 6 and 7, and the order type 3.
                    lognoshorui2 = lognoshorui2 & vbCrLf & ii.ToString & "," & tempo4 _
                    & "," & NsizeA(0, shokisize + 1) & "," & NsizeA(1, shokisize + 1) _
                    & "," & TextBox3.Text _
                    & ",,メモ：," & NsizeA(6, shokisize + 1) & "," & NsizeA(7, shokisize + 1) & ",3"

                    xyz = xyz + 1
                End If
            Next
            ' A cancelled send leaves without uploading the END2 markers, the CSV or the logs.
            If Me.DialogResult = System.Windows.Forms.DialogResult.Cancel Then Exit Sub
            stringtempo2 = tempo4
            ToolStripProgressBar1.Value = 100

            Application.DoEvents()
            '送信完了後に何かする処理ここから
            tempo2 = d9t5 & "\log\" & outTime & "_order2.log"
            tempo4 = outTime & ".csv"
            SW = New System.IO.StreamWriter(tempo2, False, System.Text.Encoding.GetEncoding("Shift_JIS"))
            SW.WriteLine(vbCrLf & lognoshorui2)
            'ファイルを閉じる
            SW.Close()

            xyz = 0
            RichTextBox2.AppendText(vbCrLf & tempo2 & "送信中")
            RichTextBox2.ScrollToCaret()
            Application.DoEvents()
            lognoshorui = tempo4
            lognoname = lognoname & vbCrLf & lognoshorui
            Do
                Try
                    My.Computer.Network.UploadFile(tempo2, serverftp2 & tempoID & tempoPASS & "/" & tempo4, serverftp3, serverftp4, False, netspeed)
                Catch ex As Exception
                    xyz = xyz + 1
                    If xyz < 51 Then
                        Continue Do
                    End If
                    Form7.Close()
                    RichTextBox2.AppendText(vbCrLf & tempo4 & "エラー" & " " & ex.Message)
                    RichTextBox2.ScrollToCaret()
                    Application.DoEvents()
                    lognoname2 = lognoname2 & "/" & tempo4 & ":" & ex.Message
                End Try
                Exit Do
            Loop
            TopMost = True
            ToolStripProgressBar1.Value = 0
            ToolStripStatusLabel1.Text = "送信完了"
            RichTextBox2.AppendText(vbCrLf & "送信完了")
            RichTextBox2.AppendText(vbCrLf & "OKボタンが見えない場合はENTERキーを押してください。")
            ' lognoname2 still holding only its opening label means no upload error was recorded.
            If lognoname2 = "エラーファイル：" Then
                MessageBox.Show("現像所へ送信完了", "作業完了", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("現像所へ送信完了 エラー転送あり。" & vbCrLf & vbCrLf & "詳細は保存ファイル編集画面の注文内容でご確認ください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

            RichTextBox2.ScrollToCaret()
            Application.DoEvents()


            '発注書印刷

            '店名などの並場所

            Dim texta3(,) As String = New String(2, 0) {}
            Dim texta4(,) As Integer = New Integer(2, 0) {}
            Dim texta5 As String = ""
            Dim len2 As Integer = 0
            Dim intk As Integer
            Dim yjk As Integer
            Dim texta6 As String
            Dim page1 As Integer = 1
            ' The slip is built as plain text in Form3.RichTextBox15, which PrintPage draws later;
            ' the order number is padded to seven digits, so 42 becomes 0000042.
            Form3.RichTextBox15.Text = "発　注　書　（控）　　　　注文操作日： " & Now.ToString("yyyy年MM月dd日　HH時mm分") & "　　注文番号：" & ii.ToString("0000000") & vbCrLf

            Form3.RichTextBox15.AppendText(vbCrLf & "店コード：" & Module1.kokyakuID1 & "  店名：" & tenmei1 & "様　担当：" & tentantou1 & "様　 電話:" & tendenwa1 & vbCrLf & vbCrLf & "お客様名/付加名 等： " & tempfa & vbCrLf)
            Form3.RichTextBox15.AppendText(vbCrLf & "┌──────────────────────────────────────────────────────────────┐")
            intk = 0
            texta5 = RichTextBox1.Text
            If texta5 = "" Or texta5 = "連絡事項：" Then texta5 = "連絡事項：なし"
            texta6 = ""
            ' Wraps the note into rows of at most 124 Shift_JIS bytes, where full-width characters
            ' count 2 and half-width 1, so a monospaced box lines up. Each pass drops characters
            ' from the end until the front part fits. A 130-character ASCII note gives a 124-byte
            ' row and then a 6-character row padded with 118 spaces.
            Do
                len2 = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(texta5)
                If len2 <= 124 Then Exit Do

                yjk = 0
                For l = 1 To texta5.Length
                    texta6 = Mid(texta5, 1, texta5.Length - l)
                    len2 = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(texta6)
                    If len2 <= 124 Then
                        yjk = l
                        Exit For
                    End If
                Next

                ' Rows are grown on demand; the width value is set to 124 before the real padding
                ' replaces it.
                If UBound(texta3, 2) < intk Then
                    ReDim Preserve texta3(2, intk)
                    ReDim Preserve texta4(2, intk)
                    texta4(0, intk) = 124
                End If
                texta3(0, intk) = texta6
                texta4(0, intk) = 124 - len2
                intk = intk + 1
                texta5 = Mid(texta5, texta5.Length - yjk + 1)
            Loop
            If UBound(texta3, 2) < intk Then
                ReDim Preserve texta3(2, intk)
                ReDim Preserve texta4(2, intk)
                texta4(0, intk) = 124
            End If
            texta3(0, intk) = texta5
            ' On leaving the loop, len2 already holds the byte count of the remainder, so the last
            ' row is padded to the same width.
            texta4(0, intk) = 124 - len2
            intk = intk + 1
            For i = 0 To intk - 1
                Form3.RichTextBox15.AppendText(vbCrLf & "│" & texta3(0, i) & Space(texta4(0, i)) & "│")
            Next
            Form3.RichTextBox15.AppendText(vbCrLf & "└──────────────────────────────────────────────────────────────┘")
            Form3.RichTextBox15.AppendText(vbCrLf & "┌────────────────────────┬────┬────────────────────────────────┐")
            Form3.RichTextBox15.AppendText(vbCrLf & "│ファイル名　　　　　　　　　　　　　　　　　　　│コマ数　│サイズ　各枚数　総枚数　／　ほか　　　　　　　　　　　　　　　　│")
            Form3.RichTextBox15.AppendText(vbCrLf & "├────────────────────────┼────┼────────────────────────────────┤")

            If Not System.IO.Directory.Exists(Module1.d9t5) Then
                System.IO.Directory.CreateDirectory(Module1.d9t5)
            End If
            If Not System.IO.Directory.Exists(Module1.d9t5 & "\log") Then
                System.IO.Directory.CreateDirectory(Module1.d9t5 & "\log")
            End If
            ' Two-column table: column 0 holds the file-name range wrapped at 48 bytes, and column
            ' 1 holds the size and count text wrapped at 64 bytes; rows grown by either column get
            ' full-width padding for the other.
            texta3 = New String(2, 0) {}
            texta4 = New Integer(2, 0) {}
            intk = 0
            texta5 = stringtempo & " ～ " & stringtempo2
            texta6 = ""
            Do
                len2 = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(texta5)
                If len2 <= 48 Then Exit Do
                yjk = 0
                For l = 1 To texta5.Length
                    texta6 = Mid(texta5, 1, texta5.Length - l)
                    len2 = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(texta6)
                    If len2 <= 48 Then
                        yjk = l
                        Exit For
                    End If
                Next
                If UBound(texta3, 2) < intk Then
                    ReDim Preserve texta3(2, intk)
                    ReDim Preserve texta4(2, intk)
                    texta4(0, intk) = 48
                    texta4(1, intk) = 64
                End If
                texta3(0, intk) = texta6
                texta4(0, intk) = 48 - len2
                intk = intk + 1
                texta5 = Mid(texta5, texta5.Length - yjk + 1)
            Loop
            If UBound(texta3, 2) < intk Then
                ReDim Preserve texta3(2, intk)
                ReDim Preserve texta4(2, intk)
                texta4(0, intk) = 48
                texta4(1, intk) = 64
            End If
            texta3(0, intk) = texta5
            texta4(0, intk) = 48 - len2
            intk = intk + 1

            ' page2 starts as the row count of column 0 and is raised to column 1's count if that
            ' is larger, so the table has as many rows as the longer column.
            Dim page2 As Integer = intk
            intk = 0
            If lognoname2 = "エラーファイル：" Then lognoname2 = ""
            ' Column 1 holds size/finish, the copies per image, the total of copies times fflg (2
            ' each times 8 frames gives 16), and any upload errors.
            texta5 = NsizeA(0, shokisize + 1) & "/" & NsizeA(1, shokisize + 1) & "　各" & TextBox3.Text & "枚＝" & (Val(TextBox3.Text) * fflg).ToString & "枚 " & lognoname2
            texta6 = ""
            Do
                len2 = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(texta5)
                If len2 <= 64 Then Exit Do
                yjk = 0
                For l = 1 To texta5.Length
                    texta6 = Mid(texta5, 1, texta5.Length - l)
                    len2 = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(texta6)
                    If len2 <= 64 Then
                        yjk = l
                        Exit For
                    End If
                Next
                If UBound(texta3, 2) < intk Then
                    ReDim Preserve texta3(2, intk)
                    ReDim Preserve texta4(2, intk)
                    texta4(0, intk) = 48
                    texta4(1, intk) = 64
                End If
                texta3(1, intk) = texta6
                texta4(1, intk) = 64 - len2
                intk = intk + 1
                texta5 = Mid(texta5, texta5.Length - yjk + 1)
            Loop
            If UBound(texta3, 2) < intk Then
                ReDim Preserve texta3(2, intk)
                ReDim Preserve texta4(2, intk)
                texta4(0, intk) = 48
                texta4(1, intk) = 64
            End If

            texta3(1, intk) = texta5
            texta4(1, intk) = 64 - len2

            intk = intk + 1
            If page2 < intk Then
                page2 = intk
            End If

            For i = 0 To page2 - 1
                If i = 0 Then
                    ' Only the first row shows the frame count, padded to the 8-character middle
                    ' column.
                    Form3.RichTextBox15.AppendText(vbCrLf & "│" & texta3(0, i) & Space(texta4(0, i)) & "│" & fflg.ToString().PadRight(8) & "│" & texta3(1, i) & Space(texta4(1, i)) & "│")
                Else
                    Form3.RichTextBox15.AppendText(vbCrLf & "│" & texta3(0, i) & Space(texta4(0, i)) & "│" & Space(8) & "│" & texta3(1, i) & Space(texta4(1, i)) & "│")
                End If
            Next

            Form3.RichTextBox15.AppendText(vbCrLf & "└────────────────────────┴────┴────────────────────────────────┘")
            Form3.RichTextBox15.AppendText(vbCrLf & "　　　　　　　　　　　　　　　　　　　　　　　　　　　　    　　　　　─" & page1.ToString & "─ ")
            ' The slip text is appended, not overwritten, to the slip file named earlier.
            SW = New System.IO.StreamWriter(hacchusho2, True, System.Text.Encoding.GetEncoding("Shift_JIS"))

            SW.Write(Form3.RichTextBox15.Text)
            SW.Close()
            ' END2.TXT is uploaded twice, as "<stamp>.txt" and as "<stamp>_END2.TXT"; a final
            ' failure of the first is only recorded, while a final failure of the second ends the
            ' send.
            tempo4 = time.ToString("yyyy_MM_dd_HH_mm_ss") & ".txt"

            xyz = 0
            RichTextBox2.AppendText(vbCrLf & tempo4 & "送信中")
            RichTextBox2.ScrollToCaret()
            Application.DoEvents()

            lognoshorui = tempo4
            lognoname = lognoname & vbCrLf & lognoshorui
            'FTPに以下END2をアップ

            Do
                Try
                    My.Computer.Network.UploadFile("C:\flinkneo\END2.TXT", serverftp2 & tempoID & tempoPASS & "/" & tempo4, serverftp3, serverftp4, False, netspeed)
                Catch ex As Exception
                    xyz = xyz + 1
                    If xyz < 51 Then
                        Continue Do
                    End If
                    Form7.Close()
                    RichTextBox2.AppendText(vbCrLf & tempo4 & "エラー" & " " & ex.Message)
                    RichTextBox2.ScrollToCaret()
                    Application.DoEvents()
                    lognoname2 = lognoname2 & "/" & tempo4 & ":" & ex.Message
                End Try
                Exit Do
            Loop
            xyz = 0
            Do
                Try
                    My.Computer.Network.UploadFile("C:\flinkneo\END2.TXT", serverftp2 & tempoID & tempoPASS & "/" & time.ToString("yyyy_MM_dd_HH_mm_ss") & "_END2.TXT", serverftp3, serverftp4, False, netspeed)
                Catch ex As Exception
                    xyz = xyz + 1
                    If xyz < 51 Then
                        Continue Do
                    End If
                    Form7.Close()
                    RichTextBox2.AppendText(vbCrLf & tempo4 & "エラー" & " " & ex.Message)
                    RichTextBox2.ScrollToCaret()
                    Application.DoEvents()
                    lognoname2 = lognoname2 & "/" & tempo4 & ":" & ex.Message
                    Exit Sub
                End Try
                Exit Do
            Loop

            ' _order3.log lists every remote name uploaded since the image loop, one per line;
            ' _order4.log receives the server's output.csv for comparison.
            tempo2 = d9t5 & "\log\" & outTime & "_order3.log"
            tempo3 = d9t5 & "\log\" & outTime & "_order4.log"
            SW = New System.IO.StreamWriter(tempo2, False, System.Text.Encoding.GetEncoding("Shift_JIS"))

            SW.Write(lognoname)
            'ファイルを閉じる
            SW.Close()

            'FTPサーバー側で以下ファイル削除

            Dim execPath1 As String '移動先ウェブページ
            ' Posts the field pdir1, set to the ID and password joined together, to the server
            ' script; the response is not read, and after 5 failed attempts the step is skipped.
            execPath1 = "http://www.photolab.example/cgi/deletelistout.cgi"
            'クライアントの作成
            Dim wc1 As New System.Net.WebClient()
            Dim Qwc As String
            Qwc = tempoID & tempoPASS
            'POST送信する文字列を作成(ログインIDとログインPASSを送信)
            Dim postDatadd As New System.Collections.Specialized.NameValueCollection()
            postDatadd.Add("pdir1", Qwc)
            xyz = 0
            Do
                Try
                    'URLにPOST送信する
                    wc1.UploadValues(execPath1, postDatadd)
                Catch ex As Exception
                    'エラーの場合
                    xyz = xyz + 1
                    If xyz < 5 Then
                        Continue Do
                    End If
                End Try
                Exit Do
            Loop
            'クライアントを破棄する
            wc1.Dispose()
            xyz = 0
            ' The server's output.csv is saved as _order4.log; if it cannot be fetched, the send
            ' stops before printing and before the order logs are written.
            Do
                Try
                    My.Computer.Network.DownloadFile(serverftp &
                        "output.csv",
                        tempo3, "", "", False, netspeed, True)
                Catch ex As Exception
                    xyz = xyz + 1
                    If xyz < 51 Then
                        Continue Do
                    End If
                    MessageBox.Show("インターネット回線接続エラーが起こりました転送作業を中断します。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End Try
                Exit Do
            Loop
            'FTPサーバーログファイルと、転送ファイルが上手くアップロードされていることを確認
            Dim tempb() As String
            Dim hitflg As Integer

            ' For each name the send recorded, the server list is searched twice, once read as
            ' UTF-8 and once as Shift_JIS, so a match under either encoding counts.
            Dim tpc2 As New Microsoft.VisualBasic.FileIO.TextFieldParser _
                        (tempo2, System.Text.Encoding.GetEncoding("Shift_JIS"))
            tpc2.TextFieldType = FileIO.FieldType.Delimited
            tpc2.SetDelimiters(",")

            xyz = 0
            Do Until tpc2.EndOfData
                'カンマで区切る
                tempa = tpc2.ReadFields()

                Dim tpc3 As New Microsoft.VisualBasic.FileIO.TextFieldParser _
                        (tempo3, System.Text.Encoding.UTF8)
                tpc3.TextFieldType = FileIO.FieldType.Delimited
                tpc3.SetDelimiters(",")
                xyz = 0
                Do Until tpc3.EndOfData
                    'カンマで区切る
                    tempb = tpc3.ReadFields()
                    If tempa(0) = tempb(0) Then
                        xyz = 1
                    End If

                Loop
                tpc3.Dispose()
                tpc3 = New Microsoft.VisualBasic.FileIO.TextFieldParser _
                        (tempo3, System.Text.Encoding.GetEncoding("Shift_JIS"))
                tpc3.TextFieldType = FileIO.FieldType.Delimited
                tpc3.SetDelimiters(",")
                hitflg = 0


                Do Until tpc3.EndOfData
                    'カンマで区切る
                    tempb = tpc3.ReadFields()
                    If tempa(0) = tempb(0) Then
                        hitflg = 1
                    End If

                Loop
                tpc3.Dispose()
                ' A name found under neither encoding stops the send with a request to resend,
                ' before printing and before the order logs are written.
                If xyz = 0 And hitflg = 0 Then
                    MessageBox.Show("転送エラー。もう一度送信してください。" & vbCrLf & "再度エラーとなる場合はフジカラーへお問い合わせください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    tpc2.Dispose()
                    Exit Sub

                End If
            Loop
            tpc2.Dispose()
            RichTextBox2.AppendText(vbCrLf & tempo4 & "送信完了")
            RichTextBox2.ScrollToCaret()
            Application.DoEvents()
            ' Printing is offered only when Dialog9's CheckBox15 is ticked, and happens only if
            ' the user answers Yes.
            If Dialog9.CheckBox15.Checked = True Then
                Dim result88 As DialogResult = MessageBox.Show("発注書を印刷しますか？",
                    "発注書印刷",
                    MessageBoxButtons.YesNo,
                    MessageBoxIcon.Question)

                '何が選択されたか調べる 
                If result88 = DialogResult.Yes Then

                    'Windowsのデフォルトプリンタ
                    Dim WshNetwork As Type

                    'プリンタの操作
                    Dim Network As Object
                    ' Uses the WScript.Network COM object through late binding to switch the
                    ' Windows default printer to the saved pprintername before printing.
                    Network = CreateObject("WScript.Network")

                    'ネットワークの種類
                    WshNetwork = Network.GetType()

                    'デフォルトプリンタを変更する
                    WshNetwork.InvokeMember("SetDefaultPrinter",
                                    Reflection.BindingFlags.InvokeMethod,
                                    Nothing,
                                    Network,
                                    New Object() {My.Settings.pprintername})

                    ' A4 landscape with zero margins, so PrintPage starts drawing at the page
                    ' corner.
                    PrintDocument1.DefaultPageSettings.PaperSize.RawKind = System.Drawing.Printing.PaperKind.A4
                    PrintDocument1.DefaultPageSettings.Landscape = True
                    PrintDocument1.DefaultPageSettings.Margins = New System.Drawing.Printing.Margins(0, 0, 0, 0)
                    PrintDocument1.Print()
                End If
            End If


            'orderlog \***\order.logに追記
            sw2 = ""
            ' Appends the order to the local order.log; Val(…).ToString("000") turns a size code
            ' of 6 into "006".
            SW = New System.IO.StreamWriter(d9t5 & "\order.log", True, System.Text.Encoding.GetEncoding("Shift_JIS"))
            sw2 = vbCrLf & ii.ToString & "," & "FolderAll_" & tempfa & "," & Val(NsizeA(6, shokisize + 1)).ToString("000") & ":" & NsizeA(0, shokisize + 1) & "/" & NsizeA(1, shokisize + 1) & " " & ",送信済," & time & ",," & outTime & "----" & "FA_" & tempfa & "," & "3" & "," & NsizeA(6, shokisize + 1) & "," & NsizeA(7, shokisize + 1)
            SW.WriteLine(vbCrLf & sw2)
            'ファイルを閉じる
            SW.Close()

            'orderkanriのイメージ→000000000,番号,日付,受注件数,サイズ001:8/12,サイズ006:9/16,サイズ007:10/18,サイズ002:11/10
            'flinkneoサーバーのORDERlog_0000000.csvに追記 控え用発注番号,manizou.jpg,143,91,nashi,未処理
            tempo = "未処理" & "," & ii.ToString("0000000") & "," & time.ToString("yyyy_MM_dd_HH_mm_ss") & "_FA_" & tempfa & "," & "3" & "," & NsizeA(7, shokisize + 1) _
                & "," & Val(NsizeA(6, shokisize + 1)).ToString("000") & ":" & NsizeA(0, shokisize + 1) & "/" & NsizeA(1, shokisize + 1) & "," & Now.ToString("yyyy/MM/dd HH:mm")

            ' Read-append-write: the remote log is downloaded over the local orderkanri.csv,
            ' extended by one record and uploaded again; here 11 failed attempts end the send.
            tempo2 = d9t5 & "\orderkanri.csv"
            tempo4 = "orderlog_" & tempoID & ".csv"
            xyz = 0
            Do
                Try
                    My.Computer.Network.DownloadFile(serverftp &
                        "logs/" & tempo4,
                        tempo2, "", "", False, netspeed, True)
                Catch ex As Exception
                    xyz = xyz + 1
                    If xyz < 11 Then
                        Continue Do
                    End If
                    Form7.Close()
                    MessageBox.Show(ex.Message)
                    MessageBox.Show("インターネット回線接続エラーが起こりました転送作業を中断します。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End Try
                Exit Do
            Loop
            'ローカルファイルに追記
            SW = New System.IO.StreamWriter(tempo2, True, System.Text.Encoding.GetEncoding("Shift_JIS"))
            SW.WriteLine(vbCrLf & tempo)
            SW.Close()
            'FTPに上書き
            xyz = 0
            Do
                Try
                    My.Computer.Network.UploadFile(tempo2, serverftp2 & "logs/" & tempo4, serverftp3, serverftp4, False, netspeed)
                Catch ex As Exception
                    xyz = xyz + 1
                    If xyz < 11 Then
                        Continue Do
                    End If
                    Form7.Close()
                    MessageBox.Show(ex.Message)
                    MessageBox.Show("インターネット回線接続エラーが起こりました転送作業を中断します。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End Try
                Exit Do
            Loop
            ' The caption change is the only sign on the form that the send ran to the end.
            Button7.Text = "終了"
        End If
    End Sub

    ''' <summary>
    ''' Opening the management screen disables sending; only Button5_Click enables it again, after
    ''' rebuilding the size tables, and the label is refreshed in case the ID changed.
    ''' </summary>
    Private Sub 管理画面ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 管理画面ToolStripMenuItem.Click
        menuwatari = 0
        Button2.Enabled = False
        Button2.Text = "もう一度「フォルダー一括送信」をクリック"
        Form2.ShowDialog()
        If usernameA = "" Then
            Label7.Text = "ＩＤ：" & tempoID
        Else
            Label7.Text = "ユーザー：" & usernameA & " ＩＤ：" & tempoID
        End If
    End Sub

    ''' <summary>
    ''' Sets the flag that the upload loop in Button2_Click checks before each file.
    ''' </summary>
    Private Sub ToolStripStatusLabel2_Click(sender As Object, e As EventArgs) Handles ToolStripStatusLabel2.Click
        Me.DialogResult = DialogResult.Cancel

    End Sub

    ''' <summary>
    ''' Draws the whole slip on one page from the margin origin; text below the page bottom is cut
    ''' off because no further pages are requested.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Try
            Using slipFont As New Font("ＭＳ ゴシック", 11)
                e.Graphics.DrawString(Form3.RichTextBox15.Text, slipFont, Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Top)
            End Using
            e.HasMorePages = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Form1.watashi1 is set to -2 before Dialog10 opens; the caption then shows whatever entry
    ''' shokisize points to after the dialog closes.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Form1.watashi1 = -2
        Dialog10.ShowDialog()
        Button3.Text = "サイズ/面種 ＝ " & NsizeA(0, shokisize + 1) & "/" & NsizeA(1, shokisize + 1)
    End Sub

    ''' <summary>
    ''' The text box and this control update each other; the loop stops because ValueChanged fires
    ''' only when the value actually changes.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged
        TextBox3.Text = NumericUpDown1.Value
    End Sub

    ''' <summary>
    ''' Resets the form for a new order each time it is shown: the note placeholder, a collapsed
    ''' 150-pixel height, the timeout, the credentials and the ID label.
    ''' </summary>
    Private Sub Dialog20_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        RichTextBox1.Text = "連絡事項："
        ' Form1.RichTextBox11 gets the same placeholder text as the note box.
        Form1.RichTextBox11.Text = RichTextBox1.Text
        TopMost = True
        TopLevel = True
        TextBox1.Text = ""
        Height = 150
        Application.DoEvents()
        WindowState = FormWindowState.Normal
        Dim ps7 As Rectangle = Screen1.WorkingArea
        StartPosition = FormStartPosition.Manual
        ' The form is centred as if it were 750 pixels tall, about its full size after
        ' Button5_Click; with a 1040-pixel working area at top 0, Top is (1040 - 750) \ 2 = 145.
        Location = New Point(ps7.Left + (ps7.Width - Width) \ 2, ps7.Top + (ps7.Height - 750) \ 2)
        ' Clears a Cancel left by an earlier send, which would otherwise stop the next upload loop
        ' at its first file.
        DialogResult = DialogResult.None
        StatusStrip1.Visible = False

        netspeed = My.Settings.netspeed1
        If netspeed < 100000 Or netspeed > 500000 Then
            netspeed = 100000
        End If
        Dialog12.TrackBar1.Value = netspeed
        ' Credentials come from settings only when Dialog9's CheckBox16 is ticked; Dialog12's text
        ' boxes are used only if both settings are blank and both boxes are filled.
        If Dialog9.CheckBox16.Checked = True Then
            tempoID = My.Settings.misecode1
            tempoPASS = My.Settings.ftppass1
            If tempoID = "" And tempoPASS = "" And Dialog12.TextBox1.Text <> "" And Dialog12.TextBox2.Text <> "" Then
                tempoID = Dialog12.TextBox1.Text
                tempoPASS = Dialog12.TextBox2.Text
            End If
        End If
        Dialog12.CheckBox1.Checked = My.Settings.d12ch1
        Button5.Visible = True
        Button6.Visible = True
        If usernameA = "" Then
            Label7.Text = "ＩＤ：" & tempoID
        Else
            Label7.Text = "ユーザー：" & usernameA & " ＩＤ：" & tempoID
        End If
        Height = 150
    End Sub

    Private Sub Dialog20_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)
        Height = 150
        MsgBox(MaximumSize.ToString)
    End Sub

    ''' <summary>
    ''' AndAlso makes sure the text is numeric before it is compared with 0. A value outside the
    ''' control's range is clamped, and ValueChanged then writes the clamped number back; a "0" is
    ''' left as typed, and Button2_Click refuses it.
    ''' </summary>
    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        If IsNumeric(TextBox3.Text) AndAlso TextBox3.Text <> 0 Then
            NumericUpDown1.Value = Math.Min(Math.Max(Val(TextBox3.Text), NumericUpDown1.Minimum), NumericUpDown1.Maximum)
        End If
    End Sub
End Class
