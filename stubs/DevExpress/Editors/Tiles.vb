' Stand-in for DevExpress XtraEditors tiles (vendor library not served by any registry): a TileControl shows
' each group's items as a column of tile buttons (elements' images and texts, then Text2); a click raises
' the item's ItemClick.
Namespace DevExpress.XtraEditors

    Public Enum TileItemContentAlignment
        [Default]
        TopCenter
        TopRight
        MiddleCenter
        MiddleRight
        BottomLeft
        BottomCenter
        BottomRight
        Manual
    End Enum

    Public Enum TileControlImageToTextAlignment
        None
        Left
        Top
        Bottom
    End Enum

    Public Enum TileItemContentShowMode
        [Default]
        Always
    End Enum

    Public Enum TileItemImageScaleMode
        [Default]
        Squeeze
        ZoomInside
        ZoomOutside
    End Enum

    Public Enum TileControlScrollMode
        [Default]
        ScrollBar
        ScrollButtons
    End Enum

    ''' <summary>A list that tells its owner when an item is added.</summary>
    Public Class TileList(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)
        Friend Changed As Action

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            Changed?.Invoke()
        End Sub
    End Class

    Public Class TileItemAppearances
        Public ReadOnly Property Normal As New DevExpress.Utils.AppearanceObject
    End Class

    ''' <summary>
    ''' These event arguments carry nothing in this stub, whereas the DevExpress TileItemEventArgs
    ''' gives the clicked tile through its Item property.
    ''' </summary>
    Public Class TileItemEventArgs
        Inherits EventArgs
    End Class

    Public Class TileItemElement
        Public Property Text As String = ""
        Public Property Image As Image
        Public Property ImageAlignment As TileItemContentAlignment
        Public Property ImageScaleMode As TileItemImageScaleMode
        Public Property ImageToTextAlignment As TileControlImageToTextAlignment
        Public Property ImageToTextIndent As Integer
        Public Property TextAlignment As TileItemContentAlignment
        Public Property TextLocation As Point
    End Class

    ''' <summary>An animation frame of a tile: held (the tile shows its own elements).</summary>
    Public Class TileItemFrame
        Public ReadOnly Property Elements As New List(Of TileItemElement)
        Public Property Image As Image
        Public Property BackgroundImage As Image
        Public Property AnimateBackgroundImage As Boolean
        Public Property AnimateImage As Boolean
        Public Property AnimateText As Boolean
        Public Property UseBackgroundImage As Boolean
        Public Property UseImage As Boolean
        Public Property UseText As Boolean
    End Class

    Public Class TileControl
        Inherits FlowLayoutPanel
        Public ReadOnly Property Groups As New TileList(Of TileGroup)
        Public ReadOnly Property AppearanceItem As New TileItemAppearances
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        ''' <summary>
        ''' AllowDrag is stored but never read in this stub, so tiles cannot be dragged, whereas
        ''' DevExpress lets the user drag tiles to reorder them when it is True.
        ''' </summary>
        Public Property AllowDrag As Boolean = True
        Public Property HorizontalContentAlignment As DevExpress.Utils.HorzAlignment
        Public Property VerticalContentAlignment As DevExpress.Utils.VertAlignment
        Public Property Images As Object
        Public Property IndentBetweenGroups As Integer = 56
        Public Property IndentBetweenItems As Integer = 8
        Public Property ItemSize As Integer = 120
        Public Property MaxId As Integer
        ''' <summary>
        ''' RowCount is stored but never read in this stub, which puts each group's tiles in a
        ''' single column, whereas the DevExpress TileControl wraps a group's tiles into columns of
        ''' RowCount rows.
        ''' </summary>
        Public Property RowCount As Integer = 3
        Public Property ScrollMode As TileControlScrollMode

        Public Sub New()
            FlowDirection = FlowDirection.TopDown
            AutoScroll = True
            Groups.Changed = AddressOf Rebuild
        End Sub

        ''' <summary>Lays out every group's tiles again, each group starting a new column.</summary>
        Friend Sub Rebuild()
            For Each g In Groups
                g.Owner = Me
            Next
            If Not IsHandleCreated Then Return
            SuspendLayout()
            Controls.Clear()
            For Each g In Groups
                For Each item In g.Items
                    Dim b = item.Button
                    b.Margin = New Padding(IndentBetweenItems \ 2)
                    Controls.Add(b)
                    item.UpdateButton()
                    SetFlowBreak(b, item Is g.Items.Last())
                Next
            Next
            ResumeLayout()
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Rebuild()
        End Sub
    End Class

    Public Class TileGroup
        Inherits System.ComponentModel.Component
        Public ReadOnly Property Items As New TileList(Of TileItem)
        Public Property Name As String = ""
        Friend Owner As TileControl

        Public Sub New()
            Items.Changed = Sub() Owner?.Rebuild()
        End Sub
    End Class

    ''' <summary>A tile, shown as a flat button in its group's column.</summary>
    Public Class TileItem
        Inherits System.ComponentModel.Component
        Public Event ItemClick As EventHandler(Of TileItemEventArgs)
        Public ReadOnly Property AppearanceItem As New TileItemAppearances
        Public ReadOnly Property Elements As New List(Of TileItemElement)
        Public ReadOnly Property Frames As New List(Of TileItemFrame)
        Public Property Name As String = ""
        Public Property Id As Integer
        Public Property IsLarge As Boolean
        Public Property BackgroundImage As Image
        Public Property BackgroundImageAlignment As TileItemContentAlignment
        Public Property BackgroundImageScaleMode As TileItemImageScaleMode
        Public Property TextShowMode As TileItemContentShowMode
        Private fText2 As String = ""
        Private fButton As Button

        Public Property Text2 As String
            Get
                Return fText2
            End Get
            Set(value As String)
                fText2 = If(value, "")
                If fButton IsNot Nothing Then UpdateButton()
            End Set
        End Property

        Friend ReadOnly Property Button As Button
            Get
                If fButton Is Nothing Then
                    fButton = New Button With {.FlatStyle = FlatStyle.Flat, .BackColor = Color.SteelBlue, .ForeColor = Color.White, .TextImageRelation = TextImageRelation.ImageAboveText,
                        .BackgroundImageLayout = ImageLayout.Zoom}
                    AddHandler fButton.Click, Sub() RaiseEvent ItemClick(Me, New TileItemEventArgs)
                End If
                Return fButton
            End Get
        End Property

        ''' <summary>Shows the elements' texts and first image, Text2, the item's (else the control's) appearance and size.</summary>
        Friend Sub UpdateButton()
            Dim owner = TryCast(fButton.Parent, TileControl)
            Dim size = If(owner?.ItemSize, 120)
            fButton.Size = New Size(If(IsLarge, size * 2 + If(owner?.IndentBetweenItems, 8), size), size)
            Dim texts = Elements.Select(Function(el) el.Text).Concat({fText2}).Where(Function(t) t <> "").ToList()
            fButton.Text = String.Join(vbLf, texts)
            Dim img = Elements.Select(Function(el) el.Image).FirstOrDefault(Function(i) i IsNot Nothing)
            If img IsNot Nothing Then
                Dim side = Math.Min(img.Height, size - 16 - fButton.Font.Height * Math.Max(1, texts.Count))
                fButton.Image = New Bitmap(img, Math.Max(1, img.Width * side \ Math.Max(1, img.Height)), Math.Max(1, side))
            End If
            fButton.BackgroundImage = BackgroundImage
            For Each a In {If(owner?.AppearanceItem.Normal, AppearanceItem.Normal), AppearanceItem.Normal}
                If a.Options.UseBackColor Then fButton.BackColor = a.BackColor
                If a.Options.UseBorderColor AndAlso a.BorderColor.A = 255 Then fButton.FlatAppearance.BorderColor = a.BorderColor
                If a.Options.UseFont Then fButton.Font = a.Font
                If a.Options.UseForeColor Then fButton.ForeColor = a.ForeColor
            Next
        End Sub
    End Class

End Namespace
