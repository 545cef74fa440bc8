<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectTheme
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
        Dim TileItemElement13 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelectTheme))
        Dim TileItemElement15 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement
        Dim TileItemElement16 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement
        Dim TileItemElement17 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement
        Dim TileItemElement18 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement
        Dim TileItemElement19 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement
        Dim TileItemElement20 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement
        Dim TileItemElement14 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement
        Dim TileItemElement21 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement
        Dim TileItemElement22 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement
        Dim TileItemElement23 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement
        Dim TileItemElement24 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement
        Dim TileItemElement25 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement
        Dim TileItemElement26 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement
        Dim TileItemElement27 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement
        Me.TileControl1 = New DevExpress.XtraEditors.TileControl
        Me.TileGroup2 = New DevExpress.XtraEditors.TileGroup
        Me.TileItem1 = New DevExpress.XtraEditors.TileItem
        Me.TileItem3 = New DevExpress.XtraEditors.TileItem
        Me.TileItem4 = New DevExpress.XtraEditors.TileItem
        Me.TileItem9 = New DevExpress.XtraEditors.TileItem
        Me.TileItem6 = New DevExpress.XtraEditors.TileItem
        Me.TileItem11 = New DevExpress.XtraEditors.TileItem
        Me.TileItem2 = New DevExpress.XtraEditors.TileItem
        Me.TileItem8 = New DevExpress.XtraEditors.TileItem
        Me.TileItem7 = New DevExpress.XtraEditors.TileItem
        Me.TileItem10 = New DevExpress.XtraEditors.TileItem
        Me.TileItem12 = New DevExpress.XtraEditors.TileItem
        Me.TileItem5 = New DevExpress.XtraEditors.TileItem
        Me.SplashScreenManager1 = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(Global.MemoPad.WaitForm1), True, True)
        Me.TileItem17 = New DevExpress.XtraEditors.TileItem
        Me.TileItem15 = New DevExpress.XtraEditors.TileItem
        Me.TileItem16 = New DevExpress.XtraEditors.TileItem
        Me.SuspendLayout()
        '
        'TileControl1
        '
        Me.TileControl1.AllowDrag = False
        Me.TileControl1.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.TileControl1.AppearanceItem.Normal.BorderColor = System.Drawing.Color.Transparent
        Me.TileControl1.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TileControl1.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileControl1.AppearanceItem.Normal.Options.UseBorderColor = True
        Me.TileControl1.AppearanceItem.Normal.Options.UseFont = True
        Me.TileControl1.BackgroundImage = My.Resources.SelectThemeResource.GreenBack
        Me.TileControl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TileControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TileControl1.Groups.Add(Me.TileGroup2)
        Me.TileControl1.IndentBetweenGroups = 57
        Me.TileControl1.IndentBetweenItems = 5
        Me.TileControl1.Location = New System.Drawing.Point(0, 0)
        Me.TileControl1.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.TileControl1.Name = "TileControl1"
        Me.TileControl1.Size = New System.Drawing.Size(551, 408)
        Me.TileControl1.TabIndex = 0
        Me.TileControl1.Text = "TileControl1"
        Me.TileControl1.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
        '
        'TileGroup2
        '
        Me.TileGroup2.Items.Add(Me.TileItem1)
        Me.TileGroup2.Items.Add(Me.TileItem3)
        Me.TileGroup2.Items.Add(Me.TileItem4)
        Me.TileGroup2.Items.Add(Me.TileItem9)
        Me.TileGroup2.Items.Add(Me.TileItem6)
        Me.TileGroup2.Items.Add(Me.TileItem11)
        Me.TileGroup2.Items.Add(Me.TileItem2)
        Me.TileGroup2.Items.Add(Me.TileItem8)
        Me.TileGroup2.Items.Add(Me.TileItem7)
        Me.TileGroup2.Items.Add(Me.TileItem10)
        Me.TileGroup2.Items.Add(Me.TileItem12)
        Me.TileGroup2.Items.Add(Me.TileItem5)
        Me.TileGroup2.Name = "TileGroup2"
        '
        'TileItem1
        '
        Me.TileItem1.BackgroundImage = My.Resources.SelectThemeResource.Premium_256_256_32
        Me.TileItem1.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileItemElement13.Image = My.Resources.Resources.Foggy
        TileItemElement13.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement13.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileItemElement13.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Bottom
        TileItemElement13.Text = "Foggy"
        TileItemElement13.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement13.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem1.Elements.Add(TileItemElement13)
        Me.TileItem1.Name = "TileItem1"
        Me.TileItem1.TextShowMode = DevExpress.XtraEditors.TileItemContentShowMode.Always
        '
        'TileItem3
        '
        Me.TileItem3.BackgroundImage = CType(resources.GetObject("TileItem3.BackgroundImage"), System.Drawing.Image)
        Me.TileItem3.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileItemElement15.Image = My.Resources.Resources.Whiteprint
        TileItemElement15.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement15.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileItemElement15.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Bottom
        TileItemElement15.Text = "White Print"
        TileItemElement15.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement15.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem3.Elements.Add(TileItemElement15)
        Me.TileItem3.Name = "TileItem3"
        Me.TileItem3.TextShowMode = DevExpress.XtraEditors.TileItemContentShowMode.Always
        '
        'TileItem4
        '
        Me.TileItem4.BackgroundImage = CType(resources.GetObject("TileItem4.BackgroundImage"), System.Drawing.Image)
        Me.TileItem4.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileItemElement16.Image = My.Resources.Resources.Valentines
        TileItemElement16.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement16.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileItemElement16.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Bottom
        TileItemElement16.Text = "Valentine"
        TileItemElement16.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement16.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem4.Elements.Add(TileItemElement16)
        Me.TileItem4.Name = "TileItem4"
        Me.TileItem4.TextShowMode = DevExpress.XtraEditors.TileItemContentShowMode.Always
        '
        'TileItem9
        '
        Me.TileItem9.BackgroundImage = CType(resources.GetObject("TileItem9.BackgroundImage"), System.Drawing.Image)
        Me.TileItem9.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileItemElement17.Image = My.Resources.Resources.Windows7New
        TileItemElement17.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement17.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileItemElement17.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Bottom
        TileItemElement17.Text = "Win 7 Blue"
        TileItemElement17.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement17.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem9.Elements.Add(TileItemElement17)
        Me.TileItem9.Name = "TileItem9"
        Me.TileItem9.TextShowMode = DevExpress.XtraEditors.TileItemContentShowMode.Always
        '
        'TileItem6
        '
        Me.TileItem6.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileItemElement18.Image = My.Resources.Resources.Office2010Blue
        TileItemElement18.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement18.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileItemElement18.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Bottom
        TileItemElement18.Text = "2010 Blue"
        TileItemElement18.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement18.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem6.Elements.Add(TileItemElement18)
        Me.TileItem6.Name = "TileItem6"
        Me.TileItem6.TextShowMode = DevExpress.XtraEditors.TileItemContentShowMode.Always
        '
        'TileItem11
        '
        Me.TileItem11.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileItemElement19.Image = My.Resources.SelectThemeResource.Office2010Silver
        TileItemElement19.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement19.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileItemElement19.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Bottom
        TileItemElement19.Text = "2010 Silver"
        TileItemElement19.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement19.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem11.Elements.Add(TileItemElement19)
        Me.TileItem11.Name = "TileItem11"
        Me.TileItem11.TextShowMode = DevExpress.XtraEditors.TileItemContentShowMode.Always
        '
        'TileItem2
        '
        Me.TileItem2.BackgroundImage = My.Resources.SelectThemeResource.Premium_256_256_32
        Me.TileItem2.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileItemElement20.Image = My.Resources.Resources.Summer
        TileItemElement20.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement20.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileItemElement20.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Bottom
        TileItemElement20.Text = "Summer"
        TileItemElement20.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement20.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem2.Elements.Add(TileItemElement20)
        Me.TileItem2.Name = "TileItem2"
        Me.TileItem2.TextShowMode = DevExpress.XtraEditors.TileItemContentShowMode.Always
        '
        'TileItem8
        '
        Me.TileItem8.BackgroundImage = CType(resources.GetObject("TileItem8.BackgroundImage"), System.Drawing.Image)
        Me.TileItem8.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileItemElement14.Image = My.Resources.Resources.Blueprint
        TileItemElement14.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement14.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileItemElement14.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Bottom
        TileItemElement14.Text = "Blue Print"
        TileItemElement14.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement14.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem8.Elements.Add(TileItemElement14)
        Me.TileItem8.Name = "TileItem8"
        Me.TileItem8.TextShowMode = DevExpress.XtraEditors.TileItemContentShowMode.Always
        '
        'TileItem7
        '
        Me.TileItem7.BackgroundImage = CType(resources.GetObject("TileItem7.BackgroundImage"), System.Drawing.Image)
        Me.TileItem7.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileItemElement21.Image = My.Resources.Resources.Halloween
        TileItemElement21.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement21.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileItemElement21.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Bottom
        TileItemElement21.Text = "Halloween"
        TileItemElement21.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement21.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem7.Elements.Add(TileItemElement21)
        Me.TileItem7.Name = "TileItem7"
        Me.TileItem7.TextShowMode = DevExpress.XtraEditors.TileItemContentShowMode.Always
        '
        'TileItem10
        '
        Me.TileItem10.BackgroundImage = CType(resources.GetObject("TileItem10.BackgroundImage"), System.Drawing.Image)
        Me.TileItem10.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileItemElement22.Image = My.Resources.Resources.Windows7Classic
        TileItemElement22.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement22.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileItemElement22.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Bottom
        TileItemElement22.Text = "Win 7 Classic"
        TileItemElement22.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement22.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem10.Elements.Add(TileItemElement22)
        Me.TileItem10.Name = "TileItem10"
        Me.TileItem10.TextShowMode = DevExpress.XtraEditors.TileItemContentShowMode.Always
        '
        'TileItem12
        '
        Me.TileItem12.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileItemElement23.Image = My.Resources.SelectThemeResource.Office2010Black
        TileItemElement23.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement23.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileItemElement23.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Bottom
        TileItemElement23.Text = "2010 Black"
        TileItemElement23.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileItemElement23.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem12.Elements.Add(TileItemElement23)
        Me.TileItem12.Name = "TileItem12"
        Me.TileItem12.TextShowMode = DevExpress.XtraEditors.TileItemContentShowMode.Always
        '
        'TileItem5
        '
        Me.TileItem5.BackgroundImage = CType(resources.GetObject("TileItem5.BackgroundImage"), System.Drawing.Image)
        Me.TileItem5.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileItemElement24.Image = My.Resources.Resources.Office2007Pink
        TileItemElement24.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement24.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileItemElement24.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Bottom
        TileItemElement24.Text = "2007 Pink"
        TileItemElement24.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement24.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem5.Elements.Add(TileItemElement24)
        Me.TileItem5.Name = "TileItem5"
        Me.TileItem5.TextShowMode = DevExpress.XtraEditors.TileItemContentShowMode.Always
        '
        'SplashScreenManager1
        '
        '
        'TileItem17
        '
        Me.TileItem17.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileItemElement25.Image = My.Resources.SelectThemeResource.Office2010Black
        TileItemElement25.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement25.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileItemElement25.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Bottom
        TileItemElement25.Text = "2010 Black"
        TileItemElement25.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileItemElement25.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem17.Elements.Add(TileItemElement25)
        Me.TileItem17.Name = "TileItem17"
        Me.TileItem17.TextShowMode = DevExpress.XtraEditors.TileItemContentShowMode.Always
        '
        'TileItem15
        '
        Me.TileItem15.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileItemElement26.Image = My.Resources.SelectThemeResource.Office2010Black
        TileItemElement26.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement26.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileItemElement26.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Bottom
        TileItemElement26.Text = "2010 Black"
        TileItemElement26.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileItemElement26.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem15.Elements.Add(TileItemElement26)
        Me.TileItem15.Name = "TileItem15"
        Me.TileItem15.TextShowMode = DevExpress.XtraEditors.TileItemContentShowMode.Always
        '
        'TileItem16
        '
        Me.TileItem16.BackgroundImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileItemElement27.Image = My.Resources.SelectThemeResource.Office2010Black
        TileItemElement27.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement27.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileItemElement27.ImageToTextAlignment = DevExpress.XtraEditors.TileControlImageToTextAlignment.Bottom
        TileItemElement27.Text = "2010 Black"
        TileItemElement27.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileItemElement27.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem16.Elements.Add(TileItemElement27)
        Me.TileItem16.Name = "TileItem16"
        Me.TileItem16.TextShowMode = DevExpress.XtraEditors.TileItemContentShowMode.Always
        '
        'SelectTheme
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(551, 408)
        Me.Controls.Add(Me.TileControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SelectTheme"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Choose a theme..."
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TileControl1 As DevExpress.XtraEditors.TileControl
    Friend WithEvents TileGroup2 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileItem1 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem3 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem4 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem17 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem15 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem16 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem9 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem6 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem11 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem2 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem8 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem7 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem10 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem12 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem5 As DevExpress.XtraEditors.TileItem
    Private WithEvents SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager
End Class
