''' <summary>
''' Only designer settings apply: starts minimized, titled "engin", no code.
''' </summary>
Public Class Form24
End Class
