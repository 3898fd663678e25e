' Stand-in for the Windows Script Host object library (IWshRuntimeLibrary) and for the
' WScript.Network object: Mono has no COM, so the program gets these small classes instead.
' WshShell.CreateShortcut / IWshShortcut.Save write the shortcut's fields to the named file as
' "key=value" lines; WScript.Network.SetDefaultPrinter makes the named CUPS printer the default.

Namespace IWshRuntimeLibrary

    Public Class WshShell
        Public Function CreateShortcut(ByVal PathLink As String) As Object
            Return New IWshShortcut With {.FullName = PathLink}
        End Function
    End Class

    Public Class IWshShortcut
        Public Property FullName As String
        Public Property TargetPath As String
        Public Property Arguments As String
        Public Property WorkingDirectory As String
        Public Property Hotkey As String
        Public Property WindowStyle As Integer
        Public Property Description As String
        Public Property IconLocation As String

        Public Sub Save()
            System.IO.File.WriteAllLines(FullName, New String() {
                "TargetPath=" & TargetPath,
                "Arguments=" & Arguments,
                "WorkingDirectory=" & WorkingDirectory,
                "Hotkey=" & Hotkey,
                "WindowStyle=" & WindowStyle,
                "Description=" & Description,
                "IconLocation=" & IconLocation})
        End Sub
    End Class

End Namespace

Namespace WScript

    <System.Runtime.InteropServices.ProgId("WScript.Network")>
    Public Class Network
        Public Sub SetDefaultPrinter(ByVal Printer As String)
            Dim p As Process = Process.Start(New ProcessStartInfo("lpoptions", "-d """ & Printer & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New InvalidOperationException("SetDefaultPrinter: " & Printer)
        End Sub
    End Class

End Namespace
