Public Class Dialog10
    ''' <summary>
    ''' Holds one button per size entry, indexed from zero. Load names each button with its index
    ''' padded to four digits so the shared click handler can recover it.
    ''' </summary>
    Private m_button(sizeA - 1) As Windows.Forms.Button

    Dim ud1_button(20) As Windows.Forms.Button

    Dim ud2_button(20) As Windows.Forms.Button
    Dim udi1 As Integer
    Dim udi2 As Integer
    ''' <summary>
    ''' ssss keeps the index that was active when the dialog opened, so Cancel can restore it. cccc
    ''' is the index currently chosen.
    ''' </summary>
    Dim ssss, cccc As Integer
    ''' <summary>
    ''' Load puts NsizeA(1, n) at eeee(n), so button index c reads its text from eeee(c + 1). Slot
    ''' zero gets the confirmed value in the -1 case.
    ''' </summary>
    Public eeee(0) As String
    Dim cy As Integer

    ''' <summary>
    ''' Form1.watashi1 decides where the chosen index cccc goes: -2 stores it in shokisize, -1 sends
    ''' it to Form1's combo boxes, and any other value stores it in isize for that entry.
    ''' </summary>
    Private Sub OK_Button_Click()
        Me.DialogResult = Windows.Forms.DialogResult.OK

        Dim iii As Integer
        iii = cccc
        If Form1.watashi1 = -2 Then
            shokisize = cccc
        ElseIf Form1.watashi1 <> -1 Then

            isize(Form1.watashi1) = iii
            Form1.ComEn = 1
            Menshumem = eeee(cccc + 1)
            ' NsizeA columns start at 1, so the zero-based index is shifted by one.
            imenshitsu(Form1.watashi1) = NsizeA(1, iii + 1)

        Else
            Form1.ComEn = 0
            Form1.ComboBox11.SelectedItem = NsizeA(0, cccc + 1)
            Form1.ComboBox23.SelectedItem = eeee(cccc + 1)
            eeee(0) = eeee(cccc + 1)
            Form1.watashi1 = cccc
        End If
        ' The buttons are disposed before closing. The next Load builds a new set.
        For i = 0 To sizeA - 1
            Me.m_button(i).Dispose()
        Next

        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel

        ' The saved index is written back only for entries with an index. For -1 and -2 nothing is
        ' restored.
        If Form1.watashi1 > -1 Then
            isize(Form1.watashi1) = ssss
        End If

        Me.Close()
    End Sub

    Private Sub Dialog10_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim hhhh As Integer
        hhhh = Form1.watashi1
        Dim Total1, i, j, k, uud1, uud2 As Integer, ppp As String = ""
        Dim scr As Rectangle
        scr = Screen1.WorkingArea
        Me.StartPosition = FormStartPosition.Manual
        ' This centers the form in the working area. For example, an area 1920 wide and a form 800
        ' wide give a left edge of 560.
        Me.Location = New System.Drawing.Point(scr.Left + (scr.Width - Me.Width) \ 2, scr.Top + (scr.Height - Me.Height) \ 2)
        Total1 = 0
        j = 0
        udi1 = 0
        udi2 = 0

        Dim qqqq1 As Integer = 0
        Dim qqqq2 As Integer = 0

        For iiii = 1 To m_button.Length - 1
            If Not IsNothing(m_button(iiii - 1)) Then
                m_button(iiii - 1).Dispose()
                m_button(iiii - 1) = Nothing
            End If
        Next
        ' Old buttons are disposed before the array is resized to the current sizeA.
        ReDim m_button(sizeA - 1)


        If Not IsNothing(Panel1) Then
            Panel1.Dispose()
            Panel1 = Nothing
        End If

        Panel1 = New System.Windows.Forms.Panel
        Panel1.SetBounds((Me.Width - 650) / 2, 12, 649, Me.Height - 100)
        Panel1.AutoScroll = True
        Me.Controls.Add(Me.Panel1)

        ' Button1 and Button9 sit just right of the panel, one above and one at the vertical
        ' middle.
        Dim x1 As Integer = (Me.Width - 650) / 2 + 660
        Dim y1 As Integer = Me.Height / 2

        Button1.SetBounds(x1, y1 - 103, 97, 97)
        Button9.SetBounds(x1, y1 + 0, 97, 97)


        For jjjj1 As Integer = 1 To sizeA

            m_button(jjjj1 - 1) = New System.Windows.Forms.Button
            ' Each cell is 96 plus a 7 gap. For example, the 8th button has i = 1 and j = 1, so it
            ' is placed at (103, 103).
            m_button(jjjj1 - 1).SetBounds(i * (96 + 7) + Total1, j * (96 + 7), 97, 97)


            ' Modes 2 and 3 show two lines. Other modes add price and dimensions. Mode 1 with
            ' menshitsuV off drops the second line.
            If mode1 = 2 Or mode1 = 3 Then

                ppp = NsizeA(0, jjjj1) & vbCrLf & NsizeA(1, jjjj1) & vbCrLf
            Else
                ppp = NsizeA(0, jjjj1) & vbCrLf & NsizeA(1, jjjj1) & vbCrLf & NsizeA(2, jjjj1) & "円" & vbCrLf & NsizeA(3, jjjj1) & "×" & NsizeA(4, jjjj1)

            End If


            If Not menshitsuV And mode1 = 1 Then
                ppp = NsizeA(0, jjjj1) & vbCrLf & NsizeA(2, jjjj1) & "円" & vbCrLf & NsizeA(3, jjjj1) & "×" & NsizeA(4, jjjj1)
            End If

            m_button(jjjj1 - 1).Text = ppp
            m_button(jjjj1 - 1).Font = New System.Drawing.Font("MS ゴシック", 12, System.Drawing.FontStyle.Bold)
            m_button(jjjj1 - 1).Name = (jjjj1 - 1).ToString("0000")
            Panel1.Controls.Add(m_button(jjjj1 - 1))
            AddHandler m_button(jjjj1 - 1).Click, AddressOf Button1_Click

            'チェック
            If jjjj1 > UBound(eeee) Then ReDim Preserve eeee(jjjj1)
            eeee(jjjj1) = NsizeA(1, jjjj1)

            ' After six columns the position wraps to the start of the next row.
            i = i + 1
            If i = 6 Then j = j + 1 : i = 0 : qqqq1 = qqqq1 + 1 : qqqq2 = qqqq2 + 1

        Next

        '最後
        If Not IsNothing(Cancel_Button) Then
            Cancel_Button.Dispose()
            Cancel_Button = Nothing
        End If
        Cancel_Button = New System.Windows.Forms.Button
        ' Placed one row below the last row of size buttons, as wide as six buttons with their
        ' gaps. After a full row of six, j already counts the next row.
        Cancel_Button.SetBounds(Total1, (j + If(i = 0, 0, 1)) * (96 + 7) + k, 96 * 6 + 6 * 7, 70)

        Cancel_Button.Text = "キャンセル"

        ' Button9 scrolls the panel to this fixed offset.
        cy = 688
        Cancel_Button.Font = New System.Drawing.Font("MS ゴシック", 12, System.Drawing.FontStyle.Bold)
        Cancel_Button.Name = "Cancel_Button"
        Panel1.Controls.Add(Cancel_Button)
        ' Escape presses the new button; the form's old one is disposed above.
        Me.CancelButton = Cancel_Button

        ' The initial selection comes from isize for the edited entry, otherwise from shokisize.
        If Form1.watashi1 > -1 Then
            ssss = isize(hhhh)
            cccc = isize(hhhh)
        Else
            ssss = shokisize
            cccc = ssss
        End If
        changebuttonstyle(cccc)
        Me.TopMost = True
    End Sub


    Private Sub changebuttonstyle(ByVal cccc As Integer)

        For i = 0 To sizeA - 1
            ' Only the button whose index matches is flat and gray. An index outside 0 to sizeA -
            ' 1 leaves none highlighted.
            If i = cccc Then
                m_button(i).FlatStyle = Windows.Forms.FlatStyle.Flat
                m_button(i).BackColor = Color.Gray
            Else
                m_button(i).FlatStyle = Windows.Forms.FlatStyle.Standard
                m_button(i).BackColor = Color.WhiteSmoke
            End If
        Next
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        ' Val turns the padded name into the index, for example "0011" into 11. A click then
        ' confirms at once through OK_Button_Click.
        cccc = Val(sender.name)
        changebuttonstyle(cccc)
        OK_Button_Click()
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        ' This scrolls back to the top, and focus returns to the panel.
        Panel1.VerticalScroll.Value = 0

        Panel1.Focus()

    End Sub

    Private Sub Button9_Click_1(sender As Object, e As EventArgs) Handles Button9.Click
        Panel1.VerticalScroll.Value = cy
        Panel1.Focus()
    End Sub
End Class
