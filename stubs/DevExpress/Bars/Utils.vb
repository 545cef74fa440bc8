' Stand-in for DevExpress.Utils (vendor library not served by any registry): appearances, super tool tips,
' tool tip controller and image collections, held as plain values for the Windows Forms controls that use them.

Namespace DevExpress.Utils

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum VertAlignment
        [Default]
        Top
        Center
    End Enum

    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum

    Public Enum ToolTipIconType
        None
        [Error]
    End Enum

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
        Public Property WordWrap As WordWrap

        ''' <summary>The matching ContentAlignment for a Label or Button.</summary>
        Friend ReadOnly Property ContentAlignment As ContentAlignment
            Get
                Dim col As Integer = If(HAlignment = HorzAlignment.Center, 1, If(HAlignment = HorzAlignment.Far, 2, 0))
                Dim row As Integer = If(VAlignment = VertAlignment.Center, 1, 0)
                Return CType(1 << (row * 4 + col), ContentAlignment)
            End Get
        End Property
    End Class

    ''' <summary>Colours, font and text layout of an element. Controls apply it where they draw or on Changed.</summary>
    Public Class AppearanceObject
        Implements ICloneable
        Private fBackColor, fBackColor2, fBorderColor, fForeColor As Color
        Private fFont As Font
        Public Event Changed As EventHandler
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
        Public Property GradientMode As Drawing2D.LinearGradientMode

        Public Property BackColor As Color
            Get
                Return fBackColor
            End Get
            Set(value As Color)
                fBackColor = value : Options.UseBackColor = True : OnChanged()
            End Set
        End Property
        Public Property BackColor2 As Color
            Get
                Return fBackColor2
            End Get
            Set(value As Color)
                fBackColor2 = value : OnChanged()
            End Set
        End Property
        Public Property BorderColor As Color
            Get
                Return fBorderColor
            End Get
            Set(value As Color)
                fBorderColor = value : Options.UseBorderColor = True : OnChanged()
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return fForeColor
            End Get
            Set(value As Color)
                fForeColor = value : Options.UseForeColor = True : OnChanged()
            End Set
        End Property
        Public Property Font As Font
            Get
                Return If(fFont, Control.DefaultFont)
            End Get
            Set(value As Font)
                fFont = value : Options.UseFont = value IsNot Nothing : OnChanged()
            End Set
        End Property

        Private Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Function Clone() As Object Implements ICloneable.Clone
            Dim c As New AppearanceObject With {.fBackColor = fBackColor, .fBackColor2 = fBackColor2, .fBorderColor = fBorderColor,
                .fForeColor = fForeColor, .fFont = fFont, .GradientMode = GradientMode}
            c.Options.UseBackColor = Options.UseBackColor : c.Options.UseBorderColor = Options.UseBorderColor
            c.Options.UseFont = Options.UseFont : c.Options.UseForeColor = Options.UseForeColor
            c.TextOptions.HAlignment = TextOptions.HAlignment : c.TextOptions.VAlignment = TextOptions.VAlignment
            c.TextOptions.WordWrap = TextOptions.WordWrap
            Return c
        End Function

        Public Function GetForeBrush(cache As GraphicsCache) As Brush
            Return New SolidBrush(If(Options.UseForeColor, fForeColor, SystemColors.ControlText))
        End Function

        Public Sub DrawString(cache As GraphicsCache, text As String, bounds As Rectangle)
            Dim flags As TextFormatFlags = TextFormatFlags.EndEllipsis Or If(TextOptions.WordWrap = WordWrap.NoWrap, TextFormatFlags.SingleLine, TextFormatFlags.WordBreak)
            TextRenderer.DrawText(cache.Graphics, text, Font, bounds, If(Options.UseForeColor, fForeColor, SystemColors.ControlText), flags)
        End Sub
    End Class

    ''' <summary>The appearances of an element by state; only the normal state is kept.</summary>
    Public Class StateAppearances
        Public ReadOnly Property Normal As New AppearanceObject
    End Class

    Public MustInherit Class BaseToolTipItem
        Public Property Text As String = ""
        Public Property LeftIndent As Integer
    End Class
    Public Class ToolTipItem
        Inherits BaseToolTipItem
    End Class
    Public Class ToolTipTitleItem
        Inherits ToolTipItem
    End Class
    Public Class ToolTipSeparatorItem
        Inherits BaseToolTipItem
    End Class

    Public Class SuperToolTip
        Public ReadOnly Property Items As New List(Of BaseToolTipItem)

        ''' <summary>The items as the lines of a plain tool tip.</summary>
        Friend ReadOnly Property PlainText As String
            Get
                Return String.Join(vbCrLf, Items.Select(Function(i) If(TypeOf i Is ToolTipSeparatorItem, "----", i.Text)))
            End Get
        End Property
    End Class

    ''' <summary>Shows tool tips of the controls pointing at it, through a Windows Forms ToolTip.</summary>
    Public Class ToolTipController
        Inherits ComponentModel.Component
        Friend ReadOnly Tip As New ToolTip

        Public Sub New(container As ComponentModel.IContainer)
            container?.Add(Me)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>Stand-in for the serialized image stream of an ImageCollection (nothing to decode here).</summary>
    <Serializable>
    Public Class ImageCollectionStreamer
    End Class

    ''' <summary>The collection's images; the key names set are not kept, as nothing reads them.</summary>
    Public Class ImageCollectionImages
        Inherits List(Of Image)

        Public Sub SetKeyName(index As Integer, name As String)
        End Sub
    End Class

    Public Class ImageCollection
        Inherits ComponentModel.Component
        Implements ComponentModel.ISupportInitialize
        Public ReadOnly Property Images As New ImageCollectionImages
        Public Property ImageSize As Size = New Size(16, 16)
        Public Property ImageStream As ImageCollectionStreamer

        Public Sub New(container As ComponentModel.IContainer)
            container?.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The Graphics a custom-draw handler paints on. (Kept in DevExpress.Utils: a DevExpress.Utils.Drawing
    ''' namespace would hide System.Drawing from files importing DevExpress.Utils, e.g. Drawing.Printing.PaperKind.)</summary>
    Public Class GraphicsCache
        Public ReadOnly Property Graphics As Graphics
    End Class

    Public Class ResourceImageHelper
        ''' <summary>The image embedded in the assembly whose resource name ends with the given name; Nothing when none.</summary>
        Public Shared Function CreateBitmapFromResources(name As String, asm As Reflection.Assembly) As Bitmap
            Dim res As String = asm.GetManifestResourceNames().FirstOrDefault(Function(r) r.EndsWith(name, StringComparison.OrdinalIgnoreCase))
            If res Is Nothing Then Return Nothing
            Using s As IO.Stream = asm.GetManifestResourceStream(res), b As New Bitmap(s)
                Return New Bitmap(b)
            End Using
        End Function
    End Class

End Namespace
