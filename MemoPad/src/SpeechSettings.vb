' Only code that never runs names this form, so it stays empty.
Public Class SpeechSettings
    Inherits System.Windows.Forms.Form
End Class
