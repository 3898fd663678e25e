''' <summary>
''' Declares a form whose Load handler runs no code when it loads.
''' </summary>
Public Class Form3


    Private Sub Form3_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
