' Turns the form's check boxes and combo boxes into Windows Registry edits for shell context
' menus, and also holds a set of small event handlers for the App1 form. ApplyDesktopContextMenu2
' reads the controls and, for each option, writes or removes keys under HKEY_CLASSES_ROOT,
' HKEY_LOCAL_MACHINE and Locations.DesktopBackgroundShell, then reports through NotifyIcon1. The
' Defender submenu is built in two places: each command's definition goes under the Explorer
' CommandStore, and the desktop WindowsDefender key lists the enabled commands in its
' semicolon-separated SubCommands value. AddCommandLink_Click and RemoveCommandLink_Click build
' the same key name from the drive combo box, so an entry pinned by one is found by the other. The
' hover and leave handlers share one list of controls and together keep the tooltip label and the
' InfoBar description in step.
Imports Microsoft.Win32
Imports System.Security.Permissions
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports ButtonExtended
Imports System.IO
Imports System.Runtime.CompilerServices
Partial Public Class App1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies the desktop, folder and file context-menu choices on the form to the registry in one
    ''' pass, handling each option in turn as either a write when its box is checked or a removal
    ''' when it is clear.
    ''' </summary>
    Private Sub ApplyDesktopContextMenu2()
        ' Any failing statement, such as a write to HKEY_LOCAL_MACHINE without administrator
        ' rights or a call on a key that OpenSubKey returned as Nothing, is skipped and execution
        ' moves to the next statement. The method therefore never stops early, and the balloon at
        ' the end appears whatever happened.
        On Error Resume Next
        DCM2Settings()
        ' Position is written only when at least one of the five Defender commands is checked.
        ' With no cbdefender item selected, SelectedItem is Nothing, ToString fails and the write
        ' is skipped.
        If wdopen.Checked = True Or wdsettings.Checked = True Or wdupdate.Checked = True Or wdquickscan.Checked = True Or wdfullscan.Checked = True Then
            My.Computer.Registry.ClassesRoot.CreateSubKey("DesktopBackground\Shell\WindowsDefender").SetValue("Position", cbdefender.SelectedItem.ToString, RegistryValueKind.String)

        End If
        ' Snapshot of SubCommands taken before any change. The Contains checks below read this
        ' snapshot, not the live value that defenderKey updates. CreateSubKey makes sure the
        ' WindowsDefender key exists, so GetValue can fall back to "". This also creates the key
        ' when every box is cleared; the delete near the end removes it again.
        Dim defenderSubCommands As String = Locations.DesktopBackgroundShell.CreateSubKey("WindowsDefender").GetValue("SubCommands", "")
        ' Writable handle on the key that the snapshot line just made sure exists. Every
        ' SubCommands edit below goes through this handle, so each edit reads the value that the
        ' previous edit left.
        Dim defenderKey As RegistryKey = Locations.DesktopBackgroundShell.OpenSubKey("WindowsDefender", True)
        'Windows Defender
        If wdopen.Checked = True Then

            ' Each command's definition lives under the machine-wide CommandStore in a key whose
            ' name matches its SubCommands entry. The default value is the menu text, an empty
            ' HasLUAShield value asks the shell to draw the elevation shield, and the command
            ' subkey holds what runs. CreateSubKey opens an existing key, so applying twice just
            ' overwrites the same values.
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\Shell", True).CreateSubKey("WD-Open").SetValue("", "Open", RegistryValueKind.String)
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\Shell", True).CreateSubKey("WD-Open").SetValue("HasLUAShield", "", RegistryValueKind.String)
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\Shell", True).CreateSubKey("WD-Open").SetValue("Icon", "%ProgramFiles%\Windows Defender\EppManifest.dll", RegistryValueKind.String)
            ' systemdrive is joined directly to "Program Files…", so it has to end in a backslash.
            ' For example, "C:\" gives "C:\Program Files\Windows Defender\MSASCui.exe".
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\Shell", True).CreateSubKey("WD-Open").CreateSubKey("command").SetValue("", systemdrive & "Program Files\Windows Defender\MSASCui.exe", RegistryValueKind.String)

            ' The parent entry gets its icon and MUIVerb, which is the text the shell shows for an
            ' entry whose items come from SubCommands. Every checked branch writes the same
            ' values, so the order of the five branches does not change the result.
            Locations.DesktopBackgroundShell.CreateSubKey("WindowsDefender")
            Locations.DesktopBackgroundShell.CreateSubKey("WindowsDefender").SetValue("Icon", "%ProgramFiles%\Windows Defender\EppManifest.dll", RegistryValueKind.String)
            Locations.DesktopBackgroundShell.CreateSubKey("WindowsDefender").SetValue("MUIVerb", "Windows Defender", RegistryValueKind.String)

            ' The Then branch is empty on purpose. An entry already in the snapshot is left alone,
            ' so applying twice does not add "WD-Open" a second time.
            If defenderSubCommands.Contains("WD-Open") Then
            Else
                ' This compares against the live value, not the snapshot, so an entry added by an
                ' earlier branch in the same call is seen. A missing value comes back as Nothing,
                ' which VB's string comparison treats as equal to "".
                If defenderKey.GetValue("SubCommands") = "" Then
                    defenderKey.SetValue("SubCommands", "WD-Open", RegistryValueKind.String)
                Else
                    ' Appends with a leading separator. For example, "WD-Open" becomes
                    ' "WD-Open;WD-Settings" when Settings is also checked.
                    defenderKey.SetValue("SubCommands", defenderKey.GetValue("SubCommands") & ";WD-Open", RegistryValueKind.String)
                End If
            End If
        Else
            ' Removal runs in two passes. The first strips the entry together with its separator
            ' when it is not first in the list; the second catches the entry when it is first or
            ' alone. Traced on "WD-Open;WD-Settings": the first Replace finds nothing, and the
            ' second leaves ";WD-Settings", whose stray leading separator is cleared only by the
            ' single-choice overrides further down.
            defenderKey.SetValue("SubCommands", defenderKey.GetValue("SubCommands").ToString.Replace(";WD-Open", ""), RegistryValueKind.String)
            defenderKey.SetValue("SubCommands", defenderKey.GetValue("SubCommands").ToString.Replace("WD-Open", ""), RegistryValueKind.String)

        End If

        If wdsettings.Checked = True Then

            ' The settings command launches explorer.exe with an ms-settings: URI, which opens
            ' that page of the Settings app rather than starting a program file.
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\Shell", True).CreateSubKey("WD-Settings").SetValue("", "Settings", RegistryValueKind.String)
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\Shell", True).CreateSubKey("WD-Settings").SetValue("HasLUAShield", "", RegistryValueKind.String)
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\Shell", True).CreateSubKey("WD-Settings").SetValue("Icon", "%ProgramFiles%\Windows Defender\EppManifest.dll", RegistryValueKind.String)
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\Shell", True).CreateSubKey("WD-Settings").CreateSubKey("command").SetValue("", "explorer.exe ms-settings:windowsdefender", RegistryValueKind.String)


            Locations.DesktopBackgroundShell.CreateSubKey("WindowsDefender")
            Locations.DesktopBackgroundShell.CreateSubKey("WindowsDefender").SetValue("Icon", "%ProgramFiles%\Windows Defender\EppManifest.dll", RegistryValueKind.String)
            Locations.DesktopBackgroundShell.CreateSubKey("WindowsDefender").SetValue("MUIVerb", "Windows Defender", RegistryValueKind.String)

            ' None of the five command names contains another, so a substring Contains test never
            ' mistakes one entry for another. Any new command name added here must keep that
            ' property.
            If defenderSubCommands.Contains("WD-Settings") Then
            Else
                If defenderKey.GetValue("SubCommands") = "" Then
                    defenderKey.SetValue("SubCommands", "WD-Settings", RegistryValueKind.String)
                Else
                    defenderKey.SetValue("SubCommands", defenderKey.GetValue("SubCommands") & ";WD-Settings", RegistryValueKind.String)
                End If
            End If
        Else
            defenderKey.SetValue("SubCommands", defenderKey.GetValue("SubCommands").ToString.Replace(";WD-Settings", ""), RegistryValueKind.String)
            defenderKey.SetValue("SubCommands", defenderKey.GetValue("SubCommands").ToString.Replace("WD-Settings", ""), RegistryValueKind.String)

        End If

        If wdupdate.Checked = True Then

            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\Shell", True).CreateSubKey("WD-Update").SetValue("", "Update", RegistryValueKind.String)
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\Shell", True).CreateSubKey("WD-Update").SetValue("Icon", "%ProgramFiles%\Windows Defender\EppManifest.dll", RegistryValueKind.String)
            ' The update, quick scan and full scan commands start the same program with different
            ' switches. The path is wrapped in quotes because it contains spaces.
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\Shell", True).CreateSubKey("WD-Update").CreateSubKey("command").SetValue("", ControlChars.Quote & "C:\Program Files\Windows Defender\MSASCui.exe" & ControlChars.Quote & " -Update", RegistryValueKind.String)


            Locations.DesktopBackgroundShell.CreateSubKey("WindowsDefender")
            Locations.DesktopBackgroundShell.CreateSubKey("WindowsDefender").SetValue("Icon", "%ProgramFiles%\Windows Defender\EppManifest.dll", RegistryValueKind.String)
            Locations.DesktopBackgroundShell.CreateSubKey("WindowsDefender").SetValue("MUIVerb", "Windows Defender", RegistryValueKind.String)
            If defenderSubCommands.Contains("WD-Update") Then
            Else
                If defenderKey.GetValue("SubCommands") = "" Then
                    defenderKey.SetValue("SubCommands", "WD-Update", RegistryValueKind.String)
                Else
                    defenderKey.SetValue("SubCommands", defenderKey.GetValue("SubCommands") & ";WD-Update", RegistryValueKind.String)
                End If
            End If
        Else
            defenderKey.SetValue("SubCommands", defenderKey.GetValue("SubCommands").ToString.Replace(";WD-Update", ""), RegistryValueKind.String)
            defenderKey.SetValue("SubCommands", defenderKey.GetValue("SubCommands").ToString.Replace("WD-Update", ""), RegistryValueKind.String)

        End If

        If wdquickscan.Checked = True Then
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\Shell", True).CreateSubKey("WD-QuickScan").SetValue("", "Quick Scan", RegistryValueKind.String)
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\Shell", True).CreateSubKey("WD-QuickScan").SetValue("Icon", "%ProgramFiles%\Windows Defender\EppManifest.dll", RegistryValueKind.String)
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\Shell", True).CreateSubKey("WD-QuickScan").CreateSubKey("command").SetValue("", ControlChars.Quote & "C:\Program Files\Windows Defender\MSASCui.exe" & ControlChars.Quote & " -QuickScan", RegistryValueKind.String)


            Locations.DesktopBackgroundShell.CreateSubKey("WindowsDefender")
            Locations.DesktopBackgroundShell.CreateSubKey("WindowsDefender").SetValue("Icon", "%ProgramFiles%\Windows Defender\EppManifest.dll", RegistryValueKind.String)
            Locations.DesktopBackgroundShell.CreateSubKey("WindowsDefender").SetValue("MUIVerb", "Windows Defender", RegistryValueKind.String)

            If defenderSubCommands.Contains("WD-QuickScan") Then
            Else
                If defenderKey.GetValue("SubCommands") = "" Then
                    defenderKey.SetValue("SubCommands", "WD-QuickScan", RegistryValueKind.String)
                Else
                    defenderKey.SetValue("SubCommands", defenderKey.GetValue("SubCommands") & ";WD-QuickScan", RegistryValueKind.String)
                End If
            End If
        Else
            defenderKey.SetValue("SubCommands", defenderKey.GetValue("SubCommands").ToString.Replace(";WD-QuickScan", ""), RegistryValueKind.String)
            defenderKey.SetValue("SubCommands", defenderKey.GetValue("SubCommands").ToString.Replace("WD-QuickScan", ""), RegistryValueKind.String)

        End If

        If wdfullscan.Checked = True Then

            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\Shell", True).CreateSubKey("WD-FullScan").SetValue("", "Full Scan", RegistryValueKind.String)
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\Shell", True).CreateSubKey("WD-FullScan").SetValue("Icon", "%ProgramFiles%\Windows Defender\EppManifest.dll", RegistryValueKind.String)
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\Shell", True).CreateSubKey("WD-FullScan").CreateSubKey("command").SetValue("", ControlChars.Quote & "C:\Program Files\Windows Defender\MSASCui.exe" & ControlChars.Quote & " -FullScan", RegistryValueKind.String)

            Locations.DesktopBackgroundShell.CreateSubKey("WindowsDefender")
            Locations.DesktopBackgroundShell.CreateSubKey("WindowsDefender").SetValue("Icon", "%ProgramFiles%\Windows Defender\EppManifest.dll", RegistryValueKind.String)
            Locations.DesktopBackgroundShell.CreateSubKey("WindowsDefender").SetValue("MUIVerb", "Windows Defender", RegistryValueKind.String)

            If defenderSubCommands.Contains("WD-FullScan") Then
            Else
                If defenderKey.GetValue("SubCommands") = "" Then
                    defenderKey.SetValue("SubCommands", "WD-FullScan", RegistryValueKind.String)
                Else
                    defenderKey.SetValue("SubCommands", defenderKey.GetValue("SubCommands") & ";WD-FullScan", RegistryValueKind.String)
                End If
            End If
        Else
            defenderKey.SetValue("SubCommands", defenderKey.GetValue("SubCommands").ToString.Replace(";WD-FullScan", ""), RegistryValueKind.String)
            defenderKey.SetValue("SubCommands", defenderKey.GetValue("SubCommands").ToString.Replace("WD-FullScan", ""), RegistryValueKind.String)

        End If

        ' When exactly one of the five boxes is checked, one of these five blocks overwrites
        ' SubCommands with that single name. This discards separators left by the Replace passes;
        ' for example, ";WD-Settings" becomes "WD-Settings". With two or more boxes checked, none
        ' of the blocks match and the string stays as the branches built it.
        If wdopen.Checked = True And wdsettings.Checked = False And wdupdate.Checked = False And wdquickscan.Checked = False And wdfullscan.Checked = False Then
            defenderKey.SetValue("SubCommands", "WD-Open", RegistryValueKind.String)

        End If

        If wdopen.Checked = False And wdsettings.Checked = False And wdupdate.Checked = True And wdquickscan.Checked = False And wdfullscan.Checked = False Then
            defenderKey.SetValue("SubCommands", "WD-Update", RegistryValueKind.String)

        End If

        If wdopen.Checked = False And wdsettings.Checked = True And wdupdate.Checked = False And wdquickscan.Checked = False And wdfullscan.Checked = False Then
            defenderKey.SetValue("SubCommands", "WD-Settings", RegistryValueKind.String)

        End If

        If wdopen.Checked = False And wdsettings.Checked = False And wdupdate.Checked = False And wdquickscan.Checked = True And wdfullscan.Checked = False Then
            defenderKey.SetValue("SubCommands", "WD-QuickScan", RegistryValueKind.String)

        End If

        If wdopen.Checked = False And wdsettings.Checked = False And wdupdate.Checked = False And wdquickscan.Checked = False And wdfullscan.Checked = True Then
            defenderKey.SetValue("SubCommands", "WD-FullScan", RegistryValueKind.String)

        End If

        ' With every box cleared, the whole WindowsDefender key is removed, including the one the
        ' snapshot line created. False means no exception if the key is already gone. The
        ' CommandStore definitions under HKEY_LOCAL_MACHINE are left in place.
        If wdopen.Checked = False And wdsettings.Checked = False And wdupdate.Checked = False And wdquickscan.Checked = False And wdfullscan.Checked = False Then
            Locations.DesktopBackgroundShell.DeleteSubKeyTree("WindowsDefender", False)
        End If

        ' When unchecked, an empty Extended value is written on the cmd verbs of folders and
        ' drives, which makes the shell show them only on a Shift+right-click. When checked, the
        ' value is deleted so the verbs appear on a normal right-click; False lets DeleteValue
        ' pass over a value that is already absent.
        If addopencommand.Checked = True Then
            My.Computer.Registry.ClassesRoot.OpenSubKey("Directory\Shell\cmd", True).DeleteValue("Extended", False)
            My.Computer.Registry.ClassesRoot.OpenSubKey("Drive\Shell\cmd", True).DeleteValue("Extended", False)
        Else
            My.Computer.Registry.ClassesRoot.OpenSubKey("Directory\Shell\cmd", True).SetValue("Extended", "", RegistryValueKind.String)
            My.Computer.Registry.ClassesRoot.OpenSubKey("Drive\Shell\cmd", True).SetValue("Extended", "", RegistryValueKind.String)

        End If

        ' The MoveToFolder and CopyToFolder handlers are registered for all file-system objects
        ' through a key whose default value is the handler's class ID. Unchecking deletes the
        ' whole key, and False tolerates its absence.
        If addmoveto.Checked = True Then
            My.Computer.Registry.ClassesRoot.OpenSubKey("AllFileSystemObjects\shellex\ContextMenuHandlers", True).CreateSubKey("MoveToFolder")

            My.Computer.Registry.ClassesRoot.OpenSubKey("AllFileSystemObjects\shellex\ContextMenuHandlers", True).CreateSubKey("MoveToFolder").SetValue("", "{C2FBB631-2971-11D1-A18C-00C04FD75D13}", RegistryValueKind.String)
        Else
            My.Computer.Registry.ClassesRoot.OpenSubKey("AllFileSystemObjects\shellex\ContextMenuHandlers", True).DeleteSubKeyTree("MoveToFolder", False)
        End If

        If addcopyto.Checked = True Then
            My.Computer.Registry.ClassesRoot.OpenSubKey("AllFileSystemObjects\shellex\ContextMenuHandlers", True).CreateSubKey("CopyToFolder")

            My.Computer.Registry.ClassesRoot.OpenSubKey("AllFileSystemObjects\shellex\ContextMenuHandlers", True).CreateSubKey("CopyToFolder").SetValue("", "{C2FBB630-2971-11D1-A18C-00C04FD75D13}", RegistryValueKind.String)

        Else
            My.Computer.Registry.ClassesRoot.OpenSubKey("AllFileSystemObjects\shellex\ContextMenuHandlers", True).DeleteSubKeyTree("CopyToFolder", False)


        End If

        ' The shell replaces %1 with the clicked item's path, and the quotes keep paths with
        ' spaces intact. The && runs icacls only if takeown succeeds, and icacls grants the
        ' Administrators group full control.
        Dim TakeOwnCom As String = "cmd.exe /c takeown /f " & ControlChars.Quote & "%1" & ControlChars.Quote & " && icacls " & ControlChars.Quote & "%1" & ControlChars.Quote & " /grant administrators:F"

        ' The same verb is written twice: under *\Shell for every file type and under
        ' Directory\Shell for folders, so a change to one branch belongs in both. The shell
        ' launches a verb key named RunAs elevated. NoWorkingDirectory is an empty marker value,
        ' and IsolatedCommand carries the same command line as the default value.
        If addtakeownership.Checked = True Then
            My.Computer.Registry.ClassesRoot.OpenSubKey("*\Shell", True).CreateSubKey("RunAs")

            My.Computer.Registry.ClassesRoot.OpenSubKey("*\Shell", True).CreateSubKey("RunAs").SetValue("", "Take Ownership", RegistryValueKind.String)

            My.Computer.Registry.ClassesRoot.OpenSubKey("*\Shell", True).CreateSubKey("RunAs").SetValue("HasLUAShield", "", RegistryValueKind.String)

            My.Computer.Registry.ClassesRoot.OpenSubKey("*\Shell", True).CreateSubKey("RunAs").SetValue("NoWorkingDirectory", "", RegistryValueKind.String)

            My.Computer.Registry.ClassesRoot.OpenSubKey("*\Shell", True).CreateSubKey("RunAs").CreateSubKey("command")

            My.Computer.Registry.ClassesRoot.OpenSubKey("*\Shell", True).CreateSubKey("RunAs").CreateSubKey("command").SetValue("", TakeOwnCom, RegistryValueKind.String)
            My.Computer.Registry.ClassesRoot.OpenSubKey("*\Shell", True).CreateSubKey("RunAs").CreateSubKey("command").SetValue("IsolatedCommand", TakeOwnCom, RegistryValueKind.String)
            My.Computer.Registry.ClassesRoot.OpenSubKey("Directory\Shell", True).CreateSubKey("RunAs")

            My.Computer.Registry.ClassesRoot.OpenSubKey("Directory\Shell", True).CreateSubKey("RunAs").SetValue("", "Take Ownership", RegistryValueKind.String)

            My.Computer.Registry.ClassesRoot.OpenSubKey("Directory\Shell", True).CreateSubKey("RunAs").SetValue("HasLUAShield", "", RegistryValueKind.String)

            My.Computer.Registry.ClassesRoot.OpenSubKey("Directory\Shell", True).CreateSubKey("RunAs").SetValue("NoWorkingDirectory", "", RegistryValueKind.String)

            My.Computer.Registry.ClassesRoot.OpenSubKey("Directory\Shell", True).CreateSubKey("RunAs").CreateSubKey("command")

            My.Computer.Registry.ClassesRoot.OpenSubKey("Directory\Shell", True).CreateSubKey("RunAs").CreateSubKey("command").SetValue("", TakeOwnCom, RegistryValueKind.String)
            My.Computer.Registry.ClassesRoot.OpenSubKey("Directory\Shell", True).CreateSubKey("RunAs").CreateSubKey("command").SetValue("IsolatedCommand", TakeOwnCom, RegistryValueKind.String)

        Else

            ' Unchecking deletes both RunAs keys together with their command subkeys. False keeps
            ' the call from failing when the keys were never created.
            My.Computer.Registry.ClassesRoot.OpenSubKey("*\Shell", True).DeleteSubKeyTree("RunAs", False)
            My.Computer.Registry.ClassesRoot.OpenSubKey("Directory\Shell", True).DeleteSubKeyTree("RunAs", False)
        End If

        ' Shown unconditionally, since On Error Resume Next has suppressed any failure above.
        NotifyIcon1.ShowBalloonTip(5000, "成功！", "您已成功应用调整！您可能需要重启系统才能看到效果。", ToolTipIcon.Info)

    End Sub

    ''' <summary>
    ''' Pins the drive selected in drivescombo as an entry on the desktop background menu that opens
    ''' the drive in Explorer.
    ''' </summary>
    Public Sub AddCommandLink_Click(sender As System.Object, e As System.EventArgs) Handles AddCommandLink.Click

        ' Path to open, cut from the item text. For an item such as "Local Disk (C:\)",
        ' IndexOf("(") is 11, Substring(11, 4) gives "(C:\", and Remove(0, 1) leaves "C:\".
        Dim SelectedDriveDesktop As String = drivescombo.SelectedItem.ToString.Substring(drivescombo.SelectedItem.ToString.IndexOf("("), 4).Remove(0, 1)
        ' Key name: the text up to the first backslash plus a closing parenthesis, so "Local Disk
        ' (C:\)" gives "Local Disk (C:)". This handler has no On Error, so an item without "(" or
        ' "\" makes IndexOf return -1 and Substring throw.
        Dim SelectedDriveDesktopBackgroundShell As String = drivescombo.SelectedItem.ToString.Substring(0, drivescombo.SelectedItem.ToString.IndexOf("\")) + ")"

        ' GetSubKeyNames returns a string array; registry names are not case-sensitive, so
        ' neither is Contains here.
        If Locations.DesktopBackgroundShell.GetSubKeyNames.Contains(SelectedDriveDesktopBackgroundShell, StringComparer.OrdinalIgnoreCase) Then
            ' The entry already exists, so nothing is written and an information balloon is shown
            ' instead.
            NotifyIcon1.ShowBalloonTip(5000, "信息", "它已经固定在那里了。", ToolTipIcon.Info)
        Else
            ' Not yet pinned to the desktop background menu
            Locations.DesktopBackgroundShell.CreateSubKey(SelectedDriveDesktopBackgroundShell).CreateSubKey("Command").SetValue("", "explorer.exe " + ControlChars.Quote & SelectedDriveDesktop & ControlChars.Quote)
            ' Icon is a resource path with an index after the comma, rooted at systemdrive, which
            ' must end in a backslash just as it must in the Defender command path.
            Locations.DesktopBackgroundShell.CreateSubKey(SelectedDriveDesktopBackgroundShell).SetValue("Icon", systemdrive & "Windows\System32\Shell32.dll,8", RegistryValueKind.String)
            Locations.DesktopBackgroundShell.CreateSubKey(SelectedDriveDesktopBackgroundShell).SetValue("Position", positioncombo.SelectedItem, RegistryValueKind.String)
            NotifyIcon1.ShowBalloonTip(5000, "Success", "已成功固定该项目！", ToolTipIcon.Info)
        End If


    End Sub
    ''' <summary>
    ''' Unpins the selected drive. The key name must be derived exactly as in AddCommandLink_Click,
    ''' or an entry that was pinned cannot be found here.
    ''' </summary>
    Private Sub RemoveCommandLink_Click(sender As System.Object, e As System.EventArgs) Handles RemoveCommandLink.Click
        'Resetting
        Dim SelectedDriveDesktopBackgroundShell As String = drivescombo.SelectedItem.ToString.Substring(0, drivescombo.SelectedItem.ToString.IndexOf("\")) + ")"

        If Not Locations.DesktopBackgroundShell.GetSubKeyNames.Contains(SelectedDriveDesktopBackgroundShell, StringComparer.OrdinalIgnoreCase) Then
            NotifyIcon1.ShowBalloonTip(5000, "信息", "无法删除，该项目不存在。", ToolTipIcon.Warning)
        Else
            ' Removes the entry and its Command subkey; False tolerates a key that is already
            ' gone.
            Locations.DesktopBackgroundShell.DeleteSubKeyTree(SelectedDriveDesktopBackgroundShell, False)
            NotifyIcon1.ShowBalloonTip(5000, "Success", "已成功移除该项目！", ToolTipIcon.Info)
        End If


    End Sub
    Private Sub CommandLink2_Click(sender As System.Object, e As System.EventArgs) Handles CommandLink2.Click

        ' The command prompt window is hidden; it only starts the Services console and then exits.
        Shell("cmd.exe /c services.msc", vbHide)

    End Sub
    ''' <summary>
    ''' The matching combo box is usable only while its check box is ticked. The three handlers
    ''' below follow the same pairing for their own controls.
    ''' </summary>
    Private Sub modEdge_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles modEdge.CheckedChanged
        If modEdge.Checked = False Then
            cbedge.Enabled = False
        Else
            cbedge.Enabled = True
        End If
    End Sub
    Private Sub modAlarmsClock_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles modAlarmsClock.CheckedChanged
        If modAlarmsClock.Checked = False Then
            cbAlarmsClock.Enabled = False
        Else
            cbAlarmsClock.Enabled = True
        End If
    End Sub
    Private Sub modSettings_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles modSettings.CheckedChanged
        If modSettings.Checked = False Then
            cbSettings.Enabled = False
        Else
            cbSettings.Enabled = True
        End If
    End Sub
    Private Sub modOneNote_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles modOneNote.CheckedChanged
        If modOneNote.Checked = False Then
            cbOneNote.Enabled = False
        Else
            cbOneNote.Enabled = True

        End If
    End Sub
    ''' <summary>
    ''' Shared by every tweak control listed in Handles; sender is the control under the pointer,
    ''' and its ToolTip12 text is looked up.
    ''' </summary>
    Private Sub Tweak_MouseHover(sender As System.Object, e As System.EventArgs) Handles Button1.MouseHover, CheckBox4.MouseHover, CheckBox2.MouseHover, CheckBox1.MouseHover, disablesysrestore.MouseHover, autoendnonrespon.MouseHover, restartshellauto.MouseHover, disableautomaticfolderviewdis.MouseHover, disableupdatinggroup.MouseHover, showwindowsversion.MouseHover, enableautocolorization.MouseHover, disablefolderoptionsmenu.MouseHover, turnoffsearchindexer.MouseHover, disablewintime.MouseHover, disabletabletinout.MouseHover, disablewinsecuritycenterservice.MouseHover, disableadminshares.MouseHover, disablesnapins.MouseHover, disableautologon.MouseHover, disableencryptingfile.MouseHover, disableprefetchser.MouseHover, dontshowlowdisk.MouseHover, increasepriorityof.MouseHover, disableinfotipfor.MouseHover, EnabletheNetworkAdapterOnboardProcessor.MouseHover, Restrictaccessoveranonymousconnections.MouseHover, HidecomputerfromtheBrowserlist.MouseHover, DisablerecentsharesinNetworkPlaces.MouseHover, Preventnetworkautodiscovery.MouseHover, turnoffuser.MouseHover, turnoffautomatictermination.MouseHover, hidepreviewpane.MouseHover, disablesmooth.MouseHover, disableaeroshake.MouseHover, lastactivewindow.MouseHover, launchfoldersina.MouseHover, disableaerosnap.MouseHover, disableswitching.MouseHover, enablevirtualization.MouseHover, enableadminapproval.MouseHover, enabledetectionof.MouseHover, enableverbose.MouseHover, disablescriptingofjava.MouseHover, disableactivescripting.MouseHover, enablethirdparty.MouseHover, disablescriptdebug.MouseHover, showhttpserror.MouseHover, usesoftwarerendering.MouseHover, enabledom.MouseHover, enablesmartscreen.MouseHover, disableyouhavenew.MouseHover, enabletilelock.MouseHover, enableuserswitching.MouseHover, enablefirstsignin.MouseHover, dontreplacecmd.MouseHover, disablechanginglockscreenim.MouseHover, disablelockscr.MouseHover, usethosepicswhich.MouseHover, sevenonbattery.MouseHover, enableslideshow.MouseHover, disabletoastnotify.MouseHover, disablelookfor.MouseHover, showstatusbar.MouseHover, turnonsmartscreenfilterstore.MouseHover, disableaeropeek.MouseHover, disablecad.MouseHover, enablentlm2.MouseHover, setglobalnetworkoff.MouseHover, disabledefaultadminand.MouseHover, hideentire.MouseHover, restorelastopened.MouseHover, enablecheckbox.MouseHover, disablesuperfe.MouseHover, disableprinterspool.MouseHover, disablewinupdate.MouseHover, delpagefile.MouseHover, enableaccesstocamera.MouseHover, disableapptelemetry.MouseHover, disablepasswordreveal.MouseHover, disablewindowsfeedback.MouseHover, Disablewebsearch.MouseHover, disablehanddatasharing.MouseHover, disableandresetadid.MouseHover, disablebiometrics.MouseHover, Disablestepsrecorder.MouseHover, disableinventorycollector.MouseHover, disableonedrive.MouseHover, disablewindowsdefender.MouseHover, ShowRecentFiles.MouseHover, ShowFreqFolders.MouseHover, DisableWinUpdateSharing.MouseHover, disableapplicationtel.MouseHover, DisableWiFiSense.MouseHover, DisableSyncSettings.MouseHover, useIncreasedTaskbarTransparency.MouseHover, inactivecolor.MouseHover, Label6.MouseHover, DisableQuickAction.MouseHover, DisableLocationAccess.MouseHover, DisableAppAccessCalender.MouseHover, DisableAppAccessCamera.MouseHover, DisableAppAccessMicrophone.MouseHover, DisableAppAccessMessages.MouseHover, DisableAppAccessUserAccount.MouseHover, EnableSharePage.MouseHover, DisableInkWorkspace.MouseHover, EnableAutoComplete.MouseHover, DisableTaskbarAndStartJumplists.MouseHover, CheckByDefaultDoForAllCurrent.MouseHover, GroupBox29.MouseHover, HideWinDefenderIcon.MouseHover, DisableLiveTiles.MouseHover, RemoveDuplicateDrive.MouseHover, ShowLibrariesBeforeThisPC.MouseHover, ShowOneDriveInNavPane.MouseHover, DisableTimeline.MouseHover, RemoveDoubleBlueArrows.MouseHover, DisableLoginScreenBlur.MouseHover, DisableEdgeTabPreloading.MouseHover, DisableEdgePreloading.MouseHover, ResetLiveTileCache.MouseHover, RestoreWindows10StyledCM.MouseHover, RemoveShowHiddenIconsArrowButton.MouseHover, HideFolderMergeConflicts.MouseHover, AlwaysShowIconsNeverThumbnails.MouseHover, DisplayFileIconOnThumbnails.MouseHover, DisplayFileTypeInformationOnFolderTips.MouseHover, HideProtectedOSFiles.MouseHover, ShowDriveLetters.MouseHover, ShowPopupDescriptionForFolderAndDesktopItems.MouseHover, ShowEncryptedOrCompressedNTFSFilesInColor.MouseHover, UseSharingWizard.MouseHover, IncreaseJumpListItems.MouseHover, DisableAllBackgroundApps.MouseHover, EnableStickers.MouseHover, RemoveWindowsSpotlightLearnMore.MouseHover, DisableWindowsStartupSound.MouseHover, EnableAutomaticRegistryBackups.MouseHover, IncreaseSystemRestorePointsFrequency.MouseHover
        ' The hover text is the control's ToolTip12 entry, and a control without one yields an
        ' empty string. InfoBar is updated only while it is visible. The controls listed here pair
        ' with those in Tweak_MouseLeave, which puts the placeholder back.
        tooltip.Text = ToolTip12.GetToolTip(sender)
        If InfoBar.Visible Then
            InfoBar.Description.Text = ToolTip12.GetToolTip(sender)

        End If
    End Sub
    Private Sub Tweak_MouseLeave(sender As Object, e As System.EventArgs) Handles Button1.MouseLeave, CheckBox4.MouseLeave, CheckBox2.MouseLeave, CheckBox1.MouseLeave, disablesysrestore.MouseLeave, autoendnonrespon.MouseLeave, restartshellauto.MouseLeave, disableautomaticfolderviewdis.MouseLeave, disableupdatinggroup.MouseLeave, showwindowsversion.MouseLeave, enableautocolorization.MouseLeave, disablefolderoptionsmenu.MouseLeave, turnoffsearchindexer.MouseLeave, disablewintime.MouseLeave, disabletabletinout.MouseLeave, disablewinsecuritycenterservice.MouseLeave, disableadminshares.MouseLeave, disablesnapins.MouseLeave, disableautologon.MouseLeave, disableencryptingfile.MouseLeave, disableprefetchser.MouseLeave, dontshowlowdisk.MouseLeave, increasepriorityof.MouseLeave, disableinfotipfor.MouseLeave, EnabletheNetworkAdapterOnboardProcessor.MouseLeave, Restrictaccessoveranonymousconnections.MouseLeave, HidecomputerfromtheBrowserlist.MouseLeave, DisablerecentsharesinNetworkPlaces.MouseLeave, Preventnetworkautodiscovery.MouseLeave, turnoffuser.MouseLeave, turnoffautomatictermination.MouseLeave, hidepreviewpane.MouseLeave, disablesmooth.MouseLeave, disableaeroshake.MouseLeave, lastactivewindow.MouseLeave, launchfoldersina.MouseLeave, disableaerosnap.MouseLeave, disableswitching.MouseLeave, enablevirtualization.MouseLeave, enableadminapproval.MouseLeave, enabledetectionof.MouseLeave, enableverbose.MouseLeave, disablescriptingofjava.MouseLeave, disableactivescripting.MouseLeave, enablethirdparty.MouseLeave, disablescriptdebug.MouseLeave, showhttpserror.MouseLeave, usesoftwarerendering.MouseLeave, enabledom.MouseLeave, enablesmartscreen.MouseLeave, disableyouhavenew.MouseLeave, enabletilelock.MouseLeave, enableuserswitching.MouseLeave, enablefirstsignin.MouseLeave, dontreplacecmd.MouseLeave, disablechanginglockscreenim.MouseLeave, disablelockscr.MouseLeave, usethosepicswhich.MouseLeave, sevenonbattery.MouseLeave, enableslideshow.MouseLeave, disabletoastnotify.MouseLeave, disablelookfor.MouseLeave, showstatusbar.MouseLeave, turnonsmartscreenfilterstore.MouseLeave, disableaeropeek.MouseLeave, disablecad.MouseLeave, enablentlm2.MouseLeave, setglobalnetworkoff.MouseLeave, disabledefaultadminand.MouseLeave, hideentire.MouseLeave, restorelastopened.MouseLeave, enablecheckbox.MouseLeave, disablesuperfe.MouseLeave, disableprinterspool.MouseLeave, disablewinupdate.MouseLeave, delpagefile.MouseLeave, enableaccesstocamera.MouseLeave, disableapptelemetry.MouseLeave, disablepasswordreveal.MouseLeave, disablewindowsfeedback.MouseLeave, Disablewebsearch.MouseLeave, disablehanddatasharing.MouseLeave, disableandresetadid.MouseLeave, disablebiometrics.MouseLeave, Disablestepsrecorder.MouseLeave, disableinventorycollector.MouseLeave, disableonedrive.MouseLeave, disablewindowsdefender.MouseLeave, ShowRecentFiles.MouseLeave, ShowFreqFolders.MouseLeave, DisableWinUpdateSharing.MouseLeave, disableapplicationtel.MouseLeave, DisableWiFiSense.MouseLeave, DisableSyncSettings.MouseLeave, useIncreasedTaskbarTransparency.MouseLeave, inactivecolor.MouseLeave, Label6.MouseLeave, DisableQuickAction.MouseLeave, DisableLocationAccess.MouseLeave, DisableAppAccessCalender.MouseLeave, DisableAppAccessCamera.MouseLeave, DisableAppAccessMicrophone.MouseLeave, DisableAppAccessMessages.MouseLeave, DisableAppAccessUserAccount.MouseLeave, EnableSharePage.MouseLeave, DisableInkWorkspace.MouseLeave, EnableAutoComplete.MouseLeave, DisableTaskbarAndStartJumplists.MouseLeave, CheckByDefaultDoForAllCurrent.MouseLeave, GroupBox29.MouseLeave, HideWinDefenderIcon.MouseLeave, DisableLiveTiles.MouseLeave, RemoveDuplicateDrive.MouseLeave, ShowLibrariesBeforeThisPC.MouseLeave, ShowOneDriveInNavPane.MouseLeave, DisableTimeline.MouseLeave, RemoveDoubleBlueArrows.MouseLeave, DisableLoginScreenBlur.MouseLeave, DisableEdgeTabPreloading.MouseLeave, DisableEdgePreloading.MouseLeave, ResetLiveTileCache.MouseLeave, RestoreWindows10StyledCM.MouseLeave, RemoveShowHiddenIconsArrowButton.MouseLeave, HideFolderMergeConflicts.MouseLeave, AlwaysShowIconsNeverThumbnails.MouseLeave, DisplayFileIconOnThumbnails.MouseLeave, DisplayFileTypeInformationOnFolderTips.MouseLeave, HideProtectedOSFiles.MouseLeave, ShowDriveLetters.MouseLeave, ShowPopupDescriptionForFolderAndDesktopItems.MouseLeave, ShowEncryptedOrCompressedNTFSFilesInColor.MouseLeave, UseSharingWizard.MouseLeave, IncreaseJumpListItems.MouseLeave, DisableAllBackgroundApps.MouseLeave, EnableStickers.MouseLeave, RemoveWindowsSpotlightLearnMore.MouseLeave, DisableWindowsStartupSound.MouseLeave, EnableAutomaticRegistryBackups.MouseLeave, IncreaseSystemRestorePointsFrequency.MouseLeave
        ' Placeholder text restored whenever the pointer leaves any listed control. When InfoBar
        ' is shown, it copies the text from tooltip, so both display the same thing.
        tooltip.Text = "目前没有任何内容可显示。只需将鼠标悬停在支持的调整上即可查看其描述。"
        If InfoBar.Visible Then
            InfoBar.Description.Text = tooltip.Text
        End If
    End Sub

    Private Sub dism_Click(sender As System.Object, e As System.EventArgs) Handles dism.Click
        ' The work is handed to Utils.RepairWindowsSystemImage, with the tray icon passed as its
        ' argument.
        Utils.RepairWindowsSystemImage(NotifyIcon1)
    End Sub
    Private Sub LinkLabel2_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ' Opens a web address with the system's default handler for links.
        Process.Start("https://profiles.example/in/developer")

    End Sub

    Private Sub LinkLabel8_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        ' Only an Online line status runs the assessment; Offline and Unknown both fall through to
        ' the message box, and nothing is run.
        If SystemInformation.PowerStatus.PowerLineStatus = PowerLineStatus.Online Then

            ' Wait is True, so the UI thread blocks until winsat exits, and ShowWEIScore runs only
            ' after the assessment has finished.
            Shell("cmd.exe /c winsat formal -restart", AppWinStyle.NormalFocus, True)
            ShowWEIScore()

        Else
            MsgBox("请插入系统并重试。只有在设备插入电源时才能计算 WEI。", MsgBoxStyle.Exclamation, "UWT 4")
        End If
    End Sub

    ''' <summary>
    ''' Writes a binary value named Link into the Explorer key of both the current-user hive and the
    ''' local-machine hive. With On Error Resume Next, the HKEY_LOCAL_MACHINE write can fail for
    ''' lack of rights while the current-user write stays, and the balloon is still shown.
    ''' </summary>
    Private Sub removesuffix_Click(sender As System.Object, e As System.EventArgs) Handles removesuffix.Click

        On Error Resume Next
        Dim str As String = "00000000"
        ' buf holds one byte per two hex characters: an 8-character string gives an upper bound of
        ' 3, which is four bytes.
        Dim buf((str.Length \ 2) - 1) As Byte
        ' Each step parses a pair of hex digits with AllowHexSpecifier and stores it at index i \
        ' 2. With str.Length - 3 as the bound, i takes 0, 2 and 4, filling buf(0) to buf(2);
        ' buf(3) is not visited by the loop and keeps the default that a new Byte array holds.
        For i As Integer = 0 To str.Length - 3 Step 2
            Dim sub1 As String = str.Substring(i, 2)
            Dim d As Byte = Byte.Parse(sub1, System.Globalization.NumberStyles.AllowHexSpecifier)
            buf(i \ 2) = d
        Next
        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).SetValue("Link", buf, RegistryValueKind.Binary)
        My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).SetValue("Link", buf, RegistryValueKind.Binary)
        ' Explorer is restarted only when RestartExpAfter is checked; otherwise the change waits
        ' for Explorer's next start, as the balloon text suggests.
        If RestartExpAfter.Checked = True Then RestartExplorer()
        NotifyIcon1.ShowBalloonTip(5000, "成功！", "您已成功应用调整！您可能需要重启系统才能看到效果。", ToolTipIcon.Info)

    End Sub

End Class
