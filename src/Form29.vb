' Fetches a notice list (CSV) from the server when the form is first shown. Its rows trigger
' optional file downloads to the desktop or c:\flinkneo, and RTF notices are fetched and shown in
' RichTextBox1. Load deletes any leftover local oshirase.csv and oshirase.rtf before Shown runs,
' so the CSV test in oshirase reflects only the fresh download. Both RTF notices download to the
' same local oshirase.rtf, so each is read into the box before the next download overwrites it.
' IsInsideFolder checks every saved file path, and AppendRtfToRichTextBox adds formatted text
' after what the box already holds.
Imports System.IO
Imports System.Text


Public Class Form29
    Private Sub Form29_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        '-- 告知データの受取り処理
        Call oshirase()
    End Sub

    ''' <summary>
    ''' Each download loop retries on any exception. The CSV and file downloads try at most 51 times
    ''' and the RTF downloads 11 times; after that the error message is shown and the method returns
    ''' with the remaining steps skipped.
    ''' </summary>
    Private Sub oshirase()
        Dim icount As Integer = 0
        Dim i As Integer = 0
        ' Set to 1 when an ALL row or a row matching tempoID is read; together they decide which
        ' RTF notices are fetched and whether a separator is drawn.
        Dim flgALL As Integer = 0
        Dim flgIDX As Integer = 0
        '-- 告知データ取得
        Do
            Try
                ' Arguments are empty credentials, no progress UI, a 10000 ms connection timeout
                ' and overwrite enabled.
                My.Computer.Network.DownloadFile(serverftp & "customer/oshirase/oshirase.csv", "c:\flinkneo\oshirase.csv", "", "", False, 10000, True)
            Catch ex As Exception
                icount = icount + 1
                If icount < 51 Then
                    Continue Do
                End If
                MessageBox.Show(ex.Message)
                Exit Sub
            End Try
            Exit Do
        Loop

        Dim sJ As String = ""
        Dim buf As String
        Dim path As String

        ' The labels stay hidden unless a file is actually downloaded and saved.
        Label2.Visible = False
        Label3.Visible = False

        ' If the CSV never arrived, the RTF box is left as Load cleared it.
        If File.Exists("c:\flinkneo\oshirase.csv") Then
            'TextFieldParserオブジェクトを作成（csvファイルのファイル名を指定）
            Dim tfp As New Microsoft.VisualBasic.FileIO.TextFieldParser("c:\flinkneo\oshirase.csv", System.Text.Encoding.GetEncoding("Shift_JIS"))

            '区切り文字はコンマ
            tfp.TextFieldType = FileIO.FieldType.Delimited
            tfp.SetDelimiters(",")

            icount = 0
            'tfp.ReadFields()は、次のフィールドを読み取り、Stringの配列で返す
            'EndOfDataプロパティはファイルの終端に達したときにTrueになる
            While Not tfp.EndOfData
                Dim items() = tfp.ReadFields()


                ' ALL rows carry the file name in column 1 and the destination flag in column 2,
                ' where "1" means the desktop and any other value means c:\flinkneo. At least
                ' three fields are needed. Every ALL row is handled, so with several of them
                ' Label2 shows the last.
                If items(0) = "ALL" Then
                    flgALL = 1
                    If items.Length > 2 Then
                        If items(1) <> "" Then
                            '-- 格納ディレクトリの指定

                            If items(2) = "1" Then
                                buf = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
                                path = buf + "\" + items(1)
                            Else
                                buf = "c:\flinkneo"
                                path = "c:\flinkneo\" + items(1)
                            End If

                            ' A name such as "..\x.txt" resolves to c:\x.txt, which lies outside
                            ' c:\flinkneo\, so the row is skipped silently.
                            If IsInsideFolder(buf, path) Then

                                icount = 0
                                Do
                                    Try
                                        My.Computer.Network.DownloadFile(serverftp & "customer/oshirase/" & items(1), path, "", "", False, 10000, True)
                                    Catch ex As Exception
                                        icount = icount + 1
                                        If icount < 51 Then
                                            Continue Do
                                        End If
                                        MessageBox.Show(ex.Message)
                                        ' The parser is disposed here because this early exit
                                        ' bypasses the Dispose after the loop.
                                        tfp.Dispose()
                                        Exit Sub
                                    End Try
                                    Exit Do
                                Loop

                                If items(2) = "1" Then
                                    Label2.Text = "デスクトップにデータが転送保存されました。" & items(1)
                                Else
                                    Label2.Text = "規定フォルダにデータが転送保存されました。" & items(1)
                                End If
                                Label2.Visible = True
                            End If
                        End If
                    End If
                End If
                ' The matching row uses columns 3 and 4 instead, so it needs at least five fields.
                If items(0) = tempoID Then
                    flgIDX = 1
                    If items.Length > 4 Then
                        If items(3) <> "" Then
                            '-- 格納ディレクトリの指定

                            If items(4) = "1" Then
                                buf = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
                                path = buf + "\" + items(3)
                            Else
                                buf = "c:\flinkneo"
                                path = "c:\flinkneo\" + items(3)
                            End If

                            If IsInsideFolder(buf, path) Then

                                icount = 0
                                Do
                                    Try
                                        My.Computer.Network.DownloadFile(serverftp & "customer/oshirase/" & items(3), path, "", "", False, 10000, True)
                                    Catch ex As Exception
                                        icount = icount + 1
                                        If icount < 51 Then
                                            Continue Do
                                        End If
                                        MessageBox.Show(ex.Message)
                                        tfp.Dispose()
                                        Exit Sub
                                    End Try
                                    Exit Do
                                Loop

                                If items(4) = "1" Then
                                    Label3.Text = "デスクトップにデータが転送保存されました。" & items(3)
                                Else
                                    Label3.Text = "規定フォルダにデータが転送保存されました。" & items(3)
                                End If
                                Label3.Visible = True
                            End If
                        End If
                    End If
                    ' Reading stops at the first row matching tempoID, so any ALL rows after it
                    ' are never seen.
                    Exit While
                End If
            End While

            '閉じる
            tfp.Dispose()

            RichTextBox1.Text = ""

            ' Deleting the old RTF first keeps a stale file from being displayed.
            If flgIDX = 1 Or flgALL = 1 Then
                If File.Exists("c:\flinkneo\oshirase.rtf") Then
                    File.Delete("c:\flinkneo\oshirase.rtf")
                End If

                If flgALL = 1 Then '### 20201104 ここを２つに分割
                    '-- 告知データの表示 共用
                    i = 0
                    Do
                        Try
                            My.Computer.Network.DownloadFile(serverftp & "customer/oshirase/oshirase_ALL.rtf", "c:\flinkneo\oshirase.rtf", "", "", False, 10000, True)
                        Catch ex As Exception
                            i = i + 1
                            If i < 11 Then
                                Continue Do
                            End If
                            MessageBox.Show(ex.Message)
                            Exit Sub
                        End Try
                        Exit Do
                    Loop

                    ' The reader is closed before the per-ID download, which writes to the same
                    ' path.
                    Dim objsR As New System.IO.StreamReader("c:\flinkneo\oshirase.rtf", System.Text.Encoding.GetEncoding(932))
                    sJ = objsR.ReadToEnd()
                    objsR.Close()
                    AppendRtfToRichTextBox(RichTextBox1, sJ)
                End If

                '-- 告知データの表示 個別
                If flgIDX = 1 Then '### 20201104 ここを２つに分割
                    i = 0
                    Do
                        Try
                            My.Computer.Network.DownloadFile(serverftp & "customer/oshirase/oshirase_" & tempoID & ".rtf", "c:\flinkneo\oshirase.rtf", "", "", False, 10000, True)
                        Catch ex As Exception
                            i = i + 1
                            If i < 11 Then
                                Continue Do
                            End If
                            MessageBox.Show(ex.Message)
                            Exit Sub
                        End Try
                        Exit Do
                    Loop

                    Dim objfR As New System.IO.StreamReader("c:\flinkneo\oshirase.rtf", System.Text.Encoding.GetEncoding(932))
                    sJ = objfR.ReadToEnd()
                    objfR.Close()

                    ' The dashed separator appears only when both notices are shown.
                    If flgALL = 1 Then
                        RichTextBox1.AppendText(vbCrLf + "---------------------------------------------------------------------------------------- " + vbCrLf)
                    End If
                    AppendRtfToRichTextBox(RichTextBox1, sJ)
                End If

            End If
            '--
        End If

        ' DoEvents lets the form repaint the loaded text before the Shown handler returns.
        RichTextBox1.SelectionStart = 1
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Returns False for any path that GetFullPath rejects, so invalid names count as outside the
    ''' folder.
    ''' </summary>
    Private Shared Function IsInsideFolder(baseDir As String, target As String) As Boolean
        Try
            ' Trimming and then adding one backslash turns "c:\flinkneo" into "c:\flinkneo\". A
            ' sibling such as "c:\flinkneoX\a" then fails the prefix test.
            Dim root As String = Path.GetFullPath(baseDir).TrimEnd("\"c) & "\"
            Dim full As String = Path.GetFullPath(target)
            Return full.StartsWith(root, StringComparison.OrdinalIgnoreCase)
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Moving the caret to the end leaves an empty selection there. Assigning SelectedRtf then
    ''' inserts the formatted text after the existing content instead of replacing it.
    ''' </summary>
    Public Shared Sub AppendRtfToRichTextBox(rtb As RichTextBox, rtfText As String)
        rtb.SelectionStart = rtb.TextLength
        rtb.SelectedRtf = rtfText
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '-- 閉じる
        Me.Close()
    End Sub

    Private Sub Form29_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '
        ' オブジェクト初期化イベント　
        '
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++
        On Error Resume Next

        RichTextBox1.Text = ""
        If File.Exists("c:\flinkneo\oshirase.rtf") Then
            File.Delete("c:\flinkneo\oshirase.rtf")

        End If
        If File.Exists("c:\flinkneo\oshirase.csv") Then
            File.Delete("c:\flinkneo\oshirase.csv")

        End If

        On Error GoTo 0
        Label2.Visible = False

    End Sub

    Private Sub TrackBar1_Scroll(sender As Object, e As EventArgs) Handles TrackBar1.Scroll
        ' The slider runs 10 to 200, so for example 150 gives a zoom of 1.5.
        RichTextBox1.ZoomFactor = TrackBar1.Value / 100
    End Sub
End Class
