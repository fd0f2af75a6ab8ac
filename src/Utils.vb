Imports Microsoft.Win32

Public Class Utils
    ''' <summary>
    ''' One-drive, OneNote, Skype, Mail and Calendar, People.
    ''' </summary>
    Public Shared Function IsAppAccessToXDisabled(ByVal registryKey As String)
        ' CreateSubKey creates the key if it is missing, so even this read can write. A missing
        ' value counts as "Allow", so only an explicit "Deny" reports disabled.
        Return Locations.HKCUConsentStore.CreateSubKey(registryKey).GetValue("Value", "Allow") = "Deny"
    End Function

    ''' <summary>
    ''' One-drive, OneNote, Skype, Mail and Calendar, People.
    ''' </summary>
    Public Shared Sub SetAppAccessToX(ByVal registryKey As String, ByVal shouldDisable As Boolean)
        ' Writes the value as a string, matching the "Deny" check when reading.
        Locations.HKCUConsentStore.CreateSubKey(registryKey).SetValue("Value", If(shouldDisable, "Deny", "Allow"))
    End Sub

    ''' <summary>
    ''' 显示 Windows 体验指数窗口
    ''' </summary>
    Public Shared Sub ViewWindowsExperienceIndex()
        WEIForm.Show()
    End Sub

    ''' <summary>
    ''' 验证 Windows 系统文件的完整性
    ''' </summary>
    Public Shared Sub RunSFCScan(ByVal NotifyIcon As NotifyIcon)
        NotifyIcon.ShowBalloonTip(15000, "成功！", "扫描已开始。需要几分钟才能完成。打开的 CMD 窗口将显示进度和结果。", ToolTipIcon.Info)
        ' /k keeps the console open after the scan so its results stay readable. Shell returns
        ' without waiting for the scan.
        Shell("cmd.exe /k sfc/scannow", AppWinStyle.NormalFocus)
    End Sub

    ''' <summary>
    ''' 创建系统还原点
    ''' </summary>
    Public Shared Sub CreateSystemRestorePoint()
        Maintenance.CreateSystemRestorePoint()
    End Sub

    ''' <summary>
    ''' 修复/重建 Windows 系统映像。
    ''' </summary>
    Public Shared Sub RepairWindowsSystemImage(ByVal NotifyIcon As NotifyIcon)
        NotifyIcon.ShowBalloonTip(15000, "完成！", "扫描已开始。需要几分钟才能完成。CMD 窗口将显示进度和结果。", ToolTipIcon.Info)
        Shell("cmd.exe /k Dism /Online /Cleanup-Image /RestoreHealth", AppWinStyle.NormalFocus)
    End Sub

End Class
