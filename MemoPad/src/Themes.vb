''' <summary>
''' A wizard that lets the user pick a colour scheme for Form1. Each pick is applied at once to
''' Form1's skin, ribbon style and application icon, and it is saved in My.Settings.Theme.
''' Themes_Load records the current setting and Form1's look in fields before any choice is made,
''' and the Cancel handler writes those values back, so Load must run before Cancel can restore
''' anything. Six skin buttons each save the setting, restyle Form1 and move the wizard to the next
''' page. Four other buttons store a premium theme name in a public field and open LoginPurchase
''' modally, and a link offers to relaunch the application.
''' </summary>
Public Class Themes
    ''' <summary>
    ''' Holds My.Settings.Theme as it was at Load. Because the field is public, other code can read
    ''' or overwrite the value that Cancel will restore.
    ''' </summary>
    Public theme As String
    ''' <summary>
    ''' The look of Form1 when the wizard opened, so Cancel can put it back with the setting.
    ''' </summary>
    Private skin As String, style As DevExpress.XtraBars.Ribbon.RibbonControlStyle, appicon As Bitmap
    ''' <summary>
    ''' Holds the name from the last premium button pressed. It stays set after LoginPurchase closes
    ''' and nothing in this class clears it.
    ''' </summary>
    Public premiumtheme As String
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        ' Setting values have no spaces, such as "Office2010Blue", while the matching DevExpress
        ' skin name set below does, such as "Office 2010 Blue".
        My.Settings.Theme = "Office2010Blue"
        ' Save writes the choice to disk straight away, so it persists even if Finish is never
        ' pressed. Reload then refreshes the in-memory settings from the saved store.
        My.Settings.Save()
        My.Settings.Reload()
        Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        Form1.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2010
        ' The Office 2010 picks clear the ribbon's application icon, while the 2007 picks set the
        ' MemoPad icon resource.
        Form1.RibbonControl1.ApplicationIcon = Nothing
        ' The wizard advances only after Form1 is restyled, so the next page already shows the new
        ' look.
        Me.WizardControl1.SetNextPage()
    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        My.Settings.Theme = "Office2010Black"
        My.Settings.Save()
        My.Settings.Reload()
        Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Black"
        Form1.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2010
        Form1.RibbonControl1.ApplicationIcon = Nothing
        Me.WizardControl1.SetNextPage()
    End Sub

    Private Sub SimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click
        My.Settings.Theme = "Office2010Silver"
        My.Settings.Save()
        My.Settings.Reload()
        Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Silver"
        Form1.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2010
        Form1.RibbonControl1.ApplicationIcon = Nothing
        Me.WizardControl1.SetNextPage()
    End Sub

    Private Sub SimpleButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton4.Click
        My.Settings.Theme = "Office2007Blue"
        My.Settings.Save()
        My.Settings.Reload()
        Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2007 Blue"
        Form1.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2007
        ' The Office 2007 ribbon style gets the MemoPad icon; the icon recorded at Load is what
        ' Cancel puts back.
        Form1.RibbonControl1.ApplicationIcon = My.Resources.MemoPad_24_24_32
        Me.WizardControl1.SetNextPage()
    End Sub

    Private Sub SimpleButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton5.Click
        My.Settings.Theme = "Office2007Black"
        My.Settings.Save()
        My.Settings.Reload()
        Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2007 Black"
        Form1.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2007
        Form1.RibbonControl1.ApplicationIcon = My.Resources.MemoPad_24_24_32
        Me.WizardControl1.SetNextPage()
    End Sub

    Private Sub SimpleButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton6.Click
        My.Settings.Theme = "Office2007Silver"
        My.Settings.Save()
        My.Settings.Reload()
        Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2007 Silver"
        Form1.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2007
        Form1.RibbonControl1.ApplicationIcon = My.Resources.MemoPad_24_24_32
        Me.WizardControl1.SetNextPage()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Yes relaunches the program, No leaves the wizard open, and Cancel closes only this
        ' wizard.
        Dim result As MsgBoxResult = MsgBox("Any unsaved work will be erased and lost, are you sure?", MsgBoxStyle.YesNoCancel, "Are you sure?")
        If result = MsgBoxResult.Yes Then
            Try
                ' End follows at once and stops this process without the usual form closing,
                ' leaving only the new instance. If Process.Start throws, End is skipped and the
                ' message is shown instead.
                Process.Start(Application.StartupPath & "/MemoPad.exe")
                End
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR")
            End Try
        ElseIf result = MsgBoxResult.No Then
            Exit Sub
        ElseIf result = MsgBoxResult.Cancel Then
            Me.Close()
        End If
    End Sub

    Private Sub WizardControl1_CancelClick(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles WizardControl1.CancelClick
        ' Saving here also overwrites on disk any theme that a skin button has already stored.
        My.Settings.Theme = theme
        My.Settings.Save()
        My.Settings.Reload()
        ' The recorded skin, style and icon return Form1 to exactly how it looked, including an
        ' icon of Nothing.
        Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = skin
        Form1.RibbonControl1.RibbonStyle = style
        Form1.RibbonControl1.ApplicationIcon = appicon
        Me.Close()
    End Sub

    Private Sub WizardControl1_FinishClick(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles WizardControl1.FinishClick
        ' Finish only closes the wizard, because each pick was already saved and applied when its
        ' button was clicked.
        Me.Close()
    End Sub

    Private Sub Themes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' These values are recorded before any button can change them, and Cancel depends on them.
        theme = My.Settings.Theme
        skin = Form1.DefaultLookAndFeel1.LookAndFeel.SkinName
        style = Form1.RibbonControl1.RibbonStyle
        appicon = Form1.RibbonControl1.ApplicationIcon
        ' The wizard always starts on the welcome page, each time the form loads.
        Me.WizardControl1.SelectedPage = Me.WelcomeWizardPage1
    End Sub

    Private Sub SimpleButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton7.Click
        ' The public field is set before the modal dialog opens, so it already holds the name
        ' while LoginPurchase is showing.
        premiumtheme = "Valentine"
        LoginPurchase.ShowDialog()
    End Sub

    Private Sub SimpleButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton9.Click
        premiumtheme = "Summer"
        LoginPurchase.ShowDialog()
    End Sub

    Private Sub SimpleButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton8.Click
        premiumtheme = "Pumpkin"
        LoginPurchase.ShowDialog()
    End Sub

    Private Sub SimpleButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton10.Click
        premiumtheme = "Foggy"
        LoginPurchase.ShowDialog()
    End Sub
End Class
