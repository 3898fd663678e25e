Public Class Dialog5_A
    ''' <summary>
    ''' True when the list carries each photo's size in column 7 (a repeat order).
    ''' </summary>
    Public rechu As Boolean

    ''' <summary>
    ''' OK loads the listed photos: main00 for a counter order (Form6.tko) or a file-selection
    ''' send (mode 2/2), main_CDMAKE and Form10001 for CD output. After a stopped load the list
    ''' stays open; main00/main_CDMAKE have enabled the buttons again.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim kosu As Integer = ListView1.Items.Count
        botan(False)
        If Form6.tko Or (mode1 = 2 And mode2 = 2) Then
            ' Under Mono this dialog's own ShowDialog disabled every form with a window, the hidden
            ' order screen of an earlier order too; it is enabled before main00 shows it, or it
            ' takes no keyboard focus.
            Form1.Enabled = True
            Form1.junbi()
            Dialog1.starts = 0
            Dialog1.kazu = 0
            subetemaisu = 0
            subetenokoma = 0
            Example_RotateJPEG.main00(kosu)
        Else
            Example_RotateJPEG.main_CDMAKE(kosu)
            If tochukajo = False Then Form10001.ShowDialog()
        End If
        If tochukajo = False Then
            botan(True)
            Me.WindowState = FormWindowState.Normal
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Dialog5_A_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Each opening starts a new list, so one customer's photos never join the next order.
        ListView1.Items.Clear()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub botan(b As Boolean)
        Button1.Enabled = b
        Button2.Enabled = b
        Button3.Enabled = b
        Button4.Enabled = b
        Button6.Enabled = b
        Button8.Enabled = b
        OK_Button.Enabled = b
        Cancel_Button.Enabled = b
        Me.AllowDrop = b
    End Sub

    ''' <summary>
    ''' Adds a photo file, or every photo in a folder and its subfolders in name order.
    ''' </summary>
    Private Sub tsuika(path As String)
        If Directory.Exists(path) Then
            Dim files() As String = Directory.GetFiles(path, "*", SearchOption.AllDirectories)
            Array.Sort(files)
            For Each f As String In files
                tsuika(f)
            Next
            Exit Sub
        End If
        Dim fi As New FileInfo(path)
        Select Case fi.Extension.ToLower
            Case ".png", ".jpg", ".jpeg", ".bmp", ".tif", ".psd", ".raw"
                ' Columns: 0 No, 1 name, 2 date, 3 size, 4 path, 5 quantity, 6 date flag, 7 size index.
                Dim it As ListViewItem = ListView1.Items.Add((ListView1.Items.Count + 1).ToString)
                it.SubItems.Add(fi.Name)
                it.SubItems.Add(fi.LastWriteTime.ToString("yyyy/MM/dd HH:mm"))
                it.SubItems.Add((fi.Length / 1024).ToString("#,0") & "KB")
                it.SubItems.Add(fi.FullName)
                it.SubItems.Add(NumericUpDown1.Value.ToString)
                it.SubItems.Add("False")
                it.SubItems.Add("0")
        End Select
    End Sub

    Private Sub Dialog5_A_DragEnter(sender As Object, e As DragEventArgs) Handles Me.DragEnter, ListView1.DragEnter
        If Me.AllowDrop And e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub Dialog5_A_DragDrop(sender As Object, e As DragEventArgs) Handles Me.DragDrop, ListView1.DragDrop
        For Each f As String In CType(e.Data.GetData(DataFormats.FileDrop, False), String())
            tsuika(f)
        Next
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Test.Main() = "" Then
            MessageBox.Show("メディアが見つかりません。")
            Exit Sub
        End If
        tsuika(mm)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        FolderBrowserDialog1.SelectedPath = Dialog1.lastdir
        If FolderBrowserDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            tsuika(FolderBrowserDialog1.SelectedPath)
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ListView1.Items.Clear()
    End Sub
End Class
