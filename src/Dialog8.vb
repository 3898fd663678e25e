Public Class Dialog8

End Class
