''' <summary>
''' An empty form class that NewTrial opens as a modal dialog from its license help link.
''' </summary>
Public Class HowGetLicense

End Class
