' Loads a saved INI settings file back into the tweaker's form controls and can then apply it.
' Import_Click asks for the file, runs one Import routine per section in a fixed order, and runs
' the Tab routines and an optional Explorer restart only when the user confirms. Each section
' passes literal key strings with the check box they belong to to ImportFun. Sections that need
' values then reread the chosen file (imp.FileName) line by line and copy the text after '=' into
' combo boxes, text boxes, sliders or number boxes. Lines are matched with a case-sensitive
' substring test rather than a parsed key, and within a section the last matching line decides the
' value.
Imports System.IO
Imports System.Security.Permissions
Imports System.Drawing.Drawing2D
Partial Public Class App1
    Inherits Form

    ''' <summary>
    ''' Handles the Import button. The section imports run with no error handling, so an exception
    ''' in one of them ends the handler: earlier sections are already loaded into the controls and
    ''' later ones stay as they were.
    ''' </summary>
    Private Sub Import_Click(sender As Object, e As EventArgs) Handles Import.Click
        ' Only .ini files are offered. The chosen path stays in imp.FileName, which the Import
        ' routines below reread, so the dialog must have returned OK before they run.
        imp.Filter = "INI Files|*.ini"
        ' Cancel leaves every control and the registry as they were.
        If imp.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            '选项卡
            ImportTaskbar()
            ImportFileExplorer()
            ImportUniversalUI()
            ImportWindows10()
            ImportThisPC()
            ImportUserAccounts()
            ImportPerformance()
            ImportSecurity()
            ImportPrivacy()
            ImportIE()
            ImportUniversalContext()
            ImportDCM()
            ImportDCM2()
            ImportOtherContextMenu()
            ImportAdditional()
            ImportEdge()
            ImportOtherCustomization()

            ' Importing only updates the form. Answering No writes nothing to the registry, and
            ' the imported values stay in the controls until each section is applied.
            If MsgBox("导入成功！您想立即应用新设置吗？" + Environment.NewLine + Environment.NewLine + "请注意，如果您不立即应用，则需要打开每个部分并点击““应用调整””来应用它们。", vbYesNo + vbInformation) = MsgBoxResult.Yes Then
                ' Button7_Click_1 is handed the same sender and event arguments, and it runs
                ' before the marker value and the registry keys below are written.
                Button7_Click_1(sender, e)
                ' Records an Applied value of 1 under HKCU\Software\Ultimate Windows Tweaker.
                ' CreateSubKey opens the key if it already exists, so repeating an import does not
                ' fail here.
                My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).CreateSubKey("Ultimate Windows Tweaker").SetValue("Applied", 1)
                ' OpenSubKey returns Nothing for a missing key, while CreateSubKey either opens or
                ' creates. These calls make sure WindowMetrics, Policies\Explorer and
                ' ImmersiveShell\EdgeUi exist before the Tab routines run. Their parent keys must
                ' already exist for the chained calls to succeed.
                My.Computer.Registry.CurrentUser.OpenSubKey("Control Panel\Desktop", True).CreateSubKey("WindowMetrics")
                My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies", True).CreateSubKey("Explorer")
                ' The path is opened one level at a time with write access because CreateSubKey
                ' needs a writable parent key.
                My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).OpenSubKey("Microsoft", True).OpenSubKey("Windows", True).OpenSubKey("CurrentVersion", True).CreateSubKey("ImmersiveShell\EdgeUi")
                ' Each Tab routine applies one section from the current control values. Their
                ' order differs slightly from the import order, with Privacy before Security.
                TabTaskbar()
                TabFileExplorer()
                TabUniversalUI()
                TabWindows10()
                TabThisPC()
                TabUserAccounts()
                TabPerformance()
                TabPrivacy()
                TabSecurity()
                IETab()
                TabUniversalApps()
                TabDCM()
                TabDCM2()
                TabOtherContextMenus()
                TabAdditional()
                TabEdge()
                TabOtherCustomization()
                ' Explorer is restarted only after every section has been applied, and only when
                ' the option is ticked.
                If RestartExpAfter.Checked = True Then
                    RestartExplorer()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each call pairs a literal key text ending in '=True' with its check box. The text is written
    ''' out by hand, so renaming a control does not change its key, and the reverse is also true.
    ''' </summary>
    Private Sub ImportOtherContextMenu()
        ImportFun("NewRTF=True", NewRTF)
        ImportFun("NewTextDocument=True", NewTextDocument)
        ImportFun("NewCompressed=True", NewCompressed)
        ImportFun("NewBitmap=True", NewBitmap)
        ImportFun("NewVBS=True", NewVBS)
        ImportFun("NewCMD=True", NewCMD)
        ImportFun("NewBAT=True", NewBAT)
        ImportFun("NewREG=True", NewREG)
        ImportFun("NewPS1=True", NewPS1)
        ImportFun("Remove3DBuilder=True", Remove3DBuilder)
        ImportFun("ScanWithWindowsDef=True", ScanWithWindowsDef)
        ImportFun("Edit3DPaint=True", Edit3DPaint)
        ImportFun("CastToDevice=True", CastToDevice)
        ImportFun("GiveAccessTo=True", GiveAccessTo)
        ImportFun("IncludeInLibrary=True", IncludeInLibrary)
        ImportFun("RestorePreviousVersions=True", RestorePreviousVersions)
        ImportFun("ShareOCM=True", ShareOCM)
    End Sub
    Private Sub ImportEdge()
        ImportFun("RemoveBingButtonAndSidebar=True", RemoveBingButtonAndSidebar)
    End Sub
    Private Sub ImportAdditional()
        ImportFun("useautoplayforall=True", useautoplayforall)
        ImportFun("usesmalltaskbaricons=True", usesmalltaskbaricons)
        ImportFun("hideinactiveicons=True", hideinactiveicons)
        ImportFun("turnoffautomatictermination=True", turnoffautomatictermination)
        ImportFun("EnabletheNetworkAdapterOnboardProcessor=True", EnabletheNetworkAdapterOnboardProcessor)
        ImportFun("Preventnetworkautodiscovery=True", Preventnetworkautodiscovery)
        ImportFun("Restrictaccessoveranonymousconnections=True", Restrictaccessoveranonymousconnections)
        ImportFun("HidecomputerfromtheBrowserlist=True", HidecomputerfromtheBrowserlist)
        ImportFun("DisablerecentsharesinNetworkPlaces=True", DisablerecentsharesinNetworkPlaces)
        ImportFun("enablentlm2=True", enablentlm2)
        ImportFun("disabledefaultadminand=True", disabledefaultadminand)
        ImportFun("setglobalnetworkoff=True", setglobalnetworkoff)
        ImportFun("hideentire=True", hideentire)
    End Sub
    ''' <summary>
    ''' Unlike ImportDCM, this context-menu section imports check boxes only and does not reread the
    ''' file itself.
    ''' </summary>
    Private Sub ImportDCM2()
        ImportFun("SSearch=True", SSearch)
        ImportFun("SApps=True", SApps)
        ImportFun("wdopen=True", wdopen)
        ImportFun("wdquickscan=True", wdquickscan)
        ImportFun("wdfullscan=True", wdfullscan)
        ImportFun("wdupdate=True", wdupdate)
        ImportFun("wdsettings=True", wdsettings)
        ImportFun("addtakeownership=True", addtakeownership)
        ImportFun("addopencommand=True", addopencommand)
        ImportFun("addcopyto=True", addcopyto)
        ImportFun("addmoveto=True", addmoveto)
        ImportFun("SSystem=True", SSystem)
        ImportFun("SDevices=True", SDevices)
        ImportFun("SNetworkInternet=True", SNetworkInternet)
        ImportFun("SPersonalization=True", SPersonalization)
        ImportFun("SAccounts=True", SAccounts)
        ImportFun("STimeLang=True", STimeLang)
        ImportFun("SEaseOfAccess=True", SEaseOfAccess)
        ImportFun("SPrivacy=True", SPrivacy)
        ImportFun("SUpdateSecurity=True", SUpdateSecurity)
        ImportFun("SPhone=True", SPhone)
        ImportFun("SGaming=True", SGaming)
    End Sub

    ''' <summary>
    ''' Shared helper for 'name=value' lines. When the line contains name followed by '=', the
    ''' combo's SelectedItem is set to the text between the first and any second '='. Example: the
    ''' line 'cbCmdAdmin=X' with name 'cbCmdAdmin' selects the item 'X'.
    ''' </summary>
    Private Sub addDCMImport(ByVal line As String, ByVal name As String, ByVal combo As ComboBox)
        Dim State As String = ""

        ' Contains is a case-sensitive substring test, so the name may sit anywhere in the line.
        ' The helper runs once per line, so when several lines match, the last one decides the
        ' selection.
        If line.Contains(name + "=") Then
            ' Splitting on '=' keeps only the text up to any second '=', so a value holding '=' is
            ' cut there. A line ending in '=' gives an empty string.
            State = line.Split("=")(1)
            combo.SelectedItem = State
        End If
    End Sub

    ''' <summary>
    ''' Loads the desktop context-menu section: check boxes first, then one combo per entry from the
    ''' file. Some combos go through addDCMImport and the rest repeat the same logic inline; both
    ''' match lines the same way.
    ''' </summary>
    Private Sub ImportDCM()

        ImportFun("ScreenSnip=True", ScreenSnip)
        ImportFun("godmode=True", godmode)
        ImportFun("calculator=True", calculator)
        ImportFun("clearclipboard=True", clearclipboard)
        ImportFun("cmd1=True", cmd1)
        ImportFun("createrestorecontext=True", createrestorecontext)
        ImportFun("iecontext=True", iecontext)
        ImportFun("magnifier=True", magnifier)
        ImportFun("narrator=True", narrator)
        ImportFun("notepad=True", notepad)
        ImportFun("onscreen=True", onscreen)
        ImportFun("paint1=True", paint1)
        ImportFun("powershell=True", powershell)
        ImportFun("regedit=True", regedit)
        ImportFun("remotedesktop=True", remotedesktop)
        ImportFun("resmon=True", resmon)
        ImportFun("restartdesktop=True", restartdesktop)
        ImportFun("shutdowndesktop=True", shutdowndesktop)
        ImportFun("sleepdesktop=True", sleepdesktop)
        ImportFun("snipping=True", snipping)
        ImportFun("systemrestore=True", systemrestore)
        ImportFun("taskmgr=True", taskmgr)
        ImportFun("wmp=True", wmp)
        ImportFun("characterMap=True", characterMap)
        ImportFun("controlPanel=True", controlPanel)
        ImportFun("windowsUpdate=True", windowsUpdate)

        ImportFun("CMDAdmin=True", CMDAdmin)


        ' The whole file is read again here. imp.FileName still holds the path chosen in
        ' Import_Click.
        Dim contents() As String = System.IO.File.ReadAllLines(imp.FileName)
        Dim State As String = ""
        For Each line As String In contents
            ' Every combo key is tested against each line, and a line that matches none of them is
            ' ignored.
            addDCMImport(line, "cbScreenSnip", cbScreenSnip)

            addDCMImport(line, "cbCmdAdmin", cbCmdAdmin)
            addDCMImport(line, "cbCharacterMap", cbCharacterMap)
            addDCMImport(line, "cbControlPanel", cbControlPanel)
            addDCMImport(line, "cbWindowsUpdate", cbWindowsUpdate)

            ' The file keys in these inline blocks do not always equal the control names. For
            ' example, 'cbClearClipboard' fills cbclearclip, 'cbRegistryEditor' fills cbregedit
            ' and 'cbRemoteDesktop' fills cbremote. Keep the key strings when renaming controls.
            If line.Contains("cbgodmode=") Then
                State = line.Split("=")(1)
                cbgodmode.SelectedItem = State
            End If
            If line.Contains("cbcalculator=") Then
                State = line.Split("=")(1)
                cbcalculator.SelectedItem = State
            End If
            If line.Contains("cbClearClipboard=") Then
                State = line.Split("=")(1)
                cbclearclip.SelectedItem = State
            End If
            If line.Contains("cbCMD=") Then
                State = line.Split("=")(1)
                cbcmd.SelectedItem = State
            End If
            If line.Contains("cbCreateRestorePoint=") Then
                State = line.Split("=")(1)
                cbcreatecontext.SelectedItem = State
            End If
            If line.Contains("cbIE=") Then
                State = line.Split("=")(1)
                cbie.SelectedItem = State
            End If
            If line.Contains("cbMagnifier=") Then
                State = line.Split("=")(1)
                cbmagnifier.SelectedItem = State
            End If
            If line.Contains("cbNarrator=") Then
                State = line.Split("=")(1)
                cbnarrator.SelectedItem = State
            End If
            If line.Contains("cbNotepad=") Then
                State = line.Split("=")(1)
                cbnotepad.SelectedItem = State
            End If
            If line.Contains("cbPaint=") Then
                State = line.Split("=")(1)
                cbpaint.SelectedItem = State
            End If
            If line.Contains("cbOnScreen=") Then
                State = line.Split("=")(1)
                cbonscreen.SelectedItem = State
            End If
            If line.Contains("cbPowershell=") Then
                State = line.Split("=")(1)
                cbpowershell.SelectedItem = State
            End If
            If line.Contains("cbRegistryEditor=") Then
                State = line.Split("=")(1)
                cbregedit.SelectedItem = State
            End If
            If line.Contains("cbRemoteDesktop=") Then
                State = line.Split("=")(1)
                cbremote.SelectedItem = State
            End If
            If line.Contains("cbResourceMonitor=") Then
                State = line.Split("=")(1)
                cbresmon.SelectedItem = State
            End If
            If line.Contains("cbRestart=") Then
                State = line.Split("=")(1)
                cbrestart.SelectedItem = State
            End If
            If line.Contains("cbSleep=") Then
                State = line.Split("=")(1)
                cbsleep.SelectedItem = State
            End If
            If line.Contains("cbShutdown=") Then
                State = line.Split("=")(1)
                cbshutdown.SelectedItem = State
            End If
            If line.Contains("cbSnippingTool=") Then
                State = line.Split("=")(1)
                cbsnipping.SelectedItem = State
            End If
            If line.Contains("cbSystemRestore=") Then
                State = line.Split("=")(1)
                cbsystemrestore.SelectedItem = State
            End If
            If line.Contains("cbTaskManager=") Then
                State = line.Split("=")(1)
                cbtaskmgr.SelectedItem = State
            End If
            If line.Contains("cbWMP=") Then
                State = line.Split("=")(1)
                cbwmp.SelectedItem = State
            End If
        Next
    End Sub
    ''' <summary>
    ''' Universal-apps context section: check boxes keyed 'mod...' plus one combo per app keyed
    ''' 'cb...'. Case matters in both sets, e.g. the check-box key 'modSports' and the combo key
    ''' 'cbsports'.
    ''' </summary>
    Private Sub ImportUniversalContext()
        ImportFun("modnews=True", modnews)
        ImportFun("modgames=True", modgames)
        ImportFun("modtravel=True", modtravel)
        ImportFun("modweather=True", modweather)
        ImportFun("modmaps=True", modmaps)
        ImportFun("modSports=True", modSports)
        ImportFun("modpeople=True", modpeople)
        ImportFun("modCalender=True", modCalender)
        ImportFun("modmail=True", modmail)
        ImportFun("modVideo=True", modVideo)
        ImportFun("modmusic=True", modmusic)
        ImportFun("modStore=True", modStore)
        ImportFun("modfinance=True", modfinance)
        ImportFun("modreadinglist=True", modreadinglist)
        ImportFun("modEdge=True", modEdge)
        ImportFun("modSettings=True", modSettings)
        ImportFun("modAlarmsClock=True", modAlarmsClock)
        ImportFun("modOneNote=True", modOneNote)

        ' Rereads the file. State holds only the latest match and is overwritten by each hit,
        ' whichever combo it belongs to.
        Dim contents() As String = System.IO.File.ReadAllLines(imp.FileName)
        Dim State As String = ""
        For Each line As String In contents

            If line.Contains("cbnews=") Then
                State = line.Split("=")(1)
                cbnews.SelectedItem = State
            End If
            If line.Contains("cbgames=") Then
                State = line.Split("=")(1)
                cbgames.SelectedItem = State
            End If
            If line.Contains("cbtravel=") Then
                State = line.Split("=")(1)
                cbtravel.SelectedItem = State
            End If
            If line.Contains("cbweather=") Then
                State = line.Split("=")(1)
                cbweather.SelectedItem = State
            End If
            If line.Contains("cbmaps=") Then
                State = line.Split("=")(1)
                cbmaps.SelectedItem = State
            End If
            If line.Contains("cbsports=") Then
                State = line.Split("=")(1)
                cbsports.SelectedItem = State
            End If
            If line.Contains("cbpeople=") Then
                State = line.Split("=")(1)
                cbpeople.SelectedItem = State
            End If
            If line.Contains("cbcalender=") Then
                State = line.Split("=")(1)
                cbcalender.SelectedItem = State
            End If
            If line.Contains("cbmail=") Then
                State = line.Split("=")(1)
                cbmail.SelectedItem = State
            End If
            If line.Contains("cbvideo=") Then
                State = line.Split("=")(1)
                cbvideo.SelectedItem = State
            End If
            If line.Contains("cbmusic=") Then
                State = line.Split("=")(1)
                cbmusic.SelectedItem = State
            End If
            If line.Contains("cbstore=") Then
                State = line.Split("=")(1)
                cbstore.SelectedItem = State
            End If
            If line.Contains("cbfinance=") Then
                State = line.Split("=")(1)
                cbfinance.SelectedItem = State
            End If
            If line.Contains("cbreadinglist=") Then
                State = line.Split("=")(1)
                cbreadinglist.SelectedItem = State
            End If
            If line.Contains("cbedge=") Then
                State = line.Split("=")(1)
                cbedge.SelectedItem = State
            End If
            If line.Contains("cbSettings=") Then
                State = line.Split("=")(1)
                cbSettings.SelectedItem = State
            End If
            If line.Contains("cbAlarmsClock=") Then
                State = line.Split("=")(1)
                cbAlarmsClock.SelectedItem = State
            End If
            If line.Contains("cbOneNote=") Then
                State = line.Split("=")(1)
                cbOneNote.SelectedItem = State
            End If
        Next
    End Sub
    ''' <summary>
    ''' IE section: check boxes, then the home page text, which is the only value here read with its
    ''' embedded '=' signs kept.
    ''' </summary>
    Private Sub ImportIE()
        ImportFun("enablemenubar=True", enablemenubar)
        ImportFun("enablesuggeste=True", enablesuggeste)
        ImportFun("enablecaret=True", enablecaret)
        ImportFun("usecleartype=True", usecleartype)
        ImportFun("disablecompati=True", disablecompati)
        ImportFun("showtabsbelowaddress=True", showtabsbelowaddress)
        ImportFun("clearcacheon=True", clearcacheon)
        ImportFun("notifywhendownloadcompletes=True", notifywhendownloadcompletes)
        ImportFun("warnonclosingmultiple=True", warnonclosingmultiple)
        ImportFun("autohidetabbar=True", autohidetabbar)
        ImportFun("speedupie=True", speedupie)
        ImportFun("loadinfullscreen=True", loadinfullscreen)
        ImportFun("enabledonottrac=True", enabledonottrac)
        ImportFun("checkexecsign=True", checkexecsign)
        ImportFun("enableautoim=True", enableautoim)
        ImportFun("allowrunningexec=True", allowrunningexec)
        ImportFun("enablesomooth=True", enablesomooth)
        ImportFun("disableactivescripting=True", disableactivescripting)
        ImportFun("showhttpserror=True", showhttpserror)
        ImportFun("disablescriptingofjava=True", disablescriptingofjava)
        ImportFun("disablescriptdebug=True", disablescriptdebug)
        ImportFun("usesoftwarerendering=True", usesoftwarerendering)
        ImportFun("enabledom=True", enabledom)
        ImportFun("enablethirdparty=True", enablethirdparty)
        ImportFun("enablesmartscreen=True", enablesmartscreen)

        Dim contents() As String = System.IO.File.ReadAllLines(imp.FileName)
        Dim State As String = ""
        For Each line As String In contents

            ' All the text after the first '=' is kept, so a homepage value "a=b" stays "a=b".
            If line.Contains("homepage=") Then
                State = line.Split("=".ToCharArray(), 2)(1)

            End If
        Next
        ' The box is set after the loop, so the last 'homepage=' line wins. A file with no such
        ' line clears the box to an empty string.
        homepage.Text = State
    End Sub
    ''' <summary>
    ''' Privacy section: check boxes only, with no direct reading of the file.
    ''' </summary>
    Private Sub ImportPrivacy()
        ImportFun("disableapptelemetry=True", disableapptelemetry)
        ImportFun("DisableWinUpdateSharing=True", DisableWinUpdateSharing)
        ImportFun("disablebiometrics=True", disablebiometrics)
        ImportFun("disablewindowsfeedback=True", disablewindowsfeedback)
        ImportFun("disableandresetadid=True", disableandresetadid)
        ImportFun("disablepasswordreveal=True", disablepasswordreveal)
        ImportFun("disablehanddatasharing=True", disablehanddatasharing)
        ImportFun("Disablestepsrecorder=True", Disablestepsrecorder)
        ImportFun("Disablewebsearch=True", Disablewebsearch)
        ImportFun("disableinventorycollector=True", disableinventorycollector)
        ImportFun("disableapplicationtel=True", disableapplicationtel)
        ImportFun("DisableWiFiSense=True", DisableWiFiSense)
        ImportFun("DisableSyncSettings=True", DisableSyncSettings)
        ImportFun("DisableLocationAccess=True", DisableLocationAccess)
        ImportFun("DisableAppAccessCalender=True", DisableAppAccessCalender)
        ImportFun("DisableAppAccessCamera=True", DisableAppAccessCamera)
        ImportFun("DisableAppAccessMicrophone=True", DisableAppAccessMicrophone)
        ImportFun("DisableAppAccessMessages=True", DisableAppAccessMessages)
        ImportFun("DisableAppAccessUserAccount=True", DisableAppAccessUserAccount)

    End Sub
    ''' <summary>
    ''' Security section: check boxes only. The keys keep their spelling as written, such as
    ''' 'disablecontrlpanel' and 'disabletskmngr'.
    ''' </summary>
    Private Sub ImportSecurity()
        ImportFun("disableregedit=True", disableregedit)
        ImportFun("disableuseraccountcontrol=True", disableuseraccountcontrol)
        ImportFun("disablecontrlpanel=True", disablecontrlpanel)
        ImportFun("disabletheabilityofshutdown=True", disabletheabilityofshutdown)
        ImportFun("disabletskmngr=True", disabletskmngr)
        ImportFun("disabletheability=True", disabletheability)
        ImportFun("disablewinkeyshortcuts=True", disablewinkeyshortcuts)
        ImportFun("disablecmndprompt=True", disablecmndprompt)
        ImportFun("disablesysrestore=True", disablesysrestore)
        ImportFun("disablesnapins=True", disablesnapins)
        ImportFun("disableautologon=True", disableautologon)
        ImportFun("disablefolderoptionsmenu=True", disablefolderoptionsmenu)
        ImportFun("disableadminshares=True", disableadminshares)
        ImportFun("disableencryptingfile=True", disableencryptingfile)
        ImportFun("disableexplorercontextmenu=True", disableexplorercontextmenu)
        ImportFun("disablechangingwallpaper=True", disablechangingwallpaper)
        ImportFun("disableaccesstotaskbarcon=True", disableaccesstotaskbarcon)
        ImportFun("turnoffuser=True", turnoffuser)
        ImportFun("restrictaccesstotaskbarandstart=True", restrictaccesstotaskbarandstart)
        ImportFun("disabledisplayper=True", disabledisplayper)
        ImportFun("disablewinerrorreporting=True", disablewinerrorreporting)
        ImportFun("disablewinmobilitycenter=True", disablewinmobilitycenter)
        ImportFun("disablewindowsdefender=True", disablewindowsdefender)
        ImportFun("disableonedrive=True", disableonedrive)
        ImportFun("disablewinupdate=True", disablewinupdate)
        ImportFun("DisableTimeline=True", DisableTimeline)

    End Sub
    ''' <summary>
    ''' Performance section: check boxes, then three numeric values read from the file into
    ''' firstbar, secondbar and thirdbar.
    ''' </summary>
    Private Sub ImportPerformance()
        ' This call passes only the control, using the one-argument form of ImportFun without a
        ' key string.
        ImportFun(DisableAllBackgroundApps)
        ImportFun("DisableEdgePreloading=True", DisableEdgePreloading)
        ImportFun("DisableEdgeTabPreloading=True", DisableEdgeTabPreloading)
        ImportFun("autoendnonrespon=True", autoendnonrespon)
        ImportFun("disablewintime=True", disablewintime)
        ImportFun("restartshellauto=True", restartshellauto)
        ImportFun("disabletabletinout=True", disabletabletinout)
        ImportFun("disablewinsecuritycenterservice=True", disablewinsecuritycenterservice)
        ImportFun("disableautomaticfolderviewdis=True", disableautomaticfolderviewdis)
        ImportFun("disableprefetchser=True", disableprefetchser)
        ImportFun("turnoffsearchindexer=True", turnoffsearchindexer)
        ImportFun("disablesuperfe=True", disablesuperfe)
        ImportFun("increasepriorityof=True", increasepriorityof)
        ImportFun("disableprinterspool=True", disableprinterspool)
        ImportFun("disablesmooth=True", disablesmooth)
        Dim contents() As String = System.IO.File.ReadAllLines(imp.FileName)

        ' The three values start empty and are converted only after the whole file has been
        ' scanned.
        Dim firstbarValue As String = ""
        Dim secondbarValue As String = ""
        Dim thirdbarValue As String = ""
        For Each line As String In contents
            ' Each key takes the text between the first and any second '=', and the last matching
            ' line wins.
            If line.Contains("firstbar=") Then
                firstbarValue = line.Split("=")(1)

            End If
            If line.Contains("secondbar=") Then
                secondbarValue = line.Split("=")(1)

            End If
            If line.Contains("thirdbar=") Then
                thirdbarValue = line.Split("=")(1)

            End If
        Next
        ' The file must hold all three keys with numeric text, because CInt of an empty string
        ' throws and stops the import. A decimal text is rounded to even at .5: '2.5' becomes 2
        ' and '3.5' becomes 4.
        firstbar.Value = CInt(firstbarValue)
        secondbar.Value = CInt(secondbarValue)
        thirdbar.Value = CInt(thirdbarValue)
    End Sub
    ''' <summary>
    ''' User-accounts section: check boxes, two free-text values, a numeric notification value, and
    ''' a crash-behaviour combo chosen by a phrase search.
    ''' </summary>
    Private Sub ImportUserAccounts()
        ImportFun("CheckBox1=True", CheckBox1)
        ImportFun("CheckBox2=True", CheckBox2)
        ImportFun("CheckBox4=True", CheckBox4)
        ImportFun("disableupdatinggroup=True", disableupdatinggroup)
        ImportFun("disableswitching=True", disableswitching)
        ImportFun("enablevirtualization=True", enablevirtualization)
        ImportFun("enableadminapproval=True", enableadminapproval)
        ImportFun("enabledetectionof=True", enabledetectionof)
        ImportFun("enableverbose=True", enableverbose)
        ImportFun("disablecad=True", disablecad)

        Dim contents() As String = System.IO.File.ReadAllLines(imp.FileName)
        Dim parts() As String
        Dim textBox1Value As String = ""
        Dim richTextBox1Value As String = ""
        Dim notificationsValue As String = ""
        For Each line As String In contents

            ' The test is case-sensitive, which keeps 'Textbox1=' from matching inside
            ' 'Richtextbox1=' (lowercase t). Without that, the rich-text line would overwrite
            ' TextBox1's value.
            If line.Contains("Textbox1=") Then
                parts = line.Split("=")
                ' Only a line with exactly one '=' is used. 'Textbox1=a=b' splits into three parts
                ' and is skipped, which leaves any earlier value or an empty string.
                If parts.Length = 2 Then
                    textBox1Value = parts(1)
                End If
            End If

            If line.Contains("Richtextbox1=") Then
                parts = line.Split("=")
                If parts.Length = 2 Then
                    richTextBox1Value = parts(1)
                End If
            End If

            ' Unlike the two text keys, this one has no part-count check, so the text up to any
            ' second '=' is taken.
            If line.Contains("notificationsdisplay=") Then
                parts = line.Split("=")

                notificationsValue = parts(1)

            End If
        Next

        ' Both boxes are assigned even when the file has no line for them, so a missing key clears
        ' them.
        TextBox1.Text = textBox1Value
        RichTextBox1.Text = richTextBox1Value
        ' The file must contain a numeric notificationsdisplay value, because CInt of an empty
        ' string throws.
        notificationsdisplay.Value = CInt(notificationsValue)

        ' The whole file is read once more as a single string, and the phrase may appear on any
        ' line or inside any value. Any other content selects automatic restart.
        If My.Computer.FileSystem.ReadAllText(imp.FileName).Contains("Show BSOD (Blue Screen of death)") Then
            ComboBox1.SelectedItem = "Show BSOD (Blue Screen of death)"
        Else
            ComboBox1.SelectedItem = "Automatically restart"
        End If

    End Sub
    ''' <summary>
    ''' This-PC section: two groups of check boxes, with no direct reading of the file.
    ''' </summary>
    Private Sub ImportThisPC()
        ImportFun("systemthispc=True", systemthispc)
        ImportFun("actioncenterthispc=True", actioncenterthispc)
        ImportFun("poweroptions=True", poweroptions)
        ImportFun("sysrestorethispc=True", sysrestorethispc)
        ImportFun("networksharing=True", networksharing)
        ImportFun("displaythispc=True", displaythispc)
        ImportFun("folderoptionsthispc=True", folderoptionsthispc)
        ImportFun("onedrive=True", onedrive)
        ImportFun("troubleshootingthispc=True", troubleshootingthispc)
        ImportFun("controlpanelthispc=True", controlpanelthispc)
        ImportFun("programsandfeaturesthispc=True", programsandfeaturesthispc)
        ImportFun("Useraccountsthispc=True", Useraccountsthispc)
        ImportFun("recyclebinthispc=True", recyclebinthispc)
        ImportFun("personalizationthispc=True", personalizationthispc)

        ImportFun("desktopthispc=True", desktopthispc)
        ImportFun("documentsthispc=True", documentsthispc)
        ImportFun("downloadsthispc=True", downloadsthispc)
        ImportFun("musicthispc=True", musicthispc)
        ImportFun("picturesthispc=True", picturesthispc)
        ImportFun("videosthispc=True", videosthispc)
        ImportFun("ObjectsThisPC=True", ObjectsThisPC)
    End Sub
    ''' <summary>
    ''' Every call here uses the one-argument form of ImportFun, passing only the control, so no key
    ''' string appears in this routine.
    ''' </summary>
    Private Sub ImportOtherCustomization()
        ImportFun(DisableWindowsStartupSound)
        ImportFun(EnableAutomaticRegistryBackups)
        ImportFun(IncreaseSystemRestorePointsFrequency)
        ImportFun(HideFolderMergeConflicts)
        ImportFun(AlwaysShowIconsNeverThumbnails)

        ImportFun(DisplayFileIconOnThumbnails)
        ImportFun(DisplayFileTypeInformationOnFolderTips)
        ImportFun(HideProtectedOSFiles)
        ImportFun(ShowDriveLetters)
        ImportFun(ShowPopupDescriptionForFolderAndDesktopItems)
        ImportFun(UseSharingWizard)
        ImportFun(ShowEncryptedOrCompressedNTFSFilesInColor)


    End Sub
    ''' <summary>
    ''' Windows 10 section: a mix of one- and two-argument ImportFun calls, then two delay values
    ''' that each feed a slider and a number box.
    ''' </summary>
    Public Sub ImportWindows10()
        ImportFun(IncreaseJumpListItems)
        ImportFun(RemoveWindowsSpotlightLearnMore)
        ImportFun(EnableStickers)
        ImportFun("EnableAccentForTitleBarsAndWindowBorders=True", EnableAccentForTitleBarsAndWindowBorders)
        ImportFun("EnableAccentColorForStartAndTaskbar=True", EnableAccentColorForStartAndTaskbar)
        ImportFun("DisableTransparencyEffects=True", DisableTransparencyEffects)
        ImportFun("EnableClassicAltTabMenu=True", EnableClassicAltTabMenu)

        ImportFun("HideRecommendedListFromStart=True", HideRecommendedListFromStart)
        ImportFun("RemoveOpenInWindowsTerminal=True", RemoveOpenInWindowsTerminal)
        ImportFun("RestoreWindows10StyledCM=True", RestoreWindows10StyledCM)
        ImportFun("RestoreRibbon=True", RestoreRibbon)

        ImportFun("showhibernate=True", showhibernate)
        ImportFun("showsignout=True", showsignout)
        ImportFun("showsleep=True", showsleep)
        ImportFun("hideall=True", hideall)
        ImportFun("showlock=True", showlock)
        ImportFun("dontreplacecmd=True", dontreplacecmd)
        ImportFun("enableaccesstocamera=True", enableaccesstocamera)
        ImportFun("ShowFreqFolders=True", ShowFreqFolders)
        ImportFun("ShowRecentFiles=True", ShowRecentFiles)
        ImportFun("useIncreasedTaskbarTransparency=True", useIncreasedTaskbarTransparency)
        ImportFun("DisableQuickAction=True", DisableQuickAction)
        ImportFun("DisableEdgeTabPre=True", DisableEdgeTabPre)
        ImportFun("EnableSharePage=True", EnableSharePage)
        ImportFun("HideWinDefenderIcon=True", HideWinDefenderIcon)
        ImportFun("DisableInkWorkspace=True", DisableInkWorkspace)
        ImportFun("DoYouWantToCloseAllTabs=True", DoYouWantToCloseAllTabs)
        ' Rereads the file for the two delays, which both start as empty strings.
        Dim contents() As String = System.IO.File.ReadAllLines(imp.FileName)

        Dim hideDelay As String = ""
        Dim showDelay As String = ""
        For Each line As String In contents
            ' Both keys begin with 'TabPre' but differ after it, so neither test matches the
            ' other's line.
            If line.Contains("TabPreHideDelay=") Then
                hideDelay = line.Split("=")(1)

            End If
            If line.Contains("TabPreShowDelay=") Then
                showDelay = line.Split("=")(1)

            End If
        Next
        ' The same text feeds two controls through different conversions. '400' gives 400 for
        ' both, but '0.6' gives 1 through CInt and 0.6 through CDec. A missing key leaves an empty
        ' string, which both conversions reject with an exception.
        TabPreShowDelay.Value = CInt(showDelay)
        TextShowDelay.Value = CDec(showDelay)
        TabPreHideDelay.Value = CInt(hideDelay)
        TextHideDelay.Value = CDec(hideDelay)
    End Sub
    ''' <summary>
    ''' Universal UI section: check boxes only, with no direct reading of the file.
    ''' </summary>
    Public Sub ImportUniversalUI()
        ImportFun("DisableLoginScreenBlur=True", DisableLoginScreenBlur)
        ImportFun("disablelockscr=True", disablelockscr)
        ImportFun("disablechanginglockscreenim=True", disablechanginglockscreenim)
        ImportFun("enableuserswitching=True", enableuserswitching)
        ImportFun("enableslideshow=True", enableslideshow)
        ImportFun("sevenonbattery=True", sevenonbattery)
        ImportFun("usethosepicswhich=True", usethosepicswhich)
        ImportFun("enablefirstsignin=True", enablefirstsignin)
        ImportFun("turnonsmartscreenfilterstore=True", turnonsmartscreenfilterstore)
        ImportFun("disablelookfor=True", disablelookfor)
        ImportFun("disableyouhavenew=True", disableyouhavenew)
        ImportFun("disabletoastnotify=True", disabletoastnotify)
        ImportFun("enabletilelock=True", enabletilelock)
        ImportFun("DisableLiveTiles=True", DisableLiveTiles)

    End Sub

    ''' <summary>
    ''' Taskbar section, imported first: one combo through addDCMImport and seven number values,
    ''' then a single check box after the loop.
    ''' </summary>
    Private Sub ImportTaskbar()
        Dim contents() As String = System.IO.File.ReadAllLines(imp.FileName)
        For Each line As String In contents
            addDCMImport(line, "taskbarIconSizeList", taskbarIconSizeList)
            ' The sliders' values go into their number boxes, which TabTaskbar reads and whose
            ' handlers move the sliders.
            If line.Contains("minthumbnail=") Then slide1.Value = CDec(line.Split("=")(1))
            ' Each value is parsed with CDec under the current culture, so an empty or non-numeric
            ' text after '=' throws and ends the import.
            If line.Contains("maxthumbnail=") Then slide11.Value = CDec(line.Split("=")(1))
            If line.Contains("topmargin=") Then slide2.Value = CDec(line.Split("=")(1))
            If line.Contains("bottommargin=") Then slide3.Value = CDec(line.Split("=")(1))
            If line.Contains("leftmargin=") Then slide4.Value = CDec(line.Split("=")(1))
            If line.Contains("rightmargin=") Then slide5.Value = CDec(line.Split("=")(1))
            If line.Contains("delaytime=") Then val.Value = CDec(line.Split("=")(1))
        Next

        ' This check box is handled after the file loop, through ImportFun, unlike the values
        ' above.
        ImportFun("RemoveShowHiddenIconsArrowButton=True", RemoveShowHiddenIconsArrowButton)
    End Sub
End Class
