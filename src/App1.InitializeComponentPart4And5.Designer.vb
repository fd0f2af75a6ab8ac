Partial Class App1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.Performance.Location = New System.Drawing.Point(4, 29)
        Me.Performance.Margin = New System.Windows.Forms.Padding(4)
        Me.Performance.Name = "Performance"
        Me.Performance.Size = New System.Drawing.Size(838, 609)
        Me.Performance.TabIndex = 13
        Me.Performance.Text = "Performance Tweaks"
        '
        'DisableAllBackgroundApps
        '
        Me.DisableAllBackgroundApps.AutoSize = True
        Me.DisableAllBackgroundApps.Location = New System.Drawing.Point(16, 150)
        Me.DisableAllBackgroundApps.Margin = New System.Windows.Forms.Padding(2)
        Me.DisableAllBackgroundApps.Name = "DisableAllBackgroundApps"
        Me.DisableAllBackgroundApps.Size = New System.Drawing.Size(185, 24)
        Me.DisableAllBackgroundApps.TabIndex = 6
        Me.DisableAllBackgroundApps.Text = "禁止所有应用在后台运行"
        Me.ToolTip12.SetToolTip(Me.DisableAllBackgroundApps, "阻止所有 Microsoft Store 应用在后台运行，以节省系统资源和电量。")
        Me.DisableAllBackgroundApps.UseVisualStyleBackColor = True
        '
        'DisableEdgeTabPreloading
        '
        Me.DisableEdgeTabPreloading.AutoSize = True
        Me.DisableEdgeTabPreloading.Location = New System.Drawing.Point(16, 216)
        Me.DisableEdgeTabPreloading.Margin = New System.Windows.Forms.Padding(2)
        Me.DisableEdgeTabPreloading.Name = "DisableEdgeTabPreloading"
        Me.DisableEdgeTabPreloading.Size = New System.Drawing.Size(283, 24)
        Me.DisableEdgeTabPreloading.TabIndex = 8
        Me.DisableEdgeTabPreloading.Text = "禁止 Microsoft Edge 预加载新标签页"
        Me.ToolTip12.SetToolTip(Me.DisableEdgeTabPreloading, "阻止 Microsoft Edge 在后台预先加载" & Global.Microsoft.VisualBasic.ChrW(8220) & "新标签页" & Global.Microsoft.VisualBasic.ChrW(8221) & "页面。")
        Me.DisableEdgeTabPreloading.UseVisualStyleBackColor = True
        '
        'DisableEdgePreloading
        '
        Me.DisableEdgePreloading.AutoSize = True
        Me.DisableEdgePreloading.Location = New System.Drawing.Point(16, 183)
        Me.DisableEdgePreloading.Margin = New System.Windows.Forms.Padding(2)
        Me.DisableEdgePreloading.Name = "DisableEdgePreloading"
        Me.DisableEdgePreloading.Size = New System.Drawing.Size(283, 24)
        Me.DisableEdgePreloading.TabIndex = 7
        Me.DisableEdgePreloading.Text = "禁止 Microsoft Edge 在启动时预加载"
        Me.ToolTip12.SetToolTip(Me.DisableEdgePreloading, "阻止 Microsoft Edge 在 Windows 启动时和空闲时于后台预先启动。")
        Me.DisableEdgePreloading.UseVisualStyleBackColor = True
        '
        'resmonper
        '
        Me.resmonper.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.resmonper.image = Nothing
        Me.resmonper.Location = New System.Drawing.Point(16, 440)
        Me.resmonper.Margin = New System.Windows.Forms.Padding(4)
        Me.resmonper.Name = "resmonper"
        Me.resmonper.Size = New System.Drawing.Size(380, 88)
        Me.resmonper.SupplementalExplaination = "实时查看 CPU、内存、磁盘和网络的使用情况。"
        Me.resmonper.TabIndex = 21
        Me.resmonper.Text = "资源监视器"
        Me.resmonper.UseVisualStyleBackColor = True
        '
        'CommandLink2
        '
        Me.CommandLink2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CommandLink2.image = Nothing
        Me.CommandLink2.Location = New System.Drawing.Point(430, 440)
        Me.CommandLink2.Margin = New System.Windows.Forms.Padding(4)
        Me.CommandLink2.Name = "CommandLink2"
        Me.CommandLink2.Size = New System.Drawing.Size(380, 88)
        Me.CommandLink2.SupplementalExplaination = "打开" & Global.Microsoft.VisualBasic.ChrW(8220) & "服务" & Global.Microsoft.VisualBasic.ChrW(8221) & "，查看、启动或停止 Windows 服务。"
        Me.CommandLink2.TabIndex = 22
        Me.CommandLink2.Text = "服务"
        Me.CommandLink2.UseVisualStyleBackColor = True
        '
        'turnoffsearchindexer
        '
        Me.turnoffsearchindexer.AutoSize = True
        Me.turnoffsearchindexer.Location = New System.Drawing.Point(430, 150)
        Me.turnoffsearchindexer.Margin = New System.Windows.Forms.Padding(2)
        Me.turnoffsearchindexer.Name = "turnoffsearchindexer"
        Me.turnoffsearchindexer.Size = New System.Drawing.Size(197, 24)
        Me.turnoffsearchindexer.TabIndex = 14
        Me.turnoffsearchindexer.Text = "关闭 Windows 搜索索引器"
        Me.ToolTip12.SetToolTip(Me.turnoffsearchindexer, "停止为文件建立搜索索引，从而减少磁盘活动。")
        Me.turnoffsearchindexer.UseVisualStyleBackColor = True
        '
        'disableautomaticfolderviewdis
        '
        Me.disableautomaticfolderviewdis.AutoSize = True
        Me.disableautomaticfolderviewdis.Location = New System.Drawing.Point(16, 315)
        Me.disableautomaticfolderviewdis.Margin = New System.Windows.Forms.Padding(2)
        Me.disableautomaticfolderviewdis.Name = "disableautomaticfolderviewdis"
        Me.disableautomaticfolderviewdis.Size = New System.Drawing.Size(185, 24)
        Me.disableautomaticfolderviewdis.TabIndex = 11
        Me.disableautomaticfolderviewdis.Text = "禁用文件夹类型自动识别"
        Me.ToolTip12.SetToolTip(Me.disableautomaticfolderviewdis, "阻止文件资源管理器根据文件夹内容自动更改文件夹视图。")
        Me.disableautomaticfolderviewdis.UseVisualStyleBackColor = True
        '
        'restartshellauto
        '
        Me.restartshellauto.AutoSize = True
        Me.restartshellauto.Location = New System.Drawing.Point(16, 282)
        Me.restartshellauto.Margin = New System.Windows.Forms.Padding(2)
        Me.restartshellauto.Name = "restartshellauto"
        Me.restartshellauto.Size = New System.Drawing.Size(185, 24)
        Me.restartshellauto.TabIndex = 10
        Me.restartshellauto.Text = "外壳崩溃时自动重新启动"
        Me.ToolTip12.SetToolTip(Me.restartshellauto, "Windows 资源管理器外壳崩溃或意外退出时自动重新启动它。")
        Me.restartshellauto.UseVisualStyleBackColor = True
        '
        'disablesmooth
        '
        Me.disablesmooth.AutoSize = True
        Me.disablesmooth.Location = New System.Drawing.Point(16, 348)
        Me.disablesmooth.Margin = New System.Windows.Forms.Padding(2)
        Me.disablesmooth.Name = "disablesmooth"
        Me.disablesmooth.Size = New System.Drawing.Size(110, 24)
        Me.disablesmooth.TabIndex = 12
        Me.disablesmooth.Text = "禁用平滑滚动"
        Me.ToolTip12.SetToolTip(Me.disablesmooth, "禁用列表和窗口的平滑滚动效果，使滚动响应更快。")
        Me.disablesmooth.UseVisualStyleBackColor = True
        '
        'increasepriorityof
        '
        Me.increasepriorityof.AutoSize = True
        Me.increasepriorityof.Location = New System.Drawing.Point(16, 381)
        Me.increasepriorityof.Margin = New System.Windows.Forms.Padding(2)
        Me.increasepriorityof.Name = "increasepriorityof"
        Me.increasepriorityof.Size = New System.Drawing.Size(158, 24)
        Me.increasepriorityof.TabIndex = 13
        Me.increasepriorityof.Text = "提高 IRQ8 的优先级"
        Me.ToolTip12.SetToolTip(Me.increasepriorityof, "提高系统 CMOS/实时时钟 (IRQ8) 的优先级，可以改善系统的响应速度。")
        Me.increasepriorityof.UseVisualStyleBackColor = True
        '
        'disableprinterspool
        '
        Me.disableprinterspool.AutoSize = True
        Me.disableprinterspool.Location = New System.Drawing.Point(430, 249)
        Me.disableprinterspool.Margin = New System.Windows.Forms.Padding(2)
        Me.disableprinterspool.Name = "disableprinterspool"
        Me.disableprinterspool.Size = New System.Drawing.Size(200, 24)
        Me.disableprinterspool.TabIndex = 17
        Me.disableprinterspool.Text = "禁用打印后台处理程序服务"
        Me.ToolTip12.SetToolTip(Me.disableprinterspool, "如果您不使用打印机，可以禁用打印后台处理程序服务以节省资源。")
        Me.disableprinterspool.UseVisualStyleBackColor = True
        '
        'disablesuperfe
        '
        Me.disablesuperfe.AutoSize = True
        Me.disablesuperfe.Location = New System.Drawing.Point(430, 183)
        Me.disablesuperfe.Margin = New System.Windows.Forms.Padding(2)
        Me.disablesuperfe.Name = "disablesuperfe"
        Me.disablesuperfe.Size = New System.Drawing.Size(138, 24)
        Me.disablesuperfe.TabIndex = 15
        Me.disablesuperfe.Text = "禁用 SuperFetch"
        Me.ToolTip12.SetToolTip(Me.disablesuperfe, "禁用 SuperFetch，它会把常用的程序预先加载到内存中。")
        Me.disablesuperfe.UseVisualStyleBackColor = True
        '
        'disableprefetchser
        '
        Me.disableprefetchser.AutoSize = True
        Me.disableprefetchser.Location = New System.Drawing.Point(430, 216)
        Me.disableprefetchser.Margin = New System.Windows.Forms.Padding(2)
        Me.disableprefetchser.Name = "disableprefetchser"
        Me.disableprefetchser.Size = New System.Drawing.Size(183, 24)
        Me.disableprefetchser.TabIndex = 16
        Me.disableprefetchser.Text = "禁用预读取 (Prefetch)"
        Me.ToolTip12.SetToolTip(Me.disableprefetchser, "禁用预读取，Windows 将不再记录和预先加载启动时使用的文件。")
        Me.disableprefetchser.UseVisualStyleBackColor = True
        '
        'disablewinsecuritycenterservice
        '
        Me.disablewinsecuritycenterservice.AutoSize = True
        Me.disablewinsecuritycenterservice.Location = New System.Drawing.Point(430, 282)
        Me.disablewinsecuritycenterservice.Margin = New System.Windows.Forms.Padding(2)
        Me.disablewinsecuritycenterservice.Name = "disablewinsecuritycenterservice"
        Me.disablewinsecuritycenterservice.Size = New System.Drawing.Size(140, 24)
        Me.disablewinsecuritycenterservice.TabIndex = 18
        Me.disablewinsecuritycenterservice.Text = "禁用安全中心服务"
        Me.ToolTip12.SetToolTip(Me.disablewinsecuritycenterservice, "禁用安全中心服务，它会监视并报告系统的安全设置。")
        Me.disablewinsecuritycenterservice.UseVisualStyleBackColor = True
        '
        'disabletabletinout
        '
        Me.disabletabletinout.AutoSize = True
        Me.disabletabletinout.Location = New System.Drawing.Point(430, 315)
        Me.disabletabletinout.Margin = New System.Windows.Forms.Padding(2)
        Me.disabletabletinout.Name = "disabletabletinout"
        Me.disabletabletinout.Size = New System.Drawing.Size(198, 24)
        Me.disabletabletinout.TabIndex = 19
        Me.disabletabletinout.Text = "禁用 Tablet PC 输入服务"
        Me.ToolTip12.SetToolTip(Me.disabletabletinout, "如果您不使用触控笔或触摸输入，可以禁用 Tablet PC 输入服务。")
        Me.disabletabletinout.UseVisualStyleBackColor = True
        '
        'disablewintime
        '
        Me.disablewintime.AutoSize = True
        Me.disablewintime.Location = New System.Drawing.Point(430, 348)
        Me.disablewintime.Margin = New System.Windows.Forms.Padding(2)
        Me.disablewintime.Name = "disablewintime"
        Me.disablewintime.Size = New System.Drawing.Size(182, 24)
        Me.disablewintime.TabIndex = 20
        Me.disablewintime.Text = "禁用 Windows 时间服务"
        Me.ToolTip12.SetToolTip(Me.disablewintime, "禁用 Windows 时间服务，系统将不再自动与时间服务器同步时钟。")
        Me.disablewintime.UseVisualStyleBackColor = True
        '
        'autoendnonrespon
        '
        Me.autoendnonrespon.AutoSize = True
        Me.autoendnonrespon.Location = New System.Drawing.Point(16, 249)
        Me.autoendnonrespon.Margin = New System.Windows.Forms.Padding(2)
        Me.autoendnonrespon.Name = "autoendnonrespon"
        Me.autoendnonrespon.Size = New System.Drawing.Size(200, 24)
        Me.autoendnonrespon.TabIndex = 9
        Me.autoendnonrespon.Text = "自动结束无响应的应用程序"
        Me.ToolTip12.SetToolTip(Me.autoendnonrespon, "关机或注销时自动结束没有响应的应用程序，不再等待或提示。")
        Me.autoendnonrespon.UseVisualStyleBackColor = True
        '
        'thirdbar
        '
        Me.thirdbar.AutoSize = False
        Me.thirdbar.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.thirdbar.LargeChange = 1000
        Me.thirdbar.Location = New System.Drawing.Point(300, 100)
        Me.thirdbar.Margin = New System.Windows.Forms.Padding(2)
        Me.thirdbar.Maximum = 20000
        Me.thirdbar.Minimum = 1000
        Me.thirdbar.Name = "thirdbar"
        Me.thirdbar.Size = New System.Drawing.Size(320, 29)
        Me.thirdbar.TabIndex = 4
        Me.thirdbar.TickFrequency = 1000
        Me.thirdbar.Value = 5000
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(16, 104)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(210, 20)
        Me.Label26.TabIndex = 4
        Me.Label26.Text = "等待服务关闭的时间（毫秒）："
        '
        'secondbar
        '
        Me.secondbar.AutoSize = False
        Me.secondbar.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.secondbar.LargeChange = 1000
        Me.secondbar.Location = New System.Drawing.Point(300, 60)
        Me.secondbar.Margin = New System.Windows.Forms.Padding(2)
        Me.secondbar.Maximum = 20000
        Me.secondbar.Minimum = 1000
        Me.secondbar.Name = "secondbar"
        Me.secondbar.Size = New System.Drawing.Size(320, 29)
        Me.secondbar.TabIndex = 2
        Me.secondbar.TickFrequency = 1000
        Me.secondbar.Value = 5000
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(16, 64)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(225, 20)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "判定应用无响应的时间（毫秒）："
        '
        'firstbar
        '
        Me.firstbar.AutoSize = False
        Me.firstbar.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.firstbar.LargeChange = 1000
        Me.firstbar.Location = New System.Drawing.Point(300, 20)
        Me.firstbar.Margin = New System.Windows.Forms.Padding(2)
        Me.firstbar.Maximum = 20000
        Me.firstbar.Minimum = 1000
        Me.firstbar.Name = "firstbar"
        Me.firstbar.Size = New System.Drawing.Size(320, 29)
        Me.firstbar.TabIndex = 0
        Me.firstbar.TickFrequency = 1000
        Me.firstbar.Value = 20000
        '
        'third
        '
        Me.third.Location = New System.Drawing.Point(640, 101)
        Me.third.Margin = New System.Windows.Forms.Padding(4)
        Me.third.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.third.Minimum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.third.Name = "third"
        Me.third.Size = New System.Drawing.Size(90, 27)
        Me.third.TabIndex = 5
        Me.third.Value = New Decimal(New Integer() {5000, 0, 0, 0})
        '
        'second
        '
        Me.second.Location = New System.Drawing.Point(640, 61)
        Me.second.Margin = New System.Windows.Forms.Padding(4)
        Me.second.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.second.Minimum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.second.Name = "second"
        Me.second.Size = New System.Drawing.Size(90, 27)
        Me.second.TabIndex = 3
        Me.second.Value = New Decimal(New Integer() {5000, 0, 0, 0})
        '
        'first
        '
        Me.first.Location = New System.Drawing.Point(640, 21)
        Me.first.Margin = New System.Windows.Forms.Padding(4)
        Me.first.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.first.Minimum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.first.Name = "first"
        Me.first.Size = New System.Drawing.Size(90, 27)
        Me.first.TabIndex = 1
        Me.first.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(16, 24)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(210, 20)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "等待应用关闭的时间（毫秒）："
        '
        'Privacy
        '
        Me.Privacy.BackColor = System.Drawing.Color.White
        Me.Privacy.Controls.Add(Me.DisableAppAccessUserAccount)
        Me.Privacy.Controls.Add(Me.DisableAppAccessMessages)
        Me.Privacy.Controls.Add(Me.DisableAppAccessMicrophone)
        Me.Privacy.Controls.Add(Me.DisableAppAccessCamera)
        Me.Privacy.Controls.Add(Me.DisableAppAccessCalender)
        Me.Privacy.Controls.Add(Me.DisableLocationAccess)
        Me.Privacy.Controls.Add(Me.DisableWiFiSense)
        Me.Privacy.Controls.Add(Me.DisableSyncSettings)
        Me.Privacy.Controls.Add(Me.Label3)
        Me.Privacy.Controls.Add(Me.disablepasswordreveal)
        Me.Privacy.Controls.Add(Me.disableapplicationtel)
        Me.Privacy.Controls.Add(Me.disableinventorycollector)
        Me.Privacy.Controls.Add(Me.Disablestepsrecorder)
        Me.Privacy.Controls.Add(Me.disablewindowsfeedback)
        Me.Privacy.Controls.Add(Me.Disablewebsearch)
        Me.Privacy.Controls.Add(Me.disablehanddatasharing)
        Me.Privacy.Controls.Add(Me.disableandresetadid)
        Me.Privacy.Controls.Add(Me.disablebiometrics)
        Me.Privacy.Controls.Add(Me.DisableWinUpdateSharing)
        Me.Privacy.Controls.Add(Me.disableapptelemetry)
        Me.Privacy.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Privacy.Location = New System.Drawing.Point(4, 29)
        Me.Privacy.Margin = New System.Windows.Forms.Padding(4)
        Me.Privacy.Name = "Privacy"
        Me.Privacy.Size = New System.Drawing.Size(838, 609)
        Me.Privacy.TabIndex = 25
        Me.Privacy.Text = "Privacy"
        '
        'DisableAppAccessUserAccount
        '
        Me.DisableAppAccessUserAccount.AutoSize = True
        Me.DisableAppAccessUserAccount.Location = New System.Drawing.Point(430, 314)
        Me.DisableAppAccessUserAccount.Margin = New System.Windows.Forms.Padding(2)
        Me.DisableAppAccessUserAccount.Name = "DisableAppAccessUserAccount"
        Me.DisableAppAccessUserAccount.Size = New System.Drawing.Size(170, 24)
        Me.DisableAppAccessUserAccount.TabIndex = 19
        Me.DisableAppAccessUserAccount.Text = "禁止应用访问帐户信息"
        Me.ToolTip12.SetToolTip(Me.DisableAppAccessUserAccount, "阻止应用访问您的姓名、头像和其他帐户信息。")
        Me.DisableAppAccessUserAccount.UseVisualStyleBackColor = True
        '
        'DisableAppAccessMessages
        '
        Me.DisableAppAccessMessages.AutoSize = True
        Me.DisableAppAccessMessages.Location = New System.Drawing.Point(430, 281)
        Me.DisableAppAccessMessages.Margin = New System.Windows.Forms.Padding(2)
        Me.DisableAppAccessMessages.Name = "DisableAppAccessMessages"
        Me.DisableAppAccessMessages.Size = New System.Drawing.Size(185, 24)
        Me.DisableAppAccessMessages.TabIndex = 18
        Me.DisableAppAccessMessages.Text = "禁止应用读取或发送短信"
        Me.ToolTip12.SetToolTip(Me.DisableAppAccessMessages, "阻止应用读取或发送短信和彩信。")
        Me.DisableAppAccessMessages.UseVisualStyleBackColor = True
        '
        'DisableAppAccessMicrophone
        '
        Me.DisableAppAccessMicrophone.AutoSize = True
        Me.DisableAppAccessMicrophone.Location = New System.Drawing.Point(430, 215)
        Me.DisableAppAccessMicrophone.Margin = New System.Windows.Forms.Padding(2)
        Me.DisableAppAccessMicrophone.Name = "DisableAppAccessMicrophone"
        Me.DisableAppAccessMicrophone.Size = New System.Drawing.Size(155, 24)
        Me.DisableAppAccessMicrophone.TabIndex = 16
        Me.DisableAppAccessMicrophone.Text = "禁止应用使用麦克风"
        Me.ToolTip12.SetToolTip(Me.DisableAppAccessMicrophone, "阻止应用使用您的麦克风。")
        Me.DisableAppAccessMicrophone.UseVisualStyleBackColor = True
        '
        'DisableAppAccessCamera
        '
        Me.DisableAppAccessCamera.AutoSize = True
        Me.DisableAppAccessCamera.Location = New System.Drawing.Point(430, 182)
        Me.DisableAppAccessCamera.Margin = New System.Windows.Forms.Padding(2)
        Me.DisableAppAccessCamera.Name = "DisableAppAccessCamera"
        Me.DisableAppAccessCamera.Size = New System.Drawing.Size(140, 24)
        Me.DisableAppAccessCamera.TabIndex = 15
        Me.DisableAppAccessCamera.Text = "禁止应用使用相机"
        Me.ToolTip12.SetToolTip(Me.DisableAppAccessCamera, "阻止应用使用您的相机。")
        Me.DisableAppAccessCamera.UseVisualStyleBackColor = True
        '
        'DisableAppAccessCalender
        '
        Me.DisableAppAccessCalender.AutoSize = True
        Me.DisableAppAccessCalender.Location = New System.Drawing.Point(430, 248)
        Me.DisableAppAccessCalender.Margin = New System.Windows.Forms.Padding(2)
        Me.DisableAppAccessCalender.Name = "DisableAppAccessCalender"
        Me.DisableAppAccessCalender.Size = New System.Drawing.Size(140, 24)
        Me.DisableAppAccessCalender.TabIndex = 17
        Me.DisableAppAccessCalender.Text = "禁止应用访问日历"
        Me.ToolTip12.SetToolTip(Me.DisableAppAccessCalender, "阻止应用访问您的日历。")
        Me.DisableAppAccessCalender.UseVisualStyleBackColor = True
        '
        'DisableLocationAccess
        '
        Me.DisableLocationAccess.AutoSize = True
        Me.DisableLocationAccess.Location = New System.Drawing.Point(430, 149)
        Me.DisableLocationAccess.Margin = New System.Windows.Forms.Padding(2)
        Me.DisableLocationAccess.Name = "DisableLocationAccess"
        Me.DisableLocationAccess.Size = New System.Drawing.Size(110, 24)
        Me.DisableLocationAccess.TabIndex = 14
        Me.DisableLocationAccess.Text = "禁用位置访问"
        Me.ToolTip12.SetToolTip(Me.DisableLocationAccess, "阻止 Windows 和应用访问此设备的位置。")
        Me.DisableLocationAccess.UseVisualStyleBackColor = True
        '
        'DisableWiFiSense
        '
        Me.DisableWiFiSense.AutoSize = True
        Me.DisableWiFiSense.Location = New System.Drawing.Point(430, 83)
        Me.DisableWiFiSense.Margin = New System.Windows.Forms.Padding(2)
        Me.DisableWiFiSense.Name = "DisableWiFiSense"
        Me.DisableWiFiSense.Size = New System.Drawing.Size(128, 24)
        Me.DisableWiFiSense.TabIndex = 12
        Me.DisableWiFiSense.Text = "禁用 WLAN 感知"
        Me.ToolTip12.SetToolTip(Me.DisableWiFiSense, "禁用 WLAN 感知，不再自动连接建议的开放热点和联系人共享的网络。")
        Me.DisableWiFiSense.UseVisualStyleBackColor = True
        '
        'DisableSyncSettings
        '
        Me.DisableSyncSettings.AutoSize = True
        Me.DisableSyncSettings.Location = New System.Drawing.Point(430, 116)
        Me.DisableSyncSettings.Margin = New System.Windows.Forms.Padding(2)
        Me.DisableSyncSettings.Name = "DisableSyncSettings"
        Me.DisableSyncSettings.Size = New System.Drawing.Size(110, 24)
        Me.DisableSyncSettings.TabIndex = 13
        Me.DisableSyncSettings.Text = "禁止同步设置"
        Me.ToolTip12.SetToolTip(Me.DisableSyncSettings, "阻止 Windows 将您的设置同步到使用同一帐户的其他设备。")
        Me.DisableSyncSettings.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 14)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(210, 20)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "请使用以下选项保护您的隐私："
        '
        'disablepasswordreveal
        '
        Me.disablepasswordreveal.AutoSize = True
        Me.disablepasswordreveal.Location = New System.Drawing.Point(16, 347)
        Me.disablepasswordreveal.Margin = New System.Windows.Forms.Padding(2)
        Me.disablepasswordreveal.Name = "disablepasswordreveal"
        Me.disablepasswordreveal.Size = New System.Drawing.Size(140, 24)
        Me.disablepasswordreveal.TabIndex = 10
        Me.disablepasswordreveal.Text = "禁用密码显示按钮"
        Me.ToolTip12.SetToolTip(Me.disablepasswordreveal, "隐藏密码框中用于显示所输入密码的按钮。")
        Me.disablepasswordreveal.UseVisualStyleBackColor = True
        '
        'disableapplicationtel
        '
        Me.disableapplicationtel.AutoSize = True
        Me.disableapplicationtel.Location = New System.Drawing.Point(16, 83)
        Me.disableapplicationtel.Margin = New System.Windows.Forms.Padding(2)
        Me.disableapplicationtel.Name = "disableapplicationtel"
        Me.disableapplicationtel.Size = New System.Drawing.Size(140, 24)
        Me.disableapplicationtel.TabIndex = 2
        Me.disableapplicationtel.Text = "禁用应用程序遥测"
        Me.ToolTip12.SetToolTip(Me.disableapplicationtel, "关闭应用程序遥测，它会跟踪系统中应用程序的使用情况。")
        Me.disableapplicationtel.UseVisualStyleBackColor = True
        '
        'disableinventorycollector
        '
        Me.disableinventorycollector.AutoSize = True
        Me.disableinventorycollector.Location = New System.Drawing.Point(16, 116)
        Me.disableinventorycollector.Margin = New System.Windows.Forms.Padding(2)
        Me.disableinventorycollector.Name = "disableinventorycollector"
        Me.disableinventorycollector.Size = New System.Drawing.Size(125, 24)
        Me.disableinventorycollector.TabIndex = 3
        Me.disableinventorycollector.Text = "禁用清单收集器"
        Me.ToolTip12.SetToolTip(Me.disableinventorycollector, "阻止清单收集器向 Microsoft 发送系统中应用程序、文件和设备的信息。")
        Me.disableinventorycollector.UseVisualStyleBackColor = True
        '
        'Disablestepsrecorder
        '
        Me.Disablestepsrecorder.AutoSize = True
        Me.Disablestepsrecorder.Location = New System.Drawing.Point(16, 149)
        Me.Disablestepsrecorder.Margin = New System.Windows.Forms.Padding(2)
        Me.Disablestepsrecorder.Name = "Disablestepsrecorder"
        Me.Disablestepsrecorder.Size = New System.Drawing.Size(125, 24)
        Me.Disablestepsrecorder.TabIndex = 4
        Me.Disablestepsrecorder.Text = "禁用步骤记录器"
        Me.ToolTip12.SetToolTip(Me.Disablestepsrecorder, "关闭步骤记录器，它会记录用户在电脑上的操作步骤。")
        Me.Disablestepsrecorder.UseVisualStyleBackColor = True
        '
        'disablewindowsfeedback
        '
        Me.disablewindowsfeedback.AutoSize = True
        Me.disablewindowsfeedback.Location = New System.Drawing.Point(16, 182)
        Me.disablewindowsfeedback.Margin = New System.Windows.Forms.Padding(2)
        Me.disablewindowsfeedback.Name = "disablewindowsfeedback"
        Me.disablewindowsfeedback.Size = New System.Drawing.Size(182, 24)
        Me.disablewindowsfeedback.TabIndex = 5
        Me.disablewindowsfeedback.Text = "禁止 Windows 请求反馈"
        Me.ToolTip12.SetToolTip(Me.disablewindowsfeedback, "阻止 Windows 显示请求您提供反馈的通知。")
        Me.disablewindowsfeedback.UseVisualStyleBackColor = True
        '
        'Disablewebsearch
        '
        Me.Disablewebsearch.AutoSize = True
        Me.Disablewebsearch.Location = New System.Drawing.Point(16, 215)
        Me.Disablewebsearch.Margin = New System.Windows.Forms.Padding(2)
        Me.Disablewebsearch.Name = "Disablewebsearch"
        Me.Disablewebsearch.Size = New System.Drawing.Size(120, 24)
        Me.Disablewebsearch.TabIndex = 6
        Me.Disablewebsearch.Text = "禁用 Web 搜索"
        Me.ToolTip12.SetToolTip(Me.Disablewebsearch, "在" & Global.Microsoft.VisualBasic.ChrW(8220) & "开始" & Global.Microsoft.VisualBasic.ChrW(8221) & "菜单和任务栏中搜索时不再显示网页结果。")
        Me.Disablewebsearch.UseVisualStyleBackColor = True
        '
        'disablehanddatasharing
        '
        Me.disablehanddatasharing.AutoSize = True
        Me.disablehanddatasharing.Location = New System.Drawing.Point(16, 248)
        Me.disablehanddatasharing.Margin = New System.Windows.Forms.Padding(2)
        Me.disablehanddatasharing.Name = "disablehanddatasharing"
        Me.disablehanddatasharing.Size = New System.Drawing.Size(140, 24)
        Me.disablehanddatasharing.TabIndex = 7
        Me.disablehanddatasharing.Text = "禁用手写数据共享"
        Me.ToolTip12.SetToolTip(Me.disablehanddatasharing, "阻止手写识别的个性化数据被发送给 Microsoft。")
        Me.disablehanddatasharing.UseVisualStyleBackColor = True
        '
        'disableandresetadid
        '
        Me.disableandresetadid.AutoSize = True
        Me.disableandresetadid.Location = New System.Drawing.Point(16, 281)
        Me.disableandresetadid.Margin = New System.Windows.Forms.Padding(2)
        Me.disableandresetadid.Name = "disableandresetadid"
        Me.disableandresetadid.Size = New System.Drawing.Size(149, 24)
        Me.disableandresetadid.TabIndex = 8
        Me.disableandresetadid.Text = "禁用并重置广告 ID"
        Me.ToolTip12.SetToolTip(Me.disableandresetadid, "禁用广告 ID，应用将无法再根据您的使用情况提供个性化广告。")
        Me.disableandresetadid.UseVisualStyleBackColor = True
        '
        'disablebiometrics
        '
        Me.disablebiometrics.AutoSize = True
        Me.disablebiometrics.Location = New System.Drawing.Point(16, 314)
        Me.disablebiometrics.Margin = New System.Windows.Forms.Padding(2)
        Me.disablebiometrics.Name = "disablebiometrics"
        Me.disablebiometrics.Size = New System.Drawing.Size(110, 24)
        Me.disablebiometrics.TabIndex = 9
        Me.disablebiometrics.Text = "禁用生物识别"
        Me.ToolTip12.SetToolTip(Me.disablebiometrics, "禁用 Windows 生物识别功能，例如指纹和人脸登录。")
        Me.disablebiometrics.UseVisualStyleBackColor = True
        '
        'DisableWinUpdateSharing
        '
        Me.DisableWinUpdateSharing.AutoSize = True
        Me.DisableWinUpdateSharing.Location = New System.Drawing.Point(430, 50)
        Me.DisableWinUpdateSharing.Margin = New System.Windows.Forms.Padding(2)
        Me.DisableWinUpdateSharing.Name = "DisableWinUpdateSharing"
        Me.DisableWinUpdateSharing.Size = New System.Drawing.Size(182, 24)
        Me.DisableWinUpdateSharing.TabIndex = 11
        Me.DisableWinUpdateSharing.Text = "禁止 Windows 更新共享"
        Me.ToolTip12.SetToolTip(Me.DisableWinUpdateSharing, "阻止 Windows 通过传递优化与本地网络或 Internet 上的其他电脑共享更新。")
        Me.DisableWinUpdateSharing.UseVisualStyleBackColor = True
        '
        'disableapptelemetry
        '
        Me.disableapptelemetry.AutoSize = True
        Me.disableapptelemetry.Location = New System.Drawing.Point(16, 50)
        Me.disableapptelemetry.Margin = New System.Windows.Forms.Padding(2)
        Me.disableapptelemetry.Name = "disableapptelemetry"
        Me.disableapptelemetry.Size = New System.Drawing.Size(80, 24)
        Me.disableapptelemetry.TabIndex = 1
        Me.disableapptelemetry.Text = "禁用遥测"
        Me.ToolTip12.SetToolTip(Me.disableapptelemetry, "阻止 Windows 向 Microsoft 发送诊断和使用情况数据。")
        Me.disableapptelemetry.UseVisualStyleBackColor = True
        '
        'Security
        '
        Me.Security.BackColor = System.Drawing.Color.White
        Me.Security.Controls.Add(Me.GroupBox11)
        Me.Security.Controls.Add(Me.GroupBox4)
        Me.Security.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Security.Location = New System.Drawing.Point(4, 29)
        Me.Security.Margin = New System.Windows.Forms.Padding(4)
        Me.Security.Name = "Security"
        Me.Security.Size = New System.Drawing.Size(838, 609)
        Me.Security.TabIndex = 10
        Me.Security.Text = "Security Settings"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label2)
        Me.GroupBox11.Controls.Add(Me.disableonedrive)
        Me.GroupBox11.Controls.Add(Me.turnoffuser)
        Me.GroupBox11.Controls.Add(Me.disablewindowsdefender)
        Me.GroupBox11.Controls.Add(Me.disabledisplayper)
        Me.GroupBox11.Controls.Add(Me.disableaccesstotaskbarcon)
        Me.GroupBox11.Controls.Add(Me.disablewinupdate)
        Me.GroupBox11.Controls.Add(Me.disablewinmobilitycenter)
        Me.GroupBox11.Controls.Add(Me.disablechangingwallpaper)
        Me.GroupBox11.Controls.Add(Me.restrictaccesstotaskbarandstart)
        Me.GroupBox11.Controls.Add(Me.disableexplorercontextmenu)
        Me.GroupBox11.Controls.Add(Me.disablewinerrorreporting)
        Me.GroupBox11.Location = New System.Drawing.Point(16, 285)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox11.Size = New System.Drawing.Size(806, 240)
        Me.GroupBox11.TabIndex = 1
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Windows 组件"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 28)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(267, 20)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "禁用或限制以下 Windows 组件和功能："
        '
        'disableonedrive
        '
        Me.disableonedrive.AutoSize = True
        Me.disableonedrive.Location = New System.Drawing.Point(14, 114)
        Me.disableonedrive.Margin = New System.Windows.Forms.Padding(2)
        Me.disableonedrive.Name = "disableonedrive"
        Me.disableonedrive.Size = New System.Drawing.Size(122, 24)
        Me.disableonedrive.TabIndex = 3
        Me.disableonedrive.Text = "禁用 OneDrive"
        Me.ToolTip12.SetToolTip(Me.disableonedrive, "阻止使用 OneDrive 存储文件，并从文件资源管理器中隐藏它。")
        Me.disableonedrive.UseVisualStyleBackColor = True
        '
        'turnoffuser
        '
        Me.turnoffuser.AutoSize = True
        Me.turnoffuser.Location = New System.Drawing.Point(14, 143)
        Me.turnoffuser.Margin = New System.Windows.Forms.Padding(2)
        Me.turnoffuser.Name = "turnoffuser"
        Me.turnoffuser.Size = New System.Drawing.Size(110, 24)
        Me.turnoffuser.TabIndex = 4
        Me.turnoffuser.Text = "关闭用户跟踪"
        Me.ToolTip12.SetToolTip(Me.turnoffuser, "Windows 将不再记录您运行的程序和打开的文件。")
        Me.turnoffuser.UseVisualStyleBackColor = True
        '
        'disablewindowsdefender
        '
        Me.disablewindowsdefender.AutoSize = True
        Me.disablewindowsdefender.Location = New System.Drawing.Point(14, 56)
        Me.disablewindowsdefender.Margin = New System.Windows.Forms.Padding(2)
        Me.disablewindowsdefender.Name = "disablewindowsdefender"
        Me.disablewindowsdefender.Size = New System.Drawing.Size(186, 24)
        Me.disablewindowsdefender.TabIndex = 1
        Me.disablewindowsdefender.Text = "禁用 Windows Defender"
        Me.ToolTip12.SetToolTip(Me.disablewindowsdefender, "关闭 Windows Defender 防病毒。仅在您已安装其他防病毒软件时使用。")
        Me.disablewindowsdefender.UseVisualStyleBackColor = True
        '
        'disabledisplayper
        '
        Me.disabledisplayper.AutoSize = True
        Me.disabledisplayper.Location = New System.Drawing.Point(410, 85)
        Me.disabledisplayper.Margin = New System.Windows.Forms.Padding(2)
        Me.disabledisplayper.Name = "disabledisplayper"
        Me.disabledisplayper.Size = New System.Drawing.Size(140, 24)
        Me.disabledisplayper.TabIndex = 8
        Me.disabledisplayper.Text = "禁止更改显示设置"
        Me.disabledisplayper.UseVisualStyleBackColor = True
        '
        'disableaccesstotaskbarcon
        '
        Me.disableaccesstotaskbarcon.AutoSize = True
        Me.disableaccesstotaskbarcon.Location = New System.Drawing.Point(410, 114)
        Me.disableaccesstotaskbarcon.Margin = New System.Windows.Forms.Padding(2)
        Me.disableaccesstotaskbarcon.Name = "disableaccesstotaskbarcon"
        Me.disableaccesstotaskbarcon.Size = New System.Drawing.Size(170, 24)
        Me.disableaccesstotaskbarcon.TabIndex = 9
        Me.disableaccesstotaskbarcon.Text = "禁用任务栏上下文菜单"
        Me.disableaccesstotaskbarcon.UseVisualStyleBackColor = True
        '
        'disablewinupdate
        '
        Me.disablewinupdate.AutoSize = True
        Me.disablewinupdate.Location = New System.Drawing.Point(14, 85)
        Me.disablewinupdate.Margin = New System.Windows.Forms.Padding(2)
        Me.disablewinupdate.Name = "disablewinupdate"
        Me.disablewinupdate.Size = New System.Drawing.Size(152, 24)
        Me.disablewinupdate.TabIndex = 2
        Me.disablewinupdate.Text = "禁用 Windows 更新"
        Me.ToolTip12.SetToolTip(Me.disablewinupdate, "阻止 Windows 自动下载和安装更新。")
        Me.disablewinupdate.UseVisualStyleBackColor = True
        '
        'disablewinmobilitycenter
        '
        Me.disablewinmobilitycenter.AutoSize = True
        Me.disablewinmobilitycenter.Location = New System.Drawing.Point(14, 201)
        Me.disablewinmobilitycenter.Margin = New System.Windows.Forms.Padding(2)
        Me.disablewinmobilitycenter.Name = "disablewinmobilitycenter"
        Me.disablewinmobilitycenter.Size = New System.Drawing.Size(182, 24)
        Me.disablewinmobilitycenter.TabIndex = 6
        Me.disablewinmobilitycenter.Text = "禁用 Windows 移动中心"
        Me.disablewinmobilitycenter.UseVisualStyleBackColor = True
        '
        'disablechangingwallpaper
        '
        Me.disablechangingwallpaper.AutoSize = True
        Me.disablechangingwallpaper.Location = New System.Drawing.Point(410, 56)
        Me.disablechangingwallpaper.Margin = New System.Windows.Forms.Padding(2)
        Me.disablechangingwallpaper.Name = "disablechangingwallpaper"
        Me.disablechangingwallpaper.Size = New System.Drawing.Size(140, 24)
        Me.disablechangingwallpaper.TabIndex = 7
        Me.disablechangingwallpaper.Text = "禁止更改桌面壁纸"
        Me.disablechangingwallpaper.UseVisualStyleBackColor = True
        '
        'restrictaccesstotaskbarandstart
        '
        Me.restrictaccesstotaskbarandstart.AutoSize = True
        Me.restrictaccesstotaskbarandstart.Location = New System.Drawing.Point(410, 172)
        Me.restrictaccesstotaskbarandstart.Margin = New System.Windows.Forms.Padding(2)
        Me.restrictaccesstotaskbarandstart.Name = "restrictaccesstotaskbarandstart"
        Me.restrictaccesstotaskbarandstart.Size = New System.Drawing.Size(246, 24)
        Me.restrictaccesstotaskbarandstart.TabIndex = 11
        Me.restrictaccesstotaskbarandstart.Text = "禁止更改任务栏和" & Global.Microsoft.VisualBasic.ChrW(8220) & "开始" & Global.Microsoft.VisualBasic.ChrW(8221) & "菜单设置"
        Me.restrictaccesstotaskbarandstart.UseVisualStyleBackColor = True
        '
        'disableexplorercontextmenu
        '
        Me.disableexplorercontextmenu.AutoSize = True
        Me.disableexplorercontextmenu.Location = New System.Drawing.Point(410, 143)
        Me.disableexplorercontextmenu.Margin = New System.Windows.Forms.Padding(2)
        Me.disableexplorercontextmenu.Name = "disableexplorercontextmenu"
        Me.disableexplorercontextmenu.Size = New System.Drawing.Size(230, 24)
        Me.disableexplorercontextmenu.TabIndex = 10
        Me.disableexplorercontextmenu.Text = "禁用文件资源管理器上下文菜单"
        Me.disableexplorercontextmenu.UseVisualStyleBackColor = True
        '
        'disablewinerrorreporting
        '
        Me.disablewinerrorreporting.AutoSize = True
        Me.disablewinerrorreporting.Location = New System.Drawing.Point(14, 172)
        Me.disablewinerrorreporting.Margin = New System.Windows.Forms.Padding(2)
        Me.disablewinerrorreporting.Name = "disablewinerrorreporting"
        Me.disablewinerrorreporting.Size = New System.Drawing.Size(182, 24)
        Me.disablewinerrorreporting.TabIndex = 5
        Me.disablewinerrorreporting.Text = "禁用 Windows 错误报告"
        Me.disablewinerrorreporting.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.DisableTimeline)
        Me.GroupBox4.Controls.Add(Me.disablesnapins)
        Me.GroupBox4.Controls.Add(Me.disableadminshares)
        Me.GroupBox4.Controls.Add(Me.disablefolderoptionsmenu)
        Me.GroupBox4.Controls.Add(Me.disableencryptingfile)
        Me.GroupBox4.Controls.Add(Me.disablesysrestore)
        Me.GroupBox4.Controls.Add(Me.disablecmndprompt)
        Me.GroupBox4.Controls.Add(Me.disablewinkeyshortcuts)
        Me.GroupBox4.Controls.Add(Me.disabletskmngr)
        Me.GroupBox4.Controls.Add(Me.disablecontrlpanel)
        Me.GroupBox4.Controls.Add(Me.disableautologon)
        Me.GroupBox4.Controls.Add(Me.disabletheability)
        Me.GroupBox4.Controls.Add(Me.disabletheabilityofshutdown)
        Me.GroupBox4.Controls.Add(Me.disableuseraccountcontrol)
        Me.GroupBox4.Controls.Add(Me.disableregedit)
        Me.GroupBox4.Location = New System.Drawing.Point(16, 8)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(806, 270)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "系统限制"
        '
        'DisableTimeline
        '
        Me.DisableTimeline.AutoSize = True
        Me.DisableTimeline.Location = New System.Drawing.Point(410, 202)
        Me.DisableTimeline.Margin = New System.Windows.Forms.Padding(2)
        Me.DisableTimeline.Name = "DisableTimeline"
        Me.DisableTimeline.Size = New System.Drawing.Size(95, 24)
        Me.DisableTimeline.TabIndex = 14
        Me.DisableTimeline.Text = "禁用时间线"
        Me.ToolTip12.SetToolTip(Me.DisableTimeline, "禁用时间线（活动历史记录），Windows 将不再收集您的活动。")
        Me.DisableTimeline.UseVisualStyleBackColor = True
        '
        'disablesnapins
        '
        Me.disablesnapins.AutoSize = True
        Me.disablesnapins.Location = New System.Drawing.Point(14, 202)
        Me.disablesnapins.Margin = New System.Windows.Forms.Padding(2)
        Me.disablesnapins.Name = "disablesnapins"
        Me.disablesnapins.Size = New System.Drawing.Size(150, 24)
        Me.disablesnapins.TabIndex = 6
        Me.disablesnapins.Text = "禁用 MMC 管理单元"
        Me.ToolTip12.SetToolTip(Me.disablesnapins, "阻止用户打开 Microsoft 管理控制台 (MMC) 管理单元。")
        Me.disablesnapins.UseVisualStyleBackColor = True
        '
        'disableadminshares
        '
        Me.disableadminshares.AutoSize = True
        Me.disableadminshares.Location = New System.Drawing.Point(410, 57)
        Me.disableadminshares.Margin = New System.Windows.Forms.Padding(2)
        Me.disableadminshares.Name = "disableadminshares"
        Me.disableadminshares.Size = New System.Drawing.Size(110, 24)
        Me.disableadminshares.TabIndex = 9
        Me.disableadminshares.Text = "禁用管理共享"
        Me.ToolTip12.SetToolTip(Me.disableadminshares, "禁用 C$、ADMIN$ 等默认的管理共享。")
        Me.disableadminshares.UseVisualStyleBackColor = True
        '
        'disablefolderoptionsmenu
        '
        Me.disablefolderoptionsmenu.AutoSize = True
        Me.disablefolderoptionsmenu.Location = New System.Drawing.Point(14, 231)
        Me.disablefolderoptionsmenu.Margin = New System.Windows.Forms.Padding(2)
        Me.disablefolderoptionsmenu.Name = "disablefolderoptionsmenu"
        Me.disablefolderoptionsmenu.Size = New System.Drawing.Size(171, 24)
        Me.disablefolderoptionsmenu.TabIndex = 7
        Me.disablefolderoptionsmenu.Text = "禁用" & Global.Microsoft.VisualBasic.ChrW(8220) & "文件夹选项" & Global.Microsoft.VisualBasic.ChrW(8221) & "菜单"
        Me.ToolTip12.SetToolTip(Me.disablefolderoptionsmenu, "从文件资源管理器中移除" & Global.Microsoft.VisualBasic.ChrW(8220) & "文件夹选项" & Global.Microsoft.VisualBasic.ChrW(8221) & "，用户将无法更改文件夹设置。")
        Me.disablefolderoptionsmenu.UseVisualStyleBackColor = True
        '
        'disableencryptingfile
        '
        Me.disableencryptingfile.AutoSize = True
        Me.disableencryptingfile.Location = New System.Drawing.Point(410, 86)
        Me.disableencryptingfile.Margin = New System.Windows.Forms.Padding(2)
        Me.disableencryptingfile.Name = "disableencryptingfile"
        Me.disableencryptingfile.Size = New System.Drawing.Size(158, 24)
        Me.disableencryptingfile.TabIndex = 10
        Me.disableencryptingfile.Text = "禁用文件加密 (EFS)"
        Me.ToolTip12.SetToolTip(Me.disableencryptingfile, "禁用加密文件系统 (EFS)，用户将无法加密文件和文件夹。")
        Me.disableencryptingfile.UseVisualStyleBackColor = True
        '
        'disablesysrestore
        '
        Me.disablesysrestore.AutoSize = True
        Me.disablesysrestore.Location = New System.Drawing.Point(14, 173)
        Me.disablesysrestore.Margin = New System.Windows.Forms.Padding(2)
        Me.disablesysrestore.Name = "disablesysrestore"
        Me.disablesysrestore.Size = New System.Drawing.Size(110, 24)
        Me.disablesysrestore.TabIndex = 5
        Me.disablesysrestore.Text = "禁用系统还原"
        Me.ToolTip12.SetToolTip(Me.disablesysrestore, "关闭系统还原，Windows 将不再创建还原点。")
        Me.disablesysrestore.UseVisualStyleBackColor = True
        '
        'disablecmndprompt
        '
        Me.disablecmndprompt.AutoSize = True
        Me.disablecmndprompt.Location = New System.Drawing.Point(14, 57)
        Me.disablecmndprompt.Margin = New System.Windows.Forms.Padding(2)
        Me.disablecmndprompt.Name = "disablecmndprompt"
        Me.disablecmndprompt.Size = New System.Drawing.Size(125, 24)
        Me.disablecmndprompt.TabIndex = 1
        Me.disablecmndprompt.Text = "禁用命令提示符"
        Me.disablecmndprompt.UseVisualStyleBackColor = True
        '
        'disablewinkeyshortcuts
        '
        Me.disablewinkeyshortcuts.AutoSize = True
        Me.disablewinkeyshortcuts.Location = New System.Drawing.Point(410, 115)
        Me.disablewinkeyshortcuts.Margin = New System.Windows.Forms.Padding(2)
        Me.disablewinkeyshortcuts.Name = "disablewinkeyshortcuts"
        Me.disablewinkeyshortcuts.Size = New System.Drawing.Size(212, 24)
        Me.disablewinkeyshortcuts.TabIndex = 11
        Me.disablewinkeyshortcuts.Text = "禁用 Windows 徽标键快捷键"
        Me.disablewinkeyshortcuts.UseVisualStyleBackColor = True
        '
        'disabletskmngr
        '
        Me.disabletskmngr.AutoSize = True
        Me.disabletskmngr.Location = New System.Drawing.Point(14, 86)
        Me.disabletskmngr.Margin = New System.Windows.Forms.Padding(2)
        Me.disabletskmngr.Name = "disabletskmngr"
        Me.disabletskmngr.Size = New System.Drawing.Size(125, 24)
        Me.disabletskmngr.TabIndex = 2
        Me.disabletskmngr.Text = "禁用任务管理器"
        Me.disabletskmngr.UseVisualStyleBackColor = True
        '
        'disablecontrlpanel
        '
        Me.disablecontrlpanel.AutoSize = True
        Me.disablecontrlpanel.Location = New System.Drawing.Point(14, 115)
        Me.disablecontrlpanel.Margin = New System.Windows.Forms.Padding(2)
        Me.disablecontrlpanel.Name = "disablecontrlpanel"
        Me.disablecontrlpanel.Size = New System.Drawing.Size(110, 24)
        Me.disablecontrlpanel.TabIndex = 3
        Me.disablecontrlpanel.Text = "禁用控制面板"
        Me.disablecontrlpanel.UseVisualStyleBackColor = True
        '
        'disableautologon
        '
        Me.disableautologon.AutoSize = True
        Me.disableautologon.Location = New System.Drawing.Point(410, 28)
        Me.disableautologon.Margin = New System.Windows.Forms.Padding(2)
        Me.disableautologon.Name = "disableautologon"
        Me.disableautologon.Size = New System.Drawing.Size(110, 24)
        Me.disableautologon.TabIndex = 8
        Me.disableautologon.Text = "禁用自动登录"
        Me.ToolTip12.SetToolTip(Me.disableautologon, "禁止 Windows 在启动时自动登录用户帐户。")
        Me.disableautologon.UseVisualStyleBackColor = True
        '
        'disabletheability
        '
        Me.disabletheability.AutoSize = True
        Me.disabletheability.Location = New System.Drawing.Point(410, 144)
        Me.disabletheability.Margin = New System.Windows.Forms.Padding(2)
        Me.disabletheability.Name = "disabletheability"
        Me.disabletheability.Size = New System.Drawing.Size(80, 24)
        Me.disabletheability.TabIndex = 12
        Me.disabletheability.Text = "禁用注销"
        Me.disabletheability.UseVisualStyleBackColor = True
        '
        'disabletheabilityofshutdown
        '
        Me.disabletheabilityofshutdown.AutoSize = True
        Me.disabletheabilityofshutdown.Location = New System.Drawing.Point(410, 173)
        Me.disabletheabilityofshutdown.Margin = New System.Windows.Forms.Padding(2)
        Me.disabletheabilityofshutdown.Name = "disabletheabilityofshutdown"
        Me.disabletheabilityofshutdown.Size = New System.Drawing.Size(80, 24)
        Me.disabletheabilityofshutdown.TabIndex = 13
        Me.disabletheabilityofshutdown.Text = "禁用关机"
        Me.disabletheabilityofshutdown.UseVisualStyleBackColor = True
        '
        'disableuseraccountcontrol
        '
        Me.disableuseraccountcontrol.AutoSize = True
        Me.disableuseraccountcontrol.Location = New System.Drawing.Point(14, 144)
        Me.disableuseraccountcontrol.Margin = New System.Windows.Forms.Padding(2)
        Me.disableuseraccountcontrol.Name = "disableuseraccountcontrol"
        Me.disableuseraccountcontrol.Size = New System.Drawing.Size(188, 24)
        Me.disableuseraccountcontrol.TabIndex = 4
        Me.disableuseraccountcontrol.Text = "禁用用户帐户控制 (UAC)"
        Me.disableuseraccountcontrol.UseVisualStyleBackColor = True
        '
        'disableregedit
        '
        Me.disableregedit.AutoSize = True
        Me.disableregedit.Location = New System.Drawing.Point(14, 28)
        Me.disableregedit.Margin = New System.Windows.Forms.Padding(2)
        Me.disableregedit.Name = "disableregedit"
        Me.disableregedit.Size = New System.Drawing.Size(140, 24)
        Me.disableregedit.TabIndex = 0
        Me.disableregedit.Text = "禁用注册表编辑器"
        Me.disableregedit.UseVisualStyleBackColor = True
        '
        'IE
        '
        Me.IE.BackColor = System.Drawing.Color.White
        Me.IE.Controls.Add(Me.GroupBox14)
        Me.IE.Controls.Add(Me.GroupBox8)
        Me.IE.Controls.Add(Me.GroupBox3)
        Me.IE.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.IE.Location = New System.Drawing.Point(4, 29)
        Me.IE.Margin = New System.Windows.Forms.Padding(4)
        Me.IE.Name = "IE"
        Me.IE.Size = New System.Drawing.Size(838, 609)
        Me.IE.TabIndex = 15
        Me.IE.Text = "Internet Explorer"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.enablesmartscreen)
        Me.GroupBox14.Controls.Add(Me.enabledom)
        Me.GroupBox14.Controls.Add(Me.usesoftwarerendering)
        Me.GroupBox14.Controls.Add(Me.showhttpserror)
        Me.GroupBox14.Controls.Add(Me.disablescriptdebug)
        Me.GroupBox14.Controls.Add(Me.enablethirdparty)
        Me.GroupBox14.Controls.Add(Me.disableactivescripting)
        Me.GroupBox14.Controls.Add(Me.disablescriptingofjava)
        Me.GroupBox14.Location = New System.Drawing.Point(16, 396)
        Me.GroupBox14.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox14.Size = New System.Drawing.Size(806, 152)
        Me.GroupBox14.TabIndex = 2
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "安全和高级"
        '
        'enablesmartscreen
        '
        Me.enablesmartscreen.AutoSize = True
        Me.enablesmartscreen.Location = New System.Drawing.Point(14, 28)
        Me.enablesmartscreen.Margin = New System.Windows.Forms.Padding(2)
        Me.enablesmartscreen.Name = "enablesmartscreen"
        Me.enablesmartscreen.Size = New System.Drawing.Size(199, 24)
        Me.enablesmartscreen.TabIndex = 0
        Me.enablesmartscreen.Text = "启用 SmartScreen 筛选器"
        Me.ToolTip12.SetToolTip(Me.enablesmartscreen, "SmartScreen 筛选器可帮助您识别已报告的仿冒网站和恶意软件网站。")
        Me.enablesmartscreen.UseVisualStyleBackColor = True
        '
        'enabledom
        '
        Me.enabledom.AutoSize = True
        Me.enabledom.Location = New System.Drawing.Point(14, 57)
        Me.enabledom.Margin = New System.Windows.Forms.Padding(2)
        Me.enabledom.Name = "enabledom"
        Me.enabledom.Size = New System.Drawing.Size(120, 24)
        Me.enabledom.TabIndex = 1
        Me.enabledom.Text = "启用 DOM 存储"
        Me.ToolTip12.SetToolTip(Me.enabledom, "允许网站在您的电脑上存储数据（DOM 存储）。")
        Me.enabledom.UseVisualStyleBackColor = True
        '
        'usesoftwarerendering
        '
        Me.usesoftwarerendering.AutoSize = True
        Me.usesoftwarerendering.Location = New System.Drawing.Point(410, 28)
        Me.usesoftwarerendering.Margin = New System.Windows.Forms.Padding(2)
        Me.usesoftwarerendering.Name = "usesoftwarerendering"
        Me.usesoftwarerendering.Size = New System.Drawing.Size(225, 24)
        Me.usesoftwarerendering.TabIndex = 4
        Me.usesoftwarerendering.Text = "使用软件呈现而不是 GPU 呈现"
        Me.ToolTip12.SetToolTip(Me.usesoftwarerendering, "使用软件呈现代替 GPU 硬件加速来显示网页，可以解决某些显卡的显示问题。")
        Me.usesoftwarerendering.UseVisualStyleBackColor = True
        '
        'showhttpserror
        '
        Me.showhttpserror.AutoSize = True
        Me.showhttpserror.Location = New System.Drawing.Point(410, 57)
        Me.showhttpserror.Margin = New System.Windows.Forms.Padding(2)
        Me.showhttpserror.Name = "showhttpserror"
        Me.showhttpserror.Size = New System.Drawing.Size(188, 24)
        Me.showhttpserror.TabIndex = 5
        Me.showhttpserror.Text = "显示友好 HTTP 错误消息"
        Me.ToolTip12.SetToolTip(Me.showhttpserror, "服务器返回错误时显示简化的友好错误页面，而不是服务器的原始消息。")
        Me.showhttpserror.UseVisualStyleBackColor = True
        '
        'disablescriptdebug
        '
        Me.disablescriptdebug.AutoSize = True
        Me.disablescriptdebug.Location = New System.Drawing.Point(410, 86)
        Me.disablescriptdebug.Margin = New System.Windows.Forms.Padding(2)
        Me.disablescriptdebug.Name = "disablescriptdebug"
        Me.disablescriptdebug.Size = New System.Drawing.Size(110, 24)
        Me.disablescriptdebug.TabIndex = 6
        Me.disablescriptdebug.Text = "禁用脚本调试"
        Me.ToolTip12.SetToolTip(Me.disablescriptdebug, "禁用 Internet Explorer 中的脚本调试器。")
        Me.disablescriptdebug.UseVisualStyleBackColor = True
        '
        'enablethirdparty
        '
        Me.enablethirdparty.AutoSize = True
        Me.enablethirdparty.Location = New System.Drawing.Point(410, 115)
        Me.enablethirdparty.Margin = New System.Windows.Forms.Padding(2)
        Me.enablethirdparty.Name = "enablethirdparty"
        Me.enablethirdparty.Size = New System.Drawing.Size(170, 24)
        Me.enablethirdparty.TabIndex = 7
        Me.enablethirdparty.Text = "启用第三方浏览器扩展"
        Me.ToolTip12.SetToolTip(Me.enablethirdparty, "允许 Internet Explorer 运行第三方浏览器扩展（加载项）。")
        Me.enablethirdparty.UseVisualStyleBackColor = True
        '
        'disableactivescripting
        '
        Me.disableactivescripting.AutoSize = True
        Me.disableactivescripting.Location = New System.Drawing.Point(14, 86)
        Me.disableactivescripting.Margin = New System.Windows.Forms.Padding(2)
        Me.disableactivescripting.Name = "disableactivescripting"
        Me.disableactivescripting.Size = New System.Drawing.Size(110, 24)
        Me.disableactivescripting.TabIndex = 2
        Me.disableactivescripting.Text = "禁用活动脚本"
        Me.ToolTip12.SetToolTip(Me.disableactivescripting, "在 Internet 区域中禁止运行活动脚本。")
        Me.disableactivescripting.UseVisualStyleBackColor = True
        '
        'disablescriptingofjava
        '
        Me.disablescriptingofjava.AutoSize = True
        Me.disablescriptingofjava.Location = New System.Drawing.Point(14, 115)
        Me.disablescriptingofjava.Margin = New System.Windows.Forms.Padding(2)
        Me.disablescriptingofjava.Name = "disablescriptingofjava"
        Me.disablescriptingofjava.Size = New System.Drawing.Size(173, 24)
        Me.disablescriptingofjava.TabIndex = 3
        Me.disablescriptingofjava.Text = "禁用 Java 小程序脚本"
        Me.ToolTip12.SetToolTip(Me.disablescriptingofjava, "在 Internet 区域中禁止通过脚本操作 Java 小程序。")
        Me.disablescriptingofjava.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.showtabsbelowaddress)
        Me.GroupBox8.Controls.Add(Me.notifywhendownloadcompletes)
        Me.GroupBox8.Controls.Add(Me.speedupie)
        Me.GroupBox8.Controls.Add(Me.enablesomooth)
        Me.GroupBox8.Controls.Add(Me.enabledonottrac)
        Me.GroupBox8.Controls.Add(Me.enableautoim)
        Me.GroupBox8.Controls.Add(Me.allowrunningexec)
        Me.GroupBox8.Controls.Add(Me.checkexecsign)
        Me.GroupBox8.Controls.Add(Me.loadinfullscreen)
        Me.GroupBox8.Controls.Add(Me.warnonclosingmultiple)
        Me.GroupBox8.Controls.Add(Me.autohidetabbar)
        Me.GroupBox8.Controls.Add(Me.clearcacheon)
        Me.GroupBox8.Location = New System.Drawing.Point(16, 176)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Size = New System.Drawing.Size(806, 210)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "浏览"
        '
        'showtabsbelowaddress
        '
        Me.showtabsbelowaddress.AutoSize = True
        Me.showtabsbelowaddress.Location = New System.Drawing.Point(14, 28)
        Me.showtabsbelowaddress.Margin = New System.Windows.Forms.Padding(2)
        Me.showtabsbelowaddress.Name = "showtabsbelowaddress"
        Me.showtabsbelowaddress.Size = New System.Drawing.Size(185, 24)
        Me.showtabsbelowaddress.TabIndex = 0
        Me.showtabsbelowaddress.Text = "在地址栏下方显示标签页"
        Me.showtabsbelowaddress.UseVisualStyleBackColor = True
        '
        'notifywhendownloadcompletes
        '
        Me.notifywhendownloadcompletes.AutoSize = True
        Me.notifywhendownloadcompletes.Location = New System.Drawing.Point(410, 28)
        Me.notifywhendownloadcompletes.Margin = New System.Windows.Forms.Padding(2)
        Me.notifywhendownloadcompletes.Name = "notifywhendownloadcompletes"
        Me.notifywhendownloadcompletes.Size = New System.Drawing.Size(125, 24)
        Me.notifywhendownloadcompletes.TabIndex = 6
        Me.notifywhendownloadcompletes.Text = "下载完成时通知"
        Me.notifywhendownloadcompletes.UseVisualStyleBackColor = True
        '
        'speedupie
        '
        Me.speedupie.AutoSize = True
        Me.speedupie.Location = New System.Drawing.Point(410, 57)
        Me.speedupie.Margin = New System.Windows.Forms.Padding(2)
        Me.speedupie.Name = "speedupie"
        Me.speedupie.Size = New System.Drawing.Size(125, 24)
        Me.speedupie.TabIndex = 7
        Me.speedupie.Text = "增加同时下载数"
        Me.speedupie.UseVisualStyleBackColor = True
        '
        'enablesomooth
        '
        Me.enablesomooth.AutoSize = True
        Me.enablesomooth.Location = New System.Drawing.Point(14, 144)
        Me.enablesomooth.Margin = New System.Windows.Forms.Padding(2)
        Me.enablesomooth.Name = "enablesomooth"
        Me.enablesomooth.Size = New System.Drawing.Size(110, 24)
        Me.enablesomooth.TabIndex = 4
        Me.enablesomooth.Text = "启用平滑滚动"
        Me.enablesomooth.UseVisualStyleBackColor = True
        '
        'enabledonottrac
        '
        Me.enabledonottrac.AutoSize = True
        Me.enabledonottrac.Location = New System.Drawing.Point(410, 144)
        Me.enabledonottrac.Margin = New System.Windows.Forms.Padding(2)
        Me.enabledonottrac.Name = "enabledonottrac"
        Me.enabledonottrac.Size = New System.Drawing.Size(126, 24)
        Me.enabledonottrac.TabIndex = 10
        Me.enabledonottrac.Text = "启用" & Global.Microsoft.VisualBasic.ChrW(8220) & "请勿跟踪" & Global.Microsoft.VisualBasic.ChrW(8221) & ""
        Me.enabledonottrac.UseVisualStyleBackColor = True
        '
        'enableautoim
        '
        Me.enableautoim.AutoSize = True
        Me.enableautoim.Location = New System.Drawing.Point(14, 173)
        Me.enableautoim.Margin = New System.Windows.Forms.Padding(2)
        Me.enableautoim.Name = "enableautoim"
        Me.enableautoim.Size = New System.Drawing.Size(140, 24)
        Me.enableautoim.TabIndex = 5
        Me.enableautoim.Text = "自动调整图片大小"
        Me.enableautoim.UseVisualStyleBackColor = True
        '
        'allowrunningexec
        '
        Me.allowrunningexec.AutoSize = True
        Me.allowrunningexec.Location = New System.Drawing.Point(410, 115)
        Me.allowrunningexec.Margin = New System.Windows.Forms.Padding(2)
        Me.allowrunningexec.Name = "allowrunningexec"
        Me.allowrunningexec.Size = New System.Drawing.Size(185, 24)
        Me.allowrunningexec.TabIndex = 9
        Me.allowrunningexec.Text = "允许运行签名无效的程序"
        Me.allowrunningexec.UseVisualStyleBackColor = True
        '
        'checkexecsign
        '
        Me.checkexecsign.AutoSize = True
        Me.checkexecsign.Location = New System.Drawing.Point(410, 86)
        Me.checkexecsign.Margin = New System.Windows.Forms.Padding(2)
        Me.checkexecsign.Name = "checkexecsign"
        Me.checkexecsign.Size = New System.Drawing.Size(155, 24)
        Me.checkexecsign.TabIndex = 8
        Me.checkexecsign.Text = "检查下载程序的签名"
        Me.checkexecsign.UseVisualStyleBackColor = True
        '
        'loadinfullscreen
        '
        Me.loadinfullscreen.AutoSize = True
        Me.loadinfullscreen.Location = New System.Drawing.Point(14, 86)
        Me.loadinfullscreen.Margin = New System.Windows.Forms.Padding(2)
        Me.loadinfullscreen.Name = "loadinfullscreen"
        Me.loadinfullscreen.Size = New System.Drawing.Size(125, 24)
        Me.loadinfullscreen.TabIndex = 2
        Me.loadinfullscreen.Text = "以全屏模式启动"
        Me.loadinfullscreen.UseVisualStyleBackColor = True
        '
        'warnonclosingmultiple
        '
        Me.warnonclosingmultiple.AutoSize = True
        Me.warnonclosingmultiple.Location = New System.Drawing.Point(14, 57)
        Me.warnonclosingmultiple.Margin = New System.Windows.Forms.Padding(2)
        Me.warnonclosingmultiple.Name = "warnonclosingmultiple"
        Me.warnonclosingmultiple.Size = New System.Drawing.Size(200, 24)
        Me.warnonclosingmultiple.TabIndex = 1
        Me.warnonclosingmultiple.Text = "关闭多个标签页时发出警告"
        Me.warnonclosingmultiple.UseVisualStyleBackColor = True
        '
        'autohidetabbar
        '
        Me.autohidetabbar.AutoSize = True
        Me.autohidetabbar.Location = New System.Drawing.Point(14, 115)
        Me.autohidetabbar.Margin = New System.Windows.Forms.Padding(2)
        Me.autohidetabbar.Name = "autohidetabbar"
        Me.autohidetabbar.Size = New System.Drawing.Size(230, 24)
        Me.autohidetabbar.TabIndex = 3
        Me.autohidetabbar.Text = "全屏时自动隐藏标签栏和工具栏"
        Me.autohidetabbar.UseVisualStyleBackColor = True
        '
        'clearcacheon
        '
        Me.clearcacheon.AutoSize = True
        Me.clearcacheon.Location = New System.Drawing.Point(410, 173)
        Me.clearcacheon.Margin = New System.Windows.Forms.Padding(2)
        Me.clearcacheon.Name = "clearcacheon"
        Me.clearcacheon.Size = New System.Drawing.Size(280, 24)
        Me.clearcacheon.TabIndex = 11
        Me.clearcacheon.Text = "关闭浏览器时清空临时 Internet 文件"
        Me.clearcacheon.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.enablecaret)
        Me.GroupBox3.Controls.Add(Me.homepage)
        Me.GroupBox3.Controls.Add(Me.usecleartype)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.enablesuggeste)
        Me.GroupBox3.Controls.Add(Me.enablemenubar)
        Me.GroupBox3.Controls.Add(Me.disablecompati)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 8)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(806, 160)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "常规"
        '
        'enablecaret
        '
        Me.enablecaret.AutoSize = True
        Me.enablecaret.Location = New System.Drawing.Point(14, 66)
        Me.enablecaret.Margin = New System.Windows.Forms.Padding(2)
        Me.enablecaret.Name = "enablecaret"
        Me.enablecaret.Size = New System.Drawing.Size(140, 24)
        Me.enablecaret.TabIndex = 2
        Me.enablecaret.Text = "启用插入光标浏览"
        Me.enablecaret.UseVisualStyleBackColor = True
        '
        'homepage
        '
        Me.homepage.Location = New System.Drawing.Point(90, 28)
        Me.homepage.Margin = New System.Windows.Forms.Padding(2)
        Me.homepage.Name = "homepage"
        Me.homepage.Size = New System.Drawing.Size(700, 27)
        Me.homepage.TabIndex = 1
        '
        'usecleartype
        '
        Me.usecleartype.AutoSize = True
        Me.usecleartype.Location = New System.Drawing.Point(410, 66)
        Me.usecleartype.Margin = New System.Windows.Forms.Padding(2)
        Me.usecleartype.Name = "usecleartype"
        Me.usecleartype.Size = New System.Drawing.Size(238, 24)
        Me.usecleartype.TabIndex = 3
        Me.usecleartype.Text = "始终使用 ClearType 显示 HTML"
        Me.usecleartype.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(14, 31)
        Me.Label35.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(45, 20)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "主页："
        '
        'enablesuggeste
        '
        Me.enablesuggeste.AutoSize = True
        Me.enablesuggeste.Location = New System.Drawing.Point(14, 95)
        Me.enablesuggeste.Margin = New System.Windows.Forms.Padding(2)
        Me.enablesuggeste.Name = "enablesuggeste"
        Me.enablesuggeste.Size = New System.Drawing.Size(110, 24)
        Me.enablesuggeste.TabIndex = 4
        Me.enablesuggeste.Text = "启用建议网站"
        Me.enablesuggeste.UseVisualStyleBackColor = True
        '
        'enablemenubar
        '
        Me.enablemenubar.AutoSize = True
        Me.enablemenubar.Location = New System.Drawing.Point(410, 95)
        Me.enablemenubar.Margin = New System.Windows.Forms.Padding(2)
        Me.enablemenubar.Name = "enablemenubar"
        Me.enablemenubar.Size = New System.Drawing.Size(125, 24)
        Me.enablemenubar.TabIndex = 5
        Me.enablemenubar.Text = "始终显示菜单栏"
        Me.enablemenubar.UseVisualStyleBackColor = True
        '
        'disablecompati
        '
        Me.disablecompati.AutoSize = True
        Me.disablecompati.Location = New System.Drawing.Point(14, 124)
        Me.disablecompati.Margin = New System.Windows.Forms.Padding(2)
        Me.disablecompati.Name = "disablecompati"
        Me.disablecompati.Size = New System.Drawing.Size(125, 24)
        Me.disablecompati.TabIndex = 6
        Me.disablecompati.Text = "禁用兼容性视图"
        Me.disablecompati.UseVisualStyleBackColor = True
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        '
        'MicrosoftEdge
        '
        Me.MicrosoftEdge.BackColor = System.Drawing.Color.White
        Me.MicrosoftEdge.Controls.Add(Me.RemoveBingButtonAndSidebar)
        Me.MicrosoftEdge.Controls.Add(Me.DoYouWantToCloseAllTabs)
        Me.MicrosoftEdge.Controls.Add(Me.Label7)
        Me.MicrosoftEdge.Controls.Add(Me.Label36)
        Me.MicrosoftEdge.Controls.Add(Me.EdgeDownloadLocation)
        Me.MicrosoftEdge.Controls.Add(Me.Label34)
        Me.MicrosoftEdge.Controls.Add(Me.EdgeDefaultDownloadLocation)
        Me.MicrosoftEdge.Controls.Add(Me.TabPreShowDelay)
        Me.MicrosoftEdge.Controls.Add(Me.TabPreHideDelay)
        Me.MicrosoftEdge.Controls.Add(Me.TextHideDelay)
        Me.MicrosoftEdge.Controls.Add(Me.Label18)
        Me.MicrosoftEdge.Controls.Add(Me.TextShowDelay)
        Me.MicrosoftEdge.Controls.Add(Me.Label33)
        Me.MicrosoftEdge.Controls.Add(Me.DisableEdgeTabPre)
        Me.MicrosoftEdge.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MicrosoftEdge.Location = New System.Drawing.Point(4, 29)
        Me.MicrosoftEdge.Margin = New System.Windows.Forms.Padding(4)
        Me.MicrosoftEdge.Name = "MicrosoftEdge"
        Me.MicrosoftEdge.Size = New System.Drawing.Size(838, 609)
        Me.MicrosoftEdge.TabIndex = 17
        Me.MicrosoftEdge.Text = "Microsoft Edge"
        '
        'RemoveBingButtonAndSidebar
        '
        Me.RemoveBingButtonAndSidebar.AutoSize = True
        Me.RemoveBingButtonAndSidebar.Location = New System.Drawing.Point(16, 20)
        Me.RemoveBingButtonAndSidebar.Margin = New System.Windows.Forms.Padding(2)
        Me.RemoveBingButtonAndSidebar.Name = "RemoveBingButtonAndSidebar"
        Me.RemoveBingButtonAndSidebar.Size = New System.Drawing.Size(331, 24)
        Me.RemoveBingButtonAndSidebar.TabIndex = 0
        Me.RemoveBingButtonAndSidebar.Text = "移除 Microsoft Edge 中的 Bing 按钮和边栏"
        Me.RemoveBingButtonAndSidebar.UseVisualStyleBackColor = True
        '
        'DoYouWantToCloseAllTabs
        '
        Me.DoYouWantToCloseAllTabs.AutoSize = True
        Me.DoYouWantToCloseAllTabs.Location = New System.Drawing.Point(16, 53)
        Me.DoYouWantToCloseAllTabs.Margin = New System.Windows.Forms.Padding(2)
        Me.DoYouWantToCloseAllTabs.Name = "DoYouWantToCloseAllTabs"
        Me.DoYouWantToCloseAllTabs.Size = New System.Drawing.Size(260, 24)
        Me.DoYouWantToCloseAllTabs.TabIndex = 1
        Me.DoYouWantToCloseAllTabs.Text = "关闭多个标签页时询问是否全部关闭"
        Me.DoYouWantToCloseAllTabs.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 100)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 20)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "标签页预览"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(16, 262)
        Me.Label36.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(90, 20)
        Me.Label36.TabIndex = 10
        Me.Label36.Text = "默认下载位置"
        '
        'EdgeDownloadLocation
        '
        Me.EdgeDownloadLocation.Location = New System.Drawing.Point(140, 295)
        Me.EdgeDownloadLocation.Margin = New System.Windows.Forms.Padding(2)
        Me.EdgeDownloadLocation.Name = "EdgeDownloadLocation"
        Me.EdgeDownloadLocation.ReadOnly = True
        Me.EdgeDownloadLocation.Size = New System.Drawing.Size(480, 27)
        Me.EdgeDownloadLocation.TabIndex = 12
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(16, 298)
        Me.Label34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(90, 20)
        Me.Label34.TabIndex = 11
        Me.Label34.Text = "下载文件夹："
        '
        'EdgeDefaultDownloadLocation
        '
        Me.EdgeDefaultDownloadLocation.Location = New System.Drawing.Point(640, 293)
        Me.EdgeDefaultDownloadLocation.Margin = New System.Windows.Forms.Padding(2)
        Me.EdgeDefaultDownloadLocation.Name = "EdgeDefaultDownloadLocation"
        Me.EdgeDefaultDownloadLocation.Size = New System.Drawing.Size(120, 31)
        Me.EdgeDefaultDownloadLocation.TabIndex = 13
        Me.EdgeDefaultDownloadLocation.Text = "更改位置"
        Me.EdgeDefaultDownloadLocation.UseVisualStyleBackColor = True
        '
        'TabPreShowDelay
        '
        Me.TabPreShowDelay.AutoSize = False
        Me.TabPreShowDelay.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TabPreShowDelay.LargeChange = 500
        Me.TabPreShowDelay.Location = New System.Drawing.Point(300, 168)
        Me.TabPreShowDelay.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPreShowDelay.Maximum = 5000
        Me.TabPreShowDelay.Minimum = 0
        Me.TabPreShowDelay.Name = "TabPreShowDelay"
        Me.TabPreShowDelay.Size = New System.Drawing.Size(320, 29)
        Me.TabPreShowDelay.TabIndex = 5
        Me.TabPreShowDelay.TickFrequency = 500
        Me.TabPreShowDelay.Value = 500
        '
        'TabPreHideDelay
        '
        Me.TabPreHideDelay.AutoSize = False
        Me.TabPreHideDelay.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TabPreHideDelay.LargeChange = 500
        Me.TabPreHideDelay.Location = New System.Drawing.Point(300, 208)
        Me.TabPreHideDelay.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPreHideDelay.Maximum = 5000
        Me.TabPreHideDelay.Minimum = 0
        Me.TabPreHideDelay.Name = "TabPreHideDelay"
        Me.TabPreHideDelay.Size = New System.Drawing.Size(320, 29)
        Me.TabPreHideDelay.TabIndex = 8
        Me.TabPreHideDelay.TickFrequency = 500
        Me.TabPreHideDelay.Value = 500
        '
        'TextHideDelay
        '
        Me.TextHideDelay.Location = New System.Drawing.Point(640, 209)
        Me.TextHideDelay.Margin = New System.Windows.Forms.Padding(4)
        Me.TextHideDelay.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.TextHideDelay.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TextHideDelay.Name = "TextHideDelay"
        Me.TextHideDelay.Size = New System.Drawing.Size(90, 27)
        Me.TextHideDelay.TabIndex = 9
        Me.TextHideDelay.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(16, 212)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(135, 20)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "隐藏延迟（毫秒）："
        '
        'TextShowDelay
        '
        Me.TextShowDelay.Location = New System.Drawing.Point(640, 169)
        Me.TextShowDelay.Margin = New System.Windows.Forms.Padding(4)
        Me.TextShowDelay.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.TextShowDelay.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TextShowDelay.Name = "TextShowDelay"
        Me.TextShowDelay.Size = New System.Drawing.Size(90, 27)
        Me.TextShowDelay.TabIndex = 6
        Me.TextShowDelay.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(16, 172)
        Me.Label33.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(135, 20)
        Me.Label33.TabIndex = 4
        Me.Label33.Text = "显示延迟（毫秒）："
        '
        'DisableEdgeTabPre
        '
        Me.DisableEdgeTabPre.AutoSize = True
        Me.DisableEdgeTabPre.Location = New System.Drawing.Point(16, 130)
        Me.DisableEdgeTabPre.Margin = New System.Windows.Forms.Padding(2)
        Me.DisableEdgeTabPre.Name = "DisableEdgeTabPre"
        Me.DisableEdgeTabPre.Size = New System.Drawing.Size(125, 24)
        Me.DisableEdgeTabPre.TabIndex = 3
        Me.DisableEdgeTabPre.Text = "禁用标签页预览"
        Me.DisableEdgeTabPre.UseVisualStyleBackColor = True
        '
        'UniversalApps
        '
        Me.UniversalApps.BackColor = System.Drawing.Color.White
        Me.UniversalApps.Controls.Add(Me.GroupBox23)
        Me.UniversalApps.Controls.Add(Me.modOneNote)
        Me.UniversalApps.Controls.Add(Me.modSettings)
        Me.UniversalApps.Controls.Add(Me.modreadinglist)
        Me.UniversalApps.Controls.Add(Me.modStore)
        Me.UniversalApps.Controls.Add(Me.modVideo)
        Me.UniversalApps.Controls.Add(Me.modCalender)
        Me.UniversalApps.Controls.Add(Me.modSports)
        Me.UniversalApps.Controls.Add(Me.modweather)
        Me.UniversalApps.Controls.Add(Me.modgames)
        Me.UniversalApps.Controls.Add(Me.modAlarmsClock)
        Me.UniversalApps.Controls.Add(Me.modEdge)
        Me.UniversalApps.Controls.Add(Me.modfinance)
        Me.UniversalApps.Controls.Add(Me.modmusic)
        Me.UniversalApps.Controls.Add(Me.modmail)
        Me.UniversalApps.Controls.Add(Me.modpeople)
        Me.UniversalApps.Controls.Add(Me.modmaps)
        Me.UniversalApps.Controls.Add(Me.modtravel)
        Me.UniversalApps.Controls.Add(Me.cbOneNote)
        Me.UniversalApps.Controls.Add(Me.cbSettings)
        Me.UniversalApps.Controls.Add(Me.cbreadinglist)
        Me.UniversalApps.Controls.Add(Me.cbstore)
        Me.UniversalApps.Controls.Add(Me.modnews)
        Me.UniversalApps.Controls.Add(Me.cbvideo)
        Me.UniversalApps.Controls.Add(Me.Label63)
        Me.UniversalApps.Controls.Add(Me.Label66)
        Me.UniversalApps.Controls.Add(Me.Label61)
        Me.UniversalApps.Controls.Add(Me.cbcalender)
        Me.UniversalApps.Controls.Add(Me.cbsports)
        Me.UniversalApps.Controls.Add(Me.cbweather)
        Me.UniversalApps.Controls.Add(Me.cbgames)
        Me.UniversalApps.Controls.Add(Me.cbAlarmsClock)
        Me.UniversalApps.Controls.Add(Me.cbedge)
        Me.UniversalApps.Controls.Add(Me.cbfinance)
        Me.UniversalApps.Controls.Add(Me.cbmusic)
        Me.UniversalApps.Controls.Add(Me.cbmail)
        Me.UniversalApps.Controls.Add(Me.cbpeople)
        Me.UniversalApps.Controls.Add(Me.cbmaps)
        Me.UniversalApps.Controls.Add(Me.cbtravel)
        Me.UniversalApps.Controls.Add(Me.Label62)
        Me.UniversalApps.Controls.Add(Me.cbnews)
        Me.UniversalApps.Controls.Add(Me.Label60)
        Me.UniversalApps.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.UniversalApps.Location = New System.Drawing.Point(4, 29)
        Me.UniversalApps.Margin = New System.Windows.Forms.Padding(4)
        Me.UniversalApps.Name = "UniversalApps"
        Me.UniversalApps.Size = New System.Drawing.Size(838, 609)
        Me.UniversalApps.TabIndex = 18
        Me.UniversalApps.Text = "Universal Apps"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.iconsize)
        Me.GroupBox23.Controls.Add(Me.currenticonsize)
        Me.GroupBox23.Controls.Add(Me.Label64)
        Me.GroupBox23.Controls.Add(Me.convertintoTiles)
        Me.GroupBox23.Location = New System.Drawing.Point(16, 8)
        Me.GroupBox23.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox23.Size = New System.Drawing.Size(806, 110)
        Me.GroupBox23.TabIndex = 0
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "桌面图标"
        '
        'iconsize
        '
        Me.iconsize.AutoSize = False
        Me.iconsize.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.iconsize.LargeChange = 16
        Me.iconsize.Location = New System.Drawing.Point(150, 28)
        Me.iconsize.Margin = New System.Windows.Forms.Padding(2)
        Me.iconsize.Maximum = 256
        Me.iconsize.Minimum = 16
        Me.iconsize.Name = "iconsize"
        Me.iconsize.Size = New System.Drawing.Size(400, 29)
        Me.iconsize.TabIndex = 1
        Me.iconsize.TickFrequency = 16
        Me.iconsize.Value = 48
        '
        'currenticonsize
        '
        Me.currenticonsize.Location = New System.Drawing.Point(570, 30)
        Me.currenticonsize.Margin = New System.Windows.Forms.Padding(4)
        Me.currenticonsize.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.currenticonsize.Minimum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.currenticonsize.Name = "currenticonsize"
        Me.currenticonsize.Size = New System.Drawing.Size(90, 27)
        Me.currenticonsize.TabIndex = 2
        Me.currenticonsize.Value = New Decimal(New Integer() {48, 0, 0, 0})
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(14, 32)
        Me.Label64.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(75, 20)
        Me.Label64.TabIndex = 0
        Me.Label64.Text = "图标大小："
        '
        'convertintoTiles
        '
        Me.convertintoTiles.AutoSize = True
        Me.convertintoTiles.Location = New System.Drawing.Point(14, 70)
        Me.convertintoTiles.Margin = New System.Windows.Forms.Padding(2)
        Me.convertintoTiles.Name = "convertintoTiles"
        Me.convertintoTiles.Size = New System.Drawing.Size(170, 24)
        Me.convertintoTiles.TabIndex = 3
        Me.convertintoTiles.Text = "将桌面图标显示为磁贴"
        Me.convertintoTiles.UseVisualStyleBackColor = True
        '
        'modOneNote
        '
        Me.modOneNote.AutoSize = True
        Me.modOneNote.Location = New System.Drawing.Point(19, 200)
        Me.modOneNote.Margin = New System.Windows.Forms.Padding(2)
        Me.modOneNote.Name = "modOneNote"
        Me.modOneNote.Size = New System.Drawing.Size(76, 24)
        Me.modOneNote.TabIndex = 4
        Me.modOneNote.Text = "OneNote"
        Me.modOneNote.UseVisualStyleBackColor = True
        '
        'modSettings
        '
        Me.modSettings.AutoSize = True
        Me.modSettings.Location = New System.Drawing.Point(475, 340)
        Me.modSettings.Margin = New System.Windows.Forms.Padding(2)
        Me.modSettings.Name = "modSettings"
        Me.modSettings.Size = New System.Drawing.Size(84, 24)
        Me.modSettings.TabIndex = 30
        Me.modSettings.Text = "Settings"
        Me.modSettings.UseVisualStyleBackColor = True
        '
        'modreadinglist
        '
        Me.modreadinglist.AutoSize = True
        Me.modreadinglist.Location = New System.Drawing.Point(475, 305)
        Me.modreadinglist.Margin = New System.Windows.Forms.Padding(2)
        Me.modreadinglist.Name = "modreadinglist"
        Me.modreadinglist.Size = New System.Drawing.Size(116, 24)
        Me.modreadinglist.TabIndex = 28
        Me.modreadinglist.Text = "Reading List"
        Me.modreadinglist.UseVisualStyleBackColor = True
        '
        'modStore
        '
        Me.modStore.AutoSize = True
        Me.modStore.Location = New System.Drawing.Point(475, 410)
        Me.modStore.Margin = New System.Windows.Forms.Padding(2)
        Me.modStore.Name = "modStore"
        Me.modStore.Size = New System.Drawing.Size(60, 24)
        Me.modStore.TabIndex = 34
        Me.modStore.Text = "Store"
        Me.modStore.UseVisualStyleBackColor = True
        '
        'modVideo
        '
        Me.modVideo.AutoSize = True
        Me.modVideo.Location = New System.Drawing.Point(19, 305)
        Me.modVideo.Margin = New System.Windows.Forms.Padding(2)
        Me.modVideo.Name = "modVideo"
        Me.modVideo.Size = New System.Drawing.Size(92, 24)
        Me.modVideo.TabIndex = 10
        Me.modVideo.Text = "Film && TV"
        Me.modVideo.UseVisualStyleBackColor = True
        '
        'modCalender
        '
        Me.modCalender.AutoSize = True
        Me.modCalender.Location = New System.Drawing.Point(19, 270)
        Me.modCalender.Margin = New System.Windows.Forms.Padding(2)
        Me.modCalender.Name = "modCalender"
        Me.modCalender.Size = New System.Drawing.Size(84, 24)
        Me.modCalender.TabIndex = 8
        Me.modCalender.Text = "Calendar"
        Me.modCalender.UseVisualStyleBackColor = True
        '
        'modSports
        '
        Me.modSports.AutoSize = True
        Me.modSports.Location = New System.Drawing.Point(475, 375)
        Me.modSports.Margin = New System.Windows.Forms.Padding(2)
        Me.modSports.Name = "modSports"
        Me.modSports.Size = New System.Drawing.Size(68, 24)
        Me.modSports.TabIndex = 32
        Me.modSports.Text = "Sports"
        Me.modSports.UseVisualStyleBackColor = True
        '
        'modweather
        '
        Me.modweather.AutoSize = True
        Me.modweather.Location = New System.Drawing.Point(475, 480)
        Me.modweather.Margin = New System.Windows.Forms.Padding(2)
        Me.modweather.Name = "modweather"
        Me.modweather.Size = New System.Drawing.Size(76, 24)
        Me.modweather.TabIndex = 38
        Me.modweather.Text = "Weather"
        Me.modweather.UseVisualStyleBackColor = True
        '
        'modgames
        '
        Me.modgames.AutoSize = True
        Me.modgames.Location = New System.Drawing.Point(19, 340)
        Me.modgames.Margin = New System.Windows.Forms.Padding(2)
        Me.modgames.Name = "modgames"
        Me.modgames.Size = New System.Drawing.Size(60, 24)
        Me.modgames.TabIndex = 12
        Me.modgames.Text = "Games"
        Me.modgames.UseVisualStyleBackColor = True
        '
        'modAlarmsClock
        '
        Me.modAlarmsClock.AutoSize = True
        Me.modAlarmsClock.Location = New System.Drawing.Point(19, 235)
        Me.modAlarmsClock.Margin = New System.Windows.Forms.Padding(2)
        Me.modAlarmsClock.Name = "modAlarmsClock"
        Me.modAlarmsClock.Size = New System.Drawing.Size(132, 24)
        Me.modAlarmsClock.TabIndex = 6
        Me.modAlarmsClock.Text = "Alarms && Clock"
        Me.modAlarmsClock.UseVisualStyleBackColor = True
        '
        'modEdge
        '
        Me.modEdge.AutoSize = True
        Me.modEdge.Location = New System.Drawing.Point(19, 445)
        Me.modEdge.Margin = New System.Windows.Forms.Padding(2)
        Me.modEdge.Name = "modEdge"
        Me.modEdge.Size = New System.Drawing.Size(132, 24)
        Me.modEdge.TabIndex = 18
        Me.modEdge.Text = "Microsoft Edge"
        Me.modEdge.UseVisualStyleBackColor = True
        '
        'modfinance
        '
        Me.modfinance.AutoSize = True
        Me.modfinance.Location = New System.Drawing.Point(19, 480)
        Me.modfinance.Margin = New System.Windows.Forms.Padding(2)
        Me.modfinance.Name = "modfinance"
        Me.modfinance.Size = New System.Drawing.Size(60, 24)
        Me.modfinance.TabIndex = 20
        Me.modfinance.Text = "Money"
        Me.modfinance.UseVisualStyleBackColor = True
        '
        'modmusic
        '
        Me.modmusic.AutoSize = True
        Me.modmusic.Location = New System.Drawing.Point(475, 200)
        Me.modmusic.Margin = New System.Windows.Forms.Padding(2)
        Me.modmusic.Name = "modmusic"
        Me.modmusic.Size = New System.Drawing.Size(60, 24)
        Me.modmusic.TabIndex = 22
        Me.modmusic.Text = "Music"
        Me.modmusic.UseVisualStyleBackColor = True
        '
        'modmail
        '
        Me.modmail.AutoSize = True
        Me.modmail.Location = New System.Drawing.Point(19, 375)
        Me.modmail.Margin = New System.Windows.Forms.Padding(2)
        Me.modmail.Name = "modmail"
        Me.modmail.Size = New System.Drawing.Size(52, 24)
        Me.modmail.TabIndex = 14
        Me.modmail.Text = "Mail"
        Me.modmail.UseVisualStyleBackColor = True
        '
        'modpeople
        '
        Me.modpeople.AutoSize = True
        Me.modpeople.Location = New System.Drawing.Point(475, 270)
        Me.modpeople.Margin = New System.Windows.Forms.Padding(2)
        Me.modpeople.Name = "modpeople"
        Me.modpeople.Size = New System.Drawing.Size(68, 24)
        Me.modpeople.TabIndex = 26
        Me.modpeople.Text = "People"
        Me.modpeople.UseVisualStyleBackColor = True
        '
        'modmaps
        '
        Me.modmaps.AutoSize = True
        Me.modmaps.Location = New System.Drawing.Point(19, 410)
        Me.modmaps.Margin = New System.Windows.Forms.Padding(2)
        Me.modmaps.Name = "modmaps"
        Me.modmaps.Size = New System.Drawing.Size(52, 24)
        Me.modmaps.TabIndex = 16
        Me.modmaps.Text = "Maps"
        Me.modmaps.UseVisualStyleBackColor = True
        '
        'modtravel
        '
        Me.modtravel.AutoSize = True
        Me.modtravel.Location = New System.Drawing.Point(475, 445)
        Me.modtravel.Margin = New System.Windows.Forms.Padding(2)
        Me.modtravel.Name = "modtravel"
        Me.modtravel.Size = New System.Drawing.Size(68, 24)
        Me.modtravel.TabIndex = 36
        Me.modtravel.Text = "Travel"
        Me.modtravel.UseVisualStyleBackColor = True
        '
        'cbOneNote
        '
        Me.cbOneNote.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOneNote.FormattingEnabled = True
        Me.cbOneNote.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbOneNote.Location = New System.Drawing.Point(228, 198)
        Me.cbOneNote.Margin = New System.Windows.Forms.Padding(4)
        Me.cbOneNote.Name = "cbOneNote"
        Me.cbOneNote.Size = New System.Drawing.Size(130, 28)
        Me.cbOneNote.TabIndex = 5
        '
        'cbSettings
        '
        Me.cbSettings.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSettings.FormattingEnabled = True
        Me.cbSettings.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbSettings.Location = New System.Drawing.Point(684, 338)
        Me.cbSettings.Margin = New System.Windows.Forms.Padding(4)
        Me.cbSettings.Name = "cbSettings"
        Me.cbSettings.Size = New System.Drawing.Size(130, 28)
        Me.cbSettings.TabIndex = 31
        '
        'cbreadinglist
        '
        Me.cbreadinglist.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbreadinglist.FormattingEnabled = True
        Me.cbreadinglist.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbreadinglist.Location = New System.Drawing.Point(684, 303)
        Me.cbreadinglist.Margin = New System.Windows.Forms.Padding(4)
        Me.cbreadinglist.Name = "cbreadinglist"
        Me.cbreadinglist.Size = New System.Drawing.Size(130, 28)
        Me.cbreadinglist.TabIndex = 29
        '
        'cbstore
        '
        Me.cbstore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbstore.FormattingEnabled = True
        Me.cbstore.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbstore.Location = New System.Drawing.Point(684, 408)
        Me.cbstore.Margin = New System.Windows.Forms.Padding(4)
        Me.cbstore.Name = "cbstore"
        Me.cbstore.Size = New System.Drawing.Size(130, 28)
        Me.cbstore.TabIndex = 35
        '
        'modnews
        '
        Me.modnews.AutoSize = True
        Me.modnews.Location = New System.Drawing.Point(475, 235)
        Me.modnews.Margin = New System.Windows.Forms.Padding(2)
        Me.modnews.Name = "modnews"
        Me.modnews.Size = New System.Drawing.Size(52, 24)
        Me.modnews.TabIndex = 24
        Me.modnews.Text = "News"
        Me.modnews.UseVisualStyleBackColor = True
        '
        'cbvideo
        '
        Me.cbvideo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbvideo.FormattingEnabled = True
        Me.cbvideo.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbvideo.Location = New System.Drawing.Point(228, 303)
        Me.cbvideo.Margin = New System.Windows.Forms.Padding(4)
        Me.cbvideo.Name = "cbvideo"
        Me.cbvideo.Size = New System.Drawing.Size(130, 28)
        Me.cbvideo.TabIndex = 11
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Segoe UI Light", 14.25!)
        Me.Label63.Location = New System.Drawing.Point(684, 158)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(91, 32)
        Me.Label63.TabIndex = 3
        Me.Label63.Text = "Position"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(16, 128)
        Me.Label66.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(240, 20)
        Me.Label66.TabIndex = 40
        Me.Label66.Text = "在桌面上下文菜单中添加通用应用："
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Segoe UI Light", 14.25!)
        Me.Label61.Location = New System.Drawing.Point(228, 158)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(91, 32)
        Me.Label61.TabIndex = 1
        Me.Label61.Text = "Position"
        '
        'cbcalender
        '
        Me.cbcalender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbcalender.FormattingEnabled = True
        Me.cbcalender.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbcalender.Location = New System.Drawing.Point(228, 268)
        Me.cbcalender.Margin = New System.Windows.Forms.Padding(4)
        Me.cbcalender.Name = "cbcalender"
        Me.cbcalender.Size = New System.Drawing.Size(130, 28)
        Me.cbcalender.TabIndex = 9
        '
        'cbsports
        '
        Me.cbsports.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbsports.FormattingEnabled = True
        Me.cbsports.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbsports.Location = New System.Drawing.Point(684, 373)
        Me.cbsports.Margin = New System.Windows.Forms.Padding(4)
        Me.cbsports.Name = "cbsports"
        Me.cbsports.Size = New System.Drawing.Size(130, 28)
        Me.cbsports.TabIndex = 33
        '
        'cbweather
        '
        Me.cbweather.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbweather.FormattingEnabled = True
        Me.cbweather.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbweather.Location = New System.Drawing.Point(684, 478)
        Me.cbweather.Margin = New System.Windows.Forms.Padding(4)
        Me.cbweather.Name = "cbweather"
        Me.cbweather.Size = New System.Drawing.Size(130, 28)
        Me.cbweather.TabIndex = 39
        '
        'cbgames
        '
        Me.cbgames.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbgames.FormattingEnabled = True
        Me.cbgames.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbgames.Location = New System.Drawing.Point(228, 338)
        Me.cbgames.Margin = New System.Windows.Forms.Padding(4)
        Me.cbgames.Name = "cbgames"
        Me.cbgames.Size = New System.Drawing.Size(130, 28)
        Me.cbgames.TabIndex = 13
        '
        'cbAlarmsClock
        '
        Me.cbAlarmsClock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAlarmsClock.FormattingEnabled = True
        Me.cbAlarmsClock.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbAlarmsClock.Location = New System.Drawing.Point(228, 233)
        Me.cbAlarmsClock.Margin = New System.Windows.Forms.Padding(4)
        Me.cbAlarmsClock.Name = "cbAlarmsClock"
        Me.cbAlarmsClock.Size = New System.Drawing.Size(130, 28)
        Me.cbAlarmsClock.TabIndex = 7
        '
        'cbedge
        '
        Me.cbedge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbedge.FormattingEnabled = True
        Me.cbedge.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbedge.Location = New System.Drawing.Point(228, 443)
        Me.cbedge.Margin = New System.Windows.Forms.Padding(4)
        Me.cbedge.Name = "cbedge"
        Me.cbedge.Size = New System.Drawing.Size(130, 28)
        Me.cbedge.TabIndex = 19
        '
        'cbfinance
        '
        Me.cbfinance.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbfinance.FormattingEnabled = True
        Me.cbfinance.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbfinance.Location = New System.Drawing.Point(228, 478)
        Me.cbfinance.Margin = New System.Windows.Forms.Padding(4)
        Me.cbfinance.Name = "cbfinance"
        Me.cbfinance.Size = New System.Drawing.Size(130, 28)
        Me.cbfinance.TabIndex = 21
        '
        'cbmusic
        '
        Me.cbmusic.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbmusic.FormattingEnabled = True
        Me.cbmusic.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbmusic.Location = New System.Drawing.Point(684, 198)
        Me.cbmusic.Margin = New System.Windows.Forms.Padding(4)
        Me.cbmusic.Name = "cbmusic"
        Me.cbmusic.Size = New System.Drawing.Size(130, 28)
        Me.cbmusic.TabIndex = 23
        '
        'cbmail
        '
        Me.cbmail.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbmail.FormattingEnabled = True
        Me.cbmail.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbmail.Location = New System.Drawing.Point(228, 373)
        Me.cbmail.Margin = New System.Windows.Forms.Padding(4)
        Me.cbmail.Name = "cbmail"
        Me.cbmail.Size = New System.Drawing.Size(130, 28)
        Me.cbmail.TabIndex = 15
        '
        'cbpeople
        '
        Me.cbpeople.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbpeople.FormattingEnabled = True
        Me.cbpeople.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbpeople.Location = New System.Drawing.Point(684, 268)
        Me.cbpeople.Margin = New System.Windows.Forms.Padding(4)
        Me.cbpeople.Name = "cbpeople"
        Me.cbpeople.Size = New System.Drawing.Size(130, 28)
        Me.cbpeople.TabIndex = 27
        '
        'cbmaps
        '
        Me.cbmaps.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbmaps.FormattingEnabled = True
        Me.cbmaps.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbmaps.Location = New System.Drawing.Point(228, 408)
        Me.cbmaps.Margin = New System.Windows.Forms.Padding(4)
        Me.cbmaps.Name = "cbmaps"
        Me.cbmaps.Size = New System.Drawing.Size(130, 28)
        Me.cbmaps.TabIndex = 17
        '
        'cbtravel
        '
        Me.cbtravel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbtravel.FormattingEnabled = True
        Me.cbtravel.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbtravel.Location = New System.Drawing.Point(684, 443)
        Me.cbtravel.Margin = New System.Windows.Forms.Padding(4)
        Me.cbtravel.Name = "cbtravel"
        Me.cbtravel.Size = New System.Drawing.Size(130, 28)
        Me.cbtravel.TabIndex = 37
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Segoe UI Light", 14.25!)
        Me.Label62.Location = New System.Drawing.Point(475, 158)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(58, 32)
        Me.Label62.TabIndex = 2
        Me.Label62.Text = "Item"
        '
        'cbnews
        '
        Me.cbnews.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbnews.FormattingEnabled = True
        Me.cbnews.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbnews.Location = New System.Drawing.Point(684, 233)
        Me.cbnews.Margin = New System.Windows.Forms.Padding(4)
        Me.cbnews.Name = "cbnews"
        Me.cbnews.Size = New System.Drawing.Size(130, 28)
        Me.cbnews.TabIndex = 25
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Segoe UI Light", 14.25!)
        Me.Label60.Location = New System.Drawing.Point(19, 158)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(58, 32)
        Me.Label60.TabIndex = 0
        Me.Label60.Text = "Item"
        '
        'DesktopContextMenu
        '
        Me.DesktopContextMenu.BackColor = System.Drawing.Color.White
        Me.DesktopContextMenu.Controls.Add(Me.sleepdesktop)
        Me.DesktopContextMenu.Controls.Add(Me.cbsleep)
        Me.DesktopContextMenu.Controls.Add(Me.ScreenSnip)
        Me.DesktopContextMenu.Controls.Add(Me.godmode)
        Me.DesktopContextMenu.Controls.Add(Me.restartdesktop)
        Me.DesktopContextMenu.Controls.Add(Me.shutdowndesktop)
        Me.DesktopContextMenu.Controls.Add(Me.clearclipboard)
        Me.DesktopContextMenu.Controls.Add(Me.cbScreenSnip)
        Me.DesktopContextMenu.Controls.Add(Me.cbsnipping)
        Me.DesktopContextMenu.Controls.Add(Me.cbresmon)
        Me.DesktopContextMenu.Controls.Add(Me.cbremote)
        Me.DesktopContextMenu.Controls.Add(Me.cbregedit)
        Me.DesktopContextMenu.Controls.Add(Me.cbpowershell)
        Me.DesktopContextMenu.Controls.Add(Me.cbpaint)
        Me.DesktopContextMenu.Controls.Add(Me.cbgodmode)
        Me.DesktopContextMenu.Controls.Add(Me.cbrestart)
        Me.DesktopContextMenu.Controls.Add(Me.cbshutdown)
        Me.DesktopContextMenu.Controls.Add(Me.cbclearclip)
        Me.DesktopContextMenu.Controls.Add(Me.cbWindowsUpdate)
        Me.DesktopContextMenu.Controls.Add(Me.cbwmp)
        Me.DesktopContextMenu.Controls.Add(Me.cbonscreen)
        Me.DesktopContextMenu.Controls.Add(Me.cbnotepad)
        Me.DesktopContextMenu.Controls.Add(Me.cbnarrator)
        Me.DesktopContextMenu.Controls.Add(Me.cbsystemrestore)
        Me.DesktopContextMenu.Controls.Add(Me.cbmagnifier)
        Me.DesktopContextMenu.Controls.Add(Me.cbtaskmgr)
        Me.DesktopContextMenu.Controls.Add(Me.cbie)
        Me.DesktopContextMenu.Controls.Add(Me.cbcreatecontext)
        Me.DesktopContextMenu.Controls.Add(Me.cbControlPanel)
        Me.DesktopContextMenu.Controls.Add(Me.cbCharacterMap)
        Me.DesktopContextMenu.Controls.Add(Me.cbCmdAdmin)
        Me.DesktopContextMenu.Controls.Add(Me.cbcmd)
        Me.DesktopContextMenu.Controls.Add(Me.cbcalculator)
        Me.DesktopContextMenu.Controls.Add(Me.Label55)
        Me.DesktopContextMenu.Controls.Add(Me.Label54)
        Me.DesktopContextMenu.Controls.Add(Me.Label53)
        Me.DesktopContextMenu.Controls.Add(Me.Label52)
        Me.DesktopContextMenu.Controls.Add(Me.snipping)
        Me.DesktopContextMenu.Controls.Add(Me.resmon)
        Me.DesktopContextMenu.Controls.Add(Me.remotedesktop)
        Me.DesktopContextMenu.Controls.Add(Me.regedit)
        Me.DesktopContextMenu.Controls.Add(Me.windowsUpdate)
        Me.DesktopContextMenu.Controls.Add(Me.powershell)
        Me.DesktopContextMenu.Controls.Add(Me.wmp)
        Me.DesktopContextMenu.Controls.Add(Me.paint1)
        Me.DesktopContextMenu.Controls.Add(Me.onscreen)
        Me.DesktopContextMenu.Controls.Add(Me.notepad)
        Me.DesktopContextMenu.Controls.Add(Me.narrator)
        Me.DesktopContextMenu.Controls.Add(Me.systemrestore)
        Me.DesktopContextMenu.Controls.Add(Me.taskmgr)
        Me.DesktopContextMenu.Controls.Add(Me.magnifier)
        Me.DesktopContextMenu.Controls.Add(Me.controlPanel)
        Me.DesktopContextMenu.Controls.Add(Me.iecontext)
        Me.DesktopContextMenu.Controls.Add(Me.characterMap)
        Me.DesktopContextMenu.Controls.Add(Me.CMDAdmin)
        Me.DesktopContextMenu.Controls.Add(Me.createrestorecontext)
        Me.DesktopContextMenu.Controls.Add(Me.cmd1)
        Me.DesktopContextMenu.Controls.Add(Me.calculator)
        Me.DesktopContextMenu.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DesktopContextMenu.Location = New System.Drawing.Point(4, 29)
        Me.DesktopContextMenu.Margin = New System.Windows.Forms.Padding(4)
        Me.DesktopContextMenu.Name = "DesktopContextMenu"
        Me.DesktopContextMenu.Size = New System.Drawing.Size(838, 609)
        Me.DesktopContextMenu.TabIndex = 21
        Me.DesktopContextMenu.Text = "Desktop Context Menu"
        '
        'sleepdesktop
        '
        Me.sleepdesktop.AutoSize = True
        Me.sleepdesktop.Location = New System.Drawing.Point(475, 268)
        Me.sleepdesktop.Margin = New System.Windows.Forms.Padding(4)
        Me.sleepdesktop.Name = "sleepdesktop"
        Me.sleepdesktop.Size = New System.Drawing.Size(60, 24)
        Me.sleepdesktop.TabIndex = 0
        Me.sleepdesktop.Text = "Sleep"
        Me.sleepdesktop.UseVisualStyleBackColor = True
        '
        'cbsleep
        '
        Me.cbsleep.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbsleep.FormattingEnabled = True
        Me.cbsleep.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbsleep.Location = New System.Drawing.Point(684, 266)
        Me.cbsleep.Margin = New System.Windows.Forms.Padding(4)
        Me.cbsleep.Name = "cbsleep"
        Me.cbsleep.Size = New System.Drawing.Size(130, 28)
        Me.cbsleep.TabIndex = 1
        '
        'ScreenSnip
        '
        Me.ScreenSnip.AutoSize = True
        Me.ScreenSnip.Location = New System.Drawing.Point(475, 338)
        Me.ScreenSnip.Margin = New System.Windows.Forms.Padding(4)
        Me.ScreenSnip.Name = "ScreenSnip"
        Me.ScreenSnip.Size = New System.Drawing.Size(108, 24)
        Me.ScreenSnip.TabIndex = 0
        Me.ScreenSnip.Text = "Screen Snip"
        Me.ScreenSnip.UseVisualStyleBackColor = True
        '
        'godmode
        '
        Me.godmode.AutoSize = True
        Me.godmode.Location = New System.Drawing.Point(19, 60)
        Me.godmode.Margin = New System.Windows.Forms.Padding(4)
        Me.godmode.Name = "godmode"
        Me.godmode.Size = New System.Drawing.Size(84, 24)
        Me.godmode.TabIndex = 0
        Me.godmode.Text = "God Mode"
        Me.godmode.UseVisualStyleBackColor = True
        '
        'restartdesktop
        '
        Me.restartdesktop.AutoSize = True
        Me.restartdesktop.Location = New System.Drawing.Point(475, 198)
        Me.restartdesktop.Margin = New System.Windows.Forms.Padding(4)
        Me.restartdesktop.Name = "restartdesktop"
        Me.restartdesktop.Size = New System.Drawing.Size(76, 24)
        Me.restartdesktop.TabIndex = 0
        Me.restartdesktop.Text = "Restart"
        Me.restartdesktop.UseVisualStyleBackColor = True
        '
        'shutdowndesktop
        '
        Me.shutdowndesktop.AutoSize = True
        Me.shutdowndesktop.Location = New System.Drawing.Point(475, 233)
        Me.shutdowndesktop.Margin = New System.Windows.Forms.Padding(4)
        Me.shutdowndesktop.Name = "shutdowndesktop"
        Me.shutdowndesktop.Size = New System.Drawing.Size(92, 24)
        Me.shutdowndesktop.TabIndex = 0
        Me.shutdowndesktop.Text = "Shut Down"
        Me.shutdowndesktop.UseVisualStyleBackColor = True
        '
        'clearclipboard
        '
        Me.clearclipboard.AutoSize = True
        Me.clearclipboard.Location = New System.Drawing.Point(19, 130)
        Me.clearclipboard.Margin = New System.Windows.Forms.Padding(4)
        Me.clearclipboard.Name = "clearclipboard"
        Me.clearclipboard.Size = New System.Drawing.Size(140, 24)
        Me.clearclipboard.TabIndex = 0
        Me.clearclipboard.Text = "Clear Clipboard"
        Me.clearclipboard.UseVisualStyleBackColor = True
        '
        'cbScreenSnip
        '
        Me.cbScreenSnip.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbScreenSnip.FormattingEnabled = True
        Me.cbScreenSnip.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbScreenSnip.Location = New System.Drawing.Point(684, 336)
        Me.cbScreenSnip.Margin = New System.Windows.Forms.Padding(4)
        Me.cbScreenSnip.Name = "cbScreenSnip"
        Me.cbScreenSnip.Size = New System.Drawing.Size(130, 28)
        Me.cbScreenSnip.TabIndex = 1
        '
        'cbsnipping
        '
        Me.cbsnipping.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbsnipping.FormattingEnabled = True
        Me.cbsnipping.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbsnipping.Location = New System.Drawing.Point(684, 301)
        Me.cbsnipping.Margin = New System.Windows.Forms.Padding(4)
        Me.cbsnipping.Name = "cbsnipping"
        Me.cbsnipping.Size = New System.Drawing.Size(130, 28)
        Me.cbsnipping.TabIndex = 1
        '
        'cbresmon
        '
        Me.cbresmon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbresmon.FormattingEnabled = True
        Me.cbresmon.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbresmon.Location = New System.Drawing.Point(684, 161)
        Me.cbresmon.Margin = New System.Windows.Forms.Padding(4)
        Me.cbresmon.Name = "cbresmon"
        Me.cbresmon.Size = New System.Drawing.Size(130, 28)
        Me.cbresmon.TabIndex = 1
        '
        'cbremote
        '
        Me.cbremote.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbremote.FormattingEnabled = True
        Me.cbremote.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbremote.Location = New System.Drawing.Point(684, 126)
        Me.cbremote.Margin = New System.Windows.Forms.Padding(4)
        Me.cbremote.Name = "cbremote"
        Me.cbremote.Size = New System.Drawing.Size(130, 28)
        Me.cbremote.TabIndex = 1
        '
        'cbregedit
        '
        Me.cbregedit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbregedit.FormattingEnabled = True
        Me.cbregedit.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbregedit.Location = New System.Drawing.Point(684, 91)
        Me.cbregedit.Margin = New System.Windows.Forms.Padding(4)
        Me.cbregedit.Name = "cbregedit"
        Me.cbregedit.Size = New System.Drawing.Size(130, 28)
        Me.cbregedit.TabIndex = 1
        '
        'cbpowershell
        '
        Me.cbpowershell.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbpowershell.FormattingEnabled = True
        Me.cbpowershell.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbpowershell.Location = New System.Drawing.Point(684, 56)
        Me.cbpowershell.Margin = New System.Windows.Forms.Padding(4)
        Me.cbpowershell.Name = "cbpowershell"
        Me.cbpowershell.Size = New System.Drawing.Size(130, 28)
        Me.cbpowershell.TabIndex = 1
        '
        'cbpaint
        '
        Me.cbpaint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbpaint.FormattingEnabled = True
        Me.cbpaint.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbpaint.Location = New System.Drawing.Point(228, 513)
        Me.cbpaint.Margin = New System.Windows.Forms.Padding(4)
        Me.cbpaint.Name = "cbpaint"
        Me.cbpaint.Size = New System.Drawing.Size(130, 28)
        Me.cbpaint.TabIndex = 1
        '
        'cbgodmode
        '
        Me.cbgodmode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbgodmode.FormattingEnabled = True
        Me.cbgodmode.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbgodmode.Location = New System.Drawing.Point(228, 58)
        Me.cbgodmode.Margin = New System.Windows.Forms.Padding(4)
        Me.cbgodmode.Name = "cbgodmode"
        Me.cbgodmode.Size = New System.Drawing.Size(130, 28)
        Me.cbgodmode.TabIndex = 1
        '
        'cbrestart
        '
        Me.cbrestart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbrestart.FormattingEnabled = True
        Me.cbrestart.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbrestart.Location = New System.Drawing.Point(684, 196)
        Me.cbrestart.Margin = New System.Windows.Forms.Padding(4)
        Me.cbrestart.Name = "cbrestart"
        Me.cbrestart.Size = New System.Drawing.Size(130, 28)
        Me.cbrestart.TabIndex = 1
        '
        'cbshutdown
        '
        Me.cbshutdown.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbshutdown.FormattingEnabled = True
        Me.cbshutdown.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbshutdown.Location = New System.Drawing.Point(684, 231)
        Me.cbshutdown.Margin = New System.Windows.Forms.Padding(4)
        Me.cbshutdown.Name = "cbshutdown"
        Me.cbshutdown.Size = New System.Drawing.Size(130, 28)
        Me.cbshutdown.TabIndex = 1
        '
        'cbclearclip
        '
        Me.cbclearclip.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbclearclip.FormattingEnabled = True
        Me.cbclearclip.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbclearclip.Location = New System.Drawing.Point(228, 128)
        Me.cbclearclip.Margin = New System.Windows.Forms.Padding(4)
        Me.cbclearclip.Name = "cbclearclip"
        Me.cbclearclip.Size = New System.Drawing.Size(130, 28)
        Me.cbclearclip.TabIndex = 1
        '
        'cbWindowsUpdate
        '
        Me.cbWindowsUpdate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbWindowsUpdate.FormattingEnabled = True
        Me.cbWindowsUpdate.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbWindowsUpdate.Location = New System.Drawing.Point(684, 476)
        Me.cbWindowsUpdate.Margin = New System.Windows.Forms.Padding(4)
        Me.cbWindowsUpdate.Name = "cbWindowsUpdate"
        Me.cbWindowsUpdate.Size = New System.Drawing.Size(130, 28)
        Me.cbWindowsUpdate.TabIndex = 1
        '
        'cbwmp
        '
        Me.cbwmp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbwmp.FormattingEnabled = True
        Me.cbwmp.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbwmp.Location = New System.Drawing.Point(684, 441)
        Me.cbwmp.Margin = New System.Windows.Forms.Padding(4)
        Me.cbwmp.Name = "cbwmp"
        Me.cbwmp.Size = New System.Drawing.Size(130, 28)
        Me.cbwmp.TabIndex = 1
        '
        'cbonscreen
        '
        Me.cbonscreen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbonscreen.FormattingEnabled = True
        Me.cbonscreen.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbonscreen.Location = New System.Drawing.Point(228, 478)
        Me.cbonscreen.Margin = New System.Windows.Forms.Padding(4)
        Me.cbonscreen.Name = "cbonscreen"
        Me.cbonscreen.Size = New System.Drawing.Size(130, 28)
        Me.cbonscreen.TabIndex = 1
        '
        'cbnotepad
        '
        Me.cbnotepad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbnotepad.FormattingEnabled = True
        Me.cbnotepad.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbnotepad.Location = New System.Drawing.Point(228, 443)
        Me.cbnotepad.Margin = New System.Windows.Forms.Padding(4)
        Me.cbnotepad.Name = "cbnotepad"
        Me.cbnotepad.Size = New System.Drawing.Size(130, 28)
        Me.cbnotepad.TabIndex = 1
        '
        'cbnarrator
        '
        Me.cbnarrator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbnarrator.FormattingEnabled = True
        Me.cbnarrator.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbnarrator.Location = New System.Drawing.Point(228, 408)
        Me.cbnarrator.Margin = New System.Windows.Forms.Padding(4)
        Me.cbnarrator.Name = "cbnarrator"
        Me.cbnarrator.Size = New System.Drawing.Size(130, 28)
        Me.cbnarrator.TabIndex = 1
        '
        'cbsystemrestore
        '
        Me.cbsystemrestore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbsystemrestore.FormattingEnabled = True
        Me.cbsystemrestore.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbsystemrestore.Location = New System.Drawing.Point(684, 371)
        Me.cbsystemrestore.Margin = New System.Windows.Forms.Padding(4)
        Me.cbsystemrestore.Name = "cbsystemrestore"
        Me.cbsystemrestore.Size = New System.Drawing.Size(130, 28)
        Me.cbsystemrestore.TabIndex = 1
        '
        'cbmagnifier
        '
        Me.cbmagnifier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbmagnifier.FormattingEnabled = True
        Me.cbmagnifier.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbmagnifier.Location = New System.Drawing.Point(228, 373)
        Me.cbmagnifier.Margin = New System.Windows.Forms.Padding(4)
        Me.cbmagnifier.Name = "cbmagnifier"
        Me.cbmagnifier.Size = New System.Drawing.Size(130, 28)
        Me.cbmagnifier.TabIndex = 1
        '
        'cbtaskmgr
        '
        Me.cbtaskmgr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbtaskmgr.FormattingEnabled = True
        Me.cbtaskmgr.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbtaskmgr.Location = New System.Drawing.Point(684, 406)
        Me.cbtaskmgr.Margin = New System.Windows.Forms.Padding(4)
        Me.cbtaskmgr.Name = "cbtaskmgr"
        Me.cbtaskmgr.Size = New System.Drawing.Size(130, 28)
        Me.cbtaskmgr.TabIndex = 1
        '
        'cbie
        '
        Me.cbie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbie.FormattingEnabled = True
        Me.cbie.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbie.Location = New System.Drawing.Point(228, 338)
        Me.cbie.Margin = New System.Windows.Forms.Padding(4)
        Me.cbie.Name = "cbie"
        Me.cbie.Size = New System.Drawing.Size(130, 28)
        Me.cbie.TabIndex = 1
        '
        'cbcreatecontext
        '
        Me.cbcreatecontext.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbcreatecontext.FormattingEnabled = True
        Me.cbcreatecontext.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbcreatecontext.Location = New System.Drawing.Point(228, 303)
        Me.cbcreatecontext.Margin = New System.Windows.Forms.Padding(4)
        Me.cbcreatecontext.Name = "cbcreatecontext"
        Me.cbcreatecontext.Size = New System.Drawing.Size(130, 28)
        Me.cbcreatecontext.TabIndex = 1
        '
        'cbControlPanel
        '
        Me.cbControlPanel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbControlPanel.FormattingEnabled = True
        Me.cbControlPanel.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbControlPanel.Location = New System.Drawing.Point(228, 268)
        Me.cbControlPanel.Margin = New System.Windows.Forms.Padding(4)
        Me.cbControlPanel.Name = "cbControlPanel"
        Me.cbControlPanel.Size = New System.Drawing.Size(130, 28)
        Me.cbControlPanel.TabIndex = 1
        '
        'cbCharacterMap
        '
        Me.cbCharacterMap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCharacterMap.FormattingEnabled = True
        Me.cbCharacterMap.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbCharacterMap.Location = New System.Drawing.Point(228, 233)
        Me.cbCharacterMap.Margin = New System.Windows.Forms.Padding(4)
        Me.cbCharacterMap.Name = "cbCharacterMap"
        Me.cbCharacterMap.Size = New System.Drawing.Size(130, 28)
        Me.cbCharacterMap.TabIndex = 1
        '
        'cbCmdAdmin
        '
        Me.cbCmdAdmin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCmdAdmin.FormattingEnabled = True
        Me.cbCmdAdmin.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbCmdAdmin.Location = New System.Drawing.Point(228, 198)
        Me.cbCmdAdmin.Margin = New System.Windows.Forms.Padding(4)
        Me.cbCmdAdmin.Name = "cbCmdAdmin"
        Me.cbCmdAdmin.Size = New System.Drawing.Size(130, 28)
        Me.cbCmdAdmin.TabIndex = 1
        '
        'cbcmd
        '
        Me.cbcmd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbcmd.FormattingEnabled = True
        Me.cbcmd.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbcmd.Location = New System.Drawing.Point(228, 163)
        Me.cbcmd.Margin = New System.Windows.Forms.Padding(4)
        Me.cbcmd.Name = "cbcmd"
        Me.cbcmd.Size = New System.Drawing.Size(130, 28)
        Me.cbcmd.TabIndex = 1
        '
        'cbcalculator
        '
        Me.cbcalculator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbcalculator.FormattingEnabled = True
        Me.cbcalculator.Items.AddRange(New Object() {"Top", "Middle", "Bottom"})
        Me.cbcalculator.Location = New System.Drawing.Point(228, 93)
        Me.cbcalculator.Margin = New System.Windows.Forms.Padding(4)
        Me.cbcalculator.Name = "cbcalculator"
        Me.cbcalculator.Size = New System.Drawing.Size(130, 28)
        Me.cbcalculator.TabIndex = 1
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Segoe UI Light", 14.25!)
        Me.Label55.Location = New System.Drawing.Point(684, 10)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(91, 32)
        Me.Label55.TabIndex = 5
        Me.Label55.Text = "Position"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Segoe UI Light", 14.25!)
        Me.Label54.Location = New System.Drawing.Point(475, 10)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
    End Sub

End Class
