Namespace My
    Partial Friend Class MyApplication
        ' Under Mono, Application.Exit or Application.Restart called inside a modal dialog (Form2
        ' 終了, Dialog9 サーバーから復元, Dialog7_2 更新) ends only that dialog's message loop, and
        ' the main loop goes on waiting although the main form is gone. Once it is gone, the
        ' program ends as the framework would: the settings are saved and the process exits.
        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            AddHandler System.Windows.Forms.Application.Idle,
                Sub()
                    If MainForm IsNot Nothing AndAlso MainForm.IsDisposed Then
                        My.Settings.Save()
                        Environment.Exit(0)
                    End If
                End Sub
        End Sub
    End Class
End Namespace
