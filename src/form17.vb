Imports System
Imports System.IO
Imports System.Text
Imports System.Xml.Serialization
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports IWshRuntimeLibrary


''' <summary>
''' Form whose Load handler pulls My.Settings values and local CSV/INI files into shared globals and
''' into controls of other forms, then builds the price table tank4. Its Shown handler then checks
''' for an upgrade and for notices and writes a desktop shortcut. Its buttons open the order screens
''' or start external programs. Most state is held in globals declared elsewhere, so the order of
''' steps in Load decides what later forms see.
''' </summary>
Public Class Form17
    ''' <summary>
    ''' Set to 0 before the nb1 price-table loop in Load, and to 1 on the path where tanka4.csv was
    ''' missing and had to be fetched first.
    ''' </summary>
    Dim watt1 As Integer
    ''' <summary>
    ''' Program path that Proc1 starts. Button7_Click and Button8_Click fill it from bpst2 or bpst3
    ''' just before calling Proc1.
    ''' </summary>
    Dim PSt1 As String
    ''' <summary>
    ''' Argument string that Proc1 passes to the started program. It is set together with PSt1 by
    ''' the button handlers.
    ''' </summary>
    Dim Pst2 As String
    ''' <summary>
    ''' Program path for Button7. Load reads it from My.Settings.proc1, and dropping a file onto
    ''' Button7 replaces and saves it.
    ''' </summary>
    Dim bpst2 As String
    ''' <summary>
    ''' Program path for Button8. Load reads it from My.Settings.proc2, and dropping a file onto
    ''' Button8 replaces and saves it.
    ''' </summary>
    Dim bpst3 As String
    ''' <summary>
    ''' Starts the Process1 component with PSt1 as the file and Pst2 as the arguments, so both
    ''' fields must be set first. Nothing here catches a failure of Start, so an empty or missing
    ''' path surfaces as an exception in the calling button handler.
    ''' </summary>
    Private Sub Proc1()

        Process1.StartInfo.FileName = PSt1
        Process1.StartInfo.Arguments = Pst2
        Process1.Start()

    End Sub
    ''' <summary>
    ''' Runs after Load has filled the globals. Order: the upgrade check, then the notice check (it
    ''' needs serverftp and tempoID from Load), then the shortcut, then an optional automatic
    ''' Button2 click.
    ''' </summary>
    Private Sub Form17_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' A declined or failed upgrade check can call Me.Close, but the steps below still run in
        ' this handler once up_check returns.
        up_check()
        ' Decides whether Button6 is visible, based on the downloaded notice list and the current
        ' tempoID.
        oshirase()
        ' Any failure while writing the shortcut is swallowed by the empty Catch, so the form
        ' opens even without it.
        Try
            ' The shortcut is built on every showing. CreateShortcut loads an existing file of
            ' that name, and Save below rewrites it with the current executable path.
            Dim shortcutFIleName As String = System.IO.Path.Combine(
                Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory),
                "F-Link Neo.lnk"
            )
            Dim appPath As String = Application.ExecutablePath
            Dim shellObject As New IWshRuntimeLibrary.WshShell
            ' The Windows Script Host shell object is COM. The cast exposes the typed shortcut
            ' properties used in the With block.
            Dim shortcut = CType(shellObject.CreateShortcut(shortcutFIleName), IWshRuntimeLibrary.IWshShortcut)
            ' WindowStyle 1 is the normal-window style of a Windows Script Host shortcut. The icon
            ' is taken from index 0 of the executable itself.
            With shortcut
                '起動プログラムパス
                .TargetPath = appPath
                '引数
                .Arguments = "/a /b /c"
                '作業フォルダ
                .WorkingDirectory = Application.StartupPath
                'ショートカットキー
                .Hotkey = "Ctrl+Alt+Shift+F12"
                '起動時の表示スタイル
                .WindowStyle = 1
                'ショートカットの説明文
                .Description = "F-LinkNeoクライアントアプリケーション"
                'アイコンファイルパス
                .IconLocation = Application.ExecutablePath & ",0"
                ' Nothing is written to disk until this call, so all properties must be set before
                ' it.
                .Save()
            End With
            '後処理
            Marshal.ReleaseComObject(shortcut)

        Catch ex As Exception
        End Try

        ' When the global mode101 is 2, the form goes straight into the Button2 path. That path
        ' runs the same folder checks as a user click.
        If mode101 = 2 Then
            Dialog20.TopMost = True
            Dialog20.TopLevel = True
            ' Pumps pending messages so the form finishes showing before Button2 opens Dialog20
            ' modally.
            Application.DoEvents()
            Button2.PerformClick()
        End If

    End Sub
    ''' <summary>
    ''' Downloads upgrade.ini from the address in TextBox2 into C:\flinkneo and reads its first
    ''' line. Field 0 is a version number, or "0" for maintenance; field 1 is release text. It
    ''' offers Dialog7 when the server version is higher than the running one.
    ''' </summary>
    Private Sub up_check()
        '丸４（upgrade.iniコピー）
        Dim at1 As Integer = 0
        Dim bt1 As String = TextBox1.Text
        Dim bt2 As String = TextBox2.Text
        Dim file1 As String = "C:\flinkneo"

W0:
        Try
            ' Arguments: no progress UI, a 50000 ms connection timeout, and overwrite enabled, so
            ' each successful run replaces the previous upgrade.ini.
            My.Computer.Network.DownloadFile(
       bt2, file1 & "\upgrade.ini", "", "", False, 50000, True)

        Catch ex As Exception
            ' Retries are counted here. The check below allows up to 22 failed attempts before
            ' giving up.
            at1 += 1
            If at1 > 21 Then
                MessageBox.Show(ex.Message & " CODE F201")
                MessageBox.Show("作業を中止しました。もう一度最初からやり直してください。", "作業中止", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Me.Close does not leave this method. Execution continues at the File.Exists
                ' check, which can still read an older upgrade.ini left from an earlier run.
                Me.Close()

            Else
                GoTo W0
            End If

        End Try

        ' The version parts are joined without separators and then compared with Val. For example,
        ' 1.2.15 gives "1215", so a server value of "1216" is newer and "1215" is not.
        Dim vestring As String = My.Application.Info.Version.Major.ToString & My.Application.Info.Version.Minor.ToString & My.Application.Info.Version.Build.ToString

        If System.IO.File.Exists(file1 & "\upgrade.ini") Then
            Dim fs As Microsoft.VisualBasic.FileIO.TextFieldParser
            fs = New Microsoft.VisualBasic.FileIO.TextFieldParser(file1 & "\upgrade.ini", System.Text.Encoding.GetEncoding("Shift_JIS"))
            fs.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
            fs.SetDelimiters(",")

            ' Only the first line of upgrade.ini is read. Field 0 must be present; field 1 is
            ' needed only when an upgrade is offered.
            Dim str1() As String = fs.ReadFields()
            fs.Dispose()

            ' "0" only triggers the warning. Because Val("0") is not greater than a positive
            ' version number, no upgrade dialog follows.
            If str1(0) = "0" Then
                MessageBox.Show("現在サーバーメンテナンス作業中のためしばらくの間作業ができません。", "サーバーメンテナンス中", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            End If

            If Val(str1(0)) > Val(vestring) Then
                ' Dialog7 gets its page address from TextBox3 and its message text from field 1 of
                ' upgrade.ini plus the running version.
                Dialog7.WebBrowser1.Url = New Uri(TextBox3.Text)

                Dialog7.TextBox1.Text = str1(1) & vbCrLf & vbCrLf & _
                "上記新バージョンがリリースされています。今すぐバージョンアップしますか？" & vbCrLf & vbCrLf & _
                "現在のバージョン：" & My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Minor.ToString & "." & My.Application.Info.Version.Build.ToString

                Dialog7.ShowDialog()
                ' Choosing OK in Dialog7 closes this form. Any other result keeps the current
                ' version running.
                If Dialog7.DialogResult = DialogResult.OK Then
                    Me.Close()
                End If


            End If

        End If
    End Sub

    ''' <summary>
    ''' Refreshes the server copy of the price table, tanka4_2.csv, in c:\flinkneo. It then purges
    ''' old orders when a retention period is set. Load calls it before reading the price tables,
    ''' and a second time when tanka4.csv is missing.
    ''' </summary>
    Sub downloadkakaku4()
        Dim at1 As Integer = 0

nb2:
        Try

            ' The URL is serverftp plus a relative path, so serverftp must already hold the server
            ' base when this runs. Overwrite is enabled and the timeout is 10000 ms.
            My.Computer.Network.DownloadFile(
                                  serverftp & "customer/tanka4_2.csv", "c:\flinkneo\tanka4_2.csv", "", "", False, 10000, True)


        Catch ex As Exception
            ' Retries until 51 attempts have failed. Only then is the last error shown and an
            ' application exit requested.
            at1 += 1
            If at1 < 51 Then
                GoTo nb2
            Else
                MessageBox.Show(ex.Message)
                ' Application.Exit only asks the message loops to end and then returns, so the
                ' retention step below still runs.
                Application.Exit()

            End If

        End Try

        ' at1 is reused to hold the retention period in days. A value of 0 or less skips the purge
        ' entirely.
        at1 = My.Settings.D11N1
        If at1 > 0 Then
            ' filesdeletesub makes Form6.Label4 visible while it works, and this method hides it
            ' again afterwards. Both steps pump messages so the label change is painted.
            filesdeletesub()
            Form6.Label4.Visible = False
            Application.DoEvents()

        End If

    End Sub

    ''' <summary>
    ''' Downloads the notice list and shows Button6 when a row's first field matches this shop's
    ''' tempoID or is "ALL". After 51 failed attempts it returns quietly, leaving Button6 as it was.
    ''' </summary>
    Private Sub oshirase()
        Dim at1 As Integer = 0

nb2:
        Try
            My.Computer.Network.DownloadFile(
                             serverftp & "customer/oshirase/oshirase.csv", "c:\flinkneo\oshirase.csv", "", "", False, 10000, True)

        Catch ex As Exception
            at1 += 1
            If at1 < 51 Then
                GoTo nb2
            Else
                Exit Sub
            End If

        End Try

        ' This check only fails if the download reported success but no file was written, because
        ' a failed download has already returned.
        If File.Exists("c:\flinkneo\oshirase.csv") Then

            Dim ts As Microsoft.VisualBasic.FileIO.TextFieldParser
            ts = New Microsoft.VisualBasic.FileIO.TextFieldParser("c:\flinkneo\oshirase.csv", System.Text.Encoding.GetEncoding("Shift_JIS"))
            ts.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
            ts.SetDelimiters(",")
            ' at1 is reset here and now works as a found flag: 1 means a matching row was seen.
            at1 = 0
            While Not ts.EndOfData
                Dim strArrayF As String()
                strArrayF = ts.ReadFields()

                ' The first matching row ends the scan. Later rows are not read, and the fields
                ' after the first are not used.
                If strArrayF(0) = tempoID Or strArrayF(0) = "ALL" Then
                    at1 = 1
                    Exit While
                End If

            End While
            ts.Dispose()

            If at1 = 1 Then
                Button6.Visible = True
            Else
                Button6.Visible = False
            End If


        End If
    End Sub


    ''' <summary>
    ''' Rewrites order.log in the folder d9t5 so it keeps only rows younger than D11N1 days. For
    ''' each older row it first deletes the order folders named by field 6 and the log files named
    ''' by field 4's timestamp and field 1. The kept rows are collected in Form3.RichTextBox15,
    ''' which becomes the new file.
    ''' </summary>
    Private Sub filesdeletesub()

        Form6.Label4.Visible = True
        Application.DoEvents()

        Dim Now1 As Date
        Dim lastnow1 As Date
        Dim W1 As Integer
        ' W1 is the retention period in days. downloadkakaku4 calls this method only when the
        ' value is greater than 0.
        W1 = My.Settings.D11N1

        ' Only element 1 of bstr is used. It holds field 1 in the shortened form used in log file
        ' names.
        Dim bstr(9) As String

        Dim Fs1 As Microsoft.VisualBasic.FileIO.TextFieldParser
        Dim strArray(9) As String
        Dim fc2 As Integer = 0
        Dim st0f1 As String = ""
        Dim auto1 As String
        Dim auto2 As String
        Dim idno1 As String = ""
        Dim idno2 As String = ""

        ' Any runtime error, such as a field 4 that is not a date or a row shorter than 10 fields,
        ' jumps to firstexit. That row is then kept rather than purged.
        On Error GoTo firstexit

        ' Cleared first because its text is exactly what gets written back over order.log at M2.
        Form3.RichTextBox15.Text = ""
        ' With no order.log there is nothing to purge. Form6.Label4 stays visible until
        ' downloadkakaku4 hides it.
        If Not File.Exists(d9t5 & "\order.log") Then
            Exit Sub

        End If

        If File.Exists(d9t5 & "\order.log") Then
            Fs1 = New Microsoft.VisualBasic.FileIO.TextFieldParser(
          d9t5 & "\order.log", System.Text.Encoding.GetEncoding("Shift_JIS"))

            Fs1.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
            Fs1.SetDelimiters(",")

            While Not Fs1.EndOfData
' Re-entry point used by M1 after an error, so reading resumes with the row after the one that
' failed.
re1:
                strArray = Fs1.ReadFields()

                ' A row expires W1 days after its field 4 timestamp. For example, with W1 = 7, a
                ' row stamped seven days and one hour ago is purged, while one stamped six days
                ' ago is kept.
                lastnow1 = CDate(strArray(4)).AddDays(W1)

                If Now > lastnow1 Then

                    ' Now1 keeps the row's own timestamp, because the log file names below start
                    ' with it, not with the expiry time.
                    Now1 = CDate(strArray(4))

                    ' Rows without field 6 skip folder deletion, but their log files below are
                    ' still removed.
                    If Not strArray(6) = "" Then
                        idno1 = strArray(6)
                        auto1 = d9t5 & "\" & idno1

                        If System.IO.Directory.Exists(auto1) Then
                            ' Deletes recursively, so everything under the order folder goes with
                            ' it.
                            System.IO.Directory.Delete(auto1, True)
                        End If

                        ' Sibling folders share the ID apart from the first character. For an ID
                        ' "a123", the folders "e123" and "q123" are removed as well.
                        idno2 = "e" & Mid(idno1, 2)
                        auto1 = d9t5 & "\" & idno2
                        If System.IO.Directory.Exists(auto1) Then
                            System.IO.Directory.Delete(auto1, True)
                        End If

                        idno2 = "q" & Mid(idno1, 2)
                        auto1 = d9t5 & "\" & idno2
                        If System.IO.Directory.Exists(auto1) Then
                            System.IO.Directory.Delete(auto1, True)
                        End If

                    End If

                    bstr(1) = strArray(1)
                    ' Log file names use "FA" where field 1 contains "FolderAll", so the name must
                    ' be shortened the same way to match.
                    bstr(1) = bstr(1).Replace("FolderAll", "FA")

                    ' The prefix has the form year_month_day_hour_minute_second_ with a trailing
                    ' underscore. The four deletions below differ only in their suffix.
                    auto2 = Now1.ToString("yyyy_MM_dd_HH_mm_ss_")
                    auto1 = d9t5 & "\log\" & auto2 & bstr(1) & "_order2.log"
                    If System.IO.File.Exists(auto1) Then
                        System.IO.File.Delete(auto1)
                    End If
                    auto1 = d9t5 & "\log\" & auto2 & bstr(1) & "_order3.log"
                    If System.IO.File.Exists(auto1) Then
                        System.IO.File.Delete(auto1)
                    End If
                    auto1 = d9t5 & "\log\" & auto2 & bstr(1) & "_order4.log"
                    If System.IO.File.Exists(auto1) Then
                        System.IO.File.Delete(auto1)
                    End If
                    auto1 = d9t5 & "\log\" & auto2 & bstr(1) & ".txt"
                    If File.Exists(auto1) Then
                        System.IO.File.Delete(auto1)

                    End If

                Else

                    ' fc2 counts kept rows. The first one is added without a leading line break,
                    ' so the rewritten file does not start with an empty line.
                    If fc2 = 0 Then
                        Form3.RichTextBox15.AppendText(strArray(0) & "," &
                                                       strArray(1) & "," &
                                                       strArray(2) & "," &
                                                       strArray(3) & "," &
                                                       strArray(4) & "," &
                                                       strArray(5) & "," &
                                                       strArray(6) & "," &
                                                       strArray(7) & "," &
                                                       strArray(8) & "," &
                                                       strArray(9))
                        fc2 += 1
                    Else

                        Form3.RichTextBox15.AppendText(vbNewLine &
                                                       strArray(0) & "," &
                                                       strArray(1) & "," &
                                                       strArray(2) & "," &
                                                       strArray(3) & "," &
                                                       strArray(4) & "," &
                                                       strArray(5) & "," &
                                                       strArray(6) & "," &
                                                       strArray(7) & "," &
                                                       strArray(8) & "," &
                                                       strArray(9))
                        fc2 += 1
                    End If
                End If

            End While
            Fs1.Dispose()
        End If

' Overwrites order.log (append is False) with the kept rows only. If every row expired, the file
' becomes empty.
M2:

        Dim sw As New StreamWriter(d9t5 & "\order.log", False, System.Text.Encoding.GetEncoding("Shift_JIS"))


        sw.Write(Form3.RichTextBox15.Text)
        sw.Close()


        ' Needed so that a run without errors does not fall through into the error handler below.
        Exit Sub


' A row that raised an error is kept unchanged, added in the same way as a row that has not yet
' expired.
firstexit:
        If fc2 = 0 Then
            Form3.RichTextBox15.AppendText(strArray(0) & "," &
                                           strArray(1) & "," &
                                           strArray(2) & "," &
                                           strArray(3) & "," &
                                           strArray(4) & "," &
                                           strArray(5) & "," &
                                           strArray(6) & "," &
                                           strArray(7) & "," &
                                           strArray(8) & "," &
                                           strArray(9))
            fc2 += 1
            GoTo M1

        Else

            Form3.RichTextBox15.AppendText(vbNewLine &
                                           strArray(0) & "," &
                                           strArray(1) & "," &
                                           strArray(2) & "," &
                                           strArray(3) & "," &
                                           strArray(4) & "," &
                                           strArray(5) & "," &
                                           strArray(6) & "," &
                                           strArray(7) & "," &
                                           strArray(8) & "," &
                                           strArray(9))
            fc2 += 1
        End If

' Goes back to reading the next row, or, at the end of the file, closes the parser and writes the
' result at M2.
M1:
        If Not Fs1.EndOfData Then GoTo re1
        Fs1.Dispose()

        GoTo M2

    End Sub

    ''' <summary>
    ''' Opens the order screen Form6 in mode 1. First it checks the order folder, and the DI folder
    ''' when qsssettei is 2. Then it confirms the license: the shop's license code must name a
    ''' server list that contains the name on the first line of license1.ini.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If d9t5 = "" Then
            MsgBox("注文データ保存先にアクセスできません。")
            Exit Sub
        End If

        If Not System.IO.Directory.Exists(d9t5) Then
            MsgBox("注文データ保存先にアクセスできません。")
            Exit Sub

        End If

        ' The DI folder d9t11 is required only when qsssettei, read from field 17 of
        ' tenpojoho.ini, is 2.
        If Not System.IO.Directory.Exists(d9t11) And qsssettei = 2 Then
            MsgBox("DIコントローラーにアクセスできません。")
            Exit Sub

        End If

        mode1 = 1
        mode10 = 1
        Dim str1 As String
        ' Records the chosen order type in ordertype1.csv, overwriting its previous content with
        ' the single value "1".
        Dim sw2 As New StreamWriter("c:\flinkneo\ordertype1.csv", False, System.Text.Encoding.GetEncoding("Shift_JIS"))
        str1 = mode1.ToString
        sw2.Write(str1)
        sw2.Close()

        Dim at1 As Integer = 0

        ' boo10 is reset here, and only a matching license row sets it back to True.
        boo10 = False


        'ライセンスコード
        If Dialog9.TextBox3.Text = "" Then GoTo ek1


' Also re-entered after Dialog9 closes. at1 is not reset on that path, so after a round that ended
' in 51 failures, one more failure returns straight to the prompt.
nb2:
        Try
            ' The downloaded file is named after the code in Dialog9.TextBox3. It is saved locally
            ' as license2.ini and deleted again after parsing.
            My.Computer.Network.DownloadFile(
                             serverftp & "ordersoft/licensekey/" & Dialog9.TextBox3.Text & ".ini", "c:\flinkneo\license2.ini", "", "", False, 10000, True)


        Catch ex As Exception
            at1 += 1
            If at1 < 51 Then
                GoTo nb2
            Else
                GoTo ek1

            End If

        End Try


        ' Without license1.ini, boo10 stays False and the user is prompted at ek1.
        If File.Exists("c:\flinkneo\license1.ini") And Dialog9.TextBox3.Text <> "" Then
            Dim sr As New StreamReader("c:\flinkneo\license1.ini", System.Text.Encoding.GetEncoding("Shift_JIS"))
            Dim ckname As String = sr.ReadLine

            sr.Close()


            Dim fs As Microsoft.VisualBasic.FileIO.TextFieldParser

            fs = New Microsoft.VisualBasic.FileIO.TextFieldParser("c:\flinkneo\license2.ini", System.Text.Encoding.GetEncoding("Shift_JIS"))


            fs.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
            fs.SetDelimiters(",")
            Dim str2() As String = fs.ReadFields()
            ' The first row gives the number of license entries, and the array is sized from it.
            ' The header count must therefore be at least the number of rows that follow, or
            ' filling the array runs out of range.
            licenskazu = Val(str2(0))
            ReDim licenscoll(1, licenskazu - 1)
            at1 = 0
            Do While Not fs.EndOfData

                str2 = fs.ReadFields()
                licenscoll(0, at1) = str2(0)
                licenscoll(1, at1) = str2(1)
                at1 += 1
                ' The loop carries on after a match so that licenscoll holds every row of the
                ' list.
                If str2(1) = ckname Then
                    boo10 = True
                End If
            Loop

            fs.Dispose()

            If System.IO.File.Exists("c:\flinkneo\license2.ini") Then
                System.IO.File.Delete("c:\flinkneo\license2.ini")
            End If


        End If

        'ライセンスコード

ek1:
        '１．ライセンス管理ルーチン（丸３）

        If boo10 = False Then
            Dim re1 As DialogResult = MessageBox.Show("ライセンスコードが入力されていないか間違っています。" & vbLf &
        "ライセンスコードを登録してください？",
        "ライセンス管理",
        MessageBoxButtons.YesNo,
        MessageBoxIcon.Warning)

            '２．OK選択処理（丸３）
            If re1 <> DialogResult.Yes Then
                ' Any answer other than Yes leaves without opening Form6.
                Exit Sub
            End If
            ' While Dialog9 is shown for entering the code, these groups and Button5 are disabled.
            ' They are re-enabled afterwards so later uses of Dialog9 are unaffected.
            Dialog9.GroupBox1.Enabled = False
            Dialog9.GroupBox2.Enabled = False
            Dialog9.GroupBox3.Enabled = False
            Dialog9.GroupBox4.Enabled = False
            Dialog9.GroupBox5.Enabled = False
            Dialog9.GroupBox6.Enabled = False
            Dialog9.GroupBox7.Enabled = False
            Dialog9.GroupBox10.Enabled = False
            Dialog9.GroupBox14.Enabled = False
            Dialog9.GroupBox12.Enabled = False
            Dialog9.GroupBox15.Enabled = False
            Button5.Enabled = False
            Dialog9.ShowDialog()
            Dialog9.GroupBox1.Enabled = True
            Dialog9.GroupBox2.Enabled = True
            Dialog9.GroupBox3.Enabled = True
            Dialog9.GroupBox4.Enabled = True
            Dialog9.GroupBox5.Enabled = True
            Dialog9.GroupBox6.Enabled = True
            Dialog9.GroupBox7.Enabled = True
            Dialog9.GroupBox10.Enabled = True
            Dialog9.GroupBox14.Enabled = True
            Dialog9.GroupBox12.Enabled = True
            Dialog9.GroupBox15.Enabled = True
            Button5.Enabled = True
            ' Retries the download with whatever code is now in Dialog9. This repeats until a
            ' license matches or the user answers No.
            GoTo nb2
        End If

        ' Opened modelessly, so this form stays open behind it.
        Form6.Show()

    End Sub

    ''' <summary>
    ''' Starts mode 2 without the license check (boo10 is set True directly). If Dialog9.CheckBox16
    ''' is set, Dialog31 must change wwttaa from 0 or the action stops. Otherwise the account fields
    ''' of Dialog12 are made visible. Dialog20 then opens modally while this form is minimized.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        '２．データ保存先チェック（丸５）

        If d9t5 = "" Then
            MsgBox("注文データ保存先にアクセスできません。")
            Exit Sub
        End If

        If Not System.IO.Directory.Exists(d9t5) Then
            MsgBox("注文データ保存先にアクセスできません。")
            Exit Sub
        End If

        boo10 = True
        mode1 = 2
        ' Cleared before Dialog31 opens, so a leftover value from an earlier run cannot let the
        ' action continue.
        wwttaa = 0

        If Dialog9.CheckBox16.Checked = True Then
            Dialog31.ShowDialog()

            ' A value still at 0 after Dialog31 closes cancels the action.
            If wwttaa = 0 Then
                Exit Sub
            End If

        Else

            flinkidpass = True

            Dialog12.TextBox1.Visible = True
            Dialog12.TextBox2.Visible = True

            Dialog12.TextBox8.Visible = True
            Dialog12.TextBox9.Visible = True
            Dialog12.TextBox10.Visible = True
            Dialog12.TextBox11.Visible = True
            Dialog12.TextBox12.Visible = True
            Dialog12.TextBox13.Visible = True
            Dialog12.TextBox14.Visible = True
            Dialog12.TextBox15.Visible = True
            Dialog12.TextBox16.Visible = True
            Dialog12.TextBox17.Visible = True


        End If

        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        ' The height is set before ShowDialog so the dialog opens at that size.
        Dialog20.Height = 150


        Dialog20.ShowDialog()

    End Sub

    ''' <summary>
    ''' Persists the box at once. Load reads f17ch1 back and, when it is True, opens Form6 at the
    ''' end of Load.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            My.Settings.f17ch1 = True
            My.Settings.Save()
        Else
            My.Settings.f17ch1 = False
            My.Settings.Save()
        End If

    End Sub

    ''' <summary>
    ''' Loads state in a fixed order. It applies button visibility from setting1.csv, then printers
    ''' and monitor, shop data from tenpojoho.ini, CD prices from cd4.ini, base prices from
    ''' tanka5.csv, then server addresses, accounts, the tank4 price table, flags and size names.
    ''' Later steps depend on globals set by earlier ones, such as d9t5 and serverftp.
    ''' </summary>
    Private Sub Form17_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim str1 As String
        Dim str2 As String
        Dim at1 As Integer

        CheckBox2.Checked = My.Settings.oshirasemini
        bpst2 = My.Settings.proc1
        bpst3 = My.Settings.proc2

        shouhizeiritsu = My.Settings.shouhizeiritsu1

        '１．ライセンス管理ルーチン（丸１）


        str1 = ""

        ' The notice area is shown only if it has not been dismissed and setting1.csv exists.
        ' Otherwise it is hidden and marked as dismissed.
        If CheckBox2.Checked = False And System.IO.File.Exists("C:\flinkneo\setting1.csv") Then
            CheckBox2.Visible = True
            RichTextBox1.Visible = True
        Else
            CheckBox2.Visible = False
            RichTextBox1.Visible = False
            My.Settings.oshirasemini = True

        End If

        If System.IO.File.Exists("C:\flinkneo\setting1.csv") Then

            '基本設定読込
            UPsaiyomikomi()
            ' Read again after UPsaiyomikomi, so the stored tax rate is the value left in effect.
            shouhizeiritsu = My.Settings.shouhizeiritsu1
            CheckBox1.Checked = My.Settings.f17ch1
            Button1.Visible = My.Settings.buttonmode1
            Button2.Visible = My.Settings.buttonmode2
            Button3.Visible = My.Settings.buttonmode3
            Button7.Visible = My.Settings.buttonmode4
            Button8.Visible = My.Settings.buttonmode5
            'ボタン３（アルバム部門）は非表示（将来復活の可能性があるため）
            Button3.Visible = False

            ' The auto-open box is visible exactly when Button1 is, since it only affects the
            ' Button1 path.
            CheckBox1.Visible = My.Settings.buttonmode1
            '（丸1）


            '３．権限ルーチン
            '印刷設定
            'ファイルは必ずある。
        Else
            ' Without setting1.csv, only Button2 is offered, and that choice is written back to
            ' My.Settings.
            CheckBox1.Checked = False
            Button1.Visible = False
            Button2.Visible = True
            Button7.Visible = False
            Button8.Visible = False
            Button3.Visible = False
            CheckBox1.Visible = False

            '（丸1）
            My.Settings.f17ch1 = CheckBox1.Checked
            My.Settings.buttonmode1 = Button1.Visible
            My.Settings.buttonmode2 = Button2.Visible
            My.Settings.buttonmode3 = False
            My.Settings.buttonmode1 = CheckBox1.Visible

            My.Settings.Save()

        End If


        ' （丸１）
        'プリンタ名
        '印刷プリンタ名
        If Not My.Settings.pprintername = "" Then
            Dialog9.TextBox20.Text = My.Settings.pprintername
            Dialog9.PrintDialog1.PrinterSettings.PrinterName = My.Settings.pprintername
        Else
            Dim ps1 As System.Drawing.Printing.PrinterSettings = New System.Drawing.Printing.PrinterSettings
            Dialog9.TextBox20.Text = ps1.PrinterName
            My.Settings.pprintername = Dialog9.TextBox20.Text
            My.Settings.Save()

        End If

        '連射専用印刷機

        If Not My.Settings.pprname = "" Then
            Dialog9.TextBox17.Text = My.Settings.pprname
            ' Both printer steps set Dialog9.PrintDialog1, so when pprname is stored, it is the
            ' name that remains set on the dialog.
            Dialog9.PrintDialog1.PrinterSettings.PrinterName = My.Settings.pprname

        Else
            Dim ps1 As System.Drawing.Printing.PrinterSettings = New System.Drawing.Printing.PrinterSettings
            Dialog9.TextBox17.Text = ps1.PrinterName
            My.Settings.pprname = Dialog9.TextBox17.Text
            My.Settings.Save()

        End If


        '表示モニター
        Dialog9.ComboBox2.DropDownStyle = ComboBoxStyle.DropDownList
        Dialog9.ComboBox2.DisplayMember = "DeviceName"
        ' Lists every connected screen by device name.
        Dialog9.ComboBox2.DataSource = Screen.AllScreens

        ' The saved monitor index is kept only if it still exists. For example, a saved 1 with one
        ' monitor (count 1) falls back to index 0 and resets the setting.
        If Dialog9.ComboBox2.Items.Count > My.Settings.Mscreen Then
            Dialog9.ComboBox2.SelectedIndex = My.Settings.Mscreen

        Else
            Dialog9.ComboBox2.SelectedIndex = 0
            My.Settings.Mscreen = 0

        End If
        'スクリーンの選択
        Screen1 = CType(Dialog9.ComboBox2.SelectedItem, Screen)
        'スクリーンのWorkingAreaプロパティを使って、
        'フォームをWorkingAreaの中央に移動
        With Screen1.WorkingArea
            Me.StartPosition = FormStartPosition.Manual
            ' Centers the form in the chosen screen's working area using integer division. For
            ' example, a 1920x1040 area at 0,0 with an 800x600 form gives (560, 220).
            Me.Location = New Point(.Left + (.Width - Me.Width) \ 2,
                                    .Top + (.Height - Me.Height) \ 2)
        End With
        Label1.Text = "Flink-Neo application system"
        TopLevel = True

        '３．処理ルーチン
        '（丸２）
        panels(0) = Form1.Panel1
        panels(1) = Form1.Panel2
        panels(2) = Form1.Panel3
        panels(3) = Form1.Panel4
        panels(4) = Form1.Panel5
        panels(5) = Form1.Panel6
        panels(6) = Form1.Panel7
        panels(7) = Form1.Panel8
        panels(8) = Form1.Panel9
        panels(9) = Form1.Panel10
        panels(10) = Form1.TextBox1
        panels(11) = Form1.TextBox2
        panels(12) = Form1.TextBox3
        panels(13) = Form1.TextBox4
        panels(14) = Form1.TextBox5
        panels(15) = Form1.TextBox6
        panels(16) = Form1.TextBox7
        panels(17) = Form1.TextBox8
        panels(18) = Form1.TextBox9
        panels(19) = Form1.TextBox10

        at1 = 0
        mode1 = 1
        mode10 = 1

        at1 = 0

        '（丸２）
        '（丸１）
        If File.Exists("c:\flinkneo\tenpojoho.ini") Then


            Dim fs As Microsoft.VisualBasic.FileIO.TextFieldParser
            fs = New Microsoft.VisualBasic.FileIO.TextFieldParser("c:\flinkneo\tenpojoho.ini", System.Text.Encoding.GetEncoding("Shift_JIS"))
            fs.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
            fs.SetDelimiters(",")
            Dim str11() As String = fs.ReadFields()
            fs.Dispose()

            Form1.prboo = str11(0)
            Form1.prmise = str11(1)
            Form1.pritel = str11(2)
            Dialog9.TextBox1.Text = str11(1)
            Dialog9.TextBox2.Text = str11(2)
            If str11.Length > 6 Then
                ' Boolean fields are stored as text such as "True" or "False" and converted
                ' implicitly. Other text raises an InvalidCastException.
                Dialog9.CheckBox2.Checked = str11(6)
            End If

            If str11.Length > 7 Then
                Dialog9.NumericUpDown1.Value = Val(str11(7))
                str1 = str11(8)
                ' Field 8 holds the two characters \n in place of line breaks, because the row
                ' must stay on one line. They are turned back into real line breaks here.
                str1 = str1.Replace("\n", vbNewLine)
                Dialog9.RichTextBox1.Text = str1

            End If

            If str11.Length > 10 Then
                Dialog9.CheckBox3.Checked = str11(10)
                '連射モードあり
                d9ch3 = str11(10)
                '連射モードあり
            End If

            If str11.Length > 11 Then
                Dialog9.TextBox3.Text = str11(11)
            End If

            If str11.Length > 12 Then
                Dialog9.TextBox5.Text = str11(12)
                ' d9t5 is the order data folder that filesdeletesub, Button1_Click and
                ' Button2_Click rely on.
                d9t5 = str11(12)
            End If

            ' An empty folder, or c:\flinkneo in any letter case, is replaced by c:\FLINK_DATA,
            ' which is created if missing.
            If d9t5 = "" Or d9t5.ToLower = "c:\flinkneo" Then
                d9t5 = "c:\FLINK_DATA"
                If System.IO.Directory.Exists(d9t5) = False Then
                    System.IO.Directory.CreateDirectory(d9t5)
                End If
            End If


            If str11.Length > 13 Then
                Dialog9.CheckBox4.Checked = str11(13)
            End If

            If str11.Length > 14 Then
                Dialog9.TextBox6.Text = str11(14)
            End If
            If str11.Length > 15 Then
                Dialog9.CheckBox5.Checked = str11(15)
            End If

            If str11.Length > 16 Then
                '画面ロゴ
                logoindex1 = str11(16)

            End If

            If str11.Length > 17 Then
                ' qsssettei = 2 makes Button1_Click require access to the DI folder d9t11.
                qsssettei = Val(str11(17))
            End If

            If str11.Length > 18 Then
                saiteikb = Val(str11(18))
            End If

            If str11.Length > 19 Then
                saidaikb = Val(str11(19))

                ' A maximum of 0, which includes a blank field since Val("") is 0, is read as no
                ' limit and becomes 100000.
                If saidaikb = 0 Then
                    saidaikb = 100000

                End If
            End If

            If str11.Length > 22 Then
                Dialog9.TrackBar1.Value = Val(str11(22))
            End If

            If str11.Length > 23 Then
                kerareritsu = Val(str11(23))
            End If

            If str11.Length > 24 Then
                Dialog9.CheckBox7.Checked = str11(24)
            End If


            ' A blank field 20 is treated as False. The flag then sets three checkboxes together:
            ' on Dialog9, Form6 and Dialog5_A.
            If str11.Length > 20 Then
                If str11(20) = "" Then
                    str11(20) = False
                End If
                Dialog9.CheckBox6.Checked = str11(20)


                If str11(20) = True Then
                    Form6.CheckBox1.Checked = True
                    Dialog5_A.CheckBox1.Checked = True
                Else
                    Form6.CheckBox1.Checked = False
                    Dialog5_A.CheckBox1.Checked = False
                End If

            End If


        Else

            ' Without the shop file, Dialog9 opens modally for entering settings. Load continues
            ' once it closes.
            MessageBox.Show("設定ファイルエラー")
            Dialog9.ShowDialog()

        End If  '（丸１）

        '基本呼び出し終了----------------------------------------------

        '（丸５）
        If System.IO.File.Exists("C:\flinkneo\cd4.ini") Then
            Dim ts As Microsoft.VisualBasic.FileIO.TextFieldParser

            ts = New Microsoft.VisualBasic.FileIO.TextFieldParser(
          "C:\flinkneo\cd4.ini", System.Text.Encoding.GetEncoding("Shift_JIS"))

            ts.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
            ts.SetDelimiters(",")

            at1 = 0

            Do While Not ts.EndOfData
                Dim strArray As String()
                strArray = ts.ReadFields()

                If strArray(0) = "[基本料金]" Then
                    Dialog7_2.TextBox25.Text = strArray(1)
                    cdtank(0) = Val(strArray(1))
                End If
                If strArray(0) = "[追加CD単価]" Then
                    Dialog7_2.TextBox26.Text = strArray(1)
                    cdtank(1) = Val(strArray(1))
                End If

                If strArray(0) = "[追加インデックス単価]" Then
                    Dialog7_2.TextBox27.Text = strArray(1)
                    cdtank(2) = Val(strArray(1))
                End If

                If strArray(0) = "[無料添付インデックス枚数]" Then
                    Dialog7_2.NumericUpDown1.Value = Val(strArray(1))
                    cdtank(3) = Val(strArray(1))
                End If

                If strArray(0) = "[インデックス内包コマ数]" Then
                    Dialog7_2.NumericUpDown2.Value = Val(strArray(1))
                    cdtank(4) = Val(strArray(1))
                End If

                If strArray(0) = "[付加料金]" Then
                    Dialog7_2.TextBox1.Text = strArray(1)
                    cdtank(5) = Val(strArray(1))
                End If

            Loop
            ts.Dispose()

        Else

            ' Without cd4.ini, this form closes and Load stops here, so none of the steps below
            ' run.
            MessageBox.Show("設定ファイルエラー")
            Dialog5_A.Enabled = True
            Dialog5_A.AllowDrop = True
            Me.Close()
            Exit Sub

        End If
        '（丸５）

        'デジカメ基本料金読み込み
        If System.IO.File.Exists("C:\flinkneo\tanka5.csv") Then
            Dim lines() As String = System.IO.File.ReadAllLines("C:\flinkneo\tanka5.csv", System.Text.Encoding.GetEncoding("Shift_JIS"))
            Dialog7_2.CheckBox1.Checked = (lines(0) = "True")
            ReDim kihon(1, Math.Max(lines.Length - 2, 0))
            For at1 = 1 To lines.Length - 1
                kihon(0, at1 - 1) = Val(lines(at1).Split(",")(0))
                kihon(1, at1 - 1) = Val(lines(at1).Split(",")(1))
            Next
        End If

        ' Server base addresses and FTP login. serverftp is the prefix that oshirase and
        ' Button1_Click add relative paths to. Dialog12 shows the first two.
        serverftp = "http://www.printserver.example/site2/"
        serverftp2 = "ftp://printserver.example/www/site2/"
        serverftp3 = "ftpuser"
        serverftp4 = "FTP_PASSWORD_PLACEHOLDER"

        Dialog12.TextBox3.Text = serverftp
        Dialog12.TextBox4.Text = serverftp2

        '基本データの設定

        '楽天データ通信速度
        netspeed = My.Settings.netspeed1
        ' A stored speed outside 100000 to 500000 is reset to 100000. For example, both 0 and
        ' 600000 become 100000, so the track bar gets a value in that span.
        If netspeed < 100000 Or netspeed > 500000 Then
            netspeed = 100000
        End If

        Dialog12.TrackBar1.Value = netspeed
        '楽天データ通信速度
        '楽天ミセコード
        tempoID = My.Settings.misecode1
        '楽天ミセコード
        '楽天パスワード
        tempoPASS = My.Settings.ftppass1
        '楽天パスワード

        usernameA = My.Settings.userName0
        kokyakuID1 = My.Settings.kokyakuID

        '店舗名
        tenmei1 = My.Settings.tenmei1
        '店舗名

        '担当者名
        tentantou1 = My.Settings.tantousha1
        '担当者名

        '電話番号
        tendenwa1 = My.Settings.denwabangou1
        '電話番号

        Dialog12.CheckBox1.Checked = My.Settings.d12ch1

        'フレーム作成先(d9tenpo)
        d9t10 = My.Settings.d9t10a
        d9t12 = My.Settings.prodefdir

        'FRONTIAID

        Dialog9.NumericUpDown2.Value = My.Settings.FRONTIAID
        ' A stored 0 is replaced by 1.
        If Dialog9.NumericUpDown2.Value = 0 Then
            Dialog9.NumericUpDown2.Value = 1
        End If
        'FRONTIAID
        'ユーザーID01
        Dialog12.TextBox8.Text = My.Settings.userID1
        'ユーザーID01
        'ユーザーPASS01
        Dialog12.TextBox9.Text = My.Settings.userPASS1
        'ユーザーPASS01
        Dialog12.TName1.Text = My.Settings.userName1


        'ユーザーID02
        Dialog12.TextBox10.Text = My.Settings.userID2
        'ユーザーID02
        'ユーザーPASS02
        Dialog12.TextBox11.Text = My.Settings.userPASS2
        'ユーザーPASS02
        'ユーザー名02
        Dialog12.TName2.Text = My.Settings.userName2
        'ユーザー名02

        'ユーザーID03
        Dialog12.TextBox12.Text = My.Settings.userID3
        'ユーザーID03
        'ユーザーPASS03
        Dialog12.TextBox13.Text = My.Settings.userPASS3
        'ユーザーPASS03
        'ユーザー名03
        Dialog12.TName3.Text = My.Settings.userName3
        'ユーザー名03


        'ユーザーID04
        Dialog12.TextBox14.Text = My.Settings.userID4
        'ユーザーID04
        'ユーザーPASS04
        Dialog12.TextBox15.Text = My.Settings.userPASS4
        'ユーザーPASS04
        'ユーザー名04
        Dialog12.TName4.Text = My.Settings.userName4
        'ユーザー名04


        'ユーザーID05
        Dialog12.TextBox16.Text = My.Settings.userID5
        'ユーザーID05
        'ユーザーPASS05
        Dialog12.TextBox17.Text = My.Settings.userPASS5
        'ユーザーPASS05
        'ユーザー名05
        Dialog12.TName5.Text = My.Settings.userName5
        'ユーザー名05

        'ここからタブ2

        '店舗
        Dialog9.TextBox14.Text = My.Settings.tenmei1
        '担当
        Dialog9.TextBox15.Text = My.Settings.tantousha1
        '電話
        Dialog9.TextBox16.Text = My.Settings.denwabangou1

        'ここからタブ3
        'お客様ID

        Dialog9.TextBox13.Text = My.Settings.kokyakuID

        'ここからタブ4
        '現在の個別価額指定されたファイル名

        Dialog9.TextBox22.Text = My.Settings.kobetsukakaku1
        kobetsukakaku1 = My.Settings.kobetsukakaku1

        ' With no custom price file named, custom pricing is forced off, so the standard tables
        ' are used further down.
        If kobetsukakaku1 = "" Then
            Dialog9.CheckBox19.Checked = False

        Else

            Dialog9.CheckBox19.Checked = My.Settings.d9ch19

        End If

        '現在のユーザー
        If My.Settings.userIndex = 0 Then
            Dialog12.RadioButton1.Checked = True
            tempoID = Dialog12.TextBox8.Text
            tempoPASS = Dialog12.TextBox9.Text
            usernameA = Dialog12.TName1.Text
        ElseIf My.Settings.userIndex = 1 Then
            Dialog12.RadioButton2.Checked = True
            tempoID = Dialog12.TextBox10.Text
            tempoPASS = Dialog12.TextBox11.Text
            usernameA = Dialog12.TName2.Text

        ElseIf My.Settings.userIndex = 2 Then
            Dialog12.RadioButton3.Checked = True
            tempoID = Dialog12.TextBox12.Text
            tempoPASS = Dialog12.TextBox13.Text
            usernameA = Dialog12.TName3.Text

        ElseIf My.Settings.userIndex = 3 Then
            Dialog12.RadioButton4.Checked = True
            tempoID = Dialog12.TextBox14.Text
            tempoPASS = Dialog12.TextBox15.Text
            usernameA = Dialog12.TName4.Text

        ElseIf My.Settings.userIndex = 4 Then
            Dialog12.RadioButton5.Checked = True
            tempoID = Dialog12.TextBox16.Text
            tempoPASS = Dialog12.TextBox17.Text
            usernameA = Dialog12.TName5.Text

        End If

        ' If the selected slot has no ID, account 1 is used instead.
        If tempoID = "" Then
            tempoID = Dialog12.TextBox8.Text
            tempoPASS = Dialog12.TextBox9.Text
            usernameA = Dialog12.TName1.Text
            Dialog12.RadioButton1.Checked = True
        End If

        ' The active account is mirrored in Dialog12's top fields.
        Dialog12.TextBox1.Text = tempoID
        Dialog12.TextBox2.Text = tempoPASS
        Dialog12.TUserName.Text = usernameA


        '管理者パスワードはフォーム１で
        '追加枚数とサイズ指定はグローバルで


        at1 = 0

        watt1 = 0
' Re-entered after a missing tanka4.csv has been fetched and copied, so the table is then read
' normally.
nb1:

        '（丸１）
        If Dialog9.CheckBox19.Checked = True Then
            ' With custom pricing on, the whole table comes from kobetsukakaku1 at nb0. The server
            ' download, and with it the order purge, is skipped.
            GoTo nb0
        End If

        downloadkakaku4()

        ' tank4 holds 13 columns for each product ID from 0 to 1999 and is cleared on each pass.
        ' Field 0 of each row is its ID, so IDs must stay within that range.
        ReDim tank4(12, 1999)

        If File.Exists("C:\flinkneo\tanka4.csv") Then

            Dim fs As Microsoft.VisualBasic.FileIO.TextFieldParser

            fs = New Microsoft.VisualBasic.FileIO.TextFieldParser(
          "C:\flinkneo\tanka4.csv", System.Text.Encoding.GetEncoding("Shift_JIS"))

            fs.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
            fs.SetDelimiters(",")
            at1 = 0
            sizeA = 0
            sizeB = 0

            Do While Not fs.EndOfData
                Dim str4() As String = fs.ReadFields()

                ' Only rows with field 5 filled are stored. Fields 0 to 11 are copied by column,
                ' and the optional field 12 defaults to blank.
                If Not str4(5) = "" Then
                    For ati As Integer = 0 To 11
                        tank4(ati, Val(str4(0))) = str4(ati)

                    Next
                    If str4.Length > 12 Then
                        tank4(12, Val(str4(0))) = str4(12)
                    Else
                        tank4(12, Val(str4(0))) = ""
                    End If
                    at1 += 1
                End If

                ' The size ratio is the longer of fields 9 and 10 divided by the shorter, so it is
                ' at least 1. For example, 89 and 127 give 127/89, about 1.427, in either order.
                If Not str4(9) = "" Then
                    If Val(str4(9)) <= Val(str4(10)) Then
                        sizehiritsu(Val(str4(0))) = Val(str4(10)) / Val(str4(9))
                    Else
                        sizehiritsu(Val(str4(0))) = Val(str4(9)) / Val(str4(10))
                    End If
                End If

                ' Stops after 2000 stored rows, matching the array's capacity.
                If at1 > 1999 Then Exit Do
            Loop
            fs.Dispose()

        Else
            '一度linkテーブルからだうんロード
            watt1 = 1
            downloadkakaku4()
            File.Copy("c:\flinkneo\tanka4_2.csv", "c:\flinkneo\tanka4.csv")
            GoTo nb1

        End If

        ' Overlays the server copy on the local table. For rows with field 5, columns 5, 6, 7, 9,
        ' 10 and 12 are replaced, while 0 to 4, 8 and 11 keep their local values. A row with blank
        ' field 5 clears that product's entry.
        If File.Exists("C:\flinkneo\tanka4_2.csv") Then

            Dim fs As Microsoft.VisualBasic.FileIO.TextFieldParser

            fs = New Microsoft.VisualBasic.FileIO.TextFieldParser(
          "C:\flinkneo\tanka4_2.csv", System.Text.Encoding.GetEncoding("Shift_JIS"))

            fs.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
            fs.SetDelimiters(",")
            at1 = 0

            Do While Not fs.EndOfData
                Dim str4() As String = fs.ReadFields()

                If Not str4(5) = "" Then
                    For ati As Integer = 5 To 11
                        If ati <> 8 And ati <> 11 Then
                            tank4(ati, Val(str4(0))) = str4(ati)
                        End If
                    Next

                    If str4.Length > 12 Then
                        tank4(12, Val(str4(0))) = str4(12)
                    Else
                        tank4(12, Val(str4(0))) = ""
                    End If
                    at1 += 1
                Else
                    ' Clearing a product sets its first five columns to False and the rest to
                    ' empty text.
                    For ati As Integer = 0 To 4
                        tank4(ati, Val(str4(0))) = False
                    Next

                    For ati As Integer = 5 To 12
                        tank4(ati, Val(str4(0))) = ""
                    Next
                End If

                If at1 > 1999 Then Exit Do
            Loop
            fs.Dispose()

        End If


        '（丸１）
        GoTo nb9

        '★★★★★★★★★★★★★★★★★★★★★★★らく天データ
nb0:        '価格指定があった場合

        ' The custom file replaces the whole table, with the same column rules as the local file
        ' plus clearing of rows with a blank field 5. There is no server overlay on this path. The
        ' file named by kobetsukakaku1 must exist.
        ReDim tank4(12, 1999)

        Dim fs1 As Microsoft.VisualBasic.FileIO.TextFieldParser

        fs1 = New Microsoft.VisualBasic.FileIO.TextFieldParser(
            kobetsukakaku1, System.Text.Encoding.GetEncoding("Shift_JIS"))

        fs1.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
        fs1.SetDelimiters(",")
            at1 = 0
            sizeA = 0
            sizeB = 0

            Do While Not fs1.EndOfData
                Dim str4() As String = fs1.ReadFields()

                If Not str4(5) = "" Then
                    For ati As Integer = 0 To 11
                        tank4(ati, Val(str4(0))) = str4(ati)

                    Next
                    If str4.Length > 12 Then
                        tank4(12, Val(str4(0))) = str4(12)
                    Else
                        tank4(12, Val(str4(0))) = ""
                    End If
                    at1 += 1

                Else
                    For ati As Integer = 0 To 4
                        tank4(ati, Val(str4(0))) = False
                    Next

                    For ati As Integer = 5 To 12
                        tank4(ati, Val(str4(0))) = ""
                    Next
                End If

                If str4(9) <> "" Then
                    If Val(str4(9)) <= Val(str4(10)) Then
                        sizehiritsu(Val(str4(0))) = Val(str4(10)) / Val(str4(9))
                    Else
                        sizehiritsu(Val(str4(0))) = Val(str4(9)) / Val(str4(10))
                    End If
                End If

                If at1 > 1999 Then Exit Do
            Loop
            fs1.Dispose()

        '★★★★★★★★★★★★★★★★★★★★★★★らく天データ
nb9:
        '（丸２）
        '起動
        TopLevel = True
        at1 = 0

        If File.Exists("c:\flinkneo\flag.ini") Then
            Dim sr As New StreamReader("c:\flinkneo\flag.ini", System.Text.Encoding.GetEncoding("Shift_JIS"))
            ' Only a file whose entire content is exactly "True" matches. A trailing line break
            ' would not.
            str2 = sr.ReadToEnd()
            If str2 = "True" Then
                ' Opens the Windows Safely Remove Hardware applet and waits until it closes before
                ' Load continues.
                Shell("rundll32 shell32.dll,Control_RunDLL hotplug.dll", AppWinStyle.NormalFocus, True)
                sr.Close()
            Else
                sr.Close()
            End If

            ' The reader is closed in both branches before this delete. Removing the file means
            ' the applet opens only on the next start after the flag is written.
            File.Delete("c:\flinkneo\flag.ini")
        End If
        '起動
        '店舗名
        Dialog31.TextBox2.Text = Dialog9.TextBox6.Text

        'ロゴちぇっく
        If logoindex1 = "" Then
            If File.Exists(logoindex1) Then
                logoindex1 = "c:\flinkneo\noimage.jpg"
            Else
                logoindex1 = ""
            End If
        End If

        Dialog9.CheckBox8.Checked = My.Settings.cdkakiko
        Dialog9.CheckBox9.Checked = My.Settings.d9ch9
        Dialog9.CheckBox10.Checked = My.Settings.d9ch10


        d9t10 = My.Settings.d9t10a
        Dialog9.TextBox10.Text = d9t10

        d9t11 = My.Settings.D9T11
        Dialog9.TextBox11.Text = d9t11

        ' The retention days are limited to 0 to 30 only for Dialog11's display. D11N1 itself,
        ' which downloadkakaku4 reads, is left as stored.
        at1 = My.Settings.D11N1
        If at1 < 0 Or at1 > 30 Then
            at1 = 0
        End If

        Dialog11.NumericUpDown1.Value = at1

        Dialog9.CheckBox12.Checked = My.Settings.gaichusoku
        Dialog9.CheckBox13.Checked = My.Settings.gaichusize


        Dialog9.CheckBox14.Checked = My.Settings.d9ch14
        Dialog9.CheckBox15.Checked = My.Settings.d9ch15
        Dialog9.CheckBox16.Checked = My.Settings.d9ch16

        '印刷の確認メッセージを表示する
        Dialog9.CheckBox17.Checked = My.Settings.d9ch17
        Dialog20.CheckBox1.Checked = My.Settings.d9ch17

        'ａｆｋフォルダ項目
        Dialog9.CheckBox18.Checked = My.Settings.d9ch18
        Dialog9.TextBox18.Text = My.Settings.d9tb18
        d9tb18 = My.Settings.d9tb18
        ' Same default rule as for d9t5: an empty path or c:\flinkneo becomes c:\FLINK_DATA,
        ' created if missing.
        If d9tb18 = "" Or d9tb18.ToLower = "c:\flinkneo" Then
            d9tb18 = "c:\FLINK_DATA"
            If System.IO.Directory.Exists(d9tb18) = False Then
                System.IO.Directory.CreateDirectory(d9tb18)
            End If
        End If
        'aakフォルダ項目

        mode1 = 1
        mode10 = 1
        ' Starting values for the order screens: no preset count, and size -1.
        shokimaisu = 0
        shokisize = -1

        ' Mirrors the branch in Button2_Click: with CheckBox16 set, flinkidpass is False and
        ' Dialog12's account fields keep their current visibility.
        If Dialog9.CheckBox16.Checked = True Then
            flinkidpass = False

        Else

            flinkidpass = True

            Dialog12.TextBox1.Visible = True
            Dialog12.TextBox2.Visible = True

            Dialog12.TextBox8.Visible = True
            Dialog12.TextBox9.Visible = True
            Dialog12.TextBox10.Visible = True
            Dialog12.TextBox11.Visible = True
            Dialog12.TextBox12.Visible = True
            Dialog12.TextBox13.Visible = True
            Dialog12.TextBox14.Visible = True
            Dialog12.TextBox15.Visible = True
            Dialog12.TextBox16.Visible = True
            Dialog12.TextBox17.Visible = True


        End If

        ' Size names indexed by product ID. Field 2 goes to Fsize and field 3 to FsizeN for the ID
        ' in field 0.
        ReDim Fsize(1999)
        If File.Exists("C:\flinkneo\fsize.csv") Then
            Dim fs As Microsoft.VisualBasic.FileIO.TextFieldParser
            fs = New Microsoft.VisualBasic.FileIO.TextFieldParser(
            "C:\flinkneo\fsize.csv", System.Text.Encoding.GetEncoding("Shift_JIS"))

            fs.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
            fs.SetDelimiters(",")

            at1 = 1

            Do While Not fs.EndOfData
                Dim strArray As String()
                strArray = fs.ReadFields()
                Fsize(Val(strArray(0))) = strArray(2)
                FsizeN(Val(strArray(0))) = strArray(3)

            Loop

            fs.Dispose()

        End If


        ' Applies the no-setting-file defaults again, this time hiding Button3 too, and saves
        ' them.
        If Not System.IO.File.Exists("C:\flinkneo\setting1.csv") Then
            '（丸１）
            CheckBox1.Checked = False
            Button1.Visible = False
            Button2.Visible = True
            Button3.Visible = False
            CheckBox1.Visible = False

            '（丸１）
            My.Settings.f17ch1 = CheckBox1.Checked
            My.Settings.buttonmode1 = Button1.Visible
            My.Settings.buttonmode2 = Button2.Visible
            My.Settings.buttonmode3 = Button3.Visible
            My.Settings.buttonmode1 = CheckBox1.Visible

            My.Settings.Save()

        End If


        ' With the box set, Form6 opens straight away, without the folder and license checks that
        ' Button1_Click performs.
        If CheckBox1.Checked Then
            Form6.Show()
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Sets Form1.watashi to 1 before the exit request, so Form1's code can see how the
        ' application was ended.
        Form1.watashi = 1
        Application.Exit()

    End Sub

    ''' <summary>
    ''' After Dialog21 closes, the notice area is shown again and the dismissal is undone.
    ''' FormClosing saves that state.
    ''' </summary>
    Private Sub Panel1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1.DoubleClick
        Dialog21.ShowDialog()

        CheckBox2.Visible = True
        RichTextBox1.Visible = True
        CheckBox2.Checked = False

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' menuwatari is set before Form2 opens, so Form2 can tell it was opened from here.
        menuwatari = 1
        Form2.ShowDialog()

    End Sub

    Private Sub Button6_Click(ByVal sender As Object, ByVal e As EventArgs)
        Do

        Loop

    End Sub

    ''' <summary>
    ''' Button6 is made visible by oshirase when a notice applies to this shop.
    ''' </summary>
    Private Sub Button6_Click_1(sender As Object, e As EventArgs) Handles Button6.Click
        Form29.ShowDialog()

    End Sub

    ''' <summary>
    ''' Checking the box hides the notice area. FormClosing saves the state to oshirasemini, so the
    ''' dismissal lasts until Panel1 is double-clicked.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            CheckBox2.Visible = False
            RichTextBox1.Visible = False
        End If

    End Sub

    Private Sub Form17_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        My.Settings.oshirasemini = CheckBox2.Checked

    End Sub

    ''' <summary>
    ''' Offers a rollback in the same way as up_check, but with the page address from TextBox4.
    ''' Choosing OK closes this form.
    ''' </summary>
    Private Sub Label2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.DoubleClick

        Dialog7.WebBrowser1.Url = New Uri(TextBox4.Text)

        Dialog7.TextBox1.Text = "旧バージョンへもどしますか？" & vbCrLf & vbCrLf & _
        "現在のバージョン：" & My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Minor.ToString & "." & My.Application.Info.Version.Build.ToString

        Dialog7.ShowDialog()
        If Dialog7.DialogResult = DialogResult.OK Then
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Starts the program stored for Button7 with a fixed web address as its argument, then closes
    ''' this form.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        PSt1 = bpst2
        Pst2 = "http://printserver.example/site2/"
        Proc1()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Same as Button7_Click, but with Button8's program path and a different web address.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        PSt1 = bpst3
        Pst2 = "http://photoserver.example/photo/"
        Proc1()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Accepts only dropped files, so dropped text or other data shows the no-drop cursor.
    ''' </summary>
    Private Sub bu7_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Button7.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.All
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    ''' <summary>
    ''' Only the first dropped file is used. It becomes Button7's program path and is saved, so it
    ''' is restored on the next Load.
    ''' </summary>
    Private Sub bu7_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Button7.DragDrop
        Dim dropFiles() As String = e.Data.GetData(DataFormats.FileDrop, False)
        'ここでファイルアップ作業を実行します。

        bpst2 = dropFiles(0)
        My.Settings.proc1 = bpst2
        My.Settings.Save()
        Application.DoEvents()


    End Sub

    ''' <summary>
    ''' Accepts only dropped files, as for Button7.
    ''' </summary>
    Private Sub bu8_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Button8.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.All
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    ''' <summary>
    ''' Only the first dropped file is used. It becomes Button8's program path and is saved to
    ''' My.Settings.proc2.
    ''' </summary>
    Private Sub bu8_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Button8.DragDrop
        Dim dropFiles() As String = e.Data.GetData(DataFormats.FileDrop, False)
        'ここでファイルアップ作業を実行します。

        bpst3 = dropFiles(0)
        My.Settings.proc2 = bpst3
        My.Settings.Save()
        Application.DoEvents()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

    End Sub

    Private Sub Button2_ClientSizeChanged(sender As Object, e As EventArgs) Handles Button2.ClientSizeChanged

    End Sub
End Class
