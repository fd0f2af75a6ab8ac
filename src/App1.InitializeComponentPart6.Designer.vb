Partial Class App1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.Label54.Size = New System.Drawing.Size(58, 32)
        Me.Label54.TabIndex = 5
        Me.Label54.Text = "Item"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Segoe UI Light", 14.25!)
        Me.Label53.Location = New System.Drawing.Point(228, 10)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(91, 32)
        Me.Label53.TabIndex = 5
        Me.Label53.Text = "Position"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Segoe UI Light", 14.25!)
        Me.Label52.Location = New System.Drawing.Point(19, 10)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(58, 32)
        Me.Label52.TabIndex = 5
        Me.Label52.Text = "Item"
        '
        'snipping
        '
        Me.snipping.AutoSize = True
        Me.snipping.Location = New System.Drawing.Point(475, 303)
        Me.snipping.Margin = New System.Windows.Forms.Padding(4)
        Me.snipping.Name = "snipping"
        Me.snipping.Size = New System.Drawing.Size(123, 24)
        Me.snipping.TabIndex = 0
        Me.snipping.Text = "Snipping Tool"
        Me.snipping.UseVisualStyleBackColor = True
        '
        'resmon
        '
        Me.resmon.AutoSize = True
        Me.resmon.Location = New System.Drawing.Point(475, 163)
        Me.resmon.Margin = New System.Windows.Forms.Padding(4)
        Me.resmon.Name = "resmon"
        Me.resmon.Size = New System.Drawing.Size(148, 24)
        Me.resmon.TabIndex = 0
        Me.resmon.Text = "Resource Monitor"
        Me.resmon.UseVisualStyleBackColor = True
        '
        'remotedesktop
        '
        Me.remotedesktop.AutoSize = True
        Me.remotedesktop.Location = New System.Drawing.Point(475, 128)
        Me.remotedesktop.Margin = New System.Windows.Forms.Padding(4)
        Me.remotedesktop.Name = "remotedesktop"
        Me.remotedesktop.Size = New System.Drawing.Size(142, 24)
        Me.remotedesktop.TabIndex = 0
        Me.remotedesktop.Text = "Remote Desktop"
        Me.remotedesktop.UseVisualStyleBackColor = True
        '
        'regedit
        '
        Me.regedit.AutoSize = True
        Me.regedit.Location = New System.Drawing.Point(475, 93)
        Me.regedit.Margin = New System.Windows.Forms.Padding(4)
        Me.regedit.Name = "regedit"
        Me.regedit.Size = New System.Drawing.Size(128, 24)
        Me.regedit.TabIndex = 0
        Me.regedit.Text = "Registry Editor"
        Me.regedit.UseVisualStyleBackColor = True
        '
        'windowsUpdate
        '
        Me.windowsUpdate.AutoSize = True
        Me.windowsUpdate.Location = New System.Drawing.Point(475, 478)
        Me.windowsUpdate.Margin = New System.Windows.Forms.Padding(4)
        Me.windowsUpdate.Name = "windowsUpdate"
        Me.windowsUpdate.Size = New System.Drawing.Size(145, 24)
        Me.windowsUpdate.TabIndex = 0
        Me.windowsUpdate.Text = "Windows Update"
        Me.windowsUpdate.UseVisualStyleBackColor = True
        '
        'powershell
        '
        Me.powershell.AutoSize = True
        Me.powershell.Location = New System.Drawing.Point(475, 58)
        Me.powershell.Margin = New System.Windows.Forms.Padding(4)
        Me.powershell.Name = "powershell"
        Me.powershell.Size = New System.Drawing.Size(101, 24)
        Me.powershell.TabIndex = 0
        Me.powershell.Text = "Powershell"
        Me.powershell.UseVisualStyleBackColor = True
        '
        'wmp
        '
        Me.wmp.AutoSize = True
        Me.wmp.Location = New System.Drawing.Point(475, 443)
        Me.wmp.Margin = New System.Windows.Forms.Padding(4)
        Me.wmp.Name = "wmp"
        Me.wmp.Size = New System.Drawing.Size(182, 24)
        Me.wmp.TabIndex = 0
        Me.wmp.Text = "Windows Media Player"
        Me.wmp.UseVisualStyleBackColor = True
        '
        'paint1
        '
        Me.paint1.AutoSize = True
        Me.paint1.Location = New System.Drawing.Point(19, 515)
        Me.paint1.Margin = New System.Windows.Forms.Padding(4)
        Me.paint1.Name = "paint1"
        Me.paint1.Size = New System.Drawing.Size(63, 24)
        Me.paint1.TabIndex = 0
        Me.paint1.Text = "Paint"
        Me.paint1.UseVisualStyleBackColor = True
        '
        'onscreen
        '
        Me.onscreen.AutoSize = True
        Me.onscreen.Location = New System.Drawing.Point(19, 480)
        Me.onscreen.Margin = New System.Windows.Forms.Padding(4)
        Me.onscreen.Name = "onscreen"
        Me.onscreen.Size = New System.Drawing.Size(168, 24)
        Me.onscreen.TabIndex = 0
        Me.onscreen.Text = "On-Screen Keyboard"
        Me.onscreen.UseVisualStyleBackColor = True
        '
        'notepad
        '
        Me.notepad.AutoSize = True
        Me.notepad.Location = New System.Drawing.Point(19, 445)
        Me.notepad.Margin = New System.Windows.Forms.Padding(4)
        Me.notepad.Name = "notepad"
        Me.notepad.Size = New System.Drawing.Size(90, 24)
        Me.notepad.TabIndex = 0
        Me.notepad.Text = "Notepad"
        Me.notepad.UseVisualStyleBackColor = True
        '
        'narrator
        '
        Me.narrator.AutoSize = True
        Me.narrator.Location = New System.Drawing.Point(19, 410)
        Me.narrator.Margin = New System.Windows.Forms.Padding(4)
        Me.narrator.Name = "narrator"
        Me.narrator.Size = New System.Drawing.Size(87, 24)
        Me.narrator.TabIndex = 0
        Me.narrator.Text = "Narrator"
        Me.narrator.UseVisualStyleBackColor = True
        '
        'systemrestore
        '
        Me.systemrestore.AutoSize = True
        Me.systemrestore.Location = New System.Drawing.Point(475, 373)
        Me.systemrestore.Margin = New System.Windows.Forms.Padding(4)
        Me.systemrestore.Name = "systemrestore"
        Me.systemrestore.Size = New System.Drawing.Size(132, 24)
        Me.systemrestore.TabIndex = 0
        Me.systemrestore.Text = "System Restore"
        Me.systemrestore.UseVisualStyleBackColor = True
        '
        'taskmgr
        '
        Me.taskmgr.AutoSize = True
        Me.taskmgr.Location = New System.Drawing.Point(475, 408)
        Me.taskmgr.Margin = New System.Windows.Forms.Padding(4)
        Me.taskmgr.Name = "taskmgr"
        Me.taskmgr.Size = New System.Drawing.Size(121, 24)
        Me.taskmgr.TabIndex = 0
        Me.taskmgr.Text = "Task Manager"
        Me.taskmgr.UseVisualStyleBackColor = True
        '
        'magnifier
        '
        Me.magnifier.AutoSize = True
        Me.magnifier.Location = New System.Drawing.Point(19, 375)
        Me.magnifier.Margin = New System.Windows.Forms.Padding(4)
        Me.magnifier.Name = "magnifier"
        Me.magnifier.Size = New System.Drawing.Size(95, 24)
        Me.magnifier.TabIndex = 0
        Me.magnifier.Text = "Magnifier"
        Me.magnifier.UseVisualStyleBackColor = True
        '
        'controlPanel
        '
        Me.controlPanel.AutoSize = True
        Me.controlPanel.Location = New System.Drawing.Point(19, 270)
        Me.controlPanel.Margin = New System.Windows.Forms.Padding(4)
        Me.controlPanel.Name = "controlPanel"
        Me.controlPanel.Size = New System.Drawing.Size(119, 24)
        Me.controlPanel.TabIndex = 0
        Me.controlPanel.Text = "Control Panel"
        Me.controlPanel.UseVisualStyleBackColor = True
        '
        'iecontext
        '
        Me.iecontext.AutoSize = True
        Me.iecontext.Location = New System.Drawing.Point(19, 340)
        Me.iecontext.Margin = New System.Windows.Forms.Padding(4)
        Me.iecontext.Name = "iecontext"
        Me.iecontext.Size = New System.Drawing.Size(141, 24)
        Me.iecontext.TabIndex = 0
        Me.iecontext.Text = "Internet Explorer"
        Me.iecontext.UseVisualStyleBackColor = True
        '
        'characterMap
        '
        Me.characterMap.AutoSize = True
        Me.characterMap.Location = New System.Drawing.Point(19, 235)
        Me.characterMap.Margin = New System.Windows.Forms.Padding(4)
        Me.characterMap.Name = "characterMap"
        Me.characterMap.Size = New System.Drawing.Size(128, 24)
        Me.characterMap.TabIndex = 0
        Me.characterMap.Text = "Character Map"
        Me.characterMap.UseVisualStyleBackColor = True
        '
        'CMDAdmin
        '
        Me.CMDAdmin.AutoSize = True
        Me.CMDAdmin.Location = New System.Drawing.Point(19, 200)
        Me.CMDAdmin.Margin = New System.Windows.Forms.Padding(4)
        Me.CMDAdmin.Name = "CMDAdmin"
        Me.CMDAdmin.Size = New System.Drawing.Size(122, 24)
        Me.CMDAdmin.TabIndex = 0
        Me.CMDAdmin.Text = "CMD (Admin)"
        Me.CMDAdmin.UseVisualStyleBackColor = True
        '
        'createrestorecontext
        '
        Me.createrestorecontext.AutoSize = True
        Me.createrestorecontext.Location = New System.Drawing.Point(19, 305)
        Me.createrestorecontext.Margin = New System.Windows.Forms.Padding(4)
        Me.createrestorecontext.Name = "createrestorecontext"
        Me.createrestorecontext.Size = New System.Drawing.Size(165, 24)
        Me.createrestorecontext.TabIndex = 0
        Me.createrestorecontext.Text = "Create Restore Point"
        Me.createrestorecontext.UseVisualStyleBackColor = True
        '
        'cmd1
        '
        Me.cmd1.AutoSize = True
        Me.cmd1.Location = New System.Drawing.Point(19, 165)
        Me.cmd1.Margin = New System.Windows.Forms.Padding(4)
        Me.cmd1.Name = "cmd1"
        Me.cmd1.Size = New System.Drawing.Size(153, 24)
        Me.cmd1.TabIndex = 0
        Me.cmd1.Text = "Command Prompt"
        Me.cmd1.UseVisualStyleBackColor = True
        '
        'calculator
        '
        Me.calculator.AutoSize = True
        Me.calculator.Location = New System.Drawing.Point(19, 95)
        Me.calculator.Margin = New System.Windows.Forms.Padding(4)
        Me.calculator.Name = "calculator"
        Me.calculator.Size = New System.Drawing.Size(98, 24)
        Me.calculator.TabIndex = 0
        Me.calculator.Text = "Calculator"
        Me.calculator.UseVisualStyleBackColor = True
        '
        'DesktopContextMenu2
        '
        Me.DesktopContextMenu2.BackColor = System.Drawing.Color.White
        Me.DesktopContextMenu2.Controls.Add(Me.GroupBox17)
        Me.DesktopContextMenu2.Controls.Add(Me.GroupBox27)
        Me.DesktopContextMenu2.Controls.Add(Me.GroupBox20)
        Me.DesktopContextMenu2.Controls.Add(Me.GroupBox21)
        Me.DesktopContextMenu2.Location = New System.Drawing.Point(4, 29)
        Me.DesktopContextMenu2.Margin = New System.Windows.Forms.Padding(4)
        Me.DesktopContextMenu2.Name = "DesktopContextMenu2"
        Me.DesktopContextMenu2.Size = New System.Drawing.Size(838, 609)
        Me.DesktopContextMenu2.TabIndex = 23
        Me.DesktopContextMenu2.Text = "Desktop Context Menu 2"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.SApps)
        Me.GroupBox17.Controls.Add(Me.SSearch)
        Me.GroupBox17.Controls.Add(Me.SGaming)
        Me.GroupBox17.Controls.Add(Me.SPhone)
        Me.GroupBox17.Controls.Add(Me.SNetworkInternet)
        Me.GroupBox17.Controls.Add(Me.SDevices)
        Me.GroupBox17.Controls.Add(Me.STimeLang)
        Me.GroupBox17.Controls.Add(Me.SAccounts)
        Me.GroupBox17.Controls.Add(Me.SUpdateSecurity)
        Me.GroupBox17.Controls.Add(Me.SPrivacy)
        Me.GroupBox17.Controls.Add(Me.SEaseOfAccess)
        Me.GroupBox17.Controls.Add(Me.SPersonalization)
        Me.GroupBox17.Controls.Add(Me.SSystem)
        Me.GroupBox17.Location = New System.Drawing.Point(20, 382)
        Me.GroupBox17.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox17.Size = New System.Drawing.Size(794, 160)
        Me.GroupBox17.TabIndex = 20
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Settings"
        '
        'SApps
        '
        Me.SApps.AutoSize = True
        Me.SApps.Location = New System.Drawing.Point(16, 122)
        Me.SApps.Margin = New System.Windows.Forms.Padding(4)
        Me.SApps.Name = "SApps"
        Me.SApps.Size = New System.Drawing.Size(65, 24)
        Me.SApps.TabIndex = 5
        Me.SApps.Text = "Apps"
        Me.SApps.UseVisualStyleBackColor = True
        '
        'SSearch
        '
        Me.SSearch.AutoSize = True
        Me.SSearch.Location = New System.Drawing.Point(632, 90)
        Me.SSearch.Margin = New System.Windows.Forms.Padding(4)
        Me.SSearch.Name = "SSearch"
        Me.SSearch.Size = New System.Drawing.Size(75, 24)
        Me.SSearch.TabIndex = 4
        Me.SSearch.Text = "Search"
        Me.SSearch.UseVisualStyleBackColor = True
        '
        'SGaming
        '
        Me.SGaming.AutoSize = True
        Me.SGaming.Location = New System.Drawing.Point(420, 90)
        Me.SGaming.Margin = New System.Windows.Forms.Padding(4)
        Me.SGaming.Name = "SGaming"
        Me.SGaming.Size = New System.Drawing.Size(83, 24)
        Me.SGaming.TabIndex = 2
        Me.SGaming.Text = "Gaming"
        Me.SGaming.UseVisualStyleBackColor = True
        '
        'SPhone
        '
        Me.SPhone.AutoSize = True
        Me.SPhone.Location = New System.Drawing.Point(222, 90)
        Me.SPhone.Margin = New System.Windows.Forms.Padding(4)
        Me.SPhone.Name = "SPhone"
        Me.SPhone.Size = New System.Drawing.Size(72, 24)
        Me.SPhone.TabIndex = 1
        Me.SPhone.Text = "Phone"
        Me.SPhone.UseVisualStyleBackColor = True
        '
        'SNetworkInternet
        '
        Me.SNetworkInternet.AutoSize = True
        Me.SNetworkInternet.Location = New System.Drawing.Point(420, 28)
        Me.SNetworkInternet.Margin = New System.Windows.Forms.Padding(4)
        Me.SNetworkInternet.Name = "SNetworkInternet"
        Me.SNetworkInternet.Size = New System.Drawing.Size(158, 24)
        Me.SNetworkInternet.TabIndex = 0
        Me.SNetworkInternet.Text = "Network && Internet"
        Me.SNetworkInternet.UseVisualStyleBackColor = True
        '
        'SDevices
        '
        Me.SDevices.AutoSize = True
        Me.SDevices.Location = New System.Drawing.Point(222, 28)
        Me.SDevices.Margin = New System.Windows.Forms.Padding(4)
        Me.SDevices.Name = "SDevices"
        Me.SDevices.Size = New System.Drawing.Size(82, 24)
        Me.SDevices.TabIndex = 0
        Me.SDevices.Text = "Devices"
        Me.SDevices.UseVisualStyleBackColor = True
        '
        'STimeLang
        '
        Me.STimeLang.AutoSize = True
        Me.STimeLang.Location = New System.Drawing.Point(222, 59)
        Me.STimeLang.Margin = New System.Windows.Forms.Padding(4)
        Me.STimeLang.Name = "STimeLang"
        Me.STimeLang.Size = New System.Drawing.Size(149, 24)
        Me.STimeLang.TabIndex = 0
        Me.STimeLang.Text = "Time && Language"
        Me.STimeLang.UseVisualStyleBackColor = True
        '
        'SAccounts
        '
        Me.SAccounts.AutoSize = True
        Me.SAccounts.Location = New System.Drawing.Point(16, 59)
        Me.SAccounts.Margin = New System.Windows.Forms.Padding(4)
        Me.SAccounts.Name = "SAccounts"
        Me.SAccounts.Size = New System.Drawing.Size(91, 24)
        Me.SAccounts.TabIndex = 0
        Me.SAccounts.Text = "Accounts"
        Me.SAccounts.UseVisualStyleBackColor = True
        '
        'SUpdateSecurity
        '
        Me.SUpdateSecurity.AutoSize = True
        Me.SUpdateSecurity.Location = New System.Drawing.Point(16, 90)
        Me.SUpdateSecurity.Margin = New System.Windows.Forms.Padding(4)
        Me.SUpdateSecurity.Name = "SUpdateSecurity"
        Me.SUpdateSecurity.Size = New System.Drawing.Size(152, 24)
        Me.SUpdateSecurity.TabIndex = 0
        Me.SUpdateSecurity.Text = "Update && Security"
        Me.SUpdateSecurity.UseVisualStyleBackColor = True
        '
        'SPrivacy
        '
        Me.SPrivacy.AutoSize = True
        Me.SPrivacy.Location = New System.Drawing.Point(632, 59)
        Me.SPrivacy.Margin = New System.Windows.Forms.Padding(4)
        Me.SPrivacy.Name = "SPrivacy"
        Me.SPrivacy.Size = New System.Drawing.Size(77, 24)
        Me.SPrivacy.TabIndex = 0
        Me.SPrivacy.Text = "Privacy"
        Me.SPrivacy.UseVisualStyleBackColor = True
        '
        'SEaseOfAccess
        '
        Me.SEaseOfAccess.AutoSize = True
        Me.SEaseOfAccess.Location = New System.Drawing.Point(420, 59)
        Me.SEaseOfAccess.Margin = New System.Windows.Forms.Padding(4)
        Me.SEaseOfAccess.Name = "SEaseOfAccess"
        Me.SEaseOfAccess.Size = New System.Drawing.Size(129, 24)
        Me.SEaseOfAccess.TabIndex = 0
        Me.SEaseOfAccess.Text = "Ease Of Access"
        Me.SEaseOfAccess.UseVisualStyleBackColor = True
        '
        'SPersonalization
        '
        Me.SPersonalization.AutoSize = True
        Me.SPersonalization.Location = New System.Drawing.Point(632, 28)
        Me.SPersonalization.Margin = New System.Windows.Forms.Padding(4)
        Me.SPersonalization.Name = "SPersonalization"
        Me.SPersonalization.Size = New System.Drawing.Size(131, 24)
        Me.SPersonalization.TabIndex = 0
        Me.SPersonalization.Text = "Personalization"
        Me.SPersonalization.UseVisualStyleBackColor = True
        '
        'SSystem
        '
        Me.SSystem.AutoSize = True
        Me.SSystem.Location = New System.Drawing.Point(16, 28)
        Me.SSystem.Margin = New System.Windows.Forms.Padding(4)
        Me.SSystem.Name = "SSystem"
        Me.SSystem.Size = New System.Drawing.Size(78, 24)
        Me.SSystem.TabIndex = 0
        Me.SSystem.Text = "System"
        Me.SSystem.UseVisualStyleBackColor = True
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.RemoveCommandLink)
        Me.GroupBox27.Controls.Add(Me.AddCommandLink)
        Me.GroupBox27.Controls.Add(Me.Label68)
        Me.GroupBox27.Controls.Add(Me.Label67)
        Me.GroupBox27.Controls.Add(Me.positioncombo)
        Me.GroupBox27.Controls.Add(Me.drivescombo)
        Me.GroupBox27.Location = New System.Drawing.Point(20, 256)
        Me.GroupBox27.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox27.Size = New System.Drawing.Size(794, 119)
        Me.GroupBox27.TabIndex = 19
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "Drives"
        '
        'RemoveCommandLink
        '
        Me.RemoveCommandLink.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RemoveCommandLink.image = Nothing
        Me.RemoveCommandLink.Location = New System.Drawing.Point(632, 36)
        Me.RemoveCommandLink.Margin = New System.Windows.Forms.Padding(4)
        Me.RemoveCommandLink.Name = "RemoveCommandLink"
        Me.RemoveCommandLink.Size = New System.Drawing.Size(140, 54)
        Me.RemoveCommandLink.TabIndex = 2
        Me.RemoveCommandLink.Text = "移除"
        Me.RemoveCommandLink.UseVisualStyleBackColor = True
        '
        'AddCommandLink
        '
        Me.AddCommandLink.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.AddCommandLink.image = Nothing
        Me.AddCommandLink.Location = New System.Drawing.Point(469, 36)
        Me.AddCommandLink.Margin = New System.Windows.Forms.Padding(4)
        Me.AddCommandLink.Name = "AddCommandLink"
        Me.AddCommandLink.Size = New System.Drawing.Size(141, 54)
        Me.AddCommandLink.TabIndex = 2
        Me.AddCommandLink.Text = "Add"
        Me.AddCommandLink.UseVisualStyleBackColor = True
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(12, 79)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(64, 20)
        Me.Label68.TabIndex = 1
        Me.Label68.Text = "位置："
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(12, 34)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(154, 20)
        Me.Label67.TabIndex = 1
        Me.Label67.Text = "请选择驱动器："
        '
        'positioncombo
        '
        Me.positioncombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.positioncombo.FormattingEnabled = True
        Me.positioncombo.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.positioncombo.Location = New System.Drawing.Point(215, 75)
        Me.positioncombo.Margin = New System.Windows.Forms.Padding(4)
        Me.positioncombo.Name = "positioncombo"
        Me.positioncombo.Size = New System.Drawing.Size(196, 28)
        Me.positioncombo.TabIndex = 0
        '
        'drivescombo
        '
        Me.drivescombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drivescombo.FormattingEnabled = True
        Me.drivescombo.Location = New System.Drawing.Point(215, 30)
        Me.drivescombo.Margin = New System.Windows.Forms.Padding(4)
        Me.drivescombo.Name = "drivescombo"
        Me.drivescombo.Size = New System.Drawing.Size(196, 28)
        Me.drivescombo.TabIndex = 0
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.addmoveto)
        Me.GroupBox20.Controls.Add(Me.addcopyto)
        Me.GroupBox20.Controls.Add(Me.addopencommand)
        Me.GroupBox20.Controls.Add(Me.addtakeownership)
        Me.GroupBox20.Location = New System.Drawing.Point(20, 142)
        Me.GroupBox20.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox20.Size = New System.Drawing.Size(796, 105)
        Me.GroupBox20.TabIndex = 18
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "上下文菜单调整"
        '
        'addmoveto
        '
        Me.addmoveto.AutoSize = True
        Me.addmoveto.Location = New System.Drawing.Point(459, 62)
        Me.addmoveto.Margin = New System.Windows.Forms.Padding(2)
        Me.addmoveto.Name = "addmoveto"
        Me.addmoveto.Size = New System.Drawing.Size(298, 24)
        Me.addmoveto.TabIndex = 0
        Me.addmoveto.Text = "为每个对象添加““移动到...””选项"
        Me.ToolTip12.SetToolTip(Me.addmoveto, "此调整功能与其名称相同。")
        Me.addmoveto.UseVisualStyleBackColor = True
        '
        'addcopyto
        '
        Me.addcopyto.AutoSize = True
        Me.addcopyto.Location = New System.Drawing.Point(11, 62)
        Me.addcopyto.Margin = New System.Windows.Forms.Padding(2)
        Me.addcopyto.Name = "addcopyto"
        Me.addcopyto.Size = New System.Drawing.Size(295, 24)
        Me.addcopyto.TabIndex = 0
        Me.addcopyto.Text = "为每个对象添加““复制到...””选项"
        Me.ToolTip12.SetToolTip(Me.addcopyto, "此调整功能与其名称相同。")
        Me.addcopyto.UseVisualStyleBackColor = True
        '
        'addopencommand
        '
        Me.addopencommand.AutoSize = True
        Me.addopencommand.Location = New System.Drawing.Point(459, 29)
        Me.addopencommand.Margin = New System.Windows.Forms.Padding(2)
        Me.addopencommand.Name = "addopencommand"
        Me.addopencommand.Size = New System.Drawing.Size(333, 24)
        Me.addopencommand.TabIndex = 0
        Me.addopencommand.Text = "添加““在此处打开命令窗口””选项"
        Me.ToolTip12.SetToolTip(Me.addopencommand, "此调整功能与其名称相同。")
        Me.addopencommand.UseVisualStyleBackColor = True
        '
        'addtakeownership
        '
        Me.addtakeownership.AutoSize = True
        Me.addtakeownership.Location = New System.Drawing.Point(11, 29)
        Me.addtakeownership.Margin = New System.Windows.Forms.Padding(2)
        Me.addtakeownership.Name = "addtakeownership"
        Me.addtakeownership.Size = New System.Drawing.Size(364, 24)
        Me.addtakeownership.TabIndex = 0
        Me.addtakeownership.Text = "为文件和文件夹添加““获取所有权””选项"
        Me.ToolTip12.SetToolTip(Me.addtakeownership, "此调整功能与其名称相同。")
        Me.addtakeownership.UseVisualStyleBackColor = True
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.wdfullscan)
        Me.GroupBox21.Controls.Add(Me.wdquickscan)
        Me.GroupBox21.Controls.Add(Me.wdsettings)
        Me.GroupBox21.Controls.Add(Me.wdupdate)
        Me.GroupBox21.Controls.Add(Me.wdopen)
        Me.GroupBox21.Controls.Add(Me.cbdefender)
        Me.GroupBox21.Controls.Add(Me.Label57)
        Me.GroupBox21.Location = New System.Drawing.Point(20, 19)
        Me.GroupBox21.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox21.Size = New System.Drawing.Size(796, 110)
        Me.GroupBox21.TabIndex = 8
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Windows Defender"
        '
        'wdfullscan
        '
        Me.wdfullscan.AutoSize = True
        Me.wdfullscan.Location = New System.Drawing.Point(339, 28)
        Me.wdfullscan.Margin = New System.Windows.Forms.Padding(4)
        Me.wdfullscan.Name = "wdfullscan"
        Me.wdfullscan.Size = New System.Drawing.Size(89, 24)
        Me.wdfullscan.TabIndex = 0
        Me.wdfullscan.Text = "Full Scan"
        Me.wdfullscan.UseVisualStyleBackColor = True
        '
        'wdquickscan
        '
        Me.wdquickscan.AutoSize = True
        Me.wdquickscan.Location = New System.Drawing.Point(159, 28)
        Me.wdquickscan.Margin = New System.Windows.Forms.Padding(4)
        Me.wdquickscan.Name = "wdquickscan"
        Me.wdquickscan.Size = New System.Drawing.Size(103, 24)
        Me.wdquickscan.TabIndex = 0
        Me.wdquickscan.Text = "Quick Scan"
        Me.wdquickscan.UseVisualStyleBackColor = True
        '
        'wdsettings
        '
        Me.wdsettings.AutoSize = True
        Me.wdsettings.Location = New System.Drawing.Point(658, 28)
        Me.wdsettings.Margin = New System.Windows.Forms.Padding(4)
        Me.wdsettings.Name = "wdsettings"
        Me.wdsettings.Size = New System.Drawing.Size(84, 24)
        Me.wdsettings.TabIndex = 0
        Me.wdsettings.Text = "Settings"
        Me.wdsettings.UseVisualStyleBackColor = True
        '
        'wdupdate
        '
        Me.wdupdate.AutoSize = True
        Me.wdupdate.Location = New System.Drawing.Point(504, 28)
        Me.wdupdate.Margin = New System.Windows.Forms.Padding(4)
        Me.wdupdate.Name = "wdupdate"
        Me.wdupdate.Size = New System.Drawing.Size(80, 24)
        Me.wdupdate.TabIndex = 0
        Me.wdupdate.Text = "Update"
        Me.wdupdate.UseVisualStyleBackColor = True
        '
        'wdopen
        '
        Me.wdopen.AutoSize = True
        Me.wdopen.Location = New System.Drawing.Point(16, 28)
        Me.wdopen.Margin = New System.Windows.Forms.Padding(4)
        Me.wdopen.Name = "wdopen"
        Me.wdopen.Size = New System.Drawing.Size(67, 24)
        Me.wdopen.TabIndex = 0
        Me.wdopen.Text = "Open"
        Me.wdopen.UseVisualStyleBackColor = True
        '
        'cbdefender
        '
        Me.cbdefender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbdefender.FormattingEnabled = True
        Me.cbdefender.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbdefender.Location = New System.Drawing.Point(356, 71)
        Me.cbdefender.Margin = New System.Windows.Forms.Padding(4)
        Me.cbdefender.Name = "cbdefender"
        Me.cbdefender.Size = New System.Drawing.Size(152, 28)
        Me.cbdefender.TabIndex = 6
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Segoe UI Light", 14.25!)
        Me.Label57.Location = New System.Drawing.Point(242, 69)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(96, 32)
        Me.Label57.TabIndex = 5
        Me.Label57.Text = "位置："
        '
        'OtherContextMenus
        '
        Me.OtherContextMenus.BackColor = System.Drawing.Color.White
        Me.OtherContextMenus.Controls.Add(Me.GroupBox32)
        Me.OtherContextMenus.Controls.Add(Me.GroupBox30)
        Me.OtherContextMenus.Location = New System.Drawing.Point(4, 29)
        Me.OtherContextMenus.Margin = New System.Windows.Forms.Padding(4)
        Me.OtherContextMenus.Name = "OtherContextMenus"
        Me.OtherContextMenus.Padding = New System.Windows.Forms.Padding(4)
        Me.OtherContextMenus.Size = New System.Drawing.Size(838, 609)
        Me.OtherContextMenus.TabIndex = 24
        Me.OtherContextMenus.Text = "Other Context Menus"
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.NewPS1)
        Me.GroupBox32.Controls.Add(Me.NewCMD)
        Me.GroupBox32.Controls.Add(Me.NewREG)
        Me.GroupBox32.Controls.Add(Me.NewBAT)
        Me.GroupBox32.Controls.Add(Me.NewVBS)
        Me.GroupBox32.Controls.Add(Me.NewBitmap)
        Me.GroupBox32.Controls.Add(Me.NewCompressed)
        Me.GroupBox32.Controls.Add(Me.NewTextDocument)
        Me.GroupBox32.Controls.Add(Me.NewRTF)
        Me.GroupBox32.Location = New System.Drawing.Point(15, 179)
        Me.GroupBox32.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox32.Size = New System.Drawing.Size(801, 129)
        Me.GroupBox32.TabIndex = 2
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "自定义““新菜单””"
        '
        'NewPS1
        '
        Me.NewPS1.AutoSize = True
        Me.NewPS1.Location = New System.Drawing.Point(552, 92)
        Me.NewPS1.Margin = New System.Windows.Forms.Padding(4)
        Me.NewPS1.Name = "NewPS1"
        Me.NewPS1.Size = New System.Drawing.Size(57, 24)
        Me.NewPS1.TabIndex = 3
        Me.NewPS1.Text = ".ps1"
        Me.NewPS1.UseVisualStyleBackColor = True
        '
        'NewCMD
        '
        Me.NewCMD.AutoSize = True
        Me.NewCMD.Location = New System.Drawing.Point(290, 92)
        Me.NewCMD.Margin = New System.Windows.Forms.Padding(4)
        Me.NewCMD.Name = "NewCMD"
        Me.NewCMD.Size = New System.Drawing.Size(63, 24)
        Me.NewCMD.TabIndex = 3
        Me.NewCMD.Text = ".cmd"
        Me.NewCMD.UseVisualStyleBackColor = True
        '
        'NewREG
        '
        Me.NewREG.AutoSize = True
        Me.NewREG.Location = New System.Drawing.Point(16, 92)
        Me.NewREG.Margin = New System.Windows.Forms.Padding(4)
        Me.NewREG.Name = "NewREG"
        Me.NewREG.Size = New System.Drawing.Size(56, 24)
        Me.NewREG.TabIndex = 3
        Me.NewREG.Text = ".reg"
        Me.NewREG.UseVisualStyleBackColor = True
        '
        'NewBAT
        '
        Me.NewBAT.AutoSize = True
        Me.NewBAT.Location = New System.Drawing.Point(552, 61)
        Me.NewBAT.Margin = New System.Windows.Forms.Padding(4)
        Me.NewBAT.Name = "NewBAT"
        Me.NewBAT.Size = New System.Drawing.Size(56, 24)
        Me.NewBAT.TabIndex = 3
        Me.NewBAT.Text = ".bat"
        Me.NewBAT.UseVisualStyleBackColor = True
        '
        'NewVBS
        '
        Me.NewVBS.AutoSize = True
        Me.NewVBS.Location = New System.Drawing.Point(290, 61)
        Me.NewVBS.Margin = New System.Windows.Forms.Padding(4)
        Me.NewVBS.Name = "NewVBS"
        Me.NewVBS.Size = New System.Drawing.Size(56, 24)
        Me.NewVBS.TabIndex = 3
        Me.NewVBS.Text = ".vbs"
        Me.NewVBS.UseVisualStyleBackColor = True
        '
        'NewBitmap
        '
        Me.NewBitmap.AutoSize = True
        Me.NewBitmap.Location = New System.Drawing.Point(16, 61)
        Me.NewBitmap.Margin = New System.Windows.Forms.Padding(4)
        Me.NewBitmap.Name = "NewBitmap"
        Me.NewBitmap.Size = New System.Drawing.Size(125, 24)
        Me.NewBitmap.TabIndex = 2
        Me.NewBitmap.Text = "位图图像"
        Me.NewBitmap.UseVisualStyleBackColor = True
        '
        'NewCompressed
        '
        Me.NewCompressed.AutoSize = True
        Me.NewCompressed.Location = New System.Drawing.Point(552, 30)
        Me.NewCompressed.Margin = New System.Windows.Forms.Padding(4)
        Me.NewCompressed.Name = "NewCompressed"
        Me.NewCompressed.Size = New System.Drawing.Size(217, 24)
        Me.NewCompressed.TabIndex = 1
        Me.NewCompressed.Text = "压缩文件夹"
        Me.NewCompressed.UseVisualStyleBackColor = True
        '
        'NewTextDocument
        '
        Me.NewTextDocument.AutoSize = True
        Me.NewTextDocument.Location = New System.Drawing.Point(290, 29)
        Me.NewTextDocument.Margin = New System.Windows.Forms.Padding(4)
        Me.NewTextDocument.Name = "NewTextDocument"
        Me.NewTextDocument.Size = New System.Drawing.Size(131, 24)
        Me.NewTextDocument.TabIndex = 0
        Me.NewTextDocument.Text = "文本文档"
        Me.NewTextDocument.UseVisualStyleBackColor = True
        '
        'NewRTF
        '
        Me.NewRTF.AutoSize = True
        Me.NewRTF.Location = New System.Drawing.Point(16, 29)
        Me.NewRTF.Margin = New System.Windows.Forms.Padding(4)
        Me.NewRTF.Name = "NewRTF"
        Me.NewRTF.Size = New System.Drawing.Size(141, 24)
        Me.NewRTF.TabIndex = 0
        Me.NewRTF.Text = "富文本格式"
        Me.NewRTF.UseVisualStyleBackColor = True
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.ShareOCM)
        Me.GroupBox30.Controls.Add(Me.RestorePreviousVersions)
        Me.GroupBox30.Controls.Add(Me.GiveAccessTo)
        Me.GroupBox30.Controls.Add(Me.IncludeInLibrary)
        Me.GroupBox30.Controls.Add(Me.Remove3DBuilder)
        Me.GroupBox30.Controls.Add(Me.CastToDevice)
        Me.GroupBox30.Controls.Add(Me.ScanWithWindowsDef)
        Me.GroupBox30.Controls.Add(Me.Edit3DPaint)
        Me.GroupBox30.Location = New System.Drawing.Point(15, 12)
        Me.GroupBox30.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox30.Size = New System.Drawing.Size(801, 158)
        Me.GroupBox30.TabIndex = 1
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "移除默认设置"
        '
        'ShareOCM
        '
        Me.ShareOCM.AutoSize = True
        Me.ShareOCM.Location = New System.Drawing.Point(552, 122)
        Me.ShareOCM.Margin = New System.Windows.Forms.Padding(4)
        Me.ShareOCM.Name = "ShareOCM"
        Me.ShareOCM.Size = New System.Drawing.Size(68, 24)
        Me.ShareOCM.TabIndex = 4
        Me.ShareOCM.Text = "共享"
        Me.ShareOCM.UseVisualStyleBackColor = True
        '
        'RestorePreviousVersions
        '
        Me.RestorePreviousVersions.AutoSize = True
        Me.RestorePreviousVersions.Location = New System.Drawing.Point(16, 122)
        Me.RestorePreviousVersions.Margin = New System.Windows.Forms.Padding(4)
        Me.RestorePreviousVersions.Name = "RestorePreviousVersions"
        Me.RestorePreviousVersions.Size = New System.Drawing.Size(198, 24)
        Me.RestorePreviousVersions.TabIndex = 3
        Me.RestorePreviousVersions.Text = "恢复先前版本"
        Me.RestorePreviousVersions.UseVisualStyleBackColor = True
        '
        'GiveAccessTo
        '
        Me.GiveAccessTo.AutoSize = True
        Me.GiveAccessTo.Location = New System.Drawing.Point(552, 91)
        Me.GiveAccessTo.Margin = New System.Windows.Forms.Padding(4)
        Me.GiveAccessTo.Name = "GiveAccessTo"
        Me.GiveAccessTo.Size = New System.Drawing.Size(128, 24)
        Me.GiveAccessTo.TabIndex = 2
        Me.GiveAccessTo.Text = "授予访问权限"
        Me.GiveAccessTo.UseVisualStyleBackColor = True
        '
        'IncludeInLibrary
        '
        Me.IncludeInLibrary.AutoSize = True
        Me.IncludeInLibrary.Location = New System.Drawing.Point(16, 91)
        Me.IncludeInLibrary.Margin = New System.Windows.Forms.Padding(4)
        Me.IncludeInLibrary.Name = "IncludeInLibrary"
        Me.IncludeInLibrary.Size = New System.Drawing.Size(144, 24)
        Me.IncludeInLibrary.TabIndex = 1
        Me.IncludeInLibrary.Text = "添加到库中"
        Me.IncludeInLibrary.UseVisualStyleBackColor = True
        '
        'Remove3DBuilder
        '
        Me.Remove3DBuilder.AutoSize = True
        Me.Remove3DBuilder.Location = New System.Drawing.Point(16, 29)
        Me.Remove3DBuilder.Margin = New System.Windows.Forms.Padding(4)
        Me.Remove3DBuilder.Name = "Remove3DBuilder"
        Me.Remove3DBuilder.Size = New System.Drawing.Size(193, 24)
        Me.Remove3DBuilder.TabIndex = 0
        Me.Remove3DBuilder.Text = "使用 3D Builder 进行 3D 打印"
        Me.Remove3DBuilder.UseVisualStyleBackColor = True
        '
        'CastToDevice
        '
        Me.CastToDevice.AutoSize = True
        Me.CastToDevice.Location = New System.Drawing.Point(552, 60)
        Me.CastToDevice.Margin = New System.Windows.Forms.Padding(4)
        Me.CastToDevice.Name = "CastToDevice"
        Me.CastToDevice.Size = New System.Drawing.Size(128, 24)
        Me.CastToDevice.TabIndex = 0
        Me.CastToDevice.Text = "投射到设备"
        Me.CastToDevice.UseVisualStyleBackColor = True
        '
        'ScanWithWindowsDef
        '
        Me.ScanWithWindowsDef.AutoSize = True
        Me.ScanWithWindowsDef.Location = New System.Drawing.Point(552, 29)
        Me.ScanWithWindowsDef.Margin = New System.Windows.Forms.Padding(4)
        Me.ScanWithWindowsDef.Name = "ScanWithWindowsDef"
        Me.ScanWithWindowsDef.Size = New System.Drawing.Size(228, 24)
        Me.ScanWithWindowsDef.TabIndex = 0
        Me.ScanWithWindowsDef.Text = "Scan With Windows Defender"
        Me.ScanWithWindowsDef.UseVisualStyleBackColor = True
        '
        'Edit3DPaint
        '
        Me.Edit3DPaint.AutoSize = True
        Me.Edit3DPaint.Location = New System.Drawing.Point(16, 60)
        Me.Edit3DPaint.Margin = New System.Windows.Forms.Padding(4)
        Me.Edit3DPaint.Name = "Edit3DPaint"
        Me.Edit3DPaint.Size = New System.Drawing.Size(151, 24)
        Me.Edit3DPaint.TabIndex = 0
        Me.Edit3DPaint.Text = "使用画图 3D 进行编辑"
        Me.Edit3DPaint.UseVisualStyleBackColor = True
        '
        'Additional
        '
        Me.Additional.BackColor = System.Drawing.Color.White
        Me.Additional.Controls.Add(Me.TextScrollWidth)
        Me.Additional.Controls.Add(Me.Label1)
        Me.Additional.Controls.Add(Me.useautoplayforall)
        Me.Additional.Controls.Add(Me.OEMInfo)
        Me.Additional.Controls.Add(Me.EnableWinPhoto)
        Me.Additional.Controls.Add(Me.scrollbarwidth)
        Me.Additional.Controls.Add(Me.GroupBox19)
        Me.Additional.Controls.Add(Me.cursorblinkingtime)
        Me.Additional.Controls.Add(Me.blinkingcursorwidth)
        Me.Additional.Controls.Add(Me.Label44)
        Me.Additional.Controls.Add(Me.Label23)
        Me.Additional.Controls.Add(Me.Label22)
        Me.Additional.Controls.Add(Me.GroupBox13)
        Me.Additional.Controls.Add(Me.turnoffautomatictermination)
        Me.Additional.Controls.Add(Me.usesmalltaskbaricons)
        Me.Additional.Controls.Add(Me.hideinactiveicons)
        Me.Additional.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Additional.Location = New System.Drawing.Point(4, 29)
        Me.Additional.Margin = New System.Windows.Forms.Padding(2)
        Me.Additional.Name = "Additional"
        Me.Additional.Size = New System.Drawing.Size(838, 609)
        Me.Additional.TabIndex = 12
        Me.Additional.Text = "Additional"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(781, 49)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 20)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "ms"
        '
        'useautoplayforall
        '
        Me.useautoplayforall.AutoSize = True
        Me.useautoplayforall.Location = New System.Drawing.Point(14, 16)
        Me.useautoplayforall.Margin = New System.Windows.Forms.Padding(2)
        Me.useautoplayforall.Name = "useautoplayforall"
        Me.useautoplayforall.Size = New System.Drawing.Size(298, 24)
        Me.useautoplayforall.TabIndex = 22
        Me.useautoplayforall.Text = "为所有媒体和设备启用自动播放"
        Me.ToolTip12.SetToolTip(Me.useautoplayforall, "使用此选项，可以为每种类型的媒体和设备启用自动播放。")
        Me.useautoplayforall.UseVisualStyleBackColor = True
        '
        'OEMInfo
        '
        Me.OEMInfo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OEMInfo.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.OEMInfo.image = Nothing
        Me.OEMInfo.Location = New System.Drawing.Point(492, 465)
        Me.OEMInfo.Margin = New System.Windows.Forms.Padding(4)
        Me.OEMInfo.Name = "OEMInfo"
        Me.OEMInfo.Size = New System.Drawing.Size(331, 126)
        Me.OEMInfo.SupplementalExplaination = "更改制造商、型号等，以及注册所有者/组织信息。"
        Me.OEMInfo.TabIndex = 9
        Me.OEMInfo.Text = "编辑 OEM 和注册信息"
        Me.OEMInfo.UseVisualStyleBackColor = True
        '
        'EnableWinPhoto
        '
        Me.EnableWinPhoto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EnableWinPhoto.image = Nothing
        Me.EnableWinPhoto.Location = New System.Drawing.Point(492, 370)
        Me.EnableWinPhoto.Margin = New System.Windows.Forms.Padding(4)
        Me.EnableWinPhoto.Name = "EnableWinPhoto"
        Me.EnableWinPhoto.Size = New System.Drawing.Size(331, 88)
        Me.EnableWinPhoto.SupplementalExplaination = "默认情况下禁用，请在 Windows 11 中启用照片查看器。"
        Me.EnableWinPhoto.TabIndex = 9
        Me.EnableWinPhoto.Text = "启用 Windows 照片查看器"
        Me.EnableWinPhoto.UseVisualStyleBackColor = True
        '
        'scrollbarwidth
        '
        Me.scrollbarwidth.AutoSize = False
        Me.scrollbarwidth.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.scrollbarwidth.Location = New System.Drawing.Point(166, 119)
        Me.scrollbarwidth.Margin = New System.Windows.Forms.Padding(4)
        Me.scrollbarwidth.Maximum = 1000
        Me.scrollbarwidth.Minimum = 100
        Me.scrollbarwidth.Name = "scrollbarwidth"
        Me.scrollbarwidth.Size = New System.Drawing.Size(565, 35)
        Me.scrollbarwidth.TabIndex = 21
        Me.scrollbarwidth.TickStyle = System.Windows.Forms.TickStyle.None
        Me.scrollbarwidth.Value = 100
        '
        'TextScrollWidth
        '
        Me.TextScrollWidth.Location = New System.Drawing.Point(741, 116)
        Me.TextScrollWidth.Margin = New System.Windows.Forms.Padding(4)
        Me.TextScrollWidth.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.TextScrollWidth.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TextScrollWidth.Name = "TextScrollWidth"
        Me.TextScrollWidth.Size = New System.Drawing.Size(54, 27)
        Me.TextScrollWidth.TabIndex = 25
        Me.TextScrollWidth.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.DisableUWTClosingPopup)
        Me.GroupBox19.Controls.Add(Me.RestartExpAfter)
        Me.GroupBox19.Controls.Add(Me.Import)
        Me.GroupBox19.Controls.Add(Me.integratetodesktop)
        Me.GroupBox19.Controls.Add(Me.Export)
        Me.GroupBox19.Controls.Add(Me.runonstartup)
        Me.GroupBox19.Location = New System.Drawing.Point(12, 360)
        Me.GroupBox19.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox19.Size = New System.Drawing.Size(468, 238)
        Me.GroupBox19.TabIndex = 20
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Ultimate Windows Tweaker 选项"
        '
        'DisableUWTClosingPopup
        '
        Me.DisableUWTClosingPopup.AutoSize = True
        Me.DisableUWTClosingPopup.Location = New System.Drawing.Point(11, 121)
        Me.DisableUWTClosingPopup.Margin = New System.Windows.Forms.Padding(4)
        Me.DisableUWTClosingPopup.Name = "DisableUWTClosingPopup"
        Me.DisableUWTClosingPopup.Size = New System.Drawing.Size(216, 24)
        Me.DisableUWTClosingPopup.TabIndex = 27
        Me.DisableUWTClosingPopup.Text = "禁用 UWT 关闭弹出窗口"
        Me.DisableUWTClosingPopup.UseVisualStyleBackColor = True
        '
        'RestartExpAfter
        '
        Me.RestartExpAfter.AutoSize = True
        Me.RestartExpAfter.Location = New System.Drawing.Point(11, 90)
        Me.RestartExpAfter.Margin = New System.Windows.Forms.Padding(4)
        Me.RestartExpAfter.Name = "RestartExpAfter"
        Me.RestartExpAfter.Size = New System.Drawing.Size(409, 24)
        Me.RestartExpAfter.TabIndex = 26
        Me.RestartExpAfter.Text = "应用设置后重启资源管理器（推荐）"
        Me.RestartExpAfter.UseVisualStyleBackColor = True
        '
        'Import
        '
        Me.Import.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Import.image = Nothing
        Me.Import.Location = New System.Drawing.Point(240, 140)
        Me.Import.Margin = New System.Windows.Forms.Padding(4)
        Me.Import.Name = "Import"
        Me.Import.Size = New System.Drawing.Size(220, 92)
        Me.Import.SupplementalExplaination = "从之前导出的 INI 文件中导入调整"
        Me.Import.TabIndex = 25
        Me.Import.Text = "Import"
        Me.Import.UseVisualStyleBackColor = True
        '
        'integratetodesktop
        '
        Me.integratetodesktop.AutoSize = True
        Me.integratetodesktop.Location = New System.Drawing.Point(11, 59)
        Me.integratetodesktop.Margin = New System.Windows.Forms.Padding(4)
        Me.integratetodesktop.Name = "integratetodesktop"
        Me.integratetodesktop.Size = New System.Drawing.Size(281, 24)
        Me.integratetodesktop.TabIndex = 5
        Me.integratetodesktop.Text = "与桌面上下文菜单集成"
        Me.integratetodesktop.UseVisualStyleBackColor = True
        '
        'Export
        '
        Me.Export.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Export.image = Nothing
        Me.Export.Location = New System.Drawing.Point(9, 140)
        Me.Export.Margin = New System.Windows.Forms.Padding(4)
        Me.Export.Name = "Export"
        Me.Export.Size = New System.Drawing.Size(220, 92)
        Me.Export.SupplementalExplaination = "导出调整并在其他系统上导入"
        Me.Export.TabIndex = 25
        Me.Export.Text = "Export"
        Me.Export.UseVisualStyleBackColor = True
        '
        'runonstartup
        '
        Me.runonstartup.AutoSize = True
        Me.runonstartup.Location = New System.Drawing.Point(11, 28)
        Me.runonstartup.Margin = New System.Windows.Forms.Padding(4)
        Me.runonstartup.Name = "runonstartup"
        Me.runonstartup.Size = New System.Drawing.Size(306, 24)
        Me.runonstartup.TabIndex = 0
        Me.runonstartup.Text = "Windows 启动时自动启动"
        Me.runonstartup.UseVisualStyleBackColor = True
        '
        'cursorblinkingtime
        '
        Me.cursorblinkingtime.Location = New System.Drawing.Point(716, 45)
        Me.cursorblinkingtime.Margin = New System.Windows.Forms.Padding(2)
        Me.cursorblinkingtime.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.cursorblinkingtime.Name = "cursorblinkingtime"
        Me.cursorblinkingtime.Size = New System.Drawing.Size(59, 27)
        Me.cursorblinkingtime.TabIndex = 18
        '
        'blinkingcursorwidth
        '
        Me.blinkingcursorwidth.Location = New System.Drawing.Point(716, 11)
        Me.blinkingcursorwidth.Margin = New System.Windows.Forms.Padding(2)
        Me.blinkingcursorwidth.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.blinkingcursorwidth.Name = "blinkingcursorwidth"
        Me.blinkingcursorwidth.Size = New System.Drawing.Size(59, 27)
        Me.blinkingcursorwidth.TabIndex = 19
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(28, 122)
        Me.Label44.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(119, 20)
        Me.Label44.TabIndex = 16
        Me.Label44.Text = "滚动条宽度："
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(466, 49)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(148, 20)
        Me.Label23.TabIndex = 16
        Me.Label23.Text = "光标闪烁时间："
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(466, 14)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(155, 20)
        Me.Label22.TabIndex = 17
        Me.Label22.Text = "闪烁光标宽度："
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Preventnetworkautodiscovery)
        Me.GroupBox13.Controls.Add(Me.hideentire)
        Me.GroupBox13.Controls.Add(Me.disabledefaultadminand)
        Me.GroupBox13.Controls.Add(Me.setglobalnetworkoff)
        Me.GroupBox13.Controls.Add(Me.enablentlm2)
        Me.GroupBox13.Controls.Add(Me.DisablerecentsharesinNetworkPlaces)
        Me.GroupBox13.Controls.Add(Me.HidecomputerfromtheBrowserlist)
        Me.GroupBox13.Controls.Add(Me.Restrictaccessoveranonymousconnections)
        Me.GroupBox13.Controls.Add(Me.EnabletheNetworkAdapterOnboardProcessor)
        Me.GroupBox13.Location = New System.Drawing.Point(14, 160)
        Me.GroupBox13.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox13.Size = New System.Drawing.Size(810, 190)
        Me.GroupBox13.TabIndex = 15
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "网络调整"
        '
        'Preventnetworkautodiscovery
        '
        Me.Preventnetworkautodiscovery.AutoSize = True
        Me.Preventnetworkautodiscovery.Location = New System.Drawing.Point(490, 29)
        Me.Preventnetworkautodiscovery.Margin = New System.Windows.Forms.Padding(2)
        Me.Preventnetworkautodiscovery.Name = "Preventnetworkautodiscovery"
        Me.Preventnetworkautodiscovery.Size = New System.Drawing.Size(246, 24)
        Me.Preventnetworkautodiscovery.TabIndex = 5
        Me.Preventnetworkautodiscovery.Text = "阻止网络自动发现"
        Me.ToolTip12.SetToolTip(Me.Preventnetworkautodiscovery, "一旦建立 LAN 连接，Windows 就会自动尝试通过抓取网络来发现共享网络资源。")
        Me.Preventnetworkautodiscovery.UseVisualStyleBackColor = True
        '
        'hideentire
        '
        Me.hideentire.AutoSize = True
        Me.hideentire.Location = New System.Drawing.Point(11, 149)
        Me.hideentire.Margin = New System.Windows.Forms.Padding(2)
        Me.hideentire.Name = "hideentire"
        Me.hideentire.Size = New System.Drawing.Size(373, 24)
        Me.hideentire.TabIndex = 5
        Me.hideentire.Text = "从网上邻居隐藏整个网络"
        Me.ToolTip12.SetToolTip(Me.hideentire, "为了防止您连接的网络上的计算机和设备能够看到您的计算机，您需要禁用网络发现设置。")
        Me.hideentire.UseVisualStyleBackColor = True
        '
        'disabledefaultadminand
        '
        Me.disabledefaultadminand.AutoSize = True
        Me.disabledefaultadminand.Location = New System.Drawing.Point(11, 120)
        Me.disabledefaultadminand.Margin = New System.Windows.Forms.Padding(2)
        Me.disabledefaultadminand.Name = "disabledefaultadminand"
        Me.disabledefaultadminand.Size = New System.Drawing.Size(370, 24)
        Me.disabledefaultadminand.TabIndex = 5
        Me.disabledefaultadminand.Text = "禁用默认管理服务器和磁盘驱动器共享服务器"
        Me.ToolTip12.SetToolTip(Me.disabledefaultadminand, "它只会禁用大多数 Windows 版本上处于活动状态的文件共享。")
        Me.disabledefaultadminand.UseVisualStyleBackColor = True
        '
        'setglobalnetworkoff
        '
        Me.setglobalnetworkoff.AutoSize = True
        Me.setglobalnetworkoff.Location = New System.Drawing.Point(490, 122)
        Me.setglobalnetworkoff.Margin = New System.Windows.Forms.Padding(2)
        Me.setglobalnetworkoff.Name = "setglobalnetworkoff"
        Me.setglobalnetworkoff.Size = New System.Drawing.Size(266, 24)
        Me.setglobalnetworkoff.TabIndex = 5
        Me.setglobalnetworkoff.Text = "将全局网络/Internet 设置为离线"
        Me.ToolTip12.SetToolTip(Me.setglobalnetworkoff, "此选项将使 Internet Explorer 以离线模式运行。")
        Me.setglobalnetworkoff.UseVisualStyleBackColor = True
        '
        'enablentlm2
        '
        Me.enablentlm2.AutoSize = True
        Me.enablentlm2.Location = New System.Drawing.Point(490, 90)
        Me.enablentlm2.Margin = New System.Windows.Forms.Padding(2)
        Me.enablentlm2.Name = "enablentlm2"
        Me.enablentlm2.Size = New System.Drawing.Size(188, 24)
        Me.enablentlm2.TabIndex = 5
        Me.enablentlm2.Text = "启用 NTLM 2 支持"
        Me.ToolTip12.SetToolTip(Me.enablentlm2, "NT LAN Manager 2 (NTLM 2) 通过强化协议以抵御多种欺骗攻击来增强 NTLM 安全性。")
        Me.enablentlm2.UseVisualStyleBackColor = True
        '
        'DisablerecentsharesinNetworkPlaces
        '
        Me.DisablerecentsharesinNetworkPlaces.AutoSize = True
        Me.DisablerecentsharesinNetworkPlaces.Location = New System.Drawing.Point(11, 90)
        Me.DisablerecentsharesinNetworkPlaces.Margin = New System.Windows.Forms.Padding(2)
        Me.DisablerecentsharesinNetworkPlaces.Name = "DisablerecentsharesinNetworkPlaces"
        Me.DisablerecentsharesinNetworkPlaces.Size = New System.Drawing.Size(298, 24)
        Me.DisablerecentsharesinNetworkPlaces.TabIndex = 5
        Me.DisablerecentsharesinNetworkPlaces.Text = "禁用““网上邻居””中的““最近共享””"
        Me.ToolTip12.SetToolTip(Me.DisablerecentsharesinNetworkPlaces, "当您打开共享文件夹中的文档时，Windows 会将共享文件夹的快捷方式添加到““网上邻居””。此设置可阻止远程共享文件夹添加到““网上邻居””。")
        Me.DisablerecentsharesinNetworkPlaces.UseVisualStyleBackColor = True
        '
        'HidecomputerfromtheBrowserlist
        '
        Me.HidecomputerfromtheBrowserlist.AutoSize = True
        Me.HidecomputerfromtheBrowserlist.Location = New System.Drawing.Point(490, 60)
        Me.HidecomputerfromtheBrowserlist.Margin = New System.Windows.Forms.Padding(2)
        Me.HidecomputerfromtheBrowserlist.Name = "HidecomputerfromtheBrowserlist"
        Me.HidecomputerfromtheBrowserlist.Size = New System.Drawing.Size(282, 24)
        Me.HidecomputerfromtheBrowserlist.TabIndex = 5
        Me.HidecomputerfromtheBrowserlist.Text = "从浏览器列表中隐藏计算机"
        Me.ToolTip12.SetToolTip(Me.HidecomputerfromtheBrowserlist, "如果您希望将安全服务器或工作站从常规浏览器列表中隐藏，请启用此设置。")
        Me.HidecomputerfromtheBrowserlist.UseVisualStyleBackColor = True
        '
        'Restrictaccessoveranonymousconnections
        '
        Me.Restrictaccessoveranonymousconnections.AutoSize = True
        Me.Restrictaccessoveranonymousconnections.Location = New System.Drawing.Point(11, 60)
        Me.Restrictaccessoveranonymousconnections.Margin = New System.Windows.Forms.Padding(2)
        Me.Restrictaccessoveranonymousconnections.Name = "Restrictaccessoveranonymousconnections"
        Me.Restrictaccessoveranonymousconnections.Size = New System.Drawing.Size(330, 24)
        Me.Restrictaccessoveranonymousconnections.TabIndex = 5
        Me.Restrictaccessoveranonymousconnections.Text = "限制匿名连接访问"
        Me.ToolTip12.SetToolTip(Me.Restrictaccessoveranonymousconnections, "在 Windows 中，匿名用户可以列出域用户名并枚举共享名。此选项有助于限制匿名连接。")
        Me.Restrictaccessoveranonymousconnections.UseVisualStyleBackColor = True
        '
        'EnabletheNetworkAdapterOnboardProcessor
        '
        Me.EnabletheNetworkAdapterOnboardProcessor.AutoSize = True
        Me.EnabletheNetworkAdapterOnboardProcessor.Location = New System.Drawing.Point(11, 29)
        Me.EnabletheNetworkAdapterOnboardProcessor.Margin = New System.Windows.Forms.Padding(2)
        Me.EnabletheNetworkAdapterOnboardProcessor.Name = "EnabletheNetworkAdapterOnboardProcessor"
        Me.EnabletheNetworkAdapterOnboardProcessor.Size = New System.Drawing.Size(352, 24)
        Me.EnabletheNetworkAdapterOnboardProcessor.TabIndex = 5
        Me.EnabletheNetworkAdapterOnboardProcessor.Text = "启用网络适配器板载处理器"
        Me.ToolTip12.SetToolTip(Me.EnabletheNetworkAdapterOnboardProcessor, "如果您的网络适配器配备集成处理器，它可以帮助释放主 CPU 并提高性能。")
        Me.EnabletheNetworkAdapterOnboardProcessor.UseVisualStyleBackColor = True
        '
        'turnoffautomatictermination
        '
        Me.turnoffautomatictermination.AutoSize = True
        Me.turnoffautomatictermination.Location = New System.Drawing.Point(470, 80)
        Me.turnoffautomatictermination.Margin = New System.Windows.Forms.Padding(2)
        Me.turnoffautomatictermination.Name = "turnoffautomatictermination"
        Me.turnoffautomatictermination.Size = New System.Drawing.Size(328, 24)
        Me.turnoffautomatictermination.TabIndex = 7
        Me.turnoffautomatictermination.Text = "关闭应用程序自动终止"
        Me.ToolTip12.SetToolTip(Me.turnoffautomatictermination, "Windows 附带一项功能，可在关机、重启和注销时自动关闭所有应用。这可能会影响未保存的工作。")
        Me.turnoffautomatictermination.UseVisualStyleBackColor = True
        '
        'usesmalltaskbaricons
        '
        Me.usesmalltaskbaricons.AutoSize = True
        Me.usesmalltaskbaricons.Location = New System.Drawing.Point(14, 49)
        Me.usesmalltaskbaricons.Margin = New System.Windows.Forms.Padding(2)
        Me.usesmalltaskbaricons.Name = "usesmalltaskbaricons"
        Me.usesmalltaskbaricons.Size = New System.Drawing.Size(187, 24)
        Me.usesmalltaskbaricons.TabIndex = 8
        Me.usesmalltaskbaricons.Text = "使用小任务栏图标"
        Me.ToolTip12.SetToolTip(Me.usesmalltaskbaricons, "这会使任务栏图标看起来更小。")
        Me.usesmalltaskbaricons.UseVisualStyleBackColor = True
        '
        'hideinactiveicons
        '
        Me.hideinactiveicons.AutoSize = True
        Me.hideinactiveicons.Location = New System.Drawing.Point(14, 80)
        Me.hideinactiveicons.Margin = New System.Windows.Forms.Padding(2)
        Me.hideinactiveicons.Name = "hideinactiveicons"
        Me.hideinactiveicons.Size = New System.Drawing.Size(312, 24)
        Me.hideinactiveicons.TabIndex = 5
        Me.hideinactiveicons.Text = "隐藏通知区域中的非活动图标"
        Me.ToolTip12.SetToolTip(Me.hideinactiveicons, "此选项将隐藏通知区域中未使用的图标。")
        Me.hideinactiveicons.UseVisualStyleBackColor = True
        '
        'TroubleshootUWT
        '
        Me.TroubleshootUWT.BackColor = System.Drawing.Color.White
        Me.TroubleshootUWT.Controls.Add(Me.Button4)
        Me.TroubleshootUWT.Controls.Add(Me.Label41)
        Me.TroubleshootUWT.Controls.Add(Me.LinkLabel10)
        Me.TroubleshootUWT.Controls.Add(Me.Label40)
        Me.TroubleshootUWT.Controls.Add(Me.Solution2)
        Me.TroubleshootUWT.Controls.Add(Me.Label39)
        Me.TroubleshootUWT.Controls.Add(Me.Solution1)
        Me.TroubleshootUWT.Controls.Add(Me.Label38)
        Me.TroubleshootUWT.Location = New System.Drawing.Point(4, 29)
        Me.TroubleshootUWT.Margin = New System.Windows.Forms.Padding(4)
        Me.TroubleshootUWT.Name = "TroubleshootUWT"
        Me.TroubleshootUWT.Padding = New System.Windows.Forms.Padding(4)
        Me.TroubleshootUWT.Size = New System.Drawing.Size(838, 609)
        Me.TroubleshootUWT.TabIndex = 22
        Me.TroubleshootUWT.Text = "Troubleshooting UWT"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(700, 102)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(105, 38)
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "Solution"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(20, 112)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(338, 20)
        Me.Label41.TabIndex = 7
        Me.Label41.Text = "3. ““恢复默认设置””选项在哪里？我找不到。"
        '
        'LinkLabel10
        '
        Me.LinkLabel10.AutoSize = True
        Me.LinkLabel10.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel10.Location = New System.Drawing.Point(696, 406)
        Me.LinkLabel10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel10.Name = "LinkLabel10"
        Me.LinkLabel10.Size = New System.Drawing.Size(92, 20)
        Me.LinkLabel10.TabIndex = 6
        Me.LinkLabel10.TabStop = True
        Me.LinkLabel10.Text = "支持链接"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(20, 406)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(363, 20)
        Me.Label40.TabIndex = 2
        Me.Label40.Text = "如果您有任何问题，可以通过以下方式联系我们："
        '
        'Solution2
        '
        Me.Solution2.Location = New System.Drawing.Point(700, 58)
        Me.Solution2.Margin = New System.Windows.Forms.Padding(4)
        Me.Solution2.Name = "Solution2"
        Me.Solution2.Size = New System.Drawing.Size(105, 38)
        Me.Solution2.TabIndex = 1
        Me.Solution2.Text = "Solution"
        Me.Solution2.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
    End Sub
End Class
