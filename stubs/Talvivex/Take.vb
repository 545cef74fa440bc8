' Stand-in for the Talvivex Points billing service (takes points from the signed-in account to buy runs; the
' service is not reachable from here): every purchase answers unpaid, so no points are taken and no runs added.
Public Module Take

    Public Sub b(points As Integer, product As String, shopUrl As String, splash As DevExpress.XtraSplashScreen.SplashScreenManager,
                 runs As DevExpress.XtraEditors.TrackBarControl, runsLabel As DevExpress.XtraEditors.LabelControl, buyer As Form)
        MsgBox("Talvivex Points did not accept the payment of " & points & " points for " & runs.Value & " runs of " & product &
               ". The purchase is unpaid and no runs were added.", MsgBoxStyle.Exclamation, "Talvivex Points")
    End Sub

End Module
