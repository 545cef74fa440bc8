''' <summary>
''' Declares a public class with no members, state or behavior.
''' </summary>
Public Class GetApps

End Class
