''' <summary>
''' A notice shown beside Form25; Form7 closes it when loading ends.
''' </summary>
Public Class Form26
End Class
