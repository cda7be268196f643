''' <summary>
''' Empty form class with no code of its own.
''' </summary>
Public Class IO_Form

End Class
