<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Manage_License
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
        Dim TileItemElement4 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement6 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement7 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Manage_License))
        Me.pnlMain = New DevExpress.XtraEditors.TileControl()
        Me.tgMain = New DevExpress.XtraEditors.TileGroup()
        Me.TileItem4 = New DevExpress.XtraEditors.TileItem()
        Me.tiSettings = New DevExpress.XtraEditors.TileItem()
        Me.TileItem1 = New DevExpress.XtraEditors.TileItem()
        Me.SplashScreenManager2 = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(Global.MemoPad.WaitForm1), True, True)
        Me.SuspendLayout()
        '
        'pnlMain
        '
        Me.pnlMain.AllowDrag = False
        Me.pnlMain.AppearanceItem.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.pnlMain.AppearanceItem.Normal.Options.UseFont = True
        Me.pnlMain.BackgroundImage = Global.MemoPad.My.Resources.SelectThemeResource.GreenBack
        Me.pnlMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Groups.Add(Me.tgMain)
        Me.pnlMain.HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.pnlMain.ItemSize = 130
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.pnlMain.MaxId = 1
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Padding = New System.Windows.Forms.Padding(58, 18, 18, 18)
        Me.pnlMain.Size = New System.Drawing.Size(383, 383)
        Me.pnlMain.TabIndex = 1
        '
        'tgMain
        '
        Me.tgMain.Items.Add(Me.TileItem4)
        Me.tgMain.Items.Add(Me.tiSettings)
        Me.tgMain.Items.Add(Me.TileItem1)
        Me.tgMain.Name = "tgMain"
        '
        'TileItem4
        '
        Me.TileItem4.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.TileItem4.AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TileItem4.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.TileItem4.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem4.AppearanceItem.Normal.Options.UseBorderColor = True
        TileItemElement4.Image = Global.MemoPad.My.Resources.Resources.Key_96_96_32
        TileItemElement4.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement4.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Top
        TileItemElement4.Text = "Activate MemoPad"
        TileItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement4.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem4.Elements.Add(TileItemElement4)
        Me.TileItem4.IsLarge = True
        Me.TileItem4.Name = "TileItem4"
        '
        'tiSettings
        '
        Me.tiSettings.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(14, Byte), Integer))
        Me.tiSettings.AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.tiSettings.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tiSettings.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiSettings.AppearanceItem.Normal.Options.UseBorderColor = True
        TileItemElement6.Image = Global.MemoPad.My.Resources.Resources.CheckPoints_96_96_32
        TileItemElement6.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement6.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Top
        TileItemElement6.Text = "Check my license"
        TileItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement6.TextLocation = New System.Drawing.Point(0, 0)
        Me.tiSettings.Elements.Add(TileItemElement6)
        Me.tiSettings.Name = "tiSettings"
        '
        'TileItem1
        '
        Me.TileItem1.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(63, Byte), Integer))
        Me.TileItem1.AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.TileItem1.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.TileItem1.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem1.AppearanceItem.Normal.Options.UseBorderColor = True
        TileItemElement7.Image = Global.MemoPad.SplashScreenImages.Clos_80_80_32
        TileItemElement7.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement7.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Top
        TileItemElement7.Text = "Remove license"
        TileItemElement7.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement7.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem1.Elements.Add(TileItemElement7)
        Me.TileItem1.Id = 0
        Me.TileItem1.Name = "TileItem1"
        '
        'Manage_License
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(383, 383)
        Me.Controls.Add(Me.pnlMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Manage_License"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manage License"
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents pnlMain As DevExpress.XtraEditors.TileControl
    Private WithEvents tgMain As DevExpress.XtraEditors.TileGroup
    Private WithEvents tiSettings As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem4 As DevExpress.XtraEditors.TileItem
    Private WithEvents SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager
    Friend WithEvents TileItem1 As DevExpress.XtraEditors.TileItem
    Private WithEvents SplashScreenManager2 As DevExpress.XtraSplashScreen.SplashScreenManager
End Class
