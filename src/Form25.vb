''' <summary>
''' Declares the Form24 class, which has no members, handlers or state of its own.
''' </summary>
Public Class Form25
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        hizukekihon = True

        For i = 0 To Dialog1.kazu - 1

            ' Entries already flagged stay flagged; only unflagged entries with a date change.
            If ihizuke(i) = False Then
                If idate(i) <> "----.--.--" Then
                    ihizuke(i) = True

                End If
            End If


        Next
        On Error Resume Next
        ' This range can pass beyond kazu - 1 on either side, and errors raised here, such as an
        ' out-of-range index, do not stop the handler.
        For i = Dialog1.kazu - 3 To Dialog1.kazu + 2

            If ihizuke(i) = False Then
                If idate(i) <> "----.--.--" Then
                    ihizuke(i) = True
                End If
            End If


        Next
        On Error GoTo 0

        Example_RotateJPEG.hyouji()
        ' hyouji drops the page's crop frames (and with them the frame clicks); FoBaBu draws them.
        Form1.FoBaBu()
        On Error Resume Next
        Form7.TopMost = True
        On Error GoTo 0
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        hizukekihon = False

        On Error Resume Next
        ' An error setting TopMost is ignored, so Close still runs.
        Form7.TopMost = True
        On Error GoTo 0
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Form26.Show()
        Form26.TopMost = True
    End Sub

    Private Sub Form25_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Normal '最大化されている場合は元に戻す
        '作業領域の大きさを取得する
        Dim wa As Rectangle
        wa = Screen1.WorkingArea
        '画面の中央に表示する
        Me.StartPosition = FormStartPosition.Manual
        ' Integer division centres the form: a 1920-wide area and an 800-wide form give Left +
        ' 560.
        Me.Location = New Point(wa.Left + (wa.Width - Me.Width) \ 2,
            wa.Top + (wa.Height - Me.Height) \ 2)
        Me.WindowState = FormWindowState.Maximized
    End Sub
End Class
