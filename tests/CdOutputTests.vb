' CD/INDEX output: 管理画面 → Form2 CD/INDEX 出力 → Dialog5_A in CD mode → main_CDMAKE →
' Form10001 (no CD drive here: Test.Main3's message) → c:\CDMAKER\<folder> → Dialog17 → explorer.
Public Class CdOutputTests

    ''' <summary>Runs the CD output of the photos in dir into c:\CDMAKER\folder; returns the files there.</summary>
    Private Shared Function CdShutsuryoku(dir As String, folder As String, ParamArray answers() As DialogResult) As String()
        Dim f = Program.Start()
        Ui.OnDialog(Of Form2)(Sub(d) d.BeginInvoke(Sub() d.Button8.PerformClick()))
        Ui.OnDialog(Of Dialog5_A)(Sub(d)
                                      ReceptionTests.Drop(d, dir)
                                      d.BeginInvoke(Sub() d.OK_Button.PerformClick())
                                  End Sub)
        For Each a In answers
            Ui.Answer(a)
        Next
        Ui.Answer(DialogResult.OK)
        Ui.OnDialog(Of Form10001)(Sub(d)
                                      d.TextBox1.Text = folder
                                      d.BeginInvoke(Sub() d.OK_Button.PerformClick())
                                  End Sub)
        Ui.OnDialog(Of Dialog17)(Sub(d) d.BeginInvoke(Sub() d.Button1.PerformClick()))
        Ui.OnDialog(Of Form2)(Sub(d) d.Close())
        f.Button5.PerformClick()
        ' Disposed here, on this thread: left to the finalizer at exit, Mono lays out its owned
        ' forms' owner with fonts already freed and the run ends in an error.
        Forms.Form10001.Dispose()
        Return Directory.GetFiles("c:\CDMAKER\" & folder).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n).ToArray()
    End Function

    <Fact>
    Public Sub AFolderOfThreePhotosEndsInTheCdFolder()
        Ui.Run(Sub()
                   Dim dir = ReceptionTests.Photos(3)
                   ' As an F-Link file selection earlier in the session leaves them.
                   Program.Start()
                   mode1 = 2
                   mode2 = 2
                   Try
                       Assert.Equal({"p01.jpg", "p02.jpg", "p03.jpg"}, CdShutsuryoku(dir, "CDT3"))
                       Assert.Equal("ＣＤおよびＤＶＤが見つかりませんでした。接続を確認してください。", Ui.Seen.Single())
                       Dim log = File.ReadAllText(Path.Combine(Environment.GetEnvironmentVariable("WINROOT"), "explorer.log"))
                       Assert.Contains("c:\CDMAKER\CDT3", log)
                       Assert.Empty(Ui.Unexpected)
                   Finally
                       Directory.Delete(dir, True)
                       Directory.Delete("c:\CDMAKER\CDT3", True)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub TenFramesWithoutTheLicenceCodeAndAnUnreadableFile()
        Ui.Run(Sub()
                   Dim dir = ReceptionTests.Photos(12, 2)
                   Program.Start()
                   Forms.Dialog9.TextBox3.Text = ""
                   Try
                       Dim files = CdShutsuryoku(dir, "CDT10", DialogResult.No)
                       Assert.StartsWith("ライセンスコードが入力されていないか間違っています。" & vbLf & "１０コマまで", Ui.Seen(0))
                       Assert.Equal(10, Forms.Dialog1.kazu)
                       Assert.Equal(1, rderr)
                       Assert.Equal(9, files.Length)
                       Assert.DoesNotContain("p02.jpg", files)
                       Assert.Empty(Ui.Unexpected)
                   Finally
                       Forms.Dialog9.TextBox3.Text = ""
                       Directory.Delete(dir, True)
                       Directory.Delete("c:\CDMAKER\CDT10", True)
                   End Try
               End Sub)
    End Sub
End Class
