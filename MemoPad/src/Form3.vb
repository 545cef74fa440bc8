''' <summary>
''' Declares class Form3 with no fields, methods or behaviour of its own.
''' </summary>
Public Class Form3

End Class
