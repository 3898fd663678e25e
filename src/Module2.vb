''' <summary>
''' Prices a print order and shows the breakdown, and saves and reloads a set of application
''' settings in a CSV file. dialog4_touroku reads per-item arrays filled elsewhere (imaisu, isize,
''' items) and the NsizeA size table, writes one record per ordered item to saitouroku.csv, then
''' fills three grids on Dialog4_2: per-size print lines, CD-writing charges, and totals with
''' discount and tax. The totals grid re-reads the amount columns of the first two grids, so those
''' must be filled first. The procedure leaves the pre-discount amount in the shared sougaku and
''' whether a discount applied in sougaku_ok. setting_save writes My.Settings as "[label],value"
''' lines in Shift_JIS to setting1.csv, and UPsaiyomikomi reads that file back by matching the same
''' labels, so both procedures must use identical label strings.
''' </summary>
Module Module2
    Public Sub dialog4_touroku()
        ' ReDim without Preserve gives a fresh zeroed array of sizeA + 1 counters indexed by size
        ' number, so counts from an earlier call never carry over. Size number a is looked up in
        ' NsizeA and NsizeAF at column a + 1 throughout.
        ReDim sizeA2(sizeA)
        Dim hantei As String
        Dim kihonkin As Integer

        Dim i2 As Integer
        Dim ii As Integer
        Dim yobidaschi As String

        kihonkin = 0
        i2 = 0

        yobidaschi = ""
        ' Dialog8 stays open for the whole calculation and is closed at the end; DoEvents lets it
        ' paint before the busy work starts.
        Dialog8.Show()
        Application.DoEvents()

        ' gaichusize collects "field0_field1/" for each ordered size whose NsizeA row 5 flag is
        ' true; it is only filled when mode1 = 1.
        gaichusize = ""
        ' Items with a zero or negative count are skipped. Each counted item adds to its size
        ' bucket and to i2, the overall print count used later as the tier basis when pricing is
        ' not amount-based. Each record is seven "###"-joined fields ending in CRLF.
        For ii = 0 To Dialog1.kazu - 1
            If imaisu(ii) > 0 Then
                sizeA2(isize(ii)) += imaisu(ii)
                i2 += imaisu(ii)
                '生店の時ateJKでなくimaisuを設定しないと'AtJK
                yobidaschi = yobidaschi & items(ii) & "###" & NsizeA(6, isize(ii) + 1) & "###" & NsizeAF(isize(ii) + 1) & "###" & NsizeA(0, isize(ii) + 1) & "###" & imaisu(ii).ToString & "###" & ihizuke(ii).ToString & "###" & idate(ii) & vbCrLf
            End If
        Next

        ' The file is overwritten on every call (append is False); with no counted items it is
        ' written empty.
        Dim sw As New System.IO.StreamWriter("c:\flinkneo\saitouroku.csv", False, System.Text.Encoding.GetEncoding("Shift_JIS"))
        With sw
            '書き込む
            .Write(yobidaschi)
            '閉じる
            .Close()
        End With

        Dim a As Integer


        ' The per-size grid is filled unless both CheckBox1 and CheckBox3 on Form22 are checked.
        If Form22.CheckBox1.Checked = False Or Form22.CheckBox3.Checked = False Then


            For a = 0 To sizeA
                If sizeA2(a) > 0 Then
                    ' Only mode1 = 1 shows prices; other modes show dashes, which later sum to
                    ' nothing. Example: unit price "30" and 4 prints gives "120 円" in column 3,
                    ' which Val reads back as 120 when totals are summed.
                    If mode1 = 1 Then
                        ' The row 5 flag is compared case-insensitively with "true", so "True"
                        ' from a Boolean ToString also matches.
                        If NsizeA(5, a + 1).ToLower = "true" Then
                            gaichusize = gaichusize & NsizeA(0, a + 1) & "_" & NsizeA(1, a + 1) & "/"
                            hantei = "後納"
                        Else
                            hantei = "通常"
                        End If
                        Dialog4_2.DataGridView1.Rows.Add(NsizeA(0, a + 1) & "/" & NsizeA(1, a + 1), NsizeA(2, a + 1) & "円", sizeA2(a).ToString & "枚", (Val(NsizeA(2, a + 1)) * sizeA2(a)).ToString & " 円", hantei)
                    Else
                        Dialog4_2.DataGridView1.Rows.Add(NsizeA(0, a + 1) & "/" & NsizeA(1, a + 1), "-----", sizeA2(a).ToString & "枚", "----", "----")
                    End If
                End If
            Next
            ' This visibility is set again the same way near the end for every mode other than 2.
            Dialog4_2.GroupBox1.Visible = Dialog9.CheckBox8.Checked
        Else
            Dialog4_2.GroupBox1.Visible = False
        End If

        Dim cdmaisu As Integer
        Dim indexmaisu As Integer
        Dim cdkin As Integer
        Dim indexkin As Integer
        Dim kazu As Integer

        cdmaisu = 0
        indexmaisu = 0
        ' cdlen divided by 1,000,000 gives megabytes; assigning the Double to an Integer rounds to
        ' the nearest whole number.
        kazu = Form9.cdlen / 1000000 '概算容量はMBでくる

        ' CD charges appear only when CD writing is selected and prices are shown (mode1 = 1);
        ' otherwise the grid is hidden and contributes nothing.
        If Form22.CheckBox1.Checked = True And mode1 = 1 Then
            Dialog4_2.DataGridView2.Visible = True

            Dim DVDplus As Integer
            ' CheckBox5 adds the surcharge cdtank(5) to the base charge cdtank(0).
            If Form22.CheckBox5.Checked = True Then
                DVDplus = cdtank(5)
            Else
                DVDplus = 0
            End If
            Dialog4_2.DataGridView2.Rows.Add("基本料金", ((cdtank(0) + DVDplus)).ToString & " 円")

            ' The first 650 MB is included, and each further 650 MB or part of it adds one disc.
            ' For kazu = 1400, the division gives 1 and 1300 < 1400 adds one more, so 2 discs; for
            ' kazu = 1300 it stays 1; at 650 or less no row is added.
            If kazu > 650 Then
                cdmaisu = (kazu - 650) \ 650
                If (cdmaisu * 650 + 650) < kazu Then
                    cdmaisu += 1
                End If
                cdkin = (Val(Dialog7_2.TextBox26.Text)) * (cdmaisu)
                Dialog4_2.DataGridView2.Rows.Add("＋ＣＤ：" & cdmaisu.ToString & "枚×" & cdtank(1).ToString & " 円", (cdkin).ToString & " 円")
            End If

            Dim temp1 As Integer
            ' RadioButton1 chooses cdordercount as the data count; otherwise cdcount is used.
            If Form22.RadioButton1.Checked = True Then
                temp1 = Form9.cdordercount
            Else
                temp1 = Form9.cdcount
            End If
            Dim temp2 As Integer
            ' cdtank(3) * cdtank(4) data items are included; beyond that, each cdtank(4) items or
            ' part of them adds one index sheet at cdtank(2). With 1 and 30 the allowance is 30,
            ' and 70 items give (40 \ 30) = 1, then 60 < 70 adds one, so 2 sheets.
            temp2 = (cdtank(3) * cdtank(4))
            If temp1 > temp2 And Form22.CheckBox2.Checked = True Then
                indexmaisu = (temp1 - temp2) \ cdtank(4)
                If (indexmaisu * cdtank(4) + temp2) < temp1 Then
                    indexmaisu += 1
                End If
                indexkin = cdtank(2) * indexmaisu
                Dialog4_2.DataGridView2.Rows.Add("＋ｲﾝﾃﾞｯｸｽ：" & indexmaisu.ToString & "枚×" & cdtank(2).ToString & " 円", (indexkin).ToString & " 円")
            End If

            ' These two rows only display the data count and size; they have no value in the
            ' amount column summed later.
            Dialog4_2.DataGridView2.Rows.Add(temp1.ToString & "データ")
            Dialog4_2.DataGridView2.Rows.Add("約" & kazu.ToString & " MB")

        Else
            Dialog4_2.DataGridView2.Visible = False
        End If


        Dim shouhizei As Integer
        Dim ii2 As Integer
        Dim wari As Integer
        Dim warigaku As Integer
        warigaku = 0
        wari = 0
        ' sougaku is shared with other code and reset here; outside mode1 = 1 it stays 0, so the
        ' total shown is 0 plus 0 tax.
        sougaku = 0
        ii2 = 0
        shouhizei = 0


        If mode1 = 1 Then
            ' Column 3 holds text such as "120 円"; Val reads the leading number and stops at the
            ' space, and "----" gives 0.
            For ii = 0 To Dialog4_2.DataGridView1.Rows.Count - 1
                ii2 += (Val(Dialog4_2.DataGridView1.Item(3, ii).Value))
            Next
            Dialog4_2.DataGridView3.Rows.Add("プリント料金", ii2.ToString & " 円")
            sougaku = ii2
            ii2 = 0
            ' Dialog7_2.CheckBox1 makes the basic-charge tier depend on the print amount instead
            ' of the print count.
            If Dialog7_2.CheckBox1.Checked = True Then
                ii2 = sougaku
            Else
                ii2 = i2
            End If
            ' kihon row 0 holds thresholds and row 1 holds charges. The last column whose
            ' threshold ii2 (the print total, or the print count when not amount-based) strictly
            ' exceeds wins, so the columns must be in ascending threshold order. A total equal to a
            ' threshold does not reach that tier.
            For ii = 0 To UBound(kihon, 2)
                If ii2 > kihon(0, ii) Then
                    kihonkin = kihon(1, ii)
                End If
            Next
            ' When no threshold is exceeded kihonkin stays 0 and no basic-charge row is added.
            If kihonkin > 0 Then
                Dialog4_2.DataGridView3.Rows.Add("基本料金", kihonkin.ToString & " 円")
                sougaku += kihonkin
            End If

            ii2 = 0
            ' Column 1 of the CD grid holds amounts like "500 円", read back with Val, including
            ' the base-charge row.
            For ii = 0 To Dialog4_2.DataGridView2.Rows.Count - 1
                ii2 += (Val(Dialog4_2.DataGridView2.Item(1, ii).Value))
            Next
            If ii2 > 0 Then
                Dialog4_2.DataGridView3.Rows.Add("CD書込み料金", ii2.ToString & " 円")
                sougaku += ii2
            End If
            Dialog4_2.DataGridView3.Rows.Add("小計", (sougaku).ToString & " 円")
            Dialog4_2.DataGridView3.Rows.Add("", "")

            ' A discount applies only when Form9.CheckBox4 is checked and the subtotal reaches the
            ' minimum in Dialog13.TextBox10; sougaku_ok records the result for other code.
            If Form9.CheckBox4.Checked = False Or sougaku < Val(Dialog13.TextBox10.Text) Then
                sougaku_ok = False
            Else
                sougaku_ok = True


                wari = Dialog13.NumericUpDown3.Value
                If Dialog13.RadioButton1.Checked = True Then
                    wari = Dialog13.NumericUpDown3.Value
                    ' The Integer assignment rounds the Double. Example: 12345 at 10% is 1234.5,
                    ' which rounds to the even value 1234, and the row shows 11111 as the
                    ' discounted amount.
                    warigaku = sougaku * (wari * 0.01)
                    Dialog4_2.DataGridView3.Rows.Add(wari.ToString & " %割引 " & warigaku.ToString("▲####") & " 円", (sougaku - warigaku).ToString & " 円")
                Else
                    ' Fixed-amount discount: the text box value is taken whole as the discount.
                    wari = Val(Dialog13.TextBox31.Text)
                    warigaku = wari
                    Dialog4_2.DataGridView3.Rows.Add(wari.ToString & " 円割引 " & wari.ToString("▲####") & " 円", (sougaku - warigaku).ToString & " 円")
                End If

            End If
        End If
        '消費税と合計の計算
        shouhizei = ((sougaku - warigaku) * shouhizeiritsu * 0.01)
        ' Tax is taken on the subtotal after discount (warigaku stays 0 when no discount applies)
        ' and rounded into an Integer; for 11111 at a rate of 10 it is 1111.1, so 1111. The tax
        ' row appears only for a positive rate, but the total row is always added.
        If shouhizeiritsu > 0 Then
            Dialog4_2.DataGridView3.Rows.Add("消費税", shouhizei.ToString & " 円")
        End If
        Dialog4_2.DataGridView3.Rows.Add("合計", ((sougaku - warigaku) + shouhizei).ToString & " 円")

        ' Mode 2 hides both group boxes; column 4 width is set to 70 in either branch.
        If mode1 = 2 Then
            Dialog4_2.GroupBox1.Visible = False
            Dialog4_2.GroupBox2.Visible = False
            Dialog4_2.DataGridView1.Columns(4).Width = 70
        Else
            Dialog4_2.GroupBox1.Visible = Dialog9.CheckBox8.Checked
            Dialog4_2.GroupBox2.Visible = True
            Dialog4_2.DataGridView1.Columns(4).Width = 70
        End If


        Dialog8.Close()

    End Sub
    ''' <summary>
    ''' Each setting becomes one "[label],value" line in a fixed order, with no trailing newline.
    ''' The reader uses only the second field, so a value containing a comma is restored only up to
    ''' that comma.
    ''' </summary>
    Public Sub setting_save()


        Dim sfilename As String
        sfilename = "C:\flinkneo\setting1.csv"

        Dim yobidashi As String
        yobidashi = ""
        yobidashi = "[現在のプリンタ]," & My.Settings.pprname

        yobidashi = yobidashi & vbCrLf & "[CD書込み]," & My.Settings.cdkakiko.ToString

        yobidashi = yobidashi & vbCrLf & "[CD出力先]," & My.Settings.d9tb18

        yobidashi = yobidashi & vbCrLf & "[面質表示]," & My.Settings.d9ch9.ToString
        yobidashi = yobidashi & vbCrLf & "[個別メモ]," & My.Settings.d9ch10.ToString

        yobidashi = yobidashi & vbCrLf & "[外注自動送信]," & My.Settings.gaichusoku.ToString
        yobidashi = yobidashi & vbCrLf & "[サイズ適正化]," & My.Settings.gaichusize.ToString

        yobidashi = yobidashi & vbCrLf & "[常店頭]," & My.Settings.f17ch1.ToString

        yobidashi = yobidashi & vbCrLf & "[サイドウインドウ]," & My.Settings.d9t10a
        ' This line takes the live text box value rather than a stored setting, while the reader
        ' stores it into My.Settings.D9T11.
        yobidashi = yobidashi & vbCrLf & "[DI OUT]," & Dialog9.TextBox11.Text


        yobidashi = yobidashi & vbCrLf & "[プレビュー高画質]," & My.Settings.D9Rad4.ToString
        yobidashi = yobidashi & vbCrLf & "[プレビューExif]," & My.Settings.D9Rad6.ToString
        yobidashi = yobidashi & vbCrLf & "[裏印字日付け]," & My.Settings.d9ch14.ToString

        yobidashi = yobidashi & vbCrLf & "[店コード]," & My.Settings.kokyakuID
        yobidashi = yobidashi & vbCrLf & "[店名]," & My.Settings.tenmei1
        yobidashi = yobidashi & vbCrLf & "[担当者]," & My.Settings.tantousha1
        yobidashi = yobidashi & vbCrLf & "[電話]," & My.Settings.denwabangou1

        yobidashi = yobidashi & vbCrLf & "[発注書印刷]," & My.Settings.d9ch15.ToString

        yobidashi = yobidashi & vbCrLf & "[発注書プリンター]," & My.Settings.pprintername
        yobidashi = yobidashi & vbCrLf & "[デフォルトフォルダ]," & My.Settings.prodefdir

        yobidashi = yobidashi & vbCrLf & "[Flinkセキュリティ]," & My.Settings.d9ch16.ToString

        yobidashi = yobidashi & vbCrLf & "[リモートオーダー]," & My.Settings.d12ch1.ToString
        yobidashi = yobidashi & vbCrLf & "[リモートID選択]," & My.Settings.userIndex.ToString
        yobidashi = yobidashi & vbCrLf & "[No1ID]," & My.Settings.userID1
        yobidashi = yobidashi & vbCrLf & "[No1Pass]," & My.Settings.userPASS1
        yobidashi = yobidashi & vbCrLf & "[No2ID]," & My.Settings.userID2
        yobidashi = yobidashi & vbCrLf & "[No2Pass]," & My.Settings.userPASS2
        yobidashi = yobidashi & vbCrLf & "[No3ID]," & My.Settings.userID3
        yobidashi = yobidashi & vbCrLf & "[No3Pass]," & My.Settings.userPASS3
        yobidashi = yobidashi & vbCrLf & "[No4ID]," & My.Settings.userID4
        yobidashi = yobidashi & vbCrLf & "[No4Pass]," & My.Settings.userPASS4
        yobidashi = yobidashi & vbCrLf & "[No5ID]," & My.Settings.userID5
        yobidashi = yobidashi & vbCrLf & "[No5Pass]," & My.Settings.userPASS5


        yobidashi = yobidashi & vbCrLf & "[接続スピード]," & My.Settings.netspeed1.ToString


        yobidashi = yobidashi & vbCrLf & "[F17B1]," & My.Settings.buttonmode1.ToString
        yobidashi = yobidashi & vbCrLf & "[F17B2]," & My.Settings.buttonmode2.ToString
        yobidashi = yobidashi & vbCrLf & "[F17B3]," & My.Settings.buttonmode3.ToString

        yobidashi = yobidashi & vbCrLf & "[一括サブフォルダ]," & My.Settings.d9ch17.ToString

        yobidashi = yobidashi & vbCrLf & "[発注書プレビュー]," & My.Settings.d9ch18.ToString

        yobidashi = yobidashi & vbCrLf & "[削除日数]," & My.Settings.D11N1.ToString

        yobidashi = yobidashi & vbCrLf & "[発注書印刷モード1]," & My.Settings.d11rd1.ToString

        yobidashi = yobidashi & vbCrLf & "[発注書印刷モード2]," & My.Settings.d11rd2.ToString

        yobidashi = yobidashi & vbCrLf & "[発注書印刷モード3]," & My.Settings.d11rd3.ToString


        yobidashi = yobidashi & vbCrLf & "[消費税率]," & My.Settings.shouhizeiritsu1.ToString

        ' The file is overwritten in Shift_JIS, the same encoding the reader uses; Booleans are
        ' written with ToString so CBool can parse them back.
        Dim sw2 As New System.IO.StreamWriter(sfilename, False, System.Text.Encoding.GetEncoding("Shift_JIS"))
        With sw2
            '書き込む
            .Write(yobidashi)
            '閉じる
            .Close()
        End With
    End Sub
    ''' <summary>
    ''' When the file is absent the jump to L3 leaves all settings unchanged. Each line is matched
    ''' against every known label, so the line order and unknown labels do not matter, and a later
    ''' duplicate label overwrites an earlier one.
    ''' </summary>
    Public Sub UPsaiyomikomi()

        On Error GoTo L1

        If System.IO.File.Exists("C:\flinkneo\setting1.csv") = False Then
            GoTo L3
        End If


        Dim MyParser As New Microsoft.VisualBasic.FileIO.TextFieldParser(
    "c:\flinkneo\setting1.csv", System.Text.Encoding.GetEncoding("Shift_JIS"))

        MyParser.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
        MyParser.SetDelimiters(",")
        ' A statement that fails in a line is skipped and the reading goes on, so the file is
        ' always closed.
        On Error Resume Next

L1:
        Do While Not MyParser.EndOfData

            ' field(0) is the bracketed label and field(1) the value. For Boolean and some numeric
            ' settings an empty value keeps the current setting rather than failing CBool.
            Dim field() As String = MyParser.ReadFields
            If field(0) = "[現在のプリンタ]" Then
                My.Settings.pprname = field(1)
            End If
            If field(0) = "[CD書込み]" Then
                If field(1) <> "" Then My.Settings.cdkakiko = CBool(field(1))
            End If
            If field(0) = "[CD出力先]" Then
                My.Settings.d9tb18 = field(1)
            End If

            If field(0) = "[面質表示]" Then
                If field(1) <> "" Then My.Settings.d9ch9 = CBool(field(1))
            End If
            If field(0) = "[個別メモ]" Then
                If field(1) <> "" Then My.Settings.d9ch10 = CBool(field(1))
            End If
            If field(0) = "[外注自動送信]" Then
                If field(1) <> "" Then My.Settings.gaichusoku = CBool(field(1))
            End If
            If field(0) = "[サイズ適正化]" Then
                If field(1) <> "" Then My.Settings.gaichusize = CBool(field(1))
            End If
            If field(0) = "[常店頭]" Then
                If field(1) <> "" Then My.Settings.f17ch1 = CBool(field(1))
            End If
            If field(0) = "[サイドウインドウ]" Then
                My.Settings.d9t10a = field(1)

            End If
            If field(0) = "[DI OUT]" Then
                My.Settings.D9T11 = field(1)

            End If

            If field(0) = "[プレビュー高画質]" Then
                If field(1) <> "" Then My.Settings.D9Rad4 = CBool(field(1))
            End If

            If field(0) = "[プレビューExif]" Then
                If field(1) <> "" Then My.Settings.D9Rad6 = CBool(field(1))
            End If
            If field(0) = "[裏印字日付け]" Then
                If field(1) <> "" Then My.Settings.d9ch14 = CBool(field(1))
            End If
            If field(0) = "[店コード]" Then
                My.Settings.kokyakuID = field(1)
            End If

            If field(0) = "[店名]" Then
                My.Settings.tenmei1 = field(1)

            End If
            If field(0) = "[担当者]" Then
                My.Settings.tantousha1 = field(1)

            End If
            If field(0) = "[電話]" Then
                My.Settings.denwabangou1 = field(1)

            End If
            If field(0) = "[発注書印刷]" Then
                If field(1) <> "" Then My.Settings.d9ch15 = CBool(field(1))

            End If
            If field(0) = "[発注書プリンター]" Then
                My.Settings.pprintername = field(1)

            End If
            If field(0) = "[デフォルトフォルダ]" Then
                My.Settings.prodefdir = field(1)

            End If
            If field(0) = "[Flinkセキュリティ]" Then
                If field(1) <> "" Then My.Settings.d9ch16 = CBool(field(1))

            End If
            If field(0) = "[リモートオーダー]" Then
                If field(1) <> "" Then My.Settings.d12ch1 = CBool(field(1))

            End If
            If field(0) = "[リモートID選択]" Then
                ' Val gives 0 for empty or non-numeric text, so the selected index falls back to
                ' 0.
                My.Settings.userIndex = Val(field(1))
            End If

            If field(0) = "[No1ID]" Then
                My.Settings.userID1 = field(1)

            End If
            If field(0) = "[No1Pass]" Then
                My.Settings.userPASS1 = field(1)

            End If
            If field(0) = "[No2ID]" Then
                My.Settings.userID2 = field(1)

            End If
            If field(0) = "[No2Pass]" Then
                My.Settings.userPASS2 = field(1)

            End If
            If field(0) = "[No3ID]" Then
                My.Settings.userID3 = field(1)

            End If
            If field(0) = "[No3Pass]" Then
                My.Settings.userPASS3 = field(1)

            End If
            If field(0) = "[No4ID]" Then
                My.Settings.userID4 = field(1)

            End If
            If field(0) = "[No4Pass]" Then
                My.Settings.userPASS4 = field(1)

            End If
            If field(0) = "[No5ID]" Then
                My.Settings.userID5 = field(1)

            End If
            If field(0) = "[No5Pass]" Then
                My.Settings.userPASS5 = field(1)

            End If

            If field(0) = "[接続スピード]" Then
                My.Settings.netspeed1 = Val(field(1))

            End If
            If field(0) = "[F17B1]" Then
                If field(1) <> "" Then My.Settings.buttonmode1 = CBool(field(1))

            End If
            If field(0) = "[F17B2]" Then
                If field(1) <> "" Then My.Settings.buttonmode2 = CBool(field(1))

            End If
            If field(0) = "[F17B3]" Then
                If field(1) <> "" Then My.Settings.buttonmode3 = CBool(field(1))

            End If

            If field(0) = "[一括サブフォルダ]" Then
                If field(1) <> "" Then My.Settings.d9ch17 = CBool(field(1))

            End If


            If field(0) = "[発注書プレビュー]" Then
                If field(1) <> "" Then My.Settings.d9ch18 = CBool(field(1))

            End If

            If field(0) = "[削除日数]" Then
                If field(1) <> "" Then My.Settings.D11N1 = Val(field(1))
            End If


            If field(0) = "[発注書印刷モード1]" Then
                If field(1) <> "" Then My.Settings.d11rd1 = CBool(field(1))

            End If

            If field(0) = "[発注書印刷モード2]" Then
                If field(1) <> "" Then My.Settings.d11rd2 = CBool(field(1))

            End If

            If field(0) = "[発注書印刷モード3]" Then
                If field(1) <> "" Then My.Settings.d11rd3 = CBool(field(1))

            End If


            If field(0) = "[消費税率]" Then
                ' CDbl is used here, so fractional rates written by setting_save are kept.
                If field(1) <> "" Then My.Settings.shouhizeiritsu1 = CDbl(field(1))

            End If

        Loop
        ' The parser is released only after the loop; the file-missing path skips this because the
        ' parser was never created.
        MyParser.Dispose()


' Both the normal path and the file-missing path arrive here, where error handling is turned back
' off before returning.
L3:
        On Error GoTo 0


    End Sub


End Module
