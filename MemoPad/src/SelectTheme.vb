''' <summary>
''' Lets the user pick an editor skin from a grid of tiles, with two paths. Premium tiles only store
''' a skin name in the premiumtheme field of the default Themes form and then open the default
''' LoginPurchase form modally, so this class never applies those skins itself. The three Office
''' 2010 tiles apply their skin at once: they persist the choice in user settings and then change
''' the skin, ribbon style and icon on the default Form1 instance. There is no shared state in this
''' class beyond those other forms' members.
''' </summary>
Public Class SelectTheme
    ''' <summary>
    ''' Clicks on the tile control's empty area do nothing; each tile's own ItemClick handler does
    ''' the work.
    ''' </summary>
    Private Sub TileControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileControl1.Click

    End Sub

    Private Sub TileItem1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem1.ItemClick
        ' The name is stored before ShowDialog, which blocks until the dialog closes, so the value
        ' is already in place while the dialog is open; after this tile, premiumtheme holds
        ' "Foggy".
        My.Forms.Themes.premiumtheme = "Foggy"
        My.Forms.LoginPurchase.ShowDialog()
    End Sub


    Private Sub TileItem2_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem2.ItemClick
        My.Forms.Themes.premiumtheme = "Summer 2008"
        My.Forms.LoginPurchase.ShowDialog()
    End Sub

    Private Sub TileItem7_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem7.ItemClick
        My.Forms.Themes.premiumtheme = "Pumpkin"
        My.Forms.LoginPurchase.ShowDialog()
    End Sub

    Private Sub TileItem8_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem8.ItemClick
        My.Forms.Themes.premiumtheme = "Blueprint"
        My.Forms.LoginPurchase.ShowDialog()
    End Sub

    Private Sub TileItem3_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem3.ItemClick
        My.Forms.Themes.premiumtheme = "Whiteprint"
        My.Forms.LoginPurchase.ShowDialog()
    End Sub

    Private Sub TileItem4_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem4.ItemClick
        My.Forms.Themes.premiumtheme = "Valentine"
        My.Forms.LoginPurchase.ShowDialog()
    End Sub

    Private Sub TileItem5_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs)
        My.Forms.Themes.premiumtheme = "Office 2007 Pink"
        My.Forms.LoginPurchase.ShowDialog()
    End Sub

    Private Sub TileItem9_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem9.ItemClick
        My.Forms.Themes.premiumtheme = "Seven"
        My.Forms.LoginPurchase.ShowDialog()
    End Sub

    Private Sub TileItem10_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem10.ItemClick
        My.Forms.Themes.premiumtheme = "Seven Classic"
        My.Forms.LoginPurchase.ShowDialog()
    End Sub


    Private Sub TileItem6_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem6.ItemClick
        ' The stored value has no spaces ("Office2010Blue"), while the skin name applied below has
        ' them ("Office 2010 Blue"), so the two strings are not interchangeable.
        My.Settings.Theme = "Office2010Blue"
        My.Settings.Save()
        ' Save writes the user settings out, and Reload then reads them back, so the in-memory
        ' values match what was saved.
        My.Settings.Reload()
        ' These changes go to the default Form1 instance, so an open main window only shows them
        ' if it is that instance.
        Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        Form1.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2010
        Form1.RibbonControl1.ApplicationIcon = Nothing
    End Sub


    Private Sub TileItem11_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem11.ItemClick
        ' This follows the same steps as the Blue tile; only the stored value and the skin name
        ' differ.
        My.Settings.Theme = "Office2010Silver"
        My.Settings.Save()
        My.Settings.Reload()
        Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Silver"
        Form1.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2010
        Form1.RibbonControl1.ApplicationIcon = Nothing
    End Sub

    Private Sub TileItem12_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem12.ItemClick
        My.Settings.Theme = "Office2010Black"
        My.Settings.Save()
        My.Settings.Reload()
        Form1.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Black"
        Form1.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2010
        Form1.RibbonControl1.ApplicationIcon = Nothing
    End Sub

    Private Sub TileItem5_ItemClick_1(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem5.ItemClick
        ' This follows the same pattern as the other premium tiles: the name is set first, then
        ' the modal dialog opens.
        My.Forms.Themes.premiumtheme = "Office 2007 Pink"
        My.Forms.LoginPurchase.ShowDialog()
    End Sub

    ''' <summary>
    ''' No setup runs on load, so each tile's behaviour comes only from its click handler.
    ''' </summary>
    Private Sub SelectTheme_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
