<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptimizeManually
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OptimizeManually))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SwitchButton1 = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SwitchButton2 = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SwitchButton3 = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SwitchButton4 = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SwitchButton6 = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.SwitchButton7 = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.WarningBox1 = New DevComponents.DotNetBar.Controls.WarningBox()
        Me.WarningBox2 = New DevComponents.DotNetBar.Controls.WarningBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(577, 34)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Slide the switches below to choose your own optimization settings."
        '
        'SwitchButton1
        '
        '
        '
        '
        Me.SwitchButton1.BackgroundStyle.Class = ""
        Me.SwitchButton1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SwitchButton1.Location = New System.Drawing.Point(494, 93)
        Me.SwitchButton1.Name = "SwitchButton1"
        Me.SwitchButton1.OffText = "DISABLE"
        Me.SwitchButton1.OnText = "ENABLE"
        Me.SwitchButton1.Size = New System.Drawing.Size(95, 21)
        Me.SwitchButton1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SwitchButton1.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 85)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(476, 34)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Themes, disabling this option turns transparency off and set the default theme to" & _
            " Office 2010 Blue."
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 127)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(476, 34)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Automatic updates, this option disables the ability for MemoPad to check for updat" & _
            "es. Disabling this can speed up MemoPad. "
        '
        'SwitchButton2
        '
        '
        '
        '
        Me.SwitchButton2.BackgroundStyle.Class = ""
        Me.SwitchButton2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SwitchButton2.Location = New System.Drawing.Point(494, 135)
        Me.SwitchButton2.Name = "SwitchButton2"
        Me.SwitchButton2.OffText = "DISABLE"
        Me.SwitchButton2.OnText = "ENABLE"
        Me.SwitchButton2.Size = New System.Drawing.Size(95, 21)
        Me.SwitchButton2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SwitchButton2.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 173)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(476, 34)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Clever Features, disableing this option helps not only speed up MemoPads load but" & _
            " helps speed up MemoPad when in use."
        '
        'SwitchButton3
        '
        '
        '
        '
        Me.SwitchButton3.BackgroundStyle.Class = ""
        Me.SwitchButton3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SwitchButton3.Location = New System.Drawing.Point(494, 181)
        Me.SwitchButton3.Name = "SwitchButton3"
        Me.SwitchButton3.OffText = "DISABLE"
        Me.SwitchButton3.OnText = "ENABLE"
        Me.SwitchButton3.Size = New System.Drawing.Size(95, 21)
        Me.SwitchButton3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SwitchButton3.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 226)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(476, 29)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Internet Access: This option disables MemoPad from connecting to the internet."
        '
        'SwitchButton4
        '
        '
        '
        '
        Me.SwitchButton4.BackgroundStyle.Class = ""
        Me.SwitchButton4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SwitchButton4.Location = New System.Drawing.Point(494, 226)
        Me.SwitchButton4.Name = "SwitchButton4"
        Me.SwitchButton4.OffText = "DISABLE"
        Me.SwitchButton4.OnText = "ENABLE"
        Me.SwitchButton4.Size = New System.Drawing.Size(95, 21)
        Me.SwitchButton4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SwitchButton4.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 255)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(476, 34)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Snack, Removes the snack bar from being used or seen. This helps MemoPads startup" & _
            " time."
        '
        'SwitchButton6
        '
        '
        '
        '
        Me.SwitchButton6.BackgroundStyle.Class = ""
        Me.SwitchButton6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SwitchButton6.Location = New System.Drawing.Point(494, 268)
        Me.SwitchButton6.Name = "SwitchButton6"
        Me.SwitchButton6.OffText = "DISABLE"
        Me.SwitchButton6.OnText = "ENABLE"
        Me.SwitchButton6.Size = New System.Drawing.Size(95, 21)
        Me.SwitchButton6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SwitchButton6.TabIndex = 16
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 310)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(476, 18)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Spell checker, disableing this speeds MemoPad up dramatically!"
        '
        'SwitchButton7
        '
        '
        '
        '
        Me.SwitchButton7.BackgroundStyle.Class = ""
        Me.SwitchButton7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SwitchButton7.Location = New System.Drawing.Point(494, 307)
        Me.SwitchButton7.Name = "SwitchButton7"
        Me.SwitchButton7.OffText = "DISABLE"
        Me.SwitchButton7.OnText = "ENABLE"
        Me.SwitchButton7.Size = New System.Drawing.Size(95, 21)
        Me.SwitchButton7.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SwitchButton7.TabIndex = 19
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(505, 349)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(84, 23)
        Me.Button2.TabIndex = 21
        Me.Button2.Text = "Reset"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'WarningBox1
        '
        Me.WarningBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.WarningBox1.CloseButtonVisible = False
        Me.WarningBox1.ColorScheme = DevComponents.DotNetBar.Controls.eWarningBoxColorScheme.Green
        Me.WarningBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.WarningBox1.Location = New System.Drawing.Point(0, 0)
        Me.WarningBox1.Name = "WarningBox1"
        Me.WarningBox1.OptionsButtonVisible = False
        Me.WarningBox1.OptionsText = "Ignore"
        Me.WarningBox1.Size = New System.Drawing.Size(601, 39)
        Me.WarningBox1.TabIndex = 23
        Me.WarningBox1.Text = "<b>Help</b>   To disable slide the switch to the text that reads ""DISABLE"", to ena" & _
            "ble slide the switch to the text that reads ""ENABLE""."
        '
        'WarningBox2
        '
        Me.WarningBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.WarningBox2.CloseButtonVisible = False
        Me.WarningBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.WarningBox2.Location = New System.Drawing.Point(0, 378)
        Me.WarningBox2.Name = "WarningBox2"
        Me.WarningBox2.OptionsText = "OK"
        Me.WarningBox2.Size = New System.Drawing.Size(601, 33)
        Me.WarningBox2.TabIndex = 24
        Me.WarningBox2.Text = "To apply the settings click apply. If you would like to reset just click the butto" & _
            "n that reads Reset."
        '
        'OptimizeManually
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(601, 411)
        Me.Controls.Add(Me.WarningBox2)
        Me.Controls.Add(Me.WarningBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.SwitchButton7)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.SwitchButton6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.SwitchButton4)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.SwitchButton3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.SwitchButton2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.SwitchButton1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OptimizeManually"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Optimize Manually"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SwitchButton1 As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SwitchButton2 As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents SwitchButton3 As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents SwitchButton4 As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents SwitchButton6 As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents SwitchButton7 As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents WarningBox1 As DevComponents.DotNetBar.Controls.WarningBox
    Friend WithEvents WarningBox2 As DevComponents.DotNetBar.Controls.WarningBox
End Class
