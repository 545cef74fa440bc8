''' <summary>
''' Declares a class with no members, so it adds no behavior.
''' </summary>
Public Class Request_Update

End Class
