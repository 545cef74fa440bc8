Imports DevExpress.XtraBars.Ribbon

' Themes and the theme picker, the Options tiles, the general settings.
Public Class SettingsTests

    <Fact>
    Public Sub FreeThemesAreSavedAndAppliedPremiumOnesGoToAnUnpaidPurchase()
        Ui.Run(Sub()
                   StartMemoPad()
                   Dim Ribbon = Forms.Form1.RibbonControl1
                   Dim Look = Forms.Form1.DefaultLookAndFeel1.LookAndFeel
                   ' These four values are restored at the end, so later tests see the same theme
                   ' and ribbon.
                   Dim Before = (Settings.Theme, Look.SkinName, Ribbon.RibbonStyle, Ribbon.ApplicationIcon)
                   ' The wizard: a free theme is saved and applied, and Apply keeps it; Cancel writes back the theme it opened with.
                   Dim Wizard As Themes = Forms.Themes
                   ' Wizard buttons are found by their text, which includes the mnemonic
                   ' ampersand, as in "&Apply". First throws if no button has that text.
                   Dim Press = Sub(Text As String) Wizard.WizardControl1.Controls.OfType(Of Button)().First(Function(b) b.Text = Text).PerformClick()
                   Wizard.Show()
                   Pump()
                   ' The setting is stored as "Office2007Black", while the skin name has spaces.
                   Wizard.SimpleButton5.PerformClick()
                   Settings.Reload()
                   Assert.Equal("Office2007Black", Settings.Theme)
                   Assert.Equal("Office 2007 Black", Look.SkinName)
                   Assert.Equal(RibbonControlStyle.Office2007, Ribbon.RibbonStyle)
                   ' Picking a theme also moves the wizard to its completion page.
                   Assert.Same(Wizard.CompletionWizardPage1, Wizard.WizardControl1.SelectedPage)
                   Press("&Apply")
                   Settings.Reload()
                   Assert.Equal("Office2007Black", Settings.Theme)
                   Assert.False(Wizard.Visible)
                   Wizard = Forms.Themes
                   Wizard.Show()
                   Pump()
                   ' Another theme is picked, and then Cancel writes back the theme the wizard
                   ' opened with, so Office2007Black is expected again.
                   Wizard.SimpleButton4.PerformClick()
                   Press("Cancel")
                   Settings.Reload()
                   Assert.Equal("Office2007Black", Settings.Theme)
                   Assert.False(Wizard.Visible)
                   ' The picker: a free tile, then a premium one whose purchase answers unpaid.
                   Dim Picker As SelectTheme = Forms.SelectTheme
                   Picker.Show()
                   Pump()
                   ScreensTests.Click(Picker.TileItem12)
                   Settings.Reload()
                   Assert.Equal("Office2010Black", Settings.Theme)
                   Assert.Equal("Office 2010 Black", Look.SkinName)
                   Assert.Equal(RibbonControlStyle.Office2010, Ribbon.RibbonStyle)
                   ' The Office 2010 style is expected to leave the ribbon without an application
                   ' icon.
                   Assert.Null(Ribbon.ApplicationIcon)
                   Dim Count As Integer = Messages.Count
                   ' The purchase window is answered through BeginInvoke, which presses its accept
                   ' button and then closes it.
                   WhenShown(Of LoginPurchase)(Sub(f) f.BeginInvoke(Sub()
                                                                        f.AcceptButton.PerformClick()
                                                                        f.Close()
                                                                    End Sub))
                   ScreensTests.Click(Picker.TileItem4)
                   ' The premium tile records its theme name in premiumtheme even though the
                   ' purchase fails.
                   Assert.Equal("Valentine", Forms.Themes.premiumtheme)
                   Assert.Equal(Count + 1, Messages.Count)
                   Assert.EndsWith("The theme was not bought.", Messages.Last())
                   Settings.Reload()
                   ' An unpaid purchase leaves the stored theme and the skin as the free tile set
                   ' them.
                   Assert.Equal("Office2010Black", Settings.Theme)
                   Assert.Equal("Office 2010 Black", Look.SkinName)
                   ' Closing the picker and restoring the four values leaves the application as it
                   ' was before the test.
                   Picker.Close()
                   Settings.Theme = Before.Item1
                   Settings.Save()
                   Look.SkinName = Before.Item2
                   Ribbon.RibbonStyle = Before.Item3
                   Ribbon.ApplicationIcon = Before.Item4
               End Sub)
    End Sub

    <Fact>
    Public Sub OptionsTilesOpenTheThemeAndGeneralScreens()
        Ui.Run(Sub()
                   StartMemoPad()
                   Dim Screen As Options = Forms.Options
                   Screen.Show()
                   Pump()
                   Dim Opened As New List(Of String)
                   WhenShown(Of SelectTheme)(Sub(f)
                                                 Opened.Add("Theme")
                                                 f.Close()
                                             End Sub)
                   ' Each handler is registered just before its tile is clicked, so the list order
                   ' shows that the theme tile opened the picker and the general tile opened the
                   ' settings screen.
                   ScreensTests.Click(Screen.TileItem1)
                   WhenShown(Of OptimizeManually)(Sub(f)
                                                      Opened.Add("General")
                                                      f.Close()
                                                  End Sub)
                   ScreensTests.Click(Screen.TileItem2)
                   Assert.Equal({"Theme", "General"}, Opened)
                   Screen.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub GeneralSettingsSwitchesSaveAndResetRestoresTheDefaults()
        Ui.Run(Sub()
                   StartMemoPad()
                   Dim Screen As OptimizeManually = Forms.OptimizeManually
                   Screen.Show()
                   Pump()
                   ' The spell-checker setting is kept so it can be put back at the end.
                   Dim SpellCheckerWas As Boolean = Settings.EnableSpellChecker
                   Dim Switches = {Screen.SwitchButton1, Screen.SwitchButton2, Screen.SwitchButton3, Screen.SwitchButton4,
                                   Screen.SwitchButton6, Screen.SwitchButton7}
                   Dim Stored = Function() {Settings.EnableThemes, Settings.EnableAutomaticUpdates, Settings.EnableCleverFeatures,
                                            Settings.Internet, Settings.EnableSnackTab, Settings.SpellChecker, Settings.EnableSpellChecker}
                   ' Turning every switch off must store False in all seven settings.
                   For Each Switch In Switches
                       Switch.Value = False
                   Next
                   Settings.Reload()
                   Assert.Equal({False, False, False, False, False, False, False}, Stored())
                   ' Settings access is turned off and saved first, so the reset must also bring
                   ' it back to True.
                   Settings.EnableSettingsAccess = False
                   Settings.Save()
                   ' Button2 resets the settings, saves the defaults, reports success and hides
                   ' the screen.
                   Screen.Button2.PerformClick()
                   Settings.Reload()
                   Assert.Equal({True, True, True, True, True, True, True}, Stored())
                   Assert.True(Settings.EnableSettingsAccess)
                   Assert.StartsWith("Settings have successfully been restored", Messages.Last())
                   Assert.False(Screen.Visible)
                   ' Only the spell-checker setting is put back to its value from before the test.
                   Settings.EnableSpellChecker = SpellCheckerWas
                   Settings.Save()
               End Sub)
    End Sub
End Class
