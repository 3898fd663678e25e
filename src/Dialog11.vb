Imports Microsoft.VisualBasic.FileIO
Imports System.Net
Imports System.IO
Imports System.Collections.Specialized
''' <summary>
''' Dialog that lists stored orders from order.log, lets the user filter and select them, and sends
''' the selected outsourced orders to the server while keeping the local and remote order logs in
''' step. The shared cells1 table holds 12 columns per order and is filled by Reflesh1. ListView1
''' shows those orders, and its sub-item 11 carries each order's column index in cells1, so edits
''' made in the list can be written back by kakikae, Button2 and the send routine.
''' </summary>
Public Class Dialog11
    ''' <summary>
    ''' Text still waiting to be printed. PrintPage consumes it one page at a time and resets it to
    ''' Form3's order text when the job ends.
    ''' </summary>
    Dim strprint As String
    Dim orderno1 As Integer
    ''' <summary>
    ''' One-shot flag armed by a click on ListView1. While it is True, the next ItemChecked event
    ''' copies the check to other rows of the same order. Code that changes checks itself clears it
    ''' first.
    ''' </summary>
    Public wwwww As Boolean
    ''' <summary>
    ''' True only when order.log existed and was non-empty at the last Reflesh1. It gates every
    ''' rebuild of the list from cells1.
    ''' </summary>
    Dim orderlog1 As Boolean
    ''' <summary>
    ''' Current list view: 0 is the full list built by Reflesh3, 1 is outsourced mode-1 rows or
    ''' error rows, 2 is non-outsourced mode-1 rows, 3 is mode-2 rows and 4 is mode-3 rows. A
    ''' non-zero value means only a subset is shown, so leaving the view must write back through
    ''' kakikae; Reflesh2 would shrink cells1 to the visible rows.
    ''' </summary>
    Dim bmode As Integer

    ''' <summary>
    ''' When a log was loaded, Reflesh3 rebuilds the list from cells1 first, which also turns any
    ''' leftover "送信中" status back into "未送信". RefleshList then rewrites order.log from cells1.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        DialogResult = Windows.Forms.DialogResult.OK
        If orderlog1 Then
            Reflesh3()
            RefleshList()
        End If
        My.Settings.D11N1 = Convert.ToInt32(NumericUpDown1.Value)
        My.Settings.Save()
        My.Settings.d11rd1 = RadioButton1.Checked
        My.Settings.d11rd2 = RadioButton2.Checked
        My.Settings.d11rd3 = RadioButton3.Checked
        Me.Close()
    End Sub


    ''' <summary>
    ''' Rewrites order.log from cells1 in Shift_JIS, replacing the whole file, with one
    ''' comma-separated line per order. Whatever cells1 holds here is what the next Reflesh1 will
    ''' load.
    ''' </summary>
    Private Sub RefleshList()
        Dim row33 As Integer
        Dim row222 As String
        Dim stripp As IO.StreamWriter
        Dim sentake As Integer
        row33 = UBound(cells1, 2)
        row222 = ""
        sentake = 0
        ' An empty d9t5 falls back to the default data folder. The same check is repeated before
        ' every path built from d9t5 in this class, so no path starts from an empty folder name.
        If d9t5 = "" Then
            d9t5 = "C:\FLINK_DATA"
        End If

        stripp = New IO.StreamWriter(d9t5 & "\order.log", False, System.Text.Encoding.GetEncoding("Shift_JIS"))
        For u As Integer = 0 To row33
            ' The handler is re-armed for each row. A failure on a row jumps to jjj before its
            ' WriteLine, so that row is left out rather than written half-built.
            On Error GoTo jjj
            ' Rows marked "削除済" by Button2 are dropped here; this is how deleted orders leave
            ' order.log.
            If cells1(3, u) <> "削除済" Then
                row222 = cells1(0, u)
                ' Fields 0 to 9 are written, with field 5 left empty. Reflesh3 derives the
                ' outsourced marker again instead of reading cells1 column 5, the log path in
                ' column 10 is recomputed on display, and the index in column 11 is reassigned by
                ' Reflesh1.
                For x As Integer = 1 To 9
                    If x <> 5 Then
                        row222 = row222 & "," & cells1(x, u)
                    Else
                        row222 = row222 & ","
                    End If
                Next x
                sentake = sentake + 1
                stripp.WriteLine(row222)
            End If
