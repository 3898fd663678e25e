' The settings export and import: setting_save writes C:\flinkneo\setting1.csv and UPsaiyomikomi
' reads c:\flinkneo\setting1.csv back into My.Settings (the same file under the drive stand-in).
Public Class SettingsFileTests

    <Fact>
    Public Sub SettingsSurviveExportAndImport()
        Ui.Run(Sub()
                   ' The CSV is shared with other tests, so its bytes are kept here and written
                   ' back once the checks are done.
                   Dim saved = File.ReadAllBytes("c:\flinkneo\setting1.csv")
                   Dim s = calbevo.My.MySettings.Default
                   ' The values cover a string, an integer, a boolean and a number compared as
                   ' 8.0, so the round trip exercises each kind of conversion in UPsaiyomikomi.
                   s.tenmei1 = "テスト写真店"
                   s.netspeed1 = 250000
                   s.d9ch15 = True
                   s.userIndex = 2
                   s.userID3 = "U3"
                   s.shouhizeiritsu1 = 8
                   ' The [DI OUT] line is taken from this text box, not from a settings property,
                   ' as the export check shows; on import it lands in D9T11.
                   Forms.Dialog9.TextBox11.Text = "c:\DIOUT"
                   Module2.setting_save()

                   Dim text = File.ReadAllText("c:\flinkneo\setting1.csv", Encoding.GetEncoding("Shift_JIS"))
                   Assert.Contains("[店名],テスト写真店", text)
                   Assert.Contains("[DI OUT],c:\DIOUT", text)

                   ' Every checked property is blanked first, D9T11 included, so each equality
                   ' below can only hold if UPsaiyomikomi read it from the file.
                   s.tenmei1 = "" : s.netspeed1 = 0 : s.d9ch15 = False : s.userIndex = 0
                   s.userID3 = "" : s.shouhizeiritsu1 = 0 : s.D9T11 = ""
                   Module2.UPsaiyomikomi()

                   Assert.Equal("テスト写真店", s.tenmei1)
                   Assert.Equal(250000, s.netspeed1)
                   Assert.True(s.d9ch15)
                   Assert.Equal(2, s.userIndex)
                   Assert.Equal("U3", s.userID3)
                   Assert.Equal(8.0, s.shouhizeiritsu1)
                   Assert.Equal("c:\DIOUT", s.D9T11)
                   ' Reload drops the in-memory values set here and goes back to the persisted
                   ' settings, so later tests do not inherit them.
                   File.WriteAllBytes("c:\flinkneo\setting1.csv", saved)
                   s.Reload()
               End Sub)
    End Sub

    <Fact>
    Public Sub ImportSkipsABadLineAndKeepsTheRest()
        Ui.Run(Sub()
                   Dim saved = File.ReadAllBytes("c:\flinkneo\setting1.csv")
                   Dim s = calbevo.My.MySettings.Default
                   ' The first line carries a value that is not a boolean; the second is a valid
                   ' store name line.
                   File.WriteAllText("c:\flinkneo\setting1.csv",
                                     "[CD書込み],maybe" & vbCrLf & "[店名],二行目の店" & vbCrLf,
                                     Encoding.GetEncoding("Shift_JIS"))
                   ' cdkakiko starts True, so staying True shows the bad line changed nothing, and
                   ' the name from the second line shows reading went on past it.
                   s.cdkakiko = True
                   Module2.UPsaiyomikomi()
                   Assert.True(s.cdkakiko)
                   Assert.Equal("二行目の店", s.tenmei1)
                   File.WriteAllBytes("c:\flinkneo\setting1.csv", saved)
                   s.Reload()
               End Sub)
    End Sub
End Class
