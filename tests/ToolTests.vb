''' <summary>
''' The system tools, the one-click tweaks, the hover description, the troubleshooting answers, the
''' closing reminder and the check for updates.
''' </summary>
Public Class ToolTests
    ''' <summary>
    ''' These flags reach non-public instance members through reflection: the dialog fields owner
    ''' and okButton, and Form.OnFormClosing.
    ''' </summary>
    Private Const Flags = BindingFlags.NonPublic Or BindingFlags.Instance
    Private Const Explorer = "Software\Microsoft\Windows\CurrentVersion\Explorer"
    ''' <summary>
    ''' When the program restarts Explorer, the host log must gain these two lines in this order:
    ''' the kill first, then the new start.
    ''' </summary>
    Private Shared ReadOnly RestartExplorer As String() = {"cmd.exe /c taskkill /f /im explorer.exe", "cmd.exe /c start explorer.exe"}

    ''' <summary>Texts of the message boxes shown while the action ran.</summary>
    Friend Shared Function MessagesDuring(action As Action) As List(Of String)
        ' The count is taken before the action, so only boxes answered during it are returned.
        ' Tests never run in parallel, so no other test adds to the list meanwhile.
        Dim before = Messages.Count
        action()
        ' The idle handler appends under this same lock, from whichever thread's loop is idle, so
        ' the copy is taken while holding it.
        SyncLock Messages
            Return Messages.Skip(before).ToList()
        End SyncLock
    End Function

    ''' <summary>Opens a section from the sidebar and shows one of its pages.</summary>
    Private Shared Sub OpenPage(link As LinkLabel, page As TabPage)
        ' Must run on the UI thread, and every caller wraps it in Ui. The link shows the section
        ' first, and only then can one of its pages be selected.
        ClickLink(link)
        App.TabControl1.SelectedTab = page
    End Sub

    <Fact>
    Public Sub EachSystemToolHandsItsCommandToWindows()
        ' Each entry holds the sidebar link, the page, the button and the exact line the host log
        ' must gain. The trailing spaces belong to the expected lines.
        Dim tools = {
            (App.sidesysinfo, App.SysInfo, App.dism, "cmd.exe /k Dism /Online /Cleanup-Image /RestoreHealth"),
            (App.sidesysinfo, App.SysInfo, App.systemrestorecommandlink, "SystemPropertiesProtection "),
            (App.sideperformance, App.Performance, App.resmonper, "resmon "),
            (App.sideperformance, App.Performance, App.CommandLink2, "cmd.exe /c services.msc"),
            (App.sideuser, App.UserAccounts, App.CommandLink1, "cmd.exe /c net user administrator /active:yes"),
            (App.sideuser, App.UserAccounts, App.CommandLink3, "cmd.exe /c net user administrator /active:no")}
        For Each tool In tools
            ' Comparing whole arrays fails on a missing, extra or differently worded start. The
            ' log is polled from the test thread, so the UI thread stays free.
            Assert.Equal({tool.Item4}, StartedDuring(1, Sub() Ui(Sub()
                                                                    OpenPage(tool.Item1, tool.Item2)
                                                                    tool.Item3.PerformClick()
                                                                End Sub)))
        Next
    End Sub

    ''' <summary>
    ''' Turning animations off clears the value 2 in byte 4 of UserPreferencesMask, and turning them
    ''' on sets it. Every other byte must stay as it was.
    ''' </summary>
    <Fact>
    Public Sub AnimationsOffAndOnFlipOnlyTheirBitOfTheMask()
        Const desktop = "Control Panel\Desktop"
        ' A copy: Mono's registry hands out the very array it keeps.
        Dim mask = CType(Registry.CurrentUser.OpenSubKey(desktop).GetValue("UserPreferencesMask"), Byte()).ToArray()
        For Each off In {True, False}
            Ui(Sub()
                   OpenPage(App.sidecustomiza, App.Windows_10)
                   If off Then App.disableAnimations.PerformClick() Else App.enableAnimations.PerformClick()
               End Sub)
            ' The expected mask is updated each round, so the second round builds on the first.
            ' For example, with byte 4 at &H1E, off gives &H1C and on gives &H1E again.
            mask(4) = If(off, mask(4) And Not 2, mask(4) Or 2)
            Assert.Equal(mask, Registry.CurrentUser.OpenSubKey(desktop).GetValue("UserPreferencesMask"))
        Next
    End Sub

    ''' <summary>
    ''' Covers all four pairs of show or remove, with the restart box ticked or not. The box is set
    ''' before the button is pressed, so the click sees it.
    ''' </summary>
    <Fact>
    Public Sub ShortcutSuffixShownAndRemovedRestartingExplorerWhenTicked()
        For Each show In {True, False}
            For Each restart In {True, False}
                ' When nothing is expected, StartedDuring skips waiting and only pauses 100 ms. A
                ' start recorded within that pause still fails the comparison with an empty array.
                Dim started = StartedDuring(If(restart, 2, 0), Sub() Ui(Sub()
                                                                           App.RestartExpAfter.Checked = restart
                                                                           OpenPage(App.sidecustomiza, App.FileExplorer)
                                                                           If show Then App.showsuffix.PerformClick() Else App.removesuffix.PerformClick()
                                                                       End Sub))
                ' The first byte is &H19 when the suffix is shown and 0 when it is removed. The
                ' same value is expected under both the user's and the machine's Explorer key.
                Dim link As Byte() = {If(show, &H19, 0), 0, 0, 0}
                Assert.Equal(link, Registry.CurrentUser.OpenSubKey(Explorer).GetValue("Link"))
                Assert.Equal(link, Registry.LocalMachine.OpenSubKey(Explorer).GetValue("Link"))
                Assert.Equal(If(restart, RestartExplorer, {}), started)
            Next
        Next
    End Sub

    <Fact>
    Public Sub PhotoViewerOpensThePictures()
        Ui(Sub()
               OpenPage(App.sideadditional, App.Additional)
               App.EnableWinPhoto.PerformClick()
           End Sub)
        For Each extension In {".jpg", ".jpeg", ".png", ".gif", ".bmp", ".ico", ".tiff"}
            ' Every extension's default value must name the same file association, the Tiff one.
            Assert.Equal("PhotoViewer.FileAssoc.Tiff", Registry.CurrentUser.OpenSubKey("Software\Classes\" & extension).GetValue(""))
        Next
    End Sub

    ''' <summary>
    ''' Button7 turns full-row select on and Button8 turns it off. Both also rewrite the folder view
    ''' bag, and the restart box is cleared before each press.
    ''' </summary>
    <Fact>
    Public Sub FullRowSelectOnAndOffResetTheFolderViews()
        Const bags = "Software\Classes\Local Settings\Software\Microsoft\Windows\Shell\Bags\AllFolders\Shell"
        For Each fullRow In {True, False}
            Ui(Sub()
                   App.RestartExpAfter.Checked = False
                   OpenPage(App.sidecustomiza, App.FileExplorer)
                   If fullRow Then App.Button7.PerformClick() Else App.Button8.PerformClick()
               End Sub)
            Assert.Equal(If(fullRow, 1, 0), Registry.CurrentUser.OpenSubKey(Explorer & "\Advanced").GetValue("FullRowSelect"))
            Dim view = Registry.CurrentUser.OpenSubKey(bags & "\{5C4F28B5-F869-4E84-8E60-F11DB97C5CC7}")
            Assert.Equal(If(fullRow, 3, 1), view.GetValue("LogicalViewMode"))
            Assert.Equal(1124073473, view.GetValue("FFlags"))
            ' CObj is needed here. If(fullRow, Nothing, 4) would be typed as Integer and turn
            ' Nothing into 0, while a missing registry value reads back as Nothing.
            Assert.Equal(If(fullRow, Nothing, CObj(4)), view.GetValue("Mode"))
            Assert.Equal(If(fullRow, Nothing, "Generic"), Registry.CurrentUser.OpenSubKey(bags).GetValue("FolderType"))
        Next
    End Sub

    <Fact>
    Public Sub ResetLiveTileCacheAndRestartExplorer()
        Dim started = StartedDuring(2, Sub() Ui(Sub()
                                                    OpenPage(App.sidecustomiza, App.UniversalUI)
                                                    App.ResetLiveTileCache.PerformClick()
                                                End Sub))
        ' The Replace turns the path into
        ' Software\Microsoft\Windows\CurrentVersion\ImmersiveShell\StateStore, where ResetCache
        ' must read 1.
        Assert.Equal(1, Registry.CurrentUser.OpenSubKey(Explorer.Replace("Explorer", "ImmersiveShell\StateStore")).GetValue("ResetCache"))
        ' Resetting the cache must start the same two Explorer lines as the restart option.
        Assert.Equal(RestartExplorer, started)
    End Sub

    ''' <summary>
    ''' Runs the action on the UI thread and answers the common dialog of type T it opens: sets it
    ''' up as a user would and presses its OK button.
    ''' </summary>
    Private Shared Sub Answering(Of T As CommonDialog)(answer As Action(Of T), action As Action)
        ' Runs on the UI thread whenever the dialog's modal loop idles. Forms without an owner
        ' field, or whose owner is not a T, are passed over.
        Dim onIdle As EventHandler =
            Sub(sender, e)
                For Each form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible).ToList()
                    Dim dialog = TryCast(form.GetType().GetField("owner", Flags)?.GetValue(form), T)
                    If dialog Is Nothing Then Continue For
                    answer(dialog)
                    ' Pressing the dialog's own OK button closes it with OK, which ends its modal
                    ' loop and lets the action carry on.
                    CType(GetType(T).GetField("okButton", Flags).GetValue(dialog), Button).PerformClick()
                Next
            End Sub
        ' The handler is added in its own Ui call before the action, so it is in place when the
        ' dialog's loop first idles. It is removed in Finally, so a later dialog of the same type
        ' is not answered.
        Ui(Sub() AddHandler Application.Idle, onIdle)
        Try
            ' Ui blocks until the whole action has returned, including the modal dialog.
            Ui(action)
        Finally
            Ui(Sub() RemoveHandler Application.Idle, onIdle)
        End Try
    End Sub

    <Fact>
    Public Sub InactiveTitleBarColourIsWrittenAsBlueGreenRed()
        ' Red &H11, green &H22 and blue &H33 must be stored as &H332211, with red in the low byte
        ' and blue in the high one.
        Answering(Of ColorDialog)(Sub(dialog) dialog.Color = Color.FromArgb(&H11, &H22, &H33),
                                  Sub()
                                      OpenPage(App.sidecustomiza, App.Windows_10)
                                      ' The box is unticked first, so the test can see the program
                                      ' tick it again and write ColorPrevalence 1.
                                      App.EnableAccentForTitleBarsAndWindowBorders.Checked = False
                                      App.inactivecolor.PerformClick()
                                  End Sub)
        Dim dwm = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\DWM")
        Assert.Equal(&H332211, dwm.GetValue("AccentColorInactive"))
        Assert.Equal(1, dwm.GetValue("ColorPrevalence"))
        Assert.True(Ui(Function() App.EnableAccentForTitleBarsAndWindowBorders.Checked))
    End Sub

    <Fact>
    Public Sub EdgeDownloadFolderIsTheChosenFolder()
        ' The chosen folder must land in the User Shell Folders value named by this GUID and also
        ' in the text box.
        Dim folder = Path.Combine(Environment.GetEnvironmentVariable("SystemDrive"), "ProgramData")
        Answering(Of FolderBrowserDialog)(Sub(dialog) dialog.SelectedPath = folder,
                                          Sub()
                                              ClickLink(App.sideie)
                                              ' The control's Click handlers are reached through
                                              ' its protected OnClick, the same path a user's
                                              ' click takes.
                                              Raise(App.EdgeDefaultDownloadLocation, "OnClick")
                                          End Sub)
        Assert.Equal(folder, Registry.CurrentUser.OpenSubKey(Explorer & "\User Shell Folders").GetValue("{374DE290-123F-4565-9164-39C4925E467B}"))
        Assert.Equal(folder, Ui(Function() App.EdgeDownloadLocation.Text))
    End Sub

    ''' <summary>
    ''' Pinning twice must leave one entry that keeps the first position. Unpinning twice must leave
    ''' no entry and raise no failure.
    ''' </summary>
    <Fact>
    Public Sub DriveIsPinnedOnceAndUnpinnedOnceOnTheDesktopMenu()
        Const entry = "DesktopBackground\Shell\Local Disk (C:)"
        ' Each press reopens the page on the UI thread and picks both the drive and the position
        ' before clicking, so every call starts from the same selections.
        Dim press = Sub(button As Button, position As String)
                        Ui(Sub()
                               OpenPage(App.sideunnamed, App.DesktopContextMenu2)
                               ' Load lists this machine's mount points, not Windows drive names; this is the name the code's comments use.
                               If Not App.drivescombo.Items.Contains("Local Disk (C:\)") Then App.drivescombo.Items.Add("Local Disk (C:\)")
                               App.drivescombo.SelectedItem = "Local Disk (C:\)"
                               App.positioncombo.SelectedItem = position
                               button.PerformClick()
                           End Sub)
                    End Sub
        ' The key is deleted first, with False so a missing key raises no error, so the first add
        ' starts from no entry.
        Registry.ClassesRoot.DeleteSubKeyTree(entry, False)
        press(App.AddCommandLink, "Bottom")
        ' The second add asks for Top but must not move the entry: Position must still read
        ' Bottom.
        press(App.AddCommandLink, "Top")
        Dim pinned = Registry.ClassesRoot.OpenSubKey(entry)
        Assert.Equal("explorer.exe ""C:\""", pinned.OpenSubKey("Command").GetValue(""))
        Assert.Equal("Bottom", pinned.GetValue("Position"))
        Assert.EndsWith("Windows\System32\Shell32.dll,8", pinned.GetValue("Icon"))
        ' The second removal finds nothing to remove and must still leave the key absent.
        For Each time In {1, 2}
            press(App.RemoveCommandLink, "Top")
            Assert.Null(Registry.ClassesRoot.OpenSubKey(entry))
        Next
    End Sub

    <Fact>
    Public Sub TaskbarAlignmentLeftOrMiddle()
        ' Going Left, Middle, Left checks both directions of the change. Left must write TaskbarAl
        ' 0, and Middle must write 1.
        For Each alignment In {"Left", "Middle", "Left"}
            Ui(Sub()
                   OpenPage(App.sidecustomiza, App.Taskbar1)
                   App.TaskbarContentAlignment.SelectedItem = alignment
               End Sub)
            Assert.Equal(If(alignment = "Left", 0, 1), Registry.CurrentUser.OpenSubKey(Explorer & "\Advanced").GetValue("TaskbarAl"))
        Next
    End Sub

    ''' <summary>
    ''' The text the description box must show when nothing is hovered.
    ''' </summary>
    Private Const Placeholder = "目前没有任何内容可显示。只需将鼠标悬停在支持的调整上即可查看其描述。"

    <Fact>
    Public Sub EveryDescribedTweakShowsItsDescriptionOnHoverAndThePlaceholderAfter()
        Dim wrong = Ui(Function()
                           App.RemoveTab()
                           App.AddTab()
                           Dim all As New List(Of Control)
                           ' GetNextControl with forward True walks every control in tab order,
                           ' nested ones included, until it returns Nothing.
                           Dim control = App.GetNextControl(App, True)
                           While control IsNot Nothing
                               all.Add(control)
                               control = App.GetNextControl(control, True)
                           End While
                           Dim hovered As New List(Of String)
                           Dim stuck As New List(Of String)
                           For Each c In all
                               ' The "-" marks an untouched box. If hovering leaves it unchanged,
                               ' the control has no description and is skipped.
                               App.tooltip.Text = "-"
                               Raise(c, "OnMouseHover")
                               If App.tooltip.Text = "-" Then Continue For
                               hovered.Add(c.Name)
                               ' The hover text must equal the control's ToolTip12 text, and
                               ' leaving must bring back the placeholder. Failures are collected,
                               ' so one run names every wrong control.
                               If App.tooltip.Text <> App.ToolTip12.GetToolTip(c) Then stuck.Add(c.Name & " (hover)")
                               Raise(c, "OnMouseLeave")
                               If App.tooltip.Text <> Placeholder Then stuck.Add(c.Name)
                           Next
                           ClickLink(App.sidecustomiza)
                           ' A control known to have a description must have been hovered, so an
                           ' empty list cannot come from a walk that found none.
                           Assert.Contains("disableaeroshake", hovered)
                           Return stuck
                       End Function)
        Assert.Empty(wrong)
    End Sub

    ''' <summary>
    ''' Single also fails if more than one InfoBar is open. The bar is closed in Finally, so it
    ''' stays open for no later test.
    ''' </summary>
    <Fact>
    Public Sub HoverDescriptionAlsoGoesToTheInfoBarWhileItIsShown()
        Ui(Sub()
               ClickLink(App.sidecustomiza)
               App.ExecutiveInfoBar.PerformClick()
           End Sub)
        Dim bar = Ui(Function() Application.OpenForms.OfType(Of InfoBar)().Single())
        Try
            Ui(Sub() Raise(App.disableaeroshake, "OnMouseHover"))
            Assert.Equal(Ui(Function() App.ToolTip12.GetToolTip(App.disableaeroshake)), Ui(Function() bar.Description.Text))
            Ui(Sub() Raise(App.disableaeroshake, "OnMouseLeave"))
            Assert.Equal(Placeholder, Ui(Function() bar.Description.Text))
        Finally
            Ui(Sub() bar.Close())
        End Try
    End Sub

    <Fact>
    Public Sub TroubleshootingAnswersShowTheirMessages()
        Dim shown = MessagesDuring(Sub() Ui(Sub()
                                                OpenPage(App.sideadditional, App.TroubleshootUWT)
                                                App.Solution1.PerformClick()
                                                App.Solution2.PerformClick()
                                                App.Button4.PerformClick()
                                            End Sub))
        ' Each button shows one message box, and the idle handler answers it with OK. PerformClick
        ' therefore returns, and the texts come back in click order.
        Assert.Equal(3, shown.Count)
        Assert.StartsWith("1. 要应用某些调整，需要重启文件资源管理器", shown(0))
        Assert.StartsWith("自 UWT 4.5 起，我们已停止在 Tweaker 中创建还原点。", shown(1))
        Assert.StartsWith("自 UWT 5 起，我们已停止提供恢复默认设置选项。", shown(2))
    End Sub

    <Fact>
    Public Sub ClosingAfterApplyRemindsToRestartOnce()
        Const uwt = "Software\Ultimate Windows Tweaker"
        ' CreateSubKey makes sure the key exists, and deleting ShowClosingPopup, with no error if
        ' it is absent, starts the test from no stored value.
        Registry.CurrentUser.CreateSubKey(uwt).DeleteValue("ShowClosingPopup", False)
        Ui(Sub()
               App.RestartExpAfter.Checked = False
               OpenPage(App.sidecustomiza, App.Taskbar1)
               App.Button1.PerformClick()
           End Sub)
        ' Raises FormClosing through the protected OnFormClosing, as a user's close would, with
        ' Cancel already True.
        Dim closing = Sub() Ui(Sub() GetType(Form).GetMethod("OnFormClosing", Flags).Invoke(App, {New FormClosingEventArgs(CloseReason.UserClosing, True)}))
        Dim first = MessagesDuring(closing)
        Dim second = MessagesDuring(closing)
        ' The first close must show exactly one reminder and the second none. Applied must then
        ' read 0.
        Assert.Single(first)
        Assert.StartsWith("由于您已应用调整，我们建议您重新启动计算机", first(0))
        Assert.Empty(second)
        Assert.Equal(0, Registry.CurrentUser.OpenSubKey(uwt).GetValue("Applied"))
    End Sub

    ''' <summary>
    ''' Runs BackgroundWorker1 to its end. Its message boxes open on the worker thread, and the
    ''' worker's own modal loop runs TheProgram's idle handler, which answers them. The UI thread
    ''' waits meanwhile: that handler must not read Application.OpenForms there while the worker
    ''' thread adds to it.
    ''' </summary>
    Private Shared Sub CheckForUpdates()
        Dim done As New Threading.ManualResetEventSlim()
        ' Multicast handlers run in the order they were added, so signal runs after any DoWork
        ' handler already attached.
        Dim signal As ComponentModel.DoWorkEventHandler = Sub(sender, e) done.Set()
        Ui(Sub()
               AddHandler App.BackgroundWorker1.DoWork, signal
               App.BackgroundWorker1.RunWorkerAsync()
               ' The UI thread stays blocked here until signal fires or 30 s pass.
               done.Wait(30000)
               RemoveHandler App.BackgroundWorker1.DoWork, signal
           End Sub)
        ' Each IsBusy check is its own Ui call, so the UI thread is free between checks to finish
        ' the worker's completion.
        While Ui(Function() App.BackgroundWorker1.IsBusy)
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>
    ''' What LinkLabel4 starts: BackgroundWorker1 checks for updates.
    ''' No request leaves the machine: VersionFile answers for the server. Mono resolves the
    ''' program's C:\uwt4.txt to a folder "C:" in the current directory, so the test makes that folder.
    ''' </summary>
    <Fact>
    Public Sub CheckForUpdatesComparesTheVersionFileWithTheProgramsVersion()
        ' Reading Registered runs the shared initializer, so the prefix is registered before the
        ' program makes its request.
        Assert.True(VersionFile.Registered)
        ' The folder and everything in it are removed in Finally, also when an assertion fails.
        Dim drive = Path.Combine(Environment.CurrentDirectory, "C:")
        Directory.CreateDirectory(drive)
        Try
            Dim version = GetType(App1).Assembly.GetName().Version.ToString()
            ' Two rounds run: first with the program's own version, then with a higher one. Each
            ' round expects exactly one message box.
            For Each answer In {(version, "您已使用最新版本！"), ("9.9", "Ultimate Windows Tweaker 9.9 可供下载！" & Environment.NewLine & Environment.NewLine & "要更新吗？")}
                VersionFile.Text = answer.Item1
                Dim shown = MessagesDuring(AddressOf CheckForUpdates)
                ' Without a network, the program shows only its connection message, so the
                ' expected text follows the machine's state.
                Assert.Equal({If(Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable(), answer.Item2, "网络连接不可用！")}, shown)
                ' No downloaded file may remain in the folder after the check.
                Assert.False(File.Exists(Path.Combine(drive, "uwt4.txt")))
            Next
        Finally
            Directory.Delete(drive, True)
        End Try
    End Sub
End Class

''' <summary>
''' Stands in for the web server of the version file: requests to its address are answered here
''' with Text, and no request leaves the machine.
''' </summary>
Public Class VersionFile
    Implements Net.IWebRequestCreate
    ''' <summary>
    ''' The body every request receives. Each round sets it before the check runs.
    ''' </summary>
    Public Shared Text As String
    ''' <summary>
    ''' RegisterPrefix returns True once this instance holds the prefix. From then on,
    ''' WebRequest.Create for any address under that prefix calls Create below.
    ''' </summary>
    Public Shared ReadOnly Registered As Boolean = Net.WebRequest.RegisterPrefix("https://www.downloads.example/", New VersionFile())

    Public Function Create(uri As Uri) As Net.WebRequest Implements Net.IWebRequestCreate.Create
        Return New Request With {.Address = uri}
    End Function

    Private Class Request
        Inherits Net.WebRequest
        Public Address As Uri
        ''' <summary>
        ''' These are overridden as plain properties because the base WebRequest members throw when
        ''' they are not overridden. Values set on them go nowhere.
        ''' </summary>
        Public Overrides Property Method As String = "GET"
        Public Overrides Property Headers As New Net.WebHeaderCollection()
        Public Overrides Property Credentials As Net.ICredentials
        Public Overrides Property Timeout As Integer
        Public Overrides Property Proxy As Net.IWebProxy
        Public Overrides Property UseDefaultCredentials As Boolean
        Public Overrides Property PreAuthenticate As Boolean
        Public Overrides ReadOnly Property RequestUri As Uri
            Get
                Return Address
            End Get
        End Property
        ''' <summary>
        ''' Answers at once with a Response for the same address, and nothing is sent.
        ''' </summary>
        Public Overrides Function GetResponse() As Net.WebResponse
            Return New Response With {.Address = Address}
        End Function
    End Class

    Private Class Response
        Inherits Net.WebResponse
        Public Address As Uri
        Public Overrides ReadOnly Property Headers As New Net.WebHeaderCollection()
        Public Overrides ReadOnly Property ResponseUri As Uri
            Get
                Return Address
            End Get
        End Property
        Public Overrides Property ContentLength As Long
            Get
                ' Matches the stream's length because each character becomes one byte. Assignments
                ' are ignored.
                Return Text.Length
            End Get
            Set
            End Set
        End Property
        Public Overrides Function GetResponseStream() As Stream
            ' AscW then CByte maps each character to one byte, so Text must hold only characters
            ' up to U+00FF or CByte overflows. For example, "9.9" gives 57, 46, 57.
            Return New MemoryStream(Text.Select(Function(c) CByte(AscW(c))).ToArray())
        End Function
        ''' <summary>
        ''' There is nothing to release: the body lives in a MemoryStream.
        ''' </summary>
        Public Overrides Sub Close()
        End Sub
    End Class
End Class
