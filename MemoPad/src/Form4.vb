' Only the Imports in Form1.FontGallery.vb names this form, so it stays empty.
Public Class Form4
    Inherits System.Windows.Forms.Form
End Class
