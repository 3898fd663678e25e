Public Class Form19

    ''' <summary>
    ''' Shows the slip copy of the order selected (or focused) in Dialog11's list. Column 10 holds
    ''' the slip path, or "File not Exist" when Dialog11 found none.
    ''' </summary>
    Private Sub Form19_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim p As String = ""
        If Dialog11.ListView1.SelectedItems.Count > 0 Then
            p = Dialog11.ListView1.SelectedItems(0).SubItems(10).Text
        ElseIf Dialog11.ListView1.FocusedItem IsNot Nothing Then
            p = Dialog11.ListView1.FocusedItem.SubItems(10).Text
        End If

        If p = "" Then
            RichTextBox1.Text = "注文を選択してください。"
        ElseIf System.IO.File.Exists(p) Then
            RichTextBox1.Text = System.IO.File.ReadAllText(p, System.Text.Encoding.GetEncoding("Shift_JIS"))
        Else
            RichTextBox1.Text = p
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
