' Stand-in for DevExpress XtraBars Ribbon (vendor library not served by any registry): a ribbon docked at the top
' of its form showing its visible pages as tabs and the selected page's groups of item buttons, an application
' button, a quick access toolbar kept in the registry, and a status bar.

Namespace DevExpress.XtraBars.Ribbon

    Public Enum RibbonControlStyle
        [Default]
        Office2007
        Office2010
    End Enum

    Public Enum RibbonQuickAccessToolbarLocation
        [Default]
        Above
        Below
        Hidden
    End Enum

    Public Class RibbonForm
        Inherits XtraEditors.XtraForm
        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
    End Class

    Public Class RibbonPage
        Inherits ComponentModel.Component
        Private fVisible As Boolean = True
        Friend Ribbon As RibbonControl
        Public Property Name As String
        Public Property Text As String = ""
        Public ReadOnly Property Groups As New List(Of RibbonPageGroup)

        ''' <summary>A hidden page has no tab.</summary>
        Public Property Visible As Boolean
            Get
                Return fVisible
            End Get
            Set(value As Boolean)
                fVisible = value : Ribbon?.BuildView(False)
            End Set
        End Property
    End Class

    Public Class RibbonPageGroup
        Inherits ComponentModel.Component
        Public Property Name As String
        Public Property Text As String = ""
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
    End Class

    ''' <summary>A set of pages whose tabs show only while the category is visible.</summary>
    Public Class RibbonPageCategory
        Inherits ComponentModel.Component
        Public Property Name As String
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
        Public ReadOnly Property Pages As New List(Of RibbonPage)
    End Class

    Public Class RibbonMiniToolbar
        Inherits ComponentModel.Component
    End Class

    ''' <summary>The quick access toolbar; its layout (the items on it) is kept in a registry key.</summary>
    Public Class RibbonQuickAccessToolbar
        Private ReadOnly ribbon As RibbonControl
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public Property ShowCustomizeItem As Boolean = True

        Friend Sub New(ribbon As RibbonControl)
            Me.ribbon = ribbon
        End Sub

        Private Shared Function Key(item As BarItem) As String
            Return If(String.IsNullOrEmpty(item.Name), "#" & item.Id, item.Name)
        End Function

        ''' <summary>Writes the items on the toolbar, by name, to the value ItemLinks of the registry key.</summary>
        Public Sub SaveLayoutToRegistry(path As String)
            Microsoft.Win32.Registry.SetValue(path, "ItemLinks", String.Join(";", ItemLinks.Select(Function(l) Key(l.Item))))
        End Sub

        ''' <summary>Puts back the items saved by SaveLayoutToRegistry; no saved layout leaves the toolbar as it is.</summary>
        Public Sub RestoreLayoutFromRegistry(path As String)
            Dim saved As String = TryCast(Microsoft.Win32.Registry.GetValue(path, "ItemLinks", Nothing), String)
            If saved Is Nothing Then Return
            Dim known As List(Of BarItem) = ribbon.Items.Concat(ItemLinks.Select(Function(l) l.Item)).ToList()
            ItemLinks.Clear()
            For Each name As String In saved.Split({";"c}, StringSplitOptions.RemoveEmptyEntries)
                Dim item As BarItem = known.FirstOrDefault(Function(i) Key(i) = name)
                If item IsNot Nothing Then ItemLinks.Add(item)
            Next
            ribbon.BuildView(True)
        End Sub
    End Class

    Public Class RibbonStatusBar
        Inherits FlowLayoutPanel
        Public Property Ribbon As RibbonControl
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection

        Public Sub New()
            Dock = DockStyle.Bottom
            Height = 28
            WrapContents = False
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            For Each c As Control In Controls.Cast(Of Control).ToArray()
                c.Dispose()
            Next
            BarItem.AddViews(Controls, ItemLinks)
        End Sub
    End Class

    ''' <summary>
    ''' The ribbon: the application button and page tabs on top, then the groups of the selected page, each item a
    ''' button; the quick access toolbar above or below them.
    ''' </summary>
    Public Class RibbonControl
        Inherits Control
        Implements ComponentModel.ISupportInitialize
        Private ReadOnly header As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 30, .WrapContents = False}
        Private ReadOnly quickBar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 28, .WrapContents = False}
        Private ReadOnly content As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 126, .WrapContents = False, .AutoScroll = True}
        Private ReadOnly appButton As New Button With {.Text = "File", .AutoSize = True, .FlatStyle = FlatStyle.Flat}
        Private initializing As Boolean, builtPage As RibbonPage, fSelected As RibbonPage
        Private fStyle As RibbonControlStyle, fLocation As RibbonQuickAccessToolbarLocation, fIcon As Bitmap
        Private partsHeight As Integer
        Private shown As Control, shownParent As Control, shownDock As DockStyle, shownBounds As Rectangle
        Public Event ApplicationButtonClick As EventHandler
        Public ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property Pages As New List(Of RibbonPage)
        Public ReadOnly Property PageCategories As New List(Of RibbonPageCategory)
        Public ReadOnly Property Toolbar As RibbonQuickAccessToolbar
        Public Property StatusBar As RibbonStatusBar
        ''' <summary>The control shown by ShowApplicationButtonContentControl (the application menu).</summary>
        Public Property ApplicationButtonDropDownControl As Object

        Public Sub New()
            Toolbar = New RibbonQuickAccessToolbar(Me)
            Dock = DockStyle.Top
            Controls.AddRange({content, quickBar, header})
            header.Controls.Add(appButton)
            AddHandler appButton.Click, AddressOf OnApplicationButton
            ArrangeParts()
        End Sub

        Public Property RibbonStyle As RibbonControlStyle
            Get
                Return fStyle
            End Get
            Set(value As RibbonControlStyle)
                fStyle = value : ShowApplicationButton()
            End Set
        End Property
        Public Property ApplicationIcon As Bitmap
            Get
                Return fIcon
            End Get
            Set(value As Bitmap)
                fIcon = value : ShowApplicationButton()
            End Set
        End Property
        Public Property ToolbarLocation As RibbonQuickAccessToolbarLocation
            Get
                Return fLocation
            End Get
            Set(value As RibbonQuickAccessToolbarLocation)
                fLocation = value : ArrangeParts()
            End Set
        End Property

        ''' <summary>The selected page; while it is hidden, the first visible page shows instead.</summary>
        Public Property SelectedPage As RibbonPage
            Get
                Dim visible As List(Of RibbonPage) = VisiblePages()
                Return If(visible.Contains(fSelected), fSelected, visible.FirstOrDefault())
            End Get
            Set(value As RibbonPage)
                fSelected = value : BuildView(False)
            End Set
        End Property

        Private Function VisiblePages() As List(Of RibbonPage)
            Return Pages.Where(Function(p) p.Visible).Concat(PageCategories.Where(Function(c) c.Visible).SelectMany(Function(c) c.Pages.Where(Function(p) p.Visible))).ToList()
        End Function

        Private Sub OnApplicationButton(sender As Object, e As EventArgs)
            If shown IsNot Nothing Then
                HideApplicationButtonContentControl()
                Return
            End If
            Dim assigned As Boolean = ApplicationButtonDropDownControl IsNot Nothing
            RaiseEvent ApplicationButtonClick(Me, EventArgs.Empty)
            If assigned Then ShowApplicationButtonContentControl()
        End Sub

        ''' <summary>Shows the application menu control over the form's area below the ribbon.</summary>
        Public Sub ShowApplicationButtonContentControl()
            Dim c As Control = TryCast(ApplicationButtonDropDownControl, Control)
            Dim form As Form = FindForm()
            If c Is Nothing OrElse form Is Nothing OrElse c Is shown Then Return
            HideApplicationButtonContentControl()
            shown = c : shownParent = c.Parent : shownDock = c.Dock : shownBounds = c.Bounds
            c.Parent = form
            c.Dock = DockStyle.Fill
            c.Visible = True
            c.BringToFront()
        End Sub

        ''' <summary>Hides the application menu control, putting it back where it was.</summary>
        Public Sub HideApplicationButtonContentControl()
            If shown Is Nothing Then Return
            Dim c As Control = shown
            shown = Nothing
            c.Parent = shownParent
            c.Dock = shownDock
            c.Bounds = shownBounds
        End Sub

        Private Sub ShowApplicationButton()
            appButton.Image = If(fStyle = RibbonControlStyle.Office2007, fIcon, Nothing)
            appButton.Text = If(appButton.Image Is Nothing, "File", "")
        End Sub

        Private Sub ArrangeParts()
            Dim showBar As Boolean = fLocation <> RibbonQuickAccessToolbarLocation.Hidden
            quickBar.Visible = showBar
            ' Docked at the top, the control brought to front last is the lowest.
            Dim order As Control() = If(fLocation = RibbonQuickAccessToolbarLocation.Below, {header, content, quickBar}, {quickBar, header, content})
            For Each c As Control In order
                c.BringToFront()
            Next
            partsHeight = order.Where(Function(c) showBar OrElse c IsNot quickBar).Sum(Function(c) c.Height)
            Height = partsHeight
        End Sub

        ''' <summary>The ribbon's height is that of its parts, whatever height is set.</summary>
        Protected Overrides Sub SetBoundsCore(x As Integer, y As Integer, width As Integer, height As Integer, specified As BoundsSpecified)
            MyBase.SetBoundsCore(x, y, width, If(partsHeight > 0, partsHeight, height), specified)
        End Sub

        ''' <summary>Builds the tabs, and the groups of the selected page when it changed or all is set.</summary>
        Friend Sub BuildView(all As Boolean)
            If initializing OrElse Not IsHandleCreated Then Return
            For Each p As RibbonPage In Pages.Concat(PageCategories.SelectMany(Function(c) c.Pages))
                p.Ribbon = Me
            Next
            SuspendLayout()
            Dim selected As RibbonPage = SelectedPage
            Clear(header, 1)
            For Each page As RibbonPage In VisiblePages()
                ' A tab is a label: as on the vendor's ribbon, clicking it leaves the focus where it was.
                Dim tab As New Label With {.BorderStyle = BorderStyle.FixedSingle, .Text = page.Text, .TextAlign = ContentAlignment.MiddleCenter,
                    .BackColor = If(page Is selected, SystemColors.ControlLightLight, SystemColors.Control)}
                If page Is selected Then tab.Font = New Font(tab.Font, FontStyle.Bold)
                tab.Size = New Size(TextRenderer.MeasureText(page.Text, tab.Font).Width + 16, 24)
                Dim p As RibbonPage = page
                AddHandler tab.Click, Sub()
                                          HideApplicationButtonContentControl()
                                          SelectedPage = p
                                      End Sub
                header.Controls.Add(tab)
            Next
            If all Then
                Clear(quickBar, 0)
                BarItem.AddViews(quickBar.Controls, Toolbar.ItemLinks)
                If Toolbar.ShowCustomizeItem Then quickBar.Controls.Add(CustomizeButton())
            End If
            If all OrElse selected IsNot builtPage Then
                builtPage = selected
                Clear(content, 0)
                For Each g As RibbonPageGroup In If(selected?.Groups, New List(Of RibbonPageGroup))
                    Dim box As New GroupBox With {.Text = g.Text, .Margin = New Padding(2)}
                    Dim views As New List(Of Object)
                    BarItem.AddViews(views, g.ItemLinks)
                    ' The items fill columns of up to 80 pixels, as on a ribbon.
                    Dim x As Integer = 6, y As Integer = 18, columnWidth As Integer = 0
                    For Each c As Control In views
                        Dim size As Size = If(c.AutoSize, c.PreferredSize, c.Size)
                        If y + size.Height > 98 AndAlso y > 18 Then
                            x += columnWidth + 2 : y = 18 : columnWidth = 0
                        End If
                        c.Bounds = New Rectangle(New Point(x, y), size)
                        box.Controls.Add(c)
                        y += size.Height : columnWidth = Math.Max(columnWidth, size.Width)
                    Next
                    box.Size = New Size(Math.Max(x + columnWidth + 6, TextRenderer.MeasureText(g.Text, box.Font).Width + 20), 102)
                    content.Controls.Add(box)
                Next
            End If
            ResumeLayout()
        End Sub

        ''' <summary>The toolbar's customize button: its menu moves the toolbar below or above the ribbon.</summary>
        Private Function CustomizeButton() As Button
            Dim customize As New Button With {.Text = "▾", .Size = New Size(24, 24), .FlatStyle = FlatStyle.Flat}
            AddHandler customize.Click, Sub()
                                            Dim below As Boolean = fLocation = RibbonQuickAccessToolbarLocation.Below
                                            Dim menu As New ContextMenuStrip
                                            menu.Items.Add("Show Quick Access Toolbar " & If(below, "Above", "Below") & " the Ribbon", Nothing,
                                                           Sub() ToolbarLocation = If(below, RibbonQuickAccessToolbarLocation.Above, RibbonQuickAccessToolbarLocation.Below))
                                            menu.Show(customize, New Point(0, customize.Height))
                                        End Sub
            Return customize
        End Function

        Private Shared Sub Clear(panel As Control, keep As Integer)
            ' Under Mono a form takes no more keys once its focused control is disposed: the ribbon takes the focus first.
            If panel.ContainsFocus Then panel.Parent.Focus()
            For Each c As Control In panel.Controls.Cast(Of Control).Skip(keep).ToArray()
                c.Dispose()
            Next
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            BuildView(True)
        End Sub

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
            initializing = True
        End Sub
        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
            initializing = False
            BuildView(True)
        End Sub
    End Class

End Namespace
