Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Partial Public Class Dialog9
    Inherits System.Windows.Forms.Form

    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click

        Dim riyosha As String
        riyosha = TextBox19.Text + TextBox21.Text

        'ダウンロードーーーーーーーーーー

        Dim i As Integer = 0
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
                If i >= 21 Then
                    MessageBox.Show(ex.Message)
                    MessageBox.Show("初期設定データが存在しないか、" +
                                    vbCrLf +
                                    "インターネット回線接続エラーが起こりました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End Try
        Loop

        Dim csvfile As New TextFieldParser("C:\flinkneo\shokidata.csv", System.Text.Encoding.GetEncoding("Shift_JIS"))
        csvfile.TextFieldType = FieldType.Delimited
        csvfile.SetDelimiters(",")
        Dim fields As String() = csvfile.ReadFields()
        If fields(0) = "False" Then
            MessageBox.Show("初期設定データが存在しないか壊れています。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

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

        MsgBox("設定のダウンロード・インポート完了")

        Application.Restart()

        Exit Sub
moshinonie:
        MsgBox("設定のダウンロード・インポートに失敗しました。")
        Application.Restart()

    End Sub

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
                My.Computer.Network.UploadFile("c:\flinkneo\cd4.ini",
                    serverftp2 + "customer/" + riyosha + "_cd4.ini", serverftp3, serverftp4, False, netspeed)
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

        sw.Write("True")
        sw.Close()

        i = 0

        Do
            Try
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

        MsgBox("設定のＵＰ登録完了")
        Exit Sub
moshinonie:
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
                    Exit Do
                End If
            End Try
        Loop
        MsgBox("設定のＵＰでエラーが発生しました。登録作業を中断しました。")
    End Sub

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
        If fields(0) = "False" Then
            Panel2.Enabled = False
            Exit Sub
        End If
        Panel2.Enabled = True
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click

        Dialog13.ShowDialog()

    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click

        OpenFileDialog1.Title = "個別価格表設定ファイル"
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.Filter = "csvファイル(*.csv)|*.csv"
        OpenFileDialog1.FileName = ""

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim filestr As String = OpenFileDialog1.FileName
            TextBox22.Text = filestr
            kobetsukakaku1 = filestr
        End If

    End Sub

    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub Button16_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim fm As Form = Me
        Dim scr As Screen = CType(Me.ComboBox2.SelectedItem, Screen)

        fm.StartPosition = FormStartPosition.CenterScreen
        fm.Location = scr.Bounds.Location

    End Sub

End Class
