' Job 4: start and trial gate.
Public Class StartTests
    <Fact>
    Public Sub ContinueTrialTakesOneRunAndOpensAnUntitledDocument()
        Ui.Run(Sub()
                   Settings.RunsLeft = 30
                   StartMemoPad()
                   Assert.Equal(29, Settings.RunsLeft)
                   Assert.Equal("MemoPad 12.0 - Untitled", Forms.Form1.Text)
                   Assert.True(Forms.Form1.RichEditControl.Enabled)
               End Sub)
    End Sub
End Class
