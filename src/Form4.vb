''' <summary>
''' A form whose code adds only the public string field custele.
''' </summary>
Public Class Form4

    Public custele As String

End Class
