''' <summary>
''' An empty class with no members of its own.
''' </summary>
Public Class Hilfe

End Class
