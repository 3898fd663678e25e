Public Class Dialog1
    ' Frames loaded (-1 for an empty list), the first frame of the page shown on Form1, and the
    ' folder of the last file loaded.
    Public kazu As Integer
    Public starts As Integer
    Public lastdir As String
End Class
