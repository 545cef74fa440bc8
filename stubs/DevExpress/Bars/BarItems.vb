' Stand-in for DevExpress XtraBars items (vendor library not served by any registry): each bar item shows as a
' Windows Forms control in a ribbon group, tool bar or status bar, or as a menu entry in a sub item's menu,
' and raises ItemClick when clicked.

Namespace DevExpress.XtraBars

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As BarItemLink
        Public Sub New(item As BarItem, link As BarItemLink)
            Me.Item = item : Me.Link = link
        End Sub
    End Class

    Public Class ItemCancelEventArgs
        Inherits ComponentModel.CancelEventArgs
        Public ReadOnly Property Item As BarItem
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
    End Class

    Public Class BarItemLink
        Public ReadOnly Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
    End Class

    Public Class BarItemLinkCollection
        Inherits List(Of BarItemLink)
        Public Overloads Function Add(item As BarItem) As BarItemLink
            Return Add(item, False)
        End Function
        Public Overloads Function Add(item As BarItem, beginGroup As Boolean) As BarItemLink
            Dim link As New BarItemLink(item) With {.BeginGroup = beginGroup}
            Add(link)
            Return link
        End Function
    End Class

    ''' <summary>An item of a bar or ribbon. Its views (controls or menu entries) follow its caption and state.</summary>
    Public Class BarItem
        Inherits ComponentModel.Component
        Friend Shared ReadOnly Tips As New ToolTip
        Private ReadOnly views As New List(Of Object)
        Private fCaption As String = "", fEnabled As Boolean = True
        Friend Ribbon As Ribbon.RibbonControl
        Public Event ItemClick As ItemClickEventHandler
        Public Property Id As Integer
        Public Property Name As String
        Public Property Hint As String = ""
        Public Property SuperTip As Utils.SuperToolTip
        Public Property Glyph As Image

        Public Sub New()
            fCaption = CommandCaption(Me)
        End Sub

        ''' <summary>Rich edit pages, groups and command items take their caption from their name, as the vendor's commands would.</summary>
        Friend Shared Function CommandCaption(o As Object) As String
            If o.GetType().Namespace <> "DevExpress.XtraRichEdit.UI" Then Return ""
            Dim s As String = Text.RegularExpressions.Regex.Replace(o.GetType().Name, "(RibbonPageGroup|RibbonPageCategory|RibbonPage|Items?|Page)$", "")
            Return Text.RegularExpressions.Regex.Replace(s, "(?<=[a-z])(?=[A-Z])", " ")
        End Function

        Public Property Caption As String
            Get
                Return fCaption
            End Get
            Set(value As String)
                fCaption = value : UpdateViews()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return fEnabled
            End Get
            Set(value As Boolean)
                fEnabled = value : UpdateViews()
            End Set
        End Property

        Public Sub PerformClick()
            OnClick(Nothing)
        End Sub

        Friend Overridable Sub OnClick(link As BarItemLink)
            If Not fEnabled Then Return
            Dim e As New ItemClickEventArgs(Me, link)
            RaiseEvent ItemClick(Me, e)
            Ribbon?.RaiseItemClick(e)
        End Sub

        ''' <summary>The control showing the item in a ribbon group, tool bar or status bar.</summary>
        Protected Overridable Function CreateControl() As Control
            Dim b As New Button With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .FlatStyle = FlatStyle.Flat,
                .TextImageRelation = TextImageRelation.ImageBeforeText, .Margin = New Padding(1)}
            b.FlatAppearance.BorderSize = 0
            AddHandler b.Click, Sub() OnClick(Nothing)
            Return b
        End Function

        ''' <summary>The entry showing the item in a menu.</summary>
        Protected Overridable Function CreateMenuItem() As ToolStripItem
            Dim m As New ToolStripMenuItem
            AddHandler m.Click, Sub() OnClick(Nothing)
            Return m
        End Function

        Friend Function NewView(asMenu As Boolean) As Object
            views.RemoveAll(Function(v) v.IsDisposed)
            Dim view As Object = If(asMenu, CObj(CreateMenuItem()), CreateControl())
            views.Add(view)
            UpdateView(view)
            Return view
        End Function

        Protected Sub UpdateViews()
            For Each v As Object In views.ToArray()
                If Not v.IsDisposed Then UpdateView(v)
            Next
        End Sub

        Protected Overridable Sub UpdateView(view As Object)
            view.Text = fCaption
            view.Enabled = fEnabled
            Dim tip As String = If(SuperTip IsNot Nothing, SuperTip.PlainText, Hint)
            If TypeOf view Is ToolStripItem Then
                view.Image = Glyph : view.ToolTipText = tip
            Else
                If TypeOf view Is ButtonBase Then view.Image = Glyph
                Tips.SetToolTip(view, tip)
            End If
        End Sub

        ''' <summary>Adds the views of the links, with a group's links shown in its place.</summary>
        Friend Shared Sub AddViews(target As IList, links As IEnumerable(Of BarItemLink), asMenu As Boolean)
            For Each link As BarItemLink In links
                If TypeOf link.Item Is BarButtonGroup Then
                    AddViews(target, DirectCast(link.Item, BarButtonGroup).ItemLinks, asMenu)
                    Continue For
                End If
                If asMenu AndAlso link.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator)
                target.Add(link.Item.NewView(asMenu))
            Next
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class BarCheckItem
        Inherits BarItem
        Private fChecked As Boolean
        Public Property Checked As Boolean
            Get
                Return fChecked
            End Get
            Set(value As Boolean)
                fChecked = value : UpdateViews()
            End Set
        End Property
        Friend Overrides Sub OnClick(link As BarItemLink)
            If Enabled Then Checked = Not fChecked
            MyBase.OnClick(link)
        End Sub
        Protected Overrides Function CreateControl() As Control
            Dim c As New CheckBox With {.Appearance = Appearance.Button, .AutoCheck = False, .AutoSize = True, .FlatStyle = FlatStyle.Flat, .Margin = New Padding(1)}
            c.FlatAppearance.BorderSize = 0
            AddHandler c.Click, Sub() OnClick(Nothing)
            Return c
        End Function
        Protected Overrides Sub UpdateView(view As Object)
            MyBase.UpdateView(view)
            view.Checked = fChecked
        End Sub
    End Class

    Public Class BarStaticItem
        Inherits BarItem
        Protected Overrides Function CreateControl() As Control
            Dim l As New Label With {.AutoSize = True, .Margin = New Padding(4, 6, 4, 2)}
            AddHandler l.Click, Sub() OnClick(Nothing)
            Return l
        End Function
    End Class

    ''' <summary>A button that opens a menu of its links.</summary>
    Public Class BarSubItem
        Inherits BarItem
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Protected Overrides Function CreateControl() As Control
            Dim b As Control = MyBase.CreateControl()
            Dim menu As ContextMenuStrip = Nothing
            AddHandler b.Click, Sub()
                                    If menu Is Nothing Then
                                        menu = New ContextMenuStrip
                                        AddViews(menu.Items, ItemLinks, True)
                                        AddHandler b.Disposed, Sub() menu.Dispose()
                                    End If
                                    menu.Show(b, 0, b.Height)
                                End Sub
            Return b
        End Function
        Protected Overrides Function CreateMenuItem() As ToolStripItem
            Dim m As ToolStripMenuItem = MyBase.CreateMenuItem()
            AddViews(m.DropDownItems, ItemLinks, True)
            Return m
        End Function
        Protected Overrides Sub UpdateView(view As Object)
            MyBase.UpdateView(view)
            If TypeOf view Is Button Then view.Text = Caption & " ▾"
        End Sub
    End Class

    ''' <summary>Items shown side by side; its links show in its place.</summary>
    Public Class BarButtonGroup
        Inherits BarItem
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
    End Class

    ''' <summary>An item holding a value, shown with the editor its repository item makes.</summary>
    Public Class BarEditItem
        Inherits BarItem
        Private fValue As Object, showing As Boolean
        Public Event EditValueChanged As EventHandler
        Public Property Edit As XtraEditors.Repository.RepositoryItem
        Public Property Width As Integer = 100
        Private Shared ReadOnly plainEdit As New XtraEditors.Repository.RepositoryItem
        Private ReadOnly Property Editor As XtraEditors.Repository.RepositoryItem
            Get
                Return If(Edit, plainEdit)
            End Get
        End Property

        Public Property EditValue As Object
            Get
                Return fValue
            End Get
            Set(value As Object)
                If Equals(value, fValue) Then Return
                If Edit IsNot Nothing AndAlso Not Edit.RaiseChanging(Me, fValue, value) Then
                    UpdateViews()
                    Return
                End If
                fValue = value
                UpdateViews()
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Function CreateControl() As Control
            Dim p As New FlowLayoutPanel With {.AutoSize = True, .WrapContents = False, .Margin = New Padding(1)}
            Dim c As Control = Editor.CreateEditor(Sub(s, e) If Not showing Then EditValue = Editor.ReadValue(s))
            c.Width = Width
            p.Controls.Add(New Label With {.AutoSize = True, .Margin = New Padding(3, 6, 0, 0)})
            p.Controls.Add(c)
            Return p
        End Function

        Protected Overrides Sub UpdateView(view As Object)
            MyBase.UpdateView(view)
            If TypeOf view Is FlowLayoutPanel Then
                view.Controls(0).Text = Caption
                showing = True
                Try
                    Editor.ShowValue(view.Controls(1), fValue)
                Finally
                    showing = False
                End Try
            End If
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Delegate Sub ChangingEventHandler(sender As Object, e As ChangingEventArgs)

    Public Class ChangingEventArgs
        Inherits ComponentModel.CancelEventArgs
        Public ReadOnly Property OldValue As Object
        Public Property NewValue As Object
        Public Sub New(oldValue As Object, newValue As Object)
            Me.OldValue = oldValue : Me.NewValue = newValue
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>The settings of an editor; it makes the editor control and raises EditValueChanging before a value is taken.</summary>
    Public Class RepositoryItem
        Inherits ComponentModel.Component
        Implements ComponentModel.ISupportInitialize
        Public Event EditValueChanging As Controls.ChangingEventHandler
        Public Property Name As String
        Public ReadOnly Property Appearance As New Utils.AppearanceObject

        ''' <summary>Raises EditValueChanging; False when a handler cancels. A handler may replace the new value.</summary>
        Friend Function RaiseChanging(sender As Object, oldValue As Object, ByRef newValue As Object) As Boolean
            Dim e As New Controls.ChangingEventArgs(oldValue, newValue)
            RaiseEvent EditValueChanging(sender, e)
            newValue = e.NewValue
            Return Not e.Cancel
        End Function

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
        End Sub

        Friend Overridable Function CreateEditor(changed As EventHandler) As Control
            Dim t As New TextBox
            AddHandler t.TextChanged, changed
            Return t
        End Function
        Friend Overridable Sub ShowValue(editor As Control, value As Object)
            editor.Text = Convert.ToString(value)
        End Sub
        Friend Overridable Function ReadValue(editor As Control) As Object
            Return editor.Text
        End Function
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemRichTextEdit
        Inherits RepositoryItemTextEdit
    End Class

    Public Class RepositoryItemTrackBar
        Inherits RepositoryItem
        Public Property Minimum As Integer
        Public Property Maximum As Integer = 10

        Friend Overrides Function CreateEditor(changed As EventHandler) As Control
            Dim t As New TrackBar With {.Minimum = Minimum, .Maximum = Math.Max(Minimum, Maximum), .TickStyle = TickStyle.None, .AutoSize = False, .Height = 24}
            AddHandler t.ValueChanged, changed
            Return t
        End Function
        Friend Overrides Sub ShowValue(editor As Control, value As Object)
            Dim t As TrackBar = editor
            t.Value = Math.Max(t.Minimum, Math.Min(t.Maximum, If(IsNumeric(value), CInt(value), t.Minimum)))
        End Sub
        Friend Overrides Function ReadValue(editor As Control) As Object
            Return DirectCast(editor, TrackBar).Value
        End Function
    End Class

    Public Class RepositoryItemZoomTrackBar
        Inherits RepositoryItemTrackBar
    End Class

End Namespace

Namespace DevExpress.XtraRichEdit.Design
    Public Class RepositoryItemRichEditColorEdit
        Inherits XtraEditors.Repository.RepositoryItem
    End Class
End Namespace

Namespace DevExpress.XtraRichEdit.Forms.Design
    Public Class RepositoryItemFloatingObjectOutlineWeight
        Inherits XtraEditors.Repository.RepositoryItem
    End Class
End Namespace
