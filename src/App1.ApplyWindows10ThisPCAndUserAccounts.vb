' Copies the state of the form's check boxes, combo box and text boxes into Windows registry
' values, one setting at a time. Each public Tab method belongs to one group of settings, and
' every setting is written whether its control is on or off. The setting then follows the control:
' it is either set to the other number or removed with the value name or key. Keys come from two
' places: the Locations members, which supply already open keys, or fresh walks down from the
' LocalMachine and CurrentUser roots. The three short Tab methods only forward to the matching
' Apply method.
Imports Microsoft.Win32
Imports System.Threading.Thread

Partial Public Class App1
    Inherits System.Windows.Forms.Form

#Region "Tabs"

#Region "Windows 10 Save Feature"

    ''' <summary>
    ''' Each block stands alone, so the order of blocks does not matter; together they make the
    ''' registry match the controls on every run.
    ''' </summary>
    Public Sub TabWindows10()
        ' A failed statement, such as a call on a key that OpenSubKey returned as Nothing or a
        ' write the process has no rights for, is passed over, and the remaining settings are
        ' still applied.
        On Error Resume Next

        ' CreateSubKey opens the nested path, or creates it if it is absent, so the value can be
        ' set even on a first run; If(..., 1, 0) stores the check box as a number.
        Locations.HKCUExplorer.CreateSubKey("HideDesktopIcons\NewStartPanel").SetValue("{2cc5ca98-6485-489a-920e-b3e88a6ccce3}", If(RemoveWindowsSpotlightLearnMore.Checked, 1, 0))
        ' The PolicyManager key must already exist because OpenSubKey is used for it, while the
        ' deeper current\device\Stickers path is created on demand.
        My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\PolicyManager", True).CreateSubKey("current\device\Stickers").SetValue("EnableStickers", If(EnableStickers.Checked, 1, 0))

        ' Only the checked state writes a value (20); unchecked removes it, and DeleteValue with
        ' False does not throw when the value is already gone.
        If IncreaseJumpListItems.Checked Then
            Locations.HKCUExpAdv.SetValue("JumpListItems_Maximum", 20)
        Else
            Locations.HKCUExpAdv.DeleteValue("JumpListItems_Maximum", False)
        End If

        Locations.HKCUDWM.SetValue("ColorPrevalence", If(EnableAccentForTitleBarsAndWindowBorders.Checked, 1, 0))

        ' Both branches write the same value name, so the stored value is always 1 or 0 and never
        ' absent.
        If EnableAccentColorForStartAndTaskbar.Checked Then
            Locations.HKCUCurrVersionThemesPersonalize.SetValue("ColorPrevalence", 1)
        Else
            Locations.HKCUCurrVersionThemesPersonalize.SetValue("ColorPrevalence", 0)
        End If

        ' The mapping is inverted: checking DisableTransparencyEffects stores 0 and unchecking it
        ' stores 1.
        If DisableTransparencyEffects.Checked Then
            Locations.HKCUCurrVersionThemesPersonalize.SetValue("EnableTransparency", 0)
        Else
            Locations.HKCUCurrVersionThemesPersonalize.SetValue("EnableTransparency", 1)
        End If

        If EnableClassicAltTabMenu.Checked Then
            Locations.HKCUExplorer.SetValue("AltTabSettings", 1)
        Else
            Locations.HKCUExplorer.SetValue("AltTabSettings", 0)
        End If

        ' This value goes into the machine-wide Explorer key (HKLMExplorer), unlike the per-user
        ' Explorer keys above.
        If HideRecommendedListFromStart.Checked Then
            Locations.HKLMExplorer.SetValue("HideRecentlyAddedApps", 1)
        Else
            Locations.HKLMExplorer.SetValue("HideRecentlyAddedApps", 0)
        End If

        ' Checked adds a value named after the GUID with empty string data, and unchecked removes
        ' it; only the value name is written here.
        If RemoveOpenInWindowsTerminal.Checked Then
            Locations.GiveAccessTo.SetValue("{9F156763-7844-4DC4-B2B1-901F640F5155}", "")
        Else
            Locations.GiveAccessTo.DeleteValue("{9F156763-7844-4DC4-B2B1-901F640F5155}", False)
        End If

        If RestoreWindows10StyledCM.Checked Then
            ' CreateSubKey builds both the CLSID key and InprocServer32 in one call when they are
            ' absent.
            ' An empty name addresses the key's default value, which is set to an empty string.
            Locations.HKCUCLSID.CreateSubKey("{86ca1aa0-34aa-4e8b-a509-50c905bae2a2}\InprocServer32").SetValue("", "")
        Else
            ' DeleteSubKeyTree removes the GUID key together with the InprocServer32 subkey made
            ' by the checked branch; False means an absent key is not an error.
            Locations.HKCUCLSID.DeleteSubKeyTree("{86ca1aa0-34aa-4e8b-a509-50c905bae2a2}", False)
        End If

        ' Same add or remove pattern as the GUID value above, but under the BlockedShellExtensions
        ' key.
        If RestoreRibbon.Checked Then
            Locations.BlockedShellExtensions.SetValue("{e2bf9676-5f8f-435c-97eb-11607a5bedf7}", "")
        Else
            Locations.BlockedShellExtensions.DeleteValue("{e2bf9676-5f8f-435c-97eb-11607a5bedf7}", False)
        End If

        ' The check is inverted: the Run entry is written when HideWinDefenderIcon is unchecked
        ' and removed when it is checked.
        If HideWinDefenderIcon.Checked = False Then
            ' ExpandString keeps %windir% unexpanded in the stored data, so it is resolved when
            ' the value is read rather than now.
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True).SetValue("SecurityHealth", "%windir%\system32\SecurityHealthSystray.exe", RegistryValueKind.ExpandString)
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True).DeleteValue("SecurityHealth", False)
        End If

        If DisableInkWorkspace.Checked Then
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Policies\Microsoft", True).CreateSubKey("WindowsInkWorkspace").SetValue("AllowWindowsInkWorkspace", 0, RegistryValueKind.DWord)
        Else
            ' Unchecking deletes the whole WindowsInkWorkspace key, not just the
            ' AllowWindowsInkWorkspace value.
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Policies\Microsoft", True).DeleteSubKeyTree("WindowsInkWorkspace", False)
        End If

        If EnableSharePage.Checked Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Control Panel", True).SetValue("EnableShareSettings", 1, RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Control Panel", True).DeleteValue("EnableShareSettings", False)
        End If

        ' Both branches use CreateSubKey, so the Quick Actions key ends up existing even when its
        ' value is only being deleted.
        If DisableQuickAction.Checked Then
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Shell", True).CreateSubKey("ActionCenter\Quick Actions").SetValue("PinnedQuickActionSlotCount", 0)
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Shell", True).CreateSubKey("ActionCenter\Quick Actions").DeleteValue("PinnedQuickActionSlotCount", False)
        End If

        If useIncreasedTaskbarTransparency.Checked Then
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("Advanced").SetValue("UseOLEDTaskbarTransparency", 1, RegistryValueKind.DWord)
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("Advanced").DeleteValue("UseOLEDTaskbarTransparency", False)
        End If

        ' The three flyout blocks below write ShowLockOption, ShowSleepOption and
        ' ShowHibernateOption into the same FlyoutMenuSettings key, each with 1 or 0 and never
        ' deleting.
        If showlock.Checked Then
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("FlyoutMenuSettings").SetValue("ShowLockOption", 1, RegistryValueKind.DWord)
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("FlyoutMenuSettings").SetValue("ShowLockOption", 0, RegistryValueKind.DWord)
        End If

        If showsleep.Checked Then
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("FlyoutMenuSettings").SetValue("ShowSleepOption", 1, RegistryValueKind.DWord)
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("FlyoutMenuSettings").SetValue("ShowSleepOption", 0, RegistryValueKind.DWord)
        End If

        If showhibernate.Checked Then
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("FlyoutMenuSettings").SetValue("ShowHibernateOption", 1, RegistryValueKind.DWord)
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("FlyoutMenuSettings").SetValue("ShowHibernateOption", 0, RegistryValueKind.DWord)
        End If

        ' DontUsePowerShellOnWinX is read from a per-user key opened with OpenSubKey, so the
        ' Advanced key must already exist for the write to happen.
        If dontreplacecmd.Checked Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", True).SetValue("DontUsePowerShellOnWinX", 1, RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", True).SetValue("DontUsePowerShellOnWinX", 0, RegistryValueKind.DWord)
        End If

        ' The setting is the existence of an empty GUID subkey under DelegateFolders: creating it
        ' adds no values, and deleting it removes it.
        If ShowRecentFiles.Checked Then
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\HomeFolderDesktop\Namespace\DelegateFolders", True).CreateSubKey("{3134ef9c-6b18-4996-ad04-ed5912e00eb5}")
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\HomeFolderDesktop\Namespace\DelegateFolders", True).DeleteSubKeyTree("{3134ef9c-6b18-4996-ad04-ed5912e00eb5}", False)
        End If

        ' Same presence-of-key pattern as the block above, with a different GUID.
        If ShowFreqFolders.Checked Then
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\HomeFolderDesktop\Namespace\DelegateFolders", True).CreateSubKey("{3936E9E4-D92C-4EEE-A85A-BC16D5EA0819}")
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\HomeFolderDesktop\Namespace\DelegateFolders", True).DeleteSubKeyTree("{3936E9E4-D92C-4EEE-A85A-BC16D5EA0819}", False)
        End If

    End Sub

