Public Class Form18
    ''' <summary>
    ''' PSt1 and Pst2 are filled by a button handler just before it calls Proc1, so they hold the
    ''' program name and URL of the most recent launch.
    ''' </summary>
    Dim PSt1 As String
    Dim Pst2 As String
    Dim bpst2 As String

    ''' <summary>
    ''' Starts the program named in PSt1 and passes Pst2 as its command line, so the same Process1
    ''' component serves both launch buttons.
    ''' </summary>
    Private Sub Proc1()
        Process1.StartInfo.FileName = PSt1
        Process1.StartInfo.Arguments = Pst2
        Process1.Start()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        PSt1 = "firefox.exe"
        Pst2 = "http://webapp.example/service2/"

        Call Proc1()
    End Sub

    Private Sub bu2_DragEnter(
    ByVal sender As System.Object,
    ByVal e As System.Windows.Forms.DragEventArgs) Handles Button2.DragEnter
        'コントロール内にドラッグされたとき実行される
        'ドラッグされているデータがファイルかチェックする
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            'ファイルの場合はコピーとする
            e.Effect = DragDropEffects.All
        Else
            '違うときは受け入れない
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub bu2_DragDrop(
      ByVal sender As System.Object,
      ByVal e As System.Windows.Forms.DragEventArgs) Handles Button2.DragDrop
        'コントロール内にドロップされたとき実行される
        'ドロップされたすべてのファイル名を取得する
        Dim fileName As String() =
            CType(e.Data.GetData(DataFormats.FileDrop, False), System.String())

        ' Only the first dropped item is checked, and it is kept only when it is an existing
        ' directory; a dropped plain file leaves bpst2 unchanged.
        If System.IO.Directory.Exists(fileName(0)) Then
            bpst2 = fileName(0)
        End If
        Application.DoEvents()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' A click opens Form17, while a drop onto the same button only records a folder path.
        Form17.Show()

    End Sub

    Private Sub Form18_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        PSt1 = "firefox.exe"
        ' Follows the same path as Button1, with a different page passed to firefox.exe.
        Pst2 = "http://photo-pro.example/photo/"

        Call Proc1()
    End Sub
End Class
