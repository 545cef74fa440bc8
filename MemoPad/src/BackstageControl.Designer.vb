<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BackstageControl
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.pnlMenu = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.MenuItem1 = New System.Windows.Forms.Button()
        Me.btnJotter = New System.Windows.Forms.Button()
        Me.btnAddons = New System.Windows.Forms.Button()
        Me.btnMusic = New System.Windows.Forms.Button()
        Me.btnMetro = New System.Windows.Forms.Button()
        Me.btnThemes = New System.Windows.Forms.Button()
        Me.btnOptions = New System.Windows.Forms.Button()
        Me.btnManageLicence = New System.Windows.Forms.Button()
        Me.btnLicence = New System.Windows.Forms.Button()
        Me.btnLinkAccount = New System.Windows.Forms.Button()
        Me.btnScreenSnap = New System.Windows.Forms.Button()
        Me.btnTranslate = New System.Windows.Forms.Button()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel2.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        Me.pnlMenu.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.pnlMain)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(640, 440)
        Me.Panel2.TabIndex = 0
        '
        'pnlMain
        '
        Me.pnlMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlMain.Controls.Add(Me.Panel1)
        Me.pnlMain.Controls.Add(Me.pnlMenu)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(640, 440)
        Me.pnlMain.TabIndex = 0
        '
        'pnlMenu
        '
        Me.pnlMenu.BackColor = System.Drawing.Color.White
        Me.pnlMenu.Controls.Add(Me.btnExport)
        Me.pnlMenu.Controls.Add(Me.MenuItem1)
        Me.pnlMenu.Controls.Add(Me.btnJotter)
        Me.pnlMenu.Controls.Add(Me.btnAddons)
        Me.pnlMenu.Controls.Add(Me.btnMusic)
        Me.pnlMenu.Controls.Add(Me.btnMetro)
        Me.pnlMenu.Controls.Add(Me.btnThemes)
        Me.pnlMenu.Controls.Add(Me.btnOptions)
        Me.pnlMenu.Controls.Add(Me.btnManageLicence)
        Me.pnlMenu.Controls.Add(Me.btnLicence)
        Me.pnlMenu.Controls.Add(Me.btnLinkAccount)
        Me.pnlMenu.Controls.Add(Me.btnScreenSnap)
        Me.pnlMenu.Controls.Add(Me.btnTranslate)
        Me.pnlMenu.Controls.Add(Me.btnUpdate)
        Me.pnlMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlMenu.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.pnlMenu.Location = New System.Drawing.Point(0, 0)
        Me.pnlMenu.Name = "pnlMenu"
        Me.pnlMenu.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlMenu.Size = New System.Drawing.Size(196, 440)
        Me.pnlMenu.TabIndex = 0
        Me.pnlMenu.WrapContents = False
        '
        'btnExport
        '
        Me.btnExport.FlatAppearance.BorderSize = 0
        Me.btnExport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExport.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(186, 28)
        Me.btnExport.TabIndex = 0
        Me.btnExport.Text = "Export"
        Me.btnExport.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MenuItem1
        '
        Me.MenuItem1.FlatAppearance.BorderSize = 0
        Me.MenuItem1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MenuItem1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.MenuItem1.Name = "MenuItem1"
        Me.MenuItem1.Size = New System.Drawing.Size(186, 28)
        Me.MenuItem1.TabIndex = 1
        Me.MenuItem1.Text = "Document wizard"
        Me.MenuItem1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnJotter
        '
        Me.btnJotter.FlatAppearance.BorderSize = 0
        Me.btnJotter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJotter.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnJotter.Name = "btnJotter"
        Me.btnJotter.Size = New System.Drawing.Size(186, 28)
        Me.btnJotter.TabIndex = 2
        Me.btnJotter.Text = "Jotter"
        Me.btnJotter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAddons
        '
        Me.btnAddons.FlatAppearance.BorderSize = 0
        Me.btnAddons.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddons.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnAddons.Name = "btnAddons"
        Me.btnAddons.Size = New System.Drawing.Size(186, 28)
        Me.btnAddons.TabIndex = 3
        Me.btnAddons.Text = "Add-ons"
        Me.btnAddons.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnMusic
        '
        Me.btnMusic.FlatAppearance.BorderSize = 0
        Me.btnMusic.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMusic.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnMusic.Name = "btnMusic"
        Me.btnMusic.Size = New System.Drawing.Size(186, 28)
        Me.btnMusic.TabIndex = 4
        Me.btnMusic.Text = "My Music"
        Me.btnMusic.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnMetro
        '
        Me.btnMetro.FlatAppearance.BorderSize = 0
        Me.btnMetro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMetro.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnMetro.Name = "btnMetro"
        Me.btnMetro.Size = New System.Drawing.Size(186, 28)
        Me.btnMetro.TabIndex = 5
        Me.btnMetro.Text = "Metro background"
        Me.btnMetro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnThemes
        '
        Me.btnThemes.FlatAppearance.BorderSize = 0
        Me.btnThemes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnThemes.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnThemes.Name = "btnThemes"
        Me.btnThemes.Size = New System.Drawing.Size(186, 28)
        Me.btnThemes.TabIndex = 6
        Me.btnThemes.Text = "Themes"
        Me.btnThemes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOptions
        '
        Me.btnOptions.FlatAppearance.BorderSize = 0
        Me.btnOptions.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOptions.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.Size = New System.Drawing.Size(186, 28)
        Me.btnOptions.TabIndex = 7
        Me.btnOptions.Text = "Options"
        Me.btnOptions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnManageLicence
        '
        Me.btnManageLicence.FlatAppearance.BorderSize = 0
        Me.btnManageLicence.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnManageLicence.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnManageLicence.Name = "btnManageLicence"
        Me.btnManageLicence.Size = New System.Drawing.Size(186, 28)
        Me.btnManageLicence.TabIndex = 8
        Me.btnManageLicence.Text = "Manage licence"
        Me.btnManageLicence.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnLicence
        '
        Me.btnLicence.FlatAppearance.BorderSize = 0
        Me.btnLicence.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLicence.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnLicence.Name = "btnLicence"
        Me.btnLicence.Size = New System.Drawing.Size(186, 28)
        Me.btnLicence.TabIndex = 9
        Me.btnLicence.Text = "Licence"
        Me.btnLicence.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnLinkAccount
        '
        Me.btnLinkAccount.FlatAppearance.BorderSize = 0
        Me.btnLinkAccount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLinkAccount.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnLinkAccount.Name = "btnLinkAccount"
        Me.btnLinkAccount.Size = New System.Drawing.Size(186, 28)
        Me.btnLinkAccount.TabIndex = 10
        Me.btnLinkAccount.Text = "Link account"
        Me.btnLinkAccount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnScreenSnap
        '
        Me.btnScreenSnap.FlatAppearance.BorderSize = 0
        Me.btnScreenSnap.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnScreenSnap.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnScreenSnap.Name = "btnScreenSnap"
        Me.btnScreenSnap.Size = New System.Drawing.Size(186, 28)
        Me.btnScreenSnap.TabIndex = 11
        Me.btnScreenSnap.Text = "ScreenSnap"
        Me.btnScreenSnap.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnTranslate
        '
        Me.btnTranslate.FlatAppearance.BorderSize = 0
        Me.btnTranslate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTranslate.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnTranslate.Name = "btnTranslate"
        Me.btnTranslate.Size = New System.Drawing.Size(186, 28)
        Me.btnTranslate.TabIndex = 12
        Me.btnTranslate.Text = "Translate"
        Me.btnTranslate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnUpdate
        '
        Me.btnUpdate.FlatAppearance.BorderSize = 0
        Me.btnUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpdate.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(186, 28)
        Me.btnUpdate.TabIndex = 13
        Me.btnUpdate.Text = "Update"
        Me.btnUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(444, 56)
        Me.Panel1.TabIndex = 1
        Me.Panel1.Visible = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Name = "Panel6"
        Me.Panel6.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.Label1.TabIndex = 0
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(56, 56)
        Me.Panel3.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Play"
        '
        'BackstageControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 440)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "BackstageControl"
        Me.ShowInTaskbar = False
        Me.Text = "MemoPad"
        Me.Panel3.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.pnlMenu.ResumeLayout(False)
        Me.pnlMain.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents pnlMenu As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents MenuItem1 As System.Windows.Forms.Button
    Friend WithEvents btnJotter As System.Windows.Forms.Button
    Friend WithEvents btnAddons As System.Windows.Forms.Button
    Friend WithEvents btnMusic As System.Windows.Forms.Button
    Friend WithEvents btnMetro As System.Windows.Forms.Button
    Friend WithEvents btnThemes As System.Windows.Forms.Button
    Friend WithEvents btnOptions As System.Windows.Forms.Button
    Friend WithEvents btnManageLicence As System.Windows.Forms.Button
    Friend WithEvents btnLicence As System.Windows.Forms.Button
    Friend WithEvents btnLinkAccount As System.Windows.Forms.Button
    Friend WithEvents btnScreenSnap As System.Windows.Forms.Button
    Friend WithEvents btnTranslate As System.Windows.Forms.Button
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
