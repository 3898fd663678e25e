' Lets the user set or clear a flag file at Form1.sd\flinkneo\flag.ini. One button writes "True"
' to it after Dialog11 closes, the other deletes it, and both close the form.
Imports System.IO

Public Class Form13_2
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dialog11.ShowDialog()
        Dim p As String = Form1.sd + "\flinkneo\flag.ini"
        ' Append is False, so any earlier content is replaced by the single word True.
        Dim objWriter1 = New System.IO.StreamWriter(p, False, System.Text.Encoding.GetEncoding("Shift_JIS"))
        objWriter1.Write("True")
        objWriter1.Close()
        Me.Close()
    End Sub


    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim p As String = Form1.sd + "\flinkneo\flag.ini"
        If System.IO.File.Exists(p) Then
            System.IO.File.Delete(p)
        End If
        Me.Close()
    End Sub

    Private Sub Form13_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        If Dialog9.CheckBox4.Checked = True Then
            Button1.Enabled = True
        Else
            Button1.Enabled = False
        End If

        Dim screenRect As Rectangle = Module1.Screen1.WorkingArea

        Me.StartPosition = FormStartPosition.Manual
        ' Centres the form in the working area using integer division; for example, Left 0, Width
        ' 1920 and a form Width of 400 give X = 760.
        Me.Location = New Point(screenRect.Left + (screenRect.Width - Me.Width) \ 2, screenRect.Top + (screenRect.Height - Me.Height) \ 2)

        Button2.Select()
        setting_save()

    End Sub
End Class
