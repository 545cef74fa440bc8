''' <summary>
''' Declares a form type with no members of its own.
''' </summary>
Public Class TranslateForm

End Class
