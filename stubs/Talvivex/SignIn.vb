' Stand-in for the Talvivex account service (sign-in to Talvivex Points / Talvivex Premium; the service is not
' reachable from here): each sign-in screen takes a username or e-mail and a password, and signing in never
' succeeds, so My.Settings.KUsername and the premium account stay empty and nothing is bought.
Public MustInherit Class TalvivexSignIn
    Inherits Form

    Friend TextEdit1 As New DevExpress.XtraEditors.TextEdit With {.Dock = DockStyle.Fill}
    Friend TextEdit2 As New DevExpress.XtraEditors.TextEdit With {.Dock = DockStyle.Fill, .UseSystemPasswordChar = True}
    Private WithEvents SignIn As New Button With {.Text = "Sign in", .AutoSize = True}
    Private ReadOnly Refusal As String

    Protected Sub New(title As String, refusal As String)
        Me.Refusal = refusal
        Text = title
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(360, 120)
        Dim cancel As New Button With {.Text = "Cancel", .AutoSize = True, .DialogResult = DialogResult.Cancel}
        Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.RightToLeft}
        buttons.Controls.AddRange({cancel, SignIn})
        Dim grid As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .RowCount = 3, .Padding = New Padding(8)}
        grid.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
        grid.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
        grid.Controls.Add(New Label With {.Text = "Username or e-mail:", .AutoSize = True, .Anchor = AnchorStyles.Left}, 0, 0)
        grid.Controls.Add(TextEdit1, 1, 0)
        grid.Controls.Add(New Label With {.Text = "Password:", .AutoSize = True, .Anchor = AnchorStyles.Left}, 0, 1)
        grid.Controls.Add(TextEdit2, 1, 1)
        grid.Controls.Add(buttons, 0, 2)
        grid.SetColumnSpan(buttons, 2)
        Controls.Add(grid)
        AcceptButton = SignIn
        CancelButton = cancel
    End Sub

    Private Sub SignIn_Click(sender As Object, e As EventArgs) Handles SignIn.Click
        MsgBox("Could not sign in to your Talvivex account: the account service is not available. " & Refusal, MsgBoxStyle.Exclamation, Text)
    End Sub
End Class

' Talvivex Points sign-in, asked before buying runs.
Public Class Status
    Inherits TalvivexSignIn
    Public Sub New()
        MyBase.New("Talvivex Points - Login", "You are not signed in.")
    End Sub
End Class

' Talvivex Premium sign-in that would hand a premium user their key.
Public Class Please_Login
    Inherits TalvivexSignIn
    Public Sub New()
        MyBase.New("Talvivex Premium - Login", "No key was received.")
    End Sub
End Class

' Checks a Talvivex Premium account before it is linked to MemoPad; Premium stays False here
' (only a test's own code sets it).
Public Class PremiumLicenseCheck
    Inherits TalvivexSignIn
    Public Premium As Boolean = False
    Public Sub New()
        MyBase.New("Talvivex Premium - Link account", "The account was not linked.")
    End Sub
End Class

' Sign-in and payment for a premium theme (Themes.premiumtheme); the purchase answers unpaid.
Public Class LoginPurchase
    Inherits TalvivexSignIn
    Public Sub New()
        MyBase.New("Talvivex Points - Buy premium theme", "The theme was not bought.")
    End Sub
End Class
