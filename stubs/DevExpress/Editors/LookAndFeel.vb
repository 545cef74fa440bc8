' Stand-in for DevExpress LookAndFeel, Skins, UserSkins and XtraSpellChecker (vendor library not served by any
' registry): skins are art, so the look-and-feel objects only hold the names set.
Namespace DevExpress.LookAndFeel

    Public Class UserLookAndFeel
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel
        Public Property SkinName As String = "DevExpress Style"
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property UseWindowsXPTheme As Boolean

        Public Sub SetSkinStyle(skinName As String)
            Me.SkinName = skinName
            UseWindowsXPTheme = False
        End Sub

        Public Sub SetWindowsXPStyle()
            UseWindowsXPTheme = True
        End Sub
    End Class

    ''' <summary>The component whose LookAndFeel is the application's default one.</summary>
    Public Class DefaultLookAndFeel
        Inherits System.ComponentModel.Component
        Public ReadOnly Property LookAndFeel As UserLookAndFeel = UserLookAndFeel.Default

        Public Sub New(container As System.ComponentModel.IContainer)
            container?.Add(Me)
        End Sub
    End Class

End Namespace

Namespace DevExpress.Skins
    Public Class SkinManager
        Public Shared Sub EnableFormSkins()
        End Sub

        Public Shared Sub DisableFormSkins()
        End Sub
    End Class
End Namespace

Namespace DevExpress.UserSkins
    Public Class BonusSkins
        ''' <summary>Registers the bonus skins' names; their art is not drawn here.</summary>
        Public Shared Sub Register()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraSpellChecker

    Public Class SpellCheckerUnhandledExceptionEventArgs
        Inherits EventArgs
        Public Property Handled As Boolean
    End Class

    Public Class BeforeCheckEventArgs
        Inherits System.ComponentModel.CancelEventArgs
    End Class

    Public Class SpellChecker
        Inherits System.ComponentModel.Component
        Public Event UnhandledException As EventHandler(Of SpellCheckerUnhandledExceptionEventArgs)
        Public Event BeforeCheck As EventHandler(Of BeforeCheckEventArgs)
    End Class

    Public Class SharedDictionaryStorage
        Inherits System.ComponentModel.Component
    End Class

End Namespace
