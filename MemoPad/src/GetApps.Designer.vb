<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GetApps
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
        Dim TileItemElement2 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement3 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement4 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Me.TileControl1 = New DevExpress.XtraEditors.TileControl()
        Me.TileGroup2 = New DevExpress.XtraEditors.TileGroup()
        Me.TileGroup1 = New DevExpress.XtraEditors.TileGroup()
        Me.TileItem1 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem4 = New DevExpress.XtraEditors.TileItem()
        Me.TileGroup3 = New DevExpress.XtraEditors.TileGroup()
        Me.TileGroup4 = New DevExpress.XtraEditors.TileGroup()
        Me.TileGroup5 = New DevExpress.XtraEditors.TileGroup()
        Me.TileItem2 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem6 = New DevExpress.XtraEditors.TileItem()
        Me.SuspendLayout()
        '
        'TileControl1
        '
        Me.TileControl1.BackgroundImage = My.Resources.SelectThemeResource.GreenBack
        Me.TileControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TileControl1.Groups.Add(Me.TileGroup1)
        Me.TileControl1.Location = New System.Drawing.Point(0, 0)
        Me.TileControl1.MaxId = 9
        Me.TileControl1.Name = "TileControl1"
        Me.TileControl1.Size = New System.Drawing.Size(588, 364)
        Me.TileControl1.TabIndex = 0
        Me.TileControl1.Text = "TileControl1"
        '
        'TileGroup2
        '
        Me.TileGroup2.Name = "TileGroup2"
        '
        'TileGroup1
        '
        Me.TileGroup1.Items.Add(Me.TileItem1)
        Me.TileGroup1.Items.Add(Me.TileItem6)
        Me.TileGroup1.Items.Add(Me.TileItem2)
        Me.TileGroup1.Items.Add(Me.TileItem4)
        Me.TileGroup1.Name = "TileGroup1"
        '
        'TileItem1
        '
        Me.TileItem1.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(3, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.TileItem1.AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.TileItem1.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(144, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.TileItem1.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem1.AppearanceItem.Normal.Options.UseBorderColor = True
        TileItemElement1.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement1.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Left
        TileItemElement1.Text = "TileItem1"
        TileItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement1.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem1.Elements.Add(TileItemElement1)
        Me.TileItem1.Id = 0
        Me.TileItem1.IsLarge = True
        Me.TileItem1.Name = "TileItem1"
        '
        'TileItem4
        '
        Me.TileItem4.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TileItem4.AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TileItem4.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.TileItem4.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem4.AppearanceItem.Normal.Options.UseBorderColor = True
        TileItemElement2.Text = "TileItem4"
        TileItemElement2.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem4.Elements.Add(TileItemElement2)
        Me.TileItem4.Id = 3
        Me.TileItem4.IsLarge = True
        Me.TileItem4.Name = "TileItem4"
        '
        'TileGroup3
        '
        Me.TileGroup3.Name = "TileGroup3"
        '
        'TileGroup4
        '
        Me.TileGroup4.Name = "TileGroup4"
        '
        'TileGroup5
        '
        Me.TileGroup5.Name = "TileGroup5"
        '
        'TileItem2
        '
        Me.TileItem2.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(118, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(148, Byte), Integer))
        Me.TileItem2.AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.TileItem2.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(126, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.TileItem2.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem2.AppearanceItem.Normal.Options.UseBorderColor = True
        TileItemElement3.Text = "TileItem2"
        TileItemElement3.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem2.Elements.Add(TileItemElement3)
        Me.TileItem2.Id = 1
        Me.TileItem2.IsLarge = True
        Me.TileItem2.Name = "TileItem2"
        '
        'TileItem6
        '
        Me.TileItem6.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.TileItem6.AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TileItem6.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.TileItem6.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem6.AppearanceItem.Normal.Options.UseBorderColor = True
        TileItemElement4.Text = "TileItem6"
        TileItemElement4.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem6.Elements.Add(TileItemElement4)
        Me.TileItem6.Id = 5
        Me.TileItem6.IsLarge = True
        Me.TileItem6.Name = "TileItem6"
        '
        'GetApps
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(588, 364)
        Me.Controls.Add(Me.TileControl1)
        Me.Name = "GetApps"
        Me.Text = "GetApps"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TileControl1 As DevExpress.XtraEditors.TileControl
    Friend WithEvents TileGroup2 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileGroup1 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileItem1 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem6 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem2 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem4 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileGroup3 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileGroup4 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileGroup5 As DevExpress.XtraEditors.TileGroup
End Class
