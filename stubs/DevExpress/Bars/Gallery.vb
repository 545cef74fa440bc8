' Stand-in for DevExpress XtraBars galleries (vendor library not served by any registry): gallery items drawn as
' tiles (their image, or their caption) that raise GalleryItemClick when clicked.

Namespace DevExpress.XtraBars

    ''' <summary>A ribbon item showing an in-ribbon gallery.</summary>
    Public Class RibbonGalleryBarItem
        Inherits BarItem
        Public ReadOnly Property Gallery As Ribbon.Gallery.InRibbonGallery
        Public Event GalleryItemClick As Ribbon.GalleryItemClickEventHandler
        ''' <summary>
        ''' Neither custom-draw event is ever raised here, since the tiles draw their own text,
        ''' unlike DevExpress, which raises them while painting item text.
        ''' </summary>
        Public Event GalleryCustomDrawItemText As Ribbon.GalleryItemCustomDrawEventHandler
        Public Event CustomDrawItemText As Ribbon.GalleryItemCustomDrawEventHandler

        Public Sub New()
            Gallery = New Ribbon.Gallery.InRibbonGallery(Me)
        End Sub

        Protected Overrides Function CreateControl() As Control
            Return Gallery.CreatePanel()
        End Function

        Friend Sub RaiseGalleryItemClick(e As Ribbon.GalleryItemClickEventArgs)
            RaiseEvent GalleryItemClick(Me, e)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Ribbon

    Public Delegate Sub GalleryItemClickEventHandler(sender As Object, e As GalleryItemClickEventArgs)
    Public Delegate Sub GalleryItemCustomDrawEventHandler(sender As Object, e As GalleryItemCustomDrawEventArgs)

    Public Class GalleryItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As GalleryItem
        Public Sub New(item As GalleryItem)
            Me.Item = item
        End Sub
    End Class

    Public Class GalleryItemCustomDrawEventArgs
        Inherits EventArgs
        Public ReadOnly Property Cache As Utils.GraphicsCache
        Public ReadOnly Property Item As GalleryItem
        Public ReadOnly Property ItemInfo As Object
        ''' <summary>Set by a handler that drew the text itself.</summary>
        Public Property Handled As Boolean
    End Class

    Public Class GalleryItem
        Private fCaption As String = "", fImage As Image, fChecked As Boolean
        Friend Event Changed As EventHandler
        ''' <summary>
        ''' Description and Hint are stored but never drawn or shown as a tooltip, unlike DevExpress
        ''' galleries.
        ''' </summary>
        Public Property Description As String = ""
        Public Property Hint As String = ""
        Public Property Tag As Object

        Public Property Caption As String
            Get
                Return fCaption
            End Get
            Set(value As String)
                fCaption = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Image As Image
            Get
                Return fImage
            End Get
            Set(value As Image)
                fImage = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Checked As Boolean
            Get
                Return fChecked
            End Get
            Set(value As Boolean)
                fChecked = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    Public Class GalleryItemGroup
        Public Property Caption As String = ""
        Public ReadOnly Property Items As New List(Of GalleryItem)
    End Class

    ''' <summary>
    ''' Draws nothing and holds no gallery in this stub, unlike DevExpress, where GalleryControl
    ''' shows a standalone gallery.
    ''' </summary>
    Public Class GalleryControl
        Inherits Control
    End Class

    Public Class GalleryControlClient
        Inherits Control
    End Class

End Namespace

Namespace DevExpress.XtraBars.Ribbon.Gallery

    Public Class BaseGallery
        Private ReadOnly panels As New List(Of FlowLayoutPanel)
        Public ReadOnly Property Groups As New List(Of GalleryItemGroup)

        Public Function GetAllItems() As List(Of GalleryItem)
            Return Groups.SelectMany(Function(g) g.Items).ToList()
        End Function

        ''' <summary>Scrolls the item's tile into view.</summary>
        Public Sub MakeVisible(item As GalleryItem)
            panels.RemoveAll(Function(p) p.IsDisposed)
            For Each p As FlowLayoutPanel In panels
                For Each t As GalleryTile In p.Controls
                    If t.Item Is item Then p.ScrollControlIntoView(t)
                Next
            Next
        End Sub

        Friend Function CreatePanel() As FlowLayoutPanel
            Dim p As New FlowLayoutPanel With {.WrapContents = False, .AutoScroll = True, .Size = New Size(320, 78), .Margin = New Padding(1)}
            ' Tiles are made only for the items present when the panel is built, so items added
            ' later do not appear, unlike DevExpress, which updates the gallery.
            For Each i As GalleryItem In GetAllItems()
                p.Controls.Add(New GalleryTile(Me, i))
            Next
            panels.RemoveAll(Function(x) x.IsDisposed)
            panels.Add(p)
            Return p
        End Function

        Friend Overridable Sub OnItemClick(item As GalleryItem)
        End Sub
    End Class

    Public Class InRibbonGallery
        Inherits BaseGallery
        Private ReadOnly owner As XtraBars.RibbonGalleryBarItem
        Friend Sub New(owner As XtraBars.RibbonGalleryBarItem)
            Me.owner = owner
        End Sub
        Friend Overrides Sub OnItemClick(item As GalleryItem)
            owner.RaiseGalleryItemClick(New GalleryItemClickEventArgs(item))
        End Sub
    End Class

    ''' <summary>One item of a gallery: its image, else its caption; a frame when checked.</summary>
    Friend Class GalleryTile
        Inherits Control
        Friend ReadOnly Item As GalleryItem
        Private ReadOnly gallery As Gallery.BaseGallery

        Public Sub New(gallery As Gallery.BaseGallery, item As GalleryItem)
            Me.gallery = gallery : Me.Item = item
            DoubleBuffered = True
            Margin = New Padding(1)
            AddHandler item.Changed, AddressOf OnItemChanged
            OnItemChanged(Nothing, Nothing)
        End Sub

        Private Sub OnItemChanged(sender As Object, e As EventArgs)
            Dim imageSize As Size = If(Item.Image?.Size, New Size(64, 20))
            Size = New Size(Math.Max(imageSize.Width, 64) + 8, imageSize.Height + 8)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.Clear(If(Item.Checked, Color.FromArgb(255, 232, 166), SystemColors.Window))
            If Item.Checked Then g.DrawRectangle(Pens.DarkOrange, 0, 0, Width - 1, Height - 1)
            If Item.Image IsNot Nothing Then
                g.DrawImage(Item.Image, (Width - Item.Image.Width) \ 2, 4, Item.Image.Width, Item.Image.Height)
            Else
                TextRenderer.DrawText(g, Item.Caption, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            End If
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            gallery.OnItemClick(Item)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then RemoveHandler Item.Changed, AddressOf OnItemChanged
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Ribbon.ViewInfo

    Public Class GalleryItemPaintAppearance
        Public ReadOnly Property ItemCaptionAppearance As New Utils.StateAppearances
        Public ReadOnly Property ItemDescriptionAppearance As New Utils.StateAppearances
    End Class

    ''' <summary>What a custom-draw handler reads; the tiles draw their captions themselves and raise no custom draw.</summary>
    Public Class GalleryItemViewInfo
        Public ReadOnly Property CaptionBounds As Rectangle
        Public ReadOnly Property DescriptionBounds As Rectangle
        Public ReadOnly Property PaintAppearance As New GalleryItemPaintAppearance
    End Class

End Namespace
