Public Class Form9
    ' Filled by the caller before ShowDialog: the loaded frames' total size in bytes, the number
    ' of frames and the number of ordered frames. Module2.dialog4_touroku reads them.
    Public cdlen As Double
    Public cdcount As Integer
    Public cdordercount As Integer

    Private Sub Form9_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' CD options only where CD writing is offered (Dialog9.CheckBox8).
        Button1.Enabled = Dialog9.CheckBox8.Checked
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form22.ShowDialog()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
