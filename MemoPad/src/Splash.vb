' At splash load, the saved Theme setting is read and turned into a DevExpress skin name and
' ribbon style on Form1's look-and-feel component and ribbon. The stored theme is only honored
' when the Activated setting is true; otherwise the setting is overwritten and saved. Each branch
' is picked by exact string equality, so stored keys with and without spaces, such as
' "Office2010Blue" and "Office 2010 Blue", select different branches. Some branches also persist
' the setting with Save followed by Reload. Any exception is reported in a message box rather than
' stopping the load.
Imports System.Windows

Public Class Splash

    ''' <summary>
    ''' Form1 is reached through the Visual Basic default form instance, which is created on first
    ''' access, so these assignments configure that shared instance before it is displayed.
    ''' </summary>
    Private Sub Splash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Activated acts as a gate: without it, whatever theme the user stored is ignored
            ' below.
            If My.Settings.Activated = True Then
                ' Space-free keys like this map to DevExpress skin names that contain spaces; the
                ' branches change only the skin and the ribbon style, not the stored value.
                If My.Settings.Theme = "Office2010Blue" Then
                    Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
                    Form1.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2010
                ElseIf My.Settings.Theme = "Office2010Black" Then
                    Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Black"
                    Form1.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2010
                ElseIf My.Settings.Theme = "Office2010Silver" Then
                    Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Silver"
                    Form1.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2010
                ElseIf My.Settings.Theme = "Office 2007 Pink" Then
                    Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2007 Pink"
                    ' Office 2007-styled branches also replace the ribbon's application icon with
                    ' the resource image, while the Office 2010-styled branches leave the icon as
                    ' it is.
                    Form1.RibbonControl1.ApplicationIcon = My.Resources.MemoPad_24_24_32
                    Form1.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2007
                ElseIf My.Settings.Theme = "Valentines" Then
                    Form1.RibbonControl1.ApplicationIcon = My.Resources.MemoPad_24_24_32
                    Form1.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2007
                    Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Valentine"

                ElseIf My.Settings.Theme = "Summer 2008" Then
                    Form1.RibbonControl1.ApplicationIcon = My.Resources.MemoPad_24_24_32
                    Form1.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2007
                    Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Summer 2008"

                ElseIf My.Settings.Theme = "Pumpkin" Then
                    Form1.RibbonControl1.ApplicationIcon = My.Resources.MemoPad_24_24_32
                    Form1.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2007
                    Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Pumpkin"

                ElseIf My.Settings.Theme = "Fog" Then
                    Form1.RibbonControl1.ApplicationIcon = My.Resources.MemoPad_24_24_32
                    Form1.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2007
                    Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Foggy"

                ElseIf My.Settings.Theme = "Office 2010 Blue" Then
                    ' Writing back the same value before Save keeps the stored key in this spaced
                    ' form, and Reload rereads the persisted values so memory matches disk.
                    My.Settings.Theme = "Office 2010 Blue"
                    Form1.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2010
                    Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
                    My.Settings.Save()
                    My.Settings.Reload()
                ElseIf My.Settings.Theme = "Blueprint" Then

                    Form1.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2010
                    Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Blueprint"
                    ' Save and Reload here persist the unchanged theme; the branches above this
                    ' one do not write settings at all.
                    My.Settings.Save()
                    My.Settings.Reload()
                ElseIf My.Settings.Theme = "Whiteprint" Then

                    Form1.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2010
                    Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Whiteprint"
                    My.Settings.Save()
                    My.Settings.Reload()
                ElseIf My.Settings.Theme = "Seven" Then

                    Form1.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2010
                    Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Seven"
                    My.Settings.Save()
                    My.Settings.Reload()
                ElseIf My.Settings.Theme = "Seven Classic" Then

                    Form1.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2010
                    Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Seven Classic"
                    My.Settings.Save()
                    My.Settings.Reload()
                Else
                    ' Any theme value not matched above, including an empty string, is replaced by
                    ' "Office 2010 Silver". For example, a stored "Metro" becomes "Office 2010
                    ' Silver" and gets the Office 2010 ribbon.
                    My.Settings.Theme = "Office 2010 Silver"
                    Form1.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2010
                    Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Silver"
                    My.Settings.Save()
                    My.Settings.Reload()
                End If
            Else
                ' When not activated, the stored theme is reset on every load, while the skin
                ' applied is the silver one.
                My.Settings.Theme = "Office 2010 Blue"
                Form1.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2010
                Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Silver"
                My.Settings.Save()
                My.Settings.Reload()
            End If
        Catch ex As Exception
            ' Changes applied before the failure stay in effect, and the splash continues loading
            ' after the message closes.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR")
        End Try
    End Sub
End Class
