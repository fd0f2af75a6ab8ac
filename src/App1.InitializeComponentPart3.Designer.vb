Partial Class App1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(App1))
        Me.usethosepicswhich.UseVisualStyleBackColor = True
        '
        'sevenonbattery
        '
        Me.sevenonbattery.AutoSize = True
        Me.sevenonbattery.Location = New System.Drawing.Point(439, 62)
        Me.sevenonbattery.Margin = New System.Windows.Forms.Padding(2)
        Me.sevenonbattery.Name = "sevenonbattery"
        Me.sevenonbattery.Size = New System.Drawing.Size(256, 24)
        Me.sevenonbattery.TabIndex = 0
        Me.sevenonbattery.Text = "即使在电池供电下也启用幻灯片显示"
        Me.ToolTip12.SetToolTip(Me.sevenonbattery, "此选项可让您在笔记本电脑未充电时也能播放幻灯片。")
        Me.sevenonbattery.UseVisualStyleBackColor = True
        '
        'enableslideshow
        '
        Me.enableslideshow.AutoSize = True
        Me.enableslideshow.Location = New System.Drawing.Point(439, 29)
        Me.enableslideshow.Margin = New System.Windows.Forms.Padding(2)
        Me.enableslideshow.Name = "enableslideshow"
        Me.enableslideshow.Size = New System.Drawing.Size(147, 24)
        Me.enableslideshow.TabIndex = 0
        Me.enableslideshow.Text = "启用幻灯片显示"
        Me.ToolTip12.SetToolTip(Me.enableslideshow, "此选项将在锁定屏幕上启用 PC 设置中指定图片的幻灯片显示。")
        Me.enableslideshow.UseVisualStyleBackColor = True
        '
        'Windows_10
        '
        Me.Windows_10.BackColor = System.Drawing.Color.White
        Me.Windows_10.Controls.Add(Me.RemoveWindowsSpotlightLearnMore)
        Me.Windows_10.Controls.Add(Me.EnableStickers)
        Me.Windows_10.Controls.Add(Me.IncreaseJumpListItems)
        Me.Windows_10.Controls.Add(Me.EnableAccentForTitleBarsAndWindowBorders)
        Me.Windows_10.Controls.Add(Me.EnableAccentColorForStartAndTaskbar)
        Me.Windows_10.Controls.Add(Me.DisableTransparencyEffects)
        Me.Windows_10.Controls.Add(Me.EnableClassicAltTabMenu)
        Me.Windows_10.Controls.Add(Me.HideRecommendedListFromStart)
        Me.Windows_10.Controls.Add(Me.RemoveOpenInWindowsTerminal)
        Me.Windows_10.Controls.Add(Me.RestoreWindows10StyledCM)
        Me.Windows_10.Controls.Add(Me.RestoreRibbon)
        Me.Windows_10.Controls.Add(Me.HideWinDefenderIcon)
        Me.Windows_10.Controls.Add(Me.DisableInkWorkspace)
        Me.Windows_10.Controls.Add(Me.EnableSharePage)
        Me.Windows_10.Controls.Add(Me.DisableQuickAction)
        Me.Windows_10.Controls.Add(Me.inactivecolor)
        Me.Windows_10.Controls.Add(Me.Label6)
        Me.Windows_10.Controls.Add(Me.GroupBox9)
        Me.Windows_10.Controls.Add(Me.useIncreasedTaskbarTransparency)
        Me.Windows_10.Controls.Add(Me.GroupBox24)
        Me.Windows_10.Controls.Add(Me.dontreplacecmd)
        Me.Windows_10.Controls.Add(Me.GroupBox22)
        Me.Windows_10.Location = New System.Drawing.Point(4, 29)
        Me.Windows_10.Margin = New System.Windows.Forms.Padding(4)
        Me.Windows_10.Name = "Windows_10"
        Me.Windows_10.Padding = New System.Windows.Forms.Padding(4)
        Me.Windows_10.Size = New System.Drawing.Size(838, 609)
        Me.Windows_10.TabIndex = 20
        Me.Windows_10.Text = "Windows 11"
        '
        'RemoveWindowsSpotlightLearnMore
        '
        Me.RemoveWindowsSpotlightLearnMore.AutoSize = True
        Me.RemoveWindowsSpotlightLearnMore.Location = New System.Drawing.Point(16, 358)
        Me.RemoveWindowsSpotlightLearnMore.Name = "RemoveWindowsSpotlightLearnMore"
        Me.RemoveWindowsSpotlightLearnMore.Size = New System.Drawing.Size(385, 24)
        Me.RemoveWindowsSpotlightLearnMore.TabIndex = 33
        Me.RemoveWindowsSpotlightLearnMore.Text = "移除 Windows 聚焦" & Global.Microsoft.VisualBasic.ChrW(8220) & "了解更多" & Global.Microsoft.VisualBasic.ChrW(8221) & "桌面图标"
        Me.ToolTip12.SetToolTip(Me.RemoveWindowsSpotlightLearnMore, "移除在桌面壁纸上启用 Windows 聚焦时显示的" & Global.Microsoft.VisualBasic.ChrW(8220) & "了解更多" & Global.Microsoft.VisualBasic.ChrW(8221) & "按钮。")
        Me.RemoveWindowsSpotlightLearnMore.UseVisualStyleBackColor = True
        '
        'EnableStickers
        '
        Me.EnableStickers.AutoSize = True
        Me.EnableStickers.Location = New System.Drawing.Point(504, 328)
        Me.EnableStickers.Name = "EnableStickers"
        Me.EnableStickers.Size = New System.Drawing.Size(130, 24)
        Me.EnableStickers.TabIndex = 32
        Me.EnableStickers.Text = "启用贴纸"
        Me.ToolTip12.SetToolTip(Me.EnableStickers, "在桌面上下文菜单中启用添加/编辑贴纸选项。")
        Me.EnableStickers.UseVisualStyleBackColor = True
        '
        'IncreaseJumpListItems
        '
        Me.IncreaseJumpListItems.AutoSize = True
        Me.IncreaseJumpListItems.Location = New System.Drawing.Point(504, 298)
        Me.IncreaseJumpListItems.Name = "IncreaseJumpListItems"
        Me.IncreaseJumpListItems.Size = New System.Drawing.Size(260, 24)
        Me.IncreaseJumpListItems.TabIndex = 31
        Me.IncreaseJumpListItems.Text = "增加显示的跳转列表项"
        Me.ToolTip12.SetToolTip(Me.IncreaseJumpListItems, "允许任务栏跳转列表显示超过 13 个项目（如果可用）。")
        Me.IncreaseJumpListItems.UseVisualStyleBackColor = True
        '
        'EnableAccentForTitleBarsAndWindowBorders
        '
        Me.EnableAccentForTitleBarsAndWindowBorders.AutoSize = True
        Me.EnableAccentForTitleBarsAndWindowBorders.Location = New System.Drawing.Point(16, 328)
        Me.EnableAccentForTitleBarsAndWindowBorders.Name = "EnableAccentForTitleBarsAndWindowBorders"
        Me.EnableAccentForTitleBarsAndWindowBorders.Size = New System.Drawing.Size(398, 24)
        Me.EnableAccentForTitleBarsAndWindowBorders.TabIndex = 30
        Me.EnableAccentForTitleBarsAndWindowBorders.Text = "启用标题栏和窗口边框的强调色"
        Me.EnableAccentForTitleBarsAndWindowBorders.UseVisualStyleBackColor = True
        '
        'EnableAccentColorForStartAndTaskbar
        '
        Me.EnableAccentColorForStartAndTaskbar.AutoSize = True
        Me.EnableAccentColorForStartAndTaskbar.Location = New System.Drawing.Point(16, 298)
        Me.EnableAccentColorForStartAndTaskbar.Name = "EnableAccentColorForStartAndTaskbar"
        Me.EnableAccentColorForStartAndTaskbar.Size = New System.Drawing.Size(348, 24)
        Me.EnableAccentColorForStartAndTaskbar.TabIndex = 29
        Me.EnableAccentColorForStartAndTaskbar.Text = "启用" & Global.Microsoft.VisualBasic.ChrW(8220) & "开始" & Global.Microsoft.VisualBasic.ChrW(8221) & "菜单和任务栏的强调色"
        Me.EnableAccentColorForStartAndTaskbar.UseVisualStyleBackColor = True
        '
        'DisableTransparencyEffects
        '
        Me.DisableTransparencyEffects.AutoSize = True
        Me.DisableTransparencyEffects.Location = New System.Drawing.Point(504, 268)
        Me.DisableTransparencyEffects.Name = "DisableTransparencyEffects"
        Me.DisableTransparencyEffects.Size = New System.Drawing.Size(219, 24)
        Me.DisableTransparencyEffects.TabIndex = 28
        Me.DisableTransparencyEffects.Text = "禁用透明效果"
        Me.DisableTransparencyEffects.UseVisualStyleBackColor = True
        '
        'EnableClassicAltTabMenu
        '
        Me.EnableClassicAltTabMenu.AutoSize = True
        Me.EnableClassicAltTabMenu.Location = New System.Drawing.Point(16, 268)
        Me.EnableClassicAltTabMenu.Name = "EnableClassicAltTabMenu"
        Me.EnableClassicAltTabMenu.Size = New System.Drawing.Size(221, 24)
        Me.EnableClassicAltTabMenu.TabIndex = 27
        Me.EnableClassicAltTabMenu.Text = "启用经典 Alt+Tab 菜单"
        Me.EnableClassicAltTabMenu.UseVisualStyleBackColor = True
        '
        'HideRecommendedListFromStart
        '
        Me.HideRecommendedListFromStart.AutoSize = True
        Me.HideRecommendedListFromStart.Location = New System.Drawing.Point(504, 238)
        Me.HideRecommendedListFromStart.Name = "HideRecommendedListFromStart"
        Me.HideRecommendedListFromStart.Size = New System.Drawing.Size(308, 24)
        Me.HideRecommendedListFromStart.TabIndex = 26
        Me.HideRecommendedListFromStart.Text = "从" & Global.Microsoft.VisualBasic.ChrW(8220) & "开始" & Global.Microsoft.VisualBasic.ChrW(8221) & "菜单中隐藏推荐列表"
        Me.HideRecommendedListFromStart.UseVisualStyleBackColor = True
        '
        'RemoveOpenInWindowsTerminal
        '
        Me.RemoveOpenInWindowsTerminal.AutoSize = True
        Me.RemoveOpenInWindowsTerminal.Location = New System.Drawing.Point(16, 238)
        Me.RemoveOpenInWindowsTerminal.Name = "RemoveOpenInWindowsTerminal"
        Me.RemoveOpenInWindowsTerminal.Size = New System.Drawing.Size(470, 24)
        Me.RemoveOpenInWindowsTerminal.TabIndex = 25
        Me.RemoveOpenInWindowsTerminal.Text = "从桌面上下文菜单中移除" & Global.Microsoft.VisualBasic.ChrW(8220) & "在 Windows 终端中打开" & Global.Microsoft.VisualBasic.ChrW(8221)
        Me.RemoveOpenInWindowsTerminal.UseVisualStyleBackColor = True
        '
        'RestoreWindows10StyledCM
        '
        Me.RestoreWindows10StyledCM.AutoSize = True
        Me.RestoreWindows10StyledCM.Location = New System.Drawing.Point(504, 208)
        Me.RestoreWindows10StyledCM.Name = "RestoreWindows10StyledCM"
        Me.RestoreWindows10StyledCM.Size = New System.Drawing.Size(307, 24)
        Me.RestoreWindows10StyledCM.TabIndex = 24
        Me.RestoreWindows10StyledCM.Text = "恢复 Windows 10 风格的上下文菜单"
        Me.ToolTip12.SetToolTip(Me.RestoreWindows10StyledCM, "恢复类似于 Windows 10 风格的旧版右键上下文菜单。")
        Me.RestoreWindows10StyledCM.UseVisualStyleBackColor = True
        '
        'RestoreRibbon
        '
        Me.RestoreRibbon.AutoSize = True
        Me.RestoreRibbon.Location = New System.Drawing.Point(16, 209)
        Me.RestoreRibbon.Name = "RestoreRibbon"
        Me.RestoreRibbon.Size = New System.Drawing.Size(340, 24)
        Me.RestoreRibbon.TabIndex = 23
        Me.RestoreRibbon.Text = "恢复 Windows 10 文件资源管理器功能区视图"
        Me.RestoreRibbon.UseVisualStyleBackColor = True
        '
        'HideWinDefenderIcon
        '
        Me.HideWinDefenderIcon.AutoSize = True
        Me.HideWinDefenderIcon.Location = New System.Drawing.Point(16, 180)
        Me.HideWinDefenderIcon.Margin = New System.Windows.Forms.Padding(4)
        Me.HideWinDefenderIcon.Name = "HideWinDefenderIcon"
        Me.HideWinDefenderIcon.Size = New System.Drawing.Size(388, 24)
        Me.HideWinDefenderIcon.TabIndex = 22
        Me.HideWinDefenderIcon.Text = "在通知区域隐藏 Windows Defender 图标"
        Me.ToolTip12.SetToolTip(Me.HideWinDefenderIcon, "禁用挥之不去且烦人的 Windows Defender 图标。请注意，这不会禁用 Windows Defender，而只会禁用图标。")
        Me.HideWinDefenderIcon.UseVisualStyleBackColor = True
        '
        'DisableInkWorkspace
        '
        Me.DisableInkWorkspace.AutoSize = True
        Me.DisableInkWorkspace.Location = New System.Drawing.Point(504, 177)
        Me.DisableInkWorkspace.Margin = New System.Windows.Forms.Padding(4)
        Me.DisableInkWorkspace.Name = "DisableInkWorkspace"
        Me.DisableInkWorkspace.Size = New System.Drawing.Size(245, 24)
        Me.DisableInkWorkspace.TabIndex = 21
        Me.DisableInkWorkspace.Text = "禁用 Windows Ink 工作区"
        Me.ToolTip12.SetToolTip(Me.DisableInkWorkspace, "Windows Ink 工作区包含与笔相关的功能，例如便笺等。")
        Me.DisableInkWorkspace.UseVisualStyleBackColor = True
        '
        'EnableSharePage
        '
        Me.EnableSharePage.AutoSize = True
        Me.EnableSharePage.Location = New System.Drawing.Point(504, 148)
        Me.EnableSharePage.Margin = New System.Windows.Forms.Padding(4)
        Me.EnableSharePage.Name = "EnableSharePage"
        Me.EnableSharePage.Size = New System.Drawing.Size(226, 24)
        Me.EnableSharePage.TabIndex = 20
        Me.EnableSharePage.Text = "在" & Global.Microsoft.VisualBasic.ChrW(8220) & "设置" & Global.Microsoft.VisualBasic.ChrW(8221) & "中启用共享页面"
        Me.ToolTip12.SetToolTip(Me.EnableSharePage, "这将在" & Global.Microsoft.VisualBasic.ChrW(8220) & "设置" & Global.Microsoft.VisualBasic.ChrW(8221) & "->" & Global.Microsoft.VisualBasic.ChrW(8220) & "系统" & Global.Microsoft.VisualBasic.ChrW(8221) & "中启用一个新页面来控制共享选项。")
        Me.EnableSharePage.UseVisualStyleBackColor = True
        '
        'DisableQuickAction
        '
        Me.DisableQuickAction.AutoSize = True
        Me.DisableQuickAction.Location = New System.Drawing.Point(16, 151)
        Me.DisableQuickAction.Margin = New System.Windows.Forms.Padding(4)
        Me.DisableQuickAction.Name = "DisableQuickAction"
        Me.DisableQuickAction.Size = New System.Drawing.Size(333, 24)
        Me.DisableQuickAction.TabIndex = 18
        Me.DisableQuickAction.Text = "禁用操作中心的快速操作按钮"
        Me.ToolTip12.SetToolTip(Me.DisableQuickAction, "在折叠模式下，此调整会禁用操作中心的所有快速操作按钮。")
        Me.DisableQuickAction.UseVisualStyleBackColor = True
        '
        'inactivecolor
        '
        Me.inactivecolor.BackColor = System.Drawing.Color.DodgerBlue
        Me.inactivecolor.FlatAppearance.BorderSize = 0
        Me.inactivecolor.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DodgerBlue
        Me.inactivecolor.FlatAppearance.MouseOverBackColor = System.Drawing.Color.RoyalBlue
        Me.inactivecolor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.inactivecolor.ForeColor = System.Drawing.Color.White
        Me.inactivecolor.Location = New System.Drawing.Point(270, 396)
        Me.inactivecolor.Margin = New System.Windows.Forms.Padding(4)
        Me.inactivecolor.Name = "inactivecolor"
        Me.inactivecolor.Size = New System.Drawing.Size(148, 44)
        Me.inactivecolor.TabIndex = 16
        Me.inactivecolor.Text = "点击更改"
        Me.ToolTip12.SetToolTip(Me.inactivecolor, "当程序窗口未获得焦点时，其标题栏颜色与活动窗口不同。")
        Me.inactivecolor.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(25, 408)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(235, 20)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "自定义非活动标题栏颜色："
        Me.ToolTip12.SetToolTip(Me.Label6, "当程序窗口未获得焦点时，其标题栏颜色与活动窗口不同。")
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.ShowRecentFiles)
        Me.GroupBox9.Controls.Add(Me.ShowFreqFolders)
        Me.GroupBox9.Location = New System.Drawing.Point(307, 461)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Size = New System.Drawing.Size(252, 119)
        Me.GroupBox9.TabIndex = 14
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Quick Access"
        '
        'ShowRecentFiles
        '
        Me.ShowRecentFiles.AutoSize = True
        Me.ShowRecentFiles.Location = New System.Drawing.Point(21, 69)
        Me.ShowRecentFiles.Margin = New System.Windows.Forms.Padding(4)
        Me.ShowRecentFiles.Name = "ShowRecentFiles"
        Me.ShowRecentFiles.Size = New System.Drawing.Size(161, 24)
        Me.ShowRecentFiles.TabIndex = 9
        Me.ShowRecentFiles.Text = "显示" & Global.Microsoft.VisualBasic.ChrW(8220) & "最近使用的文件" & Global.Microsoft.VisualBasic.ChrW(8221)
        Me.ToolTip12.SetToolTip(Me.ShowRecentFiles, "Windows 11 在快速访问视图中默认显示最近打开的文件。")
        Me.ShowRecentFiles.UseVisualStyleBackColor = True
        '
        'ShowFreqFolders
        '
        Me.ShowFreqFolders.AutoSize = True
        Me.ShowFreqFolders.Location = New System.Drawing.Point(21, 29)
        Me.ShowFreqFolders.Margin = New System.Windows.Forms.Padding(4)
        Me.ShowFreqFolders.Name = "ShowFreqFolders"
        Me.ShowFreqFolders.Size = New System.Drawing.Size(193, 24)
        Me.ShowFreqFolders.TabIndex = 9
        Me.ShowFreqFolders.Text = "显示" & Global.Microsoft.VisualBasic.ChrW(8220) & "常用文件夹" & Global.Microsoft.VisualBasic.ChrW(8221)
        Me.ToolTip12.SetToolTip(Me.ShowFreqFolders, "Windows 11 在快速访问视图中默认显示经常访问的文件夹。")
        Me.ShowFreqFolders.UseVisualStyleBackColor = True
        '
        'useIncreasedTaskbarTransparency
        '
        Me.useIncreasedTaskbarTransparency.AutoSize = True
        Me.useIncreasedTaskbarTransparency.Location = New System.Drawing.Point(504, 119)
        Me.useIncreasedTaskbarTransparency.Margin = New System.Windows.Forms.Padding(4)
        Me.useIncreasedTaskbarTransparency.Name = "useIncreasedTaskbarTransparency"
        Me.useIncreasedTaskbarTransparency.Size = New System.Drawing.Size(265, 24)
        Me.useIncreasedTaskbarTransparency.TabIndex = 13
        Me.useIncreasedTaskbarTransparency.Text = "使用增强的任务栏透明度"
        Me.ToolTip12.SetToolTip(Me.useIncreasedTaskbarTransparency, "Windows 11 提供两种类型的任务栏透明度。此调整可在它们之间切换。")
        Me.useIncreasedTaskbarTransparency.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.enableAnimations)
        Me.GroupBox24.Controls.Add(Me.disableAnimations)
        Me.GroupBox24.Location = New System.Drawing.Point(16, 461)
        Me.GroupBox24.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox24.Size = New System.Drawing.Size(266, 119)
        Me.GroupBox24.TabIndex = 2
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "启动动画"
        '
        'enableAnimations
        '
        Me.enableAnimations.AutoSize = True
        Me.enableAnimations.BackColor = System.Drawing.Color.DodgerBlue
        Me.enableAnimations.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DodgerBlue
        Me.enableAnimations.FlatAppearance.MouseOverBackColor = System.Drawing.Color.RoyalBlue
        Me.enableAnimations.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.enableAnimations.ForeColor = System.Drawing.Color.White
        Me.enableAnimations.Location = New System.Drawing.Point(18, 69)
        Me.enableAnimations.Margin = New System.Windows.Forms.Padding(4)
        Me.enableAnimations.Name = "enableAnimations"
        Me.enableAnimations.Size = New System.Drawing.Size(231, 40)
        Me.enableAnimations.TabIndex = 0
        Me.enableAnimations.Text = "启用启动动画" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.enableAnimations.UseVisualStyleBackColor = False
        '
        'disableAnimations
        '
        Me.disableAnimations.AutoSize = True
        Me.disableAnimations.BackColor = System.Drawing.Color.DodgerBlue
        Me.disableAnimations.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DodgerBlue
        Me.disableAnimations.FlatAppearance.MouseOverBackColor = System.Drawing.Color.RoyalBlue
        Me.disableAnimations.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.disableAnimations.ForeColor = System.Drawing.Color.White
        Me.disableAnimations.Location = New System.Drawing.Point(18, 25)
        Me.disableAnimations.Margin = New System.Windows.Forms.Padding(4)
        Me.disableAnimations.Name = "disableAnimations"
        Me.disableAnimations.Size = New System.Drawing.Size(231, 40)
        Me.disableAnimations.TabIndex = 0
        Me.disableAnimations.Text = "禁用启动动画"
        Me.disableAnimations.UseVisualStyleBackColor = False
        '
        'dontreplacecmd
        '
        Me.dontreplacecmd.AutoSize = True
        Me.dontreplacecmd.Location = New System.Drawing.Point(16, 120)
        Me.dontreplacecmd.Margin = New System.Windows.Forms.Padding(2)
        Me.dontreplacecmd.Name = "dontreplacecmd"
        Me.dontreplacecmd.Size = New System.Drawing.Size(445, 24)
        Me.dontreplacecmd.TabIndex = 7
        Me.dontreplacecmd.Text = "在 Win+X 菜单中显示命令提示符而不是 PowerShell"
        Me.ToolTip12.SetToolTip(Me.dontreplacecmd, "WinX 菜单是右键单击" & Global.Microsoft.VisualBasic.ChrW(8220) & "开始" & Global.Microsoft.VisualBasic.ChrW(8221) & "按钮时显示的菜单。")
        Me.dontreplacecmd.UseVisualStyleBackColor = True
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.hideall)
        Me.GroupBox22.Controls.Add(Me.showsignout)
        Me.GroupBox22.Controls.Add(Me.showlock)
        Me.GroupBox22.Controls.Add(Me.showsleep)
        Me.GroupBox22.Controls.Add(Me.showhibernate)
        Me.GroupBox22.Location = New System.Drawing.Point(16, 8)
        Me.GroupBox22.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox22.Size = New System.Drawing.Size(804, 101)
        Me.GroupBox22.TabIndex = 1
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "自定义电源菜单和用户菜单"
        '
        'hideall
        '
        Me.hideall.AutoSize = True
        Me.hideall.Location = New System.Drawing.Point(369, 60)
        Me.hideall.Margin = New System.Windows.Forms.Padding(4)
        Me.hideall.Name = "hideall"
        Me.hideall.Size = New System.Drawing.Size(279, 24)
        Me.hideall.TabIndex = 0
        Me.hideall.Text = "隐藏电源选项中的所有选项"
        Me.hideall.UseVisualStyleBackColor = True
        '
        'showsignout
        '
        Me.showsignout.AutoSize = True
        Me.showsignout.Location = New System.Drawing.Point(15, 60)
        Me.showsignout.Margin = New System.Windows.Forms.Padding(4)
        Me.showsignout.Name = "showsignout"
        Me.showsignout.Size = New System.Drawing.Size(128, 24)
        Me.showsignout.TabIndex = 0
        Me.showsignout.Text = "显示退出"
        Me.showsignout.UseVisualStyleBackColor = True
        '
        'showlock
        '
        Me.showlock.AutoSize = True
        Me.showlock.Location = New System.Drawing.Point(688, 29)
        Me.showlock.Margin = New System.Windows.Forms.Padding(4)
        Me.showlock.Name = "showlock"
        Me.showlock.Size = New System.Drawing.Size(101, 24)
        Me.showlock.TabIndex = 0
        Me.showlock.Text = "显示锁定"
        Me.showlock.UseVisualStyleBackColor = True
        '
        'showsleep
        '
        Me.showsleep.AutoSize = True
        Me.showsleep.Location = New System.Drawing.Point(369, 28)
        Me.showsleep.Margin = New System.Windows.Forms.Padding(4)
        Me.showsleep.Name = "showsleep"
        Me.showsleep.Size = New System.Drawing.Size(108, 24)
        Me.showsleep.TabIndex = 0
        Me.showsleep.Text = "显示休眠"
        Me.showsleep.UseVisualStyleBackColor = True
        '
        'showhibernate
        '
        Me.showhibernate.AutoSize = True
        Me.showhibernate.Location = New System.Drawing.Point(16, 29)
        Me.showhibernate.Margin = New System.Windows.Forms.Padding(4)
        Me.showhibernate.Name = "showhibernate"
        Me.showhibernate.Size = New System.Drawing.Size(137, 24)
        Me.showhibernate.TabIndex = 0
        Me.showhibernate.Text = "Show Hibernate"
        Me.showhibernate.UseVisualStyleBackColor = True
        '
        'ThisPc
        '
        Me.ThisPc.BackColor = System.Drawing.Color.White
        Me.ThisPc.Controls.Add(Me.GroupBox26)
        Me.ThisPc.Controls.Add(Me.Label56)
        Me.ThisPc.Controls.Add(Me.controlpanelthispc)
        Me.ThisPc.Controls.Add(Me.personalizationthispc)
        Me.ThisPc.Controls.Add(Me.recyclebinthispc)
        Me.ThisPc.Controls.Add(Me.programsandfeaturesthispc)
        Me.ThisPc.Controls.Add(Me.troubleshootingthispc)
        Me.ThisPc.Controls.Add(Me.folderoptionsthispc)
        Me.ThisPc.Controls.Add(Me.networksharing)
        Me.ThisPc.Controls.Add(Me.poweroptions)
        Me.ThisPc.Controls.Add(Me.Useraccountsthispc)
        Me.ThisPc.Controls.Add(Me.onedrive)
        Me.ThisPc.Controls.Add(Me.displaythispc)
        Me.ThisPc.Controls.Add(Me.sysrestorethispc)
        Me.ThisPc.Controls.Add(Me.actioncenterthispc)
        Me.ThisPc.Controls.Add(Me.systemthispc)
        Me.ThisPc.Location = New System.Drawing.Point(4, 29)
        Me.ThisPc.Margin = New System.Windows.Forms.Padding(4)
        Me.ThisPc.Name = "ThisPc"
        Me.ThisPc.Padding = New System.Windows.Forms.Padding(4)
        Me.ThisPc.Size = New System.Drawing.Size(838, 609)
        Me.ThisPc.TabIndex = 19
        Me.ThisPc.Text = "This PC"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.ObjectsThisPC)
        Me.GroupBox26.Controls.Add(Me.downloadsthispc)
        Me.GroupBox26.Controls.Add(Me.documentsthispc)
        Me.GroupBox26.Controls.Add(Me.videosthispc)
        Me.GroupBox26.Controls.Add(Me.picturesthispc)
        Me.GroupBox26.Controls.Add(Me.musicthispc)
        Me.GroupBox26.Controls.Add(Me.desktopthispc)
        Me.GroupBox26.Location = New System.Drawing.Point(49, 392)
        Me.GroupBox26.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox26.Size = New System.Drawing.Size(739, 164)
        Me.GroupBox26.TabIndex = 7
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "自定义内置文件夹"
        '
        'ObjectsThisPC
        '
        Me.ObjectsThisPC.AutoSize = True
        Me.ObjectsThisPC.Location = New System.Drawing.Point(22, 116)
        Me.ObjectsThisPC.Margin = New System.Windows.Forms.Padding(4)
        Me.ObjectsThisPC.Name = "ObjectsThisPC"
        Me.ObjectsThisPC.Size = New System.Drawing.Size(104, 24)
        Me.ObjectsThisPC.TabIndex = 1
        Me.ObjectsThisPC.Text = "3D 对象"
        Me.ObjectsThisPC.UseVisualStyleBackColor = True
        '
        'downloadsthispc
        '
        Me.downloadsthispc.AutoSize = True
        Me.downloadsthispc.Location = New System.Drawing.Point(591, 34)
        Me.downloadsthispc.Margin = New System.Windows.Forms.Padding(4)
        Me.downloadsthispc.Name = "downloadsthispc"
        Me.downloadsthispc.Size = New System.Drawing.Size(106, 24)
        Me.downloadsthispc.TabIndex = 0
        Me.downloadsthispc.Text = "Downloads"
        Me.downloadsthispc.UseVisualStyleBackColor = True
        '
        'documentsthispc
        '
        Me.documentsthispc.AutoSize = True
        Me.documentsthispc.Location = New System.Drawing.Point(316, 34)
        Me.documentsthispc.Margin = New System.Windows.Forms.Padding(4)
        Me.documentsthispc.Name = "documentsthispc"
        Me.documentsthispc.Size = New System.Drawing.Size(106, 24)
        Me.documentsthispc.TabIndex = 0
        Me.documentsthispc.Text = "文档"
        Me.documentsthispc.UseVisualStyleBackColor = True
        '
        'videosthispc
        '
        Me.videosthispc.AutoSize = True
        Me.videosthispc.Location = New System.Drawing.Point(591, 75)
        Me.videosthispc.Margin = New System.Windows.Forms.Padding(4)
        Me.videosthispc.Name = "videosthispc"
        Me.videosthispc.Size = New System.Drawing.Size(76, 24)
        Me.videosthispc.TabIndex = 0
        Me.videosthispc.Text = "Videos"
        Me.videosthispc.UseVisualStyleBackColor = True
        '
        'picturesthispc
        '
        Me.picturesthispc.AutoSize = True
        Me.picturesthispc.Location = New System.Drawing.Point(316, 75)
        Me.picturesthispc.Margin = New System.Windows.Forms.Padding(4)
        Me.picturesthispc.Name = "picturesthispc"
        Me.picturesthispc.Size = New System.Drawing.Size(82, 24)
        Me.picturesthispc.TabIndex = 0
        Me.picturesthispc.Text = "图片"
        Me.picturesthispc.UseVisualStyleBackColor = True
        '
        'musicthispc
        '
        Me.musicthispc.AutoSize = True
        Me.musicthispc.Location = New System.Drawing.Point(22, 75)
        Me.musicthispc.Margin = New System.Windows.Forms.Padding(4)
        Me.musicthispc.Name = "musicthispc"
        Me.musicthispc.Size = New System.Drawing.Size(69, 24)
        Me.musicthispc.TabIndex = 0
        Me.musicthispc.Text = "Music"
        Me.musicthispc.UseVisualStyleBackColor = True
        '
        'desktopthispc
        '
        Me.desktopthispc.AutoSize = True
        Me.desktopthispc.Location = New System.Drawing.Point(22, 34)
        Me.desktopthispc.Margin = New System.Windows.Forms.Padding(4)
        Me.desktopthispc.Name = "desktopthispc"
        Me.desktopthispc.Size = New System.Drawing.Size(86, 24)
        Me.desktopthispc.TabIndex = 0
        Me.desktopthispc.Text = "Desktop"
        Me.desktopthispc.UseVisualStyleBackColor = True
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Segoe UI Light", 11.25!)
        Me.Label56.Location = New System.Drawing.Point(9, 9)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(660, 25)
        Me.Label56.TabIndex = 6
        Me.Label56.Text = "请使用以下选项在此电脑中添加/删除有用的系统设置："
        '
        'controlpanelthispc
        '
        Me.controlpanelthispc.AutoSize = True
        Me.controlpanelthispc.Location = New System.Drawing.Point(605, 218)
        Me.controlpanelthispc.Margin = New System.Windows.Forms.Padding(4)
        Me.controlpanelthispc.Name = "controlpanelthispc"
        Me.controlpanelthispc.Size = New System.Drawing.Size(119, 24)
        Me.controlpanelthispc.TabIndex = 0
        Me.controlpanelthispc.Text = "Control Panel"
        Me.controlpanelthispc.UseVisualStyleBackColor = True
        '
        'personalizationthispc
        '
        Me.personalizationthispc.AutoSize = True
        Me.personalizationthispc.Location = New System.Drawing.Point(605, 298)
        Me.personalizationthispc.Margin = New System.Windows.Forms.Padding(4)
        Me.personalizationthispc.Name = "personalizationthispc"
        Me.personalizationthispc.Size = New System.Drawing.Size(131, 24)
        Me.personalizationthispc.TabIndex = 0
        Me.personalizationthispc.Text = "Personalization"
        Me.personalizationthispc.UseVisualStyleBackColor = True
        '
        'recyclebinthispc
        '
        Me.recyclebinthispc.AutoSize = True
        Me.recyclebinthispc.Location = New System.Drawing.Point(24, 298)
        Me.recyclebinthispc.Margin = New System.Windows.Forms.Padding(4)
        Me.recyclebinthispc.Name = "recyclebinthispc"
        Me.recyclebinthispc.Size = New System.Drawing.Size(106, 24)
        Me.recyclebinthispc.TabIndex = 0
        Me.recyclebinthispc.Text = "回收站"
        Me.recyclebinthispc.UseVisualStyleBackColor = True
        '
        'programsandfeaturesthispc
        '
        Me.programsandfeaturesthispc.AutoSize = True
        Me.programsandfeaturesthispc.Location = New System.Drawing.Point(24, 258)
        Me.programsandfeaturesthispc.Margin = New System.Windows.Forms.Padding(4)
        Me.programsandfeaturesthispc.Name = "programsandfeaturesthispc"
        Me.programsandfeaturesthispc.Size = New System.Drawing.Size(182, 24)
        Me.programsandfeaturesthispc.TabIndex = 0
        Me.programsandfeaturesthispc.Text = "程序和功能"
        Me.programsandfeaturesthispc.UseVisualStyleBackColor = True
        '
        'troubleshootingthispc
        '
        Me.troubleshootingthispc.AutoSize = True
        Me.troubleshootingthispc.Location = New System.Drawing.Point(24, 218)
        Me.troubleshootingthispc.Margin = New System.Windows.Forms.Padding(4)
        Me.troubleshootingthispc.Name = "troubleshootingthispc"
        Me.troubleshootingthispc.Size = New System.Drawing.Size(139, 24)
        Me.troubleshootingthispc.TabIndex = 0
        Me.troubleshootingthispc.Text = "Troubleshooting"
        Me.troubleshootingthispc.UseVisualStyleBackColor = True
        '
        'folderoptionsthispc
        '
        Me.folderoptionsthispc.AutoSize = True
        Me.folderoptionsthispc.Location = New System.Drawing.Point(24, 178)
        Me.folderoptionsthispc.Margin = New System.Windows.Forms.Padding(4)
        Me.folderoptionsthispc.Name = "folderoptionsthispc"
        Me.folderoptionsthispc.Size = New System.Drawing.Size(169, 24)
        Me.folderoptionsthispc.TabIndex = 0
        Me.folderoptionsthispc.Text = "文件资源管理器选项"
        Me.folderoptionsthispc.UseVisualStyleBackColor = True
        '
        'networksharing
        '
        Me.networksharing.AutoSize = True
        Me.networksharing.Location = New System.Drawing.Point(24, 138)
        Me.networksharing.Margin = New System.Windows.Forms.Padding(4)
        Me.networksharing.Name = "networksharing"
        Me.networksharing.Size = New System.Drawing.Size(217, 24)
        Me.networksharing.TabIndex = 0
        Me.networksharing.Text = "网络和共享中心"
        Me.networksharing.UseVisualStyleBackColor = True
        '
        'poweroptions
        '
        Me.poweroptions.AutoSize = True
        Me.poweroptions.Location = New System.Drawing.Point(24, 98)
        Me.poweroptions.Margin = New System.Windows.Forms.Padding(4)
        Me.poweroptions.Name = "poweroptions"
        Me.poweroptions.Size = New System.Drawing.Size(127, 24)
        Me.poweroptions.TabIndex = 0
        Me.poweroptions.Text = "Power Options"
        Me.poweroptions.UseVisualStyleBackColor = True
        '
        'Useraccountsthispc
        '
        Me.Useraccountsthispc.AutoSize = True
        Me.Useraccountsthispc.Location = New System.Drawing.Point(605, 258)
        Me.Useraccountsthispc.Margin = New System.Windows.Forms.Padding(4)
        Me.Useraccountsthispc.Name = "Useraccountsthispc"
        Me.Useraccountsthispc.Size = New System.Drawing.Size(124, 24)
        Me.Useraccountsthispc.TabIndex = 0
        Me.Useraccountsthispc.Text = "User Accounts"
        Me.Useraccountsthispc.UseVisualStyleBackColor = True
        '
        'onedrive
        '
        Me.onedrive.AutoSize = True
        Me.onedrive.Location = New System.Drawing.Point(605, 178)
        Me.onedrive.Margin = New System.Windows.Forms.Padding(4)
        Me.onedrive.Name = "onedrive"
        Me.onedrive.Size = New System.Drawing.Size(93, 24)
        Me.onedrive.TabIndex = 0
        Me.onedrive.Text = "OneDrive"
        Me.onedrive.UseVisualStyleBackColor = True
        '
        'displaythispc
        '
        Me.displaythispc.AutoSize = True
        Me.displaythispc.Location = New System.Drawing.Point(605, 138)
        Me.displaythispc.Margin = New System.Windows.Forms.Padding(4)
        Me.displaythispc.Name = "displaythispc"
        Me.displaythispc.Size = New System.Drawing.Size(80, 24)
        Me.displaythispc.TabIndex = 0
        Me.displaythispc.Text = "显示"
        Me.displaythispc.UseVisualStyleBackColor = True
        '
        'sysrestorethispc
        '
        Me.sysrestorethispc.AutoSize = True
        Me.sysrestorethispc.Location = New System.Drawing.Point(605, 98)
        Me.sysrestorethispc.Margin = New System.Windows.Forms.Padding(4)
        Me.sysrestorethispc.Name = "sysrestorethispc"
        Me.sysrestorethispc.Size = New System.Drawing.Size(132, 24)
        Me.sysrestorethispc.TabIndex = 0
        Me.sysrestorethispc.Text = "System Restore"
        Me.sysrestorethispc.UseVisualStyleBackColor = True
        '
        'actioncenterthispc
        '
        Me.actioncenterthispc.AutoSize = True
        Me.actioncenterthispc.Location = New System.Drawing.Point(605, 58)
        Me.actioncenterthispc.Margin = New System.Windows.Forms.Padding(4)
        Me.actioncenterthispc.Name = "actioncenterthispc"
        Me.actioncenterthispc.Size = New System.Drawing.Size(121, 24)
        Me.actioncenterthispc.TabIndex = 0
        Me.actioncenterthispc.Text = "操作中心"
        Me.actioncenterthispc.UseVisualStyleBackColor = True
        '
        'systemthispc
        '
        Me.systemthispc.AutoSize = True
        Me.systemthispc.Location = New System.Drawing.Point(24, 58)
        Me.systemthispc.Margin = New System.Windows.Forms.Padding(4)
        Me.systemthispc.Name = "systemthispc"
        Me.systemthispc.Size = New System.Drawing.Size(78, 24)
        Me.systemthispc.TabIndex = 0
        Me.systemthispc.Text = "System"
        Me.systemthispc.UseVisualStyleBackColor = True
        '
        'OtherCustomizationTweaks
        '
        Me.OtherCustomizationTweaks.BackColor = System.Drawing.Color.White
        Me.OtherCustomizationTweaks.Controls.Add(Me.IncreaseSystemRestorePointsFrequency)
        Me.OtherCustomizationTweaks.Controls.Add(Me.EnableAutomaticRegistryBackups)
        Me.OtherCustomizationTweaks.Controls.Add(Me.DisableWindowsStartupSound)
        Me.OtherCustomizationTweaks.Controls.Add(Me.GroupBox6)
        Me.OtherCustomizationTweaks.Location = New System.Drawing.Point(4, 29)
        Me.OtherCustomizationTweaks.Name = "OtherCustomizationTweaks"
        Me.OtherCustomizationTweaks.Padding = New System.Windows.Forms.Padding(3)
        Me.OtherCustomizationTweaks.Size = New System.Drawing.Size(838, 609)
        Me.OtherCustomizationTweaks.TabIndex = 27
        Me.OtherCustomizationTweaks.Text = "Other"
        '
        'IncreaseSystemRestorePointsFrequency
        '
        Me.IncreaseSystemRestorePointsFrequency.AutoSize = True
        Me.IncreaseSystemRestorePointsFrequency.Location = New System.Drawing.Point(33, 242)
        Me.IncreaseSystemRestorePointsFrequency.Name = "IncreaseSystemRestorePointsFrequency"
        Me.IncreaseSystemRestorePointsFrequency.Size = New System.Drawing.Size(304, 24)
        Me.IncreaseSystemRestorePointsFrequency.TabIndex = 15
        Me.IncreaseSystemRestorePointsFrequency.Text = "增加系统还原点频率"
        Me.ToolTip12.SetToolTip(Me.IncreaseSystemRestorePointsFrequency, "增加系统还原点的创建频率。")
        Me.IncreaseSystemRestorePointsFrequency.UseVisualStyleBackColor = True
        '
        'EnableAutomaticRegistryBackups
        '
        Me.EnableAutomaticRegistryBackups.AutoSize = True
        Me.EnableAutomaticRegistryBackups.Location = New System.Drawing.Point(498, 212)
        Me.EnableAutomaticRegistryBackups.Name = "EnableAutomaticRegistryBackups"
        Me.EnableAutomaticRegistryBackups.Size = New System.Drawing.Size(264, 24)
        Me.EnableAutomaticRegistryBackups.TabIndex = 14
        Me.EnableAutomaticRegistryBackups.Text = "启用自动注册表备份"
        Me.ToolTip12.SetToolTip(Me.EnableAutomaticRegistryBackups, "启用定期注册表备份，以便轻松还原。")
        Me.EnableAutomaticRegistryBackups.UseVisualStyleBackColor = True
        '
        'DisableWindowsStartupSound
        '
        Me.DisableWindowsStartupSound.AutoSize = True
        Me.DisableWindowsStartupSound.Location = New System.Drawing.Point(33, 212)
        Me.DisableWindowsStartupSound.Name = "DisableWindowsStartupSound"
        Me.DisableWindowsStartupSound.Size = New System.Drawing.Size(244, 24)
        Me.DisableWindowsStartupSound.TabIndex = 13
        Me.DisableWindowsStartupSound.Text = "禁用 Windows 启动声音"
        Me.ToolTip12.SetToolTip(Me.DisableWindowsStartupSound, "禁用启动声音。")
        Me.DisableWindowsStartupSound.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.UseSharingWizard)
        Me.GroupBox6.Controls.Add(Me.PictureBox6)
        Me.GroupBox6.Controls.Add(Me.ShowEncryptedOrCompressedNTFSFilesInColor)
        Me.GroupBox6.Controls.Add(Me.PictureBox5)
        Me.GroupBox6.Controls.Add(Me.ShowPopupDescriptionForFolderAndDesktopItems)
        Me.GroupBox6.Controls.Add(Me.ShowDriveLetters)
        Me.GroupBox6.Controls.Add(Me.HideProtectedOSFiles)
        Me.GroupBox6.Controls.Add(Me.DisplayFileTypeInformationOnFolderTips)
        Me.GroupBox6.Controls.Add(Me.HideFolderMergeConflicts)
        Me.GroupBox6.Controls.Add(Me.PictureBox2)
        Me.GroupBox6.Controls.Add(Me.DisplayFileIconOnThumbnails)
        Me.GroupBox6.Controls.Add(Me.AlwaysShowIconsNeverThumbnails)
        Me.GroupBox6.Controls.Add(Me.PictureBox4)
        Me.GroupBox6.Location = New System.Drawing.Point(16, 9)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(805, 186)
        Me.GroupBox6.TabIndex = 6
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "文件资源管理器选项"
        '
        'UseSharingWizard
        '
        Me.UseSharingWizard.AutoSize = True
        Me.UseSharingWizard.Location = New System.Drawing.Point(482, 116)
        Me.UseSharingWizard.Name = "UseSharingWizard"
        Me.UseSharingWizard.Size = New System.Drawing.Size(155, 24)
        Me.UseSharingWizard.TabIndex = 12
        Me.UseSharingWizard.Text = "使用共享向导"
        Me.ToolTip12.SetToolTip(Me.UseSharingWizard, "此选项通过向导提供分步指导，简化网络上文件或文件夹的共享。")
        Me.UseSharingWizard.UseVisualStyleBackColor = True
        '
        'PictureBox6
        '
        Me.PictureBox6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox6.Image = My.Resources.question
        Me.PictureBox6.Location = New System.Drawing.Point(384, 146)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 11
        Me.PictureBox6.TabStop = False
        '
        'ShowEncryptedOrCompressedNTFSFilesInColor
        '
        Me.ShowEncryptedOrCompressedNTFSFilesInColor.AutoSize = True
        Me.ShowEncryptedOrCompressedNTFSFilesInColor.Location = New System.Drawing.Point(17, 146)
        Me.ShowEncryptedOrCompressedNTFSFilesInColor.Name = "ShowEncryptedOrCompressedNTFSFilesInColor"
        Me.ShowEncryptedOrCompressedNTFSFilesInColor.Size = New System.Drawing.Size(362, 24)
        Me.ShowEncryptedOrCompressedNTFSFilesInColor.TabIndex = 10
        Me.ShowEncryptedOrCompressedNTFSFilesInColor.Text = "以彩色显示加密或压缩的 NTFS 文件"
        Me.ToolTip12.SetToolTip(Me.ShowEncryptedOrCompressedNTFSFilesInColor, "启用后，此设置将以不同颜色显示使用 NTFS 文件系统的压缩或加密文件。")
        Me.ShowEncryptedOrCompressedNTFSFilesInColor.UseVisualStyleBackColor = True
        '
        'PictureBox5
        '
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Image = My.Resources.question
        Me.PictureBox5.Location = New System.Drawing.Point(411, 116)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 9
        Me.PictureBox5.TabStop = False
        '
        'ShowPopupDescriptionForFolderAndDesktopItems
        '
        Me.ShowPopupDescriptionForFolderAndDesktopItems.AutoSize = True
        Me.ShowPopupDescriptionForFolderAndDesktopItems.Location = New System.Drawing.Point(17, 116)
        Me.ShowPopupDescriptionForFolderAndDesktopItems.Name = "ShowPopupDescriptionForFolderAndDesktopItems"
        Me.ShowPopupDescriptionForFolderAndDesktopItems.Size = New System.Drawing.Size(390, 24)
        Me.ShowPopupDescriptionForFolderAndDesktopItems.TabIndex = 8
        Me.ShowPopupDescriptionForFolderAndDesktopItems.Text = "显示文件夹和桌面项目的弹出描述"
        Me.ToolTip12.SetToolTip(Me.ShowPopupDescriptionForFolderAndDesktopItems, "启用此选项后，当您将鼠标悬停在文件夹或桌面项目上时，会弹出一个包含相关信息的弹出窗口。")
        Me.ShowPopupDescriptionForFolderAndDesktopItems.UseVisualStyleBackColor = True
        '
        'ShowDriveLetters
        '
        Me.ShowDriveLetters.AutoSize = True
        Me.ShowDriveLetters.Location = New System.Drawing.Point(482, 86)
        Me.ShowDriveLetters.Name = "ShowDriveLetters"
        Me.ShowDriveLetters.Size = New System.Drawing.Size(149, 24)
        Me.ShowDriveLetters.TabIndex = 7
        Me.ShowDriveLetters.Text = "显示驱动器号"
        Me.ToolTip12.SetToolTip(Me.ShowDriveLetters, "启用此选项后，驱动器号（例如 C: 或 D:）将显示在文件资源管理器中的驱动器名称旁边。")
        Me.ShowDriveLetters.UseVisualStyleBackColor = True
        '
        'HideProtectedOSFiles
        '
        Me.HideProtectedOSFiles.AutoSize = True
        Me.HideProtectedOSFiles.Location = New System.Drawing.Point(17, 86)
        Me.HideProtectedOSFiles.Name = "HideProtectedOSFiles"
        Me.HideProtectedOSFiles.Size = New System.Drawing.Size(186, 24)
        Me.HideProtectedOSFiles.TabIndex = 6
        Me.HideProtectedOSFiles.Text = "隐藏受保护的操作系统文件"
        Me.ToolTip12.SetToolTip(Me.HideProtectedOSFiles, "此安全功能可防止用户查看并可能修改对操作系统运行至关重要的文件。")
        Me.HideProtectedOSFiles.UseVisualStyleBackColor = True
        '
        'DisplayFileTypeInformationOnFolderTips
        '
        Me.DisplayFileTypeInformationOnFolderTips.AutoSize = True
        Me.DisplayFileTypeInformationOnFolderTips.Location = New System.Drawing.Point(482, 56)
        Me.DisplayFileTypeInformationOnFolderTips.Name = "DisplayFileTypeInformationOnFolderTips"
        Me.DisplayFileTypeInformationOnFolderTips.Size = New System.Drawing.Size(315, 24)
        Me.DisplayFileTypeInformationOnFolderTips.TabIndex = 5
        Me.DisplayFileTypeInformationOnFolderTips.Text = "在文件夹提示中显示文件类型信息"
        Me.ToolTip12.SetToolTip(Me.DisplayFileTypeInformationOnFolderTips, "启用此选项后，当您将光标悬停在文件夹上时，会显示有关文件类型的更多详细信息。")
        Me.DisplayFileTypeInformationOnFolderTips.UseVisualStyleBackColor = True
        '
        'HideFolderMergeConflicts
        '
        Me.HideFolderMergeConflicts.AutoSize = True
        Me.HideFolderMergeConflicts.Location = New System.Drawing.Point(17, 26)
        Me.HideFolderMergeConflicts.Name = "HideFolderMergeConflicts"
        Me.HideFolderMergeConflicts.Size = New System.Drawing.Size(213, 24)
        Me.HideFolderMergeConflicts.TabIndex = 0
        Me.HideFolderMergeConflicts.Text = "隐藏文件夹合并冲突"
        Me.ToolTip12.SetToolTip(Me.HideFolderMergeConflicts, "在移动或复制操作期间显示或隐藏文件夹合并冲突。")
        Me.HideFolderMergeConflicts.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = My.Resources.question
        Me.PictureBox2.Location = New System.Drawing.Point(230, 26)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'DisplayFileIconOnThumbnails
        '
        Me.DisplayFileIconOnThumbnails.AutoSize = True
        Me.DisplayFileIconOnThumbnails.Location = New System.Drawing.Point(17, 56)
        Me.DisplayFileIconOnThumbnails.Name = "DisplayFileIconOnThumbnails"
        Me.DisplayFileIconOnThumbnails.Size = New System.Drawing.Size(235, 24)
        Me.DisplayFileIconOnThumbnails.TabIndex = 4
        Me.DisplayFileIconOnThumbnails.Text = "在缩略图上显示文件图标"
        Me.ToolTip12.SetToolTip(Me.DisplayFileIconOnThumbnails, "此设置在缩略图上显示一个小图标，指示与文件关联的应用程序。")
        Me.DisplayFileIconOnThumbnails.UseVisualStyleBackColor = True
        '
        'AlwaysShowIconsNeverThumbnails
        '
        Me.AlwaysShowIconsNeverThumbnails.AutoSize = True
        Me.AlwaysShowIconsNeverThumbnails.Location = New System.Drawing.Point(482, 26)
        Me.AlwaysShowIconsNeverThumbnails.Name = "AlwaysShowIconsNeverThumbnails"
        Me.AlwaysShowIconsNeverThumbnails.Size = New System.Drawing.Size(273, 24)
        Me.AlwaysShowIconsNeverThumbnails.TabIndex = 2
        Me.AlwaysShowIconsNeverThumbnails.Text = "始终显示图标，从不显示缩略图"
        Me.ToolTip12.SetToolTip(Me.AlwaysShowIconsNeverThumbnails, "在文件资源管理器中显示或隐藏缩略图")
        Me.AlwaysShowIconsNeverThumbnails.UseVisualStyleBackColor = True
        '
        'PictureBox4
        '
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Image = My.Resources.question
        Me.PictureBox4.Location = New System.Drawing.Point(760, 26)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 3
        Me.PictureBox4.TabStop = False
        '
        'UserAccounts
        '
        Me.UserAccounts.BackColor = System.Drawing.Color.White
        Me.UserAccounts.Controls.Add(Me.GroupBox10)
        Me.UserAccounts.Controls.Add(Me.GroupBox2)
        Me.UserAccounts.Controls.Add(Me.GroupBox1)
        Me.UserAccounts.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.UserAccounts.Location = New System.Drawing.Point(4, 29)
        Me.UserAccounts.Margin = New System.Windows.Forms.Padding(2)
        Me.UserAccounts.Name = "UserAccounts"
        Me.UserAccounts.Size = New System.Drawing.Size(838, 609)
        Me.UserAccounts.TabIndex = 4
        Me.UserAccounts.Text = "User Accounts"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.ComboBox1)
        Me.GroupBox10.Controls.Add(Me.Label27)
        Me.GroupBox10.Location = New System.Drawing.Point(14, 516)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox10.Size = New System.Drawing.Size(802, 80)
        Me.GroupBox10.TabIndex = 9
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "System Failure"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Automatically restart", "Show BSOD (Blue Screen of death)"})
        Me.ComboBox1.Location = New System.Drawing.Point(418, 29)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(308, 28)
        Me.ComboBox1.TabIndex = 1
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(11, 32)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(373, 20)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "系统因错误导致故障时应采取的措施："
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.RichTextBox1)
        Me.GroupBox2.Controls.Add(Me.TextBox1)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Location = New System.Drawing.Point(14, 365)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(802, 144)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "登录消息"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(491, 21)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(300, 118)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "1. 如果您想禁用登录消息，请将字段留空。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2. 必须填写两个字段才能显示消息。"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RichTextBox1.Location = New System.Drawing.Point(218, 79)
        Me.RichTextBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(232, 55)
        Me.RichTextBox1.TabIndex = 3
        Me.RichTextBox1.Text = ""
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(218, 29)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(232, 27)
        Me.TextBox1.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(16, 90)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(184, 20)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "标题后的消息文本"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(16, 35)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(118, 20)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "消息标题"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CommandLink3)
        Me.GroupBox1.Controls.Add(Me.CommandLink1)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.disablecad)
        Me.GroupBox1.Controls.Add(Me.enableverbose)
        Me.GroupBox1.Controls.Add(Me.enabledetectionof)
        Me.GroupBox1.Controls.Add(Me.enableadminapproval)
        Me.GroupBox1.Controls.Add(Me.enablevirtualization)
        Me.GroupBox1.Controls.Add(Me.disableswitching)
        Me.GroupBox1.Controls.Add(Me.disableupdatinggroup)
        Me.GroupBox1.Controls.Add(Me.CheckBox4)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 5)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(802, 349)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "调整"
        '
        'CommandLink3
        '
        Me.CommandLink3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CommandLink3.image = Nothing
        Me.CommandLink3.Location = New System.Drawing.Point(538, 136)
        Me.CommandLink3.Margin = New System.Windows.Forms.Padding(4)
        Me.CommandLink3.Name = "CommandLink3"
        Me.CommandLink3.Size = New System.Drawing.Size(254, 88)
        Me.CommandLink3.TabIndex = 8
        Me.CommandLink3.Text = "禁用内置管理员帐户"
        Me.CommandLink3.UseVisualStyleBackColor = True
        '
        'CommandLink1
        '
        Me.CommandLink1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CommandLink1.image = Nothing
        Me.CommandLink1.Location = New System.Drawing.Point(538, 26)
        Me.CommandLink1.Margin = New System.Windows.Forms.Padding(4)
        Me.CommandLink1.Name = "CommandLink1"
        Me.CommandLink1.Size = New System.Drawing.Size(254, 88)
        Me.CommandLink1.TabIndex = 8
        Me.CommandLink1.Text = "启用内置管理员帐户"
        Me.CommandLink1.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button6.image = Nothing
        Me.Button6.Location = New System.Drawing.Point(538, 246)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(254, 88)
        Me.Button6.TabIndex = 8
        Me.Button6.Text = "更改用户帐户控制设置"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'disablecad
        '
        Me.disablecad.AutoSize = True
        Me.disablecad.Location = New System.Drawing.Point(14, 282)
        Me.disablecad.Margin = New System.Windows.Forms.Padding(2)
        Me.disablecad.Name = "disablecad"
        Me.disablecad.Size = New System.Drawing.Size(351, 24)
        Me.disablecad.TabIndex = 3
        Me.disablecad.Text = "要求用户按 CTRL+ALT+DEL 键登录"
        Me.ToolTip12.SetToolTip(Me.disablecad, "登录时需要按 CTRL+ALT+DEL 键")
        Me.disablecad.UseVisualStyleBackColor = True
        '
        'enableverbose
        '
        Me.enableverbose.AutoSize = True
        Me.enableverbose.Location = New System.Drawing.Point(14, 252)
        Me.enableverbose.Margin = New System.Windows.Forms.Padding(2)
        Me.enableverbose.Name = "enableverbose"
        Me.enableverbose.Size = New System.Drawing.Size(247, 24)
        Me.enableverbose.TabIndex = 3
        Me.enableverbose.Text = "启用详细登录消息"
        Me.ToolTip12.SetToolTip(Me.enableverbose, "此调整允许在关机、注销或登录期间显示正在进行的所有操作。")
        Me.enableverbose.UseVisualStyleBackColor = True
        '
        'enabledetectionof
        '
        Me.enabledetectionof.AutoSize = True
        Me.enabledetectionof.Location = New System.Drawing.Point(14, 225)
        Me.enabledetectionof.Margin = New System.Windows.Forms.Padding(2)
        Me.enabledetectionof.Name = "enabledetectionof"
        Me.enabledetectionof.Size = New System.Drawing.Size(503, 24)
        Me.enabledetectionof.TabIndex = 3
        Me.enabledetectionof.Text = "启用应用程序安装检测并提示权限提升"
        Me.ToolTip12.SetToolTip(Me.enabledetectionof, "启用此功能后，需要提升权限才能安装的应用程序安装包将被启发式检测，并触发配置的权限提升提示。")
        Me.enabledetectionof.UseVisualStyleBackColor = True
        '
        'enableadminapproval
        '
        Me.enableadminapproval.AutoSize = True
        Me.enableadminapproval.Location = New System.Drawing.Point(14, 196)
        Me.enableadminapproval.Margin = New System.Windows.Forms.Padding(2)
        Me.enableadminapproval.Name = "enableadminapproval"
        Me.enableadminapproval.Size = New System.Drawing.Size(462, 24)
        Me.enableadminapproval.TabIndex = 3
        Me.enableadminapproval.Text = "为内置管理员帐户启用管理员批准模式"
        Me.ToolTip12.SetToolTip(Me.enableadminapproval, "使用此调整后，任何需要提升权限的操作都将提示用户批准。")
        Me.enableadminapproval.UseVisualStyleBackColor = True
        '
        'enablevirtualization
        '
        Me.enablevirtualization.AutoSize = True
        Me.enablevirtualization.Location = New System.Drawing.Point(14, 169)
        Me.enablevirtualization.Margin = New System.Windows.Forms.Padding(2)
        Me.enablevirtualization.Name = "enablevirtualization"
        Me.enablevirtualization.Size = New System.Drawing.Size(496, 24)
        Me.enablevirtualization.TabIndex = 3
        Me.enablevirtualization.Text = "启用将文件和注册表写入失败虚拟化到每个用户的位置"
        Me.ToolTip12.SetToolTip(Me.enablevirtualization, "此安全设置允许将旧版应用程序写入失败重定向到注册表和文件系统中指定的位置。")
        Me.enablevirtualization.UseVisualStyleBackColor = True
        '
        'disableswitching
        '
        Me.disableswitching.AutoSize = True
        Me.disableswitching.Location = New System.Drawing.Point(14, 140)
        Me.disableswitching.Margin = New System.Windows.Forms.Padding(2)
        Me.disableswitching.Name = "disableswitching"
        Me.disableswitching.Size = New System.Drawing.Size(383, 24)
        Me.disableswitching.TabIndex = 3
        Me.disableswitching.Text = "禁用提升权限时切换到安全桌面"
        Me.ToolTip12.SetToolTip(Me.disableswitching, resources.GetString("disableswitching.ToolTip"))
        Me.disableswitching.UseVisualStyleBackColor = True
        '
        'disableupdatinggroup
        '
        Me.disableupdatinggroup.AutoSize = True
        Me.disableupdatinggroup.Location = New System.Drawing.Point(14, 111)
        Me.disableupdatinggroup.Margin = New System.Windows.Forms.Padding(2)
        Me.disableupdatinggroup.Name = "disableupdatinggroup"
        Me.disableupdatinggroup.Size = New System.Drawing.Size(309, 24)
        Me.disableupdatinggroup.TabIndex = 3
        Me.disableupdatinggroup.Text = "禁用启动时更新组策略"
        Me.ToolTip12.SetToolTip(Me.disableupdatinggroup, "禁用组策略的更新过程可以加快启动速度")
        Me.disableupdatinggroup.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(14, 84)
        Me.CheckBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(324, 24)
        Me.CheckBox4.TabIndex = 6
        Me.CheckBox4.Text = "从登录屏幕移除关机任务"
        Me.ToolTip12.SetToolTip(Me.CheckBox4, "此选项将移除登录屏幕上的关机按钮")
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(14, 55)
        Me.CheckBox2.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(332, 24)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Text = "让用户在登录时输入用户名"
        Me.ToolTip12.SetToolTip(Me.CheckBox2, "此选项要求用户输入密码和用户名才能登录")
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(14, 28)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(355, 24)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "在登录屏幕上显示上次登录信息"
        Me.ToolTip12.SetToolTip(Me.CheckBox1, "此选项显示有关用户上次登录电脑时间的所有信息")
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Performance
        '
        Me.Performance.BackColor = System.Drawing.Color.White
        Me.Performance.Controls.Add(Me.DisableAllBackgroundApps)
        Me.Performance.Controls.Add(Me.DisableEdgeTabPreloading)
        Me.Performance.Controls.Add(Me.DisableEdgePreloading)
        Me.Performance.Controls.Add(Me.third)
        Me.Performance.Controls.Add(Me.second)
        Me.Performance.Controls.Add(Me.first)
        Me.Performance.Controls.Add(Me.resmonper)
        Me.Performance.Controls.Add(Me.CommandLink2)
        Me.Performance.Controls.Add(Me.turnoffsearchindexer)
        Me.Performance.Controls.Add(Me.disableautomaticfolderviewdis)
        Me.Performance.Controls.Add(Me.restartshellauto)
        Me.Performance.Controls.Add(Me.disablesmooth)
        Me.Performance.Controls.Add(Me.increasepriorityof)
        Me.Performance.Controls.Add(Me.disableprinterspool)
        Me.Performance.Controls.Add(Me.disablesuperfe)
        Me.Performance.Controls.Add(Me.disableprefetchser)
        Me.Performance.Controls.Add(Me.disablewinsecuritycenterservice)
        Me.Performance.Controls.Add(Me.disabletabletinout)
        Me.Performance.Controls.Add(Me.disablewintime)
        Me.Performance.Controls.Add(Me.autoendnonrespon)
        Me.Performance.Controls.Add(Me.thirdbar)
        Me.Performance.Controls.Add(Me.Label26)
        Me.Performance.Controls.Add(Me.secondbar)
        Me.Performance.Controls.Add(Me.Label25)
        Me.Performance.Controls.Add(Me.firstbar)
        Me.Performance.Controls.Add(Me.Label24)
        Me.Performance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
    End Sub

End Class
