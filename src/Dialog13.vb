Public Class Dialog13

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' 料金計算（Module2）もこのフォームの値を読むので、作成時に割引設定を読み込む。
        yomikomi()

    End Sub

    Private Sub Dialog13_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        yomikomi()
    End Sub

    '割引設定の読み込み（Form2 のクーポン印刷と同じ並び）
    Private Sub yomikomi()
        Dim mojiretu() As String

        If IO.File.Exists("c:\flinkneo\waribiki.ini") Then
            Dim ParsesText1 As New Microsoft.VisualBasic.FileIO.TextFieldParser("c:\flinkneo\waribiki.ini", System.Text.Encoding.GetEncoding("Shift_JIS"))
            ParsesText1.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
            ParsesText1.SetDelimiters(",")

            mojiretu = ParsesText1.ReadFields()
            CheckBox1.Checked = mojiretu(0)
            RadioButton1.Checked = mojiretu(1)
            RadioButton2.Checked = Not RadioButton1.Checked
            NumericUpDown3.Value = Val(mojiretu(2))
            TextBox31.Text = mojiretu(3)
            TextBox5.Text = mojiretu(4)
            TextBox10.Text = mojiretu(5)

            mojiretu = ParsesText1.ReadFields()
            CheckBox2.Checked = mojiretu(0)
            NumericUpDown6.Value = Val(mojiretu(1))
            TextBox1.Text = mojiretu(2)
            NumericUpDown1.Value = Val(mojiretu(3))
            TextBox6.Text = mojiretu(4)
            TextBox2.Text = mojiretu(5)
            NumericUpDown2.Value = Val(mojiretu(6))
            TextBox7.Text = mojiretu(7)
            TextBox3.Text = mojiretu(8)
            NumericUpDown4.Value = Val(mojiretu(9))
            TextBox8.Text = mojiretu(10)
            TextBox4.Text = mojiretu(11)
            NumericUpDown5.Value = Val(mojiretu(12))
            TextBox9.Text = mojiretu(13)
            ParsesText1.Dispose()
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Dim str1 As String
        str1 = CheckBox1.Checked.ToString & "," & RadioButton1.Checked.ToString & "," & NumericUpDown3.Value.ToString & "," &
            TextBox31.Text & "," & TextBox5.Text & "," & TextBox10.Text & vbCrLf
        str1 = str1 & CheckBox2.Checked.ToString & "," & NumericUpDown6.Value.ToString & "," &
            TextBox1.Text & "," & NumericUpDown1.Value.ToString & "," & TextBox6.Text & "," &
            TextBox2.Text & "," & NumericUpDown2.Value.ToString & "," & TextBox7.Text & "," &
            TextBox3.Text & "," & NumericUpDown4.Value.ToString & "," & TextBox8.Text & "," &
            TextBox4.Text & "," & NumericUpDown5.Value.ToString & "," & TextBox9.Text & vbCrLf

        System.IO.File.WriteAllText("c:\flinkneo\waribiki.ini", str1, System.Text.Encoding.GetEncoding("Shift_JIS"))

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
