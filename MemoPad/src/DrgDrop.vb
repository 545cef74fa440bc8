''' <summary>
''' Holds no fields, methods or event handlers in its body.
''' </summary>
Public Class DrgDrop

End Class
