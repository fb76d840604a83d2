''' <summary>
''' The "Loading files" window shown while the notes become tabs at start. Holds no logic of its
''' own beyond the designer layout.
''' </summary>
Public Class Dialog7

End Class
