''' <summary>
''' Holds no code of its own beyond the class declaration.
''' </summary>
Public Class Form3

End Class
