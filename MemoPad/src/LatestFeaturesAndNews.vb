''' <summary>
''' Declares the class with no members, handlers or state of its own here.
''' </summary>
Public Class LatestFeaturesAndNews

End Class
