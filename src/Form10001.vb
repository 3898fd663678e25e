Public Class Form10001
    ' The folder under c:\CDMAKER\ that receives the frames; Dialog17 opens it in the explorer.
    Public dirname555 As String

    Private Sub Form10001_Load(sender As Object, e As EventArgs) Handles Me.Load
        TextBox1.Text = Now.ToString("yyyyMMddHHmmss")
        ' Lists the CD drives into ComboBox1 and reports when there is none.
        Test.Main3("")
    End Sub

    ''' <summary>
    ''' Copies every frame main_CDMAKE loaded into c:\CDMAKER\dirname555, then asks for the disc
    ''' with Dialog17. Skipped files have an empty items entry; a file that could not be read is
    ''' marked "error" in otems and is left out.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        dirname555 = TextBox1.Text
        Dim d As String = "c:\CDMAKER\" & dirname555
        System.IO.Directory.CreateDirectory(d)
        For i As Integer = 0 To UBound(items)
            If items(i) <> "" And otems(i) <> "error" Then
                System.IO.File.Copy(items(i), d & "\" & iname(i), True)
            End If
        Next
        Dialog17.ShowDialog()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
