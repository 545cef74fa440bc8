''' <summary>
''' Declares the WaitForm1 class with no members, so it adds no behaviour or state.
''' </summary>
Public Class WaitForm1

End Class
