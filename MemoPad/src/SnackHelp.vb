''' <summary>
''' Declares the SnackHelp class with no members, so it adds no behaviour or state.
''' </summary>
Public Class SnackHelp

End Class
