Partial Public Class App1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Start-up work, run once when the main window is first shown. TabControl1 still holds every
    ''' page here, which PrepareList needs. A step that fails is skipped and the rest still run.
    ''' </summary>
    Private Sub App1_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' With Resume Next, an exception that a called helper does not trap returns here, and
        ' execution continues at the next statement. A blank or partly filled panel therefore
        ' means some lookups failed, not that start-up stopped.
        On Error Resume Next
        'System Information
        os.Text = BrandingFormatString("%WINDOWS_LONG%")
        ' If the CentralProcessor\0 key is missing, OpenSubKey returns Nothing and GetValue
        ' throws. The statement is skipped and processor keeps its designer text. When the key
        ' exists but has no ProcessorNameString, the empty-string default is shown.
        processor.Text = My.Computer.Registry.LocalMachine.OpenSubKey("HARDWARE\DESCRIPTION\System\CentralProcessor\0").GetValue("ProcessorNameString", "")
        ' This reports the bitness of Windows, not of this process, so a 32-bit build running on
        ' 64-bit Windows still shows the 64-bit text.
        systype.Text = If(Environment.Is64BitOperatingSystem, "64 位操作系统", "32 位操作系统")
        ' 1073741824 is 2^30, the bytes in one GiB, and the result is rounded to one decimal. For
        ' example, 17179869184 bytes gives 16 and 8482029568 bytes gives about 7.899, shown as
        ' 7.9.
        ram.Text = Math.Round(My.Computer.Info.TotalPhysicalMemory / 1073741824, 1) & " GB 内存 (RAM)"
        username.Text = Environment.UserName
        ' The Windows Experience Index score is filled in before the favourites and tweak pages
        ' are prepared.
        ShowWEIScore()
        'Favorites
        PrepareList()
        LoadFav()
        ' These steps run while every tab page is still in TabControl1, before the sidebar call at
        ' the end of this method trims the pages.
        RestrictFeaturesUnsupportedByOS()
        resizeContextMenuSettings()
        LoadIESettings()
        'Desktop Context Menu: the key names TabDCM writes
        detectContextMenuOption("Calculator", calculator, cbcalculator)
        detectContextMenuOption("Command Prompt", cmd1, cbcmd)
        detectContextMenuOption("Command Prompt (Admin)", CMDAdmin, cbCmdAdmin)
        detectContextMenuOption("Internet Explorer", iecontext, cbie)
        detectContextMenuOption("Magnifier", magnifier, cbmagnifier)
        detectContextMenuOption("Narrator", narrator, cbnarrator)
        detectContextMenuOption("Notepad", notepad, cbnotepad)
        detectContextMenuOption("On-Screen Keyboard", onscreen, cbonscreen)
        detectContextMenuOption("Paint", paint1, cbpaint)
        detectContextMenuOption("PowerShell", powershell, cbpowershell)
        detectContextMenuOption("Registry Editor", regedit, cbregedit)
        detectContextMenuOption("Remote Desktop", remotedesktop, cbremote)
        detectContextMenuOption("Resource Monitor", resmon, cbresmon)
        detectContextMenuOption("Snipping Tool", snipping, cbsnipping)
        detectContextMenuOption("Task Manager", taskmgr, cbtaskmgr)
        detectContextMenuOption("Windows Media Player", wmp, cbwmp)
        detectContextMenuOption("System Restore", systemrestore, cbsystemrestore)
        detectContextMenuOption("Create Restore Point", createrestorecontext, cbcreatecontext)
        detectContextMenuOption("Character Map", characterMap, cbCharacterMap)
        detectContextMenuOption("Control Panel", controlPanel, cbControlPanel)
        detectContextMenuOption("Windows Update", windowsUpdate, cbWindowsUpdate)
        detectContextMenuOption("Screen Snip", ScreenSnip, cbScreenSnip)
        detectContextMenuOption("God Mode", godmode, cbgodmode)
        detectContextMenuOption("Clear Clipboard", clearclipboard, cbclearclip)
        detectContextMenuOption("Shut Down", shutdowndesktop, cbshutdown)
        detectContextMenuOption("Restart", restartdesktop, cbrestart)
        detectContextMenuOption("Sleep", sleepdesktop, cbsleep)
        'The drives that can be pinned to the desktop menu, named as Explorer names them
        For Each drive As IO.DriveInfo In IO.DriveInfo.GetDrives()
            ' IsReady filters out drives with no readable volume, such as an empty optical drive,
            ' whose VolumeLabel would throw. A C:\ drive with no label is listed as "Local Disk
            ' (C:\)", and a D:\ drive labelled Data is listed as "Data (D:\)".
            If drive.IsReady Then drivescombo.Items.Add(If(drive.VolumeLabel = "", "Local Disk", drive.VolumeLabel) & " (" & drive.Name & ")")
        Next
        RestoreWindows10StyledCM.Checked = IsOldContextMenuRestored()
        'Privacy: the capability names under ConsentStore
        DisableLocationAccess.Checked = Utils.IsAppAccessToXDisabled("location")
        DisableAppAccessCamera.Checked = Utils.IsAppAccessToXDisabled("webcam")
        DisableAppAccessMicrophone.Checked = Utils.IsAppAccessToXDisabled("microphone")
        DisableAppAccessCalender.Checked = Utils.IsAppAccessToXDisabled("appointments")
        DisableAppAccessMessages.Checked = Utils.IsAppAccessToXDisabled("chat")
        DisableAppAccessUserAccount.Checked = Utils.IsAppAccessToXDisabled("userAccountInformation")
        ' This runs last because it calls RemoveTab and leaves only the SysInfo page. It also
        ' hides Button5, Button3, Button1 and ExecutiveInfoBar and bolds the System Information
        ' link, so the window opens on that category.
        sidesysinfo_LinkClicked()
    End Sub

    ''' <summary>
    ''' Button1_Click starts the timer when it shows its balloon; after that the tray icon is hidden
    ''' again.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        NotifyIcon1.Visible = False
        ' Stopping here makes each Start a one-shot delay; without it, the tick would repeat at
        ' every interval.
        Timer1.Stop()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Utils.CreateSystemRestorePoint()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' The name has no path or extension. Process.Start hands it to the shell, which looks the
        ' executable up.
        Process.Start("UserAccountControlSettings")
    End Sub

    Private Sub sfcscan_Click(sender As Object, e As EventArgs) Handles sfcscan.Click
        ' The tray icon is handed over so the scan helper can report through the same NotifyIcon1
        ' used elsewhere.
        Utils.RunSFCScan(NotifyIcon1)
    End Sub

    ''' <summary>
    ''' Writes the embedded blank icon to the file RemoveDoubleBlueArrows also points at, and makes
    ''' it the shortcut arrow overlay (Shell Icons "29").
    ''' </summary>
    Private Sub removeshortarrows_Click(sender As Object, e As EventArgs) Handles removeshortarrows.Click
        On Error Resume Next
        ' systemdrive must end with a backslash. For example, "C:\" gives
        ' "C:\ProgramData\empty.ico", the same path written into the registry on the next line.
        SaveToDisk("empty.ico", systemdrive & "ProgramData\empty.ico")
        ' CreateSubKey opens Shell Icons if it exists or creates it. Value "29" then holds the
        ' icon path as a string.
        Locations.Explorer.CreateSubKey("Shell Icons").SetValue("29", systemdrive + "ProgramData\empty.ico")
        ' Explorer is restarted only when RestartExpAfter is ticked. The balloon, shown for 5000
        ' ms, appears either way.
        If RestartExpAfter.Checked = True Then RestartExplorer()
        NotifyIcon1.ShowBalloonTip(5000, "成功！", "您已成功应用调整！您可能需要重启系统才能看到效果。", ToolTipIcon.Info)
    End Sub

    ''' <summary>
    ''' The About page is not a tweak page, so the action buttons hide as for System Information.
    ''' </summary>
    Sub sideabout_LinkClicked() Handles sideabout.LinkClicked
        Button5.Visible = False
        Button3.Visible = False
        ExecutiveInfoBar.Visible = False
        Button1.Visible = False
        sidesysinfo.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sidecustomiza.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideuser.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideperformance.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sidesecurity.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideadditional.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideie.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        ' About is the only link set to Bold here, which marks it as the active category. Every
        ' other link is reset to Regular.
        sideabout.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Bold)
        sideunnamed.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        RemoveTab()
        TabControl1.TabPages.Add(About)
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("https://www.mivaren.com")
    End Sub

    ''' <summary>
    ''' One handler serves both the label and the picture, so clicking either opens the same site.
    ''' </summary>
    Private Sub Label21_Click(sender As Object, e As EventArgs) Handles Label21.Click, PictureBox3.Click
        Process.Start("https://www.mivaren.com")
    End Sub

    ''' <summary>
    ''' The update check runs on BackgroundWorker1, off the UI thread. RunWorkerAsync throws
    ''' InvalidOperationException if called while the worker is busy.
    ''' </summary>
    Private Sub LinkLabel4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        ' A second click while a check runs starts no second one.
        If Not BackgroundWorker1.IsBusy Then BackgroundWorker1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Home Page, bug reports and support all go to the program's page, which the update check
    ''' also opens.
    ''' </summary>
    Private Sub LinkLabel5_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked, LinkLabel6.LinkClicked, LinkLabel10.LinkClicked
        Process.Start("http://www.downloads.example/ultimate-windows-tweaker-4-windows-10")
    End Sub

    Private Sub notificationsdisplay_ValueChanged(sender As Object, e As EventArgs) Handles notificationsdisplay.ValueChanged
        ' The copy goes one way only and runs on every ValueChanged, whether the user or code
        ' moved notificationsdisplay.
        setNotifDisplay.Value = notificationsdisplay.Value
    End Sub

    'Desktop Context Menu: each position combo is enabled while its entry is ticked
    Private Sub calculator_CheckedChanged(sender As Object, e As EventArgs) Handles calculator.CheckedChanged
        ' CheckedChanged also fires when code sets Checked, as during load, so the combo's enabled
        ' state follows the box from start-up on.
        toggleComboBox(calculator, cbcalculator)
    End Sub
    ''' <summary>
    ''' These box-and-combo pairs must match the ones passed to detectContextMenuOption in
    ''' App1_Load, or loading and toggling would act on different combos.
    ''' </summary>
    Private Sub cmd1_CheckedChanged(sender As Object, e As EventArgs) Handles cmd1.CheckedChanged
        toggleComboBox(cmd1, cbcmd)
    End Sub
    Private Sub iecontext_CheckedChanged(sender As Object, e As EventArgs) Handles iecontext.CheckedChanged
        toggleComboBox(iecontext, cbie)
    End Sub
    Private Sub magnifier_CheckedChanged(sender As Object, e As EventArgs) Handles magnifier.CheckedChanged
        toggleComboBox(magnifier, cbmagnifier)
    End Sub
    Private Sub narrator_CheckedChanged(sender As Object, e As EventArgs) Handles narrator.CheckedChanged
        toggleComboBox(narrator, cbnarrator)
    End Sub
    Private Sub notepad_CheckedChanged(sender As Object, e As EventArgs) Handles notepad.CheckedChanged
        toggleComboBox(notepad, cbnotepad)
    End Sub
    Private Sub onscreen_CheckedChanged(sender As Object, e As EventArgs) Handles onscreen.CheckedChanged
        toggleComboBox(onscreen, cbonscreen)
    End Sub
    Private Sub paint1_CheckedChanged(sender As Object, e As EventArgs) Handles paint1.CheckedChanged
        toggleComboBox(paint1, cbpaint)
    End Sub
    Private Sub powershell_CheckedChanged(sender As Object, e As EventArgs) Handles powershell.CheckedChanged
        toggleComboBox(powershell, cbpowershell)
    End Sub
    Private Sub regedit_CheckedChanged(sender As Object, e As EventArgs) Handles regedit.CheckedChanged
        toggleComboBox(regedit, cbregedit)
    End Sub
    ''' <summary>
    ''' Here the combo name does not follow the box name: remotedesktop pairs with cbremote, as at
    ''' load.
    ''' </summary>
    Private Sub remotedesktop_CheckedChanged(sender As Object, e As EventArgs) Handles remotedesktop.CheckedChanged
        toggleComboBox(remotedesktop, cbremote)
    End Sub
    Private Sub resmon_CheckedChanged(sender As Object, e As EventArgs) Handles resmon.CheckedChanged
        toggleComboBox(resmon, cbresmon)
    End Sub
    Private Sub snipping_CheckedChanged(sender As Object, e As EventArgs) Handles snipping.CheckedChanged
        toggleComboBox(snipping, cbsnipping)
    End Sub
    Private Sub taskmgr_CheckedChanged(sender As Object, e As EventArgs) Handles taskmgr.CheckedChanged
        ' These handlers keep no state of their own, so ticking and then clearing taskmgr enables
        ' and then disables cbtaskmgr.
        toggleComboBox(taskmgr, cbtaskmgr)
    End Sub
End Class
