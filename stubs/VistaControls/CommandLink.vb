' Stand-in for VistaControls (vendor library not served by any registry): CommandLink is a button whose
' note is drawn in smaller type under its text.
Namespace VistaControls

    Public Class CommandLink
        Inherits Button

        Private _note As String = ""

        Public Sub New()
            TextAlign = ContentAlignment.TopLeft
            Font = New Font(Font.FontFamily, 11)
        End Sub

        Public Property Note As String
            Get
                Return _note
            End Get
            Set(value As String)
                _note = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using small As New Font(Font.FontFamily, 8.25F)
                TextRenderer.DrawText(e.Graphics, _note, small, New Rectangle(8, Height \ 2, Width - 16, Height \ 2 - 4),
                    If(Enabled, SystemColors.ControlText, SystemColors.GrayText), TextFormatFlags.WordBreak Or TextFormatFlags.Left)
            End Using
        End Sub
    End Class

End Namespace
