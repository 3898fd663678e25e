Public Class Dialog12

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Dim ids() As TextBox = {TextBox8, TextBox10, TextBox12, TextBox14, TextBox16}
        Dim pws() As TextBox = {TextBox9, TextBox11, TextBox13, TextBox15, TextBox17}
        Dim nms() As TextBox = {TName1, TName2, TName3, TName4, TName5}
        Dim rds() As RadioButton = {RadioButton1, RadioButton2, RadioButton3, RadioButton4, RadioButton5}

        '現在のユーザー
        Dim idx As Integer = 0
        For i As Integer = 0 To 4
            If rds(i).Checked Then
                idx = i
            End If
        Next
        tempoID = ids(idx).Text
        tempoPASS = pws(idx).Text
        usernameA = nms(idx).Text
        TextBox1.Text = tempoID
        TextBox2.Text = tempoPASS
        TUserName.Text = usernameA

        netspeed = TrackBar1.Value

        My.Settings.userID1 = TextBox8.Text
        My.Settings.userPASS1 = TextBox9.Text
        My.Settings.userName1 = TName1.Text
        My.Settings.userID2 = TextBox10.Text
        My.Settings.userPASS2 = TextBox11.Text
        My.Settings.userName2 = TName2.Text
        My.Settings.userID3 = TextBox12.Text
        My.Settings.userPASS3 = TextBox13.Text
        My.Settings.userName3 = TName3.Text
        My.Settings.userID4 = TextBox14.Text
        My.Settings.userPASS4 = TextBox15.Text
        My.Settings.userName4 = TName4.Text
        My.Settings.userID5 = TextBox16.Text
        My.Settings.userPASS5 = TextBox17.Text
        My.Settings.userName5 = TName5.Text
        My.Settings.userIndex = idx
        My.Settings.misecode1 = tempoID
        My.Settings.ftppass1 = tempoPASS
        My.Settings.userName0 = usernameA
        My.Settings.d12ch1 = CheckBox1.Checked
        My.Settings.netspeed1 = netspeed
        My.Settings.Save()
        Call setting_save()

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
