' Stand-in for DevExpress XtraEditors (vendor library not served by any registry): the editors MemoPad uses,
' each the matching Windows Forms control; appearance and option objects hold what the designers set.
Namespace DevExpress.XtraEditors

    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum

    Public Enum LineLocation
        [Default]
        Bottom
        Center
    End Enum

    Public Enum ImageLocation
        [Default]
        MiddleCenter
        TopCenter
    End Enum

    Public Enum HighlightStyle
        [Default]
        Standard
    End Enum

    ''' <summary>Applies an appearance's colours and font to a control, and the shared tool tip.</summary>
    Friend Module EditorLook
        Friend ReadOnly SharedTip As New ToolTip

        Friend Sub Apply(a As DevExpress.Utils.AppearanceObject, c As Control)
            If a.Options.UseFont Then c.Font = a.Font
            If a.Options.UseForeColor Then c.ForeColor = a.ForeColor
            Try
                If a.Options.UseBackColor Then c.BackColor = a.BackColor
            Catch ex As ArgumentException ' a transparent colour on a control that can't show one
            End Try
        End Sub
    End Module

    Public Class XtraForm
        Inherits Form
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel

        Public Sub New()
            AddHandler Appearance.Changed, Sub() EditorLook.Apply(Appearance, Me)
        End Sub
    End Class

    Public Class SimpleButton
        Inherits Button
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Property ToolTip As String = ""

        Public Sub New()
            AddHandler Appearance.Changed, Sub() EditorLook.Apply(Appearance, Me)
        End Sub

        Public Property ImageLocation As ImageLocation
            Get
                Return If(TextImageRelation = TextImageRelation.ImageAboveText, ImageLocation.TopCenter, ImageLocation.MiddleCenter)
            End Get
            Set(value As ImageLocation)
                TextImageRelation = If(value = ImageLocation.TopCenter, TextImageRelation.ImageAboveText, TextImageRelation.Overlay)
                ImageAlign = If(value = ImageLocation.TopCenter, ContentAlignment.TopCenter, ContentAlignment.MiddleCenter)
            End Set
        End Property

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            If ToolTip <> "" Then SharedTip.SetToolTip(Me, ToolTip)
        End Sub
    End Class

    Public Class LabelControl
        Inherits Label
        Private fSizeMode As LabelAutoSizeMode
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public Property LineLocation As LineLocation
        Public Property LineVisible As Boolean
        Public Property ShowLineShadow As Boolean = True

        Public Sub New()
            AutoSize = True
            AddHandler Appearance.Changed, Sub() ApplyAppearance()
        End Sub

        Public Shadows Property BorderStyle As XtraEditors.Controls.BorderStyles
            Get
                Return If(MyBase.BorderStyle = Windows.Forms.BorderStyle.None, XtraEditors.Controls.BorderStyles.NoBorder, XtraEditors.Controls.BorderStyles.Simple)
            End Get
            Set(value As XtraEditors.Controls.BorderStyles)
                MyBase.BorderStyle = If(value = XtraEditors.Controls.BorderStyles.Simple, Windows.Forms.BorderStyle.FixedSingle, Windows.Forms.BorderStyle.None)
            End Set
        End Property

        ''' <summary>Default and Horizontal size the label to its text; Vertical keeps the width and fits the height.</summary>
        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return fSizeMode
            End Get
            Set(value As LabelAutoSizeMode)
                fSizeMode = value
                AutoSize = value = LabelAutoSizeMode.Default OrElse value = LabelAutoSizeMode.Horizontal
                FitHeight()
            End Set
        End Property

        Private Sub ApplyAppearance()
            EditorLook.Apply(Appearance, Me)
            Dim t = Appearance.TextOptions
            If t.HAlignment <> DevExpress.Utils.HorzAlignment.Default OrElse t.VAlignment <> DevExpress.Utils.VertAlignment.Default Then TextAlign = t.ContentAlignment
        End Sub

        Private Sub FitHeight()
            If fSizeMode = LabelAutoSizeMode.Vertical AndAlso Width > 0 Then Height = TextRenderer.MeasureText(Text, Font, New Size(Width, Integer.MaxValue), TextFormatFlags.WordBreak).Height + Padding.Vertical
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ApplyAppearance()
            FitHeight()
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            FitHeight()
        End Sub

        ''' <summary>Draws the separator line: under the text, or through the middle after it.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not LineVisible Then Return
            Dim x = If(LineLocation = LineLocation.Center, TextRenderer.MeasureText(Text, Font).Width + 4, 0)
            Dim y = If(LineLocation = LineLocation.Center, Height \ 2, Height - 2)
            e.Graphics.DrawLine(SystemPens.ControlDark, x, y, Width, y)
            If ShowLineShadow Then e.Graphics.DrawLine(SystemPens.ControlLightLight, x, y + 1, Width, y + 1)
        End Sub
    End Class

    Public Class MaskProperties
        Public Property AutoComplete As Mask.AutoCompleteType
        Public Property BeepOnError As Boolean
        ''' <summary>
        ''' EditMask is only stored; no editor in this stub reads it, so input is not restricted,
        ''' unlike DevExpress, which enforces the mask as the user types.
        ''' </summary>
        Public Property EditMask As String = ""
        Public Property ShowPlaceHolders As Boolean = True
    End Class

    ''' <summary>The Properties object of an editor: what the designers set, applied to the owning control.</summary>
    Public Class EditProperties
        Implements System.ComponentModel.ISupportInitialize
        Private ReadOnly owner As Control
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public ReadOnly Property Mask As New MaskProperties
        Public Property BorderStyle As XtraEditors.Controls.BorderStyles
        Public Property StartColor As Color
        Public Property EndColor As Color

        Friend Sub New(owner As Control)
            Me.owner = owner
            AddHandler Appearance.Changed, Sub() EditorLook.Apply(Appearance, owner)
        End Sub

        Public Property [ReadOnly] As Boolean
            Get
                ' Only a TextBox owner takes ReadOnly: on a TrackBar or ProgressBar owner the
                ' setter is ignored and the getter gives False, unlike DevExpress, where ReadOnly
                ' applies to every editor.
                Return TypeOf owner Is TextBox AndAlso DirectCast(owner, TextBox).ReadOnly
            End Get
            Set(value As Boolean)
                If TypeOf owner Is TextBox Then DirectCast(owner, TextBox).ReadOnly = value
            End Set
        End Property

        Public Property UseSystemPasswordChar As Boolean
            Get
                Return DirectCast(owner, TextBox).UseSystemPasswordChar
            End Get
            Set(value As Boolean)
                DirectCast(owner, TextBox).UseSystemPasswordChar = value
            End Set
        End Property

        Public Property Minimum As Integer
            Get
                Return DirectCast(owner, TrackBar).Minimum
            End Get
            Set(value As Integer)
                DirectCast(owner, TrackBar).Minimum = value
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return DirectCast(owner, TrackBar).Maximum
            End Get
            Set(value As Integer)
                DirectCast(owner, TrackBar).Maximum = value
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A text box whose EditValue is its text; EditValueChanged follows every change.</summary>
    Public Class TextEdit
        Inherits TextBox
        Public Event EditValueChanged As EventHandler
        Public ReadOnly Property Properties As EditProperties
        Public Property ToolTip As String = ""
        Public Property ToolTipTitle As String = ""
        Public Property ToolTipIconType As DevExpress.Utils.ToolTipIconType
        Public Property SuperTip As DevExpress.Utils.SuperToolTip
        Public Property ToolTipController As DevExpress.Utils.ToolTipController
        Public Property ShowToolTips As Boolean = True

        Public Sub New()
            Properties = New EditProperties(Me)
        End Sub

        Public Property EditValue As Object
            Get
                ' The value always reads back as text, and Nothing becomes an empty string, unlike
                ' DevExpress, where EditValue keeps the object that was assigned.
                Return Text
            End Get
            Set(value As Object)
                Text = If(value, "").ToString()
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent EditValueChanged(Me, e)
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Dim tip = If(SuperTip IsNot Nothing, SuperTip.PlainText, ToolTip)
            If ShowToolTips AndAlso tip <> "" Then
                Dim shower = If(ToolTipController?.Tip, SharedTip)
                shower.SetToolTip(Me, If(ToolTipTitle <> "", ToolTipTitle & vbCrLf, "") & tip)
            End If
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit
        Public Sub New()
            Multiline = True
            AcceptsReturn = True
            ScrollBars = ScrollBars.Vertical
        End Sub
    End Class

    Public Class ListBoxControl
        Inherits ListBox
        Implements System.ComponentModel.ISupportInitialize
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Property HighlightedItemStyle As HighlightStyle

        Public Sub New()
            AddHandler Appearance.Changed, Sub() EditorLook.Apply(Appearance, Me)
        End Sub

        Public ReadOnly Property ItemCount As Integer
            Get
                Return Items.Count
            End Get
        End Property

        ''' <summary>Without a data source the selected item itself is the value (Nothing when none is selected).</summary>
        Public Shadows ReadOnly Property SelectedValue As Object
            Get
                Return If(DataSource Is Nothing, SelectedItem, MyBase.SelectedValue)
            End Get
        End Property

        Public Shadows Property BorderStyle As XtraEditors.Controls.BorderStyles
            Get
                Return If(MyBase.BorderStyle = Windows.Forms.BorderStyle.None, XtraEditors.Controls.BorderStyles.NoBorder, XtraEditors.Controls.BorderStyles.Simple)
            End Get
            Set(value As XtraEditors.Controls.BorderStyles)
                MyBase.BorderStyle = If(value = XtraEditors.Controls.BorderStyles.NoBorder, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Property SortOrder As SortOrder
            Get
                Return If(Sorted, SortOrder.Ascending, SortOrder.None)
            End Get
            Set(value As SortOrder)
                Sorted = value <> SortOrder.None
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A group box whose caption is hidden (Text reads empty) while ShowCaption is False.</summary>
    Public Class GroupControl
        Inherits GroupBox
        Implements System.ComponentModel.ISupportInitialize
        Private fCaption As String = ""
        Private fShowCaption As Boolean = True

        Public Overrides Property Text As String
            Get
                ' While ShowCaption is False, Text reads empty here, unlike DevExpress, where Text
                ' keeps the caption and ShowCaption only hides how it is drawn.
                Return If(fShowCaption, fCaption, "")
            End Get
            Set(value As String)
                fCaption = If(value, "")
                MyBase.Text = Text
            End Set
        End Property

        Public Property ShowCaption As Boolean
            Get
                Return fShowCaption
            End Get
            Set(value As Boolean)
                fShowCaption = value
                MyBase.Text = Text
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A progress bar whose EditValue, Position and Text are its value.</summary>
    Public Class ProgressBarControl
        Inherits ProgressBar
        Public ReadOnly Property Properties As EditProperties

        Public Sub New()
            Properties = New EditProperties(Me)
        End Sub

        Public Property Position As Integer
            Get
                Return Value
            End Get
            Set(v As Integer)
                Value = Math.Max(Minimum, Math.Min(Maximum, v))
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(v As Object)
                Position = CInt(Val(v))
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return Value.ToString()
            End Get
            Set(v As String)
                Position = CInt(Val(v))
            End Set
        End Property
    End Class

    ''' <summary>A track bar whose EditValue is its value; EditValueChanged follows ValueChanged.</summary>
    Public Class TrackBarControl
        Inherits TrackBar
        Public Event EditValueChanged As EventHandler
        Public ReadOnly Property Properties As EditProperties

        Public Sub New()
            Properties = New EditProperties(Me)
            AddHandler ValueChanged, Sub(s, e) RaiseEvent EditValueChanged(Me, e)
        End Sub

        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(v As Object)
                Value = CInt(v)
            End Set
        End Property
    End Class

    Public Class XtraMessageBox
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            ' Shows the standard Windows Forms message box, unlike DevExpress, whose
            ' XtraMessageBox draws its own skinned dialog.
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        HotFlat
    End Enum
End Namespace

Namespace DevExpress.XtraEditors.Mask
    Public Enum AutoCompleteType
        [Default]
        None
    End Enum
End Namespace
