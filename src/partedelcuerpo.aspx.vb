''' <summary>
''' Page class whose only member is the usuario label.
''' </summary>
Public Class privado_partedelcuerpo
    Inherits Page

    Protected usuario As Label
End Class
