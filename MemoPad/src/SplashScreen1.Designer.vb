<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplashScreen1
    Inherits DevExpress.XtraSplashScreen.SplashScreen

    'SplashScreen1 overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Splash Screen Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Splash Screen Designer
    'It can be modified using the Splash Screen Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SplashScreen1))
        Me.SuspendLayout()
        '
        'SplashScreen1
        '
        Me.AllowControlsInImageMode = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.Name = "SplashScreen1"
        Me.ShowIcon = False
        Me.ShowMode = DevExpress.XtraSplashScreen.ShowMode.Image
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.SplashImage = SplashScreenImages.MemoPad12Splash
        Me.ResumeLayout(False)

    End Sub

End Class
