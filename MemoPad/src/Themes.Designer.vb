<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Themes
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Themes))
        Me.WizardControl1 = New DevExpress.XtraWizard.WizardControl()
        Me.WelcomeWizardPage1 = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton10 = New DevExpress.XtraEditors.SimpleButton()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.SimpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.CompletionWizardPage1 = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl1.SuspendLayout()
        Me.WelcomeWizardPage1.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.CompletionWizardPage1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WizardControl1
        '
        Me.WizardControl1.Controls.Add(Me.WelcomeWizardPage1)
        Me.WizardControl1.Controls.Add(Me.CompletionWizardPage1)
        Me.WizardControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl1.FinishText = "&Apply"
        Me.WizardControl1.Image = My.Resources.Resources.Paint_16_16_32
        Me.WizardControl1.Location = New System.Drawing.Point(0, 0)
        Me.WizardControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.WizardControl1.LookAndFeel.UseWindowsXPTheme = True
        Me.WizardControl1.Name = "WizardControl1"
        Me.WizardControl1.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WelcomeWizardPage1, Me.CompletionWizardPage1})
        Me.WizardControl1.Size = New System.Drawing.Size(556, 403)
        Me.WizardControl1.Text = "Theme Options"
        Me.WizardControl1.TitleImage = My.Resources.Resources.Theme_16_16_32
        Me.WizardControl1.WizardStyle = DevExpress.XtraWizard.WizardStyle.WizardAero
        '
        'WelcomeWizardPage1
        '
        Me.WelcomeWizardPage1.Controls.Add(Me.GroupControl3)
        Me.WelcomeWizardPage1.Controls.Add(Me.SimpleButton10)
        Me.WelcomeWizardPage1.Controls.Add(Me.SimpleButton9)
        Me.WelcomeWizardPage1.Controls.Add(Me.SimpleButton8)
        Me.WelcomeWizardPage1.Controls.Add(Me.SimpleButton7)
        Me.WelcomeWizardPage1.Controls.Add(Me.GroupControl2)
        Me.WelcomeWizardPage1.Controls.Add(Me.GroupControl1)
        Me.WelcomeWizardPage1.Controls.Add(Me.SimpleButton6)
        Me.WelcomeWizardPage1.Controls.Add(Me.SimpleButton5)
        Me.WelcomeWizardPage1.Controls.Add(Me.SimpleButton4)
        Me.WelcomeWizardPage1.Controls.Add(Me.SimpleButton3)
        Me.WelcomeWizardPage1.Controls.Add(Me.SimpleButton2)
        Me.WelcomeWizardPage1.Controls.Add(Me.SimpleButton1)
        Me.WelcomeWizardPage1.Name = "WelcomeWizardPage1"
        Me.WelcomeWizardPage1.Size = New System.Drawing.Size(496, 241)
        Me.WelcomeWizardPage1.Text = "Choose a theme..."
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.LabelControl5)
        Me.GroupControl3.Location = New System.Drawing.Point(300, 8)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.ShowCaption = False
        Me.GroupControl3.Size = New System.Drawing.Size(179, 22)
        Me.GroupControl3.TabIndex = 12
        Me.GroupControl3.Text = "Office 2007 Themes"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl5.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(175, 18)
        Me.LabelControl5.TabIndex = 0
        Me.LabelControl5.Text = "Premium Themes"
        '
        'SimpleButton10
        '
        Me.SimpleButton10.ImageIndex = 9
        Me.SimpleButton10.ImageList = Me.ImageList2
        Me.SimpleButton10.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton10.Location = New System.Drawing.Point(393, 124)
        Me.SimpleButton10.Name = "SimpleButton10"
        Me.SimpleButton10.Size = New System.Drawing.Size(87, 82)
        Me.SimpleButton10.TabIndex = 11
        Me.SimpleButton10.ToolTip = "Foggy"
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "Office2007Black_48_48_32.png")
        Me.ImageList2.Images.SetKeyName(1, "Office2007Blue_48_48_32.png")
        Me.ImageList2.Images.SetKeyName(2, "Office2007Silver_48_48_32.png")
        Me.ImageList2.Images.SetKeyName(3, "Office2010Black_48_48_32 (2).png")
        Me.ImageList2.Images.SetKeyName(4, "Office2010Blue_48_48_32 (2).png")
        Me.ImageList2.Images.SetKeyName(5, "Office2010Silver_48_48_32.png")
        Me.ImageList2.Images.SetKeyName(6, "valentine_48_48_32.png")
        Me.ImageList2.Images.SetKeyName(7, "Summer_48_48_32.png")
        Me.ImageList2.Images.SetKeyName(8, "pumpkin_48_48_32.png")
        Me.ImageList2.Images.SetKeyName(9, "Foggy_48_48_32.png")
        '
        'SimpleButton9
        '
        Me.SimpleButton9.ImageIndex = 7
        Me.SimpleButton9.ImageList = Me.ImageList2
        Me.SimpleButton9.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton9.Location = New System.Drawing.Point(392, 36)
        Me.SimpleButton9.Name = "SimpleButton9"
        Me.SimpleButton9.Size = New System.Drawing.Size(87, 82)
        Me.SimpleButton9.TabIndex = 10
        Me.SimpleButton9.ToolTip = "Summer"
        '
        'SimpleButton8
        '
        Me.SimpleButton8.ImageIndex = 8
        Me.SimpleButton8.ImageList = Me.ImageList2
        Me.SimpleButton8.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton8.Location = New System.Drawing.Point(300, 124)
        Me.SimpleButton8.Name = "SimpleButton8"
        Me.SimpleButton8.Size = New System.Drawing.Size(87, 82)
        Me.SimpleButton8.TabIndex = 9
        Me.SimpleButton8.ToolTip = "Pumpkin"
        '
        'SimpleButton7
        '
        Me.SimpleButton7.ImageIndex = 6
        Me.SimpleButton7.ImageList = Me.ImageList2
        Me.SimpleButton7.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton7.Location = New System.Drawing.Point(300, 36)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(87, 82)
        Me.SimpleButton7.TabIndex = 8
        Me.SimpleButton7.ToolTip = "Valentine"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelControl1)
        Me.GroupControl2.Location = New System.Drawing.Point(10, 8)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.ShowCaption = False
        Me.GroupControl2.Size = New System.Drawing.Size(273, 22)
        Me.GroupControl2.TabIndex = 7
        Me.GroupControl2.Text = "Office 2007 Themes"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl1.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(269, 18)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Office 2010 Themes"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Location = New System.Drawing.Point(10, 122)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.ShowCaption = False
        Me.GroupControl1.Size = New System.Drawing.Size(273, 22)
        Me.GroupControl1.TabIndex = 6
        Me.GroupControl1.Text = "Office 2007 Themes"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl2.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(269, 18)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Office 2007 Themes"
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton6.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.SimpleButton6.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.SimpleButton6.Appearance.ForeColor = System.Drawing.Color.Transparent
        Me.SimpleButton6.Appearance.Options.UseBackColor = True
        Me.SimpleButton6.Appearance.Options.UseBorderColor = True
        Me.SimpleButton6.Appearance.Options.UseForeColor = True
        Me.SimpleButton6.ImageIndex = 2
        Me.SimpleButton6.ImageList = Me.ImageList2
        Me.SimpleButton6.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton6.Location = New System.Drawing.Point(196, 150)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(87, 82)
        Me.SimpleButton6.TabIndex = 5
        '
        'SimpleButton5
        '
        Me.SimpleButton5.ImageIndex = 0
        Me.SimpleButton5.ImageList = Me.ImageList2
        Me.SimpleButton5.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton5.Location = New System.Drawing.Point(103, 150)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(87, 82)
        Me.SimpleButton5.TabIndex = 4
        '
        'SimpleButton4
        '
        Me.SimpleButton4.ImageIndex = 1
        Me.SimpleButton4.ImageList = Me.ImageList2
        Me.SimpleButton4.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton4.Location = New System.Drawing.Point(10, 150)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(87, 82)
        Me.SimpleButton4.TabIndex = 3
        '
        'SimpleButton3
        '
        Me.SimpleButton3.ImageIndex = 5
        Me.SimpleButton3.ImageList = Me.ImageList2
        Me.SimpleButton3.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton3.Location = New System.Drawing.Point(196, 34)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(87, 82)
        Me.SimpleButton3.TabIndex = 2
        '
        'SimpleButton2
        '
        Me.SimpleButton2.ImageIndex = 3
        Me.SimpleButton2.ImageList = Me.ImageList2
        Me.SimpleButton2.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton2.Location = New System.Drawing.Point(103, 34)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(87, 82)
        Me.SimpleButton2.TabIndex = 1
        '
        'SimpleButton1
        '
        Me.SimpleButton1.ImageIndex = 4
        Me.SimpleButton1.ImageList = Me.ImageList2
        Me.SimpleButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(10, 34)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(87, 82)
        Me.SimpleButton1.TabIndex = 0
        '
        'CompletionWizardPage1
        '
        Me.CompletionWizardPage1.AllowBack = False
        Me.CompletionWizardPage1.AllowNext = False
        Me.CompletionWizardPage1.Controls.Add(Me.LabelControl4)
        Me.CompletionWizardPage1.Controls.Add(Me.PictureBox3)
        Me.CompletionWizardPage1.Controls.Add(Me.LinkLabel1)
        Me.CompletionWizardPage1.Controls.Add(Me.LabelControl3)
        Me.CompletionWizardPage1.FinishText = "You have successfully changed MemoPads theme..."
        Me.CompletionWizardPage1.Name = "CompletionWizardPage1"
        Me.CompletionWizardPage1.ProceedText = "To close the wizard, click Finish"
        Me.CompletionWizardPage1.Size = New System.Drawing.Size(496, 241)
        Me.CompletionWizardPage1.Text = "Theme changed"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Location = New System.Drawing.Point(146, 178)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(203, 18)
        Me.LabelControl4.TabIndex = 3
        Me.LabelControl4.Text = "Theme changed successfully..."
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = My.Resources.Resources.Paint_128_128_32
        Me.PictureBox3.Location = New System.Drawing.Point(184, 44)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(128, 128)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 2
        Me.PictureBox3.TabStop = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(406, 215)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(78, 16)
        Me.LinkLabel1.TabIndex = 1
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Restart now"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl3.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(496, 38)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "MemoPad's theme has been changed successfully but restart is required for changes" & _
            " to take affect."
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.White
        Me.ImageList1.Images.SetKeyName(0, "Office2007Black_16_16_32.png")
        Me.ImageList1.Images.SetKeyName(1, "Office2007Black_24_24_32.png")
        Me.ImageList1.Images.SetKeyName(2, "Office2007Black_32_32_32.png")
        Me.ImageList1.Images.SetKeyName(3, "Office2007Black_48_48_32.png")
        Me.ImageList1.Images.SetKeyName(4, "Office2007Black_64_64_32.png")
        Me.ImageList1.Images.SetKeyName(5, "Office2007Black_72_72_32.png")
        Me.ImageList1.Images.SetKeyName(6, "Office2007Black_96_96_32.png")
        Me.ImageList1.Images.SetKeyName(7, "Office2007Black_114_114_32.png")
        Me.ImageList1.Images.SetKeyName(8, "Office2007Black_128_128_32.png")
        Me.ImageList1.Images.SetKeyName(9, "Office2007Blue_16_16_32.png")
        Me.ImageList1.Images.SetKeyName(10, "Office2007Blue_24_24_32.png")
        Me.ImageList1.Images.SetKeyName(11, "Office2007Blue_32_32_32.png")
        Me.ImageList1.Images.SetKeyName(12, "Office2007Blue_48_48_32.png")
        Me.ImageList1.Images.SetKeyName(13, "Office2007Blue_64_64_32.png")
        Me.ImageList1.Images.SetKeyName(14, "Office2007Blue_72_72_32.png")
        Me.ImageList1.Images.SetKeyName(15, "Office2007Blue_96_96_32.png")
        Me.ImageList1.Images.SetKeyName(16, "Office2007Blue_114_114_32.png")
        Me.ImageList1.Images.SetKeyName(17, "Office2007Blue_128_128_32.png")
        Me.ImageList1.Images.SetKeyName(18, "Office2007Silver_16_16_32.png")
        Me.ImageList1.Images.SetKeyName(19, "Office2007Silver_24_24_32.png")
        Me.ImageList1.Images.SetKeyName(20, "Office2007Silver_32_32_32.png")
        Me.ImageList1.Images.SetKeyName(21, "Office2007Silver_48_48_32.png")
        Me.ImageList1.Images.SetKeyName(22, "Office2007Silver_64_64_32.png")
        Me.ImageList1.Images.SetKeyName(23, "Office2007Silver_72_72_32.png")
        Me.ImageList1.Images.SetKeyName(24, "Office2007Silver_96_96_32.png")
        Me.ImageList1.Images.SetKeyName(25, "Office2007Silver_114_114_32.png")
        Me.ImageList1.Images.SetKeyName(26, "Office2007Silver_128_128_32.png")
        Me.ImageList1.Images.SetKeyName(27, "Office2010Black_16_16_32.png")
        Me.ImageList1.Images.SetKeyName(28, "Office2010Black_16_16_32 (2).png")
        Me.ImageList1.Images.SetKeyName(29, "Office2010Black_24_24_32.png")
        Me.ImageList1.Images.SetKeyName(30, "Office2010Black_24_24_32 (2).png")
        Me.ImageList1.Images.SetKeyName(31, "Office2010Black_32_32_32.png")
        Me.ImageList1.Images.SetKeyName(32, "Office2010Black_32_32_32 (2).png")
        Me.ImageList1.Images.SetKeyName(33, "Office2010Black_48_48_32.png")
        Me.ImageList1.Images.SetKeyName(34, "Office2010Black_48_48_32 (2).png")
        Me.ImageList1.Images.SetKeyName(35, "Office2010Black_64_64_32.png")
        Me.ImageList1.Images.SetKeyName(36, "Office2010Black_64_64_32 (2).png")
        Me.ImageList1.Images.SetKeyName(37, "Office2010Black_72_72_32.png")
        Me.ImageList1.Images.SetKeyName(38, "Office2010Black_72_72_32 (2).png")
        Me.ImageList1.Images.SetKeyName(39, "Office2010Black_96_96_32.png")
        Me.ImageList1.Images.SetKeyName(40, "Office2010Black_96_96_32 (2).png")
        Me.ImageList1.Images.SetKeyName(41, "Office2010Black_114_114_32.png")
        Me.ImageList1.Images.SetKeyName(42, "Office2010Black_114_114_32 (2).png")
        Me.ImageList1.Images.SetKeyName(43, "Office2010Black_128_128_32.png")
        Me.ImageList1.Images.SetKeyName(44, "Office2010Black_128_128_32 (2).png")
        Me.ImageList1.Images.SetKeyName(45, "Office2010Blue_16_16_32.png")
        Me.ImageList1.Images.SetKeyName(46, "Office2010Blue_16_16_32 (2).png")
        Me.ImageList1.Images.SetKeyName(47, "Office2010Blue_24_24_32.png")
        Me.ImageList1.Images.SetKeyName(48, "Office2010Blue_24_24_32 (2).png")
        Me.ImageList1.Images.SetKeyName(49, "Office2010Blue_32_32_32.png")
        Me.ImageList1.Images.SetKeyName(50, "Office2010Blue_32_32_32 (2).png")
        Me.ImageList1.Images.SetKeyName(51, "Office2010Blue_48_48_32.png")
        Me.ImageList1.Images.SetKeyName(52, "Office2010Blue_48_48_32 (2).png")
        Me.ImageList1.Images.SetKeyName(53, "Office2010Blue_64_64_32.png")
        Me.ImageList1.Images.SetKeyName(54, "Office2010Blue_64_64_32 (2).png")
        Me.ImageList1.Images.SetKeyName(55, "Office2010Blue_72_72_32.png")
        Me.ImageList1.Images.SetKeyName(56, "Office2010Blue_72_72_32 (2).png")
        Me.ImageList1.Images.SetKeyName(57, "Office2010Blue_96_96_32.png")
        Me.ImageList1.Images.SetKeyName(58, "Office2010Blue_96_96_32 (2).png")
        Me.ImageList1.Images.SetKeyName(59, "Office2010Blue_114_114_32.png")
        Me.ImageList1.Images.SetKeyName(60, "Office2010Blue_114_114_32 (2).png")
        Me.ImageList1.Images.SetKeyName(61, "Office2010Blue_128_128_32.png")
        Me.ImageList1.Images.SetKeyName(62, "Office2010Blue_128_128_32 (2).png")
        Me.ImageList1.Images.SetKeyName(63, "Office2010Silver_16_16_32.png")
        Me.ImageList1.Images.SetKeyName(64, "Office2010Silver_16_16_32 (2).png")
        Me.ImageList1.Images.SetKeyName(65, "Office2010Silver_24_24_32.png")
        Me.ImageList1.Images.SetKeyName(66, "Office2010Silver_24_24_32 (2).png")
        Me.ImageList1.Images.SetKeyName(67, "Office2010Silver_32_32_32.png")
        Me.ImageList1.Images.SetKeyName(68, "Office2010Silver_32_32_32 (2).png")
        Me.ImageList1.Images.SetKeyName(69, "Office2010Silver_48_48_32.png")
        Me.ImageList1.Images.SetKeyName(70, "Office2010Silver_48_48_32 (2).png")
        Me.ImageList1.Images.SetKeyName(71, "Office2010Silver_64_64_32.png")
        Me.ImageList1.Images.SetKeyName(72, "Office2010Silver_64_64_32 (2).png")
        Me.ImageList1.Images.SetKeyName(73, "Office2010Silver_72_72_32.png")
        Me.ImageList1.Images.SetKeyName(74, "Office2010Silver_72_72_32 (2).png")
        Me.ImageList1.Images.SetKeyName(75, "Office2010Silver_96_96_32.png")
        Me.ImageList1.Images.SetKeyName(76, "Office2010Silver_96_96_32 (2).png")
        Me.ImageList1.Images.SetKeyName(77, "Office2010Silver_114_114_32.png")
        Me.ImageList1.Images.SetKeyName(78, "Office2010Silver_114_114_32 (2).png")
        Me.ImageList1.Images.SetKeyName(79, "Office2010Silver_114_114_32 (3).png")
        Me.ImageList1.Images.SetKeyName(80, "Office2010Silver_128_128_32.png")
        Me.ImageList1.Images.SetKeyName(81, "Office2010Silver_128_128_32 (2).png")
        '
        'Themes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(556, 403)
        Me.Controls.Add(Me.WizardControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Themes"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl1.ResumeLayout(False)
        Me.WelcomeWizardPage1.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.CompletionWizardPage1.ResumeLayout(False)
        Me.CompletionWizardPage1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WizardControl1 As DevExpress.XtraWizard.WizardControl
    Friend WithEvents WelcomeWizardPage1 As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents CompletionWizardPage1 As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents SimpleButton9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton7 As DevExpress.XtraEditors.SimpleButton
End Class
