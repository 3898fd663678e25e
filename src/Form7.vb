Public Class Form7
    ''' <summary>
    ''' The window stays open: the loaders poll DialogResult and ask whether to stop.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub Form7_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Loading has ended: the notices main00 shows beside Form25 close with this window.
        Form26.Close()
        Form27.Close()
    End Sub
End Class
