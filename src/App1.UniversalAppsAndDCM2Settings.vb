' Event handlers for the App1 form that turn user choices into per-user registry changes and small
' UI updates. Most handlers work in pairs: a toggle checkbox enables or disables its companion
' control, and two Explorer buttons rewrite the saved folder view settings under HKCU, then
' optionally restart Explorer. DCM2Settings builds or removes a cascading context menu under
' Locations.DesktopBackgroundShell whose entries open ms-settings pages, keeping the registry in
' step with a set of checkboxes. Results are reported to the user through balloon tips on
' NotifyIcon1.
Imports System.IO.Compression
Imports Microsoft.Win32
Partial Public Class App1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each mod checkbox in this group enables its paired cb control only while it is checked, so
    ''' the paired option cannot be changed while its toggle is off; the same pattern repeats
    ''' through modreadinglist.
    ''' </summary>
    Private Sub modnews_CheckedChanged(sender As Object, e As EventArgs) Handles modnews.CheckedChanged
        If Not modnews.Checked Then
            cbnews.Enabled = False
        Else
            cbnews.Enabled = True
        End If
    End Sub

    Private Sub modtravel_CheckedChanged(sender As Object, e As EventArgs) Handles modtravel.CheckedChanged
        If Not modtravel.Checked Then
            cbtravel.Enabled = False
        Else
            cbtravel.Enabled = True
        End If
    End Sub

    Private Sub modmaps_CheckedChanged(sender As Object, e As EventArgs) Handles modmaps.CheckedChanged
        If Not modmaps.Checked Then
            cbmaps.Enabled = False
        Else
            cbmaps.Enabled = True
        End If
    End Sub

    Private Sub modpeople_CheckedChanged(sender As Object, e As EventArgs) Handles modpeople.CheckedChanged
        If Not modpeople.Checked Then
            cbpeople.Enabled = False
        Else
            cbpeople.Enabled = True
        End If
    End Sub

    Private Sub modmail_CheckedChanged(sender As Object, e As EventArgs) Handles modmail.CheckedChanged
        If Not modmail.Checked Then
            cbmail.Enabled = False
        Else
            cbmail.Enabled = True
        End If
    End Sub

    Private Sub modmusic_CheckedChanged(sender As Object, e As EventArgs) Handles modmusic.CheckedChanged
        If Not modmusic.Checked Then
            cbmusic.Enabled = False
        Else
            cbmusic.Enabled = True
        End If
    End Sub

    Private Sub modfinance_CheckedChanged(sender As Object, e As EventArgs) Handles modfinance.CheckedChanged
        If Not modfinance.Checked Then
            cbfinance.Enabled = False
        Else
            cbfinance.Enabled = True
        End If
    End Sub

    Private Sub modgames_CheckedChanged(sender As Object, e As EventArgs) Handles modgames.CheckedChanged
        If Not modgames.Checked Then
            cbgames.Enabled = False
        Else
            cbgames.Enabled = True
        End If
    End Sub

    Private Sub modweather_CheckedChanged(sender As Object, e As EventArgs) Handles modweather.CheckedChanged
        If Not modweather.Checked Then
            cbweather.Enabled = False
        Else
            cbweather.Enabled = True
        End If
    End Sub

    Private Sub modSports_CheckedChanged(sender As Object, e As EventArgs) Handles modSports.CheckedChanged
        If Not modSports.Checked Then
            cbsports.Enabled = False
        Else
            cbsports.Enabled = True
        End If
    End Sub

    Private Sub modCalender_CheckedChanged(sender As Object, e As EventArgs) Handles modCalender.CheckedChanged
        If Not modCalender.Checked Then
            cbcalender.Enabled = False
        Else
            cbcalender.Enabled = True
        End If
    End Sub

    Private Sub modVideo_CheckedChanged(sender As Object, e As EventArgs) Handles modVideo.CheckedChanged
        If Not modVideo.Checked Then
            cbvideo.Enabled = False
        Else
            cbvideo.Enabled = True
        End If
    End Sub

    Private Sub modStore_CheckedChanged(sender As Object, e As EventArgs) Handles modStore.CheckedChanged
        If Not modStore.Checked Then
            cbstore.Enabled = False
        Else
            cbstore.Enabled = True
        End If
    End Sub

    Private Sub modreadinglist_CheckedChanged(sender As Object, e As EventArgs) Handles modreadinglist.CheckedChanged
        If Not modreadinglist.Checked Then
            cbreadinglist.Enabled = False
        Else
            cbreadinglist.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Copies the slider position into currenticonsize on every scroll step, so the shown value
    ''' follows the slider while it is dragged.
    ''' </summary>
    Private Sub iconsize_Scroll(sender As Object, e As EventArgs) Handles iconsize.Scroll
        currenticonsize.Value = iconsize.Value
    End Sub

    Private Sub disableAnimations_Click(sender As Object, e As EventArgs) Handles disableAnimations.Click
        ' ClearAnimationsBit only changes stored state and nothing here forces a refresh, so the
        ' balloon text asks the user to sign out and back in.
        ClearAnimationsBit()
        ' A balloon tip only appears from a visible tray icon, so the icon is made visible before
        ' the tip is requested for 10000 ms.
        NotifyIcon1.Visible = True
        NotifyIcon1.ShowBalloonTip(10000, "成功！", "要查看更改，您需要退出帐户然后登录。", ToolTipIcon.Info)
    End Sub

    ''' <summary>
    ''' This mirrors disableAnimations_Click, calling SetAnimationsBit instead of
    ''' ClearAnimationsBit. The user still has to sign out and back in to see the change.
    ''' </summary>
    Private Sub enableAnimations_Click(sender As Object, e As EventArgs) Handles enableAnimations.Click
        SetAnimationsBit()
        NotifyIcon1.Visible = True
        NotifyIcon1.ShowBalloonTip(10000, "成功！", "要查看更改，您需要退出帐户然后登录。", ToolTipIcon.Info)
    End Sub

    ''' <summary>
    ''' Same enable-follows-check pattern as the module toggles above, pairing createrestorecontext
    ''' with cbcreatecontext.
    ''' </summary>
    Private Sub createrestorecontext_CheckedChanged(sender As Object, e As EventArgs) Handles createrestorecontext.CheckedChanged
        If Not createrestorecontext.Checked Then
            cbcreatecontext.Enabled = False
        Else
            cbcreatecontext.Enabled = True
        End If
    End Sub

    Private Sub OEMInfo_Click(sender As Object, e As EventArgs) Handles OEMInfo.Click
        OEM.Show()
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Runs on the BackgroundWorker thread, keeping the form responsive while CheckForUpdates
        ' works; an exception thrown here surfaces as e.Error in RunWorkerCompleted instead of on
        ' the UI thread.
        Call New Maintenance().CheckForUpdates()
    End Sub

    Private Sub Button7_Click_1(sender As Object, e As EventArgs) Handles Button7.Click
        ' With On Error Resume Next, any statement that fails, for instance when OpenSubKey
        ' returns Nothing, is skipped and the rest still run, and the balloon at the end is shown
        ' regardless of which writes succeeded.
        On Error Resume Next
        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", True).SetValue("FullRowSelect", 1, RegistryValueKind.DWord)

        ' Deleting the whole Shell tree first drops every view bag stored beneath it, so the
        ' AllFolders values written next are the only ones left; False suppresses the error when
        ' the tree is absent.
        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Classes\Local Settings\Software\Microsoft\Windows", True).DeleteSubKeyTree("Shell", False)
        ' Each CreateSubKey opens the key if it exists or creates it, so this chain rebuilds Bags,
        ' AllFolders, Shell and the GUID key in one pass after the delete above.
        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Classes\Local Settings\Software\Microsoft\Windows", True).CreateSubKey("Shell").CreateSubKey("Bags").CreateSubKey("AllFolders").CreateSubKey("Shell").CreateSubKey("{5C4F28B5-F869-4E84-8E60-F11DB97C5CC7}").SetValue("LogicalViewMode", 3, RegistryValueKind.DWord)

        ' A string passed with RegistryValueKind.DWord is converted to a 32-bit integer on write;
        ' 1124073473 is below Int32.MaxValue of 2147483647, so it is stored as that number.
        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Classes\Local Settings\Software\Microsoft\Windows", True).CreateSubKey("Shell").CreateSubKey("Bags").CreateSubKey("AllFolders").CreateSubKey("Shell").CreateSubKey("{5C4F28B5-F869-4E84-8E60-F11DB97C5CC7}").SetValue("FFlags", "1124073473", RegistryValueKind.DWord)
        ' RestartExplorer runs only when RestartExpAfter is checked; otherwise the values wait to
        ' be picked up later, which the balloon text covers by suggesting a restart.
        If RestartExpAfter.Checked Then
            RestartExplorer()
        End If
        NotifyIcon1.ShowBalloonTip(5000, "成功！", "您已成功应用调整！您可能需要重启系统才能看到效果。", ToolTipIcon.Info)

    End Sub

    ''' <summary>
    ''' Counterpart of Button7_Click_1 with the same delete-then-rebuild sequence, but writing
    ''' FullRowSelect 0, FolderType Generic, LogicalViewMode 1 and Mode 4 instead of FullRowSelect 1
    ''' and LogicalViewMode 3.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        On Error Resume Next
        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", True).SetValue("FullRowSelect", 0, RegistryValueKind.DWord)

        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Classes\Local Settings\Software\Microsoft\Windows", True).DeleteSubKeyTree("Shell", False)

        ' FolderType is stored as a string on AllFolders\Shell itself, one level above the GUID
        ' key that holds the numeric view values.
        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Classes\Local Settings\Software\Microsoft\Windows", True).CreateSubKey("Shell").CreateSubKey("Bags").CreateSubKey("AllFolders").CreateSubKey("Shell").SetValue("FolderType", "Generic", RegistryValueKind.String)
        ' As in Button7_Click_1, the string 1 becomes the DWORD 1 on write, and the string 4 for
        ' Mode two lines below becomes the DWORD 4.
        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Classes\Local Settings\Software\Microsoft\Windows", True).CreateSubKey("Shell").CreateSubKey("Bags").CreateSubKey("AllFolders").CreateSubKey("Shell").CreateSubKey("{5C4F28B5-F869-4E84-8E60-F11DB97C5CC7}").SetValue("LogicalViewMode", "1", RegistryValueKind.DWord)

        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Classes\Local Settings\Software\Microsoft\Windows", True).CreateSubKey("Shell").CreateSubKey("Bags").CreateSubKey("AllFolders").CreateSubKey("Shell").CreateSubKey("{5C4F28B5-F869-4E84-8E60-F11DB97C5CC7}").SetValue("Mode", "4", RegistryValueKind.DWord)

        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Classes\Local Settings\Software\Microsoft\Windows", True).CreateSubKey("Shell").CreateSubKey("Bags").CreateSubKey("AllFolders").CreateSubKey("Shell").CreateSubKey("{5C4F28B5-F869-4E84-8E60-F11DB97C5CC7}").SetValue("FFlags", "1124073473", RegistryValueKind.DWord)
        If RestartExpAfter.Checked Then
            RestartExplorer()
        End If
        NotifyIcon1.ShowBalloonTip(5000, "完成啦！", "您已成功应用调整！您可能需要重启系统才能看到效果。", ToolTipIcon.Info)
    End Sub



    Private Sub os_Paint(sender As Object, e As PaintEventArgs) Handles os.Paint
        ControlPaint.Dark(Color.Black, 50)
    End Sub

    ''' <summary>
    ''' Runs synchronously on the UI thread, so the form does not respond until
    ''' Utils.CreateSystemRestorePoint returns.
    ''' </summary>
    Private Sub systemrestorecommandlink_Click(sender As Object, e As EventArgs) Handles systemrestorecommandlink.Click
        Utils.CreateSystemRestorePoint()
    End Sub

    ''' <summary>
    ''' Brings the UWTSettings key in line with the checkbox states: each checked box writes its
    ''' entry and each unchecked one deletes it, so running it again after any change leaves no
    ''' stale entries behind.
    ''' </summary>
    Private Sub DCM2Settings()
        Dim Settings As Microsoft.Win32.RegistryKey
        ' CreateSubKey returns a writable key whether it existed or not, so Settings is usable in
        ' both the write branch and the removal branch below.
        Settings = Locations.DesktopBackgroundShell.CreateSubKey("UWTSettings")

        ' Or evaluates all thirteen checkboxes without short-circuiting; a single checked box is
        ' enough to keep the menu.
        If SSystem.Checked = True Or SDevices.Checked = True Or SNetworkInternet.Checked = True Or SPersonalization.Checked = True Or SAccounts.Checked = True Or STimeLang.Checked = True Or SEaseOfAccess.Checked = True Or SPrivacy.Checked = True Or SUpdateSecurity.Checked = True Or SPhone.Checked = True Or SGaming.Checked = True Or SSearch.Checked = True Or SApps.Checked = True Then
            Settings.SetValue("MUIVerb", "Settings")
            Settings.SetValue("Position", "Bottom")
            ' An empty SubCommands value together with the Shell subkey created next is the
            ' registry form of a cascading menu whose items are read from that Shell subkey.
            Settings.SetValue("SubCommands", "")
            Settings.CreateSubKey("Shell")
            ' The same shell32.dll icon reference is reused for the top entry and for every item
            ' written below it.
            Settings.SetValue("Icon", "C:\Windows\System32\shell32.dll,-16826")
        Else
            ' With no box checked, the whole menu tree goes, its entries with it, so nothing is
            ' left to do, and Settings now names a deleted key. False means no error if it was
            ' never created.
            Locations.DesktopBackgroundShell.DeleteSubKeyTree("UWTSettings", False)
            Exit Sub
        End If

        ' The two-digit prefix on each item key gives the names a fixed sort order independent of
        ' the order this method writes them in, so Search and Apps are handled first yet keep
        ' prefixes 13 and 14.
        If SSearch.Checked = True Then
            Settings.CreateSubKey("Shell\13Search").SetValue("Icon", "C:\Windows\System32\shell32.dll,-16826")
            Settings.CreateSubKey("Shell\13Search").SetValue("MUIVerb", "Search")
            ' The empty value name sets the key's default value, which is the command line run
            ' when the item is chosen; explorer passes the ms-settings URI on to the Settings app.
            Settings.CreateSubKey("Shell\13Search").CreateSubKey("Command").SetValue("", "explorer ms-settings:search-permissions")

        Else
            ' CreateSubKey for Shell makes sure the parent exists before the delete, and with
            ' False, removing an item that was never added does nothing.
            Settings.CreateSubKey("Shell").DeleteSubKeyTree("13Search", False)
        End If

        If SApps.Checked = True Then
            Settings.CreateSubKey("Shell\14Apps").SetValue("Icon", "C:\Windows\System32\shell32.dll,-16826")
            Settings.CreateSubKey("Shell\14Apps").SetValue("MUIVerb", "Apps")
            Settings.CreateSubKey("Shell\14Apps").CreateSubKey("Command").SetValue("", "explorer ms-settings:appsfeatures")

        Else
            Settings.CreateSubKey("Shell").DeleteSubKeyTree("14Apps", False)
        End If

        If SSystem.Checked = True Then
            Settings.CreateSubKey("Shell\01System").SetValue("MUIVerb", "System")
            Settings.CreateSubKey("Shell\01System").SetValue("Icon", "C:\Windows\System32\shell32.dll,-16826")
            ' Here the Command subkey is given as a path in a single call, which CreateSubKey
            ' accepts, creating 01System and Command together if either is missing.
            Settings.CreateSubKey("Shell\01System\Command").SetValue("", "explorer ms-settings:display")

        Else
            ' OpenSubKey with True opens UWTSettings\Shell for writing; it cannot return Nothing
            ' here because Shell was created under Settings before any of these branches run.
            Locations.DesktopBackgroundShell.OpenSubKey("UWTSettings\Shell", True).DeleteSubKeyTree("01System", False)
        End If

        If SDevices.Checked = True Then
            Settings.CreateSubKey("Shell\02Devices").SetValue("MUIVerb", "Devices")
            Settings.CreateSubKey("Shell\02Devices").SetValue("Icon", "C:\Windows\System32\shell32.dll,-16826")
            Settings.CreateSubKey("Shell\02Devices\Command").SetValue("", "explorer ms-settings:bluetooth")

        Else
            Locations.DesktopBackgroundShell.OpenSubKey("UWTSettings\Shell", True).DeleteSubKeyTree("02Devices", False)
        End If

        If SNetworkInternet.Checked = True Then
            ' A doubled ampersand shows as one literal ampersand in menu text, since a single one
            ' marks the next character as the keyboard accelerator.
            Settings.CreateSubKey("Shell\03NetworkInternet").SetValue("MUIVerb", "Network && Internet")
            Settings.CreateSubKey("Shell\03NetworkInternet").SetValue("Icon", "C:\Windows\System32\shell32.dll,-16826")
            Settings.CreateSubKey("Shell\03NetworkInternet\Command").SetValue("", "explorer ms-settings:network")

        Else
            Locations.DesktopBackgroundShell.OpenSubKey("UWTSettings\Shell", True).DeleteSubKeyTree("03NetworkInternet", False)
        End If

        If SPersonalization.Checked = True Then
            Settings.CreateSubKey("Shell\04Personalization").SetValue("MUIVerb", "Personalization")
            Settings.CreateSubKey("Shell\04Personalization").SetValue("Icon", "C:\Windows\System32\shell32.dll,-16826")
            Settings.CreateSubKey("Shell\04Personalization\Command").SetValue("", "explorer ms-settings:personalization-background")

        Else
            Locations.DesktopBackgroundShell.OpenSubKey("UWTSettings\Shell", True).DeleteSubKeyTree("04Personalization", False)
        End If

        If SAccounts.Checked = True Then
            Settings.CreateSubKey("Shell\05Accounts").SetValue("MUIVerb", "Accounts")
            Settings.CreateSubKey("Shell\05Accounts").SetValue("Icon", "C:\Windows\System32\shell32.dll,-16826")
            Settings.CreateSubKey("Shell\05Accounts\Command").SetValue("", "explorer ms-settings:emailandaccounts")

        Else
            Locations.DesktopBackgroundShell.OpenSubKey("UWTSettings\Shell", True).DeleteSubKeyTree("05Accounts", False)
        End If

        If STimeLang.Checked = True Then
            Settings.CreateSubKey("Shell\06TimeLanguage").SetValue("MUIVerb", "Time && Language")
            Settings.CreateSubKey("Shell\06TimeLanguage").SetValue("Icon", "C:\Windows\System32\shell32.dll,-16826")
            Settings.CreateSubKey("Shell\06TimeLanguage\Command").SetValue("", "explorer ms-settings:dateandtime")

        Else
            Locations.DesktopBackgroundShell.OpenSubKey("UWTSettings\Shell", True).DeleteSubKeyTree("06TimeLanguage", False)
        End If

        If SEaseOfAccess.Checked = True Then
            Settings.CreateSubKey("Shell\07EaseOfAccess").SetValue("MUIVerb", "Ease Of Access")
            Settings.CreateSubKey("Shell\07EaseOfAccess").SetValue("Icon", "C:\Windows\System32\shell32.dll,-16826")
            Settings.CreateSubKey("Shell\07EaseOfAccess\Command").SetValue("", "explorer ms-settings:easeofaccess-narrator")

        Else
            Locations.DesktopBackgroundShell.OpenSubKey("UWTSettings\Shell", True).DeleteSubKeyTree("07EaseOfAccess", False)
        End If

        If SPrivacy.Checked = True Then
            Settings.CreateSubKey("Shell\08Privacy").SetValue("MUIVerb", "Privacy")
            Settings.CreateSubKey("Shell\08Privacy").SetValue("Icon", "C:\Windows\System32\shell32.dll,-16826")
            Settings.CreateSubKey("Shell\08Privacy\Command").SetValue("", "explorer ms-settings:privacy")

        Else

            Locations.DesktopBackgroundShell.OpenSubKey("UWTSettings\Shell", True).DeleteSubKeyTree("08Privacy", False)
        End If

        If SUpdateSecurity.Checked = True Then
            Settings.CreateSubKey("Shell\09UpdateSecurity").SetValue("MUIVerb", "Update && Security")
            Settings.CreateSubKey("Shell\09UpdateSecurity").SetValue("Icon", "C:\Windows\System32\shell32.dll,-16826")
            Settings.CreateSubKey("Shell\09UpdateSecurity\Command").SetValue("", "explorer ms-settings:windowsupdate")

        Else
            Locations.DesktopBackgroundShell.OpenSubKey("UWTSettings\Shell", True).DeleteSubKeyTree("09UpdateSecurity", False)
        End If

        If SPhone.Checked = True Then
            ' Phone and Gaming are written through Locations.UWTSettings instead of Settings, so
            ' where 10Phone and 11Gaming end up is decided by that key, not by the Shell subkey
            ' built above.
            Locations.UWTSettings.CreateSubKey("10Phone").SetValue("MUIVerb", "Phone")
            Locations.UWTSettings.CreateSubKey("10Phone").SetValue("Icon", "C:\Windows\System32\shell32.dll,-16826")
            Locations.UWTSettings.CreateSubKey("10Phone\Command").SetValue("", "explorer ms-settings:mobile-devices")

        Else

            ' As with the other items, an unchecked box deletes the entry, and False keeps this
            ' silent when it was never created.
            Locations.UWTSettings.DeleteSubKeyTree("10Phone", False)
        End If

        If SGaming.Checked = True Then
            Locations.UWTSettings.CreateSubKey("11Gaming").SetValue("MUIVerb", "Gaming")
            Locations.UWTSettings.CreateSubKey("11Gaming").SetValue("Icon", "C:\Windows\System32\shell32.dll,-16826")
            Locations.UWTSettings.CreateSubKey("11Gaming\Command").SetValue("", "explorer ms-settings:gaming-gamebar")

        Else
            Locations.UWTSettings.DeleteSubKeyTree("11Gaming", False)
        End If
    End Sub
End Class
