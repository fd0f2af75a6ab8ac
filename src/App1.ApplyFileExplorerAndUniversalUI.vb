' Writes the state of the form's File Explorer and Universal UI controls into the Windows
' registry, and for one option also renames a system app folder on disk. Each routine walks its
' controls in a fixed order. For each control it sets a value, or resets or removes it, so calling
' a routine again reapplies whatever the controls currently show. Both routines run under On Error
' Resume Next, so a missing key, a denied write or any other failure skips only that statement and
' the others continue. Writes under LocalMachine generally need the process to run elevated;
' without that they are silently left unchanged.
Imports System.Drawing.Drawing2D
Imports System.Dynamic
Imports System.Security.Permissions
Imports System.Drawing.Text
Imports System.Security.Cryptography
Imports System.IO.Compression
Partial Public Class App1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies every File Explorer option in one pass without reading anything back, so afterwards
    ''' the registry mirrors the controls. The exception is an option group with no checked member,
    ''' whose value is left as it was.
    ''' </summary>
    Sub TabFileExplorer()
        ' Any exception jumps to the next statement, including the NullReferenceException raised
        ' when a chained OpenSubKey finds no key. One failed option therefore never stops the
        ' rest, and no error is reported.
        On Error Resume Next
        If ShowUserFolderInNavPane.Checked Then
            ' CreateSubKey opens the key and creates it if needed, so the value can be set even on
            ' a first run. Unchecking removes the whole key rather than writing 0.
            Locations.HKCUCLSID.CreateSubKey("{59031a47-3f72-44a7-89c5-5595fe6b30ee}").SetValue("System.IsPinnedToNameSpaceTree", 1)
        Else
            ' The False argument makes the deletion a no-op when the key is already absent, so
            ' unchecking twice is harmless.
            Locations.HKCUCLSID.DeleteSubKeyTree("{59031a47-3f72-44a7-89c5-5595fe6b30ee}", False)
        End If
        If RemoveDoubleBlueArrows.Checked Then
            ' The icon path is built by plain concatenation, so systemdrive must end with a
            ' backslash: with "C:\" the value becomes C:\ProgramData\empty.ico. The icon file
            ' itself is not created here.
            Locations.Explorer.CreateSubKey("Shell Icons").SetValue("179", systemdrive + "ProgramData\empty.ico")
        Else
            ' Removes only value 179, leaving the Shell Icons key and any other icon entries in
            ' place.
            Locations.Explorer.CreateSubKey("Shell Icons").DeleteValue("179", False)
        End If
        If ShowOneDriveInNavPane.Checked Then
            ' Unlike the user-folder option above, this keeps the key and toggles the value
            ' between 1 and 0.
            Locations.CLSID.CreateSubKey("{018D5C66-4533-4307-9B53-224DE2ED1FE6}").SetValue("System.IsPinnedToNameSpaceTree", 1)
        Else
            Locations.CLSID.CreateSubKey("{018D5C66-4533-4307-9B53-224DE2ED1FE6}").SetValue("System.IsPinnedToNameSpaceTree", 0)
        End If
        If ShowLibrariesBeforeThisPC.Checked Then
            ' SortOrderIndex gets 56 when checked and 84 otherwise. The resulting position depends
            ' on the indices of other navigation entries, which this code does not touch.
            Locations.CLSID.CreateSubKey("{031E4825-7B94-4dc3-B131-E946B44C8DD5}").SetValue("SortOrderIndex", 56)
        Else
            Locations.CLSID.CreateSubKey("{031E4825-7B94-4dc3-B131-E946B44C8DD5}").SetValue("SortOrderIndex", 84)
        End If
        If RemoveDuplicateDrive.Checked Then
            ' Deleting removes the key with its subtree. The else branch recreates it empty, with
            ' no values.
            Locations.DuplicateDrive.DeleteSubKeyTree("{F5FB2C77-0E2F-4A16-A381-3E560C68BC83}", False)
        Else
            Locations.DuplicateDrive.CreateSubKey("{F5FB2C77-0E2F-4A16-A381-3E560C68BC83}")
        End If
        ' The three start-location options are tested in priority order. If several are checked
        ' the first wins, and if none is checked LaunchTo is left unchanged.
        If ThisPCFE.Checked Then
            Locations.HKCUExpAdv.SetValue("LaunchTo", 1)
        Else
            If QuickAccessFE.Checked Then
                Locations.HKCUExpAdv.SetValue("LaunchTo", 2)
            Else
                If DownloadsFE.Checked Then
                    Locations.HKCUExpAdv.SetValue("LaunchTo", 3)
                End If
            End If
        End If
        ' The drag-and-drop default uses the same priority chain: DDdef, DDcopy, DDmove and
        ' DDcreateshort write 0, 1, 2 and 4, and with none checked nothing is written. If
        ' AllFilesystemObjects does not exist, OpenSubKey returns Nothing and the resulting error
        ' is swallowed.
        If DDdef.Checked Then
            My.Computer.Registry.ClassesRoot.OpenSubKey("AllFilesystemObjects", True).SetValue("DefaultDropEffect",
                                                                                       0)
        Else
            If DDcopy.Checked Then
                My.Computer.Registry.ClassesRoot.OpenSubKey("AllFilesystemObjects", True).SetValue("DefaultDropEffect",
                                                                                           1)
            Else

                If DDmove.Checked Then
                    My.Computer.Registry.ClassesRoot.OpenSubKey("AllFilesystemObjects", True).SetValue("DefaultDropEffect",
                                                                                               2)
                Else

                    If DDcreateshort.Checked Then
                        My.Computer.Registry.ClassesRoot.OpenSubKey("AllFilesystemObjects", True).SetValue("DefaultDropEffect",
                                                                                                   4)

                    End If

                End If

            End If
        End If
        ' The Explorer key must already exist because it is opened, while OperationStatusManager
        ' beneath it is created on demand. VB is case-insensitive, so setvalue is the ordinary
        ' SetValue call.
        If CheckByDefaultDoForAllCurrent.Checked Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("OperationStatusManager").setvalue("ConfirmationCheckBoxDoForAll", 1)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("OperationStatusManager").DeleteValue("ConfirmationCheckBoxDoForAll", False)
        End If
        ' Start_TrackDocs is inverted relative to the checkbox: checked writes 0, unchecked writes
        ' 1.
        If DisableTaskbarAndStartJumplists.Checked Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", True).SetValue("Start_TrackDocs", 0)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", True).SetValue("Start_TrackDocs", 1)
        End If
        If EnableAutoComplete.Checked Then
            ' Both AutoComplete values are written as the string "yes" and are set or deleted
            ' together. One pass therefore never leaves them in different states.
            My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("AutoComplete").SetValue("AutoSuggest", "yes")
            My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("AutoComplete").SetValue("Append Completion", "yes")
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("AutoComplete").DeleteValue("AutoSuggest", False)
            My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("AutoComplete").DeleteValue("Append Completion", False)
        End If
        If enableautocolorization.Checked Then
            ' Control Panel and then Desktop are opened writable in two steps. If either is
            ' missing, the chain yields Nothing and this write is skipped.
            My.Computer.Registry.CurrentUser.OpenSubKey("Control Panel", True).OpenSubKey("Desktop", True).SetValue("AutoColorization", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Control Panel", True).OpenSubKey("Desktop", True).SetValue("AutoColorization", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If
        If showwindowsversion.Checked Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Control Panel", True).OpenSubKey("Desktop", True).SetValue("PaintDesktopVersion", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Control Panel", True).OpenSubKey("Desktop", True).SetValue("PaintDesktopVersion", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If

        ' The combo box text is compared with exact literals, so any other text, including blank
        ' or typed text, leaves ShowDriveLettersFirst unchanged. "After Labels" writes 0, "Before
        ' Labels" writes 4, and the third literal writes 2.
        If ComboBox3.Text = "After Labels" Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).OpenSubKey("Explorer", True).SetValue("ShowDriveLettersFirst", 0, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            If ComboBox3.Text = "Before Labels" Then
                My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).OpenSubKey("Explorer", True).SetValue("ShowDriveLettersFirst", 4, Microsoft.Win32.RegistryValueKind.DWord)
            Else
                If ComboBox3.Text = "不显示" Then
                    My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).OpenSubKey("Explorer", True).SetValue("ShowDriveLettersFirst", 2, Microsoft.Win32.RegistryValueKind.DWord)
                End If
            End If
        End If
        ' Every link in this OpenSubKey chain is opened writable. A missing level anywhere stops
        ' only this option.
        If disableaeropeek.Checked Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).OpenSubKey("Explorer", True).OpenSubKey("Advanced", True).SetValue("DisablePreviewDesktop", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).OpenSubKey("Explorer", True).OpenSubKey("Advanced", True).SetValue("DisablePreviewDesktop", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If
        If dontshowlowdisk.Checked Then
            ' Policies\Explorer is opened, not created, so on a profile without that key the
            ' option has no effect in either state.
            My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).OpenSubKey("Policies", True).OpenSubKey("Explorer", True).SetValue("NoLowDiskSpaceChecks", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).OpenSubKey("Policies", True).OpenSubKey("Explorer", True).SetValue("NoLowDiskSpaceChecks", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If
        ' This is inverted like Start_TrackDocs: checking the box writes ShowInfoTip 0.
        If disableinfotipfor.Checked Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).OpenSubKey("Explorer", True).OpenSubKey("Advanced", True).SetValue("ShowInfoTip", 0, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).OpenSubKey("Explorer", True).OpenSubKey("Advanced", True).SetValue("ShowInfoTip", 1, Microsoft.Win32.RegistryValueKind.DWord)
        End If
        If disableaerosnap.Checked Then
            ' RegistryValueKind.String stores the integer as its text, "0" or "1", not as a DWORD.
            My.Computer.Registry.CurrentUser.OpenSubKey("Control Panel\Desktop", True).SetValue("WindowArrangementActive", 0, Microsoft.Win32.RegistryValueKind.String)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Control Panel\Desktop", True).SetValue("WindowArrangementActive", 1, Microsoft.Win32.RegistryValueKind.String)
        End If
        If launchfoldersina.Checked Then
            ' Checked writes 1. Unchecked deletes the value instead of writing 0, and absence of
            ' the value is not an error.
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", True).SetValue("SeparateProcess", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", True).DeleteValue("SeparateProcess", False)
        End If
        If lastactivewindow.Checked Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", True).SetValue("LastActiveClick", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", True).DeleteValue("LastActiveClick", False)
        End If
        If disableaeroshake.Checked Then
            ' The per-user policy key is opened, not created; if it is absent, the write in either
            ' branch fails and is skipped.
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Windows\Explorer", True).SetValue("NoWindowMinimizingShortcuts", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Windows\Explorer", True).DeleteValue("NoWindowMinimizingShortcuts", False)
        End If
        If showstatusbar.Checked Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", True).SetValue("ShowStatusBar", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", True).SetValue("ShowStatusBar", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If
        If delpagefile.Checked Then
            ' This is a LocalMachine write. Without elevation, opening the key for writing throws
            ' and the option is silently skipped.
            My.Computer.Registry.LocalMachine.OpenSubKey("SYSTEM", True).OpenSubKey("CurrentControlSet", True).OpenSubKey("Control", True).OpenSubKey("Session Manager", True).OpenSubKey("Memory Management", True).SetValue("ClearPageFileAtShutdown", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("SYSTEM", True).OpenSubKey("CurrentControlSet", True).OpenSubKey("Control", True).OpenSubKey("Session Manager", True).OpenSubKey("Memory Management", True).DeleteValue("ClearPageFileAtShutdown", False)
        End If
        If enablecheckbox.Checked Then
            ' Here Advanced is reached through CreateSubKey, so it is created if missing. The
            ' other Advanced writes in this method use OpenSubKey instead.
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("Advanced").SetValue("AutoCheckSelect", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("Advanced").SetValue("AutoCheckSelect", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If
        If restorelastopened.Checked Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("Advanced").SetValue("PersistBrowsers", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            ' Unchecked deletes PersistBrowsers rather than writing 0.
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("Advanced").DeleteValue("PersistBrowsers", False)
        End If
        If hidepreviewpane.Checked Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True).SetValue("NoPreviewPane", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True).SetValue("NoPreviewPane", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If
    End Sub

    ''' <summary>
    ''' Applies the Universal UI options for lock screen, sign-in, notifications and Start. Two
    ''' numeric controls are written on every call regardless of any checkbox, and one option also
    ''' renames a folder on disk.
    ''' </summary>
    Sub TabUniversalUI()
        ' As in TabFileExplorer, each failing statement is skipped. This matters most for the many
        ' LocalMachine writes here, which fail without elevation.
        On Error Resume Next
        If DisableLoginScreenBlur.Checked Then
            ' Locations.System is used directly as a writable key. Unchecking deletes the value
            ' and ignores its absence.
            Locations.System.SetValue("DisableAcrylicBackgroundOnLogon", 1)
        Else
            Locations.System.DeleteValue("DisableAcrylicBackgroundOnLogon", False)
        End If
        If DisableLiveTiles.Checked Then
            ' Only the PushNotifications subkey is created; the parent policy key must already
            ' exist or nothing is written.
            My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE\Policies\Microsoft\Windows\CurrentVersion", True).CreateSubKey("PushNotifications").SetValue("NoTileApplicationNotification", 1)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE\Policies\Microsoft\Windows\CurrentVersion", True).CreateSubKey("PushNotifications").DeleteValue("NoTileApplicationNotification", False)
        End If
        If enableaccesstocamera.Checked Then
            ' AccessPage and Camera are both created on demand beneath the LogonUI key, which must
            ' already exist.
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Authentication\LogonUI", True).CreateSubKey("AccessPage").CreateSubKey("Camera").SetValue("CameraEnabled", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Authentication\LogonUI", True).CreateSubKey("AccessPage").CreateSubKey("Camera").SetValue("CameraEnabled", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If
        If disablechanginglockscreenim.Checked Then
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Policies\Microsoft\Windows", True).CreateSubKey("Personalization").SetValue("NoChangingLockScreen", 1)
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Policies\Microsoft\Windows", True).CreateSubKey("Personalization").DeleteValue("NoChangingLockScreen", False)
        End If
        On Error Resume Next
        If disablelockscr.Checked Then
            ' The policy value and the folder rename are applied independently. If the registry
            ' write fails the rename is still attempted, and the reverse also holds.
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE", True).OpenSubKey("Policies", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).CreateSubKey("Personalization").SetValue("NoLockScreen", 1, Microsoft.Win32.RegistryValueKind.DWord)
            ' RenameDirectory takes a full source path but only a new name, so the folder stays in
            ' SystemApps and gains the _OLD suffix. The path is fixed to drive C:. If the folder
            ' is already renamed or in use, the error is skipped.
            My.Computer.FileSystem.RenameDirectory("C:\Windows\SystemApps\Microsoft.LockApp_cw5n1h2txyewy", "Microsoft.LockApp_cw5n1h2txyewy_OLD")
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE", True).OpenSubKey("Policies", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).CreateSubKey("Personalization").DeleteValue("NoLockScreen", False)
            ' This runs on every apply while the box is unchecked. When no _OLD folder exists the
            ' rename throws and is ignored, so repeated applies change nothing.
            My.Computer.FileSystem.RenameDirectory("C:\Windows\SystemApps\Microsoft.LockApp_cw5n1h2txyewy_OLD", "Microsoft.LockApp_cw5n1h2txyewy")
        End If
        If enablefirstsignin.Checked Then
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).OpenSubKey("Policies", True).OpenSubKey("System", True).SetValue("EnableFirstLogonAnimation", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).OpenSubKey("Policies", True).OpenSubKey("System", True).SetValue("EnableFirstLogonAnimation", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If
        ' This is written unconditionally: the control value is multiplied by 60000, so 30 gives
        ' 1,800,000. The product must fit a 32-bit DWORD, so values above 35,791 fail conversion
        ' and the write is skipped.
        My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).CreateSubKey("Lock Screen").SetValue("SlideshowDuration", slideshowdura.Value * 60000, Microsoft.Win32.RegistryValueKind.DWord)
        ' Lock Screen is created if missing, so the slideshow values can be written on a fresh
        ' profile as long as the keys above it exist.
        If usethosepicswhich.Checked Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).CreateSubKey("Lock Screen").SetValue("SlideshowOptimizePhotoSelection", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).CreateSubKey("Lock Screen").DeleteValue("SlideshowOptimizePhotoSelection", False)
        End If
        If sevenonbattery.Checked Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).CreateSubKey("Lock Screen").SetValue("SlideshowEnabledOnBattery", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).CreateSubKey("Lock Screen").DeleteValue("SlideshowEnabledOnBattery", False)
        End If
        ' Like the two options before it, an unchecked slideshow option deletes its value rather
        ' than writing 0.
        If enableslideshow.Checked Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).CreateSubKey("Lock Screen").SetValue("SlideshowEnabled", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).CreateSubKey("Lock Screen").DeleteValue("SlideshowEnabled", False)
        End If
        If enableuserswitching.Checked Then
            ' UserSwitch is opened, not created, so if the key is absent neither state is written.
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Authentication\LogonUI\UserSwitch", True).SetValue("Enabled", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Authentication\LogonUI\UserSwitch", True).SetValue("Enabled", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If
        If turnonsmartscreenfilterstore.Checked Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion", True).CreateSubKey("AppHost").SetValue("EnableWebContentEvaluation", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion", True).CreateSubKey("AppHost").DeleteValue("EnableWebContentEvaluation", False)
        End If
        If disablelookfor.Checked Then
            ' This value is written as 1 when checked and deleted when not. It is per-user, while
            ' the next option writes the machine-wide policy key under LocalMachine.
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Windows", True).CreateSubKey("Explorer").SetValue("NoUseStoreOpenWith", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Windows", True).CreateSubKey("Explorer").DeleteValue("NoUseStoreOpenWith", False)
        End If
        If disableyouhavenew.Checked Then
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Policies\Microsoft\Windows", True).CreateSubKey("Explorer").SetValue("NoNewAppAlert", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Policies\Microsoft\Windows", True).CreateSubKey("Explorer").DeleteValue("NoNewAppAlert", False)
        End If

        If disabletoastnotify.Checked Then
            ' This is inverted: checking the box writes ToastEnabled 0. CurrentVersion and
            ' PushNotifications are reached through CreateSubKey, so they are created if missing.
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows", True).CreateSubKey("CurrentVersion").CreateSubKey("PushNotifications").SetValue("ToastEnabled", 0, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows", True).CreateSubKey("CurrentVersion").CreateSubKey("PushNotifications").SetValue("ToastEnabled", 1, Microsoft.Win32.RegistryValueKind.DWord)
        End If
        ' This is written on every call with the control value passed unchanged. It must convert
        ' to a 32-bit integer, or the write is skipped.
        My.Computer.Registry.CurrentUser.OpenSubKey("Control Panel", True).OpenSubKey("Accessibility", True).SetValue("MessageDuration", notificationsdisplay.Value, Microsoft.Win32.RegistryValueKind.DWord)
        If enabletilelock.Checked Then
            ' This is a machine-wide policy, and the Policies\Explorer chain is opened, not
            ' created, so it must already exist for either state to be written.
            My.Computer.Registry.LocalMachine.OpenSubKey("Software", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).OpenSubKey("Policies", True).OpenSubKey("Explorer", True).SetValue("NoChangeStartMenu", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("Software", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).OpenSubKey("Policies", True).OpenSubKey("Explorer", True).SetValue("NoChangeStartMenu", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If
    End Sub
End Class
