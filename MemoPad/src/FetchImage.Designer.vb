<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FetchImage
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
        Dim TileItemElement1 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement3 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement4 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement5 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement6 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement7 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement8 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement9 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement2 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement10 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement11 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement12 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FetchImage))
        Me.TileGroup4 = New DevExpress.XtraEditors.TileGroup()
        Me.TileGroup6 = New DevExpress.XtraEditors.TileGroup()
        Me.TileGroup1 = New DevExpress.XtraEditors.TileGroup()
        Me.TileGroup2 = New DevExpress.XtraEditors.TileGroup()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.pnlMain = New DevExpress.XtraEditors.TileControl()
        Me.tgMain = New DevExpress.XtraEditors.TileGroup()
        Me.TileItem6 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem4 = New DevExpress.XtraEditors.TileItem()
        Me.tiResearch = New DevExpress.XtraEditors.TileItem()
        Me.tiZillow = New DevExpress.XtraEditors.TileItem()
        Me.tiLoanCalc = New DevExpress.XtraEditors.TileItem()
        Me.TileItem5 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem1 = New DevExpress.XtraEditors.TileItem()
        Me.tiBanks = New DevExpress.XtraEditors.TileItem()
        Me.tiStats = New DevExpress.XtraEditors.TileItem()
        Me.tiUserManagement = New DevExpress.XtraEditors.TileItem()
        Me.TileItem3 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem2 = New DevExpress.XtraEditors.TileItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TileGroup4
        '
        Me.TileGroup4.Name = "TileGroup4"
        '
        'TileGroup6
        '
        Me.TileGroup6.Name = "TileGroup6"
        '
        'TileGroup1
        '
        Me.TileGroup1.Name = "TileGroup1"
        '
        'TileGroup2
        '
        Me.TileGroup2.Name = "TileGroup2"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Image Files|*.png;*.jpg;*.bmp;*.tiff;"
        Me.OpenFileDialog1.Title = "Choose an Metro background image..."
        '
        'pnlMain
        '
        Me.pnlMain.AllowDrag = False
        Me.pnlMain.AppearanceItem.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.pnlMain.AppearanceItem.Normal.Options.UseFont = True
        Me.pnlMain.BackColor = System.Drawing.Color.PaleTurquoise
        Me.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.GreenBack
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Groups.Add(Me.tgMain)
        Me.pnlMain.HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.pnlMain.ItemSize = 130
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.MaxId = 8
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Padding = New System.Windows.Forms.Padding(58, 18, 18, 18)
        Me.pnlMain.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollButtons
        Me.pnlMain.Size = New System.Drawing.Size(657, 475)
        Me.pnlMain.TabIndex = 2
        Me.pnlMain.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Center
        '
        'tgMain
        '
        Me.tgMain.Items.Add(Me.TileItem6)
        Me.tgMain.Items.Add(Me.TileItem4)
        Me.tgMain.Items.Add(Me.tiResearch)
        Me.tgMain.Items.Add(Me.tiZillow)
        Me.tgMain.Items.Add(Me.tiLoanCalc)
        Me.tgMain.Items.Add(Me.TileItem5)
        Me.tgMain.Items.Add(Me.TileItem1)
        Me.tgMain.Items.Add(Me.tiBanks)
        Me.tgMain.Items.Add(Me.tiStats)
        Me.tgMain.Items.Add(Me.tiUserManagement)
        Me.tgMain.Items.Add(Me.TileItem3)
        Me.tgMain.Name = "tgMain"
        '
        'TileItem6
        '
        Me.TileItem6.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(14, Byte), Integer))
        Me.TileItem6.AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TileItem6.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.TileItem6.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem6.AppearanceItem.Normal.Options.UseBorderColor = True
        Me.TileItem6.BackgroundImage = My.Resources.SelectThemeResource.GreenBack
        Me.TileItem6.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        Me.TileItem6.BackgroundImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomOutside
        TileItemElement1.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement1.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Top
        TileItemElement1.Text = "Default"
        TileItemElement1.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem6.Elements.Add(TileItemElement1)
        Me.TileItem6.Id = 7
        Me.TileItem6.Name = "TileItem6"
        '
        'TileItem4
        '
        Me.TileItem4.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.TileItem4.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.TileItem4.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem4.AppearanceItem.Normal.Options.UseBorderColor = True
        Me.TileItem4.BackgroundImage = My.Resources.SelectThemeResource.Classic
        TileItemElement3.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement3.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Top
        TileItemElement3.Text = "Royal Blue"
        TileItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement3.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem4.Elements.Add(TileItemElement3)
        Me.TileItem4.Id = 5
        Me.TileItem4.Name = "TileItem4"
        '
        'tiResearch
        '
        Me.tiResearch.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tiResearch.AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.tiResearch.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(218, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.tiResearch.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiResearch.AppearanceItem.Normal.Options.UseBorderColor = True
        Me.tiResearch.BackgroundImage = My.Resources.SelectThemeResource.Classical_Pink
        TileItemElement4.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement4.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Top
        TileItemElement4.Text = "Royal Pink"
        TileItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement4.TextLocation = New System.Drawing.Point(0, 0)
        Me.tiResearch.Elements.Add(TileItemElement4)
        Me.tiResearch.Name = "tiResearch"
        '
        'tiZillow
        '
        Me.tiZillow.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(218, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(21, Byte), Integer))
        Me.tiZillow.AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.tiZillow.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(56, Byte), Integer))
        Me.tiZillow.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiZillow.AppearanceItem.Normal.Options.UseBorderColor = True
        Me.tiZillow.BackgroundImage = My.Resources.SelectThemeResource.Cloudy
        TileItemElement5.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement5.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Top
        TileItemElement5.Text = "Dreaming"
        TileItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement5.TextLocation = New System.Drawing.Point(0, 0)
        Me.tiZillow.Elements.Add(TileItemElement5)
        Me.tiZillow.Name = "tiZillow"
        '
        'tiLoanCalc
        '
        Me.tiLoanCalc.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(63, Byte), Integer))
        Me.tiLoanCalc.AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tiLoanCalc.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.tiLoanCalc.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiLoanCalc.AppearanceItem.Normal.Options.UseBorderColor = True
        Me.tiLoanCalc.BackgroundImage = My.Resources.SelectThemeResource.Ice
        Me.tiLoanCalc.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileItemElement6.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement6.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Top
        TileItemElement6.Text = "Ice"
        TileItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement6.TextLocation = New System.Drawing.Point(0, 0)
        Me.tiLoanCalc.Elements.Add(TileItemElement6)
        Me.tiLoanCalc.Name = "tiLoanCalc"
        '
        'TileItem5
        '
        Me.TileItem5.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(3, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.TileItem5.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.TileItem5.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem5.AppearanceItem.Normal.Options.UseBorderColor = True
        Me.TileItem5.BackgroundImage = My.Resources.SelectThemeResource.Perse
        TileItemElement7.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement7.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Top
        TileItemElement7.Text = "Purse"
        TileItemElement7.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem5.Elements.Add(TileItemElement7)
        Me.TileItem5.Id = 6
        Me.TileItem5.Name = "TileItem5"
        '
        'TileItem1
        '
        Me.TileItem1.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.TileItem1.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.TileItem1.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem1.AppearanceItem.Normal.Options.UseBorderColor = True
        Me.TileItem1.BackgroundImage = My.Resources.SelectThemeResource.Gas
        TileItemElement8.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement8.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Top
        TileItemElement8.Text = "Lime"
        TileItemElement8.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement8.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem1.Elements.Add(TileItemElement8)
        Me.TileItem1.Name = "TileItem1"
        '
        'tiBanks
        '
        Me.tiBanks.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.tiBanks.AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.tiBanks.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.tiBanks.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiBanks.AppearanceItem.Normal.Options.UseBorderColor = True
        Me.tiBanks.BackgroundImage = My.Resources.SelectThemeResource.Crazy_Pyramids
        TileItemElement9.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement9.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Top
        TileItemElement9.Text = "Ziggy"
        TileItemElement9.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement9.TextLocation = New System.Drawing.Point(0, 0)
        Me.tiBanks.Elements.Add(TileItemElement9)
        Me.tiBanks.Name = "tiBanks"
        '
        'tiStats
        '
        Me.tiStats.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.tiStats.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.tiStats.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiStats.AppearanceItem.Normal.Options.UseBorderColor = True
        Me.tiStats.BackgroundImage = My.Resources.SelectThemeResource.Bathroom_Tiles
        Me.tiStats.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.Manual
        TileItemElement2.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement2.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Top
        TileItemElement2.Text = "Bathroom Tiles"
        TileItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement2.TextLocation = New System.Drawing.Point(0, 0)
        Me.tiStats.Elements.Add(TileItemElement2)
        Me.tiStats.Name = "tiStats"
        '
        'tiUserManagement
        '
        Me.tiUserManagement.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.tiUserManagement.AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.tiUserManagement.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tiUserManagement.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiUserManagement.AppearanceItem.Normal.Options.UseBorderColor = True
        Me.tiUserManagement.BackgroundImage = My.Resources.SelectThemeResource.Stones
        TileItemElement10.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement10.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Top
        TileItemElement10.Text = "Stones"
        TileItemElement10.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement10.TextLocation = New System.Drawing.Point(0, 0)
        Me.tiUserManagement.Elements.Add(TileItemElement10)
        Me.tiUserManagement.Name = "tiUserManagement"
        '
        'TileItem3
        '
        Me.TileItem3.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.TileItem3.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(86, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.TileItem3.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem3.AppearanceItem.Normal.Options.UseBorderColor = True
        TileItemElement11.Image = My.Resources.BackstageImages.Open_64_64_32
        TileItemElement11.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement11.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Top
        TileItemElement11.Text = "Choose an image..."
        TileItemElement11.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileItemElement11.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem3.Elements.Add(TileItemElement11)
        Me.TileItem3.Id = 4
        Me.TileItem3.IsLarge = True
        Me.TileItem3.Name = "TileItem3"
        '
        'TileItem2
        '
        Me.TileItem2.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.TileItem2.AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.TileItem2.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.TileItem2.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem2.AppearanceItem.Normal.Options.UseBorderColor = True
        TileItemElement12.Image = My.Resources.BackstageImages.Print_64_64_32
        TileItemElement12.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement12.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Top
        TileItemElement12.Text = "Print"
        TileItemElement12.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement12.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem2.Elements.Add(TileItemElement12)
        Me.TileItem2.Name = "TileItem2"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(14, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(287, 23)
        Me.Panel1.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(5, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(277, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "We do not take ownership of any of the following images."
        '
        'FetchImage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = My.Resources.SelectThemeResource.GreenBack
        Me.ClientSize = New System.Drawing.Size(657, 475)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FetchImage"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Metro background Image..."
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents pnlMain As DevExpress.XtraEditors.TileControl
    Private WithEvents tgMain As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileGroup4 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileGroup6 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileGroup1 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileItem4 As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiResearch As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiZillow As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiLoanCalc As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem5 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem1 As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiBanks As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiStats As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiUserManagement As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem3 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileGroup2 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileItem6 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem2 As DevExpress.XtraEditors.TileItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
