' Stand-in for DevExpress XtraWizard (vendor library not served by any registry): a wizard showing one page at
' a time under a header with the page's title and description, and Help, Back, Next/Finish and Cancel buttons.
Namespace DevExpress.XtraWizard

    Public Enum WizardStyle
        WizardStandard
        WizardAero
    End Enum

    Public Class WizardButtonClickEventArgs
        Inherits System.ComponentModel.CancelEventArgs
    End Class

    Public Class WizardCommandButtonClickEventArgs
        Inherits EventArgs
        Public Property Page As BaseWizardPage
    End Class

    ''' <summary>
    ''' Next goes to the next page of Pages (on the last page it is Finish) unless a NextClick handler moved on; whenever
    ''' the selection moves forward, the page left raises PageCommit after the switch. Finish and Cancel close
    ''' the form when it is shown modally and the event is not cancelled.
    ''' </summary>
    Public Class WizardControl
        Inherits ContainerControl
        Implements System.ComponentModel.ISupportInitialize
        Public Event NextClick As EventHandler(Of WizardCommandButtonClickEventArgs)
        Public Event FinishClick As System.ComponentModel.CancelEventHandler
        Public Event CancelClick As System.ComponentModel.CancelEventHandler
        Public Event HelpClick As EventHandler(Of WizardButtonClickEventArgs)

        Private Const HeaderHeight As Integer = 64, BarHeight As Integer = 44
        Private ReadOnly titleLabel As New Label With {.Font = New Font("Segoe UI", 12.0!, FontStyle.Bold), .AutoEllipsis = True}
        Private ReadOnly descLabel As New Label With {.AutoEllipsis = True}
        Private ReadOnly helpButton As New Button, backButton As New Button, nextButton As New Button, cancelButton As New Button With {.Text = "Cancel"}
        Private fSelected As BaseWizardPage
        Private fHelpVisible As Boolean = True

        Public ReadOnly Property Pages As New List(Of BaseWizardPage)
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        ''' <summary>
        ''' WizardStyle and Image are stored but never read in this stub, which always draws one
        ''' plain layout, whereas DevExpress draws the Aero layout for WizardAero and shows Image
        ''' beside the welcome and completion pages.
        ''' </summary>
        Public Property WizardStyle As WizardStyle
        Public Property TitleImage As Image
        Public Property Image As Image
        Public Property HelpText As String = "Help"
        Public Property NextText As String = "&Next >"
        Public Property PreviousText As String = "< &Back"
        Public Property FinishText As String = "&Finish"

        Public Sub New()
            BackColor = SystemColors.Window
            Controls.AddRange(New Control() {titleLabel, descLabel, helpButton, backButton, nextButton, cancelButton})
            AddHandler helpButton.Click, Sub() RaiseEvent HelpClick(Me, New WizardButtonClickEventArgs)
            AddHandler backButton.Click, Sub() GoBack()
            AddHandler nextButton.Click, Sub() GoNext()
            AddHandler cancelButton.Click, Sub() CancelWizard()
        End Sub

        Public Property HelpVisible As Boolean
            Get
                Return fHelpVisible
            End Get
            Set(value As Boolean)
                fHelpVisible = value
                UpdateView()
            End Set
        End Property

        Public Property SelectedPage As BaseWizardPage
            Get
                Return fSelected
            End Get
            Set(value As BaseWizardPage)
                If value Is Nothing OrElse value Is fSelected Then Return
                Dim old = fSelected
                If value.Parent IsNot Me Then Controls.Add(value)
                fSelected = value
                For Each p In Pages
                    p.Visible = p Is value
                Next
                UpdateView()
                PerformLayout()
                If old IsNot Nothing AndAlso Pages.IndexOf(value) > Pages.IndexOf(old) Then old.Commit()
            End Set
        End Property

        Public Property SelectedPageIndex As Integer
            Get
                Return Pages.IndexOf(fSelected)
            End Get
            Set(value As Integer)
                SelectedPage = Pages(value)
            End Set
        End Property

        ''' <summary>Moves on to the next page of Pages, as navigation in code does.</summary>
        Public Sub SetNextPage()
            If fSelected IsNot Nothing AndAlso Not OnLastPage Then SelectedPageIndex += 1
        End Sub

        Private ReadOnly Property OnLastPage As Boolean
            Get
                Return Pages.Count > 0 AndAlso fSelected Is Pages(Pages.Count - 1)
            End Get
        End Property

        Private Sub GoNext()
            If fSelected Is Nothing Then Return
            If OnLastPage Then
                fSelected.Commit()
                Dim f As New System.ComponentModel.CancelEventArgs
                RaiseEvent FinishClick(Me, f)
                CloseForm(f, DialogResult.OK)
                Return
            End If
            Dim e As New WizardCommandButtonClickEventArgs With {.Page = fSelected}
            RaiseEvent NextClick(Me, e)
            If e.Page Is fSelected Then SelectedPageIndex += 1
        End Sub

        Private Sub GoBack()
            If SelectedPageIndex > 0 Then SelectedPageIndex -= 1
        End Sub

        Private Sub CancelWizard()
            Dim e As New System.ComponentModel.CancelEventArgs
            RaiseEvent CancelClick(Me, e)
            CloseForm(e, DialogResult.Cancel)
        End Sub

        Private Sub CloseForm(e As System.ComponentModel.CancelEventArgs, result As DialogResult)
            Dim f = FindForm()
            If Not e.Cancel AndAlso f IsNot Nothing AndAlso Not f.IsDisposed AndAlso f.Modal Then f.DialogResult = result
        End Sub

        ''' <summary>Shows the selected page's title and description and sets the buttons for it.</summary>
        Friend Sub UpdateView()
            titleLabel.Text = If(fSelected?.Text, "")
            descLabel.Text = If(fSelected?.DescriptionText, "")
            helpButton.Text = HelpText
            helpButton.Visible = fHelpVisible
            backButton.Text = PreviousText
            backButton.Enabled = fSelected IsNot Nothing AndAlso SelectedPageIndex > 0 AndAlso fSelected.AllowBack
            nextButton.Text = If(OnLastPage, FinishText, NextText)
            ' On the last page the button is Finish, which AllowNext does not govern (the vendor's AllowFinish, True by default).
            nextButton.Enabled = fSelected IsNot Nothing AndAlso (OnLastPage OrElse fSelected.AllowNext)
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is BaseWizardPage Then e.Control.Visible = e.Control Is fSelected
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim w = ClientSize.Width, h = ClientSize.Height
            titleLabel.SetBounds(12, 8, w - 84, 26)
            descLabel.SetBounds(24, 36, w - 96, HeaderHeight - 38)
            fSelected?.SetBounds(0, HeaderHeight, w, Math.Max(0, h - HeaderHeight - BarHeight))
            Dim x = w - 12
            For Each b In {cancelButton, nextButton, backButton}
                x -= 85
                b.SetBounds(x, h - BarHeight + 10, 80, 26)
                x -= 4
            Next
            helpButton.SetBounds(12, h - BarHeight + 10, 80, 26)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If TitleImage IsNot Nothing Then e.Graphics.DrawImage(TitleImage, Width - 60, 8, 48, 48)
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, HeaderHeight - 1, Width, HeaderHeight - 1)
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, Height - BarHeight, Width, Height - BarHeight)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            If fSelected Is Nothing AndAlso Pages.Count > 0 Then SelectedPage = Pages(0)
            UpdateView()
        End Sub

        Protected Overrides Sub OnCreateControl()
            EndInit()
            MyBase.OnCreateControl()
        End Sub
    End Class

    Public Class BaseWizardPage
        Inherits Panel
        Public Event PageCommit As EventHandler
        Private fAllowNext As Boolean = True, fAllowBack As Boolean = True
        Public Property DescriptionText As String = ""

        Public Property AllowNext As Boolean
            Get
                Return fAllowNext
            End Get
            Set(value As Boolean)
                fAllowNext = value
                TryCast(Parent, WizardControl)?.UpdateView()
            End Set
        End Property

        Public Property AllowBack As Boolean
            Get
                Return fAllowBack
            End Get
            Set(value As Boolean)
                fAllowBack = value
                TryCast(Parent, WizardControl)?.UpdateView()
            End Set
        End Property

        Friend Sub Commit()
            RaiseEvent PageCommit(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class WizardPage
        Inherits BaseWizardPage
    End Class

    Public Class WelcomeWizardPage
        Inherits BaseWizardPage
        ''' <summary>
        ''' ProceedText is only stored in this stub and never shown, whereas DevExpress shows it as
        ''' text on the welcome page.
        ''' </summary>
        Public Property ProceedText As String = "To continue, click Next"
    End Class

    Public Class CompletionWizardPage
        Inherits BaseWizardPage
        Public Property ProceedText As String = ""
        Public Property FinishText As String = "To close this wizard, click Finish"
    End Class

End Namespace
