' Applies Explorer tweaks chosen on the App1 form by writing to the Windows registry, and keeps
' dependent combo boxes enabled in step with their checkboxes. ApplyThisPC turns each checkbox
' into the presence or absence of a GUID-named subkey, mostly under the LocalMachine
' MyComputer\NameSpace key. ApplyUniversalApps writes desktop view values under CurrentUser, then
' adds or removes desktop context-menu verbs through Locations.DesktopBackgroundShell; each verb
' gets a Command default value and a Position taken from its combo box. Both apply methods read
' only the current control state, so running them again rewrites the same state, and both end with
' a completion balloon from NotifyIcon1. sideunnamed_LinkClicked moves the sidebar highlight and
' the tab pages to this section.
Imports ButtonExtended
Imports Microsoft
Imports Microsoft.Win32
Imports System.Security.AccessControl
Imports System.Environment

Partial Public Class App1
    Inherits System.Windows.Forms.Form

    '系统还原和WMP勾选
    Private Sub systemrestore_CheckedChanged(sender As Object, e As EventArgs) Handles systemrestore.CheckedChanged
        ' The checkbox and its paired combo box are passed to toggleComboBox together, so any new
        ' option of this kind must keep the checkbox and combo pairing right.
        toggleComboBox(systemrestore, cbsystemrestore)
    End Sub
    Private Sub wmp_CheckedChanged(sender As Object, e As EventArgs) Handles wmp.CheckedChanged
        ' wmp pairs with cbwmp in the same way; neither ApplyThisPC nor ApplyUniversalApps reads
        ' these two controls.
        toggleComboBox(wmp, cbwmp)
    End Sub

    '此电脑命名空间
    Private Sub ApplyThisPC()
        ' Mirrors each checkbox onto a subkey named by a GUID. Checked calls CreateSubKey, which
        ' opens the key if it already exists, so repeat runs are harmless. Unchecked calls
        ' DeleteSubKey with throwOnMissingSubKey False, so removing an absent entry does nothing.
        ' Under On Error Resume Next, any statement that fails is skipped, for example an open of
        ' the Explorer key that fails or returns Nothing. The next checkbox is still processed,
        ' and the balloon at the end is shown either way.
        On Error Resume Next
        ' Unlike the blocks below, this one tests for the unchecked state first. It also works on
        ' the key held by Locations.HKEYNamespace instead of the MyComputer\NameSpace path built
        ' inline.
        If ObjectsThisPC.Checked = False Then
            Locations.HKEYNamespace.DeleteSubKey("{0DB7E03F-FC29-4DC6-9020-FF41B59E513A}", False)
        Else
            Locations.HKEYNamespace.CreateSubKey("{0DB7E03F-FC29-4DC6-9020-FF41B59E513A}")
        End If
        ' From here on, every block reopens the Explorer key as writable and walks MyComputer,
        ' then NameSpace, with CreateSubKey. Both parent keys are therefore created if absent,
        ' even on the delete path, so an unchecked box can still leave an empty NameSpace key
        ' behind.
        If Useraccountsthispc.Checked = True Then
            'Win10的用户文件夹命名空间项目
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").CreateSubKey("{60632754-c523-4b62-b45c-4172da012619}")
        Else
            ' Plain DeleteSubKey is used for these entries. It throws if the subkey has child
            ' keys, and this method only ever creates the GUID keys themselves with no children,
            ' so it can remove every entry this method made.
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").DeleteSubKey("{60632754-c523-4b62-b45c-4172da012619}", False)
        End If
        ' Each remaining block has the same shape: one checkbox chooses between CreateSubKey and
        ' DeleteSubKey on one GUID. The GUID string must match exactly between the two branches,
        ' or the entry can be added but never removed by this method.
        If onedrive.Checked = True Then
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").CreateSubKey("{018D5C66-4533-4307-9B53-224DE2ED1FE6}")
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").DeleteSubKey("{018D5C66-4533-4307-9B53-224DE2ED1FE6}", False)
        End If
        If displaythispc.Checked = True Then
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").CreateSubKey("{C555438B-3C23-4769-A71F-B6D3D9B6053A}")
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").DeleteSubKey("{C555438B-3C23-4769-A71F-B6D3D9B6053A}", False)
        End If
        If sysrestorethispc.Checked = True Then
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").CreateSubKey("{3f6bc534-dfa1-4ab4-ae54-ef25a74e0107}")
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").DeleteSubKey("{3f6bc534-dfa1-4ab4-ae54-ef25a74e0107}", False)
        End If
        If actioncenterthispc.Checked = True Then
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").CreateSubKey("{BB64F8A7-BEE7-4E1A-AB8D-7D8273F7FDB6}")
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").DeleteSubKey("{BB64F8A7-BEE7-4E1A-AB8D-7D8273F7FDB6}", False)
        End If
        If controlpanelthispc.Checked = True Then
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").CreateSubKey("{21EC2020-3AEA-1069-A2DD-08002B30309D}")
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").DeleteSubKey("{21EC2020-3AEA-1069-A2DD-08002B30309D}", False)
        End If
        If personalizationthispc.Checked = True Then
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").CreateSubKey("{ED834ED6-4B5A-4bfe-8F11-A626DCB6A921}")
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").DeleteSubKey("{ED834ED6-4B5A-4bfe-8F11-A626DCB6A921}", False)
        End If
        ' Example: recyclebinthispc is unchecked and no such key exists. The chain creates
        ' MyComputer and NameSpace if needed, then DeleteSubKey finds nothing and returns without
        ' error because its second argument is False.
        If recyclebinthispc.Checked = True Then
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").CreateSubKey("{645FF040-5081-101B-9F08-00AA002F954E}")
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").DeleteSubKey("{645FF040-5081-101B-9F08-00AA002F954E}", False)
        End If
        If programsandfeaturesthispc.Checked = True Then
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").CreateSubKey("{7b81be6a-ce2b-4676-a29e-eb907a5126c5}")
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").DeleteSubKey("{7b81be6a-ce2b-4676-a29e-eb907a5126c5}", False)
        End If
        If troubleshootingthispc.Checked = True Then
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").CreateSubKey("{C58C4893-3BE0-4B45-ABB5-A63E4B8C8651}")
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").DeleteSubKey("{C58C4893-3BE0-4B45-ABB5-A63E4B8C8651}", False)
        End If
        If folderoptionsthispc.Checked = True Then
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").CreateSubKey("{6DFD7C5C-2451-11d3-A299-00C04F8EF6AF}")
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").DeleteSubKey("{6DFD7C5C-2451-11d3-A299-00C04F8EF6AF}", False)
        End If
        ' Registry key names are compared case-insensitively, so the mixed-case GUIDs in these
        ' blocks behave the same as if they were written in one case.
        If systemthispc.Checked = True Then
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").CreateSubKey("{BB06C0E4-D293-4f75-8A90-CB05B6477EEE}")
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").DeleteSubKey("{BB06C0E4-D293-4f75-8A90-CB05B6477EEE}", False)
        End If
        ' poweroptions and networksharing lack the thispc suffix of their neighbours but are
        ' handled in exactly the same way.
        If poweroptions.Checked = True Then
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").CreateSubKey("{025A5937-A6BE-4686-A844-36FE4BEC8B6D}")
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").DeleteSubKey("{025A5937-A6BE-4686-A844-36FE4BEC8B6D}", False)
        End If
        If networksharing.Checked = True Then
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").CreateSubKey("{8E908FC9-BECC-40f6-915B-F4CA0E70D03D}")
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").DeleteSubKey("{8E908FC9-BECC-40f6-915B-F4CA0E70D03D}", False)
        End If
        If desktopthispc.Checked = True Then
            ' desktopGuid is used only in the create branch, while the delete branch repeats the
            ' literal, so change both places together.
            Dim desktopGuid As String = "{B4BFCC3A-DB2C-424C-B029-7FE99A87C641}"
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").CreateSubKey(desktopGuid)
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").DeleteSubKey("{B4BFCC3A-DB2C-424C-B029-7FE99A87C641}", False)
        End If
        If documentsthispc.Checked = True Then
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").CreateSubKey("{d3162b92-9365-467a-956b-92703aca08af}")
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").DeleteSubKey("{d3162b92-9365-467a-956b-92703aca08af}", False)
        End If
        If downloadsthispc.Checked = True Then
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").CreateSubKey("{088e3905-0323-4b02-9826-5d99428e115f}")
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").DeleteSubKey("{088e3905-0323-4b02-9826-5d99428e115f}", False)
        End If
        If picturesthispc.Checked = True Then
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").CreateSubKey("{24ad3ad4-a569-4530-98e1-ab02f9417aa8}")
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").DeleteSubKey("{24ad3ad4-a569-4530-98e1-ab02f9417aa8}", False)
        End If
        If musicthispc.Checked = True Then
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").CreateSubKey("{3dfdf296-dbec-4fb4-81d1-6a3438bcf4de}")
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").DeleteSubKey("{3dfdf296-dbec-4fb4-81d1-6a3438bcf4de}", False)
        End If
        If videosthispc.Checked = True Then
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").CreateSubKey("{f86fa3ab-70d2-4fc7-9c99-fcbf05467f3a}")
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).CreateSubKey("MyComputer").CreateSubKey("NameSpace").DeleteSubKey("{f86fa3ab-70d2-4fc7-9c99-fcbf05467f3a}", False)
        End If
        ' Set before ShowBalloonTip because a balloon only appears for a visible NotifyIcon. The
        ' 5000 ms here is half the timeout that ApplyUniversalApps requests.
        NotifyIcon1.Visible = True
        NotifyIcon1.ShowBalloonTip(5000, "完成啦！", "您已成功应用调整！", ToolTipIcon.Info)
    End Sub

    ''' <summary>
    ''' Enabled simply follows Checked, so the combo can be changed only while its option is
    ''' selected. The shutdown, restart, sleep and godmode handlers below repeat this rule for their
    ''' own combo boxes.
    ''' </summary>
    Private Sub clearclipboard_CheckedChanged(sender As Object, e As EventArgs) Handles clearclipboard.CheckedChanged
        If clearclipboard.Checked = False Then
            cbclearclip.Enabled = False
        Else
            cbclearclip.Enabled = True
        End If
    End Sub
    Private Sub shutdowndesktop_CheckedChanged(sender As Object, e As EventArgs) Handles shutdowndesktop.CheckedChanged
        If shutdowndesktop.Checked = False Then
            cbshutdown.Enabled = False
        Else
            cbshutdown.Enabled = True
        End If
    End Sub
    Private Sub restartdesktop_CheckedChanged(sender As Object, e As EventArgs) Handles restartdesktop.CheckedChanged
        If restartdesktop.Checked = False Then
            cbrestart.Enabled = False
        Else
            cbrestart.Enabled = True
        End If
    End Sub
    Private Sub sleepdesktop_CheckedChanged(sender As Object, e As EventArgs) Handles sleepdesktop.CheckedChanged
        If sleepdesktop.Checked = False Then
            cbsleep.Enabled = False
        Else
            cbsleep.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Like the four handlers above, this one only gates input and writes nothing to the registry.
    ''' </summary>
    Private Sub godmode_CheckedChanged(sender As Object, e As EventArgs) Handles godmode.CheckedChanged
        If godmode.Checked = False Then
            cbgodmode.Enabled = False
        Else
            cbgodmode.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Public and parameterless, yet it handles LinkClicked, because Visual Basic lets a handler
    ''' omit the event's parameters. Other code can also call it directly to switch to this section.
    ''' </summary>
    Public Sub sideunnamed_LinkClicked() Handles sideunnamed.LinkClicked
        Button5.Visible = True
        Button3.Visible = True
        Button1.Visible = True
        ExecutiveInfoBar.Visible = True
        ' Every sidebar link is reset to a regular font built from sidesysinfo's family and size,
        ' and then only sideunnamed is made bold as the selected-section highlight. sidesysinfo is
        ' reset first but keeps its family and size, so the later lines read the same values. A
        ' new sidebar link needs its own reset line here, or this handler will not clear its bold
        ' state.
        sidesysinfo.Font = New Drawing.Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sidecustomiza.Font = New Drawing.Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideuser.Font = New Drawing.Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideperformance.Font = New Drawing.Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sidesecurity.Font = New Drawing.Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideadditional.Font = New Drawing.Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideie.Font = New Drawing.Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideabout.Font = New Drawing.Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideunnamed.Font = New Drawing.Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Bold)
        ' RemoveTab runs before the adds, and TabPages.Add appends, so the four pages appear in
        ' the order listed.
        RemoveTab()
        TabControl1.TabPages.Add(UniversalApps)
        TabControl1.TabPages.Add(DesktopContextMenu)
        TabControl1.TabPages.Add(DesktopContextMenu2)
        TabControl1.TabPages.Add(OtherContextMenus)
    End Sub


    'Metro UI
    Private Sub ApplyUniversalApps()
        ' Writes the desktop view settings for the current user, then, for each app checkbox,
        ' either installs a desktop context-menu verb or removes it. On Error Resume Next skips
        ' any failing statement and carries on, so one empty combo or missing key does not stop
        ' the entries after it.
        On Error Resume Next
        ' LogicalViewMode gets 2 when convertintoTiles is checked and 3 otherwise. The first
        ' statement of each pair goes through CreateSubKey, so Bags\1\Desktop exists. The second
        ' statement and the IconSize write rely on this, because OpenSubKey returns Nothing for a
        ' missing key.
        If convertintoTiles.Checked = True Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\Shell", True).CreateSubKey("Bags\1\Desktop").SetValue("LogicalViewMode", 2, RegistryValueKind.DWord)
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\Shell\Bags\1\Desktop", True).SetValue("LogicalViewMode", 2, RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\Shell", True).CreateSubKey("Bags\1\Desktop").SetValue("LogicalViewMode", 3, RegistryValueKind.DWord)
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\Shell\Bags\1\Desktop", True).SetValue("LogicalViewMode", 3, RegistryValueKind.DWord)
        End If
        ' IconSize is written on every run, whatever convertintoTiles is, from iconsize.Value
        ' stored as a DWord. A value that cannot be converted to a DWord raises an error, which is
        ' skipped.
        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\Shell\Bags\1\Desktop", True).SetValue("IconSize", iconsize.Value, RegistryValueKind.DWord)
        ' Each app entry is a verb key under DesktopBackgroundShell. The default value (the empty
        ' name) of its Command child holds the command line that hands a protocol URI to
        ' explorer.exe. The verb key's Position string comes from the paired combo box.
        If modOneNote.Checked = True Then
            Locations.DesktopBackgroundShell.CreateSubKey("OneNote").CreateSubKey("Command").SetValue("", "explorer.exe onenote://", RegistryValueKind.String)
            ' The Command write comes before Position. If nothing is selected in cbOneNote,
            ' SelectedItem is Nothing and ToString raises, so the entry is left with a command but
            ' no Position value.
            Locations.DesktopBackgroundShell.CreateSubKey("OneNote").SetValue("Position", cbOneNote.SelectedItem.ToString(), RegistryValueKind.String)
        Else
            ' DeleteSubKeyTree is needed because the verb key has a Command child, which
            ' DeleteSubKey would refuse to delete. False makes a missing entry a no-op.
            Locations.DesktopBackgroundShell.DeleteSubKeyTree("OneNote", False)
        End If
        If modAlarmsClock.Checked = True Then
            ' The doubled ampersand is the Windows menu escape for a literal ampersand, since a
            ' single one marks an accelerator letter. The delete branch must use the same doubled
            ' name to find the key.
            Locations.DesktopBackgroundShell.CreateSubKey("Alarms && Clock").CreateSubKey("Command").SetValue("", "explorer.exe ms-clock://", RegistryValueKind.String)
            Locations.DesktopBackgroundShell.CreateSubKey("Alarms && Clock").SetValue("Position", cbAlarmsClock.SelectedItem.ToString(), RegistryValueKind.String)
        Else
            Locations.DesktopBackgroundShell.DeleteSubKeyTree("Alarms && Clock", False)
        End If
        If modSettings.Checked = True Then
            Locations.DesktopBackgroundShell.CreateSubKey("Settings").CreateSubKey("Command").SetValue("", "explorer.exe ms-settings://", RegistryValueKind.String)
            Locations.DesktopBackgroundShell.CreateSubKey("Settings").SetValue("Position", cbSettings.SelectedItem.ToString(), RegistryValueKind.String)
        Else
            Locations.DesktopBackgroundShell.DeleteSubKeyTree("Settings", False)
        End If
        If modEdge.Checked = True Then
            Locations.DesktopBackgroundShell.CreateSubKey("Microsoft Edge").CreateSubKey("Command").SetValue("", "explorer.exe microsoft-edge://", RegistryValueKind.String)
            Locations.DesktopBackgroundShell.CreateSubKey("Microsoft Edge").SetValue("Position", cbedge.SelectedItem.ToString(), RegistryValueKind.String)
        Else
            Locations.DesktopBackgroundShell.DeleteSubKeyTree("Microsoft Edge", False)
        End If
        ' The blocks from here repeat the pattern, each with its own key name, protocol and combo
        ' box. Keeping the key name identical across the create and delete branches is what lets
        ' unchecking undo a previous apply.
        If modreadinglist.Checked = True Then
            Locations.DesktopBackgroundShell.CreateSubKey("Reading List").CreateSubKey("Command").SetValue("", "explorer.exe windowsreadinglist://", RegistryValueKind.String)
            Locations.DesktopBackgroundShell.CreateSubKey("Reading List").SetValue("Position", cbreadinglist.SelectedItem.ToString(), RegistryValueKind.String)
        Else
            Locations.DesktopBackgroundShell.DeleteSubKeyTree("Reading List", False)
        End If
        If modStore.Checked = True Then
            Locations.DesktopBackgroundShell.CreateSubKey("Store").CreateSubKey("Command").SetValue("", "explorer.exe ms-windows-store://", RegistryValueKind.String)
            Locations.DesktopBackgroundShell.CreateSubKey("Store").SetValue("Position", cbstore.SelectedItem.ToString(), RegistryValueKind.String)
        Else
            Locations.DesktopBackgroundShell.DeleteSubKeyTree("Store", False)
        End If
        If modVideo.Checked = True Then
            Locations.DesktopBackgroundShell.CreateSubKey("Film && TV").CreateSubKey("Command").SetValue("", "explorer.exe mswindowsvideo://", RegistryValueKind.String)
            Locations.DesktopBackgroundShell.CreateSubKey("Film && TV").SetValue("Position", cbvideo.SelectedItem.ToString(), RegistryValueKind.String)
        Else
            Locations.DesktopBackgroundShell.DeleteSubKeyTree("Film && TV", False)
        End If
        ' The key name Calender is used exactly as written in both branches. Changing it in only
        ' one place would leave entries created earlier without a matching delete.
        If modCalender.Checked = True Then
            Locations.DesktopBackgroundShell.CreateSubKey("Calender").CreateSubKey("Command").SetValue("", "explorer.exe outlookcal://", RegistryValueKind.String)
            Locations.DesktopBackgroundShell.CreateSubKey("Calender").SetValue("Position", cbcalender.SelectedItem.ToString(), RegistryValueKind.String)
        Else
            Locations.DesktopBackgroundShell.DeleteSubKeyTree("Calender", False)
        End If
        If modSports.Checked = True Then
            Locations.DesktopBackgroundShell.CreateSubKey("Sports").CreateSubKey("Command").SetValue("", "explorer.exe bingsports://", RegistryValueKind.String)
            Locations.DesktopBackgroundShell.CreateSubKey("Sports").SetValue("Position", cbsports.SelectedItem.ToString(), RegistryValueKind.String)
        Else
            Locations.DesktopBackgroundShell.DeleteSubKeyTree("Sports", False)
        End If
        If modweather.Checked = True Then
            Locations.DesktopBackgroundShell.CreateSubKey("Weather").CreateSubKey("Command").SetValue("", "explorer.exe bingweather://", RegistryValueKind.String)
            Locations.DesktopBackgroundShell.CreateSubKey("Weather").SetValue("Position", cbweather.SelectedItem.ToString(), RegistryValueKind.String)
        Else
            Locations.DesktopBackgroundShell.DeleteSubKeyTree("Weather", False)
        End If
        If modgames.Checked = True Then
            Locations.DesktopBackgroundShell.CreateSubKey("Games").CreateSubKey("Command").SetValue("", "explorer.exe xboxgames://", RegistryValueKind.String)
            Locations.DesktopBackgroundShell.CreateSubKey("Games").SetValue("Position", cbgames.SelectedItem.ToString(), RegistryValueKind.String)
        Else
            Locations.DesktopBackgroundShell.DeleteSubKeyTree("Games", False)
        End If
        ' modfinance writes a key named Money, so the control name and the key name differ; match
        ' entries by the key string, not by the checkbox name.
        If modfinance.Checked = True Then
            Locations.DesktopBackgroundShell.CreateSubKey("Money").CreateSubKey("Command").SetValue("", "explorer.exe bingmoney://", RegistryValueKind.String)
            Locations.DesktopBackgroundShell.CreateSubKey("Money").SetValue("Position", cbfinance.SelectedItem.ToString(), RegistryValueKind.String)
        Else
            Locations.DesktopBackgroundShell.DeleteSubKeyTree("Money", False)
        End If
        If modmusic.Checked = True Then
            Locations.DesktopBackgroundShell.CreateSubKey("Music").CreateSubKey("Command").SetValue("", "explorer.exe mswindowsmusic://", RegistryValueKind.String)
            Locations.DesktopBackgroundShell.CreateSubKey("Music").SetValue("Position", cbmusic.SelectedItem.ToString(), RegistryValueKind.String)
        Else
            Locations.DesktopBackgroundShell.DeleteSubKeyTree("Music", False)
        End If
        If modmail.Checked = True Then
            Locations.DesktopBackgroundShell.CreateSubKey("Mail").CreateSubKey("Command").SetValue("", "explorer.exe outlookmail://", RegistryValueKind.String)
            Locations.DesktopBackgroundShell.CreateSubKey("Mail").SetValue("Position", cbmail.SelectedItem.ToString(), RegistryValueKind.String)
        Else
            Locations.DesktopBackgroundShell.DeleteSubKeyTree("Mail", False)
        End If
        If modpeople.Checked = True Then
            Locations.DesktopBackgroundShell.CreateSubKey("People").CreateSubKey("Command").SetValue("", "explorer.exe ms-people://", RegistryValueKind.String)
            Locations.DesktopBackgroundShell.CreateSubKey("People").SetValue("Position", cbpeople.SelectedItem.ToString(), RegistryValueKind.String)
        Else
            Locations.DesktopBackgroundShell.DeleteSubKeyTree("People", False)
        End If
        If modmaps.Checked = True Then
            Locations.DesktopBackgroundShell.CreateSubKey("Maps").CreateSubKey("Command").SetValue("", "explorer.exe bingmaps://", RegistryValueKind.String)
            Locations.DesktopBackgroundShell.CreateSubKey("Maps").SetValue("Position", cbmaps.SelectedItem.ToString(), RegistryValueKind.String)
        Else
            Locations.DesktopBackgroundShell.DeleteSubKeyTree("Maps", False)
        End If
        If modtravel.Checked = True Then
            Locations.DesktopBackgroundShell.CreateSubKey("Travel").CreateSubKey("Command").SetValue("", "explorer.exe bingtravel://", RegistryValueKind.String)
            Locations.DesktopBackgroundShell.CreateSubKey("Travel").SetValue("Position", cbtravel.SelectedItem.ToString(), RegistryValueKind.String)
        Else
            Locations.DesktopBackgroundShell.DeleteSubKeyTree("Travel", False)
        End If
        If modnews.Checked = True Then
            Locations.DesktopBackgroundShell.CreateSubKey("News").CreateSubKey("Command").SetValue("", "explorer.exe bingnews://", RegistryValueKind.String)
            Locations.DesktopBackgroundShell.CreateSubKey("News").SetValue("Position", cbnews.SelectedItem.ToString(), RegistryValueKind.String)
        Else
            Locations.DesktopBackgroundShell.DeleteSubKeyTree("News", False)
        End If
        ' Visible is forced on only when it is off, then a 10000 ms balloon is requested, twice
        ' the timeout that ApplyThisPC uses.
        If NotifyIcon1.Visible = False Then
            NotifyIcon1.Visible = True
        End If
        NotifyIcon1.ShowBalloonTip(10000, "完成啦！", "您已成功应用调整！", ToolTipIcon.Info)
    End Sub

End Class
