' Sets up a skinned ribbon form around a rich-text editor and prepares its page layout. The
' constructor applies the look-and-feel before the designer builds the controls. SetPageProperties
' sets up the document's first section in a fixed order: paper and margins, view and zoom, a
' first-page header and footer each holding a space and a blank field, and finally the modified
' flag and undo history. AllowSpeech, SavedDoc and the printing objects are public fields of the
' form.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraSpellChecker
Imports DevExpress.XtraRichEdit.Dialogs
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting.Preview
Partial Public Class Form1
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    ''' <summary>
    ''' WithEvents lets event handlers in this class attach to these controls through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents BarButtonItem77 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem78 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem79 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemZoomTrackBar1 As DevExpress.XtraEditors.Repository.RepositoryItemZoomTrackBar
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem80 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem82 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SpellChecker1 As DevExpress.XtraSpellChecker.SpellChecker
    ''' <summary>
    ''' Public, unlike most controls here, so the editor can be reached from outside the form;
    ''' SetPageProperties configures its document.
    ''' </summary>
    Public WithEvents RichEditControl As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents RepositoryItemZoomTrackBar4 As DevExpress.XtraEditors.Repository.RepositoryItemZoomTrackBar
    Friend WithEvents ZoomTrack As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTrackBar2 As DevExpress.XtraEditors.Repository.RepositoryItemTrackBar
    Friend WithEvents RepositoryItemFloatingObjectOutlineWeight2 As DevExpress.XtraRichEdit.Forms.Design.RepositoryItemFloatingObjectOutlineWeight
    Friend WithEvents RepositoryItemRichEditColorEdit1 As DevExpress.XtraRichEdit.Design.RepositoryItemRichEditColorEdit
    Friend WithEvents RepositoryItemZoomTrackBar5 As DevExpress.XtraEditors.Repository.RepositoryItemZoomTrackBar
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonGalleryBarItem1 As DevExpress.XtraBars.RibbonGalleryBarItem
    Friend WithEvents ShowEditStyleFormItem2 As DevExpress.XtraRichEdit.UI.ShowEditStyleFormItem
    Friend WithEvents BarButtonItem81 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem35 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem83 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GalleryControl1 As DevExpress.XtraBars.Ribbon.GalleryControl
    Friend WithEvents GalleryControlClient1 As DevExpress.XtraBars.Ribbon.GalleryControlClient
    Friend WithEvents GalleryControl2 As DevExpress.XtraBars.Ribbon.GalleryControl
    Friend WithEvents GalleryControl3 As DevExpress.XtraBars.Ribbon.GalleryControl
    Friend WithEvents GalleryControlClient2 As DevExpress.XtraBars.Ribbon.GalleryControlClient
    Friend WithEvents GalleryControlClient3 As DevExpress.XtraBars.Ribbon.GalleryControlClient
    Private WithEvents SplashScreenManager2 As DevExpress.XtraSplashScreen.SplashScreenManager
    ''' <summary>
    ''' Both flags start False on every new form.
    ''' </summary>
    Public AllowSpeech As Boolean = False
    ''' <summary>
    ''' Field initializers run before the constructor body, so these printing objects already exist
    ''' when InitSkins and InitializeComponent run.
    ''' </summary>
    Public printingSystem11 As New PrintingSystem
    Public printableComponentLink1 As New PrintableComponentLink
    Public SavedDoc As Boolean = False
    Public Sub New()
        ' The skin is chosen before InitializeComponent so the controls pick it up as they are
        ' created.
        InitSkins()
        InitializeComponent()
    End Sub
    Sub InitSkins()
        DevExpress.Skins.SkinManager.EnableFormSkins()
        ' Registering the bonus skins makes their names available to SetSkinStyle.
        DevExpress.UserSkins.BonusSkins.Register()
        DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle("Office 2010 Blue")
    End Sub
    Public Sub SetPageProperties()
        ' If any step throws, the remaining steps are skipped, so Modified and the undo history
        ' may stay as they were.
        Try
            ' Only Sections(0) is changed, so the document must have at least one section.
            RichEditControl.Document.Sections(0).Page.PaperKind = PaperKind.A4
            RichEditControl.Document.Sections(0).Page.Landscape = False
            ' All four margins get the same value, in the document's current measurement unit.
            RichEditControl.Document.Sections(0).Margins.Left = 300
            RichEditControl.Document.Sections(0).Margins.Right = 300
            RichEditControl.Document.Sections(0).Margins.Top = 300
            RichEditControl.Document.Sections(0).Margins.Bottom = 300
            RichEditControl.ActiveViewType = RichEditViewType.PrintLayout
            ' A ZoomFactor of 1 shows the page at 100 percent.
            RichEditControl.ActiveView.ZoomFactor = 1
            ' Begin header editing.
            Dim header As SubDocument = RichEditControl.Document.Sections(0).BeginUpdateHeader(HeaderFooterType.First)
            ' InsertText returns the range covering the single inserted space, and its End is
            ' where the field is placed.
            Dim headerRange As DocumentRange = header.InsertText(header.CreatePosition(0), " ")
            ' The field gets a blank code, and Fields.Update then computes its result inside the
            ' header.
            Dim titleField As DevExpress.XtraRichEdit.API.Native.Field = header.Fields.Add(headerRange.End, " ")
            header.Fields.Update()
            ' End header editing.
            RichEditControl.Document.Sections(0).EndUpdateHeader(header)
            RichEditControl.Document.Sections(0).DifferentFirstPage = False

            ' The footer repeats the header's steps: a space followed by a blank field.
            Dim footer As SubDocument = RichEditControl.Document.Sections(0).BeginUpdateFooter(HeaderFooterType.First)
            Dim footerRange As DocumentRange = footer.InsertText(footer.CreatePosition(0), " ")
            Dim footerField As DevExpress.XtraRichEdit.API.Native.Field = footer.Fields.Add(footerRange.End, " ")
            footer.Fields.Update()
            ' End footer editing.
            RichEditControl.Document.Sections(0).EndUpdateFooter(footer)
            RichEditControl.Document.Sections(0).DifferentFirstPage = False
            ' Clearing Modified and the undo history after setup means these changes do not count
            ' as user edits. For example, undo cannot remove the inserted header text.
            RichEditControl.Modified = False
            RichEditControl.ClearUndo()
        Catch ex As Exception

        End Try
    End Sub
End Class
