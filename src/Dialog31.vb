Public Class Dialog31

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Dim ids() As TextBox = {Dialog12.TextBox8, Dialog12.TextBox10, Dialog12.TextBox12, Dialog12.TextBox14, Dialog12.TextBox16}
        Dim pws() As TextBox = {Dialog12.TextBox9, Dialog12.TextBox11, Dialog12.TextBox13, Dialog12.TextBox15, Dialog12.TextBox17}
        Dim nms() As TextBox = {Dialog12.TName1, Dialog12.TName2, Dialog12.TName3, Dialog12.TName4, Dialog12.TName5}
        Dim rds() As RadioButton = {Dialog12.RadioButton1, Dialog12.RadioButton2, Dialog12.RadioButton3, Dialog12.RadioButton4, Dialog12.RadioButton5}

        For i As Integer = 0 To 4
            If TextBox1.Text <> "" And TextBox1.Text = ids(i).Text And TextBox3.Text = pws(i).Text Then
                'ログインしたユーザーを現在のユーザーにする
                rds(i).Checked = True
                tempoID = ids(i).Text
                tempoPASS = pws(i).Text
                usernameA = nms(i).Text
                Dialog12.TextBox1.Text = tempoID
                Dialog12.TextBox2.Text = tempoPASS
                Dialog12.TUserName.Text = usernameA
                My.Settings.userIndex = i
                My.Settings.misecode1 = tempoID
                My.Settings.ftppass1 = tempoPASS
                My.Settings.userName0 = usernameA
                My.Settings.Save()

                wwttaa = 1
                TextBox3.Text = ""
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
                Exit Sub
            End If
        Next

        MessageBox.Show("IDまたはパスワードが違います。", "セキュリティ ログイン", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        TextBox3.Text = ""

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        TextBox3.Text = ""
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
