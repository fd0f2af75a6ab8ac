Partial Class App1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(App1))
        Me.systemrestorecommandlink.Name = "systemrestorecommandlink"
        Me.systemrestorecommandlink.Size = New System.Drawing.Size(329, 90)
        Me.systemrestorecommandlink.SupplementalExplaination = "在调整 Windows 之前，这是最佳选择。"
        Me.systemrestorecommandlink.TabIndex = 15
        Me.systemrestorecommandlink.Text = "创建系统还原点"
        Me.systemrestorecommandlink.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Segoe UI Semilight", 13.25!)
        Me.Label37.Location = New System.Drawing.Point(11, 524)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(101, 31)
        Me.Label37.TabIndex = 15
        Me.Label37.Text = "收藏夹"
        '
        'LinkLabel8
        '
        Me.LinkLabel8.AutoSize = True
        Me.LinkLabel8.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel8.Location = New System.Drawing.Point(428, 82)
        Me.LinkLabel8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.Size = New System.Drawing.Size(114, 20)
        Me.LinkLabel8.TabIndex = 14
        Me.LinkLabel8.TabStop = True
        Me.LinkLabel8.Text = "运行评估"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(592, 32)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(214, 179)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'username
        '
        Me.username.AutoSize = True
        Me.username.Font = New System.Drawing.Font("Segoe UI Light", 16.0!)
        Me.username.Location = New System.Drawing.Point(6, 275)
        Me.username.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.username.Name = "username"
        Me.username.Size = New System.Drawing.Size(51, 37)
        Me.username.TabIndex = 7
        Me.username.Text = "OS"
        '
        'ram
        '
        Me.ram.AutoSize = True
        Me.ram.Font = New System.Drawing.Font("Segoe UI Light", 16.0!)
        Me.ram.Location = New System.Drawing.Point(6, 224)
        Me.ram.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ram.Name = "ram"
        Me.ram.Size = New System.Drawing.Size(51, 37)
        Me.ram.TabIndex = 5
        Me.ram.Text = "OS"
        '
        'systype
        '
        Me.systype.AutoSize = True
        Me.systype.Font = New System.Drawing.Font("Segoe UI Light", 16.0!)
        Me.systype.Location = New System.Drawing.Point(6, 172)
        Me.systype.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.systype.Name = "systype"
        Me.systype.Size = New System.Drawing.Size(51, 37)
        Me.systype.TabIndex = 3
        Me.systype.Text = "OS"
        '
        'processor
        '
        Me.processor.AutoSize = True
        Me.processor.Font = New System.Drawing.Font("Segoe UI Light", 16.0!)
        Me.processor.Location = New System.Drawing.Point(6, 121)
        Me.processor.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.processor.Name = "processor"
        Me.processor.Size = New System.Drawing.Size(51, 37)
        Me.processor.TabIndex = 1
        Me.processor.Text = "OS"
        '
        'wei
        '
        Me.wei.AutoSize = True
        Me.wei.Font = New System.Drawing.Font("Segoe UI Light", 16.0!)
        Me.wei.Location = New System.Drawing.Point(6, 70)
        Me.wei.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.wei.Name = "wei"
        Me.wei.Size = New System.Drawing.Size(245, 37)
        Me.wei.TabIndex = 1
        Me.wei.Text = "暂无评级"
        '
        'os
        '
        Me.os.AutoSize = True
        Me.os.Font = New System.Drawing.Font("Segoe UI Light", 16.0!)
        Me.os.Location = New System.Drawing.Point(6, 19)
        Me.os.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.os.Name = "os"
        Me.os.Size = New System.Drawing.Size(51, 37)
        Me.os.TabIndex = 1
        Me.os.Text = "OS"
        '
        'Taskbar1
        '
        Me.Taskbar1.BackColor = System.Drawing.Color.White
        Me.Taskbar1.Controls.Add(Me.GroupBox7)
        Me.Taskbar1.Controls.Add(Me.GroupBox5)
        Me.Taskbar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Taskbar1.Location = New System.Drawing.Point(4, 29)
        Me.Taskbar1.Margin = New System.Windows.Forms.Padding(2)
        Me.Taskbar1.Name = "Taskbar1"
        Me.Taskbar1.Size = New System.Drawing.Size(838, 609)
        Me.Taskbar1.TabIndex = 6
        Me.Taskbar1.Text = "Taskbar"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.val)
        Me.GroupBox7.Controls.Add(Me.slide5)
        Me.GroupBox7.Controls.Add(Me.Button2)
        Me.GroupBox7.Controls.Add(Me.slide4)
        Me.GroupBox7.Controls.Add(Me.slide3)
        Me.GroupBox7.Controls.Add(Me.slide2)
        Me.GroupBox7.Controls.Add(Me.slide11)
        Me.GroupBox7.Controls.Add(Me.slide1)
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Controls.Add(Me.delaytime)
        Me.GroupBox7.Controls.Add(Me.Label16)
        Me.GroupBox7.Controls.Add(Me.rightmargin)
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Controls.Add(Me.leftmargin)
        Me.GroupBox7.Controls.Add(Me.Label14)
        Me.GroupBox7.Controls.Add(Me.bottommargin)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.topmargin)
        Me.GroupBox7.Controls.Add(Me.Label12)
        Me.GroupBox7.Controls.Add(Me.Label11)
        Me.GroupBox7.Controls.Add(Me.minthumbnail)
        Me.GroupBox7.Controls.Add(Me.maxthumbnail)
        Me.GroupBox7.Location = New System.Drawing.Point(11, 139)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox7.Size = New System.Drawing.Size(816, 321)
        Me.GroupBox7.TabIndex = 34
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "任务栏缩略图"
        '
        'val
        '
        Me.val.Location = New System.Drawing.Point(604, 280)
        Me.val.Margin = New System.Windows.Forms.Padding(4)
        Me.val.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.val.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.val.Name = "val"
        Me.val.Size = New System.Drawing.Size(74, 27)
        Me.val.TabIndex = 58
        '
        'slide5
        '
        Me.slide5.Location = New System.Drawing.Point(604, 239)
        Me.slide5.Margin = New System.Windows.Forms.Padding(4)
        Me.slide5.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.slide5.Name = "slide5"
        Me.slide5.Size = New System.Drawing.Size(74, 27)
        Me.slide5.TabIndex = 58
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.DodgerBlue
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.DodgerBlue
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DodgerBlue
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.RoyalBlue
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(700, 131)
        Me.Button2.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(98, 72)
        Me.Button2.TabIndex = 54
        Me.Button2.Text = "恢复默认设置"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'slide4
        '
        Me.slide4.Location = New System.Drawing.Point(604, 198)
        Me.slide4.Margin = New System.Windows.Forms.Padding(4)
        Me.slide4.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.slide4.Name = "slide4"
        Me.slide4.Size = New System.Drawing.Size(74, 27)
        Me.slide4.TabIndex = 58
        '
        'slide3
        '
        Me.slide3.Location = New System.Drawing.Point(604, 156)
        Me.slide3.Margin = New System.Windows.Forms.Padding(4)
        Me.slide3.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.slide3.Name = "slide3"
        Me.slide3.Size = New System.Drawing.Size(74, 27)
        Me.slide3.TabIndex = 58
        '
        'slide2
        '
        Me.slide2.Location = New System.Drawing.Point(604, 115)
        Me.slide2.Margin = New System.Windows.Forms.Padding(4)
        Me.slide2.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.slide2.Name = "slide2"
        Me.slide2.Size = New System.Drawing.Size(74, 27)
        Me.slide2.TabIndex = 58
        '
        'slide11
        '
        Me.slide11.Location = New System.Drawing.Point(604, 74)
        Me.slide11.Margin = New System.Windows.Forms.Padding(4)
        Me.slide11.Maximum = New Decimal(New Integer() {512, 0, 0, 0})
        Me.slide11.Name = "slide11"
        Me.slide11.Size = New System.Drawing.Size(74, 27)
        Me.slide11.TabIndex = 58
        '
        'slide1
        '
        Me.slide1.Location = New System.Drawing.Point(604, 32)
        Me.slide1.Margin = New System.Windows.Forms.Padding(4)
        Me.slide1.Maximum = New Decimal(New Integer() {512, 0, 0, 0})
        Me.slide1.Name = "slide1"
        Me.slide1.Size = New System.Drawing.Size(74, 27)
        Me.slide1.TabIndex = 58
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(10, 39)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(139, 20)
        Me.Label17.TabIndex = 40
        Me.Label17.Text = "Min Thumbnail Size"
        '
        'delaytime
        '
        Me.delaytime.AutoSize = False
        Me.delaytime.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.delaytime.Location = New System.Drawing.Point(209, 281)
        Me.delaytime.Margin = New System.Windows.Forms.Padding(2)
        Me.delaytime.Maximum = 9999
        Me.delaytime.Minimum = 1
        Me.delaytime.Name = "delaytime"
        Me.delaytime.Size = New System.Drawing.Size(384, 29)
        Me.delaytime.TabIndex = 56
        Me.delaytime.TickStyle = System.Windows.Forms.TickStyle.None
        Me.delaytime.Value = 1
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(11, 119)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(85, 20)
        Me.Label16.TabIndex = 41
        Me.Label16.Text = "Top Margin"
        '
        'rightmargin
        '
        Me.rightmargin.AutoSize = False
        Me.rightmargin.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.rightmargin.Location = New System.Drawing.Point(209, 242)
        Me.rightmargin.Margin = New System.Windows.Forms.Padding(2)
        Me.rightmargin.Maximum = 250
        Me.rightmargin.Name = "rightmargin"
        Me.rightmargin.Size = New System.Drawing.Size(384, 34)
        Me.rightmargin.TabIndex = 46
        Me.rightmargin.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(11, 159)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(110, 20)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "Bottom Margin"
        '
        'leftmargin
        '
        Me.leftmargin.AutoSize = False
        Me.leftmargin.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.leftmargin.Location = New System.Drawing.Point(209, 201)
        Me.leftmargin.Margin = New System.Windows.Forms.Padding(2)
        Me.leftmargin.Maximum = 250
        Me.leftmargin.Name = "leftmargin"
        Me.leftmargin.Size = New System.Drawing.Size(384, 36)
        Me.leftmargin.TabIndex = 47
        Me.leftmargin.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 81)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(142, 20)
        Me.Label14.TabIndex = 35
        Me.Label14.Text = "Max Thumbnail Size"
        '
        'bottommargin
        '
        Me.bottommargin.AutoSize = False
        Me.bottommargin.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bottommargin.Location = New System.Drawing.Point(209, 159)
        Me.bottommargin.Margin = New System.Windows.Forms.Padding(2)
        Me.bottommargin.Maximum = 250
        Me.bottommargin.Name = "bottommargin"
        Me.bottommargin.Size = New System.Drawing.Size(384, 38)
        Me.bottommargin.TabIndex = 44
        Me.bottommargin.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(11, 201)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(85, 20)
        Me.Label13.TabIndex = 37
        Me.Label13.Text = "Left Margin"
        '
        'topmargin
        '
        Me.topmargin.AutoSize = False
        Me.topmargin.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.topmargin.Location = New System.Drawing.Point(209, 119)
        Me.topmargin.Margin = New System.Windows.Forms.Padding(2)
        Me.topmargin.Maximum = 250
        Me.topmargin.Name = "topmargin"
        Me.topmargin.Size = New System.Drawing.Size(384, 35)
        Me.topmargin.TabIndex = 45
        Me.topmargin.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(11, 239)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(95, 20)
        Me.Label12.TabIndex = 39
        Me.Label12.Text = "Right Margin"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(11, 279)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 20)
        Me.Label11.TabIndex = 38
        Me.Label11.Text = "Delay Time"
        '
        'minthumbnail
        '
        Me.minthumbnail.AutoSize = False
        Me.minthumbnail.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.minthumbnail.Location = New System.Drawing.Point(209, 35)
        Me.minthumbnail.Margin = New System.Windows.Forms.Padding(2)
        Me.minthumbnail.Maximum = 512
        Me.minthumbnail.Name = "minthumbnail"
        Me.minthumbnail.Size = New System.Drawing.Size(384, 36)
        Me.minthumbnail.TabIndex = 43
        Me.minthumbnail.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'maxthumbnail
        '
        Me.maxthumbnail.AutoSize = False
        Me.maxthumbnail.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.maxthumbnail.Location = New System.Drawing.Point(209, 79)
        Me.maxthumbnail.Margin = New System.Windows.Forms.Padding(2)
        Me.maxthumbnail.Maximum = 512
        Me.maxthumbnail.Name = "maxthumbnail"
        Me.maxthumbnail.Size = New System.Drawing.Size(384, 35)
        Me.maxthumbnail.TabIndex = 42
        Me.maxthumbnail.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RemoveShowHiddenIconsArrowButton)
        Me.GroupBox5.Controls.Add(Me.TaskbarContentAlignment)
        Me.GroupBox5.Controls.Add(Me.Label46)
        Me.GroupBox5.Controls.Add(Me.taskbarIconSizeList)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Location = New System.Drawing.Point(11, 6)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Size = New System.Drawing.Size(816, 115)
        Me.GroupBox5.TabIndex = 32
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Appearance"
        '
        'RemoveShowHiddenIconsArrowButton
        '
        Me.RemoveShowHiddenIconsArrowButton.AutoSize = True
        Me.RemoveShowHiddenIconsArrowButton.Location = New System.Drawing.Point(19, 32)
        Me.RemoveShowHiddenIconsArrowButton.Name = "RemoveShowHiddenIconsArrowButton"
        Me.RemoveShowHiddenIconsArrowButton.Size = New System.Drawing.Size(320, 24)
        Me.RemoveShowHiddenIconsArrowButton.TabIndex = 28
        Me.RemoveShowHiddenIconsArrowButton.Text = "移除““显示隐藏图标””箭头按钮"
        Me.ToolTip12.SetToolTip(Me.RemoveShowHiddenIconsArrowButton, "从任务栏中移除向上箭头按钮。此按钮会显示一些隐藏的图标。")
        Me.RemoveShowHiddenIconsArrowButton.UseVisualStyleBackColor = True
        '
        'TaskbarContentAlignment
        '
        Me.TaskbarContentAlignment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TaskbarContentAlignment.FormattingEnabled = True
        Me.TaskbarContentAlignment.Items.AddRange(New Object() {"Left", "Middle"})
        Me.TaskbarContentAlignment.Location = New System.Drawing.Point(633, 66)
        Me.TaskbarContentAlignment.Name = "TaskbarContentAlignment"
        Me.TaskbarContentAlignment.Size = New System.Drawing.Size(121, 28)
        Me.TaskbarContentAlignment.TabIndex = 27
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(484, 69)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(137, 20)
        Me.Label46.TabIndex = 26
        Me.Label46.Text = "内容对齐："
        '
        'taskbarIconSizeList
        '
        Me.taskbarIconSizeList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.taskbarIconSizeList.FormattingEnabled = True
        Me.taskbarIconSizeList.Items.AddRange(New Object() {"Small", "Medium", "Large"})
        Me.taskbarIconSizeList.Location = New System.Drawing.Point(164, 64)
        Me.taskbarIconSizeList.Name = "taskbarIconSizeList"
        Me.taskbarIconSizeList.Size = New System.Drawing.Size(121, 28)
        Me.taskbarIconSizeList.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(15, 69)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(131, 20)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "更改图标大小："
        '
        'FileExplorer
        '
        Me.FileExplorer.BackColor = System.Drawing.Color.White
        Me.FileExplorer.Controls.Add(Me.ShowUserFolderInNavPane)
        Me.FileExplorer.Controls.Add(Me.RemoveDoubleBlueArrows)
        Me.FileExplorer.Controls.Add(Me.ShowOneDriveInNavPane)
        Me.FileExplorer.Controls.Add(Me.ShowLibrariesBeforeThisPC)
        Me.FileExplorer.Controls.Add(Me.RemoveDuplicateDrive)
        Me.FileExplorer.Controls.Add(Me.GroupBox31)
        Me.FileExplorer.Controls.Add(Me.GroupBox29)
        Me.FileExplorer.Controls.Add(Me.CheckByDefaultDoForAllCurrent)
        Me.FileExplorer.Controls.Add(Me.DisableTaskbarAndStartJumplists)
        Me.FileExplorer.Controls.Add(Me.EnableAutoComplete)
        Me.FileExplorer.Controls.Add(Me.GroupBox16)
        Me.FileExplorer.Controls.Add(Me.GroupBox25)
        Me.FileExplorer.Controls.Add(Me.removeshortarrows)
        Me.FileExplorer.Controls.Add(Me.delpagefile)
        Me.FileExplorer.Controls.Add(Me.disableaeropeek)
        Me.FileExplorer.Controls.Add(Me.ComboBox3)
        Me.FileExplorer.Controls.Add(Me.Label20)
        Me.FileExplorer.Controls.Add(Me.enablecheckbox)
        Me.FileExplorer.Controls.Add(Me.restorelastopened)
        Me.FileExplorer.Controls.Add(Me.lastactivewindow)
        Me.FileExplorer.Controls.Add(Me.showstatusbar)
        Me.FileExplorer.Controls.Add(Me.disableaerosnap)
        Me.FileExplorer.Controls.Add(Me.disableaeroshake)
        Me.FileExplorer.Controls.Add(Me.launchfoldersina)
        Me.FileExplorer.Controls.Add(Me.hidepreviewpane)
        Me.FileExplorer.Controls.Add(Me.disableinfotipfor)
        Me.FileExplorer.Controls.Add(Me.dontshowlowdisk)
        Me.FileExplorer.Controls.Add(Me.enableautocolorization)
        Me.FileExplorer.Controls.Add(Me.showwindowsversion)
        Me.FileExplorer.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FileExplorer.Location = New System.Drawing.Point(4, 29)
        Me.FileExplorer.Margin = New System.Windows.Forms.Padding(2)
        Me.FileExplorer.Name = "FileExplorer"
        Me.FileExplorer.Size = New System.Drawing.Size(838, 609)
        Me.FileExplorer.TabIndex = 11
        Me.FileExplorer.Text = "File Explorer"
        '
        'ShowUserFolderInNavPane
        '
        Me.ShowUserFolderInNavPane.AutoSize = True
        Me.ShowUserFolderInNavPane.Location = New System.Drawing.Point(20, 371)
        Me.ShowUserFolderInNavPane.Margin = New System.Windows.Forms.Padding(4)
        Me.ShowUserFolderInNavPane.Name = "ShowUserFolderInNavPane"
        Me.ShowUserFolderInNavPane.Size = New System.Drawing.Size(274, 24)
        Me.ShowUserFolderInNavPane.TabIndex = 31
        Me.ShowUserFolderInNavPane.Text = "在导航窗格中显示用户文件夹"
        Me.ToolTip12.SetToolTip(Me.ShowUserFolderInNavPane, "此调整将移除压缩文件/文件夹中可见的图标。")
        Me.ShowUserFolderInNavPane.UseVisualStyleBackColor = True
        '
        'RemoveDoubleBlueArrows
        '
        Me.RemoveDoubleBlueArrows.AutoSize = True
        Me.RemoveDoubleBlueArrows.Location = New System.Drawing.Point(20, 339)
        Me.RemoveDoubleBlueArrows.Margin = New System.Windows.Forms.Padding(4)
        Me.RemoveDoubleBlueArrows.Name = "RemoveDoubleBlueArrows"
        Me.RemoveDoubleBlueArrows.Size = New System.Drawing.Size(432, 24)
        Me.RemoveDoubleBlueArrows.TabIndex = 30
        Me.RemoveDoubleBlueArrows.Text = "从压缩文件/文件夹中移除双蓝色箭头"
        Me.ToolTip12.SetToolTip(Me.RemoveDoubleBlueArrows, "此调整将移除压缩文件/文件夹中可见的图标。")
        Me.RemoveDoubleBlueArrows.UseVisualStyleBackColor = True
        '
        'ShowOneDriveInNavPane
        '
        Me.ShowOneDriveInNavPane.AutoSize = True
        Me.ShowOneDriveInNavPane.Location = New System.Drawing.Point(20, 306)
        Me.ShowOneDriveInNavPane.Margin = New System.Windows.Forms.Padding(4)
        Me.ShowOneDriveInNavPane.Name = "ShowOneDriveInNavPane"
        Me.ShowOneDriveInNavPane.Size = New System.Drawing.Size(261, 24)
        Me.ShowOneDriveInNavPane.TabIndex = 29
        Me.ShowOneDriveInNavPane.Text = "在导航窗格中显示 OneDrive"
        Me.ToolTip12.SetToolTip(Me.ShowOneDriveInNavPane, "在文件资源管理器左侧窗格中显示或隐藏 OneDrive（必须安装）")
        Me.ShowOneDriveInNavPane.UseVisualStyleBackColor = True
        '
        'ShowLibrariesBeforeThisPC
        '
        Me.ShowLibrariesBeforeThisPC.AutoSize = True
        Me.ShowLibrariesBeforeThisPC.Location = New System.Drawing.Point(20, 274)
        Me.ShowLibrariesBeforeThisPC.Margin = New System.Windows.Forms.Padding(4)
        Me.ShowLibrariesBeforeThisPC.Name = "ShowLibrariesBeforeThisPC"
        Me.ShowLibrariesBeforeThisPC.Size = New System.Drawing.Size(354, 24)
        Me.ShowLibrariesBeforeThisPC.TabIndex = 28
        Me.ShowLibrariesBeforeThisPC.Text = "在导航窗格中在此电脑之前显示库"
        Me.ToolTip12.SetToolTip(Me.ShowLibrariesBeforeThisPC, "在文件资源管理器左侧窗格中，确定库和此电脑的位置。")
        Me.ShowLibrariesBeforeThisPC.UseVisualStyleBackColor = True
        '
        'RemoveDuplicateDrive
        '
        Me.RemoveDuplicateDrive.AutoSize = True
        Me.RemoveDuplicateDrive.Location = New System.Drawing.Point(496, 306)
        Me.RemoveDuplicateDrive.Margin = New System.Windows.Forms.Padding(4)
        Me.RemoveDuplicateDrive.Name = "RemoveDuplicateDrive"
        Me.RemoveDuplicateDrive.Size = New System.Drawing.Size(271, 24)
        Me.RemoveDuplicateDrive.TabIndex = 27
        Me.RemoveDuplicateDrive.Text = "删除重复的驱动器号条目"
        Me.ToolTip12.SetToolTip(Me.RemoveDuplicateDrive, "从文件资源管理器的导航窗格中删除可移动驱动器的重复条目")
        Me.RemoveDuplicateDrive.UseVisualStyleBackColor = True
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.DownloadsFE)
        Me.GroupBox31.Controls.Add(Me.QuickAccessFE)
        Me.GroupBox31.Controls.Add(Me.ThisPCFE)
        Me.GroupBox31.Controls.Add(Me.Label5)
        Me.GroupBox31.Location = New System.Drawing.Point(496, 454)
        Me.GroupBox31.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox31.Size = New System.Drawing.Size(310, 139)
        Me.GroupBox31.TabIndex = 26
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "文件资源管理器启动"
        '
        'DownloadsFE
        '
        Me.DownloadsFE.AutoSize = True
        Me.DownloadsFE.Location = New System.Drawing.Point(181, 68)
        Me.DownloadsFE.Margin = New System.Windows.Forms.Padding(4)
        Me.DownloadsFE.Name = "DownloadsFE"
        Me.DownloadsFE.Size = New System.Drawing.Size(105, 24)
        Me.DownloadsFE.TabIndex = 1
        Me.DownloadsFE.TabStop = True
        Me.DownloadsFE.Text = "Downloads"
        Me.DownloadsFE.UseVisualStyleBackColor = True
        '
        'QuickAccessFE
        '
        Me.QuickAccessFE.AutoSize = True
        Me.QuickAccessFE.Location = New System.Drawing.Point(14, 100)
        Me.QuickAccessFE.Margin = New System.Windows.Forms.Padding(4)
        Me.QuickAccessFE.Name = "QuickAccessFE"
        Me.QuickAccessFE.Size = New System.Drawing.Size(115, 24)
        Me.QuickAccessFE.TabIndex = 1
        Me.QuickAccessFE.TabStop = True
        Me.QuickAccessFE.Text = "Quick Access"
        Me.QuickAccessFE.UseVisualStyleBackColor = True
        '
        'ThisPCFE
        '
        Me.ThisPCFE.AutoSize = True
        Me.ThisPCFE.Location = New System.Drawing.Point(14, 69)
        Me.ThisPCFE.Margin = New System.Windows.Forms.Padding(4)
        Me.ThisPCFE.Name = "ThisPCFE"
        Me.ThisPCFE.Size = New System.Drawing.Size(77, 24)
        Me.ThisPCFE.TabIndex = 1
        Me.ThisPCFE.TabStop = True
        Me.ThisPCFE.Text = "This PC"
        Me.ThisPCFE.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.Label5.Location = New System.Drawing.Point(10, 25)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(292, 38)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "选择打开文件资源管理器时显示的文件夹："
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.DDcopy)
        Me.GroupBox29.Controls.Add(Me.DDcreateshort)
        Me.GroupBox29.Controls.Add(Me.DDmove)
        Me.GroupBox29.Controls.Add(Me.DDdef)
        Me.GroupBox29.Location = New System.Drawing.Point(496, 341)
        Me.GroupBox29.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox29.Size = New System.Drawing.Size(310, 105)
        Me.GroupBox29.TabIndex = 25
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "在资源管理器中拖放"
        Me.ToolTip12.SetToolTip(Me.GroupBox29, "当我们将文件拖放到文件夹中时，默认情况下会复制该文件。请在此处更改此行为。")
        '
        'DDcopy
        '
        Me.DDcopy.AutoSize = True
        Me.DDcopy.Location = New System.Drawing.Point(222, 61)
        Me.DDcopy.Margin = New System.Windows.Forms.Padding(4)
        Me.DDcopy.Name = "DDcopy"
        Me.DDcopy.Size = New System.Drawing.Size(64, 24)
        Me.DDcopy.TabIndex = 0
        Me.DDcopy.TabStop = True
        Me.DDcopy.Text = "复制"
        Me.DDcopy.UseVisualStyleBackColor = True
        '
        'DDcreateshort
        '
        Me.DDcreateshort.AutoSize = True
        Me.DDcreateshort.Location = New System.Drawing.Point(14, 61)
        Me.DDcreateshort.Margin = New System.Windows.Forms.Padding(4)
        Me.DDcreateshort.Name = "DDcreateshort"
        Me.DDcreateshort.Size = New System.Drawing.Size(132, 24)
        Me.DDcreateshort.TabIndex = 0
        Me.DDcreateshort.TabStop = True
        Me.DDcreateshort.Text = "创建快捷方式"
        Me.DDcreateshort.UseVisualStyleBackColor = True
        '
        'DDmove
        '
        Me.DDmove.AutoSize = True
        Me.DDmove.Location = New System.Drawing.Point(222, 30)
        Me.DDmove.Margin = New System.Windows.Forms.Padding(4)
        Me.DDmove.Name = "DDmove"
        Me.DDmove.Size = New System.Drawing.Size(67, 24)
        Me.DDmove.TabIndex = 0
        Me.DDmove.TabStop = True
        Me.DDmove.Text = "移动"
        Me.DDmove.UseVisualStyleBackColor = True
        '
        'DDdef
        '
        Me.DDdef.AutoSize = True
        Me.DDdef.Location = New System.Drawing.Point(14, 29)
        Me.DDdef.Margin = New System.Windows.Forms.Padding(4)
        Me.DDdef.Name = "DDdef"
        Me.DDdef.Size = New System.Drawing.Size(79, 24)
        Me.DDdef.TabIndex = 0
        Me.DDdef.TabStop = True
        Me.DDdef.Text = "默认"
        Me.DDdef.UseVisualStyleBackColor = True
        '
        'CheckByDefaultDoForAllCurrent
        '
        Me.CheckByDefaultDoForAllCurrent.AutoSize = True
        Me.CheckByDefaultDoForAllCurrent.Location = New System.Drawing.Point(20, 241)
        Me.CheckByDefaultDoForAllCurrent.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckByDefaultDoForAllCurrent.Name = "CheckByDefaultDoForAllCurrent"
        Me.CheckByDefaultDoForAllCurrent.Size = New System.Drawing.Size(339, 24)
        Me.CheckByDefaultDoForAllCurrent.TabIndex = 24
        Me.CheckByDefaultDoForAllCurrent.Text = "默认勾选““对所有当前项目执行此操作””"
        Me.ToolTip12.SetToolTip(Me.CheckByDefaultDoForAllCurrent, "当您粘贴/移动多个文件时，有时会询问是针对所有文件还是单个文件执行。")
        Me.CheckByDefaultDoForAllCurrent.UseVisualStyleBackColor = True
        '
        'DisableTaskbarAndStartJumplists
        '
        Me.DisableTaskbarAndStartJumplists.AutoSize = True
        Me.DisableTaskbarAndStartJumplists.Location = New System.Drawing.Point(496, 241)
        Me.DisableTaskbarAndStartJumplists.Margin = New System.Windows.Forms.Padding(4)
        Me.DisableTaskbarAndStartJumplists.Name = "DisableTaskbarAndStartJumplists"
        Me.DisableTaskbarAndStartJumplists.Size = New System.Drawing.Size(264, 24)
        Me.DisableTaskbarAndStartJumplists.TabIndex = 23
        Me.DisableTaskbarAndStartJumplists.Text = "禁用任务栏和启动跳转列表"
        Me.ToolTip12.SetToolTip(Me.DisableTaskbarAndStartJumplists, "跳转列表是一项实用功能，允许访问最近/常用文件，但如果其他人使用，可能会泄露隐私。")
        Me.DisableTaskbarAndStartJumplists.UseVisualStyleBackColor = True
        '
        'EnableAutoComplete
        '
        Me.EnableAutoComplete.AutoSize = True
        Me.EnableAutoComplete.Location = New System.Drawing.Point(496, 209)
        Me.EnableAutoComplete.Margin = New System.Windows.Forms.Padding(4)
        Me.EnableAutoComplete.Name = "EnableAutoComplete"
        Me.EnableAutoComplete.Size = New System.Drawing.Size(309, 24)
        Me.EnableAutoComplete.TabIndex = 22
        Me.EnableAutoComplete.Text = "启用自动完成和自动建议"
        Me.ToolTip12.SetToolTip(Me.EnableAutoComplete, "文件资源管理器具有一项功能，可在您输入时提示文件名")
        Me.EnableAutoComplete.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.showsuffix)
        Me.GroupBox16.Controls.Add(Me.removesuffix)
        Me.GroupBox16.Location = New System.Drawing.Point(254, 516)
        Me.GroupBox16.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox16.Size = New System.Drawing.Size(226, 72)
        Me.GroupBox16.TabIndex = 21
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "““-Shortcut””后缀"
        '
        'showsuffix
        '
        Me.showsuffix.BackColor = System.Drawing.Color.DodgerBlue
        Me.showsuffix.FlatAppearance.BorderSize = 0
        Me.showsuffix.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DodgerBlue
        Me.showsuffix.FlatAppearance.MouseOverBackColor = System.Drawing.Color.RoyalBlue
        Me.showsuffix.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.showsuffix.ForeColor = System.Drawing.Color.White
        Me.showsuffix.Location = New System.Drawing.Point(119, 28)
        Me.showsuffix.Margin = New System.Windows.Forms.Padding(4)
        Me.showsuffix.Name = "showsuffix"
        Me.showsuffix.Size = New System.Drawing.Size(84, 32)
        Me.showsuffix.TabIndex = 0
        Me.showsuffix.Text = "显示"
        Me.showsuffix.UseVisualStyleBackColor = False
        '
        'removesuffix
        '
        Me.removesuffix.BackColor = System.Drawing.Color.DodgerBlue
        Me.removesuffix.FlatAppearance.BorderSize = 0
        Me.removesuffix.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DodgerBlue
        Me.removesuffix.FlatAppearance.MouseOverBackColor = System.Drawing.Color.RoyalBlue
        Me.removesuffix.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.removesuffix.ForeColor = System.Drawing.Color.White
        Me.removesuffix.Location = New System.Drawing.Point(21, 28)
        Me.removesuffix.Margin = New System.Windows.Forms.Padding(4)
        Me.removesuffix.Name = "removesuffix"
        Me.removesuffix.Size = New System.Drawing.Size(84, 32)
        Me.removesuffix.TabIndex = 0
        Me.removesuffix.Text = "移除"
        Me.removesuffix.UseVisualStyleBackColor = False
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.Button8)
        Me.GroupBox25.Controls.Add(Me.Button7)
        Me.GroupBox25.Location = New System.Drawing.Point(20, 516)
        Me.GroupBox25.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox25.Size = New System.Drawing.Size(226, 72)
        Me.GroupBox25.TabIndex = 20
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "全行选择项目功能"
        '
        'Button8
        '
        Me.Button8.AutoSize = True
        Me.Button8.BackColor = System.Drawing.Color.DodgerBlue
        Me.Button8.FlatAppearance.BorderSize = 0
        Me.Button8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DodgerBlue
        Me.Button8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.RoyalBlue
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.ForeColor = System.Drawing.Color.White
        Me.Button8.Location = New System.Drawing.Point(119, 28)
        Me.Button8.Margin = New System.Windows.Forms.Padding(4)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(86, 38)
        Me.Button8.TabIndex = 0
        Me.Button8.Text = "禁用"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.AutoSize = True
        Me.Button7.BackColor = System.Drawing.Color.DodgerBlue
        Me.Button7.FlatAppearance.BorderSize = 0
        Me.Button7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DodgerBlue
        Me.Button7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.RoyalBlue
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.ForeColor = System.Drawing.Color.White
        Me.Button7.Location = New System.Drawing.Point(21, 28)
        Me.Button7.Margin = New System.Windows.Forms.Padding(4)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(84, 38)
        Me.Button7.TabIndex = 0
        Me.Button7.Text = "启用"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'removeshortarrows
        '
        Me.removeshortarrows.BackColor = System.Drawing.Color.DodgerBlue
        Me.removeshortarrows.FlatAppearance.BorderColor = System.Drawing.Color.DodgerBlue
        Me.removeshortarrows.FlatAppearance.BorderSize = 0
        Me.removeshortarrows.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DodgerBlue
        Me.removeshortarrows.FlatAppearance.MouseOverBackColor = System.Drawing.Color.RoyalBlue
        Me.removeshortarrows.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.removeshortarrows.ForeColor = System.Drawing.Color.White
        Me.removeshortarrows.Location = New System.Drawing.Point(20, 422)
        Me.removeshortarrows.Margin = New System.Windows.Forms.Padding(4)
        Me.removeshortarrows.Name = "removeshortarrows"
        Me.removeshortarrows.Size = New System.Drawing.Size(356, 40)
        Me.removeshortarrows.TabIndex = 19
        Me.removeshortarrows.Text = "Remove Shortcut Arrows From Shortcut Icons"
        Me.removeshortarrows.UseVisualStyleBackColor = False
        '
        'delpagefile
        '
        Me.delpagefile.AutoSize = True
        Me.delpagefile.Location = New System.Drawing.Point(496, 274)
        Me.delpagefile.Margin = New System.Windows.Forms.Padding(4)
        Me.delpagefile.Name = "delpagefile"
        Me.delpagefile.Size = New System.Drawing.Size(221, 24)
        Me.delpagefile.TabIndex = 0
        Me.delpagefile.Text = "关机时删除页面文件"
        Me.ToolTip12.SetToolTip(Me.delpagefile, "这将通过删除包含不安全数据的页面文件来帮助您保护这些数据。")
        Me.delpagefile.UseVisualStyleBackColor = True
        '
        'disableaeropeek
        '
        Me.disableaeropeek.AutoSize = True
        Me.disableaeropeek.Location = New System.Drawing.Point(20, 80)
        Me.disableaeropeek.Margin = New System.Windows.Forms.Padding(2)
        Me.disableaeropeek.Name = "disableaeropeek"
        Me.disableaeropeek.Size = New System.Drawing.Size(204, 24)
        Me.disableaeropeek.TabIndex = 18
        Me.disableaeropeek.Text = "禁用 Aero Peek 功能"
        Me.ToolTip12.SetToolTip(Me.disableaeropeek, "当光标放在““显示桌面””按钮上（未单击！）时，此选项将禁用桌面预览。")
        Me.disableaeropeek.UseVisualStyleBackColor = True
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"Before Labels", "After Labels", "不显示"})
        Me.ComboBox3.Location = New System.Drawing.Point(189, 476)
        Me.ComboBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(223, 28)
        Me.ComboBox3.TabIndex = 15
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(21, 482)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(140, 20)
        Me.Label20.TabIndex = 14
        Me.Label20.Text = "调整驱动器盘符："
        '
        'enablecheckbox
        '
        Me.enablecheckbox.AutoSize = True
        Me.enablecheckbox.Location = New System.Drawing.Point(496, 176)
        Me.enablecheckbox.Margin = New System.Windows.Forms.Padding(2)
        Me.enablecheckbox.Name = "enablecheckbox"
        Me.enablecheckbox.Size = New System.Drawing.Size(266, 24)
        Me.enablecheckbox.TabIndex = 6
        Me.enablecheckbox.Text = "启用复选框以选择项目"
        Me.ToolTip12.SetToolTip(Me.enablecheckbox, "此选项启用文件资源管理器中所有文件和文件夹的复选框，以便轻松选择它们。")
        Me.enablecheckbox.UseVisualStyleBackColor = True
        '
        'restorelastopened
        '
        Me.restorelastopened.AutoSize = True
        Me.restorelastopened.Location = New System.Drawing.Point(20, 209)
        Me.restorelastopened.Margin = New System.Windows.Forms.Padding(2)
        Me.restorelastopened.Name = "restorelastopened"
        Me.restorelastopened.Size = New System.Drawing.Size(291, 24)
        Me.restorelastopened.TabIndex = 6
        Me.restorelastopened.Text = "启动时恢复上次打开的文件夹"
        Me.ToolTip12.SetToolTip(Me.restorelastopened, "此选项控制 Windows 是否尝试重新打开系统关闭时已打开的任何文件夹。")
        Me.restorelastopened.UseVisualStyleBackColor = True
        '
        'lastactivewindow
        '
        Me.lastactivewindow.AutoSize = True
        Me.lastactivewindow.Location = New System.Drawing.Point(20, 176)
        Me.lastactivewindow.Margin = New System.Windows.Forms.Padding(2)
        Me.lastactivewindow.Name = "lastactivewindow"
        Me.lastactivewindow.Size = New System.Drawing.Size(369, 24)
        Me.lastactivewindow.TabIndex = 6
        Me.lastactivewindow.Text = "使任务栏按钮切换到最后一个活动窗口"
        Me.ToolTip12.SetToolTip(Me.lastactivewindow, "应用此功能后，当您点击任务栏中打开的应用程序时，最后一个打开的应用程序将会显示出来。")
        Me.lastactivewindow.UseVisualStyleBackColor = True
        '
        'showstatusbar
        '
        Me.showstatusbar.AutoSize = True
        Me.showstatusbar.Location = New System.Drawing.Point(496, 111)
        Me.showstatusbar.Margin = New System.Windows.Forms.Padding(2)
        Me.showstatusbar.Name = "showstatusbar"
        Me.showstatusbar.Size = New System.Drawing.Size(239, 24)
        Me.showstatusbar.TabIndex = 6
        Me.showstatusbar.Text = "在文件资源管理器中显示状态栏"
        Me.ToolTip12.SetToolTip(Me.showstatusbar, "状态栏显示当前选定文件的信息")
        Me.showstatusbar.UseVisualStyleBackColor = True
        '
        'disableaerosnap
        '
        Me.disableaerosnap.AutoSize = True
        Me.disableaerosnap.Location = New System.Drawing.Point(496, 79)
        Me.disableaerosnap.Margin = New System.Windows.Forms.Padding(2)
        Me.disableaerosnap.Name = "disableaerosnap"
        Me.disableaerosnap.Size = New System.Drawing.Size(203, 24)
        Me.disableaerosnap.TabIndex = 6
        Me.disableaerosnap.Text = "禁用 AeroSnap 功能"
        Me.ToolTip12.SetToolTip(Me.disableaerosnap, "Aero Snap 是 Windows 7 及更高版本中的一项功能，允许您通过拖动到左上角或右上角来填充屏幕。")
        Me.disableaerosnap.UseVisualStyleBackColor = True
        '
        'disableaeroshake
        '
        Me.disableaeroshake.AutoSize = True
        Me.disableaeroshake.Location = New System.Drawing.Point(496, 14)
        Me.disableaeroshake.Margin = New System.Windows.Forms.Padding(2)
        Me.disableaeroshake.Name = "disableaeroshake"
        Me.disableaeroshake.Size = New System.Drawing.Size(207, 24)
        Me.disableaeroshake.TabIndex = 6
        Me.disableaeroshake.Text = "禁用 Aeroshake 功能"
        Me.ToolTip12.SetToolTip(Me.disableaeroshake, "AeroShake 功能可以最小化桌面上所有打开的窗口（除了““抖动””的窗口）。")
        Me.disableaeroshake.UseVisualStyleBackColor = True
        '
        'launchfoldersina
        '
        Me.launchfoldersina.AutoSize = True
        Me.launchfoldersina.Location = New System.Drawing.Point(496, 144)
        Me.launchfoldersina.Margin = New System.Windows.Forms.Padding(2)
        Me.launchfoldersina.Name = "launchfoldersina"
        Me.launchfoldersina.Size = New System.Drawing.Size(275, 24)
        Me.launchfoldersina.TabIndex = 6
        Me.launchfoldersina.Text = "在单独的进程中启动文件夹"
        Me.ToolTip12.SetToolTip(Me.launchfoldersina, "通过创建单独的 Windows 资源管理器实例，可以防止系统冻结。但是，这会占用更多内存。")
        Me.launchfoldersina.UseVisualStyleBackColor = True
        '
        'hidepreviewpane
        '
        Me.hidepreviewpane.AutoSize = True
        Me.hidepreviewpane.Location = New System.Drawing.Point(496, 46)
        Me.hidepreviewpane.Margin = New System.Windows.Forms.Padding(2)
        Me.hidepreviewpane.Name = "hidepreviewpane"
        Me.hidepreviewpane.Size = New System.Drawing.Size(153, 24)
        Me.hidepreviewpane.TabIndex = 6
        Me.hidepreviewpane.Text = "隐藏预览窗格"
        Me.ToolTip12.SetToolTip(Me.hidepreviewpane, "隐藏文件资源管理器的预览窗格。")
        Me.hidepreviewpane.UseVisualStyleBackColor = True
        '
        'disableinfotipfor
        '
        Me.disableinfotipfor.AutoSize = True
        Me.disableinfotipfor.Location = New System.Drawing.Point(20, 144)
        Me.disableinfotipfor.Margin = New System.Windows.Forms.Padding(2)
        Me.disableinfotipfor.Name = "disableinfotipfor"
        Me.disableinfotipfor.Size = New System.Drawing.Size(226, 24)
        Me.disableinfotipfor.TabIndex = 6
        Me.disableinfotipfor.Text = "禁用快捷方式的信息提示"
        Me.ToolTip12.SetToolTip(Me.disableinfotipfor, "这将禁用快捷方式的位置提示（鼠标悬停时）。")
        Me.disableinfotipfor.UseVisualStyleBackColor = True
        '
        'dontshowlowdisk
        '
        Me.dontshowlowdisk.AutoSize = True
        Me.dontshowlowdisk.Location = New System.Drawing.Point(20, 111)
        Me.dontshowlowdisk.Margin = New System.Windows.Forms.Padding(2)
        Me.dontshowlowdisk.Name = "dontshowlowdisk"
        Me.dontshowlowdisk.Size = New System.Drawing.Size(279, 24)
        Me.dontshowlowdisk.TabIndex = 6
        Me.dontshowlowdisk.Text = "不显示磁盘空间不足警告"
        Me.ToolTip12.SetToolTip(Me.dontshowlowdisk, "当驱动器中的可用空间不足时，Windows 会显示通知。此选项将直接禁用此通知。")
        Me.dontshowlowdisk.UseVisualStyleBackColor = True
        '
        'enableautocolorization
        '
        Me.enableautocolorization.AutoSize = True
        Me.enableautocolorization.Location = New System.Drawing.Point(20, 46)
        Me.enableautocolorization.Margin = New System.Windows.Forms.Padding(2)
        Me.enableautocolorization.Name = "enableautocolorization"
        Me.enableautocolorization.Size = New System.Drawing.Size(265, 24)
        Me.enableautocolorization.TabIndex = 0
        Me.enableautocolorization.Text = "自动选择强调色"
        Me.ToolTip12.SetToolTip(Me.enableautocolorization, "此调整允许 Windows 根据壁纸自动选择任务栏、开始菜单等的颜色。")
        Me.enableautocolorization.UseVisualStyleBackColor = True
        '
        'showwindowsversion
        '
        Me.showwindowsversion.AutoSize = True
        Me.showwindowsversion.Location = New System.Drawing.Point(20, 14)
        Me.showwindowsversion.Margin = New System.Windows.Forms.Padding(2)
        Me.showwindowsversion.Name = "showwindowsversion"
        Me.showwindowsversion.Size = New System.Drawing.Size(266, 24)
        Me.showwindowsversion.TabIndex = 0
        Me.showwindowsversion.Text = "在桌面上显示 Windows 版本"
        Me.ToolTip12.SetToolTip(Me.showwindowsversion, "使用此选项后，Windows 版本（包括版本号）将显示在桌面右下角。")
        Me.showwindowsversion.UseVisualStyleBackColor = True
        '
        'UniversalUI
        '
        Me.UniversalUI.BackColor = System.Drawing.Color.White
        Me.UniversalUI.Controls.Add(Me.GroupBox18)
        Me.UniversalUI.Controls.Add(Me.GroupBox15)
        Me.UniversalUI.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.UniversalUI.Location = New System.Drawing.Point(4, 29)
        Me.UniversalUI.Margin = New System.Windows.Forms.Padding(2)
        Me.UniversalUI.Name = "UniversalUI"
        Me.UniversalUI.Size = New System.Drawing.Size(838, 609)
        Me.UniversalUI.TabIndex = 16
        Me.UniversalUI.Text = "Universal UI"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.ResetLiveTileCache)
        Me.GroupBox18.Controls.Add(Me.DisableLiveTiles)
        Me.GroupBox18.Controls.Add(Me.setNotifDisplay)
        Me.GroupBox18.Controls.Add(Me.Label45)
        Me.GroupBox18.Controls.Add(Me.enablefirstsignin)
        Me.GroupBox18.Controls.Add(Me.turnonsmartscreenfilterstore)
        Me.GroupBox18.Controls.Add(Me.enabletilelock)
        Me.GroupBox18.Controls.Add(Me.disablelookfor)
        Me.GroupBox18.Controls.Add(Me.disabletoastnotify)
        Me.GroupBox18.Controls.Add(Me.disableyouhavenew)
        Me.GroupBox18.Controls.Add(Me.notificationsdisplay)
        Me.GroupBox18.Location = New System.Drawing.Point(14, 244)
        Me.GroupBox18.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox18.Size = New System.Drawing.Size(810, 331)
        Me.GroupBox18.TabIndex = 7
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Miscellaneous"
        '
        'ResetLiveTileCache
        '
        Me.ResetLiveTileCache.AutoSize = True
        Me.ResetLiveTileCache.BackColor = System.Drawing.Color.DodgerBlue
        Me.ResetLiveTileCache.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DodgerBlue
        Me.ResetLiveTileCache.FlatAppearance.MouseOverBackColor = System.Drawing.Color.RoyalBlue
        Me.ResetLiveTileCache.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ResetLiveTileCache.ForeColor = System.Drawing.Color.White
        Me.ResetLiveTileCache.Location = New System.Drawing.Point(588, 252)
        Me.ResetLiveTileCache.Margin = New System.Windows.Forms.Padding(4)
        Me.ResetLiveTileCache.Name = "ResetLiveTileCache"
        Me.ResetLiveTileCache.Size = New System.Drawing.Size(199, 40)
        Me.ResetLiveTileCache.TabIndex = 6
        Me.ResetLiveTileCache.Text = "重置动态磁贴缓存"
        Me.ToolTip12.SetToolTip(Me.ResetLiveTileCache, "这将重置““开始””菜单动态磁贴的所有缓存，例如新闻数据、照片缓存等。")
        Me.ResetLiveTileCache.UseVisualStyleBackColor = False
        '
        'DisableLiveTiles
        '
        Me.DisableLiveTiles.AutoSize = True
        Me.DisableLiveTiles.Location = New System.Drawing.Point(588, 224)
        Me.DisableLiveTiles.Margin = New System.Windows.Forms.Padding(4)
        Me.DisableLiveTiles.Name = "DisableLiveTiles"
        Me.DisableLiveTiles.Size = New System.Drawing.Size(167, 24)
        Me.DisableLiveTiles.TabIndex = 10
        Me.DisableLiveTiles.Text = "禁用所有动态磁贴"
        Me.ToolTip12.SetToolTip(Me.DisableLiveTiles, "如果您不喜欢““开始””菜单中那些花哨的动态磁贴，可以禁用它们。")
        Me.DisableLiveTiles.UseVisualStyleBackColor = True
        '
        'setNotifDisplay
        '
        Me.setNotifDisplay.Location = New System.Drawing.Point(728, 175)
        Me.setNotifDisplay.Margin = New System.Windows.Forms.Padding(4)
        Me.setNotifDisplay.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.setNotifDisplay.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.setNotifDisplay.Name = "setNotifDisplay"
        Me.setNotifDisplay.Size = New System.Drawing.Size(70, 27)
        Me.setNotifDisplay.TabIndex = 9
        Me.setNotifDisplay.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(15, 182)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(263, 20)
        Me.Label45.TabIndex = 7
        Me.Label45.Text = "设置通知显示时间（秒）："
        '
        'enablefirstsignin
        '
        Me.enablefirstsignin.AutoSize = True
        Me.enablefirstsignin.Location = New System.Drawing.Point(14, 32)
        Me.enablefirstsignin.Margin = New System.Windows.Forms.Padding(2)
        Me.enablefirstsignin.Name = "enablefirstsignin"
        Me.enablefirstsignin.Size = New System.Drawing.Size(468, 24)
        Me.enablefirstsignin.TabIndex = 4
        Me.enablefirstsignin.Text = "创建新用户帐户时启用首次登录动画"
        Me.ToolTip12.SetToolTip(Me.enablefirstsignin, "使用此选项可启用或禁用每个新用户帐户的首次登录动画，例如““您好！请稍等！””等。")
        Me.enablefirstsignin.UseVisualStyleBackColor = True
        '
        'turnonsmartscreenfilterstore
        '
        Me.turnonsmartscreenfilterstore.AutoSize = True
        Me.turnonsmartscreenfilterstore.Location = New System.Drawing.Point(14, 65)
        Me.turnonsmartscreenfilterstore.Margin = New System.Windows.Forms.Padding(2)
        Me.turnonsmartscreenfilterstore.Name = "turnonsmartscreenfilterstore"
        Me.turnonsmartscreenfilterstore.Size = New System.Drawing.Size(374, 24)
        Me.turnonsmartscreenfilterstore.TabIndex = 2
        Me.turnonsmartscreenfilterstore.Text = "为 Windows 应用商店应用启用 SmartScreen 筛选器"
        Me.ToolTip12.SetToolTip(Me.turnonsmartscreenfilterstore, "Windows 应用商店应用的 SmartScreen 筛选器将用于扫描应用中是否存在任何病毒或恶意软件。")
        Me.turnonsmartscreenfilterstore.UseVisualStyleBackColor = True
        '
        'enabletilelock
        '
        Me.enabletilelock.AutoSize = True
        Me.enabletilelock.Location = New System.Drawing.Point(14, 259)
        Me.enabletilelock.Margin = New System.Windows.Forms.Padding(2)
        Me.enabletilelock.Name = "enabletilelock"
        Me.enabletilelock.Size = New System.Drawing.Size(358, 24)
        Me.enabletilelock.TabIndex = 2
        Me.enabletilelock.Text = "锁定开始菜单磁贴，使其无法重新排列"
        Me.ToolTip12.SetToolTip(Me.enabletilelock, "它将锁定开始菜单磁贴，使其无法重新排列。")
        Me.enabletilelock.UseVisualStyleBackColor = True
        '
        'disablelookfor
        '
        Me.disablelookfor.AutoSize = True
        Me.disablelookfor.Location = New System.Drawing.Point(14, 98)
        Me.disablelookfor.Margin = New System.Windows.Forms.Padding(2)
        Me.disablelookfor.Name = "disablelookfor"
        Me.disablelookfor.Size = New System.Drawing.Size(522, 24)
        Me.disablelookfor.TabIndex = 2
        Me.disablelookfor.Text = "打开未知文件类型时禁用““在商店中查找应用””"
        Me.ToolTip12.SetToolTip(Me.disablelookfor, "当您打开未知类型的文件时，Windows 会建议选择““在商店中查找应用””。")
        Me.disablelookfor.UseVisualStyleBackColor = True
        '
        'disabletoastnotify
        '
        Me.disabletoastnotify.AutoSize = True
        Me.disabletoastnotify.Location = New System.Drawing.Point(14, 228)
        Me.disabletoastnotify.Margin = New System.Windows.Forms.Padding(2)
        Me.disabletoastnotify.Name = "disabletoastnotify"
        Me.disabletoastnotify.Size = New System.Drawing.Size(209, 24)
        Me.disabletoastnotify.TabIndex = 2
        Me.disabletoastnotify.Text = "禁用 Toast 通知"
        Me.ToolTip12.SetToolTip(Me.disabletoastnotify, "任何应用程序都不会显示 Toast 通知。")
        Me.disabletoastnotify.UseVisualStyleBackColor = True
        '
        'disableyouhavenew
        '
        Me.disableyouhavenew.AutoSize = True
        Me.disableyouhavenew.Location = New System.Drawing.Point(14, 130)
        Me.disableyouhavenew.Margin = New System.Windows.Forms.Padding(2)
        Me.disableyouhavenew.Name = "disableyouhavenew"
        Me.disableyouhavenew.Size = New System.Drawing.Size(504, 24)
        Me.disableyouhavenew.TabIndex = 2
        Me.disableyouhavenew.Text = "335 / 5,000禁用““您有新应用可以打开此类文件””通知"
        Me.ToolTip12.SetToolTip(Me.disableyouhavenew, "当您打开文件时，Windows 会建议可以打开同一文件的替代程序。")
        Me.disableyouhavenew.UseVisualStyleBackColor = True
        '
        'notificationsdisplay
        '
        Me.notificationsdisplay.AutoSize = False
        Me.notificationsdisplay.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.notificationsdisplay.Location = New System.Drawing.Point(282, 179)
        Me.notificationsdisplay.Margin = New System.Windows.Forms.Padding(4)
        Me.notificationsdisplay.Maximum = 300
        Me.notificationsdisplay.Minimum = 5
        Me.notificationsdisplay.Name = "notificationsdisplay"
        Me.notificationsdisplay.Size = New System.Drawing.Size(440, 38)
        Me.notificationsdisplay.TabIndex = 8
        Me.notificationsdisplay.TickStyle = System.Windows.Forms.TickStyle.None
        Me.notificationsdisplay.Value = 5
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.DisableLoginScreenBlur)
        Me.GroupBox15.Controls.Add(Me.disablechanginglockscreenim)
        Me.GroupBox15.Controls.Add(Me.slideshowdura)
        Me.GroupBox15.Controls.Add(Me.enableaccesstocamera)
        Me.GroupBox15.Controls.Add(Me.disablelockscr)
        Me.GroupBox15.Controls.Add(Me.Label31)
        Me.GroupBox15.Controls.Add(Me.enableuserswitching)
        Me.GroupBox15.Controls.Add(Me.Label32)
        Me.GroupBox15.Controls.Add(Me.Label30)
        Me.GroupBox15.Controls.Add(Me.usethosepicswhich)
        Me.GroupBox15.Controls.Add(Me.sevenonbattery)
        Me.GroupBox15.Controls.Add(Me.enableslideshow)
        Me.GroupBox15.Location = New System.Drawing.Point(14, 8)
        Me.GroupBox15.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox15.Size = New System.Drawing.Size(810, 230)
        Me.GroupBox15.TabIndex = 5
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Lock Screen"
        '
        'DisableLoginScreenBlur
        '
        Me.DisableLoginScreenBlur.AutoSize = True
        Me.DisableLoginScreenBlur.Location = New System.Drawing.Point(14, 180)
        Me.DisableLoginScreenBlur.Margin = New System.Windows.Forms.Padding(4)
        Me.DisableLoginScreenBlur.Name = "DisableLoginScreenBlur"
        Me.DisableLoginScreenBlur.Size = New System.Drawing.Size(346, 24)
        Me.DisableLoginScreenBlur.TabIndex = 4
        Me.DisableLoginScreenBlur.Text = "禁用登录屏幕模糊效果（Fluent Design）"
        Me.ToolTip12.SetToolTip(Me.DisableLoginScreenBlur, "Windows 10 v1903 在登录屏幕中引入了模糊效果，这是新设计语言 Fluent Design 的一部分。")
        Me.DisableLoginScreenBlur.UseVisualStyleBackColor = True
        '
        'disablechanginglockscreenim
        '
        Me.disablechanginglockscreenim.AutoSize = True
        Me.disablechanginglockscreenim.Location = New System.Drawing.Point(14, 62)
        Me.disablechanginglockscreenim.Margin = New System.Windows.Forms.Padding(2)
        Me.disablechanginglockscreenim.Name = "disablechanginglockscreenim"
        Me.disablechanginglockscreenim.Size = New System.Drawing.Size(276, 24)
        Me.disablechanginglockscreenim.TabIndex = 0
        Me.disablechanginglockscreenim.Text = "禁用更改锁屏图像"
        Me.ToolTip12.SetToolTip(Me.disablechanginglockscreenim, "此选项将限制其他人通过电脑设置更改锁屏图像。")
        Me.disablechanginglockscreenim.UseVisualStyleBackColor = True
        '
        'slideshowdura
        '
        Me.slideshowdura.Location = New System.Drawing.Point(602, 130)
        Me.slideshowdura.Margin = New System.Windows.Forms.Padding(2)
        Me.slideshowdura.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.slideshowdura.Name = "slideshowdura"
        Me.slideshowdura.Size = New System.Drawing.Size(49, 27)
        Me.slideshowdura.TabIndex = 2
        Me.slideshowdura.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'enableaccesstocamera
        '
        Me.enableaccesstocamera.AutoSize = True
        Me.enableaccesstocamera.Location = New System.Drawing.Point(14, 148)
        Me.enableaccesstocamera.Margin = New System.Windows.Forms.Padding(4)
        Me.enableaccesstocamera.Name = "enableaccesstocamera"
        Me.enableaccesstocamera.Size = New System.Drawing.Size(304, 24)
        Me.enableaccesstocamera.TabIndex = 0
        Me.enableaccesstocamera.Text = "启用锁屏相机访问权限"
        Me.ToolTip12.SetToolTip(Me.enableaccesstocamera, "使用此插件，您可以下拉锁屏来访问设备的相机。")
        Me.enableaccesstocamera.UseVisualStyleBackColor = True
        '
        'disablelockscr
        '
        Me.disablelockscr.AutoSize = True
        Me.disablelockscr.Location = New System.Drawing.Point(14, 29)
        Me.disablelockscr.Margin = New System.Windows.Forms.Padding(2)
        Me.disablelockscr.Name = "disablelockscr"
        Me.disablelockscr.Size = New System.Drawing.Size(163, 24)
        Me.disablelockscr.TabIndex = 0
        Me.disablelockscr.Text = "禁用锁定屏幕"
        Me.ToolTip12.SetToolTip(Me.disablelockscr, "一键禁用锁定屏幕。对于 1607 版本，重启后无法禁用锁定屏幕。")
        Me.disablelockscr.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Segoe UI Semilight", 9.25!)
        Me.Label31.Location = New System.Drawing.Point(658, 140)
        Me.Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(65, 21)
        Me.Label31.TabIndex = 1
        Me.Label31.Text = "minutes"
        '
        'enableuserswitching
        '
        Me.enableuserswitching.Location = New System.Drawing.Point(14, 92)
        Me.enableuserswitching.Margin = New System.Windows.Forms.Padding(2)
        Me.enableuserswitching.Name = "enableuserswitching"
        Me.enableuserswitching.Size = New System.Drawing.Size(392, 49)
        Me.enableuserswitching.TabIndex = 3
        Me.enableuserswitching.Text = "启用用户切换功能，登录时显示用户列表"
        Me.ToolTip12.SetToolTip(Me.enableuserswitching, "这将使用户列表在登录时显示以供选择。")
        Me.enableuserswitching.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Segoe UI Semilight", 9.25!)
        Me.Label32.Location = New System.Drawing.Point(434, 170)
        Me.Label32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(332, 21)
        Me.Label32.TabIndex = 1
        Me.Label32.Text = "（如果您想始终启用幻灯片放映，请设置为 0）"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(434, 134)
        Me.Label30.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(141, 20)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "幻灯片放映时长："
        '
        'usethosepicswhich
        '
        Me.usethosepicswhich.AutoSize = True
        Me.usethosepicswhich.Location = New System.Drawing.Point(439, 92)
        Me.usethosepicswhich.Margin = New System.Windows.Forms.Padding(2)
        Me.usethosepicswhich.Name = "usethosepicswhich"
        Me.usethosepicswhich.Size = New System.Drawing.Size(327, 24)
        Me.usethosepicswhich.TabIndex = 0
        Me.usethosepicswhich.Text = "使用最适合屏幕的图片"
        Me.ToolTip12.SetToolTip(Me.usethosepicswhich, "此选项将选择最适合幻灯片显示的图片。")
    End Sub

End Class
