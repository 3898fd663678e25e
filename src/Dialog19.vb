''' <summary>
''' A plain OK/Cancel dialog that, on load, puts its top-left corner at the top-left of Screen1's
''' full bounds rather than its working area.
''' </summary>
Public Class Dialog19

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Dialog19_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'ダイアログをプライマリディスプレイ　カーソルのあるディスプレイに出す
        Me.Location = Screen1.Bounds.Location

    End Sub
End Class