#End Region

#Region "ThisPC, Universal Apps and Desktop Context Menu 2 Tabs"

    ''' <summary>
    ''' Forwards to ApplyThisPC with no further work.
    ''' </summary>
    Public Sub TabThisPC()
        ApplyThisPC()
    End Sub

    Public Sub TabUniversalApps()
        ApplyUniversalApps()
    End Sub

    Public Sub TabDCM2()
        ApplyDesktopContextMenu2()
    End Sub

#End Region

#Region "User Accounts Tab"

    ''' <summary>
    ''' Writes crash, logon and UAC related values, mostly into the machine-wide Policies\System
    ''' key, from this tab's controls.
    ''' </summary>
    Public Sub TabUserAccounts()
        ' As in TabWindows10, a statement that fails is skipped and the later settings are still
        ' written.
        On Error Resume Next

        ' An exact string match is used, so any other selected item, including a differently
        ' worded one, takes the 0 branch.
        If ComboBox1.SelectedItem.ToString = "Automatically restart" Then
            ' Every level from SYSTEM to CrashControl is opened with OpenSubKey, so all four keys
            ' must already exist; the string "1" is stored as a DWORD because the kind is given.
            My.Computer.Registry.LocalMachine.OpenSubKey("SYSTEM", True).OpenSubKey("CurrentControlSet", True).OpenSubKey("Control", True).OpenSubKey("CrashControl", True).SetValue("AutoReboot", "1", RegistryValueKind.DWord)
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("SYSTEM", True).OpenSubKey("CurrentControlSet", True).OpenSubKey("Control", True).OpenSubKey("CrashControl", True).SetValue("AutoReboot", "0", RegistryValueKind.DWord)
        End If

        ' CreateSubKey for Policies and System means these keys are created if missing, which the
        ' later OpenSubKey-only block at 190 depends on.
        If CheckBox1.Checked Then
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).CreateSubKey("Policies").CreateSubKey("System").SetValue("DisplayLastLogonInfo", "1", RegistryValueKind.DWord)
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).CreateSubKey("Policies").CreateSubKey("System").SetValue("DisplayLastLogonInfo", "0", RegistryValueKind.DWord)
        End If

        ' The caption and text are written unconditionally, as plain strings; empty text boxes
        ' store empty strings rather than removing the values.
        My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).CreateSubKey("Policies").CreateSubKey("System").SetValue("legalnoticecaption", TextBox1.Text, RegistryValueKind.String)
        My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).CreateSubKey("Policies").CreateSubKey("System").SetValue("legalnoticetext", RichTextBox1.Text, RegistryValueKind.String)

        If CheckBox2.Checked Then
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).CreateSubKey("Policies").CreateSubKey("System").SetValue("dontdisplaylastusername", "1", RegistryValueKind.DWord)
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).CreateSubKey("Policies").CreateSubKey("System").SetValue("dontdisplaylastusername", "0", RegistryValueKind.DWord)
        End If

        ' The check is inverted: checking CheckBox4 stores shutdownwithoutlogon as 0, and
        ' unchecking it stores 1.
        If CheckBox4.Checked Then
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).CreateSubKey("Policies").CreateSubKey("System").SetValue("shutdownwithoutlogon", "0", RegistryValueKind.DWord)
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).CreateSubKey("Policies").CreateSubKey("System").SetValue("shutdownwithoutlogon", "1", RegistryValueKind.DWord)
        End If

        ' Checked stores 0 and unchecked stores 1; the 1-or-0 value is always present afterwards.
        If disableupdatinggroup.Checked Then
            ' Policies and System are opened, not created, so this write only lands if those keys
            ' already exist, which the CreateSubKey calls above ensure when they succeed.
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).OpenSubKey("Policies", True).OpenSubKey("System", True).SetValue("SynchronousUserGroupPolicy", 0, RegistryValueKind.DWord)
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).OpenSubKey("Policies", True).OpenSubKey("System", True).SetValue("SynchronousUserGroupPolicy", 1, RegistryValueKind.DWord)
        End If

        If enableverbose.Checked Then
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Policies", True).CreateSubKey("System").SetValue("VerboseStatus", 1, RegistryValueKind.DWord)
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Policies", True).CreateSubKey("System").SetValue("VerboseStatus", 0, RegistryValueKind.DWord)
        End If

        ' Checked sets 1; unchecked deletes EnableInstallerDetection rather than writing 0.
        If enabledetectionof.Checked Then
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Policies", True).CreateSubKey("System").SetValue("EnableInstallerDetection", 1, RegistryValueKind.DWord)
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Policies", True).CreateSubKey("System").DeleteValue("EnableInstallerDetection", False)
        End If

        ' FilterAdministratorToken is always written, 1 or 0, never deleted.
        If enableadminapproval.Checked Then
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Policies", True).CreateSubKey("System").SetValue("FilterAdministratorToken", 1, RegistryValueKind.DWord)
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Policies", True).CreateSubKey("System").SetValue("FilterAdministratorToken", 0, RegistryValueKind.DWord)
        End If

        ' Like EnableInstallerDetection, unchecking removes EnableVirtualization instead of
        ' storing 0.
        If enablevirtualization.Checked Then
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Policies", True).CreateSubKey("System").SetValue("EnableVirtualization", 1, RegistryValueKind.DWord)
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Policies", True).CreateSubKey("System").DeleteValue("EnableVirtualization", False)
        End If

        ' Inverted mapping: checking disableswitching stores PromptOnSecureDesktop as 0.
        If disableswitching.Checked Then
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Policies", True).CreateSubKey("System").SetValue("PromptOnSecureDesktop", 0, RegistryValueKind.DWord)
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Policies", True).CreateSubKey("System").SetValue("PromptOnSecureDesktop", 1, RegistryValueKind.DWord)
        End If

        ' Inverted mapping: checking disablecad stores DisableCAD as 0, and unchecking it stores
        ' 1.
        If disablecad.Checked Then
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion", True).CreateSubKey("Policies").CreateSubKey("System").SetValue("DisableCAD", 0, RegistryValueKind.DWord)
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion", True).CreateSubKey("Policies").CreateSubKey("System").SetValue("DisableCAD", 1, RegistryValueKind.DWord)
        End If
    End Sub

#End Region

#End Region

End Class
