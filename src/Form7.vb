Public Class Form7
    ''' <summary>
    ''' The window stays open: the loaders poll DialogResult and ask whether to stop.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub
End Class
