' A DevExpress label that sets its own look when built: bold 9.75-point Segoe UI, width sized to
' its text, and a plain underline.
Imports DevExpress.XtraEditors

Public Class BackstageViewLabel
	Inherits LabelControl

	Public Sub New()
		Me.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, (CByte(204)))
		' Only the width follows the text.
		Me.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
		Me.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
		Me.LineVisible = True
		Me.ShowLineShadow = False
	End Sub
End Class
