' Defines a DevExpress label that sets its own look in its constructor: bold 9.75-point Segoe UI,
' horizontal auto-size, and a centred line with no shadow.
Imports DevExpress.XtraEditors

Public Class OptionsLabel
    Inherits DevExpress.XtraEditors.LabelControl

    Public Sub New()

        Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.AutoSizeMode = LabelAutoSizeMode.Horizontal
        Me.LineLocation = DevExpress.XtraEditors.LineLocation.Center
        Me.LineVisible = True
        Me.ShowLineShadow = False
    End Sub
End Class
