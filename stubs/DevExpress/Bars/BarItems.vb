' Stand-in for DevExpress XtraBars items (vendor library not served by any registry): each bar item shows as a
' Windows Forms control in a ribbon group, tool bar or status bar, and raises ItemClick when clicked.

Namespace DevExpress.XtraBars

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    ''' <summary>
    ''' Carries no Item or Link, unlike DevExpress, whose ItemClickEventArgs tells handlers which
    ''' item and link were clicked.
    ''' </summary>
    Public Class ItemClickEventArgs
        Inherits EventArgs
    End Class

    Public Class ItemCancelEventArgs
        Inherits ComponentModel.CancelEventArgs
    End Class

    Public Class BarItemLink
        Public ReadOnly Property Item As BarItem
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
    End Class

    Public Class BarItemLinkCollection
        Inherits List(Of BarItemLink)
        Public Overloads Function Add(item As BarItem) As BarItemLink
            Dim link As New BarItemLink(item)
            Add(link)
            Return link
        End Function
    End Class

    ''' <summary>An item of a bar or ribbon. Its views (controls) follow its caption and state.</summary>
    Public Class BarItem
        Inherits ComponentModel.Component
        Private ReadOnly views As New List(Of Object)
        Private fCaption As String = "", fEnabled As Boolean = True
        Public Event ItemClick As ItemClickEventHandler
        Public Property Id As Integer
        Public Property Name As String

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
            If Not fEnabled Then Return
            RaiseEvent ItemClick(Me, New ItemClickEventArgs)
        End Sub

        ''' <summary>The control showing the item in a ribbon group, tool bar or status bar.</summary>
        Protected Overridable Function CreateControl() As Control
            Dim b As New Button With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .FlatStyle = FlatStyle.Flat,
                .Margin = New Padding(1)}
            b.FlatAppearance.BorderSize = 0
            AddHandler b.Click, Sub() PerformClick()
            Return b
        End Function

        Friend Function NewView() As Object
            views.RemoveAll(Function(v) v.IsDisposed)
            Dim view As Object = CreateControl()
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
        End Sub

        ''' <summary>Adds the views of the links.</summary>
        Friend Shared Sub AddViews(target As IList, links As IEnumerable(Of BarItemLink))
            For Each link As BarItemLink In links
                target.Add(link.Item.NewView())
            Next
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    ''' <summary>
    ''' Has no Checked state and a click toggles nothing here, unlike DevExpress, where a click
    ''' flips the item's check.
    ''' </summary>
    Public Class BarCheckItem
        Inherits BarItem
    End Class

    Public Class BarStaticItem
        Inherits BarItem
        Protected Overrides Function CreateControl() As Control
            Dim l As New Label With {.AutoSize = True, .Margin = New Padding(4, 6, 4, 2)}
            AddHandler l.Click, Sub() PerformClick()
            Return l
        End Function
    End Class

    ''' <summary>
    ''' Shows as a plain button raising ItemClick and holds no links, unlike DevExpress, where the
    ''' sub-item opens a drop-down of its links.
    ''' </summary>
    Public Class BarSubItem
        Inherits BarItem
    End Class

    ''' <summary>
    ''' Shows as one plain button, unlike DevExpress, where it lays out a row of linked items.
    ''' </summary>
    Public Class BarButtonGroup
        Inherits BarItem
    End Class

    ''' <summary>An item holding a value, shown with the editor its repository item makes.</summary>
    Public Class BarEditItem
        Inherits BarItem
        Private fValue As Object, showing As Boolean
        Public Event EditValueChanged As EventHandler
        ''' <summary>
        ''' Edit is typed as a track bar here, so only track-bar editors fit, unlike DevExpress,
        ''' where Edit accepts any RepositoryItem.
        ''' </summary>
        Public Property Edit As XtraEditors.Repository.RepositoryItemTrackBar
        Public Property Width As Integer = 100

        Public Property EditValue As Object
            Get
                Return fValue
            End Get
            Set(value As Object)
                If Equals(value, fValue) Then Return
                If Edit IsNot Nothing AndAlso Not Edit.RaiseChanging(Me, value) Then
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
            Dim c As Control = Edit.CreateEditor(Sub(s, e) If Not showing Then EditValue = Edit.ReadValue(s))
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
                    Edit.ShowValue(view.Controls(1), fValue)
                Finally
                    showing = False
                End Try
            End If
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Delegate Sub ChangingEventHandler(sender As Object, e As ChangingEventArgs)

    ''' <summary>
    ''' Holds only NewValue, unlike DevExpress, whose ChangingEventArgs also carries OldValue.
    ''' </summary>
    Public Class ChangingEventArgs
        Inherits ComponentModel.CancelEventArgs
        Public Property NewValue As Object
        Public Sub New(newValue As Object)
            Me.NewValue = newValue
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>The settings of an editor; it raises EditValueChanging before a value is taken.</summary>
    Public Class RepositoryItem
        Inherits ComponentModel.Component
        Implements ComponentModel.ISupportInitialize
        Public Event EditValueChanging As Controls.ChangingEventHandler
        Public Property Name As String

        ''' <summary>Raises EditValueChanging; False when a handler cancels. A handler may replace the new value.</summary>
        Friend Function RaiseChanging(sender As Object, ByRef newValue As Object) As Boolean
            Dim e As New Controls.ChangingEventArgs(newValue)
            RaiseEvent EditValueChanging(sender, e)
            newValue = e.NewValue
            Return Not e.Cancel
        End Function

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
        End Sub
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

        Friend Function CreateEditor(changed As EventHandler) As Control
            Dim t As New TrackBar With {.Minimum = Minimum, .Maximum = Math.Max(Minimum, Maximum), .TickStyle = TickStyle.None, .AutoSize = False, .Height = 24}
            AddHandler t.ValueChanged, changed
            Return t
        End Function
        Friend Sub ShowValue(editor As Control, value As Object)
            Dim t As TrackBar = editor
            t.Value = Math.Max(t.Minimum, Math.Min(t.Maximum, If(IsNumeric(value), CInt(value), t.Minimum)))
        End Sub
        Friend Function ReadValue(editor As Control) As Object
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
