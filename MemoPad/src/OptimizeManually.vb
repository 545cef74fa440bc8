' Binds a set of Boolean application settings to switch controls and writes each switch change
' straight back to persisted user settings. On load, each switch is set from its setting. Each
' ValueChanged handler then assigns the matching setting, calls Save and calls Reload. The restore
' button sets every setting to True in one save, updates the switches to match, tells the user a
' restart is needed and closes the form.
Imports DevComponents.DotNetBar.Controls

Public Class OptimizeManually

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)

        ' Clearing FastLoad is saved and reloaded before the form closes, so the stored value is
        ' written before the form goes away.
        My.Settings.FastLoad = False
        My.Settings.Save()
        My.Settings.Reload()
        Close()

    End Sub

    Private Sub SwitchButton7_ValueChanging(sender As Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' One switch drives two settings, EnableSpellChecker and SpellChecker, and keeps them equal.
    ''' Each assignment is saved and reloaded on its own, so both values are stored once the handler
    ''' finishes.
    ''' </summary>
    Private Sub SwitchButton7_ValueChanged(sender As Object, e As System.EventArgs) Handles SwitchButton7.ValueChanged
        If SwitchButton7.Value = False Then
            My.Settings.EnableSpellChecker = False
            My.Settings.Save()
            My.Settings.Reload()
            My.Settings.SpellChecker = False
            My.Settings.Save()
            My.Settings.Reload()
        Else
            My.Settings.EnableSpellChecker = True
            My.Settings.Save()
            My.Settings.Reload()
            My.Settings.SpellChecker = True
            My.Settings.Save()
            My.Settings.Reload()
        End If

    End Sub

    ''' <summary>
    ''' Like the other handlers, Save writes the new value to the user settings store and Reload
    ''' reads the stored values back into memory.
    ''' </summary>
    Private Sub SwitchButton6_ValueChanged(sender As Object, e As System.EventArgs) Handles SwitchButton6.ValueChanged
        If SwitchButton6.Value = True Then
            My.Settings.EnableSnackTab = True
            My.Settings.Save()
            My.Settings.Reload()
        Else
            My.Settings.EnableSnackTab = False
            My.Settings.Save()
            My.Settings.Reload()
        End If

    End Sub

    ''' <summary>
    ''' Both branches differ only in the value written, so the setting always ends equal to the
    ''' switch's Value.
    ''' </summary>
    Private Sub SwitchButton1_ValueChanged(sender As Object, e As System.EventArgs) Handles SwitchButton1.ValueChanged
        If SwitchButton1.Value = True Then
            My.Settings.EnableThemes = True
            My.Settings.Save()
            My.Settings.Reload()
        Else
            My.Settings.EnableThemes = False
            My.Settings.Save()
            My.Settings.Reload()
        End If

    End Sub

    ''' <summary>
    ''' Only SpellChecker is read for switch 7, so the switch shows SpellChecker even if a stored
    ''' EnableSpellChecker differs from it.
    ''' </summary>
    Private Sub OptimizeManually_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        If My.Settings.EnableThemes = True Then
            SwitchButton1.Value = True
        Else
            SwitchButton1.Value = False
        End If

        If My.Settings.EnableAutomaticUpdates = True Then
            SwitchButton2.Value = True
        Else
            SwitchButton2.Value = False
        End If

        If My.Settings.EnableCleverFeatures = True Then
            SwitchButton3.Value = True
        Else
            SwitchButton3.Value = False
        End If

        If My.Settings.Internet = True Then
            SwitchButton4.Value = True
        Else
            SwitchButton4.Value = False
        End If

        If My.Settings.EnableSnackTab = True Then
            SwitchButton6.Value = True
        Else
            SwitchButton6.Value = False
        End If

        If My.Settings.SpellChecker = True Then
            SwitchButton7.Value = True
        Else
            SwitchButton7.Value = False
        End If
    End Sub

    ''' <summary>
    ''' Stores the Internet flag that the load handler reads back into this switch next time.
    ''' </summary>
    Private Sub SwitchButton4_ValueChanged(sender As Object, e As System.EventArgs) Handles SwitchButton4.ValueChanged
        If SwitchButton4.Value = True Then
            My.Settings.Internet = True
            My.Settings.Save()
            My.Settings.Reload()
        Else
            My.Settings.Internet = False
            My.Settings.Save()
            My.Settings.Reload()
        End If
    End Sub

    Private Sub SwitchButton3_ValueChanged(sender As Object, e As System.EventArgs) Handles SwitchButton3.ValueChanged
        If SwitchButton3.Value = True Then
            My.Settings.EnableCleverFeatures = True
            My.Settings.Save()
            My.Settings.Reload()
        Else
            My.Settings.EnableCleverFeatures = False
            My.Settings.Save()
            My.Settings.Reload()
        End If
    End Sub

    Private Sub Label1_Click(sender As System.Object, e As System.EventArgs) Handles Label1.Click

    End Sub

    ''' <summary>
    ''' Value is Boolean, so the ElseIf covers exactly the same case a plain Else would.
    ''' </summary>
    Private Sub SwitchButton2_ValueChanged(sender As Object, e As System.EventArgs) Handles SwitchButton2.ValueChanged
        If SwitchButton2.Value = True Then
            My.Settings.EnableAutomaticUpdates = True
            My.Settings.Save()
            My.Settings.Reload()
        ElseIf SwitchButton2.Value = False Then
            My.Settings.EnableAutomaticUpdates = False
            My.Settings.Save()
            My.Settings.Reload()
        End If
    End Sub

    ''' <summary>
    ''' Also sets EnableSettingsAccess, which no switch on this form shows. One Save after all seven
    ''' assignments stores them together.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        My.Settings.EnableAutomaticUpdates = True
        My.Settings.EnableCleverFeatures = True
        My.Settings.Internet = True
        My.Settings.EnableSettingsAccess = True
        My.Settings.EnableSnackTab = True
        My.Settings.SpellChecker = True
        My.Settings.EnableThemes = True
        My.Settings.Save()
        My.Settings.Reload()

        ' The switches are updated after the save so the form matches the restored values. Any
        ' ValueChanged handler that runs here only writes the same True values again.
        SwitchButton1.Value = True
        SwitchButton2.Value = True
        SwitchButton3.Value = True
        SwitchButton4.Value = True
        SwitchButton6.Value = True
        SwitchButton7.Value = True

        MsgBox("Settings have successfully been restored. Restart is required to apply changes.", MsgBoxStyle.Information, "MemoPad")

        Close()
    End Sub

    ''' <summary>
    ''' Nothing is saved here, because each switch has already stored its own change. The handler
    ''' only shows the restart notice and closes.
    ''' </summary>
    Private Sub WarningBox2_OptionsClick(sender As Object, e As System.EventArgs) Handles WarningBox2.OptionsClick
        MsgBox("You have successfully optimized MemoPad, for changes to take affect restart MemoPad.", MsgBoxStyle.Information, "MemoPad")
        Close()
    End Sub
End Class
