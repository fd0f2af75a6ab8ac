' Applies the state of the form's checkboxes and inputs to the Windows registry in three routines:
' shell context-menu entries, Internet Explorer settings and Edge settings. Each routine reads its
' controls and either writes or removes registry data, so running it again with unchanged controls
' leaves the registry in the same state. The routines share no state beyond the form's controls
' and the keys exposed by Locations, and none of them needs another to run first. Within a routine
' some statements create a parent key first, because later statements open that key by full path.
Partial Class App1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each branch either adds or removes one context-menu entry, so the result follows the
    ''' checkboxes and not earlier runs. For the New-menu items and the three GiveAccessTo values,
    ''' checked adds the entry. For IncludeInLibrary, ScanWithWindowsDef, Remove3DBuilder and
    ''' Edit3DPaint, checked removes it, so the meaning of each checkbox has to be kept in step with
    ''' its own branch.
    ''' </summary>
    Private Sub TabOtherContextMenus()
        ' With On Error Resume Next, a failing statement is skipped and the next one runs. A
        ' missing key (OpenSubKey returns Nothing) or a write refused under HKLM or HKCR therefore
        ' drops only that statement, and no error reaches the caller.
        On Error Resume Next
        ' Each New-menu pair passes the extension with its leading dot to CreateNewMenu or
        ' DeleteNewMenu; adding another file type means adding one more pair in the same dotted
        ' form.
        If NewVBS.Checked = True Then
            CreateNewMenu(".vbs")
        Else
            DeleteNewMenu(".vbs")
        End If
        If NewREG.Checked = True Then
            CreateNewMenu(".reg")

        Else
            DeleteNewMenu(".reg")
        End If
        If NewBAT.Checked = True Then
            CreateNewMenu(".bat")

        Else
            DeleteNewMenu(".bat")
        End If
        If NewPS1.Checked = True Then
            CreateNewMenu(".ps1")

        Else
            DeleteNewMenu(".ps1")
        End If
        If NewCMD.Checked = True Then
            CreateNewMenu(".cmd")

        Else
            DeleteNewMenu(".cmd")
        End If
        If NewBitmap.Checked = True Then
            CreateNewMenu(".bmp")

        Else
            DeleteNewMenu(".bmp")
        End If
        If NewCompressed.Checked = True Then
            CreateNewMenu(".zip")

        Else
            DeleteNewMenu(".zip")
        End If
        If NewRTF.Checked = True Then
            CreateNewMenu(".rtf")

        Else
            DeleteNewMenu(".rtf")
        End If
        If NewTextDocument.Checked = True Then
            CreateNewMenu(".txt")

        Else
            DeleteNewMenu(".txt")
        End If


        ' These three branches toggle whether a value named by the GUID exists under
        ' Locations.GiveAccessTo, and its data is an empty string. DeleteValue with False does not
        ' throw if the value is already gone, so unchecking twice is harmless.
        If ShareOCM.Checked = True Then
            Locations.GiveAccessTo.SetValue("{e2bf9676-5f8f-435c-97eb-11607a5bedf7}", "")
        Else
            Locations.GiveAccessTo.DeleteValue("{e2bf9676-5f8f-435c-97eb-11607a5bedf7}", False)
        End If
        If RestorePreviousVersions.Checked = True Then
            Locations.GiveAccessTo.SetValue("{596AB062-B4D2-4215-9F74-E9109B0A8153}", "")
        Else
            Locations.GiveAccessTo.DeleteValue("{596AB062-B4D2-4215-9F74-E9109B0A8153}", False)
        End If
        If GiveAccessTo.Checked = True Then
            Locations.GiveAccessTo.SetValue("{f81e9010-6ea4-11ce-a7ff-00aa003ca9f6}", "")
        Else
            Locations.GiveAccessTo.DeleteValue("{f81e9010-6ea4-11ce-a7ff-00aa003ca9f6}", False)
        End If
        ' Checked deletes the Library Location subkey tree, and unchecked recreates it with the
        ' GUID as its default value. CreateSubKey opens the key if it already exists, so a repeat
        ' run only overwrites that default value.
        If IncludeInLibrary.Checked = True Then
            Locations.FolderContextMenuHandlers.DeleteSubKeyTree("Library Location", False)
        Else
            Locations.FolderContextMenuHandlers.CreateSubKey("Library Location").SetValue("", "{3dad6c5d-2167-4cae-9914-f99e41c12cfa}")
        End If
        ' Both branches open the HKLM Shell Extensions key for writing, so they need write access
        ' to HKLM; without it the open fails and the statement is skipped. CreateSubKey makes
        ' Blocked on demand, and casttodeviceval supplies the value name, written with empty data
        ' when checked and removed otherwise.
        If CastToDevice.Checked = True Then
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Shell Extensions", True).CreateSubKey("Blocked").SetValue(casttodeviceval, "")
        Else
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Shell Extensions", True).CreateSubKey("Blocked").DeleteValue(casttodeviceval, False)
        End If
        ' These two locals serve the T3D Print branch first and are reassigned before the 3D Edit
        ' branch, so the T3D Print block must stay above that reassignment.
        Dim MUI3dPrint As String = "@%SystemRoot%\\\\system32\\\\PrintDialogs3D.dll,-5039"
        Dim shell3Dprint As String = "{1A68CF90-753A-4523-A4A4-40CAB4BC6EFF}"
        ' Checked removes the whole CLSID subtree for this GUID, and DeleteSubKeyTree with False
        ' ignores a subtree that is already absent; unchecked rebuilds the subtree piece by piece.
        If ScanWithWindowsDef.Checked = True Then
            My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID", True).DeleteSubKeyTree("{09A47860-11B0-4DA5-AFA5-26D86198A780}", False)
        Else
            ' The key is created here and then opened writable into scanwithdef, so its subkeys
            ' and values can be written through that handle.
            My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID", True).CreateSubKey("{09A47860-11B0-4DA5-AFA5-26D86198A780}")
            Dim scanwithdef As Microsoft.Win32.RegistryKey = My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID", True).OpenSubKey("{09A47860-11B0-4DA5-AFA5-26D86198A780}", True)
            ' The InprocServer32 default value holds the DLL path. ThreadingModel goes into the
            ' same subkey, which is reopened writable because the key returned by CreateSubKey is
            ' not kept.
            scanwithdef.CreateSubKey("InprocServer32").SetValue("", "C:\Program Files\Windows Defender\shellext.dll")
            scanwithdef.OpenSubKey("InprocServer32", True).SetValue("ThreadingModel", "Apartment")
            scanwithdef.CreateSubKey("Version").SetValue("", "4.0.0106.0")
        End If
        ' The removal path opens each SystemFileAssociations Shell key directly, while the restore
        ' path goes through reg3DBuilder; both cover bmp, png, jpg and jpeg.
        If Remove3DBuilder.Checked = True Then
            My.Computer.Registry.ClassesRoot.OpenSubKey("SystemFileAssociations\.bmp\Shell", True).DeleteSubKeyTree("T3D Print", False)
            My.Computer.Registry.ClassesRoot.OpenSubKey("SystemFileAssociations\.png\Shell", True).DeleteSubKeyTree("T3D Print", False)
            My.Computer.Registry.ClassesRoot.OpenSubKey("SystemFileAssociations\.jpg\Shell", True).DeleteSubKeyTree("T3D Print", False)
            My.Computer.Registry.ClassesRoot.OpenSubKey("SystemFileAssociations\.jpeg\Shell", True).DeleteSubKeyTree("T3D Print", False)
        Else
            ' Each extension gets a T3D Print key whose default value is the display string, plus
            ' a Command subkey whose DelegateExecute holds the GUID. CreateSubKey on the nested
            ' path T3D Print\Command also creates any missing intermediate key.
            reg3DBuilder("bmp").CreateSubKey("T3D Print").SetValue("", MUI3dPrint)
            reg3DBuilder("jpg").CreateSubKey("T3D Print").SetValue("", MUI3dPrint)
            reg3DBuilder("png").CreateSubKey("T3D Print").SetValue("", MUI3dPrint)
            reg3DBuilder("jpeg").CreateSubKey("T3D Print").SetValue("", MUI3dPrint)
            reg3DBuilder("jpeg").CreateSubKey("T3D Print\Command").SetValue("DelegateExecute", shell3Dprint)
            reg3DBuilder("png").CreateSubKey("T3D Print\Command").SetValue("DelegateExecute", shell3Dprint)
            reg3DBuilder("jpg").CreateSubKey("T3D Print\Command").SetValue("DelegateExecute", shell3Dprint)
            reg3DBuilder("bmp").CreateSubKey("T3D Print\Command").SetValue("DelegateExecute", shell3Dprint)
        End If
        ' The locals are reassigned for the 3D Edit entries. The label uses the shell's @path,-id
        ' indirect string form, and in the command "%1" is the shell placeholder that is replaced
        ' by the selected file's path.
        MUI3dPrint = "@%SystemRoot%\system32\mspaint.exe,-59500"
        shell3Dprint = "%SystemRoot%\system32\mspaint.exe ""%1"" /ForceBootstrapPaint3D"
        ' Checked deletes 3D Edit for eleven extensions, and DeleteSubKeyTree with False skips any
        ' extension that lacks it. The unchecked branch below writes the same eleven extensions,
        ' and the two lists must stay matched so that toggling fully undoes itself.
        If Edit3DPaint.Checked = True Then
            reg3DBuilder("bmp").DeleteSubKeyTree("3D Edit", False)
            reg3DBuilder("jpg").DeleteSubKeyTree("3D Edit", False)
            reg3DBuilder("png").DeleteSubKeyTree("3D Edit", False)
            reg3DBuilder("jpeg").DeleteSubKeyTree("3D Edit", False)
            reg3DBuilder("tif").DeleteSubKeyTree("3D Edit", False)
            reg3DBuilder("tiff").DeleteSubKeyTree("3D Edit", False)
            reg3DBuilder("jpe").DeleteSubKeyTree("3D Edit", False)
            reg3DBuilder("jfif").DeleteSubKeyTree("3D Edit", False)
            reg3DBuilder("gif").DeleteSubKeyTree("3D Edit", False)
            reg3DBuilder("3mf").DeleteSubKeyTree("3D Edit", False)
            reg3DBuilder("fbx").DeleteSubKeyTree("3D Edit", False)


        Else
            ' The command is stored as ExpandString so %SystemRoot% is expanded when the shell
            ' reads it; the label is written as a plain string.
            reg3DBuilder("jpeg").CreateSubKey("3D Edit").SetValue("", MUI3dPrint)
            reg3DBuilder("jpeg").CreateSubKey("3D Edit\Command").SetValue("", shell3Dprint, Microsoft.Win32.RegistryValueKind.ExpandString)
            reg3DBuilder("jpg").CreateSubKey("3D Edit").SetValue("", MUI3dPrint)
            reg3DBuilder("jpg").CreateSubKey("3D Edit\Command").SetValue("", shell3Dprint, Microsoft.Win32.RegistryValueKind.ExpandString)
            reg3DBuilder("png").CreateSubKey("3D Edit").SetValue("", MUI3dPrint)
            reg3DBuilder("png").CreateSubKey("3D Edit\Command").SetValue("", shell3Dprint, Microsoft.Win32.RegistryValueKind.ExpandString)
            reg3DBuilder("bmp").CreateSubKey("3D Edit").SetValue("", MUI3dPrint)
            reg3DBuilder("bmp").CreateSubKey("3D Edit\Command").SetValue("", shell3Dprint, Microsoft.Win32.RegistryValueKind.ExpandString)
            reg3DBuilder("tif").CreateSubKey("3D Edit").SetValue("", MUI3dPrint)
            reg3DBuilder("tif").CreateSubKey("3D Edit\Command").SetValue("", shell3Dprint, Microsoft.Win32.RegistryValueKind.ExpandString)
            reg3DBuilder("tiff").CreateSubKey("3D Edit").SetValue("", MUI3dPrint)
            reg3DBuilder("tiff").CreateSubKey("3D Edit\Command").SetValue("", shell3Dprint, Microsoft.Win32.RegistryValueKind.ExpandString)
            reg3DBuilder("jpe").CreateSubKey("3D Edit").SetValue("", MUI3dPrint)
            reg3DBuilder("jpe").CreateSubKey("3D Edit\Command").SetValue("", shell3Dprint, Microsoft.Win32.RegistryValueKind.ExpandString)
            reg3DBuilder("jfif").CreateSubKey("3D Edit").SetValue("", MUI3dPrint)
            reg3DBuilder("jfif").CreateSubKey("3D Edit\Command").SetValue("", shell3Dprint, Microsoft.Win32.RegistryValueKind.ExpandString)
            reg3DBuilder("gif").CreateSubKey("3D Edit").SetValue("", MUI3dPrint)
            reg3DBuilder("gif").CreateSubKey("3D Edit\Command").SetValue("", shell3Dprint, Microsoft.Win32.RegistryValueKind.ExpandString)
            reg3DBuilder("3mf").CreateSubKey("3D Edit").SetValue("", MUI3dPrint)
            reg3DBuilder("3mf").CreateSubKey("3D Edit\Command").SetValue("", shell3Dprint, Microsoft.Win32.RegistryValueKind.ExpandString)
            reg3DBuilder("fbx").CreateSubKey("3D Edit").SetValue("", MUI3dPrint)
            reg3DBuilder("fbx").CreateSubKey("3D Edit\Command").SetValue("", shell3Dprint, Microsoft.Win32.RegistryValueKind.ExpandString)
        End If

    End Sub

    ''' <summary>
    ''' Writes Internet Explorer preferences under HKCU from the form's controls. Most options are
    ''' written in both branches, as yes/no strings or 1/0 DWords, so unchecking leaves an explicit
    ''' off value. Only MaxConnectionsPer1_0Server and AlwaysShowMenus are deleted when unchecked.
    ''' </summary>
    Public Sub IETab()
        On Error Resume Next
        ' The homepage text is stored as it stands, so an empty box writes an empty Start Page.
        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).SetValue("Start Page", homepage.Text, Microsoft.Win32.RegistryValueKind.String)
        ' MINIE and Internet Settings are created first because later statements open them by full
        ' path with OpenSubKey. For a missing key that returns Nothing, and the write would then
        ' be skipped without any error.
        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True).CreateSubKey("MINIE")
        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion", True).CreateSubKey("Internet Settings")
        If speedupie.Checked = True Then
            ' SetValue converts the string "10" to a DWord of 10 because the kind is given
            ' explicitly.
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings", True).SetValue("MaxConnectionsPer1_0Server", "10", Microsoft.Win32.RegistryValueKind.DWord)

        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings", True).DeleteValue("MaxConnectionsPer1_0Server", False)
        End If
        If showtabsbelowaddress.Checked = True Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\MINIE", True).SetValue("ShowTabsBelowAddressBar", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\MINIE", True).SetValue("ShowTabsBelowAddressBar", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If
        If usecleartype.Checked = True Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).SetValue("UseClearType", "yes", Microsoft.Win32.RegistryValueKind.String)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).SetValue("UseClearType", "no", Microsoft.Win32.RegistryValueKind.String)
        End If
        If notifywhendownloadcompletes.Checked = True Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).SetValue("NotifyDownloadComplete", "yes", Microsoft.Win32.RegistryValueKind.String)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).SetValue("NotifyDownloadComplete", "no", Microsoft.Win32.RegistryValueKind.String)
        End If
        If autohidetabbar.Checked = True Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).SetValue("Autohide", "yes", Microsoft.Win32.RegistryValueKind.String)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).SetValue("Autohide", "no", Microsoft.Win32.RegistryValueKind.String)
        End If
        If loadinfullscreen.Checked = True Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).SetValue("Fullscreen", "yes", Microsoft.Win32.RegistryValueKind.String)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).SetValue("Fullscreen", "no", Microsoft.Win32.RegistryValueKind.String)
        End If
        ' Zones\3 is created before the two zone values below open it by full path.
        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings", True).CreateSubKey("Zones").CreateSubKey("3")
        ' The numeric-looking names 1402 and 1400 are value-name strings under Zones\3; each gets
        ' a DWord of 3 when its box is checked and 0 when not.
        If disablescriptingofjava.Checked = True Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings\Zones\3", True).SetValue("1402", 3, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings\Zones\3", True).SetValue("1402", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If
        If disableactivescripting.Checked = True Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings\Zones\3", True).SetValue("1400", 3, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings\Zones\3", True).SetValue("1400", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If
        ' Cache is created for the same reason as Zones. In the branch that follows, checked
        ' writes Persistent as 0 and unchecked writes 1.
        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings", True).CreateSubKey("Cache")
        If clearcacheon.Checked = True Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings\Cache", True).SetValue("Persistent", 0, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings\Cache", True).SetValue("Persistent", 1, Microsoft.Win32.RegistryValueKind.DWord)
        End If
        ' PhishingFilter, Download, BrowserEmulation, CaretBrowsing and TabbedBrowsing are reached
        ' through CreateSubKey on the parent key, which opens or creates them, so these writes do
        ' not depend on those keys already existing.
        If enablesmartscreen.Checked = True Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True).CreateSubKey("PhishingFilter").SetValue("EnabledV9", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True).CreateSubKey("PhishingFilter").SetValue("EnabledV9", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If
        If allowrunningexec.Checked = True Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True).CreateSubKey("Download").SetValue("RunInvalidSignatures", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True).CreateSubKey("Download").SetValue("RunInvalidSignatures", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If
        ' CheckExeSignatures is written as a yes/no string, while RunInvalidSignatures under the
        ' same Download key is a DWord; each value keeps the kind written here.
        If checkexecsign.Checked = True Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True).CreateSubKey("Download").SetValue("CheckExeSignatures", "yes", Microsoft.Win32.RegistryValueKind.String)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True).CreateSubKey("Download").SetValue("CheckExeSignatures", "no", Microsoft.Win32.RegistryValueKind.String)
        End If
        If enableautoim.Checked = True Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).SetValue("Enable AutoImageResize", "yes", Microsoft.Win32.RegistryValueKind.String)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).SetValue("Enable AutoImageResize", "no", Microsoft.Win32.RegistryValueKind.String)
        End If
        If enabledom.Checked = True Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).SetValue("DOMStorage", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).SetValue("DOMStorage", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If
        If enablesomooth.Checked = True Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).SetValue("SmoothScroll", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).SetValue("SmoothScroll", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If
        If usesoftwarerendering.Checked = True Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).SetValue("UseSWRender", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).SetValue("UseSWRender", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If
        If showhttpserror.Checked = True Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).SetValue("Friendly http errors", "yes", Microsoft.Win32.RegistryValueKind.String)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).SetValue("Friendly http errors", "no", Microsoft.Win32.RegistryValueKind.String)
        End If
        If disablescriptdebug.Checked = True Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).SetValue("DisableScriptDebuggerIE", "yes", Microsoft.Win32.RegistryValueKind.String)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).SetValue("DisableScriptDebuggerIE", "no", Microsoft.Win32.RegistryValueKind.String)
        End If
        If enabledonottrac.Checked = True Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).SetValue("DoNotTrack", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).SetValue("DoNotTrack", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If
        If enablethirdparty.Checked = True Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).SetValue("Enable Browser Extensions", "yes", Microsoft.Win32.RegistryValueKind.String)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True).SetValue("Enable Browser Extensions", "no", Microsoft.Win32.RegistryValueKind.String)
        End If
        ' For MSCompatibilityMode, checked writes 0 and unchecked writes 1.
        If disablecompati.Checked = True Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True).CreateSubKey("BrowserEmulation").SetValue("MSCompatibilityMode", 0, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True).CreateSubKey("BrowserEmulation").SetValue("MSCompatibilityMode", 1, Microsoft.Win32.RegistryValueKind.DWord)
        End If
        If enablecaret.Checked = True Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True).CreateSubKey("CaretBrowsing").SetValue("EnableOnStartup", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True).CreateSubKey("CaretBrowsing").SetValue("EnableOnStartup", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If
        If warnonclosingmultiple.Checked = True Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True).CreateSubKey("TabbedBrowsing").SetValue("WarnOnClose", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True).CreateSubKey("TabbedBrowsing").SetValue("WarnOnClose", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If
        ' Suggested Sites is opened, not created. If it is absent, OpenSubKey returns Nothing and
        ' the write is skipped without error.
        If enablesuggeste.Checked = True Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Suggested Sites", True).SetValue("Enabled", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Suggested Sites", True).SetValue("Enabled", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If
        ' The policy key Internet Explorer\Main is created under Software\Policies\Microsoft
        ' before the branch opens it. Unchecking deletes AlwaysShowMenus with False, so a missing
        ' value is not an error.
        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft", True).CreateSubKey("Internet Explorer").CreateSubKey("Main")
        If enablemenubar.Checked = True Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True).SetValue("AlwaysShowMenus", 1, Microsoft.Win32.RegistryValueKind.DWord)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True).DeleteValue("AlwaysShowMenus", False)
        End If
    End Sub
    ''' <summary>
    ''' The sidebar flag is written through Locations.EdgeCurrUser, and the remaining settings go
    ''' under the per-user AppContainer storage key for the Edge package. TabbedBrowsing is opened
    ''' or created by CreateSubKey on every write.
    ''' </summary>
    Public Sub TabEdge()
        On Error Resume Next
        ' The inline If gives 0 when the box is checked and 1 when it is not; because the result
        ' is an Integer, SetValue stores it as a DWord.
        Locations.EdgeCurrUser.SetValue("HubsSidebarEnabled", If(RemoveBingButtonAndSidebar.Checked = True, 0, 1))
        ' Both delays are taken straight from the controls' Value, and SetValue infers the
        ' registry kind from that value's type.
        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE\Classes\Local Settings\Software\Microsoft\Windows\CurrentVersion\AppContainer\Storage\microsoft.microsoftedge_8wekyb3d8bbwe\MicrosoftEdge", True).CreateSubKey("TabbedBrowsing").SetValue("TabPeekShowDelay", TabPreShowDelay.Value)
        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE\Classes\Local Settings\Software\Microsoft\Windows\CurrentVersion\AppContainer\Storage\microsoft.microsoftedge_8wekyb3d8bbwe\MicrosoftEdge", True).CreateSubKey("TabbedBrowsing").SetValue("TabPeekHideDelay", TabPreHideDelay.Value)
        ' TabPeekEnabled is the opposite of the checkbox: 0 when checked, 1 when not.
        If DisableEdgeTabPre.Checked = True Then
            My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE\Classes\Local Settings\Software\Microsoft\Windows\CurrentVersion\AppContainer\Storage\microsoft.microsoftedge_8wekyb3d8bbwe\MicrosoftEdge", True).CreateSubKey("TabbedBrowsing").SetValue("TabPeekEnabled", 0)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE\Classes\Local Settings\Software\Microsoft\Windows\CurrentVersion\AppContainer\Storage\microsoft.microsoftedge_8wekyb3d8bbwe\MicrosoftEdge", True).CreateSubKey("TabbedBrowsing").SetValue("TabPeekEnabled", 1)
        End If
        ' Main is opened rather than created, so if the Edge storage key lacks it the write is
        ' skipped without error. Registry paths ignore case, so "Software" here reaches the same
        ' key as "SOFTWARE" above.
        If DoYouWantToCloseAllTabs.Checked = True Then
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Classes\Local Settings\Software\Microsoft\Windows\CurrentVersion\AppContainer\Storage\microsoft.microsoftedge_8wekyb3d8bbwe\MicrosoftEdge\Main", True).SetValue("AskToCloseAllTabs", 1)
        Else
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Classes\Local Settings\Software\Microsoft\Windows\CurrentVersion\AppContainer\Storage\microsoft.microsoftedge_8wekyb3d8bbwe\MicrosoftEdge\Main", True).SetValue("AskToCloseAllTabs", 0)
        End If
    End Sub

End Class
