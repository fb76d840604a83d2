''' <summary>
''' Declares the class with an empty body, adding no members or handlers.
''' </summary>
Public Class Dialog2

End Class
