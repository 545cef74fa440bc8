' Builds font presets in a ribbon gallery, draws them, and applies a clicked one to the rich-text
' editor's selection. Each gallery item carries its preset in its own properties: Caption holds
' the font name, Description the point size, Tag an "r,g,b" colour string or a Font used only to
' draw the caption, and Hint a text holding style keywords such as Bold or AllCaps. GetFontImage
' renders a preview bitmap from such an item, and the custom draw handler paints each item's
' caption and description. A click sends the item through SetFont onto the selection.
' CurrentFontItem keeps one item checked and scrolled into view.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports System.ComponentModel
Imports System.Drawing.Bitmap
Imports Microsoft.Win32
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraBars.Ribbon.Gallery
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraRichEdit.Commands
Imports DevExpress.XtraRichEdit.Commands.Internal
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraSpellChecker
Imports DevExpress.XtraBars
Imports DevExpress.XtraRichEdit.Design
Imports MemoPad.Form4
Imports System.Text.RegularExpressions

Imports System.Runtime.InteropServices
Partial Public Class Form1
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Returns a new preview bitmap of width by height pixels with sample text drawn in the item's
    ''' font, colour and one style. The caller owns the returned image and must dispose it.
    ''' </summary>
    Public Function GetFontImage(ByVal width As Integer, ByVal height As Integer, ByVal fontName As String, ByVal fontSize As Integer, ByVal fontcolor As String, ByVal GalleryItem As GalleryItem) As Image
        Dim r As Rectangle = New Rectangle(0, 0, width, height)
        Dim img As Image = New Bitmap(width, height)
        ' create bitmap in size we define
        Using font As Font = New Font(fontName, CSng(fontSize))
            ' create font 
            Dim myFont As Object = font ' create variable to receive font with styles, regular unless a style below matches
            Dim g As Graphics = Graphics.FromImage(img) ' graphics from bitmap
            ' Paints the white background first so the antialiased text blends against white
            ' rather than transparent pixels.
            g.FillRectangle(Brushes.White, r)
            ' fill bitmap with white background 
            Using sf As StringFormat = New StringFormat()
                ' create string format 
                sf.Alignment = StringAlignment.Center
                sf.LineAlignment = StringAlignment.Center
                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                g.SmoothingMode = Drawing2D.SmoothingMode.HighSpeed
                sf.Trimming = StringTrimming.Character
                g.CompositingQuality = Drawing2D.CompositingQuality.HighSpeed
                ' Each matching keyword replaces myFont, so only the last match in the order Bold,
                ' Italic, Strikeout, Underline takes effect. For example, a Hint of "Bold Italic"
                ' draws italic only.
                If GalleryItem.Hint.Contains("Bold") = True Then ' define what font style apply according 'Hint property
                    myFont = New Font(fontName, CSng(fontSize), FontStyle.Bold)
                End If
                If GalleryItem.Hint.Contains("Italic") = True Then
                    myFont = New Font(fontName, CSng(fontSize), FontStyle.Italic)
                End If
                If GalleryItem.Hint.Contains("Strikeout") = True Then
                    myFont = New Font(fontName, CSng(fontSize), FontStyle.Strikeout)
                End If
                If GalleryItem.Hint.Contains("Underline") = True Then
                    myFont = New Font(fontName, CSng(fontSize), FontStyle.Underline)
                End If
                ' An empty Hint gives Regular. A non-empty Hint with none of the keywords keeps
                ' the base font created above.
                If GalleryItem.Hint = "" Then
                    myFont = New Font(fontName, CSng(fontSize), FontStyle.Regular)
                End If
                ' Tag must be an "r,g,b" string such as "0,128,255". Each part converts implicitly
                ' to Integer. Fewer than three parts or a non-number throws, and a value outside 0
                ' to 255 makes Color.FromArgb throw.
                Dim allparts As Object = Split(GalleryItem.Tag.ToString(), ",")
                ' split  with delimiter "," 
                Dim r1 As Integer = allparts(0)
                ' red part 
                Dim g1 As Integer = allparts(1)
                ' green part 
                Dim b1 As Integer = allparts(2)
                ' blue part 
                Dim newbrush As SolidBrush = New SolidBrush(Color.FromArgb(r1, g1, b1))
                ' define new brush 
                If GalleryItem.Hint.Contains("AllCaps") = True Then
                    ' An AllCaps preview shows only capitals, so the sample text matches how the
                    ' style will look in the document.
                    g.DrawString("ABCDE", myFont, newbrush, CType(r, RectangleF), sf) ' if capital, draw capitals only string
                Else
                    g.DrawString("AaBbCcDdEe", myFont, newbrush, CType(r, RectangleF), sf) 'draw small and capitals
                End If
                ' Font, brush and graphics are released here, but the bitmap is not, because it is
                ' the return value.
                myFont.Dispose()
                newbrush.Dispose()
                g.Dispose()
                ' dispose graphics 
            End Using
        End Using
        Return img
    End Function

    ''' <summary>
    ''' Applies the item's font name, size, colour and styles to the current selection in a single
    ''' character update.
    ''' </summary>
    Private Sub SetFont(ByVal fontName As String, ByVal item As GalleryItem)
        ' sub to set selected font 
        Dim TargetFontSize As Integer
        Dim TargetRange As DocumentRange
        TargetRange = RichEditControl.Document.Selection ' here selected font name received 
        ' BeginUpdateCharacters must be paired with EndUpdateCharacters. The Finally block
        ' guarantees this even when a conversion below throws.
        Dim ch As CharacterProperties = RichEditControl.Document.BeginUpdateCharacters(TargetRange)
        Try
            ch.FontName = fontName.ToString() ' assign font names collected to main sub 
            TargetFontSize = 0
            ' Description must hold a whole number. For example, "12" gives 12 points, while text
            ' such as "large" throws InvalidCastException, which the click handler reports.
            TargetFontSize = CInt(item.Description) ' here real font size is received from item.description and saved  to variable 
            ch.FontSize = TargetFontSize  ' here saved font size valirable is assigned to main sub
            Dim allparts As Object = Split((CType(item.Tag, String)), ",")
            ' here rgb colors are captured from item.tag object
            ch.ForeColor = Color.FromArgb(allparts(0), allparts(1), allparts(2)) '  here received rgb value is assigned to main sub 

            ' Every style gets an explicit True or False, so formatting already on the selection
            ' is overwritten. Unlike the preview, several keywords in one Hint combine here.
            If item.Hint.Contains("Bold") = True Then ' here font attributes are controlled and assigned according to item.hint object
                ch.Bold = True ' and assigned to main sub
            Else
                ch.Bold = False
            End If
            If item.Hint.Contains("Italic") = True Then
                ch.Italic = True
            Else
                ch.Italic = False
            End If
            If item.Hint.Contains("AllCaps") = True Then
                ch.AllCaps = True
            Else
                ch.AllCaps = False
            End If
            If item.Hint.Contains("Strikeout") = True Then
                ch.Strikeout = StrikeoutType.Single
            Else
                ch.Strikeout = StrikeoutType.None
            End If
            If item.Hint.Contains("Subscript") = True Then
                ch.Subscript = True
            Else
                ch.Subscript = False
            End If
            If item.Hint.Contains("Superscript") = True Then
                ch.Superscript = True
            Else
                ch.Superscript = False
            End If
        Finally
            RichEditControl.Document.EndUpdateCharacters(ch)
        End Try
        If Not item Is Nothing Then
        End If
    End Sub

    ''' <summary>
    ''' The caption is used as the font name, and the item supplies size, colour and styles. Any
    ''' failure is shown as a message box instead of escaping the handler.
    ''' </summary>
    Private Sub gddFont_Gallery_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs) Handles RibbonGalleryBarItem1.GalleryItemClick
        Try
            SetFont(e.Item.Caption, e.Item)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub
    ''' <summary>
    ''' Custom-paints each gallery item's text, drawing the description in the normal description
    ''' appearance and the caption in the item's own font.
    ''' </summary>
    Private Sub gddFont_Gallery_CustomDrawItemText(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemCustomDrawEventArgs) Handles RibbonGalleryBarItem1.CustomDrawItemText, RibbonGalleryBarItem1.GalleryCustomDrawItemText
        Try
            Dim vi As DevExpress.XtraBars.Ribbon.ViewInfo.GalleryItemViewInfo = TryCast(e.ItemInfo, DevExpress.XtraBars.Ribbon.ViewInfo.GalleryItemViewInfo)
            ' DEFINE GALLERY  

            vi.PaintAppearance.ItemDescriptionAppearance.Normal.DrawString(e.Cache, e.Item.Description, vi.DescriptionBounds)
            ' Clones the caption appearance so that changing its Font affects only this item and
            ' not the shared gallery appearance.
            Dim app As AppearanceObject = TryCast(vi.PaintAppearance.ItemCaptionAppearance.Normal.Clone(), AppearanceObject)
            ' A Tag that is a Font draws the caption in it; the "r,g,b" string read by SetFont keeps
            ' the caption appearance's font.
            app.Font = If(TryCast(e.Item.Tag, Font), app.Font) ''here item.tab object comes from real font list fonts... where font style and font are saved as object to Item.tag object 
            Try
                e.Cache.Graphics.DrawString(e.Item.Caption, app.Font, app.GetForeBrush(e.Cache), vi.CaptionBounds) 'extract font styles and draw gallery items

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
            End Try
            ' Setting Handled stops the gallery from also painting its default text over this
            ' drawing. If ItemInfo is not a GalleryItemViewInfo, vi is Nothing, and the resulting
            ' exception is reported by the outer Catch.
            e.Handled = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub
    ''' <summary>
    ''' Searches every group in order and returns the first item whose caption equals the colour's
    ''' Name, or Nothing if none matches. For example, Color.Red matches the caption "Red".
    ''' </summary>
    Private Function GetColorItemByColor(ByVal color As Color, ByVal gallery As Gallery.BaseGallery) As GalleryItem
        For Each group As GalleryItemGroup In gallery.Groups
            For Each item As GalleryItem In group.Items
                If item.Caption = color.Name Then
                    Return item
                End If
            Next
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Same linear search as GetColorItemByColor, comparing captions with a font name. It returns
    ''' the first match across all groups, or Nothing.
    ''' </summary>
    Private Function GetFontItemByFont(ByVal fontName As String, ByVal gallery As Gallery.BaseGallery) As GalleryItem
        For Each group As GalleryItemGroup In gallery.Groups
            For Each item As GalleryItem In group.Items
                If item.Caption = fontName Then
                    Return item
                End If
            Next
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Scrolls the gallery to fCurrentFontItem rather than to the argument. The setter calls this
    ''' only after assigning that field, so both are the same item there.
    ''' </summary>
    Private Sub MakeFontVisible(ByVal item As GalleryItem)
        RibbonGalleryBarItem1.Gallery.MakeVisible(fCurrentFontItem)
    End Sub
    Private fCurrentFontItem As GalleryItem
    ''' <summary>
    ''' Keeps at most one item checked through this property by unchecking the previous item before
    ''' checking the new one.
    ''' </summary>
    Private Property CurrentFontItem() As GalleryItem
        Get
            Return fCurrentFontItem
        End Get
        Set(ByVal value As GalleryItem)
            ' Assigning the item that is already current does nothing, which avoids redundant
            ' unchecking, rechecking and scrolling.
            If fCurrentFontItem Is value Then
                Return
            End If
            Try
                ' An exception while unchecking the old item is discarded, so the new item is
                ' still assigned and checked.
                If Not fCurrentFontItem Is Nothing Then
                    fCurrentFontItem.Checked = False
                End If
            Catch ex As System.Exception

            End Try
            fCurrentFontItem = value
            If Not fCurrentFontItem Is Nothing Then
                fCurrentFontItem.Checked = True
                MakeFontVisible(fCurrentFontItem)
            End If
        End Set
    End Property
    Private Sub RichEditControl_StyleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichEditControl.StyleChanged
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub
  
    Private Sub BarButtonItem81_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem81.ItemClick
        Try

            ' Opens the Clipart dialog modally. ShowDialog blocks until the dialog closes, and any
            ' exception is ignored without a message.
            Clipart.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Has no Handles clause, so it runs only when attached to an event with AddHandler.
    ''' </summary>
    Private Sub BarButtonItem35_ItemClick_1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            AddStyle.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ERROR!")
        End Try
    End Sub
#Region "blurrr"
    ''' <summary>
    ''' Sequential layout keeps the fields in declaration order when marshalled to native code.
    ''' Boolean fields marshal as 4-byte Win32 BOOL values by default.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> _
    Private Structure DWM_BLURBEHIND
        Public dwFlags As Integer
        Public fEnable As Boolean
        Public hRgnBlur As IntPtr
        Public fTransitionOnMaximized As Boolean
    End Structure

#End Region
End Class
