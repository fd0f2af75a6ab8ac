' Moves Internet Explorer and Windows shell settings between this form's controls and the current
' user's registry. LoadIESettings reads registry values into checkboxes and a text box.
' Button1_Click is the single apply entry point. It stamps a few keys, then calls one tab method
' chosen by the selected tab, and can restart Explorer and show a notification. TabTaskbar is one
' of those tab methods: it writes taskbar, tray and thumbnail values from the form's controls.
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.IO
Partial Public Class App1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each check works the same way: if the value is absent, GetValue returns the given default,
    ''' and the box is ticked only when the value equals the expected one. For example, a missing
    ''' DoNotTrack yields 1, so enabledonottrac becomes checked. Boxes are only ever set to True
    ''' here, so a box whose value doesn't match keeps whatever state it had. There is no error
    ''' handler, so a key opened with OpenSubKey that doesn't exist makes that call fail and stops
    ''' the remaining lines.
    ''' </summary>
    Public Sub LoadIESettings()
        ' If Start Page is absent, the text box shows the literal default "Error" instead of a
        ' URL.
        homepage.Text = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).GetValue("Start Page", "Error")
        ' CreateSubKey opens the subkey or creates it if absent, so reading from a missing subkey
        ' gives the default rather than failing.
        If My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True).CreateSubKey("CaretBrowsing").GetValue("EnableOnStartup", 0) = 1 Then enablecaret.Checked = True
        If My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True).CreateSubKey("PhishingFilter").GetValue("EnabledV9", 1) = 1 Then enablesmartscreen.Checked = True
        If My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).GetValue("Enable AutoImageResize", "yes") = "yes" Then enableautoim.Checked = True
        If My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True).CreateSubKey("Download").GetValue("RunInvalidSignatures", 1) = 1 Then allowrunningexec.Checked = True
        If My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True).CreateSubKey("Download").GetValue("CheckExeSignatures", "yes") = "yes" Then checkexecsign.Checked = True
        If My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).GetValue("UseSWRender", 1) = 1 Then usesoftwarerendering.Checked = True
        If My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).GetValue("DOMStorage", 0) = 1 Then enabledom.Checked = True
        If My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).GetValue("SmoothScroll", 1) = 1 Then enablesomooth.Checked = True
        If My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).GetValue("Friendly http errors", "no") = "yes" Then showhttpserror.Checked = True
        If My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).GetValue("DoNotTrack", 1) = 1 Then enabledonottrac.Checked = True
        If My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).GetValue("DisableScriptDebuggerIE", "no") = "yes" Then disablescriptdebug.Checked = True
        If My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).GetValue("Enable Browser Extensions", "no") = "yes" Then enablethirdparty.Checked = True
        ' This box is inverted: it is ticked when the value is 0, not 1, and an absent value
        ' (default 1) leaves it unticked.
        If My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True).CreateSubKey("BrowserEmulation").GetValue("MSCompatibilityMode", 1) = 0 Then disablecompati.Checked = True
        If My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft", True).CreateSubKey("Internet Explorer").CreateSubKey("Main").GetValue("AlwaysShowMenus", 0) = 1 Then enablemenubar.Checked = True
        If My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True).CreateSubKey("TabbedBrowsing").GetValue("WarnOnClose", 1) = 1 Then warnonclosingmultiple.Checked = True
        ' Only an exact value of 10 ticks this box; any other count, including the absent default
        ' 0, does not.
        If My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings", True).GetValue("MaxConnectionsPer1_0Server", 0) = 10 Then speedupie.Checked = True
        If My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True).CreateSubKey("MINIE").GetValue("ShowTabsBelowAddressBar", 0) = 1 Then showtabsbelowaddress.Checked = True
        If My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).GetValue("UseClearType", "no") = "yes" Then usecleartype.Checked = True
        If My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).GetValue("NotifyDownloadComplete", "yes") = "yes" Then notifywhendownloadcompletes.Checked = True
        If My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).GetValue("Autohide", "no") = "yes" Then autohidetabbar.Checked = True
        If My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).GetValue("Fullscreen", "no") = "yes" Then loadinfullscreen.Checked = True
        ' Zones\3 must already exist because it is opened, not created. Only the exact value 3
        ' ticks the box, in both this line and the next.
        If My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings\Zones\3", True).GetValue("1402", 0) = 3 Then disablescriptingofjava.Checked = True
        If My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings\Zones\3", True).GetValue("1400", 0) = 3 Then disableactivescripting.Checked = True
        ' Also inverted: Persistent = 0 ticks clearcacheon, and an absent value reads as 1.
        If My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings\Cache", True).GetValue("Persistent", 1) = 0 Then clearcacheon.Checked = True
        If My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True).CreateSubKey("Suggested Sites").GetValue("Enabled", 0) = 1 Then enablesuggeste.Checked = True
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Any failing statement below is skipped and execution continues, so a missing key or
        ' control cannot abort the apply; it just leaves that setting unchanged.
        On Error Resume Next
        ' New1 defaults to 1 when absent, so the notice shows on the first apply. It is then set
        ' to 0 so it is not shown again.
        If My.Computer.Registry.CurrentUser.OpenSubKey("Software\Ultimate Windows Tweaker", True).GetValue("New1", 1) = 1 Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Ultimate Windows Tweaker", True).SetValue("New1", 0)
            MsgBox("请注意，从 Ultimate Windows Tweaker 4.2 开始，我们修改了调整的应用方式。现在，当您点击““应用调整””时，调整将从您正在查看的部分应用。" _
             & "例如，如果您在““隐私””部分点击““应用调整””，则更改将仅从此部分应用。" & Environment.NewLine & Environment.NewLine & "Happy Tweaking!", MsgBoxStyle.Information)
        End If
        ' CreateSubKey makes the app's key if needed before Applied is written, so this line works
        ' even on first run.
        My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).CreateSubKey("Ultimate Windows Tweaker").SetValue("Applied", 1)
        ' These three calls create the keys if they are absent. The returned keys are not kept, so
        ' the only effect is that the keys exist afterwards.
        My.Computer.Registry.CurrentUser.OpenSubKey("Control Panel\Desktop", True).CreateSubKey("WindowMetrics")
        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies", True).CreateSubKey("Explorer")
        My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).CreateSubKey("ImmersiveShell\EdgeUi")
        ' Dispatch matches the selected tab's visible caption text, so renaming a tab caption
        ' means none of these branches runs for it. If nothing matches, no tab's tweaks are
        ' applied, but the restart and notification below still happen.
        If TabControl1.SelectedTab.Text = "Taskbar" Then
            TabTaskbar()
        ElseIf TabControl1.SelectedTab.Text = "File Explorer" Then
            TabFileExplorer()
        ElseIf TabControl1.SelectedTab.Text = "Universal UI" Then
            TabUniversalUI()
        ElseIf TabControl1.SelectedTab.Text = "Windows 11" Then
            TabWindows10()
        ElseIf TabControl1.SelectedTab.Text = "This PC" Then
            TabThisPC()
        ElseIf TabControl1.SelectedTab.Text = "User Accounts" Then
            TabUserAccounts()
        ElseIf TabControl1.SelectedTab.Text = "Performance Tweaks" Then
            TabPerformance()
        ElseIf TabControl1.SelectedTab.Text = "Privacy" Then
            TabPrivacy()
        ElseIf TabControl1.SelectedTab.Text = "Security Settings" Then
            TabSecurity()
        ElseIf TabControl1.SelectedTab.Text = "Internet Explorer" Then
            IETab()
        ElseIf TabControl1.SelectedTab.Text = "Universal Apps" Then
            TabUniversalApps()
        ElseIf TabControl1.SelectedTab.Text = "Desktop Context Menu" Then
            TabDCM()
        ElseIf TabControl1.SelectedTab.Text = "Desktop Context Menu 2" Then
            TabDCM2()
        ElseIf TabControl1.SelectedTab.Text = "Additional" Then
            TabAdditional()
        ElseIf TabControl1.SelectedTab.Text = "Other Context Menus" Then
            TabOtherContextMenus()
        ElseIf TabControl1.SelectedTab.Text = "Microsoft Edge" Then
            TabEdge()
        ElseIf TabControl1.SelectedTab.Name = "OtherCustomizationTweaks" Then
            TabOtherCustomization()
        End If
        ' The restart runs after the tab method has finished writing, so Explorer picks up the new
        ' values when it starts again.
        If RestartExpAfter.Checked Then
            RestartExplorer()
        End If
        Timer1.Start()
        ' The icon is made visible first because a balloon tip is only displayed for a visible
        ' tray icon.
        If NotifyIcon1.Visible = False Then
            NotifyIcon1.Visible = True
        End If
        ' 5000 is the requested timeout in milliseconds.
        NotifyIcon1.ShowBalloonTip(5000, "完成啦！", "您已成功应用调整！不过，要看到效果，您可能需要重启系统。", ToolTipIcon.Info)
    End Sub

    Public Sub TabTaskbar()
        ' With Resume Next, each setting below succeeds or fails on its own, so one bad control
        ' value doesn't stop the others being written.
        On Error Resume Next
        ' The value written is 0 when the box is checked and 1 when it is unchecked.
        Locations.HKCUClassesCurrVersion.OpenSubKey("TrayNotify", True).SetValue("SystemTrayChevronVisibility", If(RemoveShowHiddenIconsArrowButton.Checked, 0, 1))
        'Set Taskbar icon size
        Dim tbIconSize As String = taskbarIconSizeList.SelectedItem.ToString
        ' If nothing is selected, ToString fails and is skipped, leaving tbIconSize as Nothing.
        ' That matches no name, so TaskbarSi keeps the size it had.
        If tbIconSize = "Small" Then
            ' Small, Medium and Large map to 0, 1 and 2.
            Locations.HKCUExpAdv.SetValue("TaskbarSi", 0)
        ElseIf tbIconSize = "Medium" Then
            Locations.HKCUExpAdv.SetValue("TaskbarSi", 1)
        ElseIf tbIconSize = "Large" Then
            Locations.HKCUExpAdv.SetValue("TaskbarSi", 2)
        End If
        ' Each line rebuilds the path from Software down and creates Taskband if absent. The
        ' slider's Text is a string stored as a DWord, so "48" is written as 48. Text that isn't a
        ' number fails the conversion, and Resume Next leaves that value unchanged.
        My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).OpenSubKey("Explorer", True).CreateSubKey("Taskband").SetValue("MinThumbSizePx", slide1.Text, RegistryValueKind.DWord)
        My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).OpenSubKey("Explorer", True).CreateSubKey("Taskband").SetValue("MaxThumbSizePx", slide11.Text, RegistryValueKind.DWord)
        My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).OpenSubKey("Explorer", True).CreateSubKey("Taskband").SetValue("RightMarginPx", slide5.Text, RegistryValueKind.DWord) 'Width for the taskbar buttons on Windows 7/8
        My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).OpenSubKey("Explorer", True).CreateSubKey("Taskband").SetValue("LeftMarginPx", slide4.Text, RegistryValueKind.DWord) 'Spacing between the taskbar buttons on Windows 7/8 (change also the top & bottom margins)
        My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).OpenSubKey("Explorer", True).CreateSubKey("Taskband").SetValue("TopMarginPx", slide2.Text, RegistryValueKind.DWord)
        My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).OpenSubKey("Explorer", True).CreateSubKey("Taskband").SetValue("BottomMarginPx", slide3.Text, RegistryValueKind.DWord)
        ' ExtendedUIHoverTime goes under Explorer\Advanced rather than Taskband, and takes the
        ' control's Value directly instead of its text.
        My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).OpenSubKey("Explorer", True).CreateSubKey("Advanced").SetValue("ExtendedUIHoverTime", delaytime.Value, RegistryValueKind.DWord)
    End Sub
End Class
