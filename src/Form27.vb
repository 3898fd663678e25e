''' <summary>
''' The second notice beside Form25, closed together with Form7 when loading ends.
''' </summary>
Public Class Form27
End Class
