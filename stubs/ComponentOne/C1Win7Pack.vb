' Stand-in for ComponentOne C1Win7Pack (vendor library not served by any registry): the task dialog is a small
' modal form with its instruction, footer, progress bar and custom buttons; the taskbar button holds the
' thumbnail buttons that the Windows taskbar would show (the taskbar is the host and is not rebuilt here).
Namespace C1.Win.C1Win7Pack

    Public Class TaskDialogButton
        Private _enabled As Boolean = True
        Friend Control As Button
        Public Property Name As String
        Public Property Text As String
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                If Control IsNot Nothing Then Control.Enabled = value
            End Set
        End Property
    End Class

    Public Class TaskDialogProgressBar
        Private _value As Integer
        Friend Control As ProgressBar
        Public Property Visible As Boolean
        Public Property Value As Integer
            Get
                Return _value
            End Get
            Set(value As Integer)
                _value = Math.Max(0, Math.Min(100, value))
                If Control IsNot Nothing Then Control.Value = _value
            End Set
        End Property
    End Class

    Public Class TaskDialogButtonClickEventArgs
        Inherits System.ComponentModel.CancelEventArgs
        Public ReadOnly Property CustomButton As TaskDialogButton
        Public Sub New(button As TaskDialogButton)
            CustomButton = button
        End Sub
    End Class

    Public Class C1TaskDialog
        Inherits System.ComponentModel.Component

        Private _mainInstruction As String = ""
        Private _footerText As String = ""
        Private _form As Form
        Private _main, _footer As Label

        Public Event ButtonClick As EventHandler(Of TaskDialogButtonClickEventArgs)
        Public Event Initialized As EventHandler

        Public Sub New(container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Property WindowTitle As String = ""
        Public ReadOnly Property ProgressBar As New TaskDialogProgressBar
        Public ReadOnly Property CustomButtons As New List(Of TaskDialogButton)

        Public Property MainInstruction As String
            Get
                Return _mainInstruction
            End Get
            Set(value As String)
                _mainInstruction = value
                If _main IsNot Nothing Then _main.Text = value
            End Set
        End Property

        Public Property FooterText As String
            Get
                Return _footerText
            End Get
            Set(value As String)
                _footerText = value
                If _footer IsNot Nothing Then _footer.Text = value
            End Set
        End Property

        ' Shows the dialog modally; Initialized is raised once it is on screen.
        Public Sub Show()
            If _form IsNot Nothing Then Return
            _form = New Form With {.Text = WindowTitle, .FormBorderStyle = FormBorderStyle.FixedDialog, .MaximizeBox = False,
                .MinimizeBox = False, .ShowInTaskbar = False, .StartPosition = FormStartPosition.CenterParent,
                .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .Padding = New Padding(10)}
            Dim rows As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .AutoSize = True, .WrapContents = False}
            _main = New Label With {.Text = _mainInstruction, .AutoSize = True, .MaximumSize = New Size(420, 0),
                .Font = New Font(_form.Font.FontFamily, 11, FontStyle.Bold), .Margin = New Padding(0, 0, 0, 10)}
            rows.Controls.Add(_main)
            If ProgressBar.Visible Then
                ProgressBar.Control = New ProgressBar With {.Width = 420, .Value = ProgressBar.Value}
                rows.Controls.Add(ProgressBar.Control)
            End If
            Dim buttons As New FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
            For Each b In CustomButtons
                Dim button = b
                b.Control = New Button With {.Text = b.Text, .Name = b.Name, .Enabled = b.Enabled, .AutoSize = True}
                AddHandler b.Control.Click, Sub() ClickButton(button)
                buttons.Controls.Add(b.Control)
            Next
            rows.Controls.Add(buttons)
            _footer = New Label With {.Text = _footerText, .AutoSize = True, .MaximumSize = New Size(420, 0)}
            rows.Controls.Add(_footer)
            _form.Controls.Add(rows)
            AddHandler _form.Shown, Sub() RaiseEvent Initialized(Me, EventArgs.Empty)
            Try
                _form.ShowDialog()
            Finally
                _form.Dispose()
                _form = Nothing
                _main = Nothing
                _footer = Nothing
                ProgressBar.Control = Nothing
                For Each b In CustomButtons
                    b.Control = Nothing
                Next
            End Try
        End Sub

        Public Sub Close()
            If _form IsNot Nothing Then _form.Close()
        End Sub

        ' Clicks a custom button: ButtonClick is raised (also when a ButtonClick handler clicks, as the real
        ' dialog does), then the dialog closes unless the handler cancelled.
        Public Sub ClickButton(button As TaskDialogButton)
            Dim e As New TaskDialogButtonClickEventArgs(button)
            RaiseEvent ButtonClick(Me, e)
            If Not e.Cancel Then Close()
        End Sub
    End Class

    Public Enum JumpListKnownCategory
        Recent
    End Enum

    Public Class TaskbarJumpList
        Public Property KnownCategory As JumpListKnownCategory
        Public Property RefreshOnStartup As Boolean
    End Class

    Public Class ThumbButton
        Public Property Name As String
        Public Property ToolTip As String
        Public Property Enabled As Boolean = True
    End Class

    Public Class ThumbButtonCollection
        Inherits System.Collections.ObjectModel.Collection(Of ThumbButton)
    End Class

    Public Class TaskbarThumbnail
        Public Property Tooltip As String
        Public ReadOnly Property Buttons As New ThumbButtonCollection
    End Class

    Public Class ThumbButtonEventArgs
        Inherits EventArgs
        Public ReadOnly Property Button As ThumbButton
        Public Sub New(button As ThumbButton)
            Me.Button = button
        End Sub
    End Class

    Public Class C1TaskbarButton
        Inherits System.ComponentModel.Component

        ''' <summary>
        ''' This stub never raises ThumbButtonClick and never draws OverlayIcon, the thumbnail or
        ''' the jump list; it only stores them. The ComponentOne component shows these on the
        ''' Windows taskbar.
        ''' </summary>
        Public Event ThumbButtonClick As EventHandler(Of ThumbButtonEventArgs)

        Public Sub New(container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Property ContainerForm As Form
        Public ReadOnly Property JumpList As New TaskbarJumpList
        Public ReadOnly Property Thumbnail As New TaskbarThumbnail
        Public Property OverlayAccessibilityText As String
        Public Property OverlayIcon As Icon
        Public Property WindowAppID As String
    End Class

End Namespace

Namespace C1.C1Zip
    ' Stand-in for ComponentOne C1Zip: only the class that ActivateMemoPad's Imports names.
    Public Class C1ZipFile
    End Class
End Namespace
