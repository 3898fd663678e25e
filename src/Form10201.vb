' Creates the c:\bkset folder when the form loads, after stopping the progress bar animation and
' the timer.
Imports Microsoft.VisualBasic.FileIO

Public Class Form10201

    Private Sub Form10201_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Me.ControlBox = True
        ProgressBar1.MarqueeAnimationSpeed = 0
        Timer1.Enabled = False


        ' Retries up to 1000 times, ignoring each error and stopping at the first success.
        For teisutop = 0 To 999
            Try
                FileSystem.CreateDirectory("c:\bkset")
                Exit For

            Catch ex As Exception
            End Try
        Next
    End Sub
End Class
