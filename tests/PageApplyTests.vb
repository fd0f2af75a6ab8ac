''' <summary>
''' Apply on each page whose routine the program holds, as a user does it: the page shown by its
''' sidebar link, its boxes set, Apply clicked. Each test sets the page once ticked and once
''' unticked and checks one box of each kind of write the routine makes: a value set or reset,
''' an inverted box, a value or key deleted when unticked, a key made, a combo's or number's value.
''' </summary>
Public Class PageApplyTests
    ''' <summary>
    ''' Shared root handles for the three hives that the checks read. Check and Exists open subkeys
    ''' under these roots inside Using blocks, which disposes only the subkeys.
    ''' </summary>
    Private Shared ReadOnly CU As RegistryKey = Registry.CurrentUser, LM As RegistryKey = Registry.LocalMachine, CR As RegistryKey = Registry.ClassesRoot
    Private Const Explorer = "Software\Microsoft\Windows\CurrentVersion\Explorer"
    ''' <summary>
    ''' Built from Explorer, so both the Advanced checks and the Explorer checks follow a single
    ''' edit to the base path.
    ''' </summary>
    Private Const Advanced = Explorer & "\Advanced"
    Private Const Policies = "Software\Microsoft\Windows\CurrentVersion\Policies\System"
    ''' <summary>An absent value: If(ticked, 1, None) keeps it absent, where If(ticked, 1, Nothing) gives 0.</summary>
    Private Shared ReadOnly None As Object = Nothing

    ''' <summary>
    ''' Runs Apply four times in a row on one page. The third run deliberately leaves the combo
    ''' empty, so this test depends on the order of the runs and on the value that the previous run
    ''' left in the registry.
    ''' </summary>
    <Fact>
    Public Sub ApplyOnTaskbarWritesTheIconSizeChosenAndTheNumbersTyped()
        ' No size chosen, as at start, keeps the size written before.
        Dim sizes = {"Small", "Medium", Nothing, "Large"}, written = {0, 1, 1, 2}
        For i = 0 To 3
            ' Copies the loop counter into a local declared inside the body. Each lambda then
            ' captures its own n, not the single loop variable that VB shares across iterations.
            Dim n = i
            Apply("sidecustomiza", "Taskbar", Sub()
                                                  App.taskbarIconSizeList.SelectedItem = sizes(n)
                                                  App.slide1.Value = 100 + n
                                                  App.val.Value = 400 + n
                                              End Sub)
            ' Indexed by i, not by sizes(i): written(2) holds the value from the previous run,
            ' because no size is chosen on that run.
            Check(written(i), CU, Advanced, "TaskbarSi")
            ' Each run adds i to the base, 100 + i and 400 + i, so a value left over from an
            ' earlier run cannot pass for this run's write.
            Check(100 + i, CU, Explorer & "\Taskband", "MinThumbSizePx")
            Check(400 + i, CU, Advanced, "ExtendedUIHoverTime")
        Next
    End Sub

    <Fact>
    Public Sub ApplyOnFileExplorerWritesEachKindOfTweak()
        ' Ticked first, then unticked. The second pass must undo what the first pass made: keys it
        ' created are deleted and values it wrote are reset or removed.
        For Each ticked In {True, False}
            Apply("sidecustomiza", "File Explorer", Sub()
                                                        App.ShowUserFolderInNavPane.Checked = ticked
                                                        App.RemoveDoubleBlueArrows.Checked = ticked
                                                        App.RemoveDuplicateDrive.Checked = ticked
                                                        App.ShowLibrariesBeforeThisPC.Checked = ticked
                                                        App.EnableAutoComplete.Checked = ticked
                                                        App.disableinfotipfor.Checked = ticked
                                                        ' The combo and the radio pairs have no tick. Each
                                                        ' pass picks a different option, so the two passes
                                                        ' expect different values (checks at 53 to 55).
                                                        App.ComboBox3.SelectedItem = If(ticked, "Before Labels", "After Labels")
                                                        If ticked Then App.QuickAccessFE.Checked = True Else App.DownloadsFE.Checked = True
                                                        If ticked Then App.DDmove.Checked = True Else App.DDcreateshort.Checked = True
                                                    End Sub)
            ' The checks follow the boxes in order, 37 to 45, one check for each box.
            Assert.Equal(ticked, Exists(CU, "Software\Classes\CLSID\{59031a47-3f72-44a7-89c5-5595fe6b30ee}"))
            ' The expected path is built from SystemDrive. Check reads without expanding
            ' environment names, so the value must be stored as this literal path.
            Check(If(ticked, Environment.GetEnvironmentVariable("SystemDrive") & "\ProgramData\empty.ico", Nothing), LM, Explorer & "\Shell Icons", "179")
            ' Inverted: this key exists only when the box is unticked, so ticking deletes it and
            ' unticking makes it again.
            Assert.Equal(Not ticked, Exists(LM, Explorer & "\Desktop\NameSpace\DelegateFolders\{F5FB2C77-0E2F-4A16-A381-3E560C68BC83}"))
            Check(If(ticked, 56, 84), CR, "CLSID\{031E4825-7B94-4dc3-B131-E946B44C8DD5}", "SortOrderIndex")
            Check(If(ticked, "yes", Nothing), CU, Explorer & "\AutoComplete", "AutoSuggest")
            Check(If(ticked, 0, 1), CU, Advanced, "ShowInfoTip")
            Check(If(ticked, 4, 0), CU, Explorer, "ShowDriveLettersFirst")
            Check(If(ticked, 2, 3), CU, Advanced, "LaunchTo")
            Check(If(ticked, 2, 4), CR, "AllFilesystemObjects", "DefaultDropEffect")
        Next
    End Sub

    <Fact>
    Public Sub ApplyOnUniversalUIWritesEachKindOfTweak()
        ' The checks at 72 to 78 follow the boxes at 63 to 70. Values marked None must be deleted
        ' on the unticked pass, not set to 0.
        For Each ticked In {True, False}
            Apply("sidecustomiza", "Universal UI", Sub()
                                                       App.DisableLoginScreenBlur.Checked = ticked
                                                       App.enableaccesstocamera.Checked = ticked
                                                       App.enableuserswitching.Checked = ticked
                                                       App.disabletoastnotify.Checked = ticked
                                                       App.enableslideshow.Checked = True
                                                       App.slideshowdura.Value = If(ticked, 30, 2)
                                                       App.enableslideshow.Checked = ticked
                                                       App.setNotifDisplay.Value = If(ticked, 30, 5)
                                                   End Sub)
            Check(If(ticked, 1, None), LM, "Software\Policies\Microsoft\Windows\System", "DisableAcrylicBackgroundOnLogon")
            Check(If(ticked, 1, 0), CU, "Software\Microsoft\Windows\CurrentVersion\Authentication\LogonUI\AccessPage\Camera", "CameraEnabled")
            Check(If(ticked, 1, 0), LM, "Software\Microsoft\Windows\CurrentVersion\Authentication\LogonUI\UserSwitch", "Enabled")
            Check(If(ticked, 0, 1), CU, "Software\Microsoft\Windows\CurrentVersion\PushNotifications", "ToastEnabled")
            Check(If(ticked, 1, None), CU, "Software\Microsoft\Windows\CurrentVersion\Lock Screen", "SlideshowEnabled")
            ' The box holds minutes and the registry holds milliseconds. Ticked: 30 × 60000 =
            ' 1800000. Unticked: 2 × 60000 = 120000.
            Check(If(ticked, 30, 2) * 60000, CU, "Software\Microsoft\Windows\CurrentVersion\Lock Screen", "SlideshowDuration")
            Check(If(ticked, 30, 5), CU, "Control Panel\Accessibility", "MessageDuration")
        Next
    End Sub

    <Fact>
    Public Sub ApplyOnWindows11WritesEachKindOfTweak()
        ' Mixes value writes, a default value, a Run entry that unticking restores, and a policy
        ' key that unticking deletes whole.
        For Each ticked In {True, False}
            Apply("sidecustomiza", "Windows 11", Sub()
                                                     App.RemoveWindowsSpotlightLearnMore.Checked = ticked
                                                     App.IncreaseJumpListItems.Checked = ticked
                                                     App.DisableTransparencyEffects.Checked = ticked
                                                     App.RestoreWindows10StyledCM.Checked = ticked
                                                     App.HideWinDefenderIcon.Checked = ticked
                                                     App.DisableInkWorkspace.Checked = ticked
                                                 End Sub)
            Check(If(ticked, 1, 0), CU, Explorer & "\HideDesktopIcons\NewStartPanel", "{2cc5ca98-6485-489a-920e-b3e88a6ccce3}")
            Check(If(ticked, 20, None), CU, Advanced, "JumpListItems_Maximum")
            Check(If(ticked, 0, 1), CU, "Software\Microsoft\Windows\CurrentVersion\Themes\Personalize", "EnableTransparency")
            ' The value name "" is the key's default value. Ticking writes an empty string to it.
            ' Unticking leaves the value, or its key, absent.
            Check(If(ticked, "", Nothing), CU, "Software\Classes\CLSID\{86ca1aa0-34aa-4e8b-a509-50c905bae2a2}\InprocServer32", "")
            ' Inverted: ticking deletes the Run entry and unticking writes it back, with %windir%
            ' kept unexpanded because Check reads without expansion.
            Check(If(ticked, Nothing, "%windir%\system32\SecurityHealthSystray.exe"), LM, "Software\Microsoft\Windows\CurrentVersion\Run", "SecurityHealth")
            ' Only after unticking does the entry exist. Its kind must be ExpandString, which the
            ' string comparison in Check cannot tell apart from a plain string.
            If Not ticked Then Assert.Equal(RegistryValueKind.ExpandString, LM.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run").GetValueKind("SecurityHealth"))
            Check(If(ticked, 0, None), LM, "Software\Policies\Microsoft\WindowsInkWorkspace", "AllowWindowsInkWorkspace")
            Assert.Equal(ticked, Exists(LM, "Software\Policies\Microsoft\WindowsInkWorkspace"))
        Next
    End Sub

    <Fact>
    Public Sub ApplyOnThisPCAddsTheTickedFoldersAndRemovesTheOthers()
        ' Ends in a backslash so that each GUID below can be appended directly.
        Dim folders = "Software\Microsoft\Windows\CurrentVersion\Explorer\MyComputer\NameSpace\"
        For Each ticked In {True, False}
            Apply("sidecustomiza", "This PC", Sub()
                                                  App.ObjectsThisPC.Checked = ticked
                                                  App.desktopthispc.Checked = ticked
                                              End Sub)
            ' Each box adds its folder key when ticked and deletes it when unticked. Both keys
            ' therefore exist only on the ticked pass.
            Assert.Equal(ticked, Exists(LM, folders & "{0DB7E03F-FC29-4DC6-9020-FF41B59E513A}"))
            Assert.Equal(ticked, Exists(LM, folders & "{B4BFCC3A-DB2C-424C-B029-7FE99A87C641}"))
        Next
    End Sub

    ''' <summary>The page "Other" is dispatched by its name, OtherCustomizationTweaks.</summary>
    <Fact>
    Public Sub ApplyOnOtherWritesEachKindOfTweak()
        ' The checks at 128 to 134 follow the boxes at 122 to 126. The last box writes two values
        ' (133 and 134).
        For Each ticked In {True, False}
            Apply("sidecustomiza", "Other", Sub()
                                                App.IncreaseSystemRestorePointsFrequency.Checked = ticked
                                                App.EnableAutomaticRegistryBackups.Checked = ticked
                                                App.HideProtectedOSFiles.Checked = ticked
                                                App.ShowDriveLetters.Checked = ticked
                                                App.ShowEncryptedOrCompressedNTFSFilesInColor.Checked = ticked
                                            End Sub)
            Check(If(ticked, 0, 1440), LM, "Software\Microsoft\Windows NT\CurrentVersion\SystemRestore", "SystemRestorePointCreationFrequency")
            Check(If(ticked, 1, 0), LM, "System\CurrentControlSet\Control\Session Manager\Configuration Manager", "EnablePeriodicBackup")
            Check(If(ticked, 2, 1), CU, Advanced, "Hidden")
            Check(If(ticked, 0, 1), CU, Advanced, "ShowSuperHidden")
            ' The File Explorer test writes this same value with 4 or 0. Each test checks straight
            ' after its own apply, so the two tests do not interfere.
            Check(If(ticked, 1, 2), CU, Explorer, "ShowDriveLettersFirst")
            Check(If(ticked, 1, 0), CU, Advanced, "ShowEncryptCompressedColor")
            Check(If(ticked, 1, 0), CU, Advanced, "ShowCompColor")
        Next
    End Sub

    <Fact>
    Public Sub ApplyOnUserAccountsWritesEachKindOfTweak()
        For Each ticked In {True, False}
            ' The checks at 150 to 156 follow the settings at 142 to 148. The boxes at 144 and 145
            ' are inverted, writing 0 when ticked.
            Apply("sideuser", "User Accounts", Sub()
                                                   App.ComboBox1.SelectedIndex = If(ticked, 0, 1)
                                                   App.CheckBox1.Checked = ticked
                                                   App.CheckBox4.Checked = ticked
                                                   App.disableupdatinggroup.Checked = ticked
                                                   App.enabledetectionof.Checked = ticked
                                                   App.TextBox1.Text = If(ticked, "Notice", "")
                                                   App.RichTextBox1.Text = If(ticked, "Read this first.", "")
                                               End Sub)
            Check(If(ticked, 1, 0), LM, "System\CurrentControlSet\Control\CrashControl", "AutoReboot")
            Check(If(ticked, 1, 0), LM, Policies, "DisplayLastLogonInfo")
            Check(If(ticked, 0, 1), LM, Policies, "shutdownwithoutlogon")
            Check(If(ticked, 0, 1), LM, Policies, "SynchronousUserGroupPolicy")
            Check(If(ticked, 1, None), LM, Policies, "EnableInstallerDetection")
            Check(If(ticked, "Notice", ""), LM, Policies, "legalnoticecaption")
            Check(If(ticked, "Read this first.", ""), LM, Policies, "legalnoticetext")
        Next
    End Sub

    ''' <summary>Beside the DWORD of SmartScreen: the text typed, yes/no strings, values deleted when unticked.</summary>
    <Fact>
    Public Sub ApplyOnInternetExplorerWritesTextsStringsAndDeletes()
        For Each ticked In {True, False}
            ' Empty link: per the doc comment of Apply, this page has no sidebar link.
            Apply("", "Internet Explorer", Sub()
                                               App.homepage.Text = If(ticked, "https://example.org/", "about:blank")
                                               App.speedupie.Checked = ticked
                                               App.usecleartype.Checked = ticked
                                               App.enablemenubar.Checked = ticked
                                               App.clearcacheon.Checked = ticked
                                           End Sub)
            Check(If(ticked, "https://example.org/", "about:blank"), CU, "Software\Microsoft\Internet Explorer\Main", "Start Page")
            ' Written as 10 when ticked and deleted when unticked.
            Check(If(ticked, 10, None), CU, "Software\Microsoft\Windows\CurrentVersion\Internet Settings", "MaxConnectionsPer1_0Server")
            ' A string value: unticking stores "no" rather than deleting it.
            Check(If(ticked, "yes", "no"), CU, "Software\Microsoft\Internet Explorer\Main", "UseClearType")
            Check(If(ticked, 1, None), CU, "Software\Policies\Microsoft\Internet Explorer\Main", "AlwaysShowMenus")
            ' Inverted: ticking writes 0 and unticking writes 1.
            Check(If(ticked, 0, 1), CU, "Software\Microsoft\Windows\CurrentVersion\Internet Settings\Cache", "Persistent")
        Next
    End Sub

    ''' <summary>The one Edge value written into a key Edge made (opened, not created).</summary>
    <Fact>
    Public Sub ApplyOnMicrosoftEdgeWritesIntoEdgesOwnMainKey()
        For Each ticked In {True, False}
            ' The page has a single box here, so the setup is one statement.
            Apply("sideie", "Microsoft Edge", Sub() App.DoYouWantToCloseAllTabs.Checked = ticked)
            Check(If(ticked, 1, 0), CU, "Software\Classes\Local Settings\Software\Microsoft\Windows\CurrentVersion\AppContainer\Storage\microsoft.microsoftedge_8wekyb3d8bbwe\MicrosoftEdge\Main", "AskToCloseAllTabs")
        Next
    End Sub

    ''' <summary>Beside the app entries: the desktop's view mode and icon size.</summary>
    <Fact>
    Public Sub ApplyOnUniversalAppsWritesTheDesktopViewAndIconSize()
        For Each ticked In {True, False}
            Apply("sideunnamed", "Universal Apps", Sub()
                                                       App.convertintoTiles.Checked = ticked
                                                       App.currenticonsize.Value = If(ticked, 96, 32)
                                                   End Sub)
            ' The tiles box writes the view mode, 2 when ticked and 3 when unticked. The icon size
            ' is written on both passes from the number box.
            Check(If(ticked, 2, 3), CU, "Software\Microsoft\Windows\Shell\Bags\1\Desktop", "LogicalViewMode")
            Check(If(ticked, 96, 32), CU, "Software\Microsoft\Windows\Shell\Bags\1\Desktop", "IconSize")
        Next
    End Sub

    ''' <summary>
    ''' Unticked first, so the ticked apply starts with no menu entries: the Settings and Windows
    ''' Defender submenus, the entries in their lists and the Defender menu's position are all
    ''' written by one apply.
    ''' </summary>
    <Fact>
    Public Sub ApplyOnDesktopContextMenu2BuildsAndRemovesItsMenus()
        Dim shell = "DesktopBackground\Shell\"
        ' False first, so the second pass starts with no Settings or Defender entries.
        For Each ticked In {False, True}
            Apply("sideunnamed", "Desktop Context Menu 2", Sub()
                                                               For Each box In {App.SSystem, App.SDevices, App.SNetworkInternet, App.SPersonalization, App.SAccounts, App.STimeLang, App.SEaseOfAccess, App.SPrivacy, App.SUpdateSecurity, App.SPhone, App.SGaming, App.SSearch, App.SApps, App.wdopen, App.wdsettings, App.wdupdate, App.wdquickscan, App.wdfullscan}
                                                                   ' Only four boxes are ticked, and only on the ticked
                                                                   ' pass. SSystem and SPhone make the 01System and
                                                                   ' 10Phone entries (220, 221). wdopen and wdfullscan
                                                                   ' give "WD-Open;WD-FullScan" (223), in box order and
                                                                   ' joined with ";".
                                                                   box.Checked = ticked AndAlso {App.SSystem, App.SPhone, App.wdopen, App.wdfullscan}.Contains(box)
                                                               Next
                                                               App.cbdefender.SelectedItem = "Top"
                                                               App.addopencommand.Checked = ticked
                                                               App.addcopyto.Checked = ticked
                                                               App.addtakeownership.Checked = ticked
                                                           End Sub)
            Check(If(ticked, "Settings", Nothing), CR, shell & "UWTSettings", "MUIVerb")
            Check(If(ticked, "explorer ms-settings:display", Nothing), CR, shell & "UWTSettings\Shell\01System\Command", "")
            Check(If(ticked, "explorer ms-settings:mobile-devices", Nothing), CR, shell & "UWTSettings\Shell\10Phone\Command", "")
            ' The whole Settings submenu key must be gone once no Settings box is ticked.
            Assert.Equal(ticked, Exists(CR, shell & "UWTSettings"))
            Check(If(ticked, "WD-Open;WD-FullScan", Nothing), CR, shell & "WindowsDefender", "SubCommands")
            Check(If(ticked, "Top", Nothing), CR, shell & "WindowsDefender", "Position")
            ' Checked only when ticked. The command is stored under the machine-wide command
            ' store, not under the classes root.
            If ticked Then Check("""C:\Program Files\Windows Defender\MSASCui.exe"" -FullScan", LM, Explorer & "\CommandStore\Shell\WD-FullScan\command", "")
            Check(If(ticked, Nothing, ""), CR, "Directory\Shell\cmd", "Extended")
            Check(If(ticked, Nothing, ""), CR, "Drive\Shell\cmd", "Extended")
            Check(If(ticked, "{C2FBB630-2971-11D1-A18C-00C04FD75D13}", Nothing), CR, "AllFileSystemObjects\shellex\ContextMenuHandlers\CopyToFolder", "")
            ' The doubled quotes are VB escapes. The stored command holds single quotes around %1,
            ' which stays unexpanded.
            Check(If(ticked, "cmd.exe /c takeown /f ""%1"" && icacls ""%1"" /grant administrators:F", Nothing), CR, "*\Shell\RunAs\command", "IsolatedCommand")
        Next
    End Sub

    ''' <summary>The boxes that hide a handler or an entry (the New menu and 3D entries aside).</summary>
    <Fact>
    Public Sub ApplyOnOtherContextMenusHidesTheTickedEntries()
        Dim scan = "CLSID\{09A47860-11B0-4DA5-AFA5-26D86198A780}"
        For Each ticked In {True, False}
            Apply("sideunnamed", "Other Context Menus", Sub()
                                                            App.ShareOCM.Checked = ticked
                                                            App.CastToDevice.Checked = ticked
                                                            App.IncludeInLibrary.Checked = ticked
                                                            App.ScanWithWindowsDef.Checked = ticked
                                                        End Sub)
            Check(If(ticked, "", Nothing), CU, "Software\Microsoft\Windows\CurrentVersion\Shell Extensions\Blocked", "{e2bf9676-5f8f-435c-97eb-11607a5bedf7}")
            Check(If(ticked, "", Nothing), LM, "Software\Microsoft\Windows\CurrentVersion\Shell Extensions\Blocked", "{7AD84985-87B4-4a16-BE58-8B72A5B390F7}")
            ' Inverted: ticking deletes the handler's default value and unticking writes it back.
            Check(If(ticked, Nothing, "{3dad6c5d-2167-4cae-9914-f99e41c12cfa}"), CR, "Folder\ShellEx\ContextMenuHandlers\Library Location", "")
            Assert.Equal(Not ticked, Exists(CR, scan))
            Check(If(ticked, Nothing, "C:\Program Files\Windows Defender\shellext.dll"), CR, scan & "\InprocServer32", "")
            Check(If(ticked, Nothing, "Apartment"), CR, scan & "\InprocServer32", "ThreadingModel")
            Check(If(ticked, Nothing, "4.0.0106.0"), CR, scan & "\Version", "")
        Next
    End Sub

    ''' <summary>
    ''' The box on the Additional page makes Apply on any page end Explorer and start it again,
    ''' in that order; the start is not waited for.
    ''' </summary>
    <Fact>
    Public Sub ApplyRestartsExplorerWhenRestartAfterIsTicked()
        ' The box is set on the Additional page in one Ui call, and Apply then runs on the Taskbar
        ' page. The box's state must carry across pages.
        For Each ticked In {True, False}
            Ui(Sub()
                   ClickLink(App.sideadditional)
                   App.TabControl1.SelectedTab = App.Additional
                   App.RestartExpAfter.Checked = ticked
               End Sub)
            ' Two commands in this order, kill and then start. When unticked, the empty array
            ' asserts that nothing was started.
            Dim expected = If(ticked, {"cmd.exe /c taskkill /f /im explorer.exe", "cmd.exe /c start explorer.exe"}, New String() {})
            ' The count given is expected.Length, 2 or 0. Apply takes Nothing as setUp because it
            ' calls setUp with ?.Invoke.
            Assert.Equal(expected, StartedDuring(expected.Length, Sub() Apply("sidecustomiza", "Taskbar", Nothing)))
        Next
    End Sub

    ''' <summary>
    ''' Each number box paired with a slider, typed into as a user does, then Apply clicked (which
    ''' takes the focus from the box): the slider shows the number and Apply writes it.
    ''' </summary>
    <Fact>
    Public Sub ANumberTypedIntoABoxMovesItsSliderAndApplyWritesIt()
        ' Both delay boxes on the Edge page write into this key.
        Const Edge = "Software\Classes\Local Settings\Software\Microsoft\Windows\CurrentVersion\AppContainer\Storage\microsoft.microsoftedge_8wekyb3d8bbwe\MicrosoftEdge\TabbedBrowsing"
        ' Fields of each tuple: link, caption, number box, slider, number typed, hive, path, value
        ' name, expected stored value. CObj keeps the expected value boxed as its stored type,
        ' Integer for DWORDs and String for text, because Check compares boxed values with Equals.
        Dim boxes = {
            ("sidecustomiza", "Taskbar", App.slide1, App.minthumbnail, 321, CU, Explorer & "\Taskband", "MinThumbSizePx", CObj(321)),
            ("sidecustomiza", "Taskbar", App.slide11, App.maxthumbnail, 432, CU, Explorer & "\Taskband", "MaxThumbSizePx", CObj(432)),
            ("sidecustomiza", "Taskbar", App.slide2, App.topmargin, 21, CU, Explorer & "\Taskband", "TopMarginPx", CObj(21)),
            ("sidecustomiza", "Taskbar", App.slide3, App.bottommargin, 32, CU, Explorer & "\Taskband", "BottomMarginPx", CObj(32)),
            ("sidecustomiza", "Taskbar", App.slide4, App.leftmargin, 43, CU, Explorer & "\Taskband", "LeftMarginPx", CObj(43)),
            ("sidecustomiza", "Taskbar", App.slide5, App.rightmargin, 54, CU, Explorer & "\Taskband", "RightMarginPx", CObj(54)),
            ("sidecustomiza", "Taskbar", App.val, App.delaytime, 765, CU, Advanced, "ExtendedUIHoverTime", CObj(765)),
            ("sideperformance", "Performance Tweaks", App.first, App.firstbar, 9000, CU, "Control Panel\Desktop", "WaitToKillAppTimeout", CObj("9000")),
            ("sideperformance", "Performance Tweaks", App.second, App.secondbar, 8000, CU, "Control Panel\Desktop", "HungAppTimeout", CObj("8000")),
            ("sideperformance", "Performance Tweaks", App.third, App.thirdbar, 7000, LM, "SYSTEM\CurrentControlSet\Control", "WaitToKillServiceTimeout", CObj("7000")),
            ("sidecustomiza", "Universal UI", App.setNotifDisplay, App.notificationsdisplay, 42, CU, "Control Panel\Accessibility", "MessageDuration", CObj(42)),
            ("sideunnamed", "Universal Apps", App.currenticonsize, App.iconsize, 96, CU, "Software\Microsoft\Windows\Shell\Bags\1\Desktop", "IconSize", CObj(96)),
            ("sideadditional", "Additional", App.TextScrollWidth, App.scrollbarwidth, 255, CU, "Control Panel\Desktop\WindowMetrics", "ScrollWidth", CObj("-255")),
            ("sideie", "Microsoft Edge", App.TextShowDelay, App.TabPreShowDelay, 1234, CU, Edge, "TabPeekShowDelay", CObj(1234)),
            ("sideie", "Microsoft Edge", App.TextHideDelay, App.TabPreHideDelay, 2345, CU, Edge, "TabPeekHideDelay", CObj(2345))}
        For Each b In boxes
            Ui(Sub()
                   ShowPage(b.Item1, b.Item2)
                   ' The number is typed as text, as a user would, not assigned to Value.
                   TypeInto(b.Item3, CStr(b.Item5))
                   ' Moves the focus to Apply before the click, as a click would, taking it away
                   ' from the number box.
                   App.Button1.Focus()
                   App.Button1.PerformClick()
                   ' Asserted inside the same Ui call, right after the click: the slider must
                   ' already show the typed number.
                   Assert.Equal(b.Item5, b.Item4.Value)
               End Sub)
            ' Read after the Ui call returns. The typed number must have reached the registry
            ' through Apply, not only the slider.
            Check(b.Item9, b.Item6, b.Item7, b.Item8)
        Next
    End Sub

    ''' <summary>Taskbar's "恢复默认设置" puts the thumbnail, margin and delay defaults in the boxes and the sliders.</summary>
    <Fact>
    Public Sub TaskbarDefaultsGoIntoTheBoxesAndTheSliders()
        Dim boxes = {App.slide1, App.slide11, App.slide2, App.slide3, App.slide4, App.slide5, App.val}
        Ui(Sub()
               ShowPage("sidecustomiza", "Taskbar")
               For Each box In boxes
                   ' Typing 7 everywhere makes each default differ from what is in the box. A
                   ' button that did nothing would fail.
                   TypeInto(box, "7")
               Next
               App.Button2.Focus()
               App.Button2.PerformClick()
           End Sub)
        Assert.Equal({200D, 200, 16, 16, 16, 16, 400}, Ui(Function() boxes.Select(Function(box) box.Value).ToArray()))
        Assert.Equal({200, 200, 16, 16, 16, 16, 400}, Ui(Function() {App.minthumbnail, App.maxthumbnail, App.topmargin, App.bottommargin, App.leftmargin, App.rightmargin, App.delaytime}.Select(Function(bar) bar.Value).ToArray()))
    End Sub

    ''' <summary>Shows the page with this caption by its sidebar link (IE has none: AddTab), sets it, applies.</summary>
    Private Shared Sub Apply(link As String, caption As String, setUp As Action)
        ' Shows the page, sets it and clicks Apply in a single Ui call, so the checks that follow
        ' see the registry after Apply.
        Ui(Sub()
               ShowPage(link, caption)
               setUp?.Invoke()
               ' Button1 is the Apply button. Other tests use it directly for the same click.
               App.Button1.PerformClick()
           End Sub)
    End Sub

    ''' <summary>Asserts that the stored value equals expected (Nothing: the value or its key is absent).</summary>
    Private Shared Sub Check(expected As Object, hive As RegistryKey, path As String, name As String)
        ' Opens the key read-only. A missing key gives Nothing, and key? then makes actual Nothing
        ' too.
        Using key = hive.OpenSubKey(path)
            ' DoNotExpandEnvironmentNames returns ExpandString values as stored, so %windir% stays
            ' literal for the comparison.
            Dim actual = key?.GetValue(name, Nothing, RegistryValueOptions.DoNotExpandEnvironmentNames)
            ' Object.Equals: two Nothings are equal and boxed Integers compare by value, but an
            ' Integer never equals a String. For example, "9000" stored as a DWORD would fail.
            Assert.True(Equals(expected, actual), $"{hive.Name}\{path} [{name}]: expected {If(expected, "(none)")}, found {If(actual, "(none)")}")
        End Using
    End Sub

    Private Shared Function Exists(hive As RegistryKey, path As String) As Boolean
        ' True only if the key opens. The key is disposed at once, and its values are not read.
        Using key = hive.OpenSubKey(path)
            Return key IsNot Nothing
        End Using
    End Function
End Class
