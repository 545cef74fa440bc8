' Stand-in for DevExpress XtraSplashScreen and XtraWaitForm (vendor library not served by any registry): the
' manager shows an instance of the given wait form without a modal loop, so the caller goes on working.
Namespace DevExpress.XtraSplashScreen

    Public Enum ShowMode
        [Form]
        Image
    End Enum

    Public Class SplashScreenManager
        Inherits System.ComponentModel.Component
        Private ReadOnly parentForm As Form
        Private ReadOnly formType As Type
        Private waitForm As Form

        Public Sub New(parentForm As Form, formType As Type, useFadeIn As Boolean, useFadeOut As Boolean)
            Me.parentForm = parentForm
            Me.formType = formType
        End Sub

        ''' <summary>Shows a new wait form over the parent form (or the screen centre), painted at once; nothing if one is shown.</summary>
        Public Sub ShowWaitForm()
            If waitForm IsNot Nothing AndAlso Not waitForm.IsDisposed Then Return
            waitForm = DirectCast(Activator.CreateInstance(formType), Form)
            waitForm.ShowInTaskbar = False
            waitForm.TopMost = True
            waitForm.StartPosition = FormStartPosition.Manual
            Dim area = If(parentForm IsNot Nothing AndAlso parentForm.Visible, parentForm.Bounds, Screen.PrimaryScreen.WorkingArea)
            waitForm.Location = New Point(area.X + (area.Width - waitForm.Width) \ 2, area.Y + (area.Height - waitForm.Height) \ 2)
            waitForm.Show()
            waitForm.Refresh()
        End Sub

        ''' <summary>Closes the wait form shown; nothing if none is.</summary>
        Public Sub CloseWaitForm()
            If waitForm Is Nothing Then Return
            waitForm.Close()
            waitForm.Dispose()
            waitForm = Nothing
        End Sub
    End Class

    ''' <summary>A borderless splash form; in Image mode it shows SplashImage at the image's size.</summary>
    Public Class SplashScreen
        Inherits Form
        Private fImage As Image
        Public Property ShowMode As ShowMode
        Public Property AllowControlsInImageMode As Boolean

        Public Sub New()
            FormBorderStyle = FormBorderStyle.None
            StartPosition = FormStartPosition.CenterScreen
        End Sub

        Public Property SplashImage As Image
            Get
                Return fImage
            End Get
            Set(value As Image)
                fImage = value
                BackgroundImage = value
                If value IsNot Nothing Then ClientSize = value.Size
            End Set
        End Property

        Public Overridable Sub ProcessCommand(cmd As System.Enum, arg As Object)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraWaitForm

    ''' <summary>The base of a wait form: a small borderless form kept out of the taskbar.</summary>
    Public Class WaitForm
        Inherits Form

        Public Sub New()
            FormBorderStyle = FormBorderStyle.None
            ShowInTaskbar = False
        End Sub
    End Class

End Namespace
