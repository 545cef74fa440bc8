Partial Class Form1
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GalleryItemGroup1 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim GalleryItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItem2 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItem3 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItem4 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItem5 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim GalleryItem6 As DevExpress.XtraBars.Ribbon.GalleryItem = New DevExpress.XtraBars.Ribbon.GalleryItem()
        Dim TaskDialogButton1 As C1.Win.C1Win7Pack.TaskDialogButton = New C1.Win.C1Win7Pack.TaskDialogButton()
        Dim TaskDialogButton2 As C1.Win.C1Win7Pack.TaskDialogButton = New C1.Win.C1Win7Pack.TaskDialogButton()
        Dim TaskDialogButton3 As C1.Win.C1Win7Pack.TaskDialogButton = New C1.Win.C1Win7Pack.TaskDialogButton()
        Dim TaskDialogButton4 As C1.Win.C1Win7Pack.TaskDialogButton = New C1.Win.C1Win7Pack.TaskDialogButton()
        Dim TaskDialogButton5 As C1.Win.C1Win7Pack.TaskDialogButton = New C1.Win.C1Win7Pack.TaskDialogButton()
        Dim TaskDialogButton6 As C1.Win.C1Win7Pack.TaskDialogButton = New C1.Win.C1Win7Pack.TaskDialogButton()
        Dim TaskDialogButton7 As C1.Win.C1Win7Pack.TaskDialogButton = New C1.Win.C1Win7Pack.TaskDialogButton()
        Dim TaskDialogButton8 As C1.Win.C1Win7Pack.TaskDialogButton = New C1.Win.C1Win7Pack.TaskDialogButton()
        Dim TaskDialogButton9 As C1.Win.C1Win7Pack.TaskDialogButton = New C1.Win.C1Win7Pack.TaskDialogButton()
        Dim TaskDialogButton10 As C1.Win.C1Win7Pack.TaskDialogButton = New C1.Win.C1Win7Pack.TaskDialogButton()
        Dim ThumbButton1 As C1.Win.C1Win7Pack.ThumbButton = New C1.Win.C1Win7Pack.ThumbButton()
        Dim ThumbButton2 As C1.Win.C1Win7Pack.ThumbButton = New C1.Win.C1Win7Pack.ThumbButton()
        Dim ThumbButton3 As C1.Win.C1Win7Pack.ThumbButton = New C1.Win.C1Win7Pack.ThumbButton()
        Dim ThumbButton4 As C1.Win.C1Win7Pack.ThumbButton = New C1.Win.C1Win7Pack.ThumbButton()
        Dim ThumbButton5 As C1.Win.C1Win7Pack.ThumbButton = New C1.Win.C1Win7Pack.ThumbButton()
        Dim ThumbButton6 As C1.Win.C1Win7Pack.ThumbButton = New C1.Win.C1Win7Pack.ThumbButton()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem17 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem18 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem19 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem21 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem22 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem24 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem28 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem34 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem77 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem78 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem79 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem80 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem81 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem82 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.ZoomTrack = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemZoomTrackBar3 = New DevExpress.XtraEditors.Repository.RepositoryItemZoomTrackBar()
        Me.RibbonGalleryBarItem1 = New DevExpress.XtraBars.RibbonGalleryBarItem()
        Me.HomeRibbonPage1 = New DevExpress.XtraRichEdit.UI.HomeRibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.InsertRibbonPage1 = New DevExpress.XtraRichEdit.UI.InsertRibbonPage()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.PageLayoutRibbonPage1 = New DevExpress.XtraRichEdit.UI.PageLayoutRibbonPage()
        Me.ReferencesRibbonPage1 = New DevExpress.XtraRichEdit.UI.ReferencesRibbonPage()
        Me.MailingsRibbonPage1 = New DevExpress.XtraRichEdit.UI.MailingsRibbonPage()
        Me.ReviewRibbonPage1 = New DevExpress.XtraRichEdit.UI.ReviewRibbonPage()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ViewRibbonPage1 = New DevExpress.XtraRichEdit.UI.ViewRibbonPage()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.HeaderFooterToolsDesignRibbonPage1 = New DevExpress.XtraRichEdit.UI.HeaderFooterToolsDesignRibbonPage()
        Me.TableDesignRibbonPage1 = New DevExpress.XtraRichEdit.UI.TableDesignRibbonPage()
        Me.TableLayoutRibbonPage1 = New DevExpress.XtraRichEdit.UI.TableLayoutRibbonPage()
        Me.FloatingPictureToolsRibbonPageCategory1 = New DevExpress.XtraRichEdit.UI.FloatingPictureToolsRibbonPageCategory()
        Me.FloatingPictureToolsFormatPage1 = New DevExpress.XtraRichEdit.UI.FloatingPictureToolsFormatPage()
        Me.ribbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.RichEditControl = New DevExpress.XtraRichEdit.RichEditControl()
        Me.C1TaskDialog1 = New C1.Win.C1Win7Pack.C1TaskDialog(Me.components)
        Me.C1TaskDialog2 = New C1.Win.C1Win7Pack.C1TaskDialog(Me.components)
        Me.C1TaskDialog3 = New C1.Win.C1Win7Pack.C1TaskDialog(Me.components)
        Me.C1TaskDialog4 = New C1.Win.C1Win7Pack.C1TaskDialog(Me.components)
        Me.C1TaskbarButton1 = New C1.Win.C1Win7Pack.C1TaskbarButton(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.WebClient1 = New System.Net.WebClient()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.SpellChecker1 = New DevExpress.XtraSpellChecker.SpellChecker()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemZoomTrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem4, Me.BarButtonItem5, Me.BarButtonItem6, Me.BarButtonItem7, Me.BarButtonItem13, Me.BarButtonItem14, Me.BarButtonItem15, Me.BarButtonItem16, Me.BarButtonItem17, Me.BarButtonItem18, Me.BarButtonItem19, Me.BarButtonItem21, Me.BarButtonItem22, Me.BarButtonItem24, Me.BarButtonItem28, Me.BarButtonItem34, Me.BarButtonItem77, Me.BarButtonItem78, Me.BarButtonItem79, Me.BarButtonItem80, Me.BarButtonItem81, Me.BarButtonItem82, Me.BarStaticItem2, Me.ZoomTrack, Me.RibbonGalleryBarItem1})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.PageCategories.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageCategory() {Me.FloatingPictureToolsRibbonPageCategory1})
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.HomeRibbonPage1, Me.InsertRibbonPage1, Me.PageLayoutRibbonPage1, Me.ReferencesRibbonPage1, Me.MailingsRibbonPage1, Me.ReviewRibbonPage1, Me.ViewRibbonPage1, Me.RibbonPage1, Me.HeaderFooterToolsDesignRibbonPage1, Me.TableDesignRibbonPage1, Me.TableLayoutRibbonPage1})
        Me.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2010
        Me.RibbonControl1.Size = New System.Drawing.Size(1000, 144)
        Me.RibbonControl1.StatusBar = Me.ribbonStatusBar1
        Me.RibbonControl1.Toolbar.ItemLinks.Add(Me.BarButtonItem22)
        Me.RibbonControl1.Toolbar.ItemLinks.Add(Me.BarButtonItem7)
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "New"
        Me.BarButtonItem4.Id = 1
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Open"
        Me.BarButtonItem6.Id = 2
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Save"
        Me.BarButtonItem5.Id = 3
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItem28
        '
        Me.BarButtonItem28.Caption = "Save As"
        Me.BarButtonItem28.Id = 4
        Me.BarButtonItem28.Name = "BarButtonItem28"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Blank Page"
        Me.BarButtonItem1.Id = 5
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Open"
        Me.BarButtonItem7.Id = 6
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'BarButtonItem22
        '
        Me.BarButtonItem22.Caption = "Save"
        Me.BarButtonItem22.Id = 7
        Me.BarButtonItem22.Name = "BarButtonItem22"
        '
        'BarButtonItem13
        '
        Me.BarButtonItem13.Caption = "Facebook"
        Me.BarButtonItem13.Id = 8
        Me.BarButtonItem13.Name = "BarButtonItem13"
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Caption = "Google"
        Me.BarButtonItem14.Id = 9
        Me.BarButtonItem14.Name = "BarButtonItem14"
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = "eBay"
        Me.BarButtonItem15.Id = 10
        Me.BarButtonItem15.Name = "BarButtonItem15"
        '
        'BarButtonItem18
        '
        Me.BarButtonItem18.Caption = "Yahoo"
        Me.BarButtonItem18.Id = 11
        Me.BarButtonItem18.Name = "BarButtonItem18"
        '
        'BarButtonItem19
        '
        Me.BarButtonItem19.Caption = "Bing"
        Me.BarButtonItem19.Id = 12
        Me.BarButtonItem19.Name = "BarButtonItem19"
        '
        'BarButtonItem16
        '
        Me.BarButtonItem16.Caption = "Translate to French"
        Me.BarButtonItem16.Id = 13
        Me.BarButtonItem16.Name = "BarButtonItem16"
        '
        'BarButtonItem24
        '
        Me.BarButtonItem24.Caption = "Download File"
        Me.BarButtonItem24.Id = 14
        Me.BarButtonItem24.Name = "BarButtonItem24"
        '
        'BarButtonItem34
        '
        Me.BarButtonItem34.Caption = "Show Image"
        Me.BarButtonItem34.Id = 15
        Me.BarButtonItem34.Name = "BarButtonItem34"
        '
        'BarButtonItem80
        '
        Me.BarButtonItem80.Caption = "Snack Help"
        Me.BarButtonItem80.Id = 16
        Me.BarButtonItem80.Name = "BarButtonItem80"
        '
        'BarButtonItem21
        '
        Me.BarButtonItem21.Caption = "Date and Time"
        Me.BarButtonItem21.Id = 17
        Me.BarButtonItem21.Name = "BarButtonItem21"
        '
        'BarButtonItem81
        '
        Me.BarButtonItem81.Caption = "Clipart"
        Me.BarButtonItem81.Id = 18
        Me.BarButtonItem81.Name = "BarButtonItem81"
        '
        'BarButtonItem17
        '
        Me.BarButtonItem17.Caption = "Lock this doc!"
        Me.BarButtonItem17.Id = 19
        Me.BarButtonItem17.Name = "BarButtonItem17"
        '
        'BarButtonItem82
        '
        Me.BarButtonItem82.Caption = "100%"
        Me.BarButtonItem82.Id = 20
        Me.BarButtonItem82.Name = "BarButtonItem82"
        '
        'BarButtonItem77
        '
        Me.BarButtonItem77.Caption = "Page 1 of 1"
        Me.BarButtonItem77.Id = 21
        Me.BarButtonItem77.Name = "BarButtonItem77"
        '
        'BarButtonItem78
        '
        Me.BarButtonItem78.Caption = "Words: 0"
        Me.BarButtonItem78.Id = 22
        Me.BarButtonItem78.Name = "BarButtonItem78"
        '
        'BarButtonItem79
        '
        Me.BarButtonItem79.Caption = "Lines: 1"
        Me.BarButtonItem79.Id = 23
        Me.BarButtonItem79.Name = "BarButtonItem79"
        '
        'BarStaticItem2
        '
        Me.BarStaticItem2.Caption = "Feedback"
        Me.BarStaticItem2.Id = 24
        Me.BarStaticItem2.Name = "BarStaticItem2"
        '
        'ZoomTrack
        '
        Me.ZoomTrack.Caption = "100%"
        Me.ZoomTrack.Edit = Me.RepositoryItemZoomTrackBar3
        Me.ZoomTrack.EditValue = 100
        Me.ZoomTrack.Id = 25
        Me.ZoomTrack.Name = "ZoomTrack"
        Me.ZoomTrack.Width = 150
        '
        'RepositoryItemZoomTrackBar3
        '
        Me.RepositoryItemZoomTrackBar3.Maximum = 300
        Me.RepositoryItemZoomTrackBar3.Minimum = 10
        Me.RepositoryItemZoomTrackBar3.Name = "RepositoryItemZoomTrackBar3"
        '
        'RibbonGalleryBarItem1
        '
        Me.RibbonGalleryBarItem1.Caption = "Font Presets"
        GalleryItem1.Caption = "Calibri"
        GalleryItem1.Description = "11"
        GalleryItem1.Hint = ""
        GalleryItem1.Tag = "0,0,0"
        GalleryItem2.Caption = "Cambria"
        GalleryItem2.Description = "16"
        GalleryItem2.Hint = "Bold"
        GalleryItem2.Tag = "23,54,93"
        GalleryItem3.Caption = "Calibri"
        GalleryItem3.Description = "14"
        GalleryItem3.Hint = "Bold"
        GalleryItem3.Tag = "79,129,189"
        GalleryItem4.Caption = "Georgia"
        GalleryItem4.Description = "12"
        GalleryItem4.Hint = "Italic"
        GalleryItem4.Tag = "89,89,89"
        GalleryItem5.Caption = "Arial"
        GalleryItem5.Description = "12"
        GalleryItem5.Hint = "Bold AllCaps"
        GalleryItem5.Tag = "192,0,0"
        GalleryItem6.Caption = "Times New Roman"
        GalleryItem6.Description = "12"
        GalleryItem6.Hint = "Underline"
        GalleryItem6.Tag = "0,0,128"
        GalleryItemGroup1.Caption = "Presets"
        GalleryItemGroup1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {GalleryItem1, GalleryItem2, GalleryItem3, GalleryItem4, GalleryItem5, GalleryItem6})
        Me.RibbonGalleryBarItem1.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup1})
        Me.RibbonGalleryBarItem1.Id = 26
        Me.RibbonGalleryBarItem1.Name = "RibbonGalleryBarItem1"
        '
        'HomeRibbonPage1
        '
        Me.HomeRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup6})
        Me.HomeRibbonPage1.Name = "HomeRibbonPage1"
        Me.HomeRibbonPage1.Text = "Home"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem4)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem6)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem5)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem28)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "File"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.ItemLinks.Add(Me.RibbonGalleryBarItem1)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.Text = "Font Presets"
        '
        'InsertRibbonPage1
        '
        Me.InsertRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup3})
        Me.InsertRibbonPage1.Name = "InsertRibbonPage1"
        Me.InsertRibbonPage1.Text = "Insert"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItem21)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItem81)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Insert"
        '
        'PageLayoutRibbonPage1
        '
        Me.PageLayoutRibbonPage1.Name = "PageLayoutRibbonPage1"
        Me.PageLayoutRibbonPage1.Text = "Page Layout"
        '
        'ReferencesRibbonPage1
        '
        Me.ReferencesRibbonPage1.Name = "ReferencesRibbonPage1"
        Me.ReferencesRibbonPage1.Text = "References"
        '
        'MailingsRibbonPage1
        '
        Me.MailingsRibbonPage1.Name = "MailingsRibbonPage1"
        Me.MailingsRibbonPage1.Text = "Mailings"
        '
        'ReviewRibbonPage1
        '
        Me.ReviewRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup4})
        Me.ReviewRibbonPage1.Name = "ReviewRibbonPage1"
        Me.ReviewRibbonPage1.Text = "Review"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem17)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Protect"
        '
        'ViewRibbonPage1
        '
        Me.ViewRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup5})
        Me.ViewRibbonPage1.Name = "ViewRibbonPage1"
        Me.ViewRibbonPage1.Text = "View"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarButtonItem82)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.Text = "Zoom"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Snack"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem13)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem14)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem15)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem18)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem19)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem16)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem24)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem34)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem80)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Snack"
        '
        'HeaderFooterToolsDesignRibbonPage1
        '
        Me.HeaderFooterToolsDesignRibbonPage1.Name = "HeaderFooterToolsDesignRibbonPage1"
        Me.HeaderFooterToolsDesignRibbonPage1.Text = "Header && Footer"
        Me.HeaderFooterToolsDesignRibbonPage1.Visible = False
        '
        'TableDesignRibbonPage1
        '
        Me.TableDesignRibbonPage1.Name = "TableDesignRibbonPage1"
        Me.TableDesignRibbonPage1.Text = "Table Design"
        Me.TableDesignRibbonPage1.Visible = False
        '
        'TableLayoutRibbonPage1
        '
        Me.TableLayoutRibbonPage1.Name = "TableLayoutRibbonPage1"
        Me.TableLayoutRibbonPage1.Text = "Table Layout"
        Me.TableLayoutRibbonPage1.Visible = False
        '
        'FloatingPictureToolsRibbonPageCategory1
        '
        Me.FloatingPictureToolsRibbonPageCategory1.Name = "FloatingPictureToolsRibbonPageCategory1"
        Me.FloatingPictureToolsRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.FloatingPictureToolsFormatPage1})
        Me.FloatingPictureToolsRibbonPageCategory1.Text = "Picture Tools"
        Me.FloatingPictureToolsRibbonPageCategory1.Visible = False
        '
        'FloatingPictureToolsFormatPage1
        '
        Me.FloatingPictureToolsFormatPage1.Name = "FloatingPictureToolsFormatPage1"
        Me.FloatingPictureToolsFormatPage1.Text = "Format"
        Me.FloatingPictureToolsFormatPage1.Visible = False
        '
        'ribbonStatusBar1
        '
        Me.ribbonStatusBar1.ItemLinks.Add(Me.BarButtonItem77)
        Me.ribbonStatusBar1.ItemLinks.Add(Me.BarButtonItem78)
        Me.ribbonStatusBar1.ItemLinks.Add(Me.BarButtonItem79)
        Me.ribbonStatusBar1.ItemLinks.Add(Me.BarStaticItem2)
        Me.ribbonStatusBar1.ItemLinks.Add(Me.BarButtonItem82)
        Me.ribbonStatusBar1.ItemLinks.Add(Me.ZoomTrack)
        Me.ribbonStatusBar1.Location = New System.Drawing.Point(0, 656)
        Me.ribbonStatusBar1.Name = "ribbonStatusBar1"
        Me.ribbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.ribbonStatusBar1.Size = New System.Drawing.Size(1000, 24)
        '
        'RichEditControl
        '
        Me.RichEditControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichEditControl.Location = New System.Drawing.Point(0, 144)
        Me.RichEditControl.Name = "RichEditControl"
        Me.RichEditControl.Size = New System.Drawing.Size(1000, 512)
        Me.RichEditControl.TabIndex = 0
        '
        'C1TaskDialog1
        '
        TaskDialogButton1.Name = "Save"
        TaskDialogButton1.Text = "Save"
        TaskDialogButton2.Name = "Don't Save"
        TaskDialogButton2.Text = "Don't Save"
        TaskDialogButton3.Name = "Cancel"
        TaskDialogButton3.Text = "Cancel"
        Me.C1TaskDialog1.CustomButtons.AddRange(New C1.Win.C1Win7Pack.TaskDialogButton() {TaskDialogButton1, TaskDialogButton2, TaskDialogButton3})
        Me.C1TaskDialog1.MainInstruction = "Do you want to save changes to Untitled?"
        Me.C1TaskDialog1.WindowTitle = "MemoPad"
        '
        'C1TaskDialog2
        '
        TaskDialogButton4.Name = "Save"
        TaskDialogButton4.Text = "Save"
        TaskDialogButton5.Name = "Don't Save"
        TaskDialogButton5.Text = "Don't Save"
        TaskDialogButton6.Name = "Cancel"
        TaskDialogButton6.Text = "Cancel"
        Me.C1TaskDialog2.CustomButtons.AddRange(New C1.Win.C1Win7Pack.TaskDialogButton() {TaskDialogButton4, TaskDialogButton5, TaskDialogButton6})
        Me.C1TaskDialog2.MainInstruction = "Do you want to save changes to Untitled?"
        Me.C1TaskDialog2.WindowTitle = "MemoPad"
        '
        'C1TaskDialog3
        '
        TaskDialogButton7.Name = "Download Complete"
        TaskDialogButton7.Text = "Download Complete"
        Me.C1TaskDialog3.CustomButtons.AddRange(New C1.Win.C1Win7Pack.TaskDialogButton() {TaskDialogButton7})
        Me.C1TaskDialog3.FooterText = "Please wait..."
        Me.C1TaskDialog3.MainInstruction = "Downloading file..."
        Me.C1TaskDialog3.ProgressBar.Visible = True
        Me.C1TaskDialog3.WindowTitle = "MemoPad - Download"
        '
        'C1TaskDialog4
        '
        TaskDialogButton8.Name = "Save"
        TaskDialogButton8.Text = "Save"
        TaskDialogButton9.Name = "Don't Save"
        TaskDialogButton9.Text = "Don't Save"
        TaskDialogButton10.Name = "Cancel"
        TaskDialogButton10.Text = "Cancel"
        Me.C1TaskDialog4.CustomButtons.AddRange(New C1.Win.C1Win7Pack.TaskDialogButton() {TaskDialogButton8, TaskDialogButton9, TaskDialogButton10})
        Me.C1TaskDialog4.MainInstruction = "Do you want to save changes to Untitled?"
        Me.C1TaskDialog4.WindowTitle = "MemoPad"
        '
        'C1TaskbarButton1
        '
        Me.C1TaskbarButton1.ContainerForm = Me
        ThumbButton1.Name = "New Document"
        ThumbButton1.ToolTip = "New"
        ThumbButton2.Name = "Open Document"
        ThumbButton2.ToolTip = "Open"
        ThumbButton3.Name = "Close Document"
        ThumbButton3.ToolTip = "Close"
        ThumbButton4.Name = "Save Document"
        ThumbButton4.ToolTip = "Save"
        ThumbButton5.Name = "Lock this doc!"
        ThumbButton5.ToolTip = "Lock"
        ThumbButton6.Name = "Register MemoPad"
        ThumbButton6.ToolTip = "Register"
        Me.C1TaskbarButton1.Thumbnail.Buttons.Add(ThumbButton1)
        Me.C1TaskbarButton1.Thumbnail.Buttons.Add(ThumbButton2)
        Me.C1TaskbarButton1.Thumbnail.Buttons.Add(ThumbButton3)
        Me.C1TaskbarButton1.Thumbnail.Buttons.Add(ThumbButton4)
        Me.C1TaskbarButton1.Thumbnail.Buttons.Add(ThumbButton5)
        Me.C1TaskbarButton1.Thumbnail.Buttons.Add(ThumbButton6)
        Me.C1TaskbarButton1.Thumbnail.Tooltip = "MemoPad 12.0"
        Me.C1TaskbarButton1.WindowAppID = "MemoPad"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "All files (*.*)|*.*"
        Me.SaveFileDialog1.Title = "Download file to..."
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 680)
        Me.Controls.Add(Me.RichEditControl)
        Me.Controls.Add(Me.ribbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "Form1"
        Me.Ribbon = Me.RibbonControl1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.StatusBar = Me.ribbonStatusBar1
        Me.Text = "MemoPad 12.0 - Untitled"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemZoomTrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DeleteTableItem1 As DevExpress.XtraRichEdit.UI.DeleteTableItem
    Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemZoomTrackBar3 As DevExpress.XtraEditors.Repository.RepositoryItemZoomTrackBar
    Friend WithEvents RibbonMiniToolbar1 As DevExpress.XtraBars.Ribbon.RibbonMiniToolbar
    Private WithEvents imageCollection2 As DevExpress.Utils.ImageCollection
    Private WithEvents imageCollection3 As DevExpress.Utils.ImageCollection
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents C1TaskbarButton1 As C1.Win.C1Win7Pack.C1TaskbarButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BarButtonItem13 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem14 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem15 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem16 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem18 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem19 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem20 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem22 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem23 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem25 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem26 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem27 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem29 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents RepositoryItemRichTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemRichTextEdit
    Friend WithEvents BarButtonItem28 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem32 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem33 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItem2 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarButtonItem30 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem31 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink2 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents SharedDictionaryStorage1 As DevExpress.XtraSpellChecker.SharedDictionaryStorage
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents BarButtonItem17 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem21 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem3 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem24 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem34 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Private WithEvents ribbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Private WithEvents MainRibbonPage1 As DevExpress.XtraRichEdit.UI.HomeRibbonPage
    Friend WithEvents ClipboardRibbonPageGroup2 As DevExpress.XtraRichEdit.UI.ClipboardRibbonPageGroup
    Private WithEvents CutItem2 As DevExpress.XtraRichEdit.UI.CutItem
    Private WithEvents CopyItem2 As DevExpress.XtraRichEdit.UI.CopyItem
    Private WithEvents PasteItem2 As DevExpress.XtraRichEdit.UI.PasteItem
    Friend WithEvents PasteSpecialItem2 As DevExpress.XtraRichEdit.UI.PasteSpecialItem
End Class
