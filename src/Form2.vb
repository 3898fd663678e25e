' Acts as a menu form whose buttons open other dialogs, save settings, open data folders in
' Explorer, exit the application, and print a discount coupon. Settings and state live in
' module-level variables and in controls on other forms (Form1, Form3, Form5, Dialog13 and
' others), which this form reads and writes directly. The coupon path loads two Shift_JIS
' comma-separated ini files into Dialog13's controls and Form1's fields, asks for the order total
' through Form5, and picks a discount tier. It then writes the coupon text into
' Form3.RichTextBox15 and prints it through PrintDocument1, whose PrintPage handler draws that
' text.
Imports System.Drawing.Printing
Friend Class Form2

    Public watashi As Integer


    ''' <summary>
    ''' Settings are saved before the form closes, so closing by this button keeps any changes.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Call setting_save()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Every load resets Form1.sd to "C:", which Button3 then uses to build the folder path it
    ''' opens.
    ''' </summary>
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Form1.sd = "C:"
        Me.TopMost = False

        Dim area As Rectangle = Screen1.WorkingArea

        Me.StartPosition = FormStartPosition.Manual

        ' Centres the form in the working area with integer division; for example, an area 1920
        ' wide with a form 800 wide puts the left edge at area.Left + 560.
        Me.Location = New Point(area.Left + (area.Width - Me.Width) \ 2, area.Top + (area.Height - Me.Height) \ 2)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' Opens Form1.sd & "\FLINK_DATA\" (C:\FLINK_DATA\ after Load) in Explorer without waiting
        ' for it to close.
        Shell("c:\windows\explorer.exe " & Form1.sd & "\FLINK_DATA\", AppWinStyle.NormalFocus, False)

    End Sub


    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' dwatashi is set to 1 before the dialog opens, so the follow-up step runs only if Dialog3
        ' has changed it to 0 by the time it closes.
        Dialog3.dwatashi = 1
        Dialog3.ShowDialog()

        If Dialog3.dwatashi <> 0 Then

            Dialog7_2.ShowDialog()

            ' When Dialog7_2 leaves menuwatari at 1, it is moved to 2 and this form closes; any
            ' other value keeps the form open.
            If menuwatari = 1 Then
                menuwatari = 2

                Me.Close()
            End If

        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dialog9.ShowDialog()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dialog12.ShowDialog()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dialog11.wwwww = False
        gaichu = False
        ' ReDim without Preserve discards the earlier contents of cells1 and leaves a 12-by-1
        ' array, so Dialog11 starts from an empty table.
        ReDim cells1(11, 0)
        Dialog11.ShowDialog()
    End Sub

    ''' <summary>
    ''' Exit button: when the d9t5 folder holds order.log, it counts the rows still marked unsent
    ''' and asks before quitting. In every other case, including an empty or missing d9t5, it exits
    ''' straight away.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        Dim mmojo As String = d9t5

        If d9t5 <> "" Then

            If IO.Directory.Exists(d9t5) = True Then

                ' Settings are saved only when the d9t5 folder exists; otherwise the application
                ' exits without saving.
                Call setting_save()

                If IO.File.Exists(mmojo & "\order.log") Then
                    Dim ParsesText1 As New Microsoft.VisualBasic.FileIO.TextFieldParser(mmojo & "\order.log", System.Text.Encoding.GetEncoding("Shift_JIS"))

                    ParsesText1.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
                    ParsesText1.SetDelimiters(",")
                    Dim wdata As Integer = 0
                    Try
                        While Not ParsesText1.EndOfData
                            ' Each log row must have at least four fields, because the fourth
                            ' field (index 3) is compared with the unsent marker.
                            Dim words As String() = ParsesText1.ReadFields()
                            If words(3) = "未送信" Then
                                wdata += 1
                            End If
                        End While
                    Finally
                        ParsesText1.Dispose()
                    End Try

                    ' For example, three unsent rows give a prompt saying there are 3 items not
                    ' yet sent to the lab and asking whether to quit anyway.
                    If wdata > 0 Then

                        ' メッセージボックスを表示する
                        Dim result As DialogResult = MessageBox.Show("現像所へ送信していないデータが " & wdata.ToString & " 件あります。" & vbCrLf & "このまま終了しますか？",
                                                     "終了確認",
                                                     MessageBoxButtons.YesNo,
                                                     MessageBoxIcon.Exclamation)

                        ' 何が選択されたか調べる 
                        If result = DialogResult.No Then
                            '「いいえ」が選択された時 
                            Dialog11.ShowDialog()
                            ' Answering No opens Dialog11 and returns without exiting, so the
                            ' application stays running.
                            Exit Sub

                        End If

                    End If
                End If

            End If


        End If

        Application.Exit()


    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dialog5_A.Label3.Visible = False
        Dialog5_A.NumericUpDown1.Visible = False
        Dialog5_A.CheckBox1.Visible = False

        Form6.tko = False
        ' Nor an F-Link file selection (Dialog20 sets 2): Dialog5_A's list makes the CD.
        mode2 = 0

        If IO.Directory.Exists("c:\CDMAKER\") = False Then
            IO.Directory.CreateDirectory("c:\CDMAKER\")
        End If
        Dialog5_A.ShowDialog()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs)

        Test.Main2()
        If mm2 = "" Then
            MessageBox.Show("専用ＵＳＢメモリではありません。")
            Exit Sub
        End If

        My.Computer.FileSystem.MoveDirectory(mm2 & "flinkneo", "c:\flinkneo\net-de-mochikomi", Microsoft.VisualBasic.FileIO.UIOption.AllDialogs)
        My.Computer.FileSystem.CopyDirectory("c:\net-de-mochikomi_moto", mm2 & "flinkneo", Microsoft.VisualBasic.FileIO.UIOption.AllDialogs)
        Shell("C:\WINDOWS\explorer.exe c:\flinkneo\net-de-mochikomi", AppWinStyle.NormalFocus, False)
    End Sub

    ''' <summary>
    ''' Prints a next-visit coupon. waribiki.ini supplies Dialog13's discount settings and
    ''' tenpojoho.ini supplies the printer flag, shop details and connection values. Both files must
    ''' be Shift_JIS, comma-separated and laid out as the field indexes below expect.
    ''' </summary>
    Private Sub Button9_Click_1(sender As Object, e As EventArgs) Handles Button9.Click
        Dim mojiretu() As String
        Dim strDrive As String = "c:"


        If IO.File.Exists(strDrive & "\flinkneo\waribiki.ini") Then
            Dim ParsesText1 As New Microsoft.VisualBasic.FileIO.TextFieldParser(strDrive & "\flinkneo\waribiki.ini", System.Text.Encoding.GetEncoding("Shift_JIS"))

            ParsesText1.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
            ParsesText1.SetDelimiters(",")

            ' The first line needs six fields. The first two are assigned to Boolean properties,
            ' so they must be text VB can convert to Boolean, such as "True" or "False".
            mojiretu = ParsesText1.ReadFields() '一行読み込みmojiretu(0)・・・
            Dialog13.CheckBox1.Checked = mojiretu(0)
            Dialog13.RadioButton1.Checked = mojiretu(1)
            Dialog13.NumericUpDown3.Value = Val(mojiretu(2))
            Dialog13.TextBox31.Text = mojiretu(3)
            Dialog13.TextBox5.Text = mojiretu(4)
            Dialog13.TextBox10.Text = mojiretu(5)

            ' The second line needs fourteen fields. It holds the tier switch, the validity in
            ' months, then four groups of threshold, percent and yen amount.
            mojiretu = ParsesText1.ReadFields() '一行読み込み("L")を読み込む
            Dialog13.CheckBox2.Checked = mojiretu(0)
            Dialog13.NumericUpDown6.Value = Val(mojiretu(1))
            Dialog13.TextBox1.Text = mojiretu(2)
            Dialog13.NumericUpDown1.Value = Val(mojiretu(3))
            Dialog13.TextBox6.Text = mojiretu(4)
            Dialog13.TextBox2.Text = mojiretu(5)
            Dialog13.NumericUpDown2.Value = Val(mojiretu(6))
            Dialog13.TextBox7.Text = mojiretu(7)
            Dialog13.TextBox3.Text = mojiretu(8)
            Dialog13.NumericUpDown4.Value = Val(mojiretu(9))
            Dialog13.TextBox8.Text = mojiretu(10)
            Dialog13.TextBox4.Text = mojiretu(11)
            Dialog13.NumericUpDown5.Value = Val(mojiretu(12))
            Dialog13.TextBox9.Text = mojiretu(13)
            ParsesText1.Dispose()

        End If


        Dim str() As String
        If IO.File.Exists(strDrive & "\flinkneo\tenpojoho.ini") Then
            Dim ParsesText1 As New Microsoft.VisualBasic.FileIO.TextFieldParser(strDrive & "\flinkneo\tenpojoho.ini", System.Text.Encoding.GetEncoding("Shift_JIS"))
            ParsesText1.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
            ParsesText1.SetDelimiters(",")
            str = ParsesText1.ReadFields() '一行読み込みmojiretu(0)・・・
            ParsesText1.Dispose()
        Else
            MessageBox.Show("設定ファイルエラー")
            Dialog5_A.Enabled = True
            Dialog5_A.AllowDrop = True
            Me.Close()
            Exit Sub
        End If


        Form1.prboo = str(0)
        Form1.prmise = str(1)
        Form1.pritel = str(2)

        tempoID = str(3)
        tempoPASS = str(4)
        netspeed = Val(str(5))

        ' prboo is filled from the first field of tenpojoho.ini. When it converts to False, the
        ' coupon is not offered.
        If Form1.prboo = False Then
            MessageBox.Show("プリンターの設定がOFFになっています。")
            Exit Sub
        End If


        Form5.TextBox1.Text = ""
        Form5.Text = "料金総額"
        ' Form5 is reused as an amount prompt; its text box is cleared first so an earlier entry
        ' cannot be taken as this total.
        Form5.ShowDialog()

        Form4.custele = ""
        Form5.Button11.Visible = False
        ' An empty entry or a cancelled Form5 skips the coupon entirely.
        If Form5.TextBox1.Text = "" Or Form5.DialogResult = Windows.Forms.DialogResult.Cancel Then

        Else

            ' Val reads the leading number, so "3500yen" gives 3500 and non-numeric text gives 0,
            ' which matches no tier.
            Dim goukey As Integer = Val(Form5.TextBox1.Text)

            Dim perrr As Boolean = True

            ' Tiers are tested from the TextBox4 threshold down to TextBox1, each a strict lower
            ' bound. A yen amount in the tier's text box overrides its percent. Example:
            ' TextBox3=3000, total 3500, TextBox8 empty, NumericUpDown4=10 gives a 10％ coupon.
            ' With no match w stays 0 and nothing prints.
            Dim w As Integer = 0
            If Dialog13.CheckBox2.Checked = True Then
                If Val(Dialog13.TextBox4.Text) < goukey Then
                    If Dialog13.TextBox9.Text = "" Then
                        w = Dialog13.NumericUpDown5.Value
                    Else
                        w = Val(Dialog13.TextBox9.Text)
                        perrr = False
                    End If
                ElseIf Val(Dialog13.TextBox3.Text) < goukey Then
                    If Dialog13.TextBox8.Text = "" Then
                        w = Dialog13.NumericUpDown4.Value
                    Else
                        w = Val(Dialog13.TextBox8.Text)
                        perrr = False
                    End If
                ElseIf Val(Dialog13.TextBox2.Text) < goukey Then
                    If Dialog13.TextBox7.Text = "" Then
                        w = Dialog13.NumericUpDown2.Value
                    Else
                        w = Val(Dialog13.TextBox7.Text)
                        perrr = False
                    End If
                ElseIf Val(Dialog13.TextBox1.Text) < goukey Then
                    If Dialog13.TextBox6.Text = "" Then
                        w = Dialog13.NumericUpDown1.Value
                    Else
                        w = Val(Dialog13.TextBox6.Text)
                        perrr = False
                    End If
                End If

                ' The format strings add the unit: a w of 10 with perrr True prints as 10％, and a
                ' w of 500 with perrr False prints as 500円.
                If w > 0 Then

                    Form3.RichTextBox15.Text = "次回ご利用割引クーポン"
                    If perrr = True Then
                        Form3.RichTextBox15.AppendText(vbCr & vbCr & "次回割引　：" & w.ToString("###％"))
                    Else
                        Form3.RichTextBox15.AppendText(vbCr & vbCr & "次回割引　：" & w.ToString("###円"))
                    End If
                    ' The expiry is today plus NumericUpDown6 months, taken from the second line
                    ' of waribiki.ini.
                    Form3.RichTextBox15.AppendText(vbCr & vbCr & "有効期限　：" & DateAdd("m", Dialog13.NumericUpDown6.Value, Now).ToString("yyyy/MM/dd") & "まで")
                    Form3.RichTextBox15.AppendText(vbCr & vbCr & "次回ご注文の際に" & vbLf & "このクーポン券をお渡しください。")
                    Form3.RichTextBox15.AppendText(vbCr & "期限当日が休業日の場合は翌営業日まで有効。")
                    Form3.RichTextBox15.AppendText(vbCr & vbCr & "他の割引券などとの併用はできません。")
                    Form3.RichTextBox15.AppendText(vbCr & "デジカメプリント料金に対してのみ有効です。")
                    ' The no-change notice appears only on yen-amount coupons.
                    If perrr = False Then
                        Form3.RichTextBox15.AppendText(vbCr & "お釣りは出ません。")
                    End If
                    Form3.RichTextBox15.AppendText(vbCr & "下記店舗のみ有効です。")
                    Form3.RichTextBox15.AppendText(vbCr & vbCr & Dialog9.TextBox1.Text & vbCr)
                    Form3.RichTextBox15.AppendText("電話：" & Dialog9.TextBox2.Text)


                    ' Margins are in hundredths of an inch: zero left and right, 10 at top and
                    ' bottom. They are reapplied to the shared pagesetting before each print.
                    pagesetting.Margins = New Margins(0, 0, 10, 10)

                    PrintDocument1.DefaultPageSettings = pagesetting

                    ' Print raises PrintPage below, which draws the text just built in
                    ' Form3.RichTextBox15.
                    PrintDocument1.Print()
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' A single PageSettings instance is kept for the form's lifetime and assigned to
    ''' PrintDocument1 on each coupon print.
    ''' </summary>
    Public pagesetting As New PageSettings

    ''' <summary>
    ''' Draws the whole coupon text as one string from the top-left of the margin bounds. Setting
    ''' HasMorePages to False limits the output to one page, so text longer than the page is cut
    ''' off.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Try


            '印刷処理

            e.Graphics.DrawString(Form3.RichTextBox15.Text, New Font("ＭＳ　Ｐゴシック", 11), Brushes.Black,
                            e.MarginBounds.Left, e.MarginBounds.Top)


            e.HasMorePages = False
        Catch ex As Exception
            ' Any drawing error is shown to the user instead of being raised from the print event.
            MessageBox.Show(ex.Message)

        End Try
    End Sub


End Class
