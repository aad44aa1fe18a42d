''' <summary>
''' Declares the class Form1 with no members, fields or event handlers.
''' </summary>
Public Class Form1

End Class
