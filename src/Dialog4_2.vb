Public Class Dialog4_2

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' After OK: registers the priced order in d9t5 as Dialog11, Form17's auto-delete and Form2's
    ''' 終了 read it, in the layout of Dialog20's bulk send. Per ordered size an order.log row
    ''' (未確定; 未送信, or 保存中 for a counter order's in-house size) and a folder
    ''' &lt;time&gt;_&lt;name&gt;---&lt;size&gt;_&lt;finish&gt; whose DCIM holds the size's photos; under log\
    ''' the order list (_order2.log) and the slip (.txt); nothing when no frame is ordered. The lab's part
    ''' goes at once through Dialog11's send for an F-Link selection (mode1 2), and for a counter
    ''' order with outsourced sizes when 外注品を自動送信 is on; then the screen the order started
    ''' from comes back.
    ''' </summary>
    Public Sub touroku()
        If Not imaisu.Take(Dialog1.kazu).Any(Function(m) m > 0) Then Exit Sub
        Dim sjis As Encoding = Encoding.GetEncoding("Shift_JIS")
        Dim jikan As DateTime = Now
        Dim ts As String = jikan.ToString("yyyy_MM_dd_HH_mm_ss")
        Dim namae As String = If(mode1 = 2, Dialog20.TextBox2.Text, oboedir)
        For Each c As String In {"/", "\", ",", "$", "&", ChrW(22), "%", "'", " ", "　"}
            namae = namae.Replace(c, "_")
        Next
        For Each c As Char In IO.Path.GetInvalidFileNameChars()
            namae = namae.Replace(c, "_")
        Next
        Dim memo As String = Form1.RichTextBox11.Text
        If memo = "" Or memo = "連絡事項：" Then memo = "連絡事項：なし"
        Dim risuto As String = vbCrLf & memo
        Dim gyou As String = ""
        Dim hyo As String = ""
        For a = 1 To sizeA
            Dim folder As String = ts & "_" & namae & "---" & NsizeA(0, a) & "_" & NsizeA(1, a)
            Dim kosu As Integer = 0
            Dim goukei As Integer = 0
            Dim saisho As String = ""
            Dim saigo As String = ""
            For ii = 0 To Dialog1.kazu - 1
                If imaisu(ii) > 0 And isize(ii) = a - 1 Then
                    If kosu = 0 Then
                        Directory.CreateDirectory(d9t5 & "\" & folder & "\DCIM")
                        saisho = iname(ii)
                    End If
                    File.Copy(items(ii), d9t5 & "\" & folder & "\DCIM\" & iname(ii), True)
                    risuto = risuto & vbCrLf & "未確定," & iname(ii) & "," & NsizeA(0, a) & "," & NsizeA(1, a) & "," & imaisu(ii) & "," & ihizuke(ii) & "," & ibiko(ii) & "," & NsizeA(6, a) & "," & NsizeA(7, a) & "," & mode1
                    saigo = iname(ii)
                    kosu += 1
                    goukei += imaisu(ii)
                End If
            Next
            If kosu > 0 Then
                gyou = gyou & vbCrLf & "未確定," & namae & "," & Val(NsizeA(6, a)).ToString("000") & ":" & NsizeA(0, a) & "/" & NsizeA(1, a) & " ," & If(mode1 <> 2 And NsizeA(5, a).ToLower <> "true", "保存中", "未送信") & "," & jikan & ",," & folder & "," & mode1 & "," & NsizeA(6, a) & "," & NsizeA(7, a)
                hyo = hyo & vbCrLf & "│" & haba(saisho & " ～ " & saigo, 48) & "│" & haba(kosu.ToString, 8) & "│" & haba(NsizeA(0, a) & "/" & NsizeA(1, a) & "　計" & goukei & "枚", 64) & "│"
            End If
        Next

        ' The slip as Dialog20 lays it out; Dialog11 prints it up to the "∴" that ends its page.
        Dim hacchusho As String = "発　注　書　（控）　　　　注文操作日： " & jikan.ToString("yyyy年MM月dd日　HH時mm分") & "　　注文番号：未確定" & vbCrLf
        hacchusho &= vbCrLf & "店コード：" & kokyakuID1 & "  店名：" & tenmei1 & "様　担当：" & tentantou1 & "様　 電話:" & tendenwa1 & vbCrLf & vbCrLf & "お客様名/付加名 等： " & namae & vbCrLf
        hacchusho &= vbCrLf & "┌──────────────────────────────────────────────────────────────┐"
        Do
            Dim k As Integer = memo.Length
            Do While sjis.GetByteCount(memo.Substring(0, k)) > 124
                k -= 1
            Loop
            hacchusho &= vbCrLf & "│" & haba(memo.Substring(0, k), 124) & "│"
            memo = memo.Substring(k)
        Loop While memo <> ""
        hacchusho &= vbCrLf & "└──────────────────────────────────────────────────────────────┘"
        hacchusho &= vbCrLf & "┌────────────────────────┬────┬────────────────────────────────┐"
        hacchusho &= vbCrLf & "│ファイル名　　　　　　　　　　　　　　　　　　　│コマ数　│サイズ　各枚数　総枚数　／　ほか　　　　　　　　　　　　　　　　│"
        hacchusho &= vbCrLf & "├────────────────────────┼────┼────────────────────────────────┤" & hyo
        hacchusho &= vbCrLf & "└────────────────────────┴────┴────────────────────────────────┘"
        hacchusho &= vbCrLf & "　　　　　　　　　　　　　　　　　　　　　　　　　　　　    　　　　　─1─ " & vbCrLf & "∴"

        Directory.CreateDirectory(d9t5 & "\log")
        File.WriteAllText(d9t5 & "\log\" & ts & "_" & namae & "_order2.log", risuto & vbCrLf, sjis)
        File.WriteAllText(d9t5 & "\log\" & ts & "_" & namae & ".txt", hacchusho, sjis)
        Dim sw As New StreamWriter(d9t5 & "\order.log", True, sjis)
        sw.WriteLine(gyou)
        sw.Close()

        Form1.Hide()
        If mode1 = 2 Or (gaichusize <> "" And My.Settings.gaichusoku) Then
            gaichu = True
            Dialog11.ShowDialog()
            gaichu = False
            ' Closed inside its Shown by the send, under Mono it would not raise Shown again (and
            ' not send) on its next opening; the next opening gets a new one.
            Dialog11.Dispose()
        End If
        If mode1 = 2 Then Dialog20.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' s followed by spaces up to n bytes of Shift_JIS, so the slip's columns line up.
    ''' </summary>
    Private Function haba(s As String, n As Integer) As String
        Return s & Space(Math.Max(n - Encoding.GetEncoding("Shift_JIS").GetByteCount(s), 0))
    End Function

End Class
