''' <summary>
''' App1's Load (what it reads from the stand-in registry and drive) and the handlers beside it in App1.Load.vb.
''' Load runs once when the program starts; a test that changes what Load reads raises it again.
''' </summary>
Public Class LoadAndHandlerTests
    ''' <summary>
    ''' Each capability has its own subkey here, whose "Value" string is "Allow" or "Deny".
    ''' </summary>
    Private Const ConsentStore = "Software\Microsoft\Windows\CurrentVersion\CapabilityAccessManager\ConsentStore"
    ''' <summary>
    ''' Key of the first processor; Load reads its ProcessorNameString for the processor label.
    ''' </summary>
    Private Const CpuKey = "HARDWARE\DESCRIPTION\System\CentralProcessor\0"

    ''' <summary>
    ''' Raises Load again, from the System Information section as Load leaves it. PrepareList then
    ''' appends only SysInfo to TabList and takes it out again, so TabList stays as the start made
    ''' it; LoadFav appends the favourites to ListView1 again.
    ''' </summary>
    Private Sub Reload()
        Ui(Sub()
               ' Load is raised from System Information each time, the section Load itself leaves
               ' the window on.
               ClickLink(App.sidesysinfo)
               Raise(App, "OnLoad")
           End Sub)
    End Sub

    <Fact>
    Public Sub LoadFillsTheSystemInformationPage()
        Dim cpu = Registry.LocalMachine.OpenSubKey(CpuKey, True)
        ' The existing name is kept so it can be written back in Finally, and other tests see the
        ' registry unchanged.
        Dim seeded = cpu.GetValue("ProcessorNameString")
        cpu.SetValue("ProcessorNameString", "Test CPU 9000 @ 1.00GHz")
        Try
            Reload()
        Finally
            cpu.SetValue("ProcessorNameString", seeded)
        End Try
        ' Substring(12) drops the 12 characters of "PRETTY_NAME=", and Trim strips the quotes. For
        ' example, PRETTY_NAME="Example OS 1" gives Example OS 1.
        Dim prettyName = File.ReadAllLines("/etc/os-release").First(Function(l) l.StartsWith("PRETTY_NAME=")).Substring(12).Trim(""""c)
        Ui(Sub()
               Assert.Equal(prettyName, App.os.Text)
               Assert.Equal("Test CPU 9000 @ 1.00GHz", App.processor.Text)
               Assert.Equal("64 位操作系统", App.systype.Text)
               ' The RAM text must be a number (digits with dots or commas) followed by the fixed
               ' "GB 内存 (RAM)" suffix.
               Assert.Matches("^[0-9.,]+ GB 内存 \(RAM\)$", App.ram.Text)
               Assert.Equal(Environment.UserName, App.username.Text)
               ' The Recent assessment in the stand-in drive's WinSAT DataStore scores 8.1.
               Assert.Equal("8.1 Windows Experience Index", App.wei.Text)
               ' Load leaves only the System Information page in the tab control and hides the
               ' Apply button.
               Assert.Equal({"System Information"}, App.TabControl1.TabPages.Cast(Of TabPage).Select(Function(p) p.Text))
               Assert.False(App.Button1.Visible)
               For Each drive In DriveInfo.GetDrives().Where(Function(d) d.IsReady)
                   ' Each ready drive is listed as its label, or "Local Disk" when the label is
                   ' empty, followed by its name in brackets. For example, an unlabelled "/"
                   ' appears as "Local Disk (/)".
                   Assert.Contains(If(drive.VolumeLabel = "", "Local Disk", drive.VolumeLabel) & " (" & drive.Name & ")", App.drivescombo.Items.Cast(Of String))
               Next
           End Sub)
    End Sub

    ''' <summary>
    ''' The start fills TabList once (the Favorites dialog lists it); Load lists the stored
    ''' favourites that name one of its pages, skipping an empty slot and an unknown title.
    ''' </summary>
    <Fact>
    Public Sub LoadListsTheStoredFavouritesAndSkipsEmptyOrUnknownSlots()
        Dim pages = Ui(Function() App.TabList.Select(Function(p) p.Name).ToList())
        ' No duplicate names means TabList was filled only once, however often Load has run.
        Assert.Equal(pages.Distinct().Count(), pages.Count)
        Assert.Contains("Taskbar1", pages)
        Assert.DoesNotContain("SysInfo", pages)
        Dim fav = Registry.CurrentUser.CreateSubKey("Software\Ultimate Windows Tweaker\fav")
        fav.SetValue("0", "Taskbar")
        ' Slot 1 is empty and slot 3 names no page, so only slots 0 and 2 should be listed.
        fav.SetValue("1", "")
        fav.SetValue("2", "Privacy")
        fav.SetValue("3", "No Such Page")
        ' Load appends to the list; emptied first, as the Favorites dialog's Apply does.
        Ui(Sub() App.ListView1.Clear())
        Reload()
        ' Favourites are listed in slot order, with the empty slot and the unknown title skipped.
        Assert.Equal({"Taskbar", "Privacy"}, Ui(Function() App.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()))
        ' Reloading leaves TabList exactly as it was, with no SysInfo left behind.
        Assert.Equal(pages, Ui(Function() App.TabList.Select(Function(p) p.Name).ToList()))
        ' The slots are emptied again, so later tests start with no favourites.
        For Each slot In {"0", "1", "2", "3"}
            fav.SetValue(slot, "")
        Next
    End Sub

    <Fact>
    Public Sub LoadTicksTheDesktopMenuEntriesTheRegistryHasWithTheirPositions()
        Dim shell = Registry.ClassesRoot.CreateSubKey("DesktopBackground\Shell")
        ' Calculator is put at Bottom and Command Prompt (Admin) at Top, while Notepad is removed.
        ' The False argument makes the delete succeed even when the key is absent.
        shell.CreateSubKey("Calculator").SetValue("Position", "Bottom")
        shell.CreateSubKey("Command Prompt (Admin)").SetValue("Position", "Top")
        shell.DeleteSubKeyTree("Notepad", False)
        Ui(Sub()
               For Each cb In {App.cbcalculator, App.cbCmdAdmin, App.cbnotepad}
                   ' SelectedItem only takes an item the list already holds, so the three
                   ' positions are added when the lists are empty.
                   If cb.Items.Count = 0 Then cb.Items.AddRange({"Top", "Middle", "Bottom"})
               Next
               App.calculator.Checked = False
               App.CMDAdmin.Checked = False
               App.notepad.Checked = False
               ' Notepad is set to Top, so its fall back to Middle after Load is visible.
               App.cbnotepad.SelectedItem = "Top"
           End Sub)
        Reload()
        Try
            Ui(Sub()
                   Assert.True(App.calculator.Checked)
                   Assert.True(App.cbcalculator.Enabled)
                   Assert.Equal("Bottom", App.cbcalculator.SelectedItem)
                   Assert.True(App.CMDAdmin.Checked)
                   Assert.Equal("Top", App.cbCmdAdmin.SelectedItem)
                   ' An entry the menu lacks: its position falls back to Middle, greyed out.
                   Assert.False(App.notepad.Checked)
                   Assert.False(App.cbnotepad.Enabled)
                   Assert.Equal("Middle", App.cbnotepad.SelectedItem)
               End Sub)
        Finally
            ' Only the keys this test created are removed.
            shell.DeleteSubKeyTree("Calculator", False)
            shell.DeleteSubKeyTree("Command Prompt (Admin)", False)
        End Try
    End Sub

    <Fact>
    Public Sub LoadShowsAppAccessAndTheOldContextMenuAsTheRegistryHasThem()
        ' Each pair is the ConsentStore subkey Load reads and the check box that shows it.
        Dim boxes = Ui(Function() {("location", App.DisableLocationAccess), ("webcam", App.DisableAppAccessCamera), ("microphone", App.DisableAppAccessMicrophone),
                                   ("appointments", App.DisableAppAccessCalender), ("chat", App.DisableAppAccessMessages), ("userAccountInformation", App.DisableAppAccessUserAccount)})
        Dim clsid = Registry.CurrentUser.CreateSubKey("Software\Classes\CLSID")
        ' The run is done twice, first with everything denied and then allowed, so each box must
        ' follow the registry both ways rather than keep a previous state.
        For Each denied In {True, False}
            For Each box In boxes
                Registry.CurrentUser.CreateSubKey(ConsentStore & "\" & box.Item1).SetValue("Value", If(denied, "Deny", "Allow"))
            Next
            If denied Then
                ' The CLSID key exists only in the denied round. RestoreWindows10StyledCM is
                ' expected to be ticked exactly when it exists.
                clsid.CreateSubKey("{86ca1aa0-34aa-4e8b-a509-50c905bae2a2}\InprocServer32").SetValue("", "")
            Else
                clsid.DeleteSubKeyTree("{86ca1aa0-34aa-4e8b-a509-50c905bae2a2}", False)
            End If
            Reload()
            For Each box In boxes
                Assert.Equal(denied, Ui(Function() box.Item2.Checked))
            Next
            Assert.Equal(denied, Ui(Function() App.RestoreWindows10StyledCM.Checked))
        Next
    End Sub

    <Fact>
    Public Sub ButtonsStartTheirWindowsTools()
        ' Each case holds the section link to open, the button to press and the command line it
        ' must start.
        Dim cases = Ui(Function() {(App.sidecustomiza, App.Button5, "SystemPropertiesProtection"),
                                   (App.sideuser, CType(App.Button6, Button), "UserAccountControlSettings"),
                                   (App.sidesysinfo, CType(App.sfcscan, Button), "cmd.exe /k sfc/scannow")})
        For Each c In cases
            Dim started = StartedDuring(1, Sub() Ui(Sub()
                                                        ClickLink(c.Item1)
                                                        c.Item2.PerformClick()
                                                    End Sub))
            ' Logged lines are trimmed, so surrounding whitespace does not stop the match.
            Assert.Contains(c.Item3, started.Select(Function(l) l.Trim()))
        Next
    End Sub

    <Fact>
    Public Sub RemoveShortcutArrowsWritesTheBlankIconAndPointsTheArrowAtIt()
        Dim drive = Environment.GetEnvironmentVariable("SystemDrive")
        Dim icon = Path.Combine(drive, "ProgramData", "empty.ico")
        Dim shellIcons = "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Icons"
        Dim embedded As New MemoryStream()
        ' The icon embedded in the program, copied into memory for a byte-by-byte comparison with
        ' the file written.
        GetType(App1).Assembly.GetManifestResourceStream("Ultimate_Windows_Tweaker_5.empty.ico").CopyTo(embedded)
        ' The test runs with and without RestartExpAfter; only the run with it ticked should kill
        ' Explorer.
        For Each restart In {True, False}
            ' The icon file and value "29" are removed first, so the assertions see what this
            ' click wrote.
            File.Delete(icon)
            Registry.LocalMachine.CreateSubKey(shellIcons).DeleteValue("29", False)
            Dim since = HostLog().Length
            Ui(Sub()
                   App.RestartExpAfter.Checked = restart
                   ClickLink(App.sidecustomiza)
                   App.TabControl1.SelectedTab = App.FileExplorer
                   App.removeshortarrows.PerformClick()
               End Sub)
            ' The registry value is the drive joined to the icon path with backslashes.
            Assert.Equal(drive & "\ProgramData\empty.ico", Registry.LocalMachine.OpenSubKey(shellIcons).GetValue("29"))
            Assert.Equal(embedded.ToArray(), File.ReadAllBytes(icon))
            Assert.Equal(restart, HostLog().Skip(since).Contains("cmd.exe /c taskkill /f /im explorer.exe"))
        Next
    End Sub

    <Fact>
    Public Sub TheTimerHidesTheTrayIconAgainAfterTheBalloon()
        Ui(Sub()
               ClickLink(App.sidecustomiza)
               App.TabControl1.SelectedTab = App.Taskbar1
               ' Button1 on the Taskbar page shows the tray icon, which must then hide again on
               ' its own.
               App.Button1.PerformClick()
               Assert.True(App.NotifyIcon1.Visible)
           End Sub)
        ' Four seconds gives the timer time to fire; it must both hide the icon and disable
        ' itself.
        Threading.Thread.Sleep(4000)
        Assert.False(Ui(Function() App.NotifyIcon1.Visible))
        Assert.False(Ui(Function() App.Timer1.Enabled))
    End Sub

    <Fact>
    Public Sub AboutShowsItsPageWithoutTheActionButtons()
        Ui(Sub()
               ClickLink(App.sidecustomiza)
               ClickLink(App.sideabout)
               Assert.Equal({"About"}, App.TabControl1.TabPages.Cast(Of TabPage).Select(Function(p) p.Text))
               ' None of the action buttons or the info bar may be visible on the About page, and
               ' only the About link is bold.
               Assert.False(App.Button1.Visible Or App.Button3.Visible Or App.Button5.Visible Or App.ExecutiveInfoBar.Visible)
               Assert.True(App.sideabout.Font.Bold)
               Assert.False(App.sidecustomiza.Font.Bold)
           End Sub)
    End Sub

    ''' <summary>
    ''' Mono cannot open a URL: Process.Start throws, which shows that the handler reached it.
    ''' </summary>
    <Fact>
    Public Sub WebLinksOpenTheirPagesThroughProcessStart()
        ' LinkLabel6, LinkLabel10 and PictureBox3 share another control's handler, so the expected
        ' handler name is not always their own.
        Dim cases As (Action, String)() = {
            (Sub() ClickLink(App.LinkLabel1), "LinkLabel1_LinkClicked"), (Sub() ClickLink(App.LinkLabel2), "LinkLabel2_LinkClicked"),
            (Sub() ClickLink(App.LinkLabel5), "LinkLabel5_LinkClicked"), (Sub() ClickLink(App.LinkLabel6), "LinkLabel5_LinkClicked"),
            (Sub() ClickLink(App.LinkLabel10), "LinkLabel5_LinkClicked"), (Sub() Raise(App.Label21, "OnClick"), "Label21_Click"),
            (Sub() Raise(App.PictureBox3, "OnClick"), "Label21_Click")}
        For Each c In cases
            Dim thrown As Exception = Nothing
            Try
                Ui(c.Item1)
            Catch ex As Exception
                thrown = ex
            End Try
            ' Exceptions raised through reflection or the UI call arrive wrapped, so inner
            ' exceptions are followed until the Win32Exception from Process.Start.
            While thrown IsNot Nothing AndAlso Not TypeOf thrown Is ComponentModel.Win32Exception
                thrown = thrown.InnerException
            End While
            Assert.NotNull(thrown)
            ' [\s\S]* spans line breaks, so Process.Start must appear above the named App1 handler
            ' anywhere in the stack trace.
            Assert.Matches("Process\.Start[\s\S]*App1\." & c.Item2, thrown.StackTrace)
        Next
    End Sub

    <Fact>
    Public Sub TheInfoBarShowsTheDescriptionOfTheHoveredTweak()
        Dim bar = Ui(Function()
                         ClickLink(App.sidecustomiza)
                         App.ExecutiveInfoBar.PerformClick()
                         Return Application.OpenForms.OfType(Of InfoBar)().Single()
                     End Function)
        Try
            Ui(Sub()
                   Assert.True(bar.Visible)
                   ' Hovering puts the box's ToolTip12 text in the bar, and leaving puts back the
                   ' tooltip label's text.
                   Raise(App.RestoreWindows10StyledCM, "OnMouseHover")
                   Assert.Equal(App.ToolTip12.GetToolTip(App.RestoreWindows10StyledCM), bar.Description.Text)
                   ' A non-empty description keeps the equality check from passing on two empty
                   ' strings.
                   Assert.NotEqual("", bar.Description.Text)
                   Raise(App.RestoreWindows10StyledCM, "OnMouseLeave")
                   Assert.Equal(App.tooltip.Text, bar.Description.Text)
               End Sub)
        Finally
            Ui(Sub() bar.Close())
        End Try
    End Sub

    <Fact>
    Public Sub ChangelogShowsTheProgramsChanges()
        Dim changes = Ui(Function()
                             ClickLink(App.sideabout)
                             ClickLink(App.LinkLabel7)
                             Dim form = Application.OpenForms.OfType(Of WhatNew)().Single()
                             ' A hidden form gives an empty string, so the Contains check fails
                             ' instead of reading text nobody sees.
                             Dim text = If(form.Visible, form.Changes.Text, "")
                             form.Close()
                             Return text
                         End Function)
        Assert.Contains("更改", changes)
    End Sub

    ''' <summary>
    ''' The check shows its message box from the worker's thread. The UI thread waits meanwhile,
    ''' so the two threads' message loops never walk the open forms at the same time.
    ''' </summary>
    <Fact>
    Public Sub CheckForUpdatesRunsInTheBackgroundAndReportsItsOutcome()
        Dim before = Messages.Count
        Ui(Sub()
               ClickLink(App.sideabout)
               ' A double click: the second starts no second check while the first runs.
               ClickLink(App.LinkLabel4)
               ClickLink(App.LinkLabel4)
               Assert.True(App.BackgroundWorker1.IsBusy)
               ' The UI thread polls for up to 30 seconds (300 × 100 ms) until the worker's
               ' message is recorded.
               For i = 1 To 300
                   If Messages.Count > before Then Exit For
                   Threading.Thread.Sleep(100)
               Next
               Threading.Thread.Sleep(500)
           End Sub)
        Assert.True(Messages.Count > before)
        ' The worker then has up to 5 seconds (50 × 100 ms) to finish before the message count is
        ' checked.
        For i = 1 To 50
            If Not Ui(Function() App.BackgroundWorker1.IsBusy) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        ' Exactly one new message: one check ran, and it reported once.
        Assert.Equal(before + 1, Messages.Count)
    End Sub

    <Fact>
    Public Sub TheNotificationSliderMovesItsNumberBox()
        Ui(Sub()
               App.notificationsdisplay.Value = 42
               ' The number box holds a Decimal, so 42 is compared as 42D.
               Assert.Equal(42D, App.setNotifDisplay.Value)
           End Sub)
    End Sub

    <Fact>
    Public Sub TickingADesktopMenuEntryEnablesItsPositionBox()
        Ui(Sub()
               Dim pairs = {(App.calculator, App.cbcalculator), (App.cmd1, App.cbcmd), (App.iecontext, App.cbie), (App.magnifier, App.cbmagnifier),
                            (App.narrator, App.cbnarrator), (App.notepad, App.cbnotepad), (App.onscreen, App.cbonscreen), (App.paint1, App.cbpaint),
                            (App.powershell, App.cbpowershell), (App.regedit, App.cbregedit), (App.remotedesktop, App.cbremote),
                            (App.resmon, App.cbresmon), (App.snipping, App.cbsnipping), (App.taskmgr, App.cbtaskmgr)}
               For Each pair In pairs
                   ' Unticking first makes the tick a real change, so the handler runs even if the
                   ' box was already ticked.
                   pair.Item1.Checked = False
                   pair.Item1.Checked = True
                   ' The box's name is passed as the message, so a failure names the pair that
                   ' broke.
                   Assert.True(pair.Item2.Enabled, pair.Item1.Name)
                   pair.Item1.Checked = False
                   Assert.False(pair.Item2.Enabled, pair.Item1.Name)
               Next
           End Sub)
    End Sub
End Class