jjj:
        Next u
        stripp.Close()
        On Error GoTo 0
    End Sub

    ''' <summary>
    ''' Rebuilds cells1 from the full list, 12 columns per row. The list shows cells1 from the last
    ''' column down, so reading it from its last item backwards restores the original order. Example
    ''' with three rows: list item 2 becomes column 0 and item 0 becomes column 2, which matches the
    ''' indices already in sub-item 11. This only fits while bmode is 0, when every order is listed.
    ''' Display text such as the "-------" mask and the log path is copied in as well.
    ''' </summary>
    Private Sub Reflesh2()
        Dim cellcount As Integer
        Dim u3 As Integer
        cellcount = ListView1.Items.Count - 1
        ReDim cells1(11, cellcount)
        u3 = cellcount
        For u As Integer = 0 To cellcount
            For u2 As Integer = 0 To 11
                cells1(u2, u) = ListView1.Items(u3).SubItems(u2).Text
            Next u2
            u3 = u3 - 1
        Next u
    End Sub
    ''' <summary>
    ''' Clears ListView1 and adds one item per cells1 column, from the last column down, so the last
    ''' order in order.log appears at the top. go70o is the list index of the item being built.
    ''' Sub-items 0 to 4 and 6 to 9 come from the same cells1 columns. Sub-item 5 is the computed
    ''' outsourced marker, 10 is the per-order log path and 11 is the cells1 index.
    ''' </summary>
    Private Sub Reflesh3()
        Dim row33 As Integer
        Dim row222 As String
        Dim row3333 As String
        Dim row33333 As String
        row33 = UBound(cells1, 2)
        ListView1.Items.Clear()
        Dim go70o As Integer = 0
        For u As Integer = row33 To 0 Step -1
            ' Order numbers are shown with four digits, e.g. "12" becomes "0012". The "未確定"
            ' placeholder is kept as text because Val would turn it into 0.
            If cells1(0, u) = "未確定" Then
                ListView1.Items.Add(cells1(0, u))
            Else
                ListView1.Items.Add(Val(cells1(0, u)).ToString("0000"))
            End If
            ' An order left in "送信中" by an interrupted send returns to "未送信" in cells1 so it can
            ' be selected and sent again.
            If cells1(3, u) = "送信中" Then
                cells1(3, u) = "未送信"
            End If
            ListView1.Items(go70o).SubItems.Add(cells1(1, u))
            ListView1.Items(go70o).SubItems.Add(cells1(2, u))
            ListView1.Items(go70o).SubItems.Add(cells1(3, u))
            ListView1.Items(go70o).SubItems.Add(cells1(4, u))
            ' For mode 1, the first three characters of column 2 are read as a number and used as
            ' the tank4 row; column 2 of that row says whether the size is outsourced. Example:
            ' column 2 starting "012" looks up tank4(2, 12). Pending outsourced rows are
            ' pre-checked, pink and "未送信". Other pending rows are grey, shown as "保存中" with the
            ' order number masked.
            If cells1(7, u) = 1 And (cells1(3, u) = "未送信" Or cells1(3, u) = "保存中") Then
                If tank4(2, Val(Mid(cells1(2, u), 1, 3))).ToLower = "true" Then
                    ListView1.Items(go70o).SubItems.Add("外注")
                    ListView1.Items(go70o).BackColor = Color.LightPink
                    ListView1.Items(go70o).Checked = True
                    ListView1.Items(go70o).SubItems(3).Text = "未送信"
                Else
                    ListView1.Items(go70o).SubItems.Add("")
                    ListView1.Items(go70o).BackColor = Color.LightGray
                    ListView1.Items(go70o).SubItems(3).Text = "保存中"
                    ListView1.Items(go70o).SubItems(0).Text = "-------"
                End If
            ElseIf cells1(7, u) = 1 And cells1(3, u) = "送信済" Then
                If tank4(2, Val(Mid(cells1(2, u), 1, 3))).ToLower = "true" Then
                    ListView1.Items(go70o).SubItems.Add("外注")
                    ListView1.Items(go70o).BackColor = Color.Cyan
                    ListView1.Items(go70o).Checked = False
                Else
                    ListView1.Items(go70o).SubItems.Add("")
                    ListView1.Items(go70o).BackColor = Color.Cyan
                End If
            ElseIf cells1(7, u) = 2 Then
                ListView1.Items(go70o).SubItems.Add("外注")
                If cells1(3, u) = "未送信" Or cells1(3, u) = "保存中" Then
                    ListView1.Items(go70o).BackColor = Color.Yellow
                    ListView1.Items(go70o).Checked = True
                    ListView1.Items(go70o).SubItems(3).Text = "未送信"
                Else
                    ListView1.Items(go70o).BackColor = Color.Cyan
                End If
            ElseIf cells1(7, u) = 3 Then
                ListView1.Items(go70o).SubItems.Add("外注")
                If cells1(3, u) = "未送信" Or cells1(3, u) = "保存中" Then
                    ListView1.Items(go70o).BackColor = Color.Yellow
                    ListView1.Items(go70o).Checked = True
                    ListView1.Items(go70o).SubItems(3).Text = "未送信"
                Else
                    ListView1.Items(go70o).BackColor = Color.LightSkyBlue
                End If
            Else
                ListView1.Items(go70o).SubItems.Add("")
                ListView1.Items(go70o).BackColor = Color.LightGray
            End If
            ' The error status overrides whichever color was chosen above.
            If cells1(3, u) = "エラー" Then
                ListView1.Items(go70o).BackColor = Color.Red
            End If
            ListView1.Items(go70o).SubItems.Add(cells1(6, u))
            ListView1.Items(go70o).SubItems.Add(cells1(7, u))
            ListView1.Items(go70o).SubItems.Add(cells1(8, u))
            ListView1.Items(go70o).SubItems.Add(cells1(9, u))
            ' The per-order log is looked for as log\<column 4 as yyyy_MM_dd_HH_mm_ss>_<column
            ' 1>.txt, and mode-3 names shorten "FolderAll" to "FA". The result, or "File not
            ' Exist", is stored in cells1 column 10 and shown in sub-item 10. CDate throws if
            ' column 4 is not a date, which stops the rebuild part-way.
            row222 = cells1(1, u)
            row3333 = CDate(cells1(4, u)).ToString("yyyy_MM_dd_HH_mm_ss")
            If cells1(7, u) = 3 Then
                row222 = row222.Replace("FolderAll", "FA")
            End If
            If d9t5 = "" Then
                d9t5 = "C:\FLINK_DATA"
            End If
            row33333 = d9t5 & "\log\" & row3333 & "_" & row222 & ".txt"

            If File.Exists(row33333) Then
                ListView1.Items(go70o).SubItems.Add(row33333)
                cells1(10, u) = row33333
            Else
                ListView1.Items(go70o).SubItems.Add("File not Exist")
                cells1(10, u) = "File not Exist"
            End If
            ListView1.Items(go70o).SubItems.Add(cells1(11, u))
            go70o = go70o + 1
        Next u


    End Sub

    ''' <summary>
    ''' Loads order.log into cells1, one column per distinct order. When the file is missing or
    ''' empty, orderlog1 becomes False and cells1 is left as a single empty column, because the
    ''' ReDim runs before those checks.
    ''' </summary>
    Private Sub Reflesh1()
        Dim Logparser As FileIO.TextFieldParser
        Dim Logfields() As String
        Dim sentake As Integer = 0
        Dim stremp2(2, 0) As String
        ReDim cells1(11, 0)
        Dim logonff As Boolean = False
        If d9t5 = "" Then
            d9t5 = "C:\FLINK_DATA"
        End If

        If Not File.Exists(d9t5 & "\order.log") Then
            orderlog1 = False
            Return
        End If

        Dim fileInfo1 As New IO.FileInfo(d9t5 & "\order.log")

        If fileInfo1.Length = 0 Then
            orderlog1 = False
            Exit Sub
        End If

        orderlog1 = True

        sentake = 0
        Logparser = New FileIO.TextFieldParser(d9t5 & "\order.log", System.Text.Encoding.GetEncoding("Shift_JIS"))
        Logparser.TextFieldType = FileIO.FieldType.Delimited
        Logparser.SetDelimiters(",")

        ' Each line needs at least ten fields. A line is skipped when its field 0 is empty, or
        ' when its fields 2, 4 and 6 together equal those of a line already kept. stremp2 stores
        ' those three values per kept row, so repeated entries collapse into the first occurrence.
        While Not Logparser.EndOfData

            Logfields = Logparser.ReadFields()
            logonff = False
            For u1 As Integer = 0 To UBound(stremp2, 2)
                If stremp2(0, u1) = Logfields(2) And stremp2(1, u1) = Logfields(4) And stremp2(2, u1) = Logfields(6) Then
                    logonff = True
                End If
            Next u1

            If Logfields(0) <> "" And logonff = False Then
                ' cells1 and stremp2 grow one column at a time. ReDim Preserve may only change the
                ' last dimension, which is why the order index is the second subscript.
                If sentake > UBound(cells1, 2) Then
                    ReDim Preserve cells1(11, sentake)
                End If

                For u01 As Integer = 0 To 9
                    cells1(u01, sentake) = Logfields(u01)
                Next u01
                ' Column 11 records the column's own index. It travels into the list as sub-item
                ' 11 and is how later code finds the row in cells1 again.
                cells1(11, sentake) = sentake
                If sentake > UBound(stremp2, 2) Then
                    ReDim Preserve stremp2(2, sentake)
                End If
                stremp2(0, sentake) = Logfields(2)
                stremp2(1, sentake) = Logfields(4)
                stremp2(2, sentake) = Logfields(6)
                sentake = sentake + 1
            End If
        End While
        Logparser.Dispose()

    End Sub

    ''' <summary>
    ''' Closes with a Cancel result without rewriting order.log or saving the settings.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads the shop settings from the first line of tenpojoho.ini into Form1 (fields 0 to 2). If
    ''' the file is missing, an error is shown and the rest of the setup, including loading the
    ''' order list, is skipped.
    ''' </summary>
    Private Sub Dialog11_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        wwwww = False
        DialogResult = Windows.Forms.DialogResult.None

        Location = Screen1.Bounds.Location
        System.Windows.Forms.Application.DoEvents()
        Dim fline3 As Boolean
        Dim tenpojoho4 As Microsoft.VisualBasic.FileIO.TextFieldParser
        Dim tenpojoho5() As String

        If System.IO.File.Exists("c:\flinkneo\tenpojoho.ini") = True Then
            tenpojoho4 = New Microsoft.VisualBasic.FileIO.TextFieldParser("c:\flinkneo\tenpojoho.ini", System.Text.Encoding.GetEncoding("Shift_JIS"))
            tenpojoho4.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
            tenpojoho4.SetDelimiters(",")
            tenpojoho5 = tenpojoho4.ReadFields()
            tenpojoho4.Dispose()
        Else
            MessageBox.Show("設定ファイルエラー", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Form1.prboo = tenpojoho5(0)
        Form1.prmise = tenpojoho5(1)
        Form1.pritel = tenpojoho5(2)

        ' A saved speed outside 100000 to 500000 is replaced by 100000 rather than clamped, so
        ' both 50000 and 600000 become 100000.
        netspeed = My.Settings.netspeed1

        If netspeed < 100000 Or netspeed > 500000 Then
            netspeed = 100000
        End If
        Dialog12.TrackBar1.Value = netspeed
        ' The ID, password and user name are taken from Dialog12's text boxes, so that form must
        ' already hold them when this dialog loads.
        tempoID = Dialog12.TextBox1.Text
        tempoPASS = Dialog12.TextBox2.Text
        usernameA = Dialog12.TUserName.Text

        Dialog12.CheckBox1.Checked = My.Settings.d12ch1
        RadioButton1.Checked = My.Settings.d11rd1
        RadioButton2.Checked = My.Settings.d11rd2
        RadioButton3.Checked = My.Settings.d11rd3


        tenpojoho4.Dispose()
        ' Sending is enabled only while Dialog12's check box is on. The same rule is applied again
        ' whenever Dialog12 is closed from this dialog.
        If Dialog12.CheckBox1.Checked = False Then
            CheckBox1.Enabled = False
            Label1.Enabled = False
            Button1.Enabled = False
        Else
            CheckBox1.Enabled = True
            Label1.Enabled = True
            Button1.Enabled = True
        End If

        ' orderlog1 is cleared here and set by Reflesh1, so the list is built only when order.log
        ' had content.
        orderlog1 = False
        Reflesh1()
        If orderlog1 Then
            Reflesh3()
        End If

        ToolStripStatusLabel1.Text = ""
        Label2.Text = "保存場所⇒" & d9t5
        Me.BringToFront()

        ' The dialog starts in the full view, which the filter buttons rely on when they choose
        ' between Reflesh2 and kakikae.
        bmode = 0

        If usernameA = "" Then
            Label5.Text = "ＩＤ：" & tempoID
        Else
            Label5.Text = "ユーザー：" & usernameA & " ＩＤ：" & tempoID
        End If


        '自動表示位置を中央に
        Dim r As System.Drawing.Rectangle = Screen1.WorkingArea
        ' Centres the form in Screen1's working area using integer division. Example: a width of
        ' 1920 and a form width of 800 put the left edge at Left + 560.
        Me.StartPosition = FormStartPosition.Manual
        '位置を決定
        Me.Location = New Point( _
            r.Left + (r.Width - Me.Width) \ 2, _
            r.Top + (r.Height - Me.Height) \ 2)
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Rebuilds the shared size tables for a mode; the mode is read with Val, so "1" and 1 behave
    ''' alike. It scans tank4 rows 0 to 300. Rows with a column-5 value and "true" in column mode+1
    ''' go to NsizeA, filled from index 1, with kkeik holding their column 11 from index 0. Rows
    ''' flagged "true" in columns 8 and 9 go to NsizeB and NsizeC.
    ''' </summary>
    Private Sub modechage(ByVal mode22 As Object)

        Dim modecount As Integer
        Dim modekazsu As Integer = 0
        sizeA = 0
        sizeB = 0
        sizeC = 0


        modekazsu = Val(mode22)

        modecount = 0

        'どのサイズが外注条件に当てはまるかサイズ配列作成
        For u As Integer = 0 To 300
            modecount = modecount + 1
            ' For mode 1, a row is taken when tank4(5, u) is non-empty and tank4(2, u) is "true".
            ' This is the same column Reflesh3 uses to mark mode-1 sizes as outsourced.
            If tank4(5, u) <> "" And tank4(modekazsu + 1, u) <> "" Then
                If tank4(modekazsu + 1, u).ToLower = "true" Then
                    sizeA = sizeA + 1
                    ' The arrays grow only when they are too small and are never shrunk. Entries
                    ' past sizeA may still hold values from an earlier mode, so only indices 1 to
                    ' sizeA are meaningful.
                    If UBound(NsizeA, 2) < sizeA Then
                        ReDim Preserve NsizeA(7, sizeA)
                        ReDim Preserve kkeik(sizeA - 1) 'キー保存
                        ReDim Preserve NsizeAF(sizeA)
                        ReDim Preserve NsizeAFN(sizeA)
                    End If
                    NsizeA(0, sizeA) = tank4(5, u)
                    NsizeA(1, sizeA) = tank4(6, u)
                    NsizeA(2, sizeA) = tank4(8, u)
                    NsizeA(3, sizeA) = tank4(9, u)
                    NsizeA(4, sizeA) = tank4(10, u)
                    NsizeA(5, sizeA) = tank4(2, u)
                    NsizeA(6, sizeA) = tank4(0, u)
                    NsizeA(7, sizeA) = tank4(7, u)
                    kkeik(sizeA - 1) = Val(tank4(11, u)) 'キー保存

                End If
            End If
            If tank4(8, u) <> "" Then
                If tank4(8, u).ToLower = "true" Then
                    sizeB = sizeB + 1
                    If UBound(NsizeB, 2) < sizeB Then
                        ReDim Preserve NsizeB(2, sizeB)
                    End If
                    NsizeB(0, sizeB) = tank4(2, u)
                    NsizeB(1, sizeB) = tank4(3, u)
                End If

            End If
            If tank4(9, u) <> "" Then
                If tank4(9, u).ToLower = "true" Then
                    sizeC = sizeC + 1
                    If UBound(NsizeC, 2) < sizeC Then
                        ReDim Preserve NsizeC(2, sizeC)
                    End If
                    NsizeC(0, sizeC) = tank4(2, u)
                    NsizeC(1, sizeC) = tank4(3, u)
                End If
            End If
        Next u
        'あり得るサイズのみの縦横配列作成
        ReDim tateyoko(1, sizeA - 1)
        ' tateyoko is a 0-based copy of NsizeA columns 3 and 4, which are tank4 columns 9 and 10.
        ' With sizeA at 0 it is empty and both loops do nothing.
        For u As Integer = 1 To sizeA
            For u3 As Integer = 0 To 1
                tateyoko(u3, u - 1) = NsizeA(3 + u3, u)
                modecount = modecount + 1
            Next u3
        Next u
        '比率を求める
        ReDim racio(sizeA - 1)
        ' racio is column 10 divided by column 9 of the same size row; for example, 127 and 89
        ' give about 1.43.
        For u As Integer = 0 To sizeA - 1
            racio(u) = tateyoko(1, u) / tateyoko(0, u)
        Next u
        ' Only mode 1 can switch on CheckBox1, which routes images through the rotation step.
        ' During an automatic send it mirrors Dialog9's setting; otherwise Form21 is shown and its
        ' choice is used.
        If modekazsu = 1 Then
            If gaichu Then
                CheckBox1.Checked = Dialog9.CheckBox13.Checked
            Else
                CheckBox1.Checked = True
                Form21.ShowDialog()
                CheckBox1.Checked = Form21.CheckBox1.Checked
            End If
        Else
            CheckBox1.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Manual send. Clearing gaichu makes modechage ask through Form21, and makes the end of the
    ''' run show a message instead of closing the dialog.
    ''' </summary>
    Private Sub Button1_Click2(sender As Object, e As EventArgs) Handles Button1.Click
        gaichu = False
        Button1_Click3()
    End Sub
    ''' <summary>
    ''' Sends every checked outsourced row whose mode is not 3, from the bottom of the list up. For
    ''' each row it gets or reuses an order number and stages the DCIM images in tensou. It then
    ''' uploads the START marker, the images, the side files, the order CSV and the END2 markers,
    ''' confirms the names against the server listing, records the order in orderkanri.csv, prints
    ''' if configured and marks the row sent. Every failure jumps to lastttt2.
    ''' </summary>
    Private Sub Button1_Click3()
        Dim rowall As Integer
        Dim rowcount As Integer
        rowall = ListView1.Items.Count
        rowcount = ListView1.CheckedItems.Count

        Dim d4t As String
        Dim d5t As String
        Dim d6t As String
        Dim d7t As String
        Dim d8t As String
        Dim d9t As String
        Dim d10t As Integer
        Dim d11t As String
        Dim log22 As String
        Dim Logparser As FileIO.TextFieldParser
        Dim Logfields() As String
        Dim prtelCount As Integer = 0

        Dim prtelCount2 As Integer = 0

        Dim prtelCount3 As Integer = 0
        Dim kakuniinnothishi As Integer = 0
        Dim para1222 As Integer
        Dim modeall As String = ""
        Dim strpasuone As String
        Dim gazoupasu As String
        Dim orderno1 As Integer
        Dim uusoic1 As Integer
        Dim order5 As String
        Dim order6 As String

        ' Nothing is sent from an empty list.
        If rowall = 0 Then Exit Sub

        Dim offfff As String
        Dim offready As String = "c:\flinkneo\on.ini"
        offfff = "off"
        Dim logkonkan1 As String = ""
        Dim log5 As String = ""
        Dim logall5 As Boolean = Dialog9.CheckBox15.Checked

        ' The shop settings are read again so Form1 holds current values before the send.
        If IO.File.Exists("c:\flinkneo\tenpojoho.ini") Then
            Dim fline3 As Boolean
            Dim tenpojoho4 As Microsoft.VisualBasic.FileIO.TextFieldParser
            Dim tenpojoho5() As String

            tenpojoho4 = New Microsoft.VisualBasic.FileIO.TextFieldParser("c:\flinkneo\tenpojoho.ini", System.Text.Encoding.GetEncoding("Shift_JIS"))
            tenpojoho4.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
            tenpojoho4.SetDelimiters(",")
            tenpojoho5 = tenpojoho4.ReadFields()
            tenpojoho4.Dispose()
            Form1.prboo = tenpojoho5(0)
            Form1.prmise = tenpojoho5(1)
            Form1.pritel = tenpojoho5(2)
            tenpojoho4.Dispose()

        Else
            MessageBox.Show("設定ファイルエラー")
            Dialog9.ShowDialog()
        End If

        ' Half-width and full-width spaces are both stripped before the emptiness check, so an ID
        ' made only of spaces counts as missing.
        d4t = tempoID.Replace(" ", "")
        d4t = d4t.Replace("　", "")
        d5t = tempoPASS.Replace(" ", "")
        d5t = d5t.Replace("　", "")

        ' The run stops unless the ID, password and all four server strings are set, and Dialog12
        ' is opened to correct them.
        If d4t = "" Or d5t = "" Or serverftp = "" Or serverftp2 = "" Or serverftp3 = "" Or serverftp4 = "" Then
            MessageBox.Show("接続設定ファイルエラー", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Dialog12.ShowDialog()
            Exit Sub
        End If

        d6t = "orderlog_" & tempoID & "on.ini"
        prtelCount = 0
        ' watashi000 is shared with the transfer calls. The code sets it before each call and
        ' treats a value of 1 afterwards as a failed transfer.
        watashi000 = -1

        '終了チェック
        dalnovelUPDOWN.DOWNCOMMAND(10, "456", serverftp & "logs/" & d6t, offready, "", "", False, netspeed, True)
        ' Server-closed check: the local on.ini is read after the call, and a first line of "on"
        ' aborts the whole run. Without that file, offfff keeps its default of "off".
        If File.Exists(offready) Then
            Dim offreader As New IO.StreamReader(offready, System.Text.Encoding.GetEncoding("Shift_JIS"))
            offfff = offreader.ReadLine
            offreader.Close()
        End If
        If offfff = "on" Then
            Form7.Close()
            MessageBox.Show("現在サーバーは一時閉鎖中です。", "サーバー閉鎖中", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            GoTo lastttt2
        End If
        ToolStripProgressBar1.Value = 0
        ToolStripProgressBar2.Value = 0
        prtelCount = 0
        log22 = tempoID & "," & Form1.prmise & "," & mode1.ToString
        Form3.RichTextBox14.Text = ""
        Dim count0102 As Integer = 0
        Dim modekakunin1 As String = ""
        Dim modekakunin2 As String = ""
        Dim modekakunin3 As String = ""
        Dim pimasel As String = "http://www.photolab.example/dalnovel2/deletelistout2.cgi"
        Dim mESU = New Specialized.NameValueCollection()
        Dim ResD As String
        Dim nnnaaasyuuu As Integer = 0
        Dim nnnooo1 As Integer = 0
        Dim ok11 As Boolean = True
        ' Walks the list bottom-up, so in the full view older orders are handled before newer
        ' ones.
        For u As Integer = rowall - 1 To 0 Step -1
            log5 = ""
            If ListView1.Items(u).Checked Then
                ' The second bar counts checked rows. With three checked rows it shows
                ' CInt(1/3*100) = 33, then 67, then 100; unchecked rows do not advance count0102.
                d10t = CInt((count0102 + 1) / rowcount * 100)

                If d10t > 100 Then
                    d10t = 100
                End If
                ToolStripProgressBar2.Value = d10t
                count0102 = count0102 + 1

            End If
            ' Mode-3 rows are skipped, as are unchecked rows and rows without the outsourced
            ' marker.
            If ListView1.Items(u).SubItems(7).Text <> 3 Then
                If ListView1.Items(u).Checked And ListView1.Items(u).SubItems(5).Text = "外注" Then

                    modekakunin1 = ListView1.Items(u).SubItems(7).Text
                    ' The size tables are rebuilt only when the mode differs from the previous row
                    ' handled, which also limits Form21 prompts to one per mode change.
                    If modekakunin1 <> modekakunin2 Then
                        modechage(modekakunin1)
                    End If
                    modekakunin2 = modekakunin1

                    If d9t5 = "" Then
                        d9t5 = "C:\FLINK_DATA"
                    End If
                    ' From here d4t holds the order's local folder, the data folder plus sub-item
                    ' 6. Its tensou subfolder collects the files to upload.
                    d4t = d9t5 & "\" & ListView1.Items(u).SubItems(6).Text
                    If Not IO.Directory.Exists(d4t & "\tensou") Then
                        IO.Directory.CreateDirectory(d4t & "\tensou")
                    End If
                    log22 = "STRAT" & vbCrLf
                    ListView1.Items(u).SubItems(3).Text = "送信"

                    System.Windows.Forms.Application.DoEvents()

                    d7t = ListView1.Items(u).SubItems(4).Text
                    ' The size code is the first three characters of sub-item 2. Its tank4 columns
                    ' 5 and 6, joined by "_", form modeall, which goes into every uploaded image
                    ' name.
                    nnnaaasyuuu = Val(Mid(ListView1.Items(u).SubItems(2).Text, 1, 3))
                    modeall = tank4(5, nnnaaasyuuu) & "_" & tank4(6, nnnaaasyuuu)
                    kakuniinnothishi = 0

                    ' A missing DCIM folder marks only this row as an error, and the loop
                    ' continues with the next row.
                    If Not IO.Directory.Exists(d4t & "\DCIM") Then
                        MessageBox.Show(ListView1.Items(u).SubItems(1).Text & "　は存在しません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ListView1.Items(u).SubItems(3).Text = "エラー"

                    Else
                        ' A new number is drawn when the row has none, or shows "未確定" with a date
                        ' different from the last sent row's. A row sharing the date of the row
                        ' just sent takes the Else branch: Val("未確定") is 0, so orderno1 keeps the
                        ' previous value and both rows get the same number.
                        If ListView1.Items(u).SubItems(0).Text = "" Or (ListView1.Items(u).SubItems(0).Text = "未確定" And modekakunin3 <> ListView1.Items(u).SubItems(4).Text) Then

                            orderno1 = -1
                            prtelCount = 0
                            watashi000 = 0

                            dalnovelUPDOWN.DOWNCOMMAND(51, "544", serverftp & "customer/orderno1.csv", "c:\flinkneo\orderno1.csv", "", "", False, netspeed, True)

                            If watashi000 = 1 Then
                                Form7.Close()
                                MessageBox.Show("インターネット回線接続エラーが起こりました転送作業を中断します。もう一度送信してください。" & vbCrLf & "再度エラーとなる場合はフジカラーへお問い合わせください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                ListView1.Items(u).SubItems(3).Text = "エラー"
                                ListView1.Items(u).BackColor = Color.Red
                                GoTo lastttt2
                            Else
                                Dim spsp2 As IO.StreamReader
                                spsp2 = New IO.StreamReader("c:\flinkneo\orderno1.csv", System.Text.Encoding.GetEncoding("Shift_JIS"))

                                orderno1 = Val(spsp2.ReadLine)
                                spsp2.Close()
                                ' The next number is the stored value plus one. An empty or
                                ' non-numeric first line gives 0 + 1 = 1, a negative value gives
                                ' less than 1 and aborts, and 9999 + 1 wraps to 1.
                                orderno1 = orderno1 + 1

                                If orderno1 < 1 Then
                                    MessageBox.Show("インターネット回線接続エラーが起こりました転送作業を中断します。もう一度送信してください。" & vbCrLf & "再度エラーとなる場合はフジカラーへお問い合わせください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    ListView1.Items(u).SubItems(3).Text = "エラー"
                                    ListView1.Items(u).BackColor = Color.Red
                                    GoTo lastttt2
                                End If


                                If orderno1 > 9999 Then
                                    orderno1 = 1
                                End If
                                Dim spsp4 As IO.StreamWriter
                                Try
                                    spsp4 = New IO.StreamWriter("c:\flinkneo\orderno1.csv", False, System.Text.Encoding.GetEncoding("Shift_JIS"))
                                    spsp4.Write(orderno1.ToString)
                                    spsp4.Close()
                                Catch ex As Exception
                                    MessageBox.Show("数値書き込みでエラーが起こりました転送作業を中断します。もう一度送信してください。" & vbCrLf & "再度エラーとなる場合はフジカラーへお問い合わせください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    ListView1.Items(u).SubItems(3).Text = "エラー"
                                    ListView1.Items(u).BackColor = Color.Red
                                    GoTo lastttt2
                                End Try

                                prtelCount = 0
                                watashi000 = 0


                                ' The incremented counter is uploaded before any order files, so
                                ' the number stays used even if a later step fails.
                                dalnovelUPDOWN.UPCOMMAND(51, "574", "c:\flinkneo\orderno1.csv", serverftp2 & "customer/orderno1.csv", serverftp3, serverftp4, False, netspeed, True)

                                If watashi000 = 1 Then
                                    Form7.Close()
                                    MessageBox.Show("インターネット回線接続エラーが起こりました転送作業を中断します。もう一度送信してください。" & vbCrLf & "再度エラーとなる場合はフジカラーへお問い合わせください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    ListView1.Items(u).SubItems(3).Text = "エラー"
                                    ListView1.Items(u).BackColor = Color.Red
                                    GoTo lastttt2
                                End If

                            End If
                            ListView1.Items(u).SubItems(0).Text = orderno1.ToString("0000")
                        Else
                            ' A row that already has a number keeps it. "未確定" gives 0 here, so the
                            ' number of the previous row is reused.
                            If Val(ListView1.Items(u).SubItems(0).Text) > 0 Then
                                orderno1 = Val(ListView1.Items(u).SubItems(0).Text)
                            End If

                            ListView1.Items(u).SubItems(0).Text = orderno1.ToString("0000")
                        End If
                        '新着注文記録
                        watashi000 = -1
                        ' Appends "number,ID" after a line break to noshutokulog.csv and uploads
                        ' it again. If the fetch fails, this step is skipped without stopping the
                        ' send.
                        dalnovelUPDOWN.DOWNCOMMAND(21, "609", serverftp & "customer/noshutokulog.csv", "c:\flinkneo\noshutokulog.csv", "", "", False, netspeed, True)

                        If watashi000 <> 1 Then
                            Dim spsp5 As IO.StreamWriter
                            spsp5 = New IO.StreamWriter("c:\flinkneo\noshutokulog.csv", True, System.Text.Encoding.GetEncoding("Shift_JIS"))
                            spsp5.WriteLine(vbCrLf & orderno1.ToString & "," & tempoID)
                            spsp5.Close()
                            watashi000 = -1
                            dalnovelUPDOWN.UPCOMMAND(21, "630", "c:\flinkneo\noshutokulog.csv", serverftp2 & "customer/noshutokulog.csv", serverftp3, serverftp4, False, netspeed, True)
                        End If

                        Dim itm As String
                        'リストの全てのファイルに対して処理を行う
                        For Each itm In System.IO.Directory.GetFiles( _
                            d4t & "\DCIM", "*.*", System.IO.SearchOption.TopDirectoryOnly)
                            ' The count of top-level DCIM files is the denominator for the first
                            ' progress bar in both the copy and upload phases.
                            kakuniinnothishi = kakuniinnothishi + 1
                        Next itm

                        para1222 = 0
                        Dim itm2 As String

                        For Each itm2 In System.IO.Directory.GetFiles(d4t & "\DCIM", "*.*", System.IO.SearchOption.TopDirectoryOnly)

                            d11t = itm2
                            prtelCount2 = prtelCount2 + 1
                            System.Windows.Forms.Application.DoEvents()
                            ' ToolStripStatusLabel2 sets DialogResult to Cancel. The DoEvents
                            ' calls let that click be handled, so the loop can notice it and jump
                            ' to cleanup.
                            If DialogResult = Windows.Forms.DialogResult.Cancel Then
                                GoTo lastttt2
                            End If
                            IO.File.SetAttributes(d11t, IO.FileAttributes.Normal)

                            Dim fileInfo11 As New IO.FileInfo(d11t)
                            Dim testex As String = fileInfo11.Extension.ToLower
                            ' When the folder name ends in "cd", each file goes to tensou with
                            ' "cd" appended to its name and is copied unchanged. Otherwise only
                            ' .jpg, .jpeg, .bmp, .tif, .psd and .raw files are staged.
                            If Mid(d4t, d4t.Length - 1, 2).ToLower <> "cd" Then
                                d8t = d4t & "\tensou\" & fileInfo11.Name
                            Else
                                d8t = d4t & "\tensou\" & fileInfo11.Name & "cd"
                            End If
                            ToolStripStatusLabel1.Text = fileInfo11.Name & "準備中"
                            strpasuone = d11t
                            gazoupasu = d8t
                            If (testex = ".jpg" Or testex = ".jpeg" Or testex = ".bmp" Or testex = ".tif" Or testex = ".psd" Or testex = ".raw") And Mid(d8t, d8t.Length - 1).ToLower <> "cd" Then
                                para1222 = para1222 + 1
                                ' A staged file is rebuilt only when it is missing or smaller than
                                ' the source, so a repeated send does not copy files that are
                                ' already complete again.
                                If Not IO.File.Exists(d8t) Then

                                    ' With CheckBox1 on, JPEG, BMP and TIF files go through
                                    ' Example_RotateJPEG.main10 with the row index and modeall.
                                    ' PSD and RAW files are copied unchanged in either case.
                                    If CheckBox1.Checked And testex <> ".psd" And testex <> ".raw" Then

                                        '回転用
                                        Example_RotateJPEG.main10(u, strpasuone, gazoupasu, modeall)

                                    Else

                                        System.IO.File.Copy(itm2, d8t, True)

                                    End If

                                Else
                                    Dim fileInfo321 As New IO.FileInfo(d8t)

                                    If fileInfo321.Length < fileInfo11.Length Then
                                        If CheckBox1.Checked And testex <> ".psd" And testex <> ".raw" Then
                                            '回転用
                                            Example_RotateJPEG.main10(u, strpasuone, gazoupasu, modeall)
                                        Else
                                            System.IO.File.Copy(itm2, d8t, True)

                                        End If

                                    End If

                                End If
                            ElseIf Mid(d8t, d8t.Length - 1) = "cd" Then

                                System.IO.File.Copy(itm2, d8t, True)
                            End If
                            d10t = CInt(prtelCount2 / kakuniinnothishi * 100)

                            If d10t > 100 Then
                                d10t = 100
                            End If
                            ToolStripProgressBar1.Value = d10t

                            System.Windows.Forms.Application.DoEvents()
                            If DialogResult = Windows.Forms.DialogResult.Cancel Then
                                GoTo lastttt2
                            End If

                        Next itm2
                        prtelCount3 = 0
                        ToolStripProgressBar1.Value = 100

                        ' The row shows "送信中" while uploading; if the run stops now, the next
                        ' Reflesh3 turns it back into "未送信".
                        ListView1.Items(u).SubItems(3).Text = "送信中"
                        ListView1.Items(u).ForeColor = Color.Red
                        System.Windows.Forms.Application.DoEvents()

                        Dim datetimeA As DateTime
                        ' d5t becomes the order date (sub-item 4) as yyyy_MM_dd_HH_mm_ss, the
                        ' prefix of every remote name for this order. order6 is "apln" plus the
                        ' same date as yyyyMMddHHmmss and names the folder holding the side files.
                        datetimeA = CDate(d7t)
                        d5t = datetimeA.ToString("yyyy_MM_dd_HH_mm_ss")
                        order6 = "apln" & datetimeA.ToString("yyyyMMddHHmmss")


                        watashi000 = 0
                        ' The remote folder is serverftp2 followed by the ID and password joined
                        ' together. START.TXT is the first file of the order to be uploaded.
                        dalnovelUPDOWN.UPCOMMAND(51, "718", "C:\flinkneo\START.TXT", serverftp2 & tempoID & tempoPASS & "/" & d5t & "_START.TXT", serverftp3, serverftp4, False, netspeed, True)
                        If watashi000 = 1 Then

                            Form7.Close()
                            MessageBox.Show("インターネット回線接続エラーが起こりました転送作業を中断します。もう一度送信してください。" & vbCrLf & "再度エラーとなる場合はフジカラーへお問い合わせください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            ListView1.Items(u).SubItems(3).Text = "エラー"
                            ListView1.Items(u).BackColor = Color.Red
                            GoTo lastttt2

                        End If
                        ' log5 collects the remote name of every file of this order, one per line,
                        ' including the END2 name uploaded last. It is later saved as order3.log
                        ' and checked against the server listing.
                        d6t = d5t & "_START.TXT"
                        logkonkan1 = d6t
                        log5 = log5 & vbCrLf & logkonkan1
                        d6t = d5t & "_END2.TXT"
                        logkonkan1 = d6t
                        log5 = log5 & vbCrLf & logkonkan1

                        For Each itm3 As String In System.IO.Directory.GetFiles( _
                            d4t & "\tensou", "*.*", System.IO.SearchOption.TopDirectoryOnly)
                            prtelCount3 = prtelCount3 + 1

                            Dim fileInfo8 As New IO.FileInfo(itm3)

                            d8t = fileInfo8.Name

                            ToolStripStatusLabel1.Text = d8t & "送信中"

                            ' Each staged file is uploaded as <stamp>_<modeall>_<name>, and the
                            ' first bar now counts uploads against the DCIM file count, capped at
                            ' 100.
                            d6t = d5t & "_" & modeall & "_" & d8t
                            logkonkan1 = d6t
                            log5 = log5 & vbCrLf & logkonkan1

                            watashi000 = 0
                            dalnovelUPDOWN.UPCOMMAND(51, "757", itm3, serverftp2 & tempoID & tempoPASS & "/" & d6t, serverftp3, serverftp4, False, netspeed, True)
                            If watashi000 = 1 Then
                                Form7.Close()
                                MessageBox.Show("インターネット回線接続エラーが起こりました転送作業を中断します。もう一度送信してください。" & vbCrLf & "再度エラーとなる場合はフジカラーへお問い合わせください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                ListView1.Items(u).SubItems(3).Text = "エラー"
                                ListView1.Items(u).BackColor = Color.Red
                                GoTo lastttt2

                            Else
                                d10t = CInt(prtelCount3 / kakuniinnothishi * 100)

                                If d10t > 100 Then
                                    d10t = 100
                                End If
                                ToolStripProgressBar1.Value = d10t
                                System.Windows.Forms.Application.DoEvents()
                                If DialogResult = Windows.Forms.DialogResult.Cancel Then
                                    GoTo lastttt2
                                End If
                            End If

                        Next itm3
                        ' Side files are uploaded only if present: AUTPRINT.MRK from MISC, then
                        ' Condition.TXT and Convert.txt from frontiause\<order6>.
                        d8t = d4t & "\MISC\AUTPRINT.MRK"

                        If System.IO.File.Exists(d8t) Then
                            d6t = d5t & "_" & modeall & "_AUTPRINT.MRK"
                            logkonkan1 = d6t
                            log5 = log5 & vbCrLf & logkonkan1

                            watashi000 = 0
                            dalnovelUPDOWN.UPCOMMAND(51, "794", d8t, serverftp2 & tempoID & tempoPASS & "/" & d6t, serverftp3, serverftp4, False, netspeed, True)

                            If watashi000 = 1 Then
                                Form7.Close()
                                MessageBox.Show("インターネット回線接続エラーが起こりました転送作業を中断します。もう一度送信してください。" & vbCrLf & "再度エラーとなる場合はフジカラーへお問い合わせください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                ListView1.Items(u).SubItems(3).Text = "エラー"
                                ListView1.Items(u).BackColor = Color.Red
                                GoTo lastttt2
                            End If
                        End If
                        d8t = d4t & "\frontiause\" & order6 & "\Condition.TXT"
                        If System.IO.File.Exists(d8t) Then
                            d6t = d5t & "_" & modeall & "_Condition.TXT"
                            logkonkan1 = d6t
                            log5 = log5 & vbCrLf & logkonkan1
                            watashi000 = 0

                            dalnovelUPDOWN.UPCOMMAND(51, "826", d8t, serverftp2 & tempoID & tempoPASS & "/" & d6t, serverftp3, serverftp4, False, netspeed, True)

                            If watashi000 = 1 Then
                                Form7.Close()
                                MessageBox.Show("インターネット回線接続エラーが起こりました転送作業を中断します。もう一度送信してください。" & vbCrLf & "再度エラーとなる場合はフジカラーへお問い合わせください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                ListView1.Items(u).SubItems(3).Text = "エラー"
                                ListView1.Items(u).BackColor = Color.Red
                                GoTo lastttt2
                            End If
                        End If

                        d8t = d4t & "\frontiause\" & order6 & "\Convert.txt"
                        If System.IO.File.Exists(d8t) Then
                            d6t = d5t & "_" & modeall & "_Convert.txt"
                            logkonkan1 = d6t
                            log5 = log5 & vbCrLf & logkonkan1
                            watashi000 = 0

                            dalnovelUPDOWN.UPCOMMAND(51, "856", d8t, serverftp2 & tempoID & tempoPASS & "/" & d6t, serverftp3, serverftp4, False, netspeed, True)

                            If watashi000 = 1 Then
                                Form7.Close()
                                MessageBox.Show("インターネット回線接続エラーが起こりました転送作業を中断します。もう一度送信してください。" & vbCrLf & "再度エラーとなる場合はフジカラーへお問い合わせください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                                ListView1.Items(u).SubItems(3).Text = "エラー"
                                ListView1.Items(u).BackColor = Color.Red
                                GoTo lastttt2
                            End If
                        End If

                        If d9t5 = "" Then
                            d9t5 = "C:\FLINK_DATA"
                        End If
                        ' In order2.log, "未確定" is replaced by the plain order number (12, not
                        ' 0012). The file is saved back and uploaded as <stamp>_<sub-item 1>.csv.
                        d8t = d9t5 & "\log\" & d5t & "_" & ListView1.Items(u).SubItems(1).Text & "_order2.log"
                        d6t = d5t & "_" & ListView1.Items(u).SubItems(1).Text & ".csv"

                        Dim textParser33 As New IO.StreamReader(d8t, System.Text.Encoding.GetEncoding("Shift_JIS"))

                        log22 = textParser33.ReadToEnd
                        textParser33.Close()

                        log22 = log22.Replace("未確定", orderno1.ToString)

                        Dim sp11 As New IO.StreamWriter(d8t, False, System.Text.Encoding.GetEncoding("Shift_JIS"))

                        sp11.Write(log22)
                        sp11.Close()

                        watashi000 = 0
                        dalnovelUPDOWN.UPCOMMAND(51, "899", d8t, serverftp2 & tempoID & tempoPASS & "/" & d6t, serverftp3, serverftp4, False, netspeed, True)

                        If watashi000 = 1 Then
                            Form7.Close()
                            MessageBox.Show("インターネット回線接続エラーが起こりました転送作業を中断します。もう一度送信してください。" & vbCrLf & "再度エラーとなる場合はフジカラーへお問い合わせください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                            ListView1.Items(u).SubItems(3).Text = "エラー"
                            ListView1.Items(u).BackColor = Color.Red
                            GoTo lastttt2
                        End If

                        If d9t5 = "" Then
                            d9t5 = "C:\FLINK_DATA"
                        End If

                        d8t = d9t5 & "\orderkanri.csv"
                        d6t = "orderlog_" & tempoID & ".csv"

                        ' orderkanri.csv is downloaded only for the first order of the run, after
                        ' which ok11 is False. Later orders append to the same local copy, which
                        ' is uploaded once after the loop.
                        If ok11 Then
                            watashi000 = 0
                            dalnovelUPDOWN.DOWNCOMMAND(51, "925", serverftp & "logs/" & d6t, d8t, "", "", False, netspeed, True)
                            If watashi000 = 1 Then
                                Form7.Close()
                                MessageBox.Show("インターネット回線接続エラーが起こりました転送作業を中断します。もう一度送信してください。" & vbCrLf & "再度エラーとなる場合はフジカラーへお問い合わせください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                ListView1.Items(u).SubItems(3).Text = "エラー"
                                ListView1.Items(u).BackColor = Color.Red
                                GoTo lastttt2
                            Else
                                ok11 = False
                            End If
                        End If

                        Dim ordre8 As String
                        If ListView1.Items(u).SubItems(2).Text <> "" Then
                            ordre8 = Mid(ListView1.Items(u).SubItems(2).Text, 5)
                        Else
                            ordre8 = ListView1.Items(u).SubItems(2).Text
                        End If

                        Dim spsp7 As IO.StreamWriter
                        spsp7 = New IO.StreamWriter(d8t, True, System.Text.Encoding.GetEncoding("Shift_JIS"))
                        ' Line format: "未処理", the four-digit number, <stamp>_<sub-item 1>, the
                        ' mode, sub-item 9, sub-item 2 and the current time.
                        spsp7.WriteLine(vbCrLf & "未処理," & orderno1.ToString("0000") & "," & d5t & "_" & ListView1.Items(u).SubItems(1).Text & "," & ListView1.Items(u).SubItems(7).Text & "," & ListView1.Items(u).SubItems(9).Text & "," & ListView1.Items(u).SubItems(2).Text & "," & Now.ToString("yyyy/MM/dd HH:mm"))
                        spsp7.Close()

                        If d9t5 = "" Then
                            d9t5 = "C:\FLINK_DATA"
                        End If

                        ' The order's text log is found by the first 19 characters of sub-item 6,
                        ' and there "未確定" becomes the four-digit number. The remote name
                        ' <stamp>.txt is added to log5 and receives the local END2.TXT in the
                        ' upload below.
                        d9t = d9t5 & "\log\" & Mid(ListView1.Items(u).SubItems(6).Text, 1, 19) & "_" & ListView1.Items(u).SubItems(1).Text & ".txt"
                        d6t = d5t & ".txt"
                        logkonkan1 = d6t
                        log5 = log5 & vbCrLf & logkonkan1
                        Dim textParser3355 As New IO.StreamReader(d9t, System.Text.Encoding.GetEncoding("Shift_JIS"))

                        log22 = textParser3355.ReadToEnd
                        textParser3355.Close()

                        log22 = log22.Replace("未確定", orderno1.ToString("0000"))

                        Dim sp131 As New IO.StreamWriter(d9t, False, System.Text.Encoding.GetEncoding("Shift_JIS"))

                        sp131.Write(log22)
                        sp131.Close()
                        d8t = "c:\flinkneo\END2.TXT"

                        watashi000 = 0
                        dalnovelUPDOWN.UPCOMMAND(51, "1000", d8t, serverftp2 & tempoID & tempoPASS & "/" & d6t, serverftp3, serverftp4, False, netspeed, True)
                        If watashi000 = 1 Then
                            Form7.Close()
                            MessageBox.Show("インターネット回線接続エラーが起こりました転送作業を中断します。もう一度送信してください。" & vbCrLf & "再度エラーとなる場合はフジカラーへお問い合わせください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            ListView1.Items(u).SubItems(3).Text = "エラー"
                            ListView1.Items(u).BackColor = Color.Red
                            GoTo lastttt2

                        End If


                        watashi000 = 0
                        ' END2.TXT under <stamp>_END2.TXT is the last upload of the order.
                        dalnovelUPDOWN.UPCOMMAND(51, "1024", "C:\flinkneo\END2.TXT", serverftp2 & tempoID & tempoPASS & "/" & datetimeA.ToString("yyyy_MM_dd_HH_mm_ss") & "_END2.TXT", serverftp3, serverftp4, False, netspeed, True)

                        If watashi000 = 1 Then
                            Form7.Close()
                            MessageBox.Show("インターネット回線接続エラーが起こりました転送作業を中断します。もう一度送信してください。" & vbCrLf & "再度エラーとなる場合はフジカラーへお問い合わせください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            ListView1.Items(u).SubItems(3).Text = "エラー"
                            ListView1.Items(u).BackColor = Color.Red
                            GoTo lastttt2
                        End If
                        If d9t5 = "" Then
                            d9t5 = "C:\FLINK_DATA"
                        End If
                        ' order3.log receives log5, the names that were sent, and order4.log
                        ' receives the server listing.
                        d8t = d9t5 & "\log\" & d5t & "_" & ListView1.Items(u).SubItems(1).Text & "_order3.log"
                        d7t = d9t5 & "\log\" & d5t & "_" & ListView1.Items(u).SubItems(1).Text & "_order4.log"
                        Dim sp1 As New IO.StreamWriter(d8t, False, System.Text.Encoding.GetEncoding("Shift_JIS"))

                        sp1.Write(log5)

                        sp1.Close()
                        'orderlog書き込み
                        Dim d800t As String = tempoID & tempoPASS
                        ' Posts pdir1 (ID plus password) and pdir2 (ID), making up to five
                        ' attempts. Trace: after n failures cgitry is n, and the loop continues
                        ' only while n < 5. After the fifth failure it ends without an error, and
                        ' the listing check below decides.
                        Dim RestCls4 As System.Net.WebClient = New System.Net.WebClient()
                        mESU.Clear()
                        mESU.Add("pdir1", d800t)
                        mESU.Add("pdir2", tempoID)
                        Dim cgitry As Integer = 0
                        While True
                            Try
                                RestCls4.UploadValues(pimasel, mESU)
                            Catch ex As System.Exception
                                cgitry = cgitry + 1
                                If cgitry < 5 Then
                                    Continue While
                                End If
                            End Try
                            Exit While
                        End While
                        RestCls4.Dispose()

                        watashi000 = 0
                        ' A failed listing download jumps to cleanup without a message and leaves
                        ' the row marked "送信中".
                        dalnovelUPDOWN.DOWNCOMMAND(51, "1073", serverftp & tempoID & ".output.csv", d7t, "", "", False, netspeed, True)
                        If watashi000 = 1 Then
                            GoTo lastttt2
                        End If
                        Dim ta11(1, 0) As String
                        Logparser = New FileIO.TextFieldParser(d8t, System.Text.Encoding.GetEncoding("Shift_JIS"))
                        Logparser.TextFieldType = FileIO.FieldType.Delimited
                        Logparser.SetDelimiters(",")
                        Dim logonff2 As Integer = 0
                        Dim logfile2 As Integer = 0
                        Dim LogFields2() As String
                        ' For every record read from order3.log, its first field must appear as
                        ' the first field of some listing line. The listing is scanned twice, as
                        ' UTF-8 and as Shift_JIS, and a match in either scan counts.
                        While Not Logparser.EndOfData

                            logonff2 = 0
                            LogFields2 = Logparser.ReadFields()
                            Dim Logparser2 As FileIO.TextFieldParser
                            Dim Outfields2() As String
                            Logparser2 = New FileIO.TextFieldParser(d7t, System.Text.Encoding.UTF8)
                            Logparser2.TextFieldType = FileIO.FieldType.Delimited
                            Logparser2.SetDelimiters(",")
                            logonff2 = 0
                            While Not Logparser2.EndOfData

                                Outfields2 = Logparser2.ReadFields()
                                If LogFields2(0) = Outfields2(0) Then
                                    logonff2 = 1
                                End If
                                logfile2 = logfile2 + 1
                                ' Mod 99 keeps the bar moving within 0 to 98 however long the
                                ' listing is.
                                ToolStripProgressBar1.Value = logfile2 Mod 99
                            End While
                            Logparser2.Dispose()

                            Logparser2 = New FileIO.TextFieldParser(d7t, System.Text.Encoding.GetEncoding("Shift_JIS"))
                            Logparser2.TextFieldType = FileIO.FieldType.Delimited
                            Logparser2.SetDelimiters(",")
                            Dim logonff3 As Integer = 0
                            While Not Logparser2.EndOfData
                                Outfields2 = Logparser2.ReadFields()
                                If LogFields2(0) = Outfields2(0) Then
                                    logonff3 = 1
                                End If
                                logfile2 = logfile2 + 1
                                ToolStripProgressBar1.Value = logfile2 Mod 99
                            End While
                            Logparser2.Dispose()

                            ' One missing name fails the whole order: the row is marked as an
                            ' error, the outer parser is closed and control jumps to cleanup.
                            If logonff2 = 0 And logonff3 = 0 Then
                                MessageBox.Show("転送エラー。もう一度送信してください。" & vbCrLf & "再度エラーとなる場合はフジカラーへお問い合わせください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                ListView1.Items(u).SubItems(3).Text = "エラー"
                                ListView1.Items(u).BackColor = Color.Red
                                Logparser.Dispose()
                                GoTo lastttt2
                            End If

                        End While
                        Logparser.Dispose()
                        ToolStripProgressBar1.Value = 100

                        ' The order's text log is loaded into Form3, where both the preview and
                        ' PrintPage read it.
                        textParser3355 = New IO.StreamReader(d9t, System.Text.Encoding.GetEncoding("Shift_JIS"))

                        Form3.RichTextBox15.Text = textParser3355.ReadToEnd
                        textParser3355.Close()
                        Form28.F28Print = False
                        ' With Dialog9's preview option on, Form28 shows the file, and printing
                        ' happens only if it sets F28Print.
                        If Dialog9.CheckBox18.Checked = True Then
                            Form28.urlstr = d9t
                            Form28.ShowDialog()

                            If Form28.F28Print = True Then

                                ' Printing first sets the Windows default printer to the saved
                                ' printer name through the WScript.Network COM object. It then
                                ' prints A4 landscape with zero margins, and PrintPage reads
                                ' strprint.
                                Dim wshObj As Object = CreateObject("WScript.Network")
                                Dim wshType As Type = wshObj.GetType()

                                wshType.InvokeMember("SetDefaultPrinter",
                                    System.Reflection.BindingFlags.InvokeMethod,
                                    Nothing, wshObj, New Object() {My.Settings.pprintername})

                                PrintDocument1.DefaultPageSettings.PaperSize.RawKind = Drawing.Printing.PaperKind.A4
                                PrintDocument1.DefaultPageSettings.Landscape = True
                                PrintDocument1.DefaultPageSettings.Margins = New Drawing.Printing.Margins(0, 0, 0, 0)
                                strprint = Form3.RichTextBox15.Text
                                PrintDocument1.Print()
                            End If
                        Else

                            ' Without the preview, RadioButton2 turns the order sheet off.
                            ' Otherwise one sheet is printed per order: the date must differ from
                            ' the previous sent row and the number from the last printed one
                            ' (nnnooo1). RadioButton1 prints without asking; otherwise the user is
                            ' asked, and answering No clears logall5 so no further sheets are
                            ' offered in this run.
                            If RadioButton2.Checked = False Then
                                If modekakunin3 <> ListView1.Items(u).SubItems(4).Text And Form28.F28Print = False And nnnooo1 <> orderno1 Then
                                    nnnooo1 = orderno1
                                    If Dialog9.CheckBox15.Checked And logall5 Then
                                        If RadioButton1.Checked Then

                                            Dim wshObj As Object = CreateObject("WScript.Network")
                                            Dim wshType As Type = wshObj.GetType()

                                            wshType.InvokeMember("SetDefaultPrinter",
                System.Reflection.BindingFlags.InvokeMethod,
                Nothing, wshObj, New Object() {My.Settings.pprintername})

                                            PrintDocument1.DefaultPageSettings.PaperSize.RawKind = Drawing.Printing.PaperKind.A4
                                            PrintDocument1.DefaultPageSettings.Landscape = True
                                            PrintDocument1.DefaultPageSettings.Margins = New Drawing.Printing.Margins(0, 0, 0, 0)
                                            strprint = Form3.RichTextBox15.Text
                                            PrintDocument1.Print()
                                        Else
                                            Dim result8 As DialogResult = MessageBox.Show("発注書を印刷しますか？", "発注書印刷", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                                            If result8 = Windows.Forms.DialogResult.Yes Then
                                                Dim wshObj As Object = CreateObject("WScript.Network")
                                                Dim wshType As Type = wshObj.GetType()

                                                wshType.InvokeMember("SetDefaultPrinter",
        System.Reflection.BindingFlags.InvokeMethod,
        Nothing, wshObj, New Object() {My.Settings.pprintername})

                                                PrintDocument1.DefaultPageSettings.PaperSize.RawKind = Drawing.Printing.PaperKind.A4
                                                PrintDocument1.DefaultPageSettings.Landscape = True
                                                PrintDocument1.DefaultPageSettings.Margins = New Drawing.Printing.Margins(0, 0, 0, 0)
                                                strprint = Form3.RichTextBox15.Text
                                                PrintDocument1.Print()

                                            Else
                                                logall5 = False
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                        ' On success cells1 is updated through the index in sub-item 11, so the
                        ' new status and unpadded number survive the final RefleshList.
                        wwwww = False
                        ListView1.Items(u).Checked = False
                        ListView1.Items(u).SubItems(3).Text = "送信済"
                        ListView1.Items(u).ForeColor = Color.Black
                        ListView1.Items(u).BackColor = Color.Cyan
                        cells1(3, Val(ListView1.Items(u).SubItems(11).Text)) = "送信済"
                        cells1(0, Val(ListView1.Items(u).SubItems(11).Text)) = orderno1.ToString
                        ' Remembering this order's date lets the next row reuse its number and
                        ' skip a second print.
                        modekakunin3 = ListView1.Items(u).SubItems(4).Text
                        System.Windows.Forms.Application.DoEvents()
                        uusoic1 = uusoic1 + 1
                    End If
                End If
            End If
        Next u
        d8t = d9t5 & "\orderkanri.csv"
        d6t = "orderlog_" & tempoID & ".csv"
        ' Only when orderkanri.csv was fetched in this run is it checked by logchecksub and
        ' uploaded to logs/orderlog_<ID>.csv.
        If Not ok11 Then
            logchecksub(d8t)

            watashi000 = 0
            dalnovelUPDOWN.UPCOMMAND(51, "957", d8t, serverftp2 & "logs/" & d6t, serverftp3, serverftp4, False, netspeed, True)
            If watashi000 = 1 Then
                Form7.Close()
                MessageBox.Show("インターネット回線接続エラーが起こりました転送作業を中断します。もう一度送信してください。" & vbCrLf & "再度エラーとなる場合はフジカラーへお問い合わせください。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GoTo lastttt2
            End If
        End If


        If usernameA = "" Then
            Label5.Text = "ＩＤ：" & tempoID
        Else
            Label5.Text = "ユーザー：" & usernameA & " ＩＤ：" & tempoID
        End If
        System.Windows.Forms.Application.DoEvents()

        ' uusoic1 counts the rows sent. During an automatic send (gaichu True) the dialog saves
        ' the list and setting and closes with OK; a manual send only reports completion.
        If uusoic1 > 0 Then
            If gaichu = True Then
                DialogResult = Windows.Forms.DialogResult.OK
                RefleshList()
                My.Settings.D11N1 = Convert.ToInt32(NumericUpDown1.Value)
                My.Settings.Save()
                Me.Close()
            Else
                MessageBox.Show("現像所への転送作業完了。", "作業完了", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If

        Else
            MessageBox.Show("転送できるものがありません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End If


' The end of a normal run and every jump after the first checks arrive here. The status and bars
' are reset and order.log is rewritten from cells1.
lastttt2:
        ToolStripStatusLabel1.Text = ""

        ToolStripProgressBar1.Value = 0
        ToolStripProgressBar2.Value = 0
        RefleshList()

    End Sub

    ''' <summary>
    ''' Checks the order history file str2 against the list. rowcheck is a snapshot with each
    ''' sub-item moved up by one (rowcheck(k+1) = sub-item k, with row 0 set to "1"), so index 1 is
    ''' the number, 4 the status, 5 the date and 6 the outsourced marker.
    ''' </summary>
    Private Sub logchecksub(ByVal str2 As String)
        Dim jjjj As Integer
        jjjj = ListView1.Items.Count
        Dim lis As ListView = ListView1
        Dim rowcheck(12, jjjj) As String
        Dim rowcheck2(0) As String
        Dim cn1 As Integer = 0
        Dim cn33 As Integer = 0
        Dim cn2 As Integer = 0
        Dim Logparser2 As FileIO.TextFieldParser
        Dim Logfields() As String
        Dim outputstream1 As IO.StreamWriter
        For u As Integer = 0 To jjjj - 1
            rowcheck(0, u) = "1"
            For u2 As Integer = 0 To 11
                rowcheck(u2 + 1, u) = lis.Items(u).SubItems(u2).Text
            Next u2
        Next u

        Dim kakunin As DialogResult
        Dim kakunin1 As String
        Dim koko01 As DateTime
        Dim timecod As DateTime = Now

        ' Repeats until the file passes or repair is declined. Each pass rereads the file and
        ' collects field 1 of every line whose field 0 is non-empty; a line with fewer than seven
        ' fields flags a problem.
        Do
            ReDim rowcheck2(0)
            cn2 = 0
            cn33 = 0
            Logparser2 = New FileIO.TextFieldParser(str2, System.Text.Encoding.GetEncoding("Shift_JIS"))
            Logparser2.TextFieldType = FileIO.FieldType.Delimited
            Logparser2.SetDelimiters(",")
            While Not Logparser2.EndOfData

                Logfields = Logparser2.ReadFields()
                If Logfields(0) <> "" Then
                    If Logfields.Length < 7 Then
                        MsgBox("注文履歴に異常が見つかりました。")
                        cn2 = 1
                    Else
                        If cn33 > UBound(rowcheck2) Then
                            ReDim Preserve rowcheck2(cn33)
                        End If
                        rowcheck2(cn33) = Logfields(1)
                        cn33 = cn33 + 1
                    End If
                End If

            End While
            Logparser2.Dispose()
            ' Only sent outsourced rows dated within the last 15 days are checked. Numbers are
            ' compared with Val, so "0012" matches "12", and one missing number is enough to flag
            ' the file.
            For u As Integer = 0 To jjjj - 1
                koko01 = rowcheck(5, u)
                If koko01.AddDays(15) >= Now Then
                    If rowcheck(4, u) = "送信済" And rowcheck(6, u) = "外注" Then
                        cn1 = 0
                        For u2 As Integer = 0 To UBound(rowcheck2)
                            If Val(rowcheck(1, u)) = Val(rowcheck2(u2)) Then
                                cn1 = 1
                                Exit For
                            End If
                        Next u2
                        If cn1 = 0 Then
                            MsgBox("注文履歴に異常が見つかりました。")
                            cn2 = 1
                            Exit For
                        End If
                    End If
                End If
            Next u
            If cn2 = 1 Then
                ' Repair replaces the whole file with just those recent sent outsourced rows,
                ' taken from the last list item up, so older history lines are dropped. The folder
                ' field keeps only the text before the first "---", e.g. "abc---def" becomes
                ' "abc". The loop then checks the rewritten file again.
                kakunin = MessageBox.Show("注文履歴を修復しますか？" & vbCrLf & "Flink-Neo WEB と併用で注文されている場合は" & vbCrLf & "修復しないでください。", "Flink-Neo", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
                If kakunin = Windows.Forms.DialogResult.OK Then
                    outputstream1 = New IO.StreamWriter(str2, False, System.Text.Encoding.GetEncoding("Shift_JIS"))

                    For u As Integer = jjjj - 1 To 0 Step -1
                        koko01 = rowcheck(5, u)
                        If koko01.AddDays(15) >= Now Then
                            If rowcheck(4, u) = "送信済" And rowcheck(6, u) = "外注" Then
                                rowcheck(7, u) = rowcheck(7, u).Replace("---", ",")
                                Dim splitstr() As String = rowcheck(7, u).Split(",")
                                kakunin1 = "未処理" & "," & rowcheck(1, u) & "," & splitstr(0) & "," & rowcheck(8, u) & "," & rowcheck(10, u) & "," & rowcheck(3, u) & "," & rowcheck(5, u)
                                outputstream1.WriteLine(kakunin1)
                            End If
                        End If
                    Next
                    outputstream1.Close()
                Else
                    Exit Do
                End If
            Else
                Exit Do
            End If
        Loop
    End Sub
    '印刷ドキュメントコントロール
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Pages are split by the "∴" marker, and each page draws the text before the next marker
        ' at the top-left of the margins. Example: "A∴B∴" prints "A" and leaves "B∴" for another
        ' page, then prints "B", leaves "" and stops. When no marker remains, or the text starts
        ' with one, printing stops, so text after the last marker is not printed. At the end
        ' strprint is reset to Form3's text for the next job.
        Dim font1 As New Font("ＭＳ ゴシック", 11)
        Dim buffer As Integer
        Dim nextpage As String = ""
        Dim stringFormat As New StringFormat()
        Dim rect As New RectangleF(e.MarginBounds.Left, e.MarginBounds.Top, e.MarginBounds.Width, e.MarginBounds.Height)
        Dim rectSize As New SizeF(e.MarginBounds.Width, e.MarginBounds.Height - font1.GetHeight(e.Graphics))      '印刷を行う範囲を取得(サイズ)
        buffer = strprint.IndexOf("∴")

        If buffer <= 0 Or strprint = "" Or strprint = "∴" Then
            e.HasMorePages = False
            strprint = Form3.RichTextBox15.Text
            font1.Dispose()
            Exit Sub
        End If
        nextpage = strprint.Substring(0, buffer)
        'ページ
        Try
            e.Graphics.DrawString(nextpage, font1, Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Top)
            If buffer < strprint.Length Then
                strprint = strprint.Substring(buffer + 1)
                If strprint = "" Then
                    e.HasMorePages = False
                    strprint = Form3.RichTextBox15.Text
                Else
                    e.HasMorePages = True
                End If
            Else
                e.HasMorePages = False
                strprint = Form3.RichTextBox15.Text
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        font1.Dispose()
    End Sub


    ''' <summary>
    ''' Posts the shop ID and the given folder name to the order-log CGI under serverftp. Retries go
    ''' through the error handler, and the counter jjj ends them once it exceeds 10.
    ''' </summary>
    Private Sub wcsend(ByVal dirtime As String)

        'dirtimeは送信したディレクトリ名

        Dim downaddress As String = serverftp & "orderlog/ndp_orderlog.cgi"

        Dim jjj As Integer

        Dim RestCls As System.Net.WebClient = New System.Net.WebClient()
        Dim myData As Specialized.NameValueCollection = New Specialized.NameValueCollection()

        myData.Add("pdir1", tempoID)
        myData.Add("pdir2", dirtime)

        jjj = 0
        On Error GoTo jjj33

jjj22:
        If jjj > 10 Then
            On Error GoTo 0
            Exit Sub
        End If

        RestCls.UploadValues(downaddress, myData)
        RestCls.Dispose()
        On Error GoTo 0
        Exit Sub

jjj33:
        jjj = jjj + 1

        GoTo jjj22
    End Sub

    ''' <summary>
    ''' Deletes the local data of checked rows: the folder named by sub-item 6 and two sibling
    ''' folders whose first character is replaced by "e" and "q". For example, "a123" gives "e123"
    ''' and "q123".
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim rowall As Integer
        Dim d10t As String
        Dim d13t As String
        Dim d14t As String
        Dim d16t As Integer
        Dim d18t As DateTime
        Dim obj17Del As Boolean
        Dim obj17DirR As Boolean
        Dim order5 As String
        Dim jpgname As String
        rowall = ListView1.Items.Count
        If rowall = 0 Then Exit Sub
        d16t = 0
        wwwww = False

        For u As Integer = 0 To rowall - 1
            obj17Del = False
            obj17DirR = False
            ' A failure while deleting folders jumps to jjj. obj17DirR is set before each delete
            ' and obj17Del only after it, so an existing folder that could not be removed leaves
            ' the row as "削除不良".
            On Error GoTo jjj
            d16t = CInt(u / rowall * 100)

            If d16t > 100 Then
                d16t = 100
            End If
            ToolStripProgressBar1.Value = d16t
            System.Windows.Forms.Application.DoEvents()
            If ListView1.Items(u).Checked Then
                order5 = ListView1.Items(u).SubItems(6).Text
                If d9t5 = "" Then
                    d9t5 = "C:\FLINK_DATA"
                End If
                d10t = d9t5 & "\" & order5
                If IO.Directory.Exists(d10t) Then
                    obj17DirR = True
                    My.Computer.FileSystem.DeleteDirectory(d10t, FileIO.DeleteDirectoryOption.DeleteAllContents)
                    obj17Del = True
                End If
                jpgname = "e" & Mid(order5, 2)
                d10t = d9t5 & "\" & jpgname
                If IO.Directory.Exists(d10t) Then
                    obj17DirR = True
                    My.Computer.FileSystem.DeleteDirectory(d10t, FileIO.DeleteDirectoryOption.DeleteAllContents)
                    obj17Del = True
                End If
                jpgname = "q" & Mid(order5, 2)
                d10t = d9t5 & "\" & jpgname
                If IO.Directory.Exists(d10t) Then
                    obj17DirR = True
                    My.Computer.FileSystem.DeleteDirectory(d10t, FileIO.DeleteDirectoryOption.DeleteAllContents)
                    obj17Del = True
                End If
jjj:

                ' A row whose folders did not exist still counts as deleted.
                If obj17Del = False And obj17DirR = True Then
                    ListView1.Items(u).Checked = False
                    ListView1.Items(u).SubItems(3).Text = "削除不良"
                    ListView1.Items(u).BackColor = Color.Red

                Else

                    On Error GoTo 0
                    On Error GoTo jjj5

                    If d9t5 = "" Then
                        d9t5 = "C:\FLINK_DATA"
                    End If
                    ListView1.Items(u).Checked = False
                    ListView1.Items(u).SubItems(3).Text = "削除済"
                    ListView1.Items(u).BackColor = Color.DarkGray
                    ' Marking cells1 through sub-item 11 is what makes RefleshList drop the row
                    ' from order.log.
                    cells1(3, Val(ListView1.Items(u).SubItems(11).Text)) = "削除済"
                    'ログ削除
                    d18t = CDate(ListView1.Items(u).SubItems(4).Text)
                    d14t = d18t.ToString("yyyyMMddHHmmss")
                    order5 = ListView1.Items(u).SubItems(1).Text.Replace("FolderAll", "FA")
                    d10t = d9t5 & "\appn" & d14t
                    If IO.Directory.Exists(d10t) Then
                        My.Computer.FileSystem.DeleteDirectory(d10t, FileIO.DeleteDirectoryOption.DeleteAllContents)
                    End If

                    d14t = d18t.ToString("yyyy_MM_dd_HH_mm_ss_")
                    order5 = ListView1.Items(u).SubItems(1).Text.Replace("FolderAll", "FA")
                    d10t = d9t5 & "\log\" & d14t & order5 & "_order2.log"
                    If IO.File.Exists(d10t) Then
                        My.Computer.FileSystem.DeleteFile(d10t)
                    End If
                    d10t = d9t5 & "\log\" & d14t & order5 & ".txt"
                    If IO.File.Exists(d10t) Then
                        My.Computer.FileSystem.DeleteFile(d10t)
                    End If
                End If
jjj5:
            End If
        Next u
        ToolStripProgressBar1.Value = 0
        On Error GoTo 0
    End Sub

    ''' <summary>
    ''' After Dialog12 closes, the send controls and ID label are refreshed to match its new state.
    ''' </summary>
    Private Sub 接続設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 接続設定ToolStripMenuItem.Click
        Dialog12.ShowDialog()
        If Dialog12.CheckBox1.Checked = False Then
            CheckBox1.Enabled = False
            Label1.Enabled = False
            Button1.Enabled = False
        Else
            CheckBox1.Enabled = True
            Label1.Enabled = True
            Button1.Enabled = True
        End If
        If usernameA = "" Then
            Label5.Text = "ＩＤ：" & tempoID
        Else
            Label5.Text = "ユーザー：" & usernameA & " ＩＤ：" & tempoID
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Form19.ShowDialog()
    End Sub

    ''' <summary>
    ''' Unchecks every row with propagation disarmed, then re-arms it.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim s7 As Integer
        wwwww = False
        For s7 = 0 To ListView1.Items.Count - 1 Step 1
            ListView1.Items(s7).Checked = False
        Next s7
        wwwww = True
    End Sub

    ''' <summary>
    ''' When armed and the changed row is outsourced, every other row with the same date (sub-item
    ''' 4) follows: outsourced rows copy its check state and the others are unchecked. wwwww is
    ''' cleared first, so the changes made here do not propagate again until a new click re-arms it.
    ''' </summary>
    Private Sub ListView1_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles ListView1.ItemChecked

        If wwwww = True Then
            wwwww = False
            Dim levelzz As Integer = e.Item.Index
            If ListView1.Items(levelzz).SubItems(5).Text = "外注" Then
                For u As Integer = 0 To ListView1.Items.Count - 1
                    If u <> levelzz Then
                        If ListView1.Items(levelzz).SubItems(4).Text = ListView1.Items(u).SubItems(4).Text Then
                            If ListView1.Items(u).SubItems(5).Text = "外注" Then
                                ListView1.Items(u).Checked = ListView1.Items(levelzz).Checked
                            Else
                                ListView1.Items(u).Checked = False
                            End If
                        End If
                    End If
                    System.Windows.Forms.Application.DoEvents()
                Next u
            End If
        End If
    End Sub

    Private Sub ListView1_Click(sender As Object, e As EventArgs) Handles ListView1.Click
        wwwww = True
    End Sub

    ''' <summary>
    ''' Selects exactly the outsourced rows that are still "未送信" and unchecks all others.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim s7 As Integer

        wwwww = False
        For s7 = 0 To ListView1.Items.Count - 1 Step 1
            If ListView1.Items(s7).SubItems(5).Text = "外注" And ListView1.Items(s7).SubItems(3).Text = "未送信" Then
                ListView1.Items(s7).Checked = True
            Else
                ListView1.Items(s7).Checked = False
            End If
        Next s7
        wwwww = True
    End Sub

    ''' <summary>
    ''' Filter for mode-1 rows whose size is outsourced. The current list is saved first: from the
    ''' full view Reflesh2 rebuilds cells1, and from another filter kakikae writes the shown rows
    ''' back. Numbers are shown with seven digits, and "送信中" or "保存中" becomes "未送信" in cells1.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Dim row33 As Integer
        Dim row222 As String
        Dim row3333 As String
        Dim row33333 As String

        If bmode = 0 Then
            Reflesh2()
        Else
            kakikae()
        End If
        bmode = 1
        wwwww = False
        row33 = UBound(cells1, 2)
        Dim go70o As Integer = 0
        ListView1.Items.Clear()
        For u As Integer = row33 To 0 Step -1
            ' AndAlso skips the tank4 lookup for rows of other modes.
            If cells1(7, u) = 1 AndAlso tank4(2, Val(Mid(cells1(2, u), 1, 3))).ToLower = "true" Then
                If cells1(0, u) = "未確定" Then
                    ListView1.Items.Add(cells1(0, u))
                Else
                    ListView1.Items.Add((Val(cells1(0, u))).ToString("0000000"))
                End If
                For x0 As Integer = 1 To 11
                    ListView1.Items(go70o).SubItems.Add(cells1(x0, u))
                Next x0
                If cells1(3, u) = "送信中" Or cells1(3, u) = "保存中" Then
                    cells1(3, u) = "未送信"
                End If
                If cells1(3, u) = "未送信" Then
                    ListView1.Items(go70o).BackColor = Color.LightPink
                    ListView1.Items(go70o).Checked = False
                Else
                    ListView1.Items(go70o).BackColor = Color.Cyan
                    ListView1.Items(go70o).Checked = False
                End If

                go70o = go70o + 1
            End If
        Next u

        'リストフィルター
    End Sub

    ''' <summary>
    ''' Filter for mode-1 rows whose size is not outsourced; the tank4 flag must read exactly
    ''' "false", so an empty flag leaves the row out. "送信中" becomes "保存中".
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim row33 As Integer
        Dim row222 As String
        Dim row3333 As String
        Dim row33333 As String

        If bmode = 0 Then
            Reflesh2()
        Else
            kakikae()
        End If
        bmode = 2
        wwwww = False
        row33 = UBound(cells1, 2)
        Dim go70o As Integer = 0
        ListView1.Items.Clear()
        For u As Integer = row33 To 0 Step -1
            If cells1(7, u) = 1 AndAlso tank4(2, Val(Mid(cells1(2, u), 1, 3))).ToLower = "false" Then
                If cells1(0, u) = "未確定" Then
                    ListView1.Items.Add(cells1(0, u))
                Else
                    ListView1.Items.Add((Val(cells1(0, u))).ToString("0000000"))
                End If
                For x0 As Integer = 1 To 11
                    ListView1.Items(go70o).SubItems.Add(cells1(x0, u))
                Next x0
                If cells1(3, u) = "送信中" Then
                    cells1(3, u) = "保存中"
                End If
                If cells1(3, u) = "保存中" Then
                    ListView1.Items(go70o).BackColor = Color.LightGray
                    ListView1.Items(go70o).Checked = False
                End If

                go70o = go70o + 1
            End If
        Next u
    End Sub

    ''' <summary>
    ''' Returns to the full view: filtered rows are written back first, and the list is rebuilt from
    ''' cells1 only if a log was loaded.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        If bmode > 0 Then
            kakikae()
        End If
        bmode = 0
        wwwww = False
        If orderlog1 Then
            Reflesh3()
        End If

    End Sub

    ''' <summary>
    ''' Filter for mode-2 rows. Pending rows are pre-checked in yellow, and numbers have four
    ''' digits.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Dim row33 As Integer
        Dim row222 As String
        Dim row3333 As String
        Dim row33333 As String

        If bmode = 0 Then
            Reflesh2()
        Else
            kakikae()
        End If
        bmode = 3
        wwwww = False
        row33 = UBound(cells1, 2)
        Dim go70o As Integer = 0
        ListView1.Items.Clear()
        For u As Integer = row33 To 0 Step -1
            If cells1(7, u) = 2 Then
                If cells1(0, u) = "未確定" Then
                    ListView1.Items.Add(cells1(0, u))
                Else
                    ListView1.Items.Add((Val(cells1(0, u))).ToString("0000"))
                End If
                For x0 As Integer = 1 To 11
                    ListView1.Items(go70o).SubItems.Add(cells1(x0, u))
                Next x0
                If cells1(3, u) = "送信中" Then
                    cells1(3, u) = "未送信"
                End If
                If cells1(3, u) = "未送信" Then
                    ListView1.Items(go70o).BackColor = Color.Yellow
                    ListView1.Items(go70o).Checked = True
                Else
                    ListView1.Items(go70o).BackColor = Color.Cyan
                    ListView1.Items(go70o).Checked = False
                End If

                go70o = go70o + 1
            End If
        Next u
    End Sub

    ''' <summary>
    ''' Filter for mode-3 rows, which the send routine skips. Pending rows are pre-checked in
    ''' yellow, and numbers have seven digits.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click

        Dim row33 As Integer
        Dim row222 As String
        Dim row3333 As String
        Dim row33333 As String

        If bmode = 0 Then
            Reflesh2()
        Else
            kakikae()
        End If
        bmode = 4
        wwwww = False
        row33 = UBound(cells1, 2)
        Dim go70o As Integer = 0
        ListView1.Items.Clear()
        For u As Integer = row33 To 0 Step -1
            If cells1(7, u) = 3 Then
                If cells1(0, u) = "未確定" Then
                    ListView1.Items.Add(cells1(0, u))
                Else
                    ListView1.Items.Add((Val(cells1(0, u))).ToString("0000000"))
                End If
                For x0 As Integer = 1 To 11
                    ListView1.Items(go70o).SubItems.Add(cells1(x0, u))
                Next x0
                If cells1(3, u) = "送信中" Then
                    cells1(3, u) = "未送信"
                End If
                If cells1(3, u) = "未送信" Then
                    ListView1.Items(go70o).BackColor = Color.Yellow
                    ListView1.Items(go70o).Checked = True
                Else
                    ListView1.Items(go70o).BackColor = Color.LightSkyBlue
                    ListView1.Items(go70o).Checked = False
                End If

                go70o = go70o + 1
            End If
        Next u
    End Sub

    ''' <summary>
    ''' Writes each shown row back into the cells1 column named by its sub-item 11, copying all 12
    ''' sub-items. Rows hidden by the filter keep their values.
    ''' </summary>
    Private Sub kakikae()
        Dim u1 As Integer
        Dim row11 As Integer
        u1 = ListView1.Items.Count - 1
        row11 = 0

        For u As Integer = 0 To u1
            row11 = CInt(Val(ListView1.Items(u).SubItems(11).Text))
            For cou As Integer = 0 To 11
                cells1(cou, row11) = ListView1.Items(u).SubItems(cou).Text
            Next cou
        Next u

    End Sub

    ''' <summary>
    ''' Checks every row without disarming propagation, so if wwwww is set the first change also
    ''' syncs rows of the same date.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Dim s7 As Integer
        For s7 = 0 To ListView1.Items.Count - 1 Step 1
            ListView1.Items(s7).Checked = True
        Next s7
    End Sub

    ''' <summary>
    ''' Loops while no ID is set, offering Dialog12 each time, and Cancel leaves the loop. With an
    ''' ID present and gaichu set, the send starts at once without any click.
    ''' </summary>
    Private Sub Dialog11_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Do
            If tempoID = "" Then
                Dim result2 As DialogResult = MessageBox.Show("転送設定が正しくありません。管理画面を開きますか？", "エラー", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
                If result2 = Windows.Forms.DialogResult.OK Then
                    Dialog12.ShowDialog()
                    If Dialog12.CheckBox1.Checked = False Then
                        CheckBox1.Enabled = False
                        Label1.Enabled = False
                        Button1.Enabled = False
                    Else
                        CheckBox1.Enabled = True
                        Label1.Enabled = True
                        Button1.Enabled = True
                    End If
                    If usernameA = "" Then
                        Label5.Text = "ＩＤ：" & tempoID
                    Else
                        Label5.Text = "ユーザー：" & usernameA & " ＩＤ：" & tempoID
                    End If
                Else
                    gaichu = False
                    If gaichu Then
                        Button1_Click3()
                    End If
                    Exit Do
                End If
            Else
                If gaichu Then
                    Button1_Click3()
                End If
                Exit Do
            End If

        Loop
    End Sub

    ''' <summary>
    ''' Filter for error rows only, with unformatted numbers. It uses bmode 1, so leaving it writes
    ''' back through kakikae.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Dim row33 As Integer
        Dim row222 As String
        Dim row3333 As String
        Dim row33333 As String

        If bmode = 0 Then
            Reflesh2()
        Else
            kakikae()
        End If
        bmode = 1
        wwwww = False
        row33 = UBound(cells1, 2)
        Dim go70o As Integer = 0
        ListView1.Items.Clear()
        For u As Integer = row33 To 0 Step -1
            If cells1(3, u) = "エラー" Then
                ListView1.Items.Add(cells1(0, u))
                For x0 As Integer = 1 To 11
                    ListView1.Items(go70o).SubItems.Add(cells1(x0, u))
                Next x0
                ListView1.Items(go70o).BackColor = Color.Red
                ListView1.Items(go70o).Checked = False

                go70o = go70o + 1
            End If
        Next u
    End Sub

    ''' <summary>
    ''' Sets the Cancel result that the send routine checks after its DoEvents calls.
    ''' </summary>
    Private Sub ToolStripStatusLabel2_Click(sender As Object, e As EventArgs) Handles ToolStripStatusLabel2.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
