Imports System.ComponentModel
Imports ldr

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class OEM
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.manufacturer = New System.Windows.Forms.TextBox()
        Me.Model = New System.Windows.Forms.TextBox()
        Me.SupportURL = New System.Windows.Forms.TextBox()
        Me.SupportPhone = New System.Windows.Forms.TextBox()
        Me.SupportHours = New System.Windows.Forms.TextBox()
        Me.logotext = New System.Windows.Forms.TextBox()
        Me.logo = New System.Windows.Forms.PictureBox()
        Me.browse = New System.Windows.Forms.Button()
        Me.apply = New System.Windows.Forms.Button()
        Me.close1 = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.RegisteredOwner = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.RegisteredOrganization = New System.Windows.Forms.TextBox()
        CType(Me.logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(11, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Manufacturer"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(11, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Model"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(11, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Support URL"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(11, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 15)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Support Phone"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(11, 134)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 15)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Support Hours"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(11, 258)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 15)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Logo"
        '
        'manufacturer
        '
        Me.manufacturer.Location = New System.Drawing.Point(188, 15)
        Me.manufacturer.Name = "manufacturer"
        Me.manufacturer.Size = New System.Drawing.Size(182, 23)
        Me.manufacturer.TabIndex = 1
        '
        'Model
        '
        Me.Model.Location = New System.Drawing.Point(188, 44)
        Me.Model.Name = "Model"
        Me.Model.Size = New System.Drawing.Size(182, 23)
        Me.Model.TabIndex = 1
        '
        'SupportURL
        '
        Me.SupportURL.Location = New System.Drawing.Point(188, 73)
        Me.SupportURL.Name = "SupportURL"
        Me.SupportURL.Size = New System.Drawing.Size(182, 23)
        Me.SupportURL.TabIndex = 1
        '
        'SupportPhone
        '
        Me.SupportPhone.Location = New System.Drawing.Point(188, 102)
        Me.SupportPhone.Name = "SupportPhone"
        Me.SupportPhone.Size = New System.Drawing.Size(182, 23)
        Me.SupportPhone.TabIndex = 1
        '
        'SupportHours
        '
        Me.SupportHours.Location = New System.Drawing.Point(188, 131)
        Me.SupportHours.Name = "SupportHours"
        Me.SupportHours.Size = New System.Drawing.Size(182, 23)
        Me.SupportHours.TabIndex = 1
        '
        'logotext
        '
        Me.logotext.Enabled = False
        Me.logotext.Location = New System.Drawing.Point(76, 255)
        Me.logotext.Name = "logotext"
        Me.logotext.Size = New System.Drawing.Size(202, 23)
        Me.logotext.TabIndex = 1
        '
        'logo
        '
        Me.logo.BackColor = System.Drawing.Color.Transparent
        Me.logo.Location = New System.Drawing.Point(28, 298)
        Me.logo.Name = "logo"
        Me.logo.Size = New System.Drawing.Size(109, 109)
        Me.logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.logo.TabIndex = 2
        Me.logo.TabStop = False
        '
        'browse
        '
        Me.browse.AutoSize = True
        Me.browse.BackColor = System.Drawing.Color.Transparent
        Me.browse.FlatAppearance.MouseDownBackColor = System.Drawing.Color.RoyalBlue
        Me.browse.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DodgerBlue
        Me.browse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.browse.Location = New System.Drawing.Point(293, 254)
        Me.browse.Name = "browse"
        Me.browse.Size = New System.Drawing.Size(77, 27)
        Me.browse.TabIndex = 3
        Me.browse.Text = "浏览..."
        Me.browse.UseVisualStyleBackColor = False
        '
        'apply
        '
        Me.apply.AutoSize = True
        Me.apply.BackColor = System.Drawing.Color.Transparent
        Me.apply.FlatAppearance.MouseDownBackColor = System.Drawing.Color.RoyalBlue
        Me.apply.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DodgerBlue
        Me.apply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.apply.Location = New System.Drawing.Point(277, 311)
        Me.apply.Name = "apply"
        Me.apply.Size = New System.Drawing.Size(80, 33)
        Me.apply.TabIndex = 3
        Me.apply.Text = "Apply"
        Me.apply.UseVisualStyleBackColor = False
        '
        'close1
        '
        Me.close1.AutoSize = True
        Me.close1.BackColor = System.Drawing.Color.Transparent
        Me.close1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.RoyalBlue
        Me.close1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DodgerBlue
        Me.close1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.close1.Location = New System.Drawing.Point(277, 349)
        Me.close1.Name = "close1"
        Me.close1.Size = New System.Drawing.Size(80, 33)
        Me.close1.TabIndex = 3
        Me.close1.Text = "Close"
        Me.close1.UseVisualStyleBackColor = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "位图|*.bmp"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Label7.Location = New System.Drawing.Point(49, 413)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(293, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "图片尺寸必须为 120 * 120 像素，否则图片将无法显示。"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(11, 163)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 15)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "注册所有者"
        '
        'RegisteredOwner
        '
        Me.RegisteredOwner.Location = New System.Drawing.Point(188, 160)
        Me.RegisteredOwner.Name = "RegisteredOwner"
        Me.RegisteredOwner.Size = New System.Drawing.Size(182, 23)
        Me.RegisteredOwner.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(11, 192)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(133, 15)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "注册组织"
        '
        'RegisteredOrganization
        '
        Me.RegisteredOrganization.Location = New System.Drawing.Point(188, 189)
        Me.RegisteredOrganization.Name = "RegisteredOrganization"
        Me.RegisteredOrganization.Size = New System.Drawing.Size(182, 23)
        Me.RegisteredOrganization.TabIndex = 1
        '
        'OEM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.CadetBlue
        Me.ClientSize = New System.Drawing.Size(381, 437)
        Me.Controls.Add(Me.close1)
        Me.Controls.Add(Me.apply)
        Me.Controls.Add(Me.browse)
        Me.Controls.Add(Me.logo)
        Me.Controls.Add(Me.logotext)
        Me.Controls.Add(Me.RegisteredOrganization)
        Me.Controls.Add(Me.RegisteredOwner)
        Me.Controls.Add(Me.SupportHours)
        Me.Controls.Add(Me.SupportPhone)
        Me.Controls.Add(Me.SupportURL)
        Me.Controls.Add(Me.Model)
        Me.Controls.Add(Me.manufacturer)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.830189!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OEM"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "编辑 OEM 和注册信息"
        Me.TopMost = True
        CType(Me.logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
        ldr.h.load_resources(Me)
    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents manufacturer As TextBox
    Friend WithEvents Model As TextBox
    Friend WithEvents SupportURL As TextBox
    Friend WithEvents SupportPhone As TextBox
    Friend WithEvents SupportHours As TextBox
    Friend WithEvents logotext As TextBox
    Friend WithEvents logo As PictureBox
    Friend WithEvents browse As Button
    Friend WithEvents apply As Button
    Friend WithEvents close1 As Button
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents RegisteredOwner As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents RegisteredOrganization As TextBox
End Class
