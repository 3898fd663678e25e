Public Class Dialog17

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Dialog17_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Kept on top so the CD-R prompt stays above other windows.
        Me.TopMost = True
        Me.BringToFront()

        '最前面へ
    End Sub

    ''' <summary>
    ''' Opens the burn source folder under c:\CDMAKER in Explorer, then closes with OK, so the
    ''' caller gets the same result as from the OK button.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Process1.StartInfo.FileName = "explorer.exe"
        ' Quoted: Mono splits an unquoted argument like a shell and drops the backslashes. The
        ' path ends in a doubled backslash, which is not read as escaping the closing quote.
        Process1.StartInfo.Arguments = """" & ("c:\CDMAKER\" & Form10001.dirname555).TrimEnd("\"c) & "\\"""

        'ディレクトリを開く
        Process1.Start()
        'OKボタンがクリックされたことにする
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Dialog17_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.TopMost = False

    End Sub
End Class 
