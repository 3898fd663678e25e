Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Partial Public Class Dialog9
    Inherits System.Windows.Forms.Form

    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' TextBox19 and TextBox21 are joined in that order to form riyosha, the prefix of every remote
    ''' file name used by the upload, download and Shown handlers.
    ''' </summary>
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Dialog9_Shown enables or disables Panel2 according to the marker file on the server.
    ''' </summary>
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Its items are cast to Screen by Button16_Click and OK_Button_Click.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Restores the settings files from the server. The shokidata.csv marker is fetched and checked
    ''' first, then seven files are fetched in a fixed order into c:\flinkneo, each one replacing
    ''' the local copy. A file that runs out of retries sends control to moshinonie, and the files
    ''' fetched before it stay replaced. Both the success end and the failure end call
    ''' Application.Restart, while a failed or False marker leaves the method without a restart.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click

        Dim riyosha As String
        ' Example: TextBox19 "AB" and TextBox21 "123" give riyosha "AB123", so the remote names
        ' become serverftp2 followed by customer/AB123_shokidata.csv and so on.
        riyosha = TextBox19.Text + TextBox21.Text

        'ダウンロードーーーーーーーーーー

        Dim i As Integer = 0
        ' Each failure increments i and the loop retries at once with no delay. The 21st failure
        ' (i = 21) shows the exception text and the error box, so each download gets at most 21
        ' attempts.
        Do
            Try
                ' Arguments follow the DownloadFile(address, destinationFileName, userName,
                ' password, showUI, connectionTimeout, overwrite) overload. serverftp3 and
                ' serverftp4 go in as the credentials and netspeed as the timeout in milliseconds,
                ' no progress UI is shown, and True lets the call replace an existing local file.
                My.Computer.Network.DownloadFile(
            serverftp2 + "customer/" + riyosha + "_shokidata.csv",
            "c:\flinkneo\shokidata.csv",
            serverftp3,
            serverftp4,
            False,
            netspeed,
            True)
                Exit Do
            Catch ex As Exception
                i = i + 1
                If i >= 21 Then
                    MessageBox.Show(ex.Message)
                    MessageBox.Show("初期設定データが存在しないか、" +
                                    vbCrLf +
                                    "インターネット回線接続エラーが起こりました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' Leaving here skips the restart, so the program keeps running with its
                    ' current local files.
                    Exit Sub
                End If
            End Try
        Loop

        ' Only the first record is read, and the parser is disposed at once so the file is
        ' released.
        Dim csvfile As New TextFieldParser("C:\flinkneo\shokidata.csv", System.Text.Encoding.GetEncoding("Shift_JIS"))
        csvfile.TextFieldType = FieldType.Delimited
        csvfile.SetDelimiters(",")
        Dim fields As String() = csvfile.ReadFields()
        csvfile.Dispose()
        ' Only the first field decides. Button13_Click writes exactly True or False there, and any
        ' text other than exactly False lets the restore continue.
        If fields(0) = "False" Then
            MessageBox.Show("初期設定データが存在しないか壊れています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' From here on a failed download jumps to moshinonie instead of leaving the method, so the
        ' program restarts either way. The seven files follow the same order Button13_Click
        ' uploads them in.
        i = 0
        Do
            Try
                My.Computer.Network.DownloadFile(
            serverftp2 + "customer/" + riyosha + "_cd4.ini",
            "c:\flinkneo\cd4.ini",
            serverftp3,
            serverftp4,
            False,
            netspeed,
            True)
                Exit Do
            Catch ex As Exception
                i = i + 1
                If i >= 21 Then
                    MessageBox.Show(ex.Message)
                    MessageBox.Show("インターネット回線接続エラーが起こりました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    GoTo moshinonie
                End If
            End Try
        Loop

        i = 0
        Do
            Try
                My.Computer.Network.DownloadFile(
            serverftp2 + "customer/" + riyosha + "_fsize.csv",
            "c:\flinkneo\fsize.csv",
            serverftp3,
            serverftp4,
            False,
            netspeed,
            True)
                Exit Do
            Catch ex As Exception
                i = i + 1
                If i >= 21 Then
                    MessageBox.Show(ex.Message)
                    MessageBox.Show("インターネット回線接続エラーが起こりました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    GoTo moshinonie
                End If
            End Try
        Loop

        i = 0
        Do
            Try
                My.Computer.Network.DownloadFile(
            serverftp2 + "customer/" + riyosha + "_setting1.csv",
            "c:\flinkneo\setting1.csv",
            serverftp3,
            serverftp4,
            False,
            netspeed,
            True)
                Exit Do
            Catch ex As Exception
                i = i + 1
                If i >= 21 Then
                    MessageBox.Show(ex.Message)
                    MessageBox.Show("インターネット回線接続エラーが起こりました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    GoTo moshinonie
                End If
            End Try
        Loop

        i = 0
        Do
            Try
                My.Computer.Network.DownloadFile(
            serverftp2 + "customer/" + riyosha + "_tanka4.csv",
            "c:\flinkneo\tanka4.csv",
            serverftp3,
            serverftp4,
            False,
            netspeed,
            True)
                Exit Do
            Catch ex As Exception
                i = i + 1
                If i >= 21 Then
                    MessageBox.Show(ex.Message)
                    MessageBox.Show("インターネット回線接続エラーが起こりました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    GoTo moshinonie
                End If
            End Try
        Loop

        i = 0
        Do
            Try
                My.Computer.Network.DownloadFile(
            serverftp2 + "customer/" + riyosha + "_tanka4_2.csv",
            "c:\flinkneo\tanka4_2.csv",
            serverftp3,
            serverftp4,
            False,
            netspeed,
            True)
                Exit Do
            Catch ex As Exception
                i = i + 1
                If i >= 21 Then
                    MessageBox.Show(ex.Message)
                    MessageBox.Show("インターネット回線接続エラーが起こりました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    GoTo moshinonie
                End If
            End Try
        Loop

        i = 0
        Do
            Try
                My.Computer.Network.DownloadFile(
            serverftp2 + "customer/" + riyosha + "_tanka5.csv",
            "c:\flinkneo\tanka5.csv",
            serverftp3,
            serverftp4,
            False,
            netspeed,
            True)
                Exit Do
            Catch ex As Exception
                i = i + 1
                If i >= 21 Then
                    MessageBox.Show(ex.Message)
                    MessageBox.Show("インターネット回線接続エラーが起こりました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    GoTo moshinonie
                End If
            End Try
        Loop

        i = 0
        Do
            Try
                My.Computer.Network.DownloadFile(
            serverftp2 + "customer/" + riyosha + "_tenpojoho.ini",
            "c:\flinkneo\tenpojoho.ini",
            serverftp3,
            serverftp4,
            False,
            netspeed,
            True)
                Exit Do
            Catch ex As Exception
                i = i + 1
                If i >= 21 Then
                    MessageBox.Show(ex.Message)
                    MessageBox.Show("インターネット回線接続エラーが起こりました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    GoTo moshinonie
                End If
            End Try
        Loop

        i = 0
        Do
            Try
                My.Computer.Network.DownloadFile(
            serverftp2 + "customer/" + riyosha + "_waribiki.ini",
            "c:\flinkneo\waribiki.ini",
            serverftp3,
            serverftp4,
            False,
            netspeed,
            True)
                Exit Do
            Catch ex As Exception
                i = i + 1
                If i >= 21 Then
                    MessageBox.Show(ex.Message)
                    MessageBox.Show("インターネット回線接続エラーが起こりました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    GoTo moshinonie
                End If
            End Try
        Loop

        ' All seven downloads have succeeded at this point.
        MsgBox("設定のダウンロード・インポート完了")

        Application.Restart()

        ' Keeps the success path from falling into the failure label below.
        Exit Sub
' Reached only by GoTo from the seven file loops above.
moshinonie:
        MsgBox("設定のダウンロード・インポートに失敗しました。")
        Application.Restart()

    End Sub

    ''' <summary>
    ''' Publishes the local settings files to the server under the riyosha prefix, with
    ''' shokidata.csv as a completion marker. The marker is uploaded last, holding True, only after
    ''' all seven files succeed. On any exhausted retry it is rewritten as False and uploaded
    ''' instead, so Button12_Click and Dialog9_Shown refuse a partial upload.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click

        Dim riyosha As String
        riyosha = TextBox19.Text + TextBox21.Text

        'アップロードーーーーーーーーーー
        Dim sw As New StreamWriter(
"C:\flinkneo\shokidata.csv",
False,
System.Text.Encoding.GetEncoding("Shift_JIS"))

        Dim i As Integer = 0
        Do
            Try
                ' Uses the UploadFile(sourceFileName, address, userName, password, showUI,
                ' connectionTimeout) overload with the same credentials and timeout as the
                ' downloads, and at most 21 attempts per file as in Button12_Click.
                My.Computer.Network.UploadFile("c:\flinkneo\cd4.ini",
                    serverftp2 + "customer/" + riyosha + "_cd4.ini", serverftp3, serverftp4, False, netspeed)
                Exit Do
            Catch ex As Exception
                i = i + 1
                If i >= 21 Then
                    ' Form7 is closed before the messages on every final failure in this method.
                    Form7.Close()
                    MessageBox.Show(ex.Message)
                    MessageBox.Show("インターネット回線接続エラーが起こりました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' The jump leaves the remaining files unsent, and the ones already sent stay
                    ' on the server.
                    GoTo moshinonie
                End If
            End Try
        Loop

        i = 0
        Do
            Try
                My.Computer.Network.UploadFile("c:\flinkneo\fsize.csv",
                    serverftp2 + "customer/" + riyosha + "_fsize.csv", serverftp3, serverftp4, False, netspeed)
                Exit Do
            Catch ex As Exception
                i = i + 1
                If i >= 21 Then
                    Form7.Close()
                    MessageBox.Show(ex.Message)
                    MessageBox.Show("インターネット回線接続エラーが起こりました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    GoTo moshinonie
                End If
            End Try
        Loop

        i = 0
        Do
            Try
                My.Computer.Network.UploadFile("c:\flinkneo\setting1.csv",
                    serverftp2 + "customer/" + riyosha + "_setting1.csv", serverftp3, serverftp4, False, netspeed)
                Exit Do
            Catch ex As Exception
                i = i + 1
                If i >= 21 Then
                    Form7.Close()
                    MessageBox.Show(ex.Message)
                    MessageBox.Show("インターネット回線接続エラーが起こりました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    GoTo moshinonie
                End If
            End Try
        Loop

        i = 0

        Do
            Try
                My.Computer.Network.UploadFile("c:\flinkneo\tanka4.csv",
                    serverftp2 + "customer/" + riyosha + "_tanka4.csv", serverftp3, serverftp4, False, netspeed)
                Exit Do
            Catch ex As Exception
                i = i + 1
                If i >= 21 Then
                    Form7.Close()
                    MessageBox.Show(ex.Message)
                    MessageBox.Show("インターネット回線接続エラーが起こりました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    GoTo moshinonie
                End If
            End Try
        Loop

        i = 0
        Do
            Try
                My.Computer.Network.UploadFile("c:\flinkneo\tanka4_2.csv",
                    serverftp2 + "customer/" + riyosha + "_tanka4_2.csv", serverftp3, serverftp4, False, netspeed)
                Exit Do
            Catch ex As Exception
                i = i + 1
                If i >= 21 Then
                    Form7.Close()
                    MessageBox.Show(ex.Message)
                    MessageBox.Show("インターネット回線接続エラーが起こりました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    GoTo moshinonie
                End If
            End Try
        Loop

        i = 0
        Do
            Try
                My.Computer.Network.UploadFile("c:\flinkneo\tanka5.csv",
                    serverftp2 + "customer/" + riyosha + "_tanka5.csv", serverftp3, serverftp4, False, netspeed)
                Exit Do
            Catch ex As Exception
                i = i + 1
                If i >= 21 Then
                    Form7.Close()
                    MessageBox.Show(ex.Message)
                    MessageBox.Show("インターネット回線接続エラーが起こりました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    GoTo moshinonie
                End If
            End Try
        Loop

        i = 0
        Do
            Try
                My.Computer.Network.UploadFile("c:\flinkneo\tenpojoho.ini",
                    serverftp2 + "customer/" + riyosha + "_tenpojoho.ini", serverftp3, serverftp4, False, netspeed)
                Exit Do
            Catch ex As Exception
                i = i + 1
                If i >= 21 Then
                    Form7.Close()
                    MessageBox.Show(ex.Message)
                    MessageBox.Show("インターネット回線接続エラーが起こりました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    GoTo moshinonie
                End If
            End Try
        Loop

        i = 0

        Do
            Try
                My.Computer.Network.UploadFile("c:\flinkneo\waribiki.ini",
                    serverftp2 + "customer/" + riyosha + "_waribiki.ini", serverftp3, serverftp4, False, netspeed)
                Exit Do
            Catch ex As Exception
                i = i + 1
                If i >= 21 Then
                    Form7.Close()
                    MessageBox.Show(ex.Message)
                    MessageBox.Show("インターネット回線接続エラーが起こりました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    GoTo moshinonie
                End If
            End Try
        Loop

        ' The writer opened at the top with append False emptied the local shokidata.csv and has
        ' held it open through every upload. The marker text is written and flushed only here,
        ' just before its own upload.
        sw.Write("True")
        sw.Close()

        i = 0

        Do
            Try
                ' If this marker upload fails too, moshinonie replaces it with False and tries
                ' again.
                My.Computer.Network.UploadFile("C:\flinkneo\shokidata.csv",
                    serverftp2 + "customer/" + riyosha + "_shokidata.csv", serverftp3, serverftp4, False, netspeed)
                Exit Do
            Catch ex As Exception
                i = i + 1
                If i >= 21 Then
                    Form7.Close()
                    MessageBox.Show(ex.Message)
                    MessageBox.Show("インターネット回線接続エラーが起こりました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    GoTo moshinonie
                End If
            End Try
        Loop

        ' Unlike Button12_Click, a successful upload does not restart the program.
        MsgBox("設定のＵＰ登録完了")
        Exit Sub
moshinonie:
        ' Closing first releases the file so it can be reopened. Reopening with append False drops
        ' anything already written and leaves only False.
        sw.Close()
        sw = New StreamWriter(
"C:\flinkneo\shokidata.csv",
False,
System.Text.Encoding.GetEncoding("Shift_JIS"))
        sw.Write("False")
        sw.Close()

        i = 0

        Do
            Try
                My.Computer.Network.UploadFile("c:\flinkneo\shokidata.csv",
                    serverftp2 + "customer/" + riyosha + "_shokidata.csv", serverftp3, serverftp4, False, netspeed)
                Exit Do
            Catch ex As Exception
                i = i + 1
                If i >= 21 Then
                    Form7.Close()
                    MessageBox.Show(ex.Message)
                    MessageBox.Show("インターネット回線接続エラーが起こりました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' Here exhausted retries leave the loop instead of jumping, because this is
                    ' already the failure path. The closing message appears whether or not the
                    ' False marker reached the server.
                    Exit Do
                End If
            End Try
        Loop
        MsgBox("設定のＵＰでエラーが発生しました。登録作業を中断しました。")
    End Sub

    ''' <summary>
    ''' Decides whether Panel2 is usable by fetching the server's shokidata.csv marker with up to 11
    ''' silent attempts. Panel2 is disabled at the start and re-enabled only when the download
    ''' succeeds, the file exists and its first field is not False. Every other outcome leaves it
    ''' disabled with no message.
    ''' </summary>
    Private Sub Dialog9_Shown(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim riyosha As String
        riyosha = TextBox19.Text + TextBox21.Text

        Panel2.Enabled = False

        Dim i As Integer = 0

        'ダウンロードーーーーーーーーーー
        Do
            Try
                My.Computer.Network.DownloadFile(
            serverftp2 + "customer/" + riyosha + "_shokidata.csv",
            "c:\flinkneo\shokidata.csv",
            serverftp3,
            serverftp4,
            False,
            netspeed,
            True)
                Exit Do
            Catch ex As Exception
                i = i + 1
                ' A threshold of 11 means at most 11 attempts here, fewer than the 21 the buttons
                ' use, and no failure is reported to the user.
                If i >= 11 Then
                    Panel2.Enabled = False
                    Exit Sub
                End If
            End Try
        Loop

        Dim csvfile As TextFieldParser
        If System.IO.File.Exists("C:\flinkneo\shokidata.csv") Then
            csvfile = New TextFieldParser("C:\flinkneo\shokidata.csv", System.Text.Encoding.GetEncoding("Shift_JIS"))
        Else
            Panel2.Enabled = False
            Exit Sub
        End If
        csvfile.TextFieldType = FieldType.Delimited
        csvfile.SetDelimiters(",")
        Dim fields As String() = csvfile.ReadFields()
        csvfile.Dispose()
        ' Same rule as Button12_Click: only an exact False in the first field blocks.
        If fields(0) = "False" Then
            Panel2.Enabled = False
            Exit Sub
        End If
        Panel2.Enabled = True
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click

        ' ShowDialog blocks until Dialog13 is closed.
        Dialog13.ShowDialog()

    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click

        ' The dialog is set up again on every click, and FileName is cleared so no earlier choice
        ' is preselected.
        OpenFileDialog1.Title = "個別価格表設定ファイル"
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.Filter = "csvファイル(*.csv)|*.csv"
        OpenFileDialog1.FileName = ""

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim filestr As String = OpenFileDialog1.FileName
            TextBox22.Text = filestr
            ' The path goes into kobetsukakaku1 at once, while TextBox22 is what OK_Button_Click
            ' later saves into My.Settings.kobetsukakaku1. Cancelling the file dialog changes
            ' neither.
            kobetsukakaku1 = filestr
        End If

    End Sub

    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub Button16_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim fm As Form = Me
        ' Needs an item selected in ComboBox2, and that item must be a Screen for the cast.
        Dim scr As Screen = CType(Me.ComboBox2.SelectedItem, Screen)

        fm.StartPosition = FormStartPosition.CenterScreen
        ' Moves the form's top-left corner to the top-left corner of that screen's bounds.
        ' StartPosition only affects where a form first appears.
        fm.Location = scr.Bounds.Location

    End Sub

    ''' <summary>
    ''' Saves the dialog in two places: the control values go to My.Settings, then the store fields
    ''' go to the first line of tenpojoho.ini. That line is parsed, the fields that have controls
    ''' are overwritten, and it is rebuilt with CSV quoting. Fields without controls and every later
    ''' line of the file survive.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        '設定の保存（Form17 が My.Settings から読む項目）
        My.Settings.pprintername = TextBox20.Text
        My.Settings.pprname = TextBox17.Text
        ' SelectedIndex is -1 when nothing is chosen, so Mscreen and Screen1 then keep their
        ' earlier values.
        If ComboBox2.SelectedIndex >= 0 Then
            My.Settings.Mscreen = ComboBox2.SelectedIndex
            Screen1 = CType(ComboBox2.SelectedItem, Screen)
        End If
        My.Settings.FRONTIAID = NumericUpDown2.Value
        My.Settings.tenmei1 = TextBox14.Text
        My.Settings.tantousha1 = TextBox15.Text
        My.Settings.denwabangou1 = TextBox16.Text
        My.Settings.kokyakuID = TextBox13.Text
        My.Settings.kobetsukakaku1 = TextBox22.Text
        My.Settings.d9ch19 = CheckBox19.Checked
        My.Settings.cdkakiko = CheckBox8.Checked
        My.Settings.d9ch9 = CheckBox9.Checked
        My.Settings.d9ch10 = CheckBox10.Checked
        My.Settings.d9t10a = TextBox10.Text
        My.Settings.D9T11 = TextBox11.Text
        My.Settings.gaichusoku = CheckBox12.Checked
        My.Settings.gaichusize = CheckBox13.Checked
        My.Settings.d9ch14 = CheckBox14.Checked
        My.Settings.d9ch15 = CheckBox15.Checked
        My.Settings.d9ch16 = CheckBox16.Checked
        My.Settings.d9ch17 = CheckBox17.Checked
        My.Settings.d9ch18 = CheckBox18.Checked
        My.Settings.d9tb18 = TextBox18.Text
        ' Save persists these values before setting_save runs.
        My.Settings.Save()
        Call setting_save()

        '店舗情報ファイル（tenpojoho.ini の1行目、コントロールのない項目はそのまま）
        Dim tpfile As String = "c:\flinkneo\tenpojoho.ini"
        Dim sjis As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
        ' lines starts as one empty element so that lines(0) can be assigned even when the file
        ' does not exist.
        Dim lines() As String = {""}
        Dim str11() As String = Nothing
        If System.IO.File.Exists(tpfile) Then
            lines = System.IO.File.ReadAllLines(tpfile, sjis)
            If lines.Length = 0 Then
                lines = New String() {""}
            End If
            Dim fs As New Microsoft.VisualBasic.FileIO.TextFieldParser(New System.IO.StringReader(lines(0)))
            fs.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
            fs.SetDelimiters(",")
            str11 = fs.ReadFields()
            fs.Dispose()
        End If
        ' str11 stays Nothing when the file is missing or its first line yields no fields
        ' (ReadFields returns Nothing at end of data). Such a record is treated as new.
        Dim shinki As Boolean = (str11 Is Nothing)
        If shinki OrElse str11.Length < 25 Then
            ' ReDim Preserve to 24 gives 25 elements (indexes 0 to 24) and keeps the existing
            ' values. A 20-field line gains five Nothing slots, and a line with more than 25
            ' fields keeps its extra fields.
            ReDim Preserve str11(24)
        End If
        If shinki Then
            ' Only a new record gets fields 0, 3, 4 and 5; an existing line keeps whatever it
            ' already held there.
            str11(0) = "True"
            str11(3) = tempoID
            str11(4) = tempoPASS
            str11(5) = netspeed.ToString
        End If
        str11(1) = TextBox1.Text
        str11(2) = TextBox2.Text
        str11(6) = CheckBox2.Checked.ToString
        str11(7) = NumericUpDown1.Value.ToString
        ' CRLF is replaced first so it becomes a single literal backslash-n. Replacing the lone CR
        ' or LF first would turn one CRLF into two. Example: line1 CRLF line2 is stored as
        ' line1\nline2 on one physical line.
        str11(8) = RichTextBox1.Text.Replace(vbCrLf, "\n").Replace(vbCr, "\n").Replace(vbLf, "\n")
        str11(10) = CheckBox3.Checked.ToString
        str11(11) = TextBox3.Text
        str11(12) = TextBox5.Text
        str11(13) = CheckBox4.Checked.ToString
        str11(14) = TextBox6.Text
        str11(15) = CheckBox5.Checked.ToString
        str11(20) = CheckBox6.Checked.ToString
        str11(22) = TrackBar1.Value.ToString
        str11(24) = CheckBox7.Checked.ToString
        ' Fields 9, 16 to 19, 21, 23 and any beyond 24 are not assigned above, so they pass
        ' through unchanged apart from quoting. Padded Nothing slots become empty strings.
        For i As Integer = 0 To str11.Length - 1
            If str11(i) Is Nothing Then
                str11(i) = ""
            End If
            ' A value containing a comma or quote is wrapped in quotes with its inner quotes
            ' doubled. For example A,B becomes "A,B" and 5"x becomes "5""x", which TextFieldParser
            ' reads back as the same value.
            If str11(i).Contains(",") Or str11(i).Contains("""") Then
                str11(i) = """" & str11(i).Replace("""", """""") & """"
            End If
        Next
        lines(0) = String.Join(",", str11)
        ' Every line is written back in Shift_JIS, with only lines(0) changed.
        System.IO.File.WriteAllLines(tpfile, lines, sjis)

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Nothing is written to My.Settings or tenpojoho.ini on this path.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
