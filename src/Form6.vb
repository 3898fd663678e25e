Public Class Form6
    ''' <summary>
    ''' True while Dialog5_A loads for a counter order (main00); Form2's CD output sets it False.
    ''' </summary>
    Public tko As Boolean

    ''' <summary>
    ''' Starts an order: the size tables hold the sizes marked for the shop (tank4 column 1), the
    ''' default size is the one whose code is My.Settings.ssize1, then Dialog5_A takes the photos.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        sizeA = 0
        ReDim NsizeA(7, sizeA)
        ReDim kkeik(sizeA)
        ReDim NsizeAF(sizeA)
        ReDim NsizeAFN(sizeA)
        shokisize = -1
        For i = 0 To 1999
            If tank4(5, i) <> "" And tank4(1, i) <> "" Then
                If tank4(1, i).ToLower = "true" Then
                    sizeA = sizeA + 1
                    If UBound(NsizeA, 2) < sizeA Then
                        ReDim Preserve NsizeA(7, sizeA)
                        ReDim Preserve kkeik(sizeA - 1)
                        ReDim Preserve NsizeAF(sizeA)
                        ReDim Preserve NsizeAFN(sizeA)
                    End If
                    NsizeA(0, sizeA) = tank4(5, i)
                    NsizeA(1, sizeA) = tank4(6, i)
                    NsizeA(2, sizeA) = tank4(8, i)
                    NsizeA(3, sizeA) = tank4(9, i)
                    NsizeA(4, sizeA) = tank4(10, i)
                    NsizeA(5, sizeA) = tank4(2, i)
                    NsizeA(6, sizeA) = tank4(0, i)
                    NsizeA(7, sizeA) = tank4(7, i)
                    NsizeAF(sizeA) = Fsize(i)
                    NsizeAFN(sizeA) = FsizeN(i)
                    kkeik(sizeA - 1) = Val(tank4(11, i))
                    If Val(NsizeA(6, sizeA)) = My.Settings.ssize1 Then
                        shokisize = sizeA - 1
                    End If
                End If
            End If
        Next i
        If shokisize = -1 Then shokisize = 0
        ReDim tateyoko(1, sizeA - 1)
        For i = 1 To sizeA
            For j = 0 To 1
                tateyoko(j, i - 1) = CInt(NsizeA(3 + j, i))
            Next j
        Next i
        ReDim racio(sizeA - 1)
        For i = 0 To sizeA - 1
            racio(i) = tateyoko(1, i) / tateyoko(0, i)
        Next i

        mode1 = 1
        mode10 = 1
        tko = True
        ' A new customer starts with no coupon and no CD ticks, and with an empty order note.
        Form1.RichTextBox11.Text = "連絡事項："
        Form9.CheckBox4.Checked = False
        Form22.CheckBox1.Checked = False
        Form22.CheckBox2.Checked = False
        Form22.CheckBox3.Checked = False
        Form22.CheckBox5.Checked = False
        ' Form2's CD output hides these three.
        Dialog5_A.Label3.Visible = True
        Dialog5_A.NumericUpDown1.Visible = True
        Dialog5_A.CheckBox1.Visible = True
        Dialog5_A.CheckBox1.Checked = CheckBox1.Checked
        Dialog5_A.ShowDialog()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
