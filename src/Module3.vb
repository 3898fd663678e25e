' Finds removable and optical drives, and wraps network transfers with retries and logging. Test
' scans DriveInfo.GetDrives and leaves its results in the shared fields mm, mm2 and mm3; Main3
' also fills Form10001.ComboBox1 with every CD drive and selects the one named sd. dalnovelUPDOWN
' makes up to int0 transfer attempts, gathers the errors in UPLOGS or DOWNLOGS, shows the final
' error depending on watashi000, and then writes the gathered text to a log under c:\flinkneo.
Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System
Imports System.IO


Module Module3
    Public mm As String
    Public mm2 As String
    Public mm3 As String

    Class Test
            Shared Function Main()
                Dim drvs As DriveInfo() = DriveInfo.GetDrives()

                mm = ""
                Dim drv As DriveInfo
                For Each drv In drvs
                    If drv.IsReady = True Then
                        ' And binds tighter than Or, so a CD drive counts only when cdusb is 1,
                        ' while a ready removable drive always counts.
                        If drv.DriveType.ToString = "CDRom" And cdusb = 1 Or drv.DriveType.ToString = "Removable" Then
                            mm = drv.Name
                            mm3 = drv.DriveType.ToString
                        ' Exit For keeps the first match in GetDrives order, and mm3 keeps that
                        ' drive's type; mm stays empty when no drive matches.
                        Exit For

                        End If
                    End If
                Next

                Return mm
            End Function

        Shared Function Main2()
            Dim drvs As DriveInfo() = DriveInfo.GetDrives()

            mm2 = ""
            Dim drv As DriveInfo
            For Each drv In drvs
                If drv.IsReady = True Then

                    If drv.DriveType.ToString = "Removable" Then
                        If System.IO.File.Exists(drv.Name & "usbninsho.ini") Then
                            mm2 = drv.Name
                        End If
                    End If
                End If

            Next
            Return mm2
        End Function


        Shared Sub Main3(ByVal sd As String)
            Dim drvs As DriveInfo() = DriveInfo.GetDrives()
            mm = ""
            Dim brw As Integer = 0
            Dim brm As Integer = 0
            Form10001.ComboBox1.Items.Clear()
            Dim drv As DriveInfo
            For Each drv In drvs

                ' IsReady is not checked here, so empty CD drives are listed too.
                If drv.DriveType.ToString = "CDRom" Then
                    mm = drv.Name
                    Form10001.ComboBox1.Items.Add(mm)
                    brw += 1
                    ' brw counts CD drives from 1 and brm keeps the position of the match; with
                    ' D:\ and F:\ and sd = F:\, index 1 is selected.
                    If sd = mm Then
                        brm = brw
                    End If
                End If
            Next
            If brm > 0 Then
                Form10001.ComboBox1.SelectedIndex = brm - 1
            End If

            ' With several drives and no match, the first one is selected; a single drive that
            ' does not match fails both tests and leaves nothing selected.
            If brw > 1 And brm = 0 Then
                MessageBox.Show("複数のＣＤおよびＤＶＤドライブを確認しました。" & vbLf & "一番最初のドライブレターを登録します。" & vbLf & "書込先のＣＤおよびＤＶＤドライブが設定されているか確認してください。" & vbLf & "書込先がほかのドライブの場合はを手動で選んでくさい。")
                Form10001.ComboBox1.SelectedIndex = 0
            End If
            If brw = 0 Then
                MessageBox.Show("ＣＤおよびＤＶＤが見つかりませんでした。接続を確認してください。")
            End If
        End Sub
    End Class

    Class dalnovelUPDOWN

        Public Shared Sub UPCOMMAND(ByVal int0 As Integer, ByVal linestr As String, ByVal str1 As String, ByVal str2 As String, ByVal str3 As String, ByVal str4 As String, boo1 As Boolean, int1 As Integer, boo2 As Boolean)

            Dim qq2 As Integer = 0
            Dim tle As Boolean = True

            If System.IO.File.Exists("c:\flinkneo\UPLOGS.txt") Then
                Dim fi As New System.IO.FileInfo("c:\flinkneo\UPLOGS.txt")
                ' A log over 2,000,000 bytes is overwritten rather than appended, which restarts
                ' it; a missing file is simply created.
                If fi.Length > 2000000 Then
                    tle = False
                Else
                    tle = True
                End If
            End If

            UPLOGS = "UPLOAD開始 " & linestr & "_" & Now.ToString("yy/MM/dd HH:mm:ss")

            qq2 = 0
jump90:
                Try
                    My.Computer.Network.UploadFile(str1, str2, str3, str4, boo1, int1, boo2)

                Catch ex As Exception
                    UPLOGS = UPLOGS + vbCrLf + ex.Message & linestr & "_" & Now.ToString("yy/MM/dd HH:mm:ss")
                    qq2 += 1

                    ' Each failure logs its message and retries while qq2 < int0, so int0 = 3
                    ' allows three attempts and any int0 of 1 or less allows one.
                    If qq2 < int0 Then
                        GoTo jump90
                    End If
                    ' Only the last failure gets here; watashi000 is then set to 1, so later final
                    ' failures also show their message.
                    If watashi000 > -1 Then
                        MessageBox.Show(ex.Message)
                    End If
                    watashi000 = 1
                End Try

            Dim objWriter2 As New System.IO.StreamWriter("c:\flinkneo\UPLOGS.txt", tle, System.Text.Encoding.GetEncoding("Shift_JIS"))
            objWriter2.WriteLine(UPLOGS)
            objWriter2.Close()

        End Sub

        Public Shared Sub DOWNCOMMAND(ByVal int0 As Integer, ByVal linestr As String, ByVal str1 As String, ByVal str2 As String, ByVal str3 As String, ByVal str4 As String, boo1 As Boolean, int1 As Integer, boo2 As Boolean)

            Dim qq2 As Integer = 0
            Dim tle As Boolean = True

            If System.IO.File.Exists("c:\flinkneo\DOWNLOGS.txt") Then
                Dim fi As New System.IO.FileInfo("c:\flinkneo\DOWNLOGS.txt")
                If fi.Length > 2000000 Then
                    tle = False
                Else
                    tle = True
                End If
            End If

            DOWNLOGS = "DOWNLOAD開始 " & linestr & "_" & Now.ToString("yy/MM/dd HH:mm:ss")

jump90:
                Try
                    ' The arguments follow DownloadFile's order: address, local destination, user
                    ' name, password, show-progress flag, timeout in milliseconds, and overwrite
                    ' flag.
                    My.Computer.Network.DownloadFile(str1, str2, str3, str4, boo1, int1, boo2)
                Catch ex As Exception
                    DOWNLOGS = DOWNLOGS + vbCrLf + ex.Message & linestr & "_" & Now.ToString("yy/MM/dd HH:mm:ss")
                    qq2 += 1
                    If qq2 < int0 Then
                        GoTo jump90

                    End If
                    If watashi000 > -1 Then
                        MessageBox.Show(ex.Message)
                    End If
                    watashi000 = 1
                End Try
            Dim objWriter2 As New System.IO.StreamWriter("c:\flinkneo\DOWNLOGS.txt", tle, System.Text.Encoding.GetEncoding("Shift_JIS"))
            objWriter2.WriteLine(DOWNLOGS)
            objWriter2.Close()
        End Sub
    End Class

End Module
