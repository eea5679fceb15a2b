''' <summary>
''' Declares a form class whose body adds no members or handlers of its own.
''' </summary>
Public Class Form1

End Class
