' Stand-in for DevComponents DotNetBar (vendor library not served by any registry): SwitchButton is a
' check box shown as an ENABLE/DISABLE toggle, WarningBox a strip with a message and an options button.
Namespace DevComponents.DotNetBar

    Public Enum eCornerType
        Square
    End Enum

    Public Enum eDotNetBarStyle
        StyleManagerControlled
    End Enum

    Public Class ElementStyle
        Public Property [Class] As String = ""
        Public Property CornerType As eCornerType
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    Public Enum eWarningBoxColorScheme
        [Default]
        Green
    End Enum

    ''' <summary>
    ''' Style and BackgroundStyle change nothing here; the stub always draws a plain toggle button,
    ''' unlike DotNetBar, where they set the switch's look.
    ''' </summary>
    Public Class SwitchButton
        Inherits CheckBox

        Private _onText As String = "ON"
        Private _offText As String = "OFF"

        Public Event ValueChanged As EventHandler

        Public Sub New()
            Appearance = Appearance.Button
            TextAlign = ContentAlignment.MiddleCenter
            Text = _offText
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle

        Public Property Value As Boolean
            Get
                Return Checked
            End Get
            Set(value As Boolean)
                Checked = value
            End Set
        End Property

        Public Property OnText As String
            Get
                Return _onText
            End Get
            Set(value As String)
                _onText = value
                Text = If(Checked, _onText, _offText)
            End Set
        End Property

        Public Property OffText As String
            Get
                Return _offText
            End Get
            Set(value As String)
                _offText = value
                Text = If(Checked, _onText, _offText)
            End Set
        End Property

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            Text = If(Checked, _onText, _offText)
            MyBase.OnCheckedChanged(e)
            RaiseEvent ValueChanged(Me, e)
        End Sub
    End Class

    Public Class WarningBox
        Inherits Panel

        Private ReadOnly _label As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft, .AutoEllipsis = True}
        Private ReadOnly _options As New Button With {.Dock = DockStyle.Right, .AutoSize = True, .Text = "Options"}
        Private ReadOnly _close As New Button With {.Dock = DockStyle.Right, .Width = 24, .Text = "X"}
        Private _text As String = ""

        Public Event OptionsClick As EventHandler

        Public Sub New()
            Controls.Add(_label)
            Controls.Add(_options)
            Controls.Add(_close)
            AddHandler _options.Click, Sub(s, e) RaiseEvent OptionsClick(Me, e)
            AddHandler _close.Click, Sub() Visible = False
        End Sub

        ''' <summary>
        ''' ColorScheme is stored but never applied, unlike DotNetBar, where it sets the warning
        ''' box's colors.
        ''' </summary>
        Public Property ColorScheme As eWarningBoxColorScheme

        ' The text may hold <b>…</b> markup; it is shown without the tags.
        <System.ComponentModel.Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                ' Tags are dropped rather than rendered, so bold markup shows as plain text here,
                ' unlike DotNetBar, which renders it.
                _label.Text = System.Text.RegularExpressions.Regex.Replace(If(value, ""), "<[^>]+>", "")
            End Set
        End Property

        Public Property OptionsText As String
            Get
                Return _options.Text
            End Get
            Set(value As String)
                _options.Text = value
            End Set
        End Property

        Public Property OptionsButtonVisible As Boolean
            Get
                Return _options.Visible
            End Get
            Set(value As Boolean)
                _options.Visible = value
            End Set
        End Property

        Public Property CloseButtonVisible As Boolean
            Get
                Return _close.Visible
            End Get
            Set(value As Boolean)
                _close.Visible = value
            End Set
        End Property
    End Class

End Namespace
