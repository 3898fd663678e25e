''' <summary>
''' An entry dialog: OK or Cancel closes it with the matching DialogResult, and Button11 empties
''' TextBox1 and puts the cursor back in it. Form2's coupon button reads the purchase total typed
''' there.
''' </summary>
Public Class Form5

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        TextBox1.Text = ""
        TextBox1.Focus()
    End Sub

End Class
