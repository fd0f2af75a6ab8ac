
''' <summary>
''' Apply (Button1) on the Performance, Privacy, Security, Additional, Desktop Context Menu and Other
''' Context Menus pages, and Import with "apply now": what each writes to the stand-in registry.
''' </summary>
Public Class ApplyTabTests
    ''' <summary>
    ''' Shorthands for the two hives most tweak rows name; rows that write under ClassesRoot name it
    ''' directly instead.
    ''' </summary>
    Private Shared ReadOnly HKCU As RegistryKey = Registry.CurrentUser
    Private Shared ReadOnly HKLM As RegistryKey = Registry.LocalMachine
    ''' <summary>
    ''' Both prefixes end in a backslash, so appending "Policies\System" or "W32Time" gives a full
    ''' subkey path with no separator to add.
    ''' </summary>
    Private Const CurrVer As String = "Software\Microsoft\Windows\CurrentVersion\"
    Private Const Services As String = "SYSTEM\CurrentControlSet\Services\"

    ''' <summary>A box, the value it writes, and that value when ticked and when cleared (Nothing: absent).</summary>
    Private Class Tweak
        ''' <summary>
        ''' Box is a function, so each control is looked up only when the test runs rather than when
        ''' the table is built. Ticked and Cleared are compared with Object.Equals, so their type
        ''' must match the stored value: 1 (Integer) never equals "1" (String). That is why
        ''' AutoEndTasks uses "1" and "0".
        ''' </summary>
        Public Box As Func(Of CheckBox), Hive As RegistryKey, Key As String, Name As String, Ticked As Object, Cleared As Object
        Sub New(box As Func(Of CheckBox), hive As RegistryKey, key As String, name As String, ticked As Object, cleared As Object)
            Me.Box = box : Me.Hive = hive : Me.Key = key : Me.Name = name : Me.Ticked = ticked : Me.Cleared = cleared
        End Sub
    End Class

    ''' <summary>
    ''' OpenSubKey gives Nothing for a missing key, and ?. carries that through, so a missing key
    ''' and a missing value both read as Nothing. Using on Nothing disposes nothing. This is what
    ''' lets a Cleared of Nothing mean "absent".
    ''' </summary>
    Private Shared Function ValueOf(hive As RegistryKey, key As String, name As String) As Object
        Using k = hive.OpenSubKey(key)
            Return k?.GetValue(name)
        End Using
    End Function

    ''' <summary>
    ''' Shows the page through its sidebar link, ticks every box (then clears every box), lets setup
    ''' set the page's other controls, presses Apply, and reads each box's value back.
    ''' </summary>
    Private Shared Sub ApplyEach(link As Func(Of LinkLabel), page As Func(Of TabPage), tweaks As Tweak(), Optional setup As Action(Of Boolean) = Nothing, Optional check As Action(Of Boolean) = Nothing)
        ' The ticked pass runs first, so the cleared pass shows that Apply reverts or deletes what
        ' it has just written, not merely that the value was never there.
        For Each ticked In {True, False}
            ' Every control change and the click happen inside one Ui call. The registry is read
            ' only after it returns.
            Ui(Sub()
                   ClickLink(link())
                   App.TabControl1.SelectedTab = page()
                   For Each t In tweaks
                       ' Every row's box is set the same way, so one click writes all rows of the
                       ' page together.
                       t.Box().Checked = ticked
                   Next
                   ' Setup runs after the boxes and before the click, so Apply reads the values it
                   ' sets.
                   setup?.Invoke(ticked)
                   App.Button1.PerformClick()
               End Sub)
            For Each t In tweaks
                Dim actual = ValueOf(t.Hive, t.Key, t.Name)
                ' With Cleared = Nothing, the cleared pass requires the value to be gone. The
                ' message names the key, the value and the pass, so a failure points at its row.
                Assert.True(Object.Equals(If(ticked, t.Ticked, t.Cleared), actual), $"{t.Key}\{t.Name} ticked={ticked}: {actual}")
            Next
            ' Runs after the per-box checks with the same pass flag, for values that are not tied
            ' to a single box.
            check?.Invoke(ticked)
        Next
    End Sub

    <Fact>
    Public Sub ApplyOnTheSecurityPageSetsThePoliciesAndTakesThemBack()
        ' Security is reached through the sidesecurity link, the same link the Privacy test uses.
        ApplyEach(Function() App.sidesecurity, Function() App.Security, {
            New Tweak(Function() App.disableregedit, HKCU, CurrVer & "Policies\System", "DisableRegistryTools", 1, Nothing),
            New Tweak(Function() App.disablecontrlpanel, HKCU, CurrVer & "Policies\Explorer", "NoControlPanel", 1, Nothing),
            New Tweak(Function() App.disableuseraccountcontrol, HKLM, CurrVer & "Policies\System", "EnableLUA", 0, 1),
            New Tweak(Function() App.disablecmndprompt, HKCU, "Software\Policies\Microsoft\Windows\System", "DisableCMD", 1, Nothing),
            New Tweak(Function() App.disableadminshares, HKLM, Services & "LanmanServer\Parameters", "AutoShareWks", 0, Nothing),
            New Tweak(Function() App.disableencryptingfile, HKLM, "SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsDisableEncryption", 1, 0),
            New Tweak(Function() App.disablewindowsdefender, HKLM, "Software\Policies\Microsoft\Windows Defender", "DisableAntiSpyware", 1, Nothing),
            New Tweak(Function() App.DisableTimeline, HKLM, "Software\Policies\Microsoft\Windows\System", "EnableActivityFeed", 0, Nothing)})
    End Sub

    <Fact>
    Public Sub ApplyOnThePrivacyPageSetsThePoliciesAndAppAccessAndTakesThemBack()
        ' Camera and location write "Deny" or "Allow" strings in both passes; they are never
        ' deleted.
        Dim consent = CurrVer & "CapabilityAccessManager\ConsentStore\"
        ApplyEach(Function() App.sidesecurity, Function() App.Privacy, {
            New Tweak(Function() App.DisableAppAccessCamera, HKCU, consent & "webcam", "Value", "Deny", "Allow"),
            New Tweak(Function() App.DisableLocationAccess, HKCU, consent & "location", "Value", "Deny", "Allow"),
            New Tweak(Function() App.disableapptelemetry, HKLM, "Software\Policies\Microsoft\Windows\DataCollection", "AllowTelemetry", 0, Nothing),
            New Tweak(Function() App.disableinventorycollector, HKLM, "Software\Policies\Microsoft\Windows\AppCompat", "DisableInventory", 1, Nothing),
            New Tweak(Function() App.disableandresetadid, HKCU, CurrVer & "AdvertisingInfo", "Enabled", 0, 1),
            New Tweak(Function() App.DisableSyncSettings, HKLM, "Software\Policies\Microsoft\Windows\SettingSync", "DisableSettingSync", 2, Nothing)})
    End Sub

    <Fact>
    Public Sub ApplyOnThePerformancePageSetsServicesTweaksAndTimeouts()
        ' Setup fills this array and check reads it, so the timeouts are compared with the values
        ' the sliders actually hold after assignment.
        Dim bars As Integer() = Nothing
        ApplyEach(Function() App.sideperformance, Function() App.Performance, {
            New Tweak(Function() App.DisableAllBackgroundApps, HKCU, CurrVer & "BackgroundAccessApplications", "GlobalUserDisabled", 1, 0),
            New Tweak(Function() App.autoendnonrespon, HKCU, "Control Panel\Desktop", "AutoEndTasks", "1", "0"),
            New Tweak(Function() App.disablewintime, HKLM, Services & "W32Time", "Start", 4, 3),
            New Tweak(Function() App.turnoffsearchindexer, HKLM, Services & "WSearch", "Start", 4, 2),
            New Tweak(Function() App.DisableEdgePreloading, HKLM, "Software\Policies\Microsoft\MicrosoftEdge\Main", "AllowPrelaunch", 0, Nothing),
            New Tweak(Function() App.restartshellauto, HKLM, "Software\Microsoft\Windows NT\CurrentVersion\Winlogon", "AutoRestartShell", 1, 0),
            New Tweak(Function() App.disableprefetchser, HKLM, "SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management\PrefetchParameters", "EnablePrefetcher", 0, 3),
            New Tweak(Function() App.disableautomaticfolderviewdis, HKCU, "Software\Classes\Local Settings\Software\Microsoft\Windows\Shell\Bags\AllFolders\Shell", "FolderType", "NotSpecified", Nothing),
            New Tweak(Function() App.disablesmooth, HKCU, "Control Panel\Desktop", "SmoothScroll", 0, 1)},
            Sub(ticked)
                ' First and third go to Maximum when ticked and second to Minimum, the reverse
                ' when cleared. Each slider therefore changes between passes wherever Maximum >
                ' Minimum.
                App.firstbar.Value = If(ticked, App.firstbar.Maximum, App.firstbar.Minimum)
                App.secondbar.Value = If(ticked, App.secondbar.Minimum, App.secondbar.Maximum)
                App.thirdbar.Value = If(ticked, App.thirdbar.Maximum, App.thirdbar.Minimum)
                ' Read back from the controls rather than taken from the If expressions above.
                bars = {App.firstbar.Value, App.secondbar.Value, App.thirdbar.Value}
            End Sub,
            Sub(ticked)
                ' Each timeout is compared as text, CStr of the slider's integer. For example, a
                ' slider at 20000 must read back as "20000"; a DWORD would fail.
                Assert.Equal(CStr(bars(0)), ValueOf(HKCU, "Control Panel\Desktop", "WaitToKillAppTimeout"))
                Assert.Equal(CStr(bars(1)), ValueOf(HKCU, "Control Panel\Desktop", "HungAppTimeout"))
                Assert.Equal(CStr(bars(2)), ValueOf(HKLM, "SYSTEM\CurrentControlSet\Control", "WaitToKillServiceTimeout"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ApplyOnTheAdditionalPageSetsTweaksSizesAndTheProgramsOwnOptions()
        ' Quoted because the path may contain spaces. Both the Run value and the desktop command
        ' must equal this exact quoted string.
        Dim exe = """" & Ui(Function() Application.ExecutablePath) & """"
        ApplyEach(Function() App.sideadditional, Function() App.Additional, {
            New Tweak(Function() App.useautoplayforall, HKCU, CurrVer & "Explorer\AutoplayHandlers", "DisableAutoplay", 0, 1),
            New Tweak(Function() App.hideentire, HKCU, CurrVer & "Policies\Network", "NoEntireNetwork", 1, Nothing),
            New Tweak(Function() App.HidecomputerfromtheBrowserlist, HKLM, Services & "LanmanServer\Parameters", "Hidden", 1, 0),
            New Tweak(Function() App.enablentlm2, HKLM, "SYSTEM\CurrentControlSet\Control\Lsa", "LmCompatibilityLevel", 3, Nothing),
            New Tweak(Function() App.turnoffautomatictermination, HKLM, "Software\Policies\Microsoft\Windows\System", "AllowBlockingAppsAtShutdown", 1, Nothing),
            New Tweak(Function() App.EnabletheNetworkAdapterOnboardProcessor, HKLM, Services & "Tcpip\Parameters", "DisableTaskOffload", 0, 1),
            New Tweak(Function() App.DisableUWTClosingPopup, HKCU, "Software\Ultimate Windows Tweaker", "ShowClosingPopup", 0, 1),
            New Tweak(Function() App.runonstartup, HKCU, CurrVer & "Run", "Ultimate Windows Tweaker", exe, Nothing),
            New Tweak(Function() App.integratetodesktop, Registry.ClassesRoot, "DesktopBackground\Shell\Ultimate Windows Tweaker\Command", "", exe, Nothing)},
            Sub(ticked)
                ' Each pass sets different values: 300/255, 700/530 and 3/1.
                App.TextScrollWidth.Value = If(ticked, 300, 255)
                App.cursorblinkingtime.Value = If(ticked, 700, 530)
                App.blinkingcursorwidth.Value = If(ticked, 3, 1)
            End Sub,
            Sub(ticked)
                ' ScrollWidth is stored as a negative string: 300 becomes "-300". CursorBlinkRate
                ' is a plain string. CaretWidth is compared as an Integer, so a string "3" would
                ' fail.
                Assert.Equal(If(ticked, "-300", "-255"), ValueOf(HKCU, "Control Panel\Desktop\WindowMetrics", "ScrollWidth"))
                Assert.Equal(If(ticked, "700", "530"), ValueOf(HKCU, "Control Panel\Desktop", "CursorBlinkRate"))
                Assert.Equal(If(ticked, 3, 1), ValueOf(HKCU, "Control Panel\Desktop", "CaretWidth"))
            End Sub)
    End Sub

    <Fact>
    Public Sub WithTheClosingPopupDisabledClosingAfterApplyShowsNoReminder()
        ' OnFormClosing is protected, so reflection fetches it from Form. MethodInfo.Invoke
        ' dispatches virtually, so App's own override runs.
        Dim onClosing = GetType(Form).GetMethod("OnFormClosing", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' Each pass first runs Apply with the option set, so the closing hook sees the value just
        ' written.
        For Each disabled In {True, False}
            Ui(Sub()
                   ClickLink(App.sideadditional)
                   App.TabControl1.SelectedTab = App.Additional
                   App.DisableUWTClosingPopup.Checked = disabled
                   App.Button1.PerformClick()
               End Sub)
            ' Only new messages count, so earlier tests' messages don't matter.
            Dim before = Messages.Count
            ' Calling the hook directly runs the closing logic without starting a real close. The
            ' event args start with Cancel already True.
            Ui(Sub() onClosing.Invoke(App, {New FormClosingEventArgs(CloseReason.UserClosing, True)}))
            ' Exactly one message when the popup is enabled, none when it is disabled.
            Assert.Equal(If(disabled, 0, 1), Messages.Count - before)
        Next
    End Sub

    <Fact>
    Public Sub ApplyOnTheDesktopContextMenuPageAddsEveryEntryAtItsPositionAndRemovesIt()
        ' Built inside Ui because it reads controls. Each tuple is (box, position list, subkey
        ' name under DesktopBackground\Shell).
        Dim entries = Ui(Function() New List(Of (CheckBox, ComboBox, String)) From {
            (App.calculator, App.cbcalculator, "Calculator"), (App.cmd1, App.cbcmd, "Command Prompt"),
            (App.CMDAdmin, App.cbCmdAdmin, "Command Prompt (Admin)"), (App.iecontext, App.cbie, "Internet Explorer"),
            (App.magnifier, App.cbmagnifier, "Magnifier"), (App.narrator, App.cbnarrator, "Narrator"),
            (App.notepad, App.cbnotepad, "Notepad"), (App.onscreen, App.cbonscreen, "On-Screen Keyboard"),
            (App.paint1, App.cbpaint, "Paint"), (App.powershell, App.cbpowershell, "PowerShell"),
            (App.regedit, App.cbregedit, "Registry Editor"), (App.remotedesktop, App.cbremote, "Remote Desktop"),
            (App.resmon, App.cbresmon, "Resource Monitor"), (App.snipping, App.cbsnipping, "Snipping Tool"),
            (App.taskmgr, App.cbtaskmgr, "Task Manager"), (App.wmp, App.cbwmp, "Windows Media Player"),
            (App.systemrestore, App.cbsystemrestore, "System Restore"), (App.createrestorecontext, App.cbcreatecontext, "Create Restore Point"),
            (App.characterMap, App.cbCharacterMap, "Character Map"), (App.controlPanel, App.cbControlPanel, "Control Panel"),
            (App.windowsUpdate, App.cbWindowsUpdate, "Windows Update"), (App.ScreenSnip, App.cbScreenSnip, "Screen Snip"),
            (App.godmode, App.cbgodmode, "God Mode"), (App.clearclipboard, App.cbclearclip, "Clear Clipboard"),
            (App.shutdowndesktop, App.cbshutdown, "Shut Down"), (App.restartdesktop, App.cbrestart, "Restart"),
            (App.sleepdesktop, App.cbsleep, "Sleep")})
        For Each ticked In {True, False}
            Ui(Sub()
                   ClickLink(App.sideunnamed)
                   App.TabControl1.SelectedTab = App.DesktopContextMenu
                   For Each entry In entries
                       ' Items are added only when the list is empty. This lets the SelectedItem
                       ' assignment below find its string, since a string not in the list selects
                       ' nothing.
                       If entry.Item2.Items.Count = 0 Then entry.Item2.Items.AddRange({"Top", "Middle", "Bottom"})
                       entry.Item1.Checked = ticked
                       ' Calculator alone takes Bottom and the rest Top, so swapped positions
                       ' between entries would show.
                       entry.Item2.SelectedItem = If(entry.Item3 = "Calculator", "Bottom", "Top")
                   Next
                   App.Button1.PerformClick()
               End Sub)
            For Each entry In entries
                Using key = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\" & entry.Item3)
                    ' Checks both directions: the key exists after the ticked pass and is gone
                    ' after the cleared one.
                    Assert.True(ticked = (key IsNot Nothing), entry.Item3)
                    If ticked Then
                        Assert.Equal(If(entry.Item3 = "Calculator", "Bottom", "Top"), key.GetValue("Position"))
                        ' The command is the default value of the Command subkey. It must be
                        ' non-empty for every entry, and exact only for Calculator.
                        Dim command = CStr(key.OpenSubKey("Command").GetValue(""))
                        Assert.NotEmpty(command)
                        If entry.Item3 = "Calculator" Then Assert.Equal("calc.exe", command)
                    End If
                End Using
            Next
        Next
    End Sub

    <Fact>
    Public Sub ApplyOnOtherContextMenusAddsAndRemovesNewMenuAnd3DEntries()
        ' The T3D Print entry lives under the .png association.
        Dim shell = "SystemFileAssociations\.png\Shell\"
        For Each ticked In {True, False}
            Ui(Sub()
                   ClickLink(App.sideunnamed)
                   App.TabControl1.SelectedTab = App.OtherContextMenus
                   App.NewVBS.Checked = ticked
                   App.NewCompressed.Checked = ticked
                   ' These two remove the entries when ticked.
                   App.Remove3DBuilder.Checked = Not ticked
                   App.Edit3DPaint.Checked = Not ticked
                   App.Button1.PerformClick()
               End Sub)
            ' NullFile reads "" when ticked and is absent when cleared; the same holds for .zip
            ' below.
            Assert.Equal(If(ticked, "", Nothing), ValueOf(Registry.ClassesRoot, ".vbs\ShellNew", "NullFile"))
            Assert.Equal(If(ticked, "", Nothing), ValueOf(Registry.ClassesRoot, ".zip\ShellNew", "NullFile"))
            ' Windows' own entry for .zip, under its ProgID, goes as well.
            If Not ticked Then Assert.Null(Registry.ClassesRoot.OpenSubKey(".zip\CompressedFolder\ShellNew"))
            ' Compared as the exact string when present; when the entries are removed the value
            ' must be absent.
            Assert.Equal(If(ticked, "{1A68CF90-753A-4523-A4A4-40CAB4BC6EFF}", Nothing), ValueOf(Registry.ClassesRoot, shell & "T3D Print\Command", "DelegateExecute"))
            ' If(..., "") turns an absent value into "", so Contains still runs in the pass where
            ' the 3D Edit entry is removed and there reads False.
            Assert.Equal(ticked, CStr(If(ValueOf(Registry.ClassesRoot, "SystemFileAssociations\.gif\Shell\3D Edit\Command", ""), "")).Contains("mspaint.exe"))
        Next
    End Sub

    <Fact>
    Public Sub ImportWithApplyNowAppliesEveryPage()
        ' The file's values lie in their controls' ranges, or the import stops at them.
        Dim values = Ui(Function() New Integer() {App.firstbar.Maximum, App.secondbar.Maximum, App.thirdbar.Maximum, App.notificationsdisplay.Minimum,
            Math.Max(App.TabPreShowDelay.Minimum, CInt(App.TextShowDelay.Minimum)), Math.Max(App.TabPreHideDelay.Minimum, CInt(App.TextHideDelay.Minimum))})
        ' A fixed name in the temp folder, rewritten on each run.
        Dim ini = Path.Combine(Path.GetTempPath(), "uwt_import.ini")
        ' Each line pairs a control name with a value: True for boxes, a position text for
        ' cbcalculator, and numbers from the array above for the sliders. The file starts with an
        ' empty line.
        File.WriteAllText(ini, String.Join(Environment.NewLine, {"", "autoendnonrespon=True", "DisableAppAccessCamera=True", "disableregedit=True",
            "hideentire=True", "calculator=True", "cbcalculator=Bottom", "firstbar=" & values(0), "secondbar=" & values(1), "thirdbar=" & values(2),
            "notificationsdisplay=" & values(3), "TabPreShowDelay=" & values(4), "TabPreHideDelay=" & values(5),
            "NewRTF=True", "RemoveBingButtonAndSidebar=True", "UseSharingWizard=True"}))
        ' Each value is preset to the opposite of what the import should write, so every check
        ' below shows a change made by this import. DeleteValue and DeleteSubKeyTree with False
        ' don't throw when the value or key is already absent.
        HKCU.CreateSubKey("Control Panel\Desktop").SetValue("AutoEndTasks", "0")
        HKCU.CreateSubKey(CurrVer & "CapabilityAccessManager\ConsentStore\webcam").SetValue("Value", "Allow")
        HKCU.CreateSubKey(CurrVer & "Policies\System").DeleteValue("DisableRegistryTools", False)
        HKCU.CreateSubKey(CurrVer & "Policies\Network").DeleteValue("NoEntireNetwork", False)
        Registry.ClassesRoot.CreateSubKey("DesktopBackground\Shell").DeleteSubKeyTree("Calculator", False)
        Registry.ClassesRoot.CreateSubKey(".rtf").DeleteSubKeyTree("ShellNew", False)
        HKCU.CreateSubKey("Software\Policies\Microsoft\Edge").SetValue("HubsSidebarEnabled", 1)
        HKCU.CreateSubKey(CurrVer & "Explorer\Advanced").SetValue("SharingWizardOn", 0)
        Ui(Sub()
               ' Ensures "Bottom" is selectable before the import sets cbcalculator.
               If App.cbcalculator.Items.Count = 0 Then App.cbcalculator.Items.AddRange({"Top", "Middle", "Bottom"})
               ' Starts on the Additional page, so the checks below show the import applying pages
               ' other than the one shown.
               ClickLink(App.sideadditional)
               App.TabControl1.SelectedTab = App.Additional
           End Sub)
        ' Yes is the answer message boxes get during the import. Finally puts back OK even if the
        ' import throws, so later tests don't inherit Yes.
        MessageBoxAnswer = DialogResult.Yes
        Try
            ImportFile(ini)
        Finally
            MessageBoxAnswer = DialogResult.OK
        End Try
        Assert.Equal("1", ValueOf(HKCU, "Control Panel\Desktop", "AutoEndTasks"))
        ' values(0) is firstbar.Maximum, written as text.
        Assert.Equal(CStr(values(0)), ValueOf(HKCU, "Control Panel\Desktop", "WaitToKillAppTimeout"))
        Assert.Equal("Deny", ValueOf(HKCU, CurrVer & "CapabilityAccessManager\ConsentStore\webcam", "Value"))
        Assert.Equal(1, ValueOf(HKCU, CurrVer & "Policies\System", "DisableRegistryTools"))
        Assert.Equal(1, ValueOf(HKCU, CurrVer & "Policies\Network", "NoEntireNetwork"))
        ' The position comes from the cbcalculator line, not from the list's default.
        Assert.Equal("Bottom", ValueOf(Registry.ClassesRoot, "DesktopBackground\Shell\Calculator", "Position"))
        ' Other Context Menus, Microsoft Edge and Other are applied too.
        Assert.Equal("", ValueOf(Registry.ClassesRoot, ".rtf\ShellNew", "NullFile"))
        ' 0 matches RemoveBingButtonAndSidebar=True, the same mapping the Microsoft Edge test
        ' expects when ticked.
        Assert.Equal(0, ValueOf(HKCU, "Software\Policies\Microsoft\Edge", "HubsSidebarEnabled"))
        ' Preset to 0 above, so 1 here comes from UseSharingWizard=True.
        Assert.Equal(1, ValueOf(HKCU, CurrVer & "Explorer\Advanced", "SharingWizardOn"))
    End Sub
End Class
