<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewTrial
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NewTrial))
        Me.WizardControl1 = New DevExpress.XtraWizard.WizardControl
        Me.WelcomeWizardPage1 = New DevExpress.XtraWizard.WelcomeWizardPage
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.ThemedLabel1 = New DevExpress.XtraEditors.LabelControl
        Me.CommandLink4 = New VistaControls.CommandLink
        Me.CommandLink2 = New VistaControls.CommandLink
        Me.CommandLink1 = New VistaControls.CommandLink
        Me.WizardPage1 = New DevExpress.XtraWizard.WizardPage
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit
        Me.WizardPage2 = New DevExpress.XtraWizard.WizardPage
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.SplashScreenManager2 = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(WaitForm1), True, True)
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl1.SuspendLayout()
        Me.WelcomeWizardPage1.SuspendLayout()
        Me.WizardPage1.SuspendLayout()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardPage2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WizardControl1
        '
        Me.WizardControl1.Controls.Add(Me.WelcomeWizardPage1)
        Me.WizardControl1.Controls.Add(Me.WizardPage1)
        Me.WizardControl1.Controls.Add(Me.WizardPage2)
        Me.WizardControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl1.Location = New System.Drawing.Point(0, 0)
        Me.WizardControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.WizardControl1.LookAndFeel.UseWindowsXPTheme = True
        Me.WizardControl1.Name = "WizardControl1"
        Me.WizardControl1.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WelcomeWizardPage1, Me.WizardPage1, Me.WizardPage2})
        Me.WizardControl1.Size = New System.Drawing.Size(560, 417)
        Me.WizardControl1.Text = "MemoPad 12.0 - Trial"
        Me.WizardControl1.WizardStyle = DevExpress.XtraWizard.WizardStyle.WizardAero
        '
        'WelcomeWizardPage1
        '
        Me.WelcomeWizardPage1.AllowBack = False
        Me.WelcomeWizardPage1.AllowNext = False
        Me.WelcomeWizardPage1.Controls.Add(Me.LinkLabel2)
        Me.WelcomeWizardPage1.Controls.Add(Me.ThemedLabel1)
        Me.WelcomeWizardPage1.Controls.Add(Me.CommandLink4)
        Me.WelcomeWizardPage1.Controls.Add(Me.CommandLink2)
        Me.WelcomeWizardPage1.Controls.Add(Me.CommandLink1)
        Me.WelcomeWizardPage1.Name = "WelcomeWizardPage1"
        Me.WelcomeWizardPage1.ProceedText = ""
        Me.WelcomeWizardPage1.Size = New System.Drawing.Size(500, 255)
        Me.WelcomeWizardPage1.Text = "Welcome to MemoPad 12.0"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel2.Location = New System.Drawing.Point(364, 239)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(136, 16)
        Me.LinkLabel2.TabIndex = 5
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Purchase more runs..."
        '
        'ThemedLabel1
        '
        Me.ThemedLabel1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThemedLabel1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ThemedLabel1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ThemedLabel1.AutoEllipsis = True
        Me.ThemedLabel1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ThemedLabel1.Location = New System.Drawing.Point(0, 0)
        Me.ThemedLabel1.Name = "ThemedLabel1"
        Me.ThemedLabel1.Size = New System.Drawing.Size(500, 16)
        Me.ThemedLabel1.TabIndex = 4
        '
        'CommandLink4
        '
        Me.CommandLink4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CommandLink4.Location = New System.Drawing.Point(42, 170)
        Me.CommandLink4.Name = "CommandLink4"
        Me.CommandLink4.Note = "Go online to see more information."
        Me.CommandLink4.Size = New System.Drawing.Size(416, 62)
        Me.CommandLink4.TabIndex = 3
        Me.CommandLink4.Text = "Visit Online"
        Me.CommandLink4.UseVisualStyleBackColor = True
        '
        'CommandLink2
        '
        Me.CommandLink2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CommandLink2.Location = New System.Drawing.Point(42, 102)
        Me.CommandLink2.Name = "CommandLink2"
        Me.CommandLink2.Note = "Allows you to register MemoPad and use all of its features."
        Me.CommandLink2.Size = New System.Drawing.Size(416, 62)
        Me.CommandLink2.TabIndex = 1
        Me.CommandLink2.Text = "&Activate MemoPad"
        Me.CommandLink2.UseVisualStyleBackColor = True
        '
        'CommandLink1
        '
        Me.CommandLink1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CommandLink1.Location = New System.Drawing.Point(42, 34)
        Me.CommandLink1.Name = "CommandLink1"
        Me.CommandLink1.Note = "Runs MemoPad as a trial and removes one execution."
        Me.CommandLink1.Size = New System.Drawing.Size(416, 62)
        Me.CommandLink1.TabIndex = 0
        Me.CommandLink1.Text = "Continue trial"
        Me.CommandLink1.UseVisualStyleBackColor = False
        '
        'WizardPage1
        '
        Me.WizardPage1.Controls.Add(Me.SimpleButton1)
        Me.WizardPage1.Controls.Add(Me.LabelControl1)
        Me.WizardPage1.Controls.Add(Me.LinkLabel1)
        Me.WizardPage1.Controls.Add(Me.LabelControl5)
        Me.WizardPage1.Controls.Add(Me.LabelControl4)
        Me.WizardPage1.Controls.Add(Me.TextEdit2)
        Me.WizardPage1.Controls.Add(Me.TextEdit1)
        Me.WizardPage1.Name = "WizardPage1"
        Me.WizardPage1.Size = New System.Drawing.Size(500, 255)
        Me.WizardPage1.Text = "Enter your 6-10 digit serial number below..."
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(317, 166)
        Me.SimpleButton1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton1.LookAndFeel.UseWindowsXPTheme = True
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(98, 23)
        Me.SimpleButton1.TabIndex = 12
        Me.SimpleButton1.Text = "Activate offline"
        Me.SimpleButton1.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(151, 121)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(171, 13)
        Me.LabelControl1.TabIndex = 11
        Me.LabelControl1.Text = "Example: XXXXXXXX or XXXXXXXXXX"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel1.Location = New System.Drawing.Point(-3, 240)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(134, 15)
        Me.LinkLabel1.TabIndex = 10
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "How to obtain a license"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(96, 98)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl5.TabIndex = 9
        Me.LabelControl5.Text = "&Full name:"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(86, 143)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl4.TabIndex = 8
        Me.LabelControl4.Text = "License key:"
        '
        'TextEdit2
        '
        Me.TextEdit2.EditValue = ""
        Me.TextEdit2.Location = New System.Drawing.Point(151, 95)
        Me.TextEdit2.Name = "TextEdit2"
        Me.TextEdit2.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.TextEdit2.Properties.Mask.BeepOnError = True
        Me.TextEdit2.Properties.Mask.EditMask = "[A-Z][1-9][1-9][1-9][A-Z]-[1-9][A-Z][A-Z][0-9][0-9]-[1-9][A-Z][A-Z][0-9][0-9]-[A-" & _
            "Z][1-9][1-9][1-9][A-Z]-[A-Z][1-9][1-9][1-9][A-Z]"
        Me.TextEdit2.Properties.Mask.ShowPlaceHolders = False
        Me.TextEdit2.Size = New System.Drawing.Size(264, 20)
        ToolTipTitleItem3.Text = "Full Name"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Enter the username that you received from Talvivex Points or the full name that you" & _
            " received from Talvivex."
        ToolTipTitleItem1.LeftIndent = 6
        ToolTipTitleItem1.Text = "Talvivex"
        SuperToolTip1.Items.Add(ToolTipTitleItem3)
        SuperToolTip1.Items.Add(ToolTipItem3)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.TextEdit2.SuperTip = SuperToolTip1
        Me.TextEdit2.TabIndex = 7
        '
        'TextEdit1
        '
        Me.TextEdit1.EditValue = ""
        Me.TextEdit1.Location = New System.Drawing.Point(151, 140)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.TextEdit1.Properties.Mask.BeepOnError = True
        Me.TextEdit1.Properties.Mask.EditMask = "[A-Z][1-9][1-9][1-9][A-Z]-[1-9][A-Z][A-Z][0-9][0-9]-[1-9][A-Z][A-Z][0-9][0-9]-[A-" & _
            "Z][1-9][1-9][1-9][A-Z]-[A-Z][1-9][1-9][1-9][A-Z]"
        Me.TextEdit1.Properties.Mask.ShowPlaceHolders = False
        Me.TextEdit1.Size = New System.Drawing.Size(264, 20)
        ToolTipTitleItem2.Text = "Product key"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Enter the 5-10 digit product key that you received from Talvivex Points or from Klu" & _
            "mbu here."
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Talvivex"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.TextEdit1.SuperTip = SuperToolTip2
        Me.TextEdit1.TabIndex = 6
        Me.TextEdit1.ToolTip = "Enter your 25 digit serial number below which you recieved from Talvivex"
        Me.TextEdit1.ToolTipIconType = DevExpress.Utils.ToolTipIconType.None
        Me.TextEdit1.ToolTipTitle = "Info"
        '
        'WizardPage2
        '
        Me.WizardPage2.Controls.Add(Me.PictureBox1)
        Me.WizardPage2.Name = "WizardPage2"
        Me.WizardPage2.Size = New System.Drawing.Size(500, 255)
        Me.WizardPage2.Text = "You have successfully activated MemoPad"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Image = SplashScreenImages.ActivateMemoPad_512_512_32
        Me.PictureBox1.Location = New System.Drawing.Point(164, 47)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(173, 160)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'NewTrial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 417)
        Me.Controls.Add(Me.WizardControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NewTrial"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl1.ResumeLayout(False)
        Me.WelcomeWizardPage1.ResumeLayout(False)
        Me.WelcomeWizardPage1.PerformLayout()
        Me.WizardPage1.ResumeLayout(False)
        Me.WizardPage1.PerformLayout()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardPage2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WizardControl1 As DevExpress.XtraWizard.WizardControl
    Friend WithEvents WelcomeWizardPage1 As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents CommandLink4 As VistaControls.CommandLink
    Friend WithEvents CommandLink2 As VistaControls.CommandLink
    Friend WithEvents CommandLink1 As VistaControls.CommandLink
    Friend WithEvents ThemedLabel1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WizardPage1 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WizardPage2 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Private WithEvents SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Private WithEvents SplashScreenManager2 As DevExpress.XtraSplashScreen.SplashScreenManager
End Class
