Public Class Form28
    ' Set by Dialog11 before ShowDialog: the slip text file to preview. F28Print tells Dialog11
    ' afterwards whether 印刷 was pressed.
    Public urlstr As String
    Public F28Print As Boolean

    Private Sub Form28_Load(sender As Object, e As EventArgs) Handles Me.Load
        RichTextBox1.Text = System.IO.File.ReadAllText(urlstr, System.Text.Encoding.GetEncoding("Shift_JIS"))
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        F28Print = True
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
