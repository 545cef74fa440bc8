<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Export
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
        Dim TileItemElement19 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement20 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement11 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement12 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement13 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement14 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement15 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement16 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Export))
        Me.TileGroup4 = New DevExpress.XtraEditors.TileGroup()
        Me.TileGroup6 = New DevExpress.XtraEditors.TileGroup()
        Me.pnlMain = New DevExpress.XtraEditors.TileControl()
        Me.tgMain = New DevExpress.XtraEditors.TileGroup()
        Me.tiLoanCalc = New DevExpress.XtraEditors.TileItem()
        Me.TileGroup2 = New DevExpress.XtraEditors.TileGroup()
        Me.TileGroup3 = New DevExpress.XtraEditors.TileGroup()
        Me.tiResearch = New DevExpress.XtraEditors.TileItem()
        Me.TileItem1 = New DevExpress.XtraEditors.TileItem()
        Me.tiUserManagement = New DevExpress.XtraEditors.TileItem()
        Me.tiBanks = New DevExpress.XtraEditors.TileItem()
        Me.TileItem4 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem2 = New DevExpress.XtraEditors.TileItem()
        Me.tiStats = New DevExpress.XtraEditors.TileItem()
        Me.TileItem5 = New DevExpress.XtraEditors.TileItem()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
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
        'pnlMain
        '
        Me.pnlMain.AllowDrag = False
        Me.pnlMain.AppearanceItem.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.pnlMain.AppearanceItem.Normal.Options.UseFont = True
        Me.pnlMain.BackColor = System.Drawing.Color.White
        Me.pnlMain.BackgroundImage = My.Resources.SelectThemeResource.GreenBack
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Groups.Add(Me.tgMain)
        Me.pnlMain.Groups.Add(Me.TileGroup2)
        Me.pnlMain.Groups.Add(Me.TileGroup3)
        Me.pnlMain.HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.pnlMain.IndentBetweenGroups = 30
        Me.pnlMain.IndentBetweenItems = 7
        Me.pnlMain.ItemSize = 110
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.MaxId = 9
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.RowCount = 3
        Me.pnlMain.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollBar
        Me.pnlMain.Size = New System.Drawing.Size(823, 323)
        Me.pnlMain.TabIndex = 2
        Me.pnlMain.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Center
        '
        'tgMain
        '
        Me.tgMain.Items.Add(Me.tiUserManagement)
        Me.tgMain.Items.Add(Me.tiLoanCalc)
        Me.tgMain.Items.Add(Me.TileItem2)
        Me.tgMain.Name = "tgMain"
        '
        'tiLoanCalc
        '
        Me.tiLoanCalc.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(63, Byte), Integer))
        Me.tiLoanCalc.AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tiLoanCalc.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.tiLoanCalc.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiLoanCalc.AppearanceItem.Normal.Options.UseBorderColor = True
        TileItemElement1.Image = PrintRibbonControllerResources.RibbonPrintPreview_ExportPdfLarge
        TileItemElement1.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement1.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Top
        TileItemElement1.Text = "Export PDF"
        TileItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement1.TextLocation = New System.Drawing.Point(0, 0)
        Me.tiLoanCalc.Elements.Add(TileItemElement1)
        Me.tiLoanCalc.Name = "tiLoanCalc"
        '
        'TileGroup2
        '
        Me.TileGroup2.Items.Add(Me.TileItem1)
        Me.TileGroup2.Items.Add(Me.tiStats)
        Me.TileGroup2.Items.Add(Me.TileItem4)
        Me.TileGroup2.Name = "TileGroup2"
        '
        'TileGroup3
        '
        Me.TileGroup3.Items.Add(Me.tiBanks)
        Me.TileGroup3.Items.Add(Me.tiResearch)
        Me.TileGroup3.Items.Add(Me.TileItem5)
        Me.TileGroup3.Name = "TileGroup3"
        '
        'tiResearch
        '
        Me.tiResearch.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tiResearch.AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.tiResearch.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(218, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.tiResearch.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiResearch.AppearanceItem.Normal.Options.UseBorderColor = True
        TileItemElement19.Image = PrintRibbonControllerResources.RibbonPrintPreview_ExportMhtLarge
        TileItemElement19.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement19.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Top
        TileItemElement19.Text = "Export MHT"
        TileItemElement19.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement19.TextLocation = New System.Drawing.Point(0, 0)
        Me.tiResearch.Elements.Add(TileItemElement19)
        Me.tiResearch.Name = "tiResearch"
        '
        'TileItem1
        '
        Me.TileItem1.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.TileItem1.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.TileItem1.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem1.AppearanceItem.Normal.Options.UseBorderColor = True
        TileItemElement20.Image = PrintRibbonControllerResources.RibbonPrintPreview_ExportTxtLarge
        TileItemElement20.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement20.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Top
        TileItemElement20.Text = "Export Text file"
        TileItemElement20.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement20.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem1.Elements.Add(TileItemElement20)
        Me.TileItem1.IsLarge = True
        Me.TileItem1.Name = "TileItem1"
        '
        'tiUserManagement
        '
        Me.tiUserManagement.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.tiUserManagement.AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.tiUserManagement.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.tiUserManagement.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiUserManagement.AppearanceItem.Normal.Options.UseBorderColor = True
        TileItemElement11.Image = PrintRibbonControllerResources.RibbonPrintPreview_ExportHtmLarge
        TileItemElement11.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement11.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Top
        TileItemElement11.Text = "Export HTML"
        TileItemElement11.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement11.TextLocation = New System.Drawing.Point(0, 0)
        Me.tiUserManagement.Elements.Add(TileItemElement11)
        Me.tiUserManagement.IsLarge = True
        Me.tiUserManagement.Name = "tiUserManagement"
        '
        'tiBanks
        '
        Me.tiBanks.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.tiBanks.AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.tiBanks.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.tiBanks.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiBanks.AppearanceItem.Normal.Options.UseBorderColor = True
        TileItemElement12.Image = PrintRibbonControllerResources.RibbonPrintPreview_ExportCsvLarge
        TileItemElement12.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement12.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Top
        TileItemElement12.Text = "Export CSV"
        TileItemElement12.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement12.TextLocation = New System.Drawing.Point(0, 0)
        Me.tiBanks.Elements.Add(TileItemElement12)
        Me.tiBanks.IsLarge = True
        Me.tiBanks.Name = "tiBanks"
        '
        'TileItem4
        '
        Me.TileItem4.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.TileItem4.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.TileItem4.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem4.AppearanceItem.Normal.Options.UseBorderColor = True
        TileItemElement13.Image = PrintRibbonControllerResources.RibbonPrintPreview_ExportGraphicLarge
        TileItemElement13.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement13.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Top
        TileItemElement13.Text = "Export Image"
        TileItemElement13.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement13.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem4.Elements.Add(TileItemElement13)
        Me.TileItem4.Id = 5
        Me.TileItem4.Name = "TileItem4"
        '
        'TileItem2
        '
        TileItemElement14.Image = PrintRibbonControllerResources.RibbonPrintPreview_ExportXlsLarge
        TileItemElement14.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement14.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Top
        TileItemElement14.Text = "Export XLS"
        TileItemElement14.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement14.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem2.Elements.Add(TileItemElement14)
        Me.TileItem2.Name = "TileItem2"
        '
        'tiStats
        '
        Me.tiStats.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.tiStats.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.tiStats.AppearanceItem.Normal.Options.UseBackColor = True
        Me.tiStats.AppearanceItem.Normal.Options.UseBorderColor = True
        TileItemElement15.Image = PrintRibbonControllerResources.RibbonPrintPreview_ExportXlsxLarge
        TileItemElement15.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement15.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Top
        TileItemElement15.Text = "Export XLSX"
        TileItemElement15.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement15.TextLocation = New System.Drawing.Point(0, 0)
        Me.tiStats.Elements.Add(TileItemElement15)
        Me.tiStats.Name = "tiStats"
        '
        'TileItem5
        '
        Me.TileItem5.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(3, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.TileItem5.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.TileItem5.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem5.AppearanceItem.Normal.Options.UseBorderColor = True
        TileItemElement16.Image = PrintRibbonControllerResources.RibbonPrintPreview_ExportRtfLarge
        TileItemElement16.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement16.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Top
        TileItemElement16.Text = "Export RTF"
        TileItemElement16.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem5.Elements.Add(TileItemElement16)
        Me.TileItem5.Id = 6
        Me.TileItem5.Name = "TileItem5"
        '
        'SaveFileDialog1
        '
        '
        'Export
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(823, 323)
        Me.Controls.Add(Me.pnlMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Export"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Export Document"
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents pnlMain As DevExpress.XtraEditors.TileControl
    Private WithEvents tgMain As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileGroup4 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileGroup6 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents tiLoanCalc As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileGroup2 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileGroup3 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents tiResearch As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiUserManagement As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem2 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem1 As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiStats As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem4 As DevExpress.XtraEditors.TileItem
    Friend WithEvents tiBanks As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem5 As DevExpress.XtraEditors.TileItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
