''' <summary>
''' Lets the user edit the shared table tank4 (13 columns, rows 1–1999), the tier table kihon and
''' the CD settings, and writes them to disk on OK. Load fills DataGridView1 so that grid row r
''' shows tank4 row r+1, numbered in column 0, and fills DataGridView2 from kihon. Row buttons move,
''' clear, cut, copy, paste and insert rows within the first 300 grid rows, holding copied cells in
''' copy1 while PictureBox1 is shown. Menu handlers merge a downloaded table, export the saved file
''' or import one, and map each CSV line to a tank4 row through RowIndexOf. OK copies the grid into
''' tank4, writes three files, saves settings and restarts the application.
''' </summary>
Public Class Dialog7_2

    ''' <summary>
    ''' Holds one row's cells by column index 1–12, but only indexes 1–4, 8 and 11 are filled (by
    ''' Button4 and Button7) and read back (by Button5 and Button6). ReDim resets every slot to
    ''' Nothing, and Button6 reads slot 2 to tell that no copy is held.
    ''' </summary>
    Private copy1(12) As String

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        DialogResult = DialogResult.OK
        ' ReDim without Preserve discards all of tank4 and sizes it 13 by 2000. Row 0 is not
        ' refilled; rows 1–1999 take grid rows 0–1998, so grid row 0 (shown "0001") becomes tank4
        ' row 1.
        ReDim tank4(12, 1999)
        Dim i, j As Integer
        For i = 1 To 1999
            For j = 0 To 12
                tank4(j, i) = DataGridView1.Item(j, i - 1).Value
            Next
        Next
        PictureBox1.Visible = False
        'tank4ファイル書き込み
        Dim file4 As String = "C:\flinkneo\tanka4.csv"
        ' With Dialog9's CheckBox19 checked, the table goes to the path held in kobetsukakaku1
        ' instead of tanka4.csv. Load also unlocks columns 9 and 10 under the same check.
        If Dialog9.CheckBox19.Checked = True Then
            file4 = kobetsukakaku1
        End If
        ' Append is False, so the file is replaced. Shift_JIS matches the encoding that relist2
        ' and the update handler use to read it back.
        Dim file5 As New System.IO.StreamWriter(file4, False, System.Text.Encoding.GetEncoding("Shift_JIS"))
        ' Each of the 2000 lines holds one tank4 row in column order. Field 0 therefore carries
        ' the grid's row number (e.g. "0005"), which RowIndexOf later turns back into row 5.
        For i = 0 To 1999
            file5.WriteLine(tank4(0, i) + "," + tank4(1, i) + "," + tank4(2, i) + "," + tank4(3, i) + "," + tank4(4, i) + "," + tank4(5, i) + "," + tank4(6, i) + "," + tank4(7, i) + "," + tank4(8, i) + "," + tank4(9, i) + "," + tank4(10, i) + "," + tank4(11, i) + "," + tank4(12, i))
        Next
        file5.Close()
        'cdtank書きこみ
        file5 = New System.IO.StreamWriter("C:\flinkneo\cd4.ini", False, System.Text.Encoding.GetEncoding("Shift_JIS"))
        Dim st As String = "[基本料金]," + TextBox25.Text + vbNewLine + "[追加CD単価]," + TextBox26.Text + vbNewLine + "[追加インデックス単価]," + TextBox27.Text + vbNewLine + "[無料添付インデックス枚数]," + NumericUpDown1.Value.ToString + vbNewLine + "[インデックス内包コマ数]," + NumericUpDown2.Value.ToString + vbNewLine + "[付加料金]," + TextBox1.Text
        file5.Write(st)
        file5.Close()
        ' cdtank is refreshed in memory from the same boxes. Val reads only a leading number:
        ' "1200円" gives 1200, "1,200" gives 1, and empty or non-numeric text gives 0.
        cdtank(0) = Val(TextBox25.Text)
        cdtank(1) = Val(TextBox26.Text)
        cdtank(2) = Val(TextBox27.Text)
        cdtank(3) = NumericUpDown1.Value
        cdtank(4) = NumericUpDown2.Value
        cdtank(5) = Val(TextBox1.Text)


        'デジカメ基本料金書き込み
        file5 = New System.IO.StreamWriter("C:\flinkneo\tanka5.csv", False, System.Text.Encoding.GetEncoding("Shift_JIS"))
        ' The first line of tanka5.csv is CheckBox1's state as "True" or "False"; each following
        ' line is one pair from the two kihon rows.
        file5.WriteLine(CheckBox1.Checked.ToString)
        Dim rowcount As Integer = DataGridView2.Rows.Count
        ' ReDim Preserve may change only the last dimension. kihon keeps its two rows and gets one
        ' column per DataGridView2 row, and existing values stay in the columns that remain.
        ReDim Preserve kihon(1, rowcount - 1)
        For i = 0 To rowcount - 1
            ' A row whose first cell is empty or Nothing (Nothing compares equal to "" here) is
            ' neither written nor copied into kihon, so its kihon slot keeps its previous value.
            If DataGridView2.Item(0, i).Value <> "" Then
                kihon(0, i) = Val(DataGridView2.Item(0, i).Value)
                kihon(1, i) = Val(DataGridView2.Item(1, i).Value)
                file5.WriteLine(kihon(0, i).ToString + "," + kihon(1, i).ToString)
            End If
        Next
        file5.Close()
        ' CDbl throws on text that isn't a number, such as an empty box. By then the three files
        ' above are already written, but the settings, setting_save and the restart are not
        ' reached.
        shouhizeiritsu = CDbl(TextBox2.Text)
        My.Settings.shouhizeiritsu1 = shouhizeiritsu
        My.Settings.ssize1 = NumericUpDown3.Value
        My.Settings.ssize2 = NumericUpDown4.Value
        My.Settings.ssize3 = NumericUpDown5.Value
        My.Settings.Save()
        Call setting_save()
        ' Both branches close Form6 and restart the application, so after OK nothing in the
        ' current process continues.
        If menuwatari <> 1 Then
            Form6.Close()
            Application.Restart()
        Else
            Form6.Close()
            Application.Restart()
        End If


    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel writes no file. Changes already made to tank4 by the update and file-output menu
        ' handlers stay in memory.
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub Dialog7_2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cancel_Button.Enabled = True
        ' The dialog is placed at the top-left corner of Screen1's bounds.
        Dim rec As Rectangle = Screen1.Bounds

        Location = rec.Location
        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()
        Dim box1 As Boolean = False
        Dim box2 As Boolean = False
        Dim box3 As Boolean = False
        Dim box4 As Boolean = False
        Dim shohin As String = 0

        ' tank4 row ii goes to grid row ii-1, and column 0 shows ii as four digits, so 7 becomes
        ' "0007". tank4 row 0 is never shown.
        For ii = 1 To 1999
            ' An empty flag reads as False. Any other text goes through CBool, so "True"/"False"
            ' and numbers convert, while other text throws.
            If tank4(1, ii) = "" Then
                box1 = False
            Else
                box1 = CBool(tank4(1, ii))
            End If
            If tank4(2, ii) = "" Then
                box2 = False
            Else
                box2 = CBool(tank4(2, ii))
            End If
            If tank4(3, ii) = "" Then
                box3 = False
            Else
                box3 = CBool(tank4(3, ii))
            End If
            If tank4(4, ii) = "" Then
                box4 = False
            Else
                box4 = CBool(tank4(4, ii))
            End If

            DataGridView1.Rows.Add(ii.ToString("0000"), box1, box2, box3, box4, tank4(5, ii), tank4(6, ii), tank4(7, ii), tank4(8, ii), tank4(9, ii), tank4(10, ii), tank4(11, ii), tank4(12, ii))
            ' For a row with all four flags off, columns 5–12 get white text, with 8 and 11 in
            ' cyan, unless Dialog3.dwatashi is 1. Rows with any flag set keep the default colour.
            If box2 = False And box3 = False And box4 = False And box1 = False Then
                If Dialog3.dwatashi <> 1 Then
                    DataGridView1.Item(5, ii - 1).Style.ForeColor = Color.White
                    DataGridView1.Item(6, ii - 1).Style.ForeColor = Color.White
                    DataGridView1.Item(7, ii - 1).Style.ForeColor = Color.White
                    DataGridView1.Item(8, ii - 1).Style.ForeColor = Color.Cyan
                    DataGridView1.Item(9, ii - 1).Style.ForeColor = Color.White
                    DataGridView1.Item(10, ii - 1).Style.ForeColor = Color.White
                    DataGridView1.Item(11, ii - 1).Style.ForeColor = Color.Cyan
                    DataGridView1.Item(12, ii - 1).Style.ForeColor = Color.White
                End If

            End If
        Next
        ' A dwatashi value of 2 locks the four flag columns; any other value unlocks them.
        If Dialog3.dwatashi = 2 Then
            DataGridView1.Columns(1).ReadOnly = True
            DataGridView1.Columns(2).ReadOnly = True
            DataGridView1.Columns(3).ReadOnly = True
            DataGridView1.Columns(4).ReadOnly = True
        Else
            DataGridView1.Columns(1).ReadOnly = False
            DataGridView1.Columns(2).ReadOnly = False
            DataGridView1.Columns(3).ReadOnly = False
            DataGridView1.Columns(4).ReadOnly = False
        End If
        ' Columns 9 and 10 are only ever unlocked here; with the box unchecked they keep their
        ' designer setting.
        If Dialog9.CheckBox19.Checked = True Then
            DataGridView1.Columns(9).ReadOnly = False
            DataGridView1.Columns(10).ReadOnly = False
        End If
        Dim ehandan As String = ""
        ' CheckBox1 picks the unit shown in DataGridView2's first header (yen or sheets, followed
        ' by "or more"). CheckBox1_CheckedChanged keeps the header in step while the box is
        ' toggled.
        If CheckBox1.Checked = True Then
            ehandan = " 円"
        Else
            ehandan = " 枚"
        End If
        DataGridView2.Columns(0).HeaderText = ehandan + "以上"
        ' Each kihon column becomes one grid row, with kihon(0, pp) in the first cell and kihon(1,
        ' pp) in the second. A UBound(kihon, 2) of -1 adds no rows.
        For pp = 0 To UBound(kihon, 2)
            DataGridView2.Rows.Add(kihon(0, pp).ToString, kihon(1, pp).ToString)
        Next
        PictureBox1.Visible = False
        ' A stored 0 for shokisize and for each of the three sizes is replaced by 1, so the size
        ' boxes never start at 0.
        If shokisize = 0 Then
            shokisize = 1
        End If
        Dim smallcho As Integer = My.Settings.ssize1
        If smallcho = 0 Then
            smallcho = 1
        End If
        Dim middlesize As Integer = My.Settings.ssize2
        If middlesize = 0 Then
            middlesize = 1
        End If
        Dim bigsize As Integer = My.Settings.ssize3
        If bigsize = 0 Then
            bigsize = 1
        End If
        NumericUpDown3.Value = smallcho
        NumericUpDown4.Value = middlesize
        NumericUpDown5.Value = bigsize
        ' shouhizeiritsu is shown here as text and read back with CDbl on OK.
        TextBox2.Text = shouhizeiritsu

    End Sub

    ''' <summary>
    ''' Moves the first selected row up one place by swapping columns 1–12 with the row above.
    ''' Column 0 stays, so row numbers remain in order. Example: selecting grid row 5 ("0006") swaps
    ''' its contents with row 4 ("0005") and then selects row 4.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If DataGridView1.SelectedRows.Count = 0 Then Exit Sub
        Dim rowscount As Integer = DataGridView1.Rows.Count
        Dim selectrow As Integer = -1
        Dim cnt, cnt2 As Integer
        Dim razu(12) As String
        For cnt = 0 To rowscount - 1
            If DataGridView1.Rows(cnt).Selected = True Then
                selectrow = cnt
                Exit For
            End If
        Next
        ' Row 0 cannot move up, and with no selected row selectrow stays -1, so both cases exit
        ' here.
        If selectrow <= 0 Then Exit Sub
        For cnt2 = 1 To 12
            ' The swap passes through razu, a String array, so each value goes back into the grid
            ' as its text form.
            razu(cnt2) = DataGridView1.Item(cnt2, selectrow - 1).Value
            DataGridView1.Item(cnt2, selectrow - 1).Value = DataGridView1.Item(cnt2, selectrow).Value
            DataGridView1.Item(cnt2, selectrow).Value = razu(cnt2)
        Next cnt2
        DataGridView1.Rows(selectrow - 1).Selected = True
    End Sub

    ''' <summary>
    ''' Moves the first selected row down one place, mirroring Button1. The last row (index
    ''' rowscount - 1) cannot move.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If DataGridView1.SelectedRows.Count = 0 Then Exit Sub
        Dim rowscount As Integer = DataGridView1.Rows.Count
        Dim selectrow As Integer = -1
        Dim cnt, cnt2 As Integer
        Dim razu(12) As String
        For cnt = 0 To rowscount - 1
            If DataGridView1.Rows(cnt).Selected = True Then
                selectrow = cnt
                Exit For
            End If
        Next
        If selectrow = -1 Then Exit Sub
        If selectrow = rowscount - 1 Then Exit Sub
        For cnt2 = 1 To 12
            razu(cnt2) = DataGridView1.Item(cnt2, selectrow + 1).Value
            DataGridView1.Item(cnt2, selectrow + 1).Value = DataGridView1.Item(cnt2, selectrow).Value
            DataGridView1.Item(cnt2, selectrow).Value = razu(cnt2)
        Next cnt2
        DataGridView1.Rows(selectrow + 1).Selected = True
    End Sub

    ''' <summary>
    ''' Clears the selected row's four flags to False and sets columns 8 and 11 to 0; columns 5–7,
    ''' 9, 10 and 12 are kept. It can then pull the rows below up by one.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If DataGridView1.SelectedRows.Count = 0 Then Exit Sub
        Dim result As DialogResult = MessageBox.Show("選択項目の内容を削除します。",
       "削除警告",
       MessageBoxButtons.OKCancel,
       MessageBoxIcon.Question)

        '何が選択されたか調べる 
        If result = DialogResult.Cancel Then
            Exit Sub
        End If
        Dim cnt, cnt2 As Integer
        Dim selectrow As Integer = -1
        ' Every row is searched; only the first 300 rows (CH0001–CH0300) are shifted.
        For cnt = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(cnt).Selected = True Then
                selectrow = cnt
                Exit For
            End If
        Next
        For cnt2 = 1 To 12
            If cnt2 < 5 Then
                DataGridView1.Item(cnt2, selectrow).Value = False
            End If
            If cnt2 = 8 Or cnt2 = 11 Then
                DataGridView1.Item(cnt2, selectrow).Value = 0
            End If
        Next cnt2
        ' Row 299 ("0300") and any row after it have no rows below within the 300-row block, so
        ' nothing is shifted.
        If selectrow >= 299 Then
            Exit Sub
        End If

        Dim result1 As DialogResult = MessageBox.Show("下位の項目を繰り上げますか？",
          "繰り上げ",
          MessageBoxButtons.YesNo,
          MessageBoxIcon.Question)
        If result1 = DialogResult.No Then
            Exit Sub
        End If

        ' Rows are copied upward from the cleared row through row 298, in columns 1–4, 8 and 11
        ' only. Row 299 is not cleared, so it ends up duplicated in row 298. Example: clearing row
        ' 10 gives row 10 the contents of row 11, and so on.
        For cnt = selectrow To 298
            For cnt2 = 1 To 12
                If cnt2 < 5 Or cnt2 = 8 Or cnt2 = 11 Then
                    DataGridView1.Item(cnt2, cnt).Value = DataGridView1.Item(cnt2, cnt + 1).Value
                End If
            Next cnt2
        Next cnt
        Exit Sub
    End Sub

    ''' <summary>
    ''' Copies columns 1–4, 8 and 11 of the first selected row into copy1 and shows PictureBox1 to
    ''' mark that a copy is held.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If DataGridView1.SelectedRows.Count = 0 Then Exit Sub
        ReDim copy1(12)
        Dim cnt, cnt2 As Integer
        Dim selectrow As Integer = -1
        For cnt = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(cnt).Selected = True Then
                selectrow = cnt
                Exit For
            End If
        Next
        For cnt2 = 1 To 12
            If cnt2 < 5 Or cnt2 = 8 Or cnt2 = 11 Then
                copy1(cnt2) = DataGridView1.Item(cnt2, selectrow).Value
            End If
        Next cnt2
        PictureBox1.Visible = True
        Exit Sub

    End Sub

    ''' <summary>
    ''' Pastes copy1 into the same columns of the first selected row, then empties copy1 and hides
    ''' PictureBox1, so a copy can be pasted only once. Without a prior copy, the cells receive
    ''' Nothing.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If DataGridView1.SelectedRows.Count = 0 Then Exit Sub
        Dim cnt, cnt2 As Integer
        Dim selectrow As Integer = -1
        For cnt = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(cnt).Selected = True Then
                selectrow = cnt
                Exit For
            End If
        Next
        For cnt2 = 1 To 12
            If cnt2 < 5 Or cnt2 = 8 Or cnt2 = 11 Then
                DataGridView1.Item(cnt2, selectrow).Value = copy1(cnt2)
            End If
        Next cnt2
        ReDim copy1(12)


        PictureBox1.Visible = False
        Exit Sub

    End Sub

    ''' <summary>
    ''' Inserts an empty row at the selection by pushing rows down within the first 300, then can
    ''' fill it from copy1.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        If DataGridView1.SelectedRows.Count = 0 Then Exit Sub
        Dim cnt, cnt2 As Integer
        Dim selectrow As Integer = -1
        For cnt = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(cnt).Selected = True Then
                selectrow = cnt
                Exit For

            End If
        Next
        ' From the last of the 300 rows on, the insert is refused before any warning.
        If selectrow >= 299 Then Exit Sub
        Dim result As DialogResult = MessageBox.Show("CH300の項目が失われますがよろしいですか？",
          "警告",
          MessageBoxButtons.OKCancel,
          MessageBoxIcon.Question)

        '何が選択されたか調べる 
        If result = DialogResult.Cancel Then
            Exit Sub
        End If
        ' Runs from the bottom up so each row is copied before it is overwritten; row 299's
        ' columns 1–4, 8 and 11 are lost. Example: selecting row 10 moves 298 to 299 first and 10
        ' to 11 last.
        For cnt = 298 To selectrow Step -1
            For cnt2 = 1 To 12
                If cnt2 < 5 Or cnt2 = 8 Or cnt2 = 11 Then
                    DataGridView1.Item(cnt2, cnt + 1).Value = DataGridView1.Item(cnt2, cnt).Value
                End If
            Next cnt2
        Next cnt
        For cnt2 = 1 To 12
            If cnt2 < 5 Then
                DataGridView1.Item(cnt2, selectrow).Value = False
            End If
            If cnt2 = 8 Or cnt2 = 11 Then
                DataGridView1.Item(cnt2, selectrow).Value = 0
            End If

        Next cnt2

        ' After a ReDim, copy1(2) is Nothing, which equals "" here, so without a held copy the new
        ' row stays empty. After Button4 or Button7 it holds the flag's text and is never empty.
        If copy1(2) = "" Then
            Exit Sub
        End If
        Dim result1 As DialogResult = MessageBox.Show("コピーした項目を挿入しますか？",
    "項目挿入",
    MessageBoxButtons.YesNo,
    MessageBoxIcon.Question)
        If result1 = DialogResult.No Then
            Exit Sub
        End If
        For cnt2 = 1 To 12
            If cnt2 < 5 Or cnt2 = 8 Or cnt2 = 11 Then
                DataGridView1.Item(cnt2, selectrow).Value = copy1(cnt2)
            End If
        Next cnt2
        ReDim copy1(12)
        PictureBox1.Visible = False
        Exit Sub
    End Sub

    ''' <summary>
    ''' Works like Button3, but first saves the cleared cells into copy1 and shows PictureBox1, so
    ''' the removed item can be pasted or inserted elsewhere.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        If DataGridView1.SelectedRows.Count = 0 Then Exit Sub
        Dim result As DialogResult = MessageBox.Show("項目の内容を削除します。",
          "削除警告",
          MessageBoxButtons.OKCancel,
          MessageBoxIcon.Question)

        '何が選択されたか調べる 
        If result = DialogResult.Cancel Then
            Exit Sub
        End If
        Dim cnt, cnt2 As Integer
        Dim selectrow As Integer = -1

        ' copy1 is emptied only after the confirmation, so cancelling keeps any earlier copy.
        ReDim copy1(12)
        For cnt = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(cnt).Selected = True Then
                selectrow = cnt
                Exit For
            End If
        Next
        For cnt2 = 1 To 12
            If cnt2 < 5 Then
                copy1(cnt2) = DataGridView1.Item(cnt2, selectrow).Value
                DataGridView1.Item(cnt2, selectrow).Value = False
            End If
            If cnt2 = 8 Or cnt2 = 11 Then
                copy1(cnt2) = DataGridView1.Item(cnt2, selectrow).Value
                DataGridView1.Item(cnt2, selectrow).Value = 0
            End If

        Next cnt2
        PictureBox1.Visible = True
        If selectrow >= 299 Then
            Exit Sub
        End If

        Dim result1 As DialogResult = MessageBox.Show("下位の項目を繰り上げますか？",
          "繰り上げ",
          MessageBoxButtons.YesNo,
          MessageBoxIcon.Question)
        If result1 = DialogResult.No Then
            Exit Sub
        End If

        For cnt = selectrow To 298
            For cnt2 = 1 To 12
                If cnt2 < 5 Or cnt2 = 8 Or cnt2 = 11 Then
                    DataGridView1.Item(cnt2, cnt).Value = DataGridView1.Item(cnt2, cnt + 1).Value
                End If
            Next cnt2
        Next cnt
        Exit Sub
    End Sub

    ''' <summary>
    ''' Fills column 11 of the selected row from columns 9 and 10 and a resolution typed by the
    ''' user.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        If DataGridView1.SelectedRows.Count = 0 Then Exit Sub
        Dim selectrow As Integer = 0
        Dim cnt2 As Integer
        ' The search starts at index 1. When row 0 is selected, no row matches and selectrow keeps
        ' its starting value of 0, which is also row 0.
        For cnt2 = 1 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(cnt2).Selected = True Then
                selectrow = cnt2
                Exit For
            End If
        Next
        Dim t1 As String = DataGridView1.Item(9, selectrow).Value
        Dim t2 As String = DataGridView1.Item(10, selectrow).Value
        Dim t3 As String = InputBox("出力解像度（dpi)", "最低解像度設定計算")
        ' Cancelling the input box returns "", so it ends here like an empty cell. Non-numeric
        ' cell text makes CDbl throw, while non-numeric input becomes 0 through Val.
        If t1 = "" Or t2 = "" Or t3 = "" Then
            Exit Sub
        Else
            Dim tv1 As Double = CDbl(t1)
            Dim tv2 As Double = CDbl(t2)
            Dim tv3 As Double = Val(t3)
            ' Each side is divided by 25.4 and multiplied by the resolution, the two results are
            ' multiplied, and the product is scaled by 0.768 / 10000 and rounded by CInt. Example:
            ' 100, 150 and 300 give 2,092,504 × 0.768 / 10000 ≈ 160.7, stored as "161".
            DataGridView1.Item(11, selectrow).Value = CInt(tv1 / 25.4 * tv3 * tv2 / 25.4 * tv3 * 0.768 / 10000).ToString
        End If

    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Dialog13.ShowDialog()
        Exit Sub
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        Dim ehandan As String = ""
        If CheckBox1.Checked = True Then
            ehandan = " 円"
        Else
            ehandan = " 枚"
        End If
        DataGridView2.Columns(0).HeaderText = ehandan + "以上"
    End Sub

    ''' <summary>
    ''' Downloads a second table, merges it into tank4 in two passes (relist1, then the read below)
    ''' and rebuilds both grids.
    ''' </summary>
    Private Sub 価格表の更新ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 価格表の更新ToolStripMenuItem.Click

        Dim rei As Integer = 0
        Dim yesnohandan1 As DialogResult = MessageBox.Show("価格表の更新を行いますか？",
      "更新確認",
      MessageBoxButtons.OKCancel,
      MessageBoxIcon.Question)
        If yesnohandan1 = DialogResult.Cancel Then Exit Sub
' Each failed download increments rei and jumps back to R1 to retry, and the 51st failure shows
' the error and exits the application. Every attempt has a 10000 ms timeout and overwrites the
' local copy.
R1: Try
            My.Computer.Network.DownloadFile(serverftp + "customer/tanka4_2.csv", "c:\flinkneo\tanka4_2.csv", "", "", False, 10000, True)
        Catch ex As Exception
            rei = rei + 1
            If rei > 50 Then
                MessageBox.Show(ex.Message)
                System.Windows.Forms.Application.Exit()
                Exit Sub
            Else
                GoTo R1
            End If
        End Try
        ' relist1 must run before the loop below, because the loop reads flag cells of the grid
        ' that relist1 rebuilt. Value.ToString relies on every flag cell holding a value, which
        ' relist1's Rows.Add supplies.
        relist1()
        ' The flags relist1 found by size key go into tank4, which the grid below is rebuilt from.
        For j = 1 To 1999
            For k = 1 To 4
                tank4(k, j) = DataGridView1.Item(k, j - 1).Value.ToString
            Next
        Next
        ' When qsssettei is 2, an extra notice is shown and Dialog9 opens modally before the
        ' second pass runs.
        If qsssettei = 2 Then
            MessageBox.Show("価格表を更新いたしました。" + vbNewLine + vbNewLine + "フロンティア連携サイズを必ず確認してください。", "価格表更新", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Dialog9.ShowDialog()
        Else
            MessageBox.Show("価格表を更新いたしました。", "価格表更新", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        ' The second pass rereads the same file. Lines with a bad row number or fewer than 6
        ' fields are skipped, and an empty field 5 clears columns 5–12 except column 8. Columns
        ' 0–4 are never touched.
        If System.IO.File.Exists("C:\flinkneo\tanka4_2.csv") Then
            Dim MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(
            "C:\flinkneo\tanka4_2.csv",
            System.Text.Encoding.GetEncoding("Shift_JIS"))
            MyReader.TextFieldType = FileIO.FieldType.Delimited
            MyReader.SetDelimiters(",")
            rei = 0
            Dim currentRowCol1() As String
            While Not MyReader.EndOfData
                currentRowCol1 = MyReader.ReadFields
                Dim row1 As Integer = RowIndexOf(currentRowCol1)
                If row1 < 0 OrElse currentRowCol1.Length < 6 Then
                ElseIf currentRowCol1(5) <> "" Then
                    ' A line with a non-empty field 5 but only 6 to 11 fields changes nothing.
                    If currentRowCol1.Length >= 12 Then
                        ' Unlike relist1, this pass also writes column 11 from field 11; column 8
                        ' is kept by both passes. Field 12 is taken only when present, otherwise
                        ' column 12 is emptied.
                        For j = 5 To 11
                            If j <> 8 Then
                                tank4(j, row1) = currentRowCol1(j)
                            End If
                        Next
                        If currentRowCol1.Length > 12 Then
                            tank4(12, row1) = currentRowCol1(12)
                        Else
                            tank4(12, row1) = ""
                        End If
                    End If
                Else
                    For ij = 5 To 12
                        If ij <> 8 Then
                            tank4(ij, row1) = ""
                        End If

                    Next
                End If
                ' rei counts every line read, accepted or not, so reading stops after 2000 lines.
                rei = rei + 1
                If rei > 1999 Then
                    Exit While
                End If
            End While
            MyReader.Dispose()
            ' Both grids are rebuilt. DataGridView2 comes back from kihon, which only OK updates,
            ' so edits made to it since Load are dropped.
            DataGridView1.Rows.Clear()
            DataGridView2.Rows.Clear()
            For pp = 0 To UBound(kihon, 2)
                DataGridView2.Rows.Add(kihon(0, pp).ToString, kihon(1, pp).ToString)
            Next
            Dim box1 As Boolean = False
            Dim box2 As Boolean = False
            Dim box3 As Boolean = False
            Dim box4 As Boolean = False
            Dim shohin As String = 0
            ' The rebuild repeats Load's row mapping, flag conversion and colouring, including the
            ' dwatashi check.
            For j = 1 To 1999
                If tank4(1, j) = "" Then
                    box1 = False
                Else
                    box1 = CBool(tank4(1, j))
                End If
                If tank4(2, j) = "" Then
                    box2 = False
                Else
                    box2 = CBool(tank4(2, j))
                End If
                If tank4(3, j) = "" Then
                    box3 = False
                Else
                    box3 = CBool(tank4(3, j))
                End If
                If tank4(4, j) = "" Then
                    box4 = False
                Else
                    box4 = CBool(tank4(4, j))
                End If
                DataGridView1.Rows.Add(j.ToString("0000"), box1, box2, box3, box4, tank4(5, j), tank4(6, j), tank4(7, j), tank4(8, j), tank4(9, j), tank4(10, j), tank4(11, j), tank4(12, j))
                If box2 = False And box3 = False And box4 = False And box1 = False Then
                    If Dialog3.dwatashi <> 1 Then
                        DataGridView1.Item(5, j - 1).Style.ForeColor = Color.White
                        DataGridView1.Item(6, j - 1).Style.ForeColor = Color.White
                        DataGridView1.Item(7, j - 1).Style.ForeColor = Color.White
                        DataGridView1.Item(8, j - 1).Style.ForeColor = Color.Cyan
                        DataGridView1.Item(9, j - 1).Style.ForeColor = Color.White
                        DataGridView1.Item(10, j - 1).Style.ForeColor = Color.White
                        DataGridView1.Item(11, j - 1).Style.ForeColor = Color.Cyan
                        DataGridView1.Item(12, j - 1).Style.ForeColor = Color.White
                    End If
                End If
            Next
        End If
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Exports the table file as last saved on disk, not the grid, then copies every grid column
    ''' into tank4.
    ''' </summary>
    Private Sub ファイル出力ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ファイル出力ToolStripMenuItem.Click
        SaveFileDialog1.InitialDirectory = ""

        SaveFileDialog1.Title = "設定項目のファイル出力"

        SaveFileDialog1.FileName = ""

        SaveFileDialog1.Filter = "テキスト(*.csv)|*.csv"

        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            ' The copy overwrites an existing file of the chosen name. It reads tanka4.csv even
            ' when OK last wrote to kobetsukakaku1 instead.
            System.IO.File.Copy("C:\flinkneo\tanka4.csv", SaveFileDialog1.FileName, True)
            For j = 1 To 1999
                For k = 0 To 12
                    tank4(k, j) = DataGridView1.Item(k, j - 1).Value
                Next
            Next
            ' Cancel is disabled after the export; Load enables it again the next time the dialog
            ' opens.
            Cancel_Button.Enabled = False
            MessageBox.Show("ファイル出力完了")
        End If
    End Sub

    ''' <summary>
    ''' Replaces tanka4.csv with the chosen file and reloads the flag columns and columns 8 and 11
    ''' from it through relist2.
    ''' </summary>
    Private Sub ファイル入力ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ファイル入力ToolStripMenuItem.Click
        OpenFileDialog1.InitialDirectory = ""

        OpenFileDialog1.Title = "注文CSVファイルを選択してください"

        OpenFileDialog1.FileName = ""

        OpenFileDialog1.Filter = "テキスト(*.csv)|*.csv"

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

            ' The overwrite happens before relist2 reads the file, so the file on disk is replaced
            ' even if the dialog is later cancelled.
            System.IO.File.Copy(OpenFileDialog1.FileName, "C:\flinkneo\tanka4.csv", True)

            relist2()
            MessageBox.Show("ファイル入力完了")
        End If
    End Sub

    ''' <summary>
    ''' Merges the downloaded tanka4_2.csv into tank4 and rebuilds DataGridView1 so that flags
    ''' follow each item's key, which is the text of columns 5 and 6 joined, rather than its row
    ''' number.
    ''' </summary>
    Private Sub relist1()
        Dim rei As Integer = 0
        Dim buff(1999) As String

        ' buff(k) keeps the key of grid row k-1 as it was before the merge, so buff indexes line
        ' up with tank4 rows. With 1999 grid rows the highest index used is 1999.
        For cnt1 = 0 To DataGridView1.Rows.Count - 1
            buff(cnt1 + 1) = DataGridView1.Item(5, cnt1).Value + DataGridView1.Item(6, cnt1).Value
        Next
        Dim lastlook As Integer
        lastlook = 0
        Dim MyReader1 As New Microsoft.VisualBasic.FileIO.TextFieldParser(
        "C:\flinkneo\tanka4_2.csv",
        System.Text.Encoding.GetEncoding("Shift_JIS"))
        MyReader1.TextFieldType = FileIO.FieldType.Delimited
        MyReader1.SetDelimiters(",")
        rei = 0
        Dim currentRowCol2() As String
        While Not MyReader1.EndOfData
            currentRowCol2 = MyReader1.ReadFields
            Dim row2 As Integer = RowIndexOf(currentRowCol2)
            ' A line is accepted only with a valid row number, at least 13 fields and a non-empty
            ' field 5. It overwrites columns 5, 6, 7, 9, 10 and 12 and leaves 8 and 11 as they
            ' were.
            If row2 >= 0 AndAlso currentRowCol2.Length >= 13 AndAlso currentRowCol2(5) <> "" Then
                For j = 5 To 12
                    If j <> 8 And j <> 11 Then
                        tank4(j, row2) = currentRowCol2(j)
                    End If
                Next
                rei = rei + 1
                ' Column 0 now holds a running count of accepted lines; the cleared tail starts
                ' after that count.
                tank4(0, row2) = rei.ToString
            End If
            ' rei counts accepted lines only, so the read stops after 2000 of them.
            If rei > 1999 Then
                Exit While
            End If
        End While
        MyReader1.Dispose()
        DataGridView1.Rows.Clear()
        lastlook = rei
        ' Rows after the last count are cleared: flags to "False", everything else empty.
        For kk = rei + 1 To 1999
            For k1 = 0 To 4
                tank4(k1, kk) = "False"
            Next
            For k2 = 5 To 12
                tank4(k2, kk) = ""
            Next
        Next
        Dim box1 As Boolean = False
        Dim box2 As Boolean = False
        Dim box3 As Boolean = False
        Dim box4 As Boolean = False
        Dim shohin As String = 0
        ' For each row, the new key is looked up among the old keys at positions 1 to lastlook,
        ' and empty keys never match. Example: an item whose key sat in tank4 row 5 and now
        ' arrives at row 8 makes grid row 7 show the flags stored in tank4 row 5.
        For j = 1 To 1999
            rei = 0
            For i = 1 To lastlook
                If tank4(5, j) + tank4(6, j) = buff(i) And buff(i) <> "" Then
                    rei = i
                    Exit For
                End If
            Next
            If rei > 0 Then
                ' An empty flag in the matched row is written back as False before CBool reads it,
                ' so those tank4 cells are no longer empty afterwards.
                If tank4(1, rei) = "" Then
                    tank4(1, rei) = False
                End If
                box1 = CBool(tank4(1, rei))

                If tank4(2, rei) = "" Then
                    tank4(2, rei) = False
                End If
                box2 = CBool(tank4(2, rei))

                If tank4(3, rei) = "" Then
                    tank4(3, rei) = False
                End If
                box3 = CBool(tank4(3, rei))

                If tank4(4, rei) = "" Then
                    tank4(4, rei) = False
                End If
                box4 = CBool(tank4(4, rei))
            Else
                box1 = False
                box2 = False
                box3 = False
                box4 = False
            End If
            ' Only the grid gets the matched flags; tank4 columns 1–4 of row j keep their previous
            ' text here.
            DataGridView1.Rows.Add(j.ToString("0000"), box1, box2, box3, box4, tank4(5, j), tank4(6, j), tank4(7, j), tank4(8, j), tank4(9, j), tank4(10, j), tank4(11, j), tank4(12, j))
        Next
        For jj = lastlook + 1 To 1999
            For j1 = 0 To 4
                tank4(j1, jj) = "False"
            Next
            For j2 = 5 To 12
                tank4(j2, jj) = ""
            Next
        Next
    End Sub
    ''' <summary>
    ''' Reloads the flag columns 1–4 and columns 8 and 11 of tank4 from tanka4.csv and rebuilds
    ''' DataGridView1. Every other column of tank4 keeps its current value.
    ''' </summary>
    Private Sub relist2()
        Dim rei As Integer = 0

        Dim MyReader3 As New Microsoft.VisualBasic.FileIO.TextFieldParser(
        "C:\flinkneo\tanka4.csv",
        System.Text.Encoding.GetEncoding("Shift_JIS"))
        MyReader3.TextFieldType = FileIO.FieldType.Delimited
        MyReader3.SetDelimiters(",")
        rei = 0
        Dim currentRowCol3() As String
        While Not MyReader3.EndOfData
            currentRowCol3 = MyReader3.ReadFields
            Dim row3 As Integer = RowIndexOf(currentRowCol3)
            ' A line needs a valid row number, at least 12 fields and a non-empty field 5; any
            ' other line leaves its row unchanged. rei counts only accepted lines, and reading
            ' stops after 2000 of them.
            If row3 >= 0 AndAlso currentRowCol3.Length >= 12 AndAlso currentRowCol3(5) <> "" Then
                For j = 1 To 12
                    If j < 5 Or j = 8 Or j = 11 Then
                        tank4(j, row3) = currentRowCol3(j)
                    End If
                Next
                rei = rei + 1
            End If
            If rei > 1999 Then
                Exit While
            End If
        End While
        MyReader3.Dispose()
        DataGridView1.Rows.Clear()

        Dim box1 As Boolean = False
        Dim box2 As Boolean = False
        Dim box3 As Boolean = False
        Dim box4 As Boolean = False
        Dim shohin As String = 0

        ' The grid is rebuilt with the same row mapping and flag conversion as Load, but without
        ' Load's colouring.
        For j = 1 To 1999
            If tank4(1, j) = "" Then
                box1 = False
            Else
                box1 = CBool(tank4(1, j))
            End If
            If tank4(2, j) = "" Then
                box2 = False
            Else
                box2 = CBool(tank4(2, j))
            End If
            If tank4(3, j) = "" Then
                box3 = False
            Else
                box3 = CBool(tank4(3, j))
            End If
            If tank4(4, j) = "" Then
                box4 = False
            Else
                box4 = CBool(tank4(4, j))
            End If

            DataGridView1.Rows.Add(j.ToString("0000"), box1, box2, box3, box4, tank4(5, j), tank4(6, j), tank4(7, j), tank4(8, j), tank4(9, j), tank4(10, j), tank4(11, j), tank4(12, j))
        Next
    End Sub

    ''' <summary>
    ''' Turns field 0 of a CSV line into a tank4 row index. It returns -1 when there are no fields
    ''' or when the number falls outside 0 to UBound(tank4, 2).
    ''' </summary>
    Private Function RowIndexOf(fields() As String) As Integer
        If fields Is Nothing OrElse fields.Length = 0 Then Return -1
        ' Val reads the leading number and Math.Round rounds halves to even: "0005" gives 5,
        ' "12.6" gives 13 and "2.5" gives 2. Non-numeric text gives 0, which is accepted as row 0.
        Dim idx As Double = Math.Round(Val(fields(0)))
        If idx < 0 OrElse idx > UBound(tank4, 2) Then Return -1
        Return CInt(idx)
    End Function

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged

    End Sub
End Class
