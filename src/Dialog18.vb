''' <summary>
''' Lets the user edit text in a topmost dialog centred on Screen1's working area; on OK the text,
''' with every line break removed, is copied into Form1.RichTextBox11, while Cancel copies nothing.
''' </summary>
Public Class Dialog18

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        '以下追加3行
        RichTextBox1.Text = RichTextBox1.Text.Replace(vbCrLf, "")
        ' CRLF pairs are removed first, then any lone CR or LF, so lines join with no space; e.g.
        ' "ab" CRLF "c" becomes "abc".
        RichTextBox1.Text = RichTextBox1.Text.Replace(vbCr, "")
        RichTextBox1.Text = RichTextBox1.Text.Replace(vbLf, "")

        Form1.RichTextBox11.Text = RichTextBox1.Text

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Dialog18_Load(sender As Object, e As EventArgs) Handles Me.Load
        '確認用最前面表示

        '↓のままにしておく
        Me.TopMost = True
        Me.TopLevel = True

        'スクリーンのデスクトップの範囲を取得
        '取得する値は作業領域（WorkingARea）
        Dim r As Rectangle = Screen1.WorkingArea

        'フォームの開始位置を画面内にする
        Me.StartPosition = FormStartPosition.Manual
        ' Integer division centres the form in the working area; e.g. left 0, width 1000 and a
        ' 400-wide form give x = 300.
        Me.Location = New Point(r.Left + (r.Width - Me.Width) \ 2, r.Top + (r.Height - Me.Height) \ 2)
    End Sub


    Private Sub Dialog18_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        RichTextBox1.Focus()
        ' Puts the caret after the last character.
        RichTextBox1.Select(RichTextBox1.Text.Length, 0)
    End Sub
End Class 
