' No user reaches this form (ActivateMemoPad hides the Help button that opens it; the other callers have no Handles), so it stays empty.
Public Class PasteKeyDirect
    Inherits System.Windows.Forms.Form
End Class
