Partial Public Class App1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies the Performance Tweaks page. A "disable" box on a service sets its Start to 4
    ''' (disabled) and clearing it writes back the service's Windows default; a policy value is
    ''' removed when its box is cleared. On Error Resume Next skips a write that fails, such as an
    ''' HKLM write without administrator rights or a service that is not installed.
    ''' </summary>
    Public Sub TabPerformance()
        On Error Resume Next
        Dim Prefetch As Microsoft.Win32.RegistryKey = Locations.HKLMControl.CreateSubKey("Session Manager\Memory Management\PrefetchParameters")
        Locations.HKCUCurrVersion.CreateSubKey("BackgroundAccessApplications").SetValue("GlobalUserDisabled", If(DisableAllBackgroundApps.Checked, 1, 0))
        If DisableEdgePreloading.Checked Then
            Locations.HKLMPolicies.CreateSubKey("MicrosoftEdge\Main").SetValue("AllowPrelaunch", 0)
        Else
            Locations.HKLMPolicies.CreateSubKey("MicrosoftEdge\Main").DeleteValue("AllowPrelaunch", False)
        End If
        If DisableEdgeTabPreloading.Checked Then
            Locations.HKLMPolicies.CreateSubKey("MicrosoftEdge\TabPreloader").SetValue("AllowTabPreloading", 0)
        Else
            Locations.HKLMPolicies.CreateSubKey("MicrosoftEdge\TabPreloader").DeleteValue("AllowTabPreloading", False)
        End If
        ' Control Panel\Desktop keeps these as strings, "1"/"0" and milliseconds.
        Locations.HKCUDesktop.SetValue("AutoEndTasks", If(autoendnonrespon.Checked, "1", "0"))
        Locations.HKLMServices.OpenSubKey("W32Time", True).SetValue("Start", If(disablewintime.Checked, 4, 3))
        My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion", True).CreateSubKey("Winlogon").SetValue("AutoRestartShell", If(restartshellauto.Checked, 1, 0))
        Locations.HKLMServices.OpenSubKey("TabletInputService", True).SetValue("Start", If(disabletabletinout.Checked, 4, 3))
        Locations.HKLMServices.OpenSubKey("wscsvc", True).SetValue("Start", If(disablewinsecuritycenterservice.Checked, 4, 2))
        ' "NotSpecified" for all folders stops Explorer guessing a folder's type from its files.
        If disableautomaticfolderviewdis.Checked Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Classes\Local Settings\Software\Microsoft\Windows", True).CreateSubKey("Shell\Bags\AllFolders\Shell").SetValue("FolderType", "NotSpecified")
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Classes\Local Settings\Software\Microsoft\Windows", True).CreateSubKey("Shell\Bags\AllFolders\Shell").DeleteValue("FolderType", False)
        End If
        ' 3 is the Windows default of both: on for boot and applications.
        Prefetch.SetValue("EnablePrefetcher", If(disableprefetchser.Checked, 0, 3))
        Locations.HKLMServices.OpenSubKey("WSearch", True).SetValue("Start", If(turnoffsearchindexer.Checked, 4, 2))
        Prefetch.SetValue("EnableSuperfetch", If(disablesuperfe.Checked, 0, 3))
        If increasepriorityof.Checked Then
            Locations.HKLMControl.CreateSubKey("PriorityControl").SetValue("IRQ8Priority", 1)
        Else
            Locations.HKLMControl.CreateSubKey("PriorityControl").DeleteValue("IRQ8Priority", False)
        End If
        Locations.HKLMServices.OpenSubKey("Spooler", True).SetValue("Start", If(disableprinterspool.Checked, 4, 2))
        Locations.HKCUDesktop.SetValue("SmoothScroll", If(disablesmooth.Checked, 0, 1))
        ' The bars hold the values in milliseconds; Import sets the bars, so they are read here.
        Locations.HKCUDesktop.SetValue("WaitToKillAppTimeout", CStr(firstbar.Value))
        Locations.HKCUDesktop.SetValue("HungAppTimeout", CStr(secondbar.Value))
        Locations.HKLMControl.SetValue("WaitToKillServiceTimeout", CStr(thirdbar.Value))
    End Sub

    ''' <summary>
    ''' Applies the Privacy page: each box sets the policy that turns its data collection off and
    ''' clearing it removes the policy. The app access boxes deny or allow the capability in the
    ''' user's ConsentStore, which Utils.IsAppAccessToXDisabled reads back.
    ''' </summary>
    Public Sub TabPrivacy()
        On Error Resume Next
        Dim DataCollection As Microsoft.Win32.RegistryKey = Locations.HKLMPolicies.CreateSubKey("Windows\DataCollection")
        Dim AppCompat As Microsoft.Win32.RegistryKey = Locations.HKLMPolicies.CreateSubKey("Windows\AppCompat")
        If disableapptelemetry.Checked Then
            DataCollection.SetValue("AllowTelemetry", 0)
        Else
            DataCollection.DeleteValue("AllowTelemetry", False)
        End If
        ' Download mode 0 takes updates over HTTP only, so none are shared with other PCs.
        If DisableWinUpdateSharing.Checked Then
            Locations.HKLMPolicies.CreateSubKey("Windows\DeliveryOptimization").SetValue("DODownloadMode", 0)
        Else
            Locations.HKLMPolicies.CreateSubKey("Windows\DeliveryOptimization").DeleteValue("DODownloadMode", False)
        End If
        If disablebiometrics.Checked Then
            Locations.HKLMPolicies.CreateSubKey("Biometrics").SetValue("Enabled", 0)
        Else
            Locations.HKLMPolicies.CreateSubKey("Biometrics").DeleteValue("Enabled", False)
        End If
        If disablewindowsfeedback.Checked Then
            DataCollection.SetValue("DoNotShowFeedbackNotifications", 1)
        Else
            DataCollection.DeleteValue("DoNotShowFeedbackNotifications", False)
        End If
        ' Removing Id resets the advertising ID; Windows makes a new one when it is enabled again.
        If disableandresetadid.Checked Then
            Locations.HKCUCurrVersion.CreateSubKey("AdvertisingInfo").SetValue("Enabled", 0)
            Locations.HKCUCurrVersion.CreateSubKey("AdvertisingInfo").DeleteValue("Id", False)
        Else
            Locations.HKCUCurrVersion.CreateSubKey("AdvertisingInfo").SetValue("Enabled", 1)
        End If
        If disablepasswordreveal.Checked Then
            Locations.HKLMPolicies.CreateSubKey("Windows\CredUI").SetValue("DisablePasswordReveal", 1)
        Else
            Locations.HKLMPolicies.CreateSubKey("Windows\CredUI").DeleteValue("DisablePasswordReveal", False)
        End If
        If disablehanddatasharing.Checked Then
            Locations.HKLMPolicies.CreateSubKey("Windows\TabletPC").SetValue("PreventHandwritingDataSharing", 1)
        Else
            Locations.HKLMPolicies.CreateSubKey("Windows\TabletPC").DeleteValue("PreventHandwritingDataSharing", False)
        End If
        If Disablestepsrecorder.Checked Then
            AppCompat.SetValue("DisableUAR", 1)
        Else
            AppCompat.DeleteValue("DisableUAR", False)
        End If
        If Disablewebsearch.Checked Then
            Locations.HKLMPolicies.CreateSubKey("Windows\Windows Search").SetValue("DisableWebSearch", 1)
        Else
            Locations.HKLMPolicies.CreateSubKey("Windows\Windows Search").DeleteValue("DisableWebSearch", False)
        End If
        If disableinventorycollector.Checked Then
            AppCompat.SetValue("DisableInventory", 1)
        Else
            AppCompat.DeleteValue("DisableInventory", False)
        End If
        If disableapplicationtel.Checked Then
            AppCompat.SetValue("AITEnable", 0)
        Else
            AppCompat.DeleteValue("AITEnable", False)
        End If
        ' Wi-Fi Sense connects to suggested open hotspots and to networks shared by contacts.
        If DisableWiFiSense.Checked Then
            My.Computer.Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\WcmSvc\wifinetworkmanager\config").SetValue("AutoConnectAllowedOEM", 0)
        Else
            My.Computer.Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\WcmSvc\wifinetworkmanager\config").DeleteValue("AutoConnectAllowedOEM", False)
        End If
        ' 2 disables syncing; the override value keeps users from turning it back on.
        If DisableSyncSettings.Checked Then
            Locations.HKLMPolicies.CreateSubKey("Windows\SettingSync").SetValue("DisableSettingSync", 2)
            Locations.HKLMPolicies.CreateSubKey("Windows\SettingSync").SetValue("DisableSettingSyncUserOverride", 1)
        Else
            Locations.HKLMPolicies.CreateSubKey("Windows\SettingSync").DeleteValue("DisableSettingSync", False)
            Locations.HKLMPolicies.CreateSubKey("Windows\SettingSync").DeleteValue("DisableSettingSyncUserOverride", False)
        End If
        ' The ConsentStore capability names: ticked writes "Deny", cleared "Allow".
        Utils.SetAppAccessToX("location", DisableLocationAccess.Checked)
        Utils.SetAppAccessToX("appointments", DisableAppAccessCalender.Checked)
        Utils.SetAppAccessToX("webcam", DisableAppAccessCamera.Checked)
        Utils.SetAppAccessToX("microphone", DisableAppAccessMicrophone.Checked)
        Utils.SetAppAccessToX("chat", DisableAppAccessMessages.Checked)
        Utils.SetAppAccessToX("userAccountInformation", DisableAppAccessUserAccount.Checked)
    End Sub

    ''' <summary>
    ''' Applies the Security Settings page: each box sets the policy value that turns its feature
    ''' off, and clearing it removes that value again (or writes back the Windows default), so the
    ''' feature follows Windows' own setting.
    ''' </summary>
    Public Sub TabSecurity()
        On Error Resume Next
        Dim PoliciesExplorer As Microsoft.Win32.RegistryKey = Locations.HKCUCurrVersion.CreateSubKey("Policies\Explorer")
        Dim PoliciesSystem As Microsoft.Win32.RegistryKey = Locations.HKCUCurrVersion.CreateSubKey("Policies\System")
        ' The same key TabUserAccounts writes the UAC values to.
        Dim HKLMPoliciesSystem As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Policies", True).CreateSubKey("System")
        If disableregedit.Checked Then
            PoliciesSystem.SetValue("DisableRegistryTools", 1)
        Else
            PoliciesSystem.DeleteValue("DisableRegistryTools", False)
        End If
        HKLMPoliciesSystem.SetValue("EnableLUA", If(disableuseraccountcontrol.Checked, 0, 1))
        If disablecontrlpanel.Checked Then
            PoliciesExplorer.SetValue("NoControlPanel", 1)
        Else
            PoliciesExplorer.DeleteValue("NoControlPanel", False)
        End If
        If disabletheabilityofshutdown.Checked Then
            PoliciesExplorer.SetValue("NoClose", 1)
        Else
            PoliciesExplorer.DeleteValue("NoClose", False)
        End If
        If disabletskmngr.Checked Then
            PoliciesSystem.SetValue("DisableTaskMgr", 1)
        Else
            PoliciesSystem.DeleteValue("DisableTaskMgr", False)
        End If
        ' The sign-out entry that showsignout on the Windows 11 page shows or hides.
        If disabletheability.Checked Then
            PoliciesExplorer.SetValue("StartMenuLogOff", 1)
        Else
            PoliciesExplorer.DeleteValue("StartMenuLogOff", False)
        End If
        If disablewinkeyshortcuts.Checked Then
            PoliciesExplorer.SetValue("NoWinKeys", 1)
        Else
            PoliciesExplorer.DeleteValue("NoWinKeys", False)
        End If
        If disablecmndprompt.Checked Then
            Locations.HKCUPolicies.CreateSubKey("Windows\System").SetValue("DisableCMD", 1)
        Else
            Locations.HKCUPolicies.CreateSubKey("Windows\System").DeleteValue("DisableCMD", False)
        End If
        If disablesysrestore.Checked Then
            Locations.HKLMPolicies.CreateSubKey("Windows NT\SystemRestore").SetValue("DisableSR", 1)
        Else
            Locations.HKLMPolicies.CreateSubKey("Windows NT\SystemRestore").DeleteValue("DisableSR", False)
        End If
        ' Only the snap-ins an administrator explicitly permits can then be opened in MMC.
        If disablesnapins.Checked Then
            Locations.HKCUPolicies.CreateSubKey("MMC").SetValue("RestrictToPermittedSnapins", 1)
        Else
            Locations.HKCUPolicies.CreateSubKey("MMC").DeleteValue("RestrictToPermittedSnapins", False)
        End If
        ' Winlogon keeps AutoAdminLogon as a string; "0" stops the automatic sign-in at startup.
        If disableautologon.Checked Then
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion", True).CreateSubKey("Winlogon").SetValue("AutoAdminLogon", "0")
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion", True).CreateSubKey("Winlogon").DeleteValue("AutoAdminLogon", False)
        End If
        If disablefolderoptionsmenu.Checked Then
            PoliciesExplorer.SetValue("NoFolderOptions", 1)
        Else
            PoliciesExplorer.DeleteValue("NoFolderOptions", False)
        End If
        ' The administrative shares (C$, ADMIN$) of a workstation.
        If disableadminshares.Checked Then
            Locations.HKLMServices.OpenSubKey("LanmanServer\Parameters", True).SetValue("AutoShareWks", 0)
        Else
            Locations.HKLMServices.OpenSubKey("LanmanServer\Parameters", True).DeleteValue("AutoShareWks", False)
        End If
        Locations.HKLMControl.CreateSubKey("FileSystem").SetValue("NtfsDisableEncryption", If(disableencryptingfile.Checked, 1, 0))
        If disableexplorercontextmenu.Checked Then
            PoliciesExplorer.SetValue("NoViewContextMenu", 1)
        Else
            PoliciesExplorer.DeleteValue("NoViewContextMenu", False)
        End If
        If disablechangingwallpaper.Checked Then
            Locations.HKCUCurrVersion.CreateSubKey("Policies\ActiveDesktop").SetValue("NoChangingWallPaper", 1)
        Else
            Locations.HKCUCurrVersion.CreateSubKey("Policies\ActiveDesktop").DeleteValue("NoChangingWallPaper", False)
        End If
        If disableaccesstotaskbarcon.Checked Then
            PoliciesExplorer.SetValue("NoTrayContextMenu", 1)
        Else
            PoliciesExplorer.DeleteValue("NoTrayContextMenu", False)
        End If
        ' Turns off user tracking: Windows stops recording the programs and paths a user opens.
        If turnoffuser.Checked Then
            PoliciesExplorer.SetValue("NoInstrumentation", 1)
        Else
            PoliciesExplorer.DeleteValue("NoInstrumentation", False)
        End If
        If restrictaccesstotaskbarandstart.Checked Then
            PoliciesExplorer.SetValue("NoSetTaskbar", 1)
        Else
            PoliciesExplorer.DeleteValue("NoSetTaskbar", False)
        End If
        If disabledisplayper.Checked Then
            PoliciesSystem.SetValue("NoDispCPL", 1)
        Else
            PoliciesSystem.DeleteValue("NoDispCPL", False)
        End If
        If disablewinerrorreporting.Checked Then
            Locations.HKLMPolicies.CreateSubKey("Windows\Windows Error Reporting").SetValue("Disabled", 1)
        Else
            Locations.HKLMPolicies.CreateSubKey("Windows\Windows Error Reporting").DeleteValue("Disabled", False)
        End If
        If disablewinmobilitycenter.Checked Then
            Locations.HKCUPolicies.CreateSubKey("Windows\MobilityCenter").SetValue("NoMobilityCenter", 1)
        Else
            Locations.HKCUPolicies.CreateSubKey("Windows\MobilityCenter").DeleteValue("NoMobilityCenter", False)
        End If
        If disablewindowsdefender.Checked Then
            Locations.HKLMPolicies.CreateSubKey("Windows Defender").SetValue("DisableAntiSpyware", 1)
        Else
            Locations.HKLMPolicies.CreateSubKey("Windows Defender").DeleteValue("DisableAntiSpyware", False)
        End If
        If disableonedrive.Checked Then
            Locations.HKLMPolicies.CreateSubKey("Windows\OneDrive").SetValue("DisableFileSyncNGSC", 1)
        Else
            Locations.HKLMPolicies.CreateSubKey("Windows\OneDrive").DeleteValue("DisableFileSyncNGSC", False)
        End If
        If disablewinupdate.Checked Then
            Locations.HKLMPolicies.CreateSubKey("Windows\WindowsUpdate\AU").SetValue("NoAutoUpdate", 1)
        Else
            Locations.HKLMPolicies.CreateSubKey("Windows\WindowsUpdate\AU").DeleteValue("NoAutoUpdate", False)
        End If
        If DisableTimeline.Checked Then
            Locations.System.SetValue("EnableActivityFeed", 0)
        Else
            Locations.System.DeleteValue("EnableActivityFeed", False)
        End If
    End Sub

    ''' <summary>
    ''' Applies the Additional page: its check boxes, the scroll bar and cursor sizes, and the
    ''' program's own options (closing reminder, desktop menu entry, start with Windows).
    ''' </summary>
    Public Sub TabAdditional()
        On Error Resume Next
        Dim LanmanServer As Microsoft.Win32.RegistryKey = Locations.HKLMServices.OpenSubKey("LanmanServer\Parameters", True)
        Dim PoliciesExplorer As Microsoft.Win32.RegistryKey = Locations.HKCUCurrVersion.CreateSubKey("Policies\Explorer")
        Locations.HKCUExplorer.CreateSubKey("AutoplayHandlers").SetValue("DisableAutoplay", If(useautoplayforall.Checked, 0, 1))
        Locations.HKCUExpAdv.SetValue("TaskbarSmallIcons", If(usesmalltaskbaricons.Checked, 1, 0))
        Locations.HKCUExplorer.SetValue("EnableAutoTray", If(hideinactiveicons.Checked, 1, 0))
        ' The policy that lets applications block or cancel shutdown instead of being ended.
        If turnoffautomatictermination.Checked Then
            Locations.System.SetValue("AllowBlockingAppsAtShutdown", 1)
        Else
            Locations.System.DeleteValue("AllowBlockingAppsAtShutdown", False)
        End If
        Locations.HKLMServices.OpenSubKey("Tcpip\Parameters", True).SetValue("DisableTaskOffload", If(EnabletheNetworkAdapterOnboardProcessor.Checked, 0, 1))
        If Preventnetworkautodiscovery.Checked Then
            PoliciesExplorer.SetValue("NoNetCrawling", 1)
        Else
            PoliciesExplorer.DeleteValue("NoNetCrawling", False)
        End If
        Locations.HKLMControl.CreateSubKey("Lsa").SetValue("RestrictAnonymous", If(Restrictaccessoveranonymousconnections.Checked, 1, 0))
        LanmanServer.SetValue("Hidden", If(HidecomputerfromtheBrowserlist.Checked, 1, 0))
        If DisablerecentsharesinNetworkPlaces.Checked Then
            PoliciesExplorer.SetValue("NoRecentDocsNetHood", 1)
        Else
            PoliciesExplorer.DeleteValue("NoRecentDocsNetHood", False)
        End If
        ' Level 3: send NTLMv2 responses only.
        If enablentlm2.Checked Then
            Locations.HKLMControl.CreateSubKey("Lsa").SetValue("LmCompatibilityLevel", 3)
        Else
            Locations.HKLMControl.CreateSubKey("Lsa").DeleteValue("LmCompatibilityLevel", False)
        End If
        ' The administrative shares of a server, beside the workstation's on the Security page.
        If disabledefaultadminand.Checked Then
            LanmanServer.SetValue("AutoShareServer", 0)
        Else
            LanmanServer.DeleteValue("AutoShareServer", False)
        End If
        Locations.HKCUCurrVersion.CreateSubKey("Internet Settings").SetValue("GlobalUserOffline", If(setglobalnetworkoff.Checked, 1, 0))
        If hideentire.Checked Then
            Locations.HKCUCurrVersion.CreateSubKey("Policies\Network").SetValue("NoEntireNetwork", 1)
        Else
            Locations.HKCUCurrVersion.CreateSubKey("Policies\Network").DeleteValue("NoEntireNetwork", False)
        End If
        ' WindowMetrics sizes are negative twips as strings: 255 gives "-255", 17 pixels.
        Locations.HKCUDesktop.CreateSubKey("WindowMetrics").SetValue("ScrollWidth", "-" & CInt(TextScrollWidth.Value))
        Locations.HKCUDesktop.CreateSubKey("WindowMetrics").SetValue("ScrollHeight", "-" & CInt(TextScrollWidth.Value))
        Locations.HKCUDesktop.SetValue("CursorBlinkRate", CStr(CInt(cursorblinkingtime.Value)))
        Locations.HKCUDesktop.SetValue("CaretWidth", CInt(blinkingcursorwidth.Value))
        ' App1_FormClosing shows its restart reminder only while this is 1 or absent.
        Locations.UWTRegistry.SetValue("ShowClosingPopup", If(DisableUWTClosingPopup.Checked, 0, 1))
        If integratetodesktop.Checked Then
            Locations.DesktopBackgroundShell.CreateSubKey("Ultimate Windows Tweaker").SetValue("Icon", Application.ExecutablePath)
            Locations.DesktopBackgroundShell.CreateSubKey("Ultimate Windows Tweaker\Command").SetValue("", ControlChars.Quote & Application.ExecutablePath & ControlChars.Quote)
        Else
            Locations.DesktopBackgroundShell.DeleteSubKeyTree("Ultimate Windows Tweaker", False)
        End If
        ' The user's own Run key, beside the program's settings in HKCU.
        If runonstartup.Checked Then
            Locations.HKCUCurrVersion.CreateSubKey("Run").SetValue("Ultimate Windows Tweaker", ControlChars.Quote & Application.ExecutablePath & ControlChars.Quote)
        Else
            Locations.HKCUCurrVersion.CreateSubKey("Run").DeleteValue("Ultimate Windows Tweaker", False)
        End If
    End Sub

    ''' <summary>
    ''' Applies the Desktop Context Menu page: each ticked entry is added under its key name at the
    ''' position of its combo box, and each cleared one is removed. A failing entry (no position
    ''' chosen) is skipped and the next one is still applied.
    ''' </summary>
    Public Sub TabDCM()
        On Error Resume Next
        addToDesktopContextMenu("Calculator", calculator, cbcalculator, "calc.exe", "calc.exe")
        addToDesktopContextMenu("Command Prompt", cmd1, cbcmd, "cmd.exe", "cmd.exe")
        addToDesktopContextMenu("Command Prompt (Admin)", CMDAdmin, cbCmdAdmin, "cmd.exe", "powershell.exe -WindowStyle Hidden -Command ""Start-Process cmd.exe -Verb RunAs""")
        addToDesktopContextMenu("Internet Explorer", iecontext, cbie, "iexplore.exe", ControlChars.Quote & systemdrive & "Program Files\Internet Explorer\iexplore.exe" & ControlChars.Quote)
        addToDesktopContextMenu("Magnifier", magnifier, cbmagnifier, "magnify.exe", "magnify.exe")
        addToDesktopContextMenu("Narrator", narrator, cbnarrator, "narrator.exe", "narrator.exe")
        addToDesktopContextMenu("Notepad", notepad, cbnotepad, "notepad.exe", "notepad.exe")
        addToDesktopContextMenu("On-Screen Keyboard", onscreen, cbonscreen, "osk.exe", "osk.exe")
        addToDesktopContextMenu("Paint", paint1, cbpaint, "mspaint.exe", "mspaint.exe")
        addToDesktopContextMenu("PowerShell", powershell, cbpowershell, "powershell.exe", "powershell.exe")
        addToDesktopContextMenu("Registry Editor", regedit, cbregedit, "regedit.exe", "regedit.exe")
        addToDesktopContextMenu("Remote Desktop", remotedesktop, cbremote, "mstsc.exe", "mstsc.exe")
        addToDesktopContextMenu("Resource Monitor", resmon, cbresmon, "resmon.exe", "resmon.exe")
        addToDesktopContextMenu("Snipping Tool", snipping, cbsnipping, "SnippingTool.exe", "SnippingTool.exe")
        addToDesktopContextMenu("Task Manager", taskmgr, cbtaskmgr, "taskmgr.exe", "taskmgr.exe")
        addToDesktopContextMenu("Windows Media Player", wmp, cbwmp, "wmplayer.exe", ControlChars.Quote & systemdrive & "Program Files\Windows Media Player\wmplayer.exe" & ControlChars.Quote)
        addToDesktopContextMenu("System Restore", systemrestore, cbsystemrestore, "rstrui.exe", "rstrui.exe")
        ' Like Utils.CreateSystemRestorePoint, this opens the protection page to create one.
        addToDesktopContextMenu("Create Restore Point", createrestorecontext, cbcreatecontext, "rstrui.exe", "SystemPropertiesProtection.exe")
        addToDesktopContextMenu("Character Map", characterMap, cbCharacterMap, "charmap.exe", "charmap.exe")
        addToDesktopContextMenu("Control Panel", controlPanel, cbControlPanel, "control.exe", "control.exe")
        addToDesktopContextMenu("Windows Update", windowsUpdate, cbWindowsUpdate, "C:\Windows\System32\shell32.dll,-16826", "explorer ms-settings:windowsupdate")
        addToDesktopContextMenu("Screen Snip", ScreenSnip, cbScreenSnip, "SnippingTool.exe", "explorer ms-screenclip:")
        addToDesktopContextMenu("God Mode", godmode, cbgodmode, "control.exe", "explorer shell:::{ED7BA470-8E54-465E-825C-99712043E01C}")
        ' "echo off" prints nothing, so clip replaces the clipboard with empty text.
        addToDesktopContextMenu("Clear Clipboard", clearclipboard, cbclearclip, "cmd.exe", "cmd.exe /c echo off | clip")
        addToDesktopContextMenu("Shut Down", shutdowndesktop, cbshutdown, "shutdown.exe", "shutdown.exe /s /t 0")
        addToDesktopContextMenu("Restart", restartdesktop, cbrestart, "shutdown.exe", "shutdown.exe /r /t 0")
        addToDesktopContextMenu("Sleep", sleepdesktop, cbsleep, "powercpl.dll", "rundll32.exe powrprof.dll,SetSuspendState 0,1,0")
    End Sub

    ''' <summary>
    ''' The shell verbs of an image type, whatever program opens it:
    ''' SystemFileAssociations\.ext\Shell, the key TabOtherContextMenus removes "T3D Print" from.
    ''' </summary>
    Private Function reg3DBuilder(extension As String) As Microsoft.Win32.RegistryKey
        Return My.Computer.Registry.ClassesRoot.CreateSubKey("SystemFileAssociations\." & extension & "\Shell")
    End Function

    ''' <summary>
    ''' Explorer's New menu lists a type whose key has a ShellNew subkey; NullFile makes an empty file.
    ''' </summary>
    Private Sub CreateNewMenu(extension As String)
        My.Computer.Registry.ClassesRoot.CreateSubKey(extension & "\ShellNew").SetValue("NullFile", "")
    End Sub

    ''' <summary>
    ''' Removes the type's ShellNew, also where Windows keeps it under the type's ProgID (.zip has it
    ''' under CompressedFolder).
    ''' </summary>
    Private Sub DeleteNewMenu(extension As String)
        Dim FileType As Microsoft.Win32.RegistryKey = My.Computer.Registry.ClassesRoot.CreateSubKey(extension)
        FileType.DeleteSubKeyTree("ShellNew", False)
        For Each ProgID As String In FileType.GetSubKeyNames()
            FileType.OpenSubKey(ProgID, True).DeleteSubKeyTree("ShellNew", False)
        Next
    End Sub
End Class
