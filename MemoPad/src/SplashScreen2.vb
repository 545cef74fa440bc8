''' <summary>
''' Handles its own Load event with an empty handler, so loading adds no behavior.
''' </summary>
Public NotInheritable Class SplashScreen2
#Region "Splash Screen Initialize"
    
    Private Sub SplashScreen2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

#End Region
End Class
