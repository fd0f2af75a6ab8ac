' Saves the form's options to the text file at exportname as key=value lines, and reads check box
' states back from the file chosen in imp. Each Export routine calls ExportFun once per listed
' option, passing the exact key=True and key=False strings and the control that holds the option.
' Some routines then add combo box selections, and one adds the home page text, straight into the
' file. Each of those direct additions reads the whole file, adds a line break and one key=value
' entry, and overwrites the file, so the file must already exist and entries land in call order.
' On import, a check box is ticked only when its exact key=True line is present; the one-argument
' overload builds that key from the control's Name.
Partial Public Class App1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one group of options, one ExportFun call each, then adds the home page text as the
    ''' last entry of the group.
    ''' </summary>
    Private Sub ExportIE()


        ' ImportFun(control) rebuilds the key as the control's Name plus "=True", so the key text
        ' passed here must stay equal to that Name for an import by control to find it.
        ExportFun("enablemenubar=True", "enablemenubar=False", enablemenubar)
        ExportFun("enablesuggeste=True", "enablesuggeste=False", enablesuggeste)
        ExportFun("enablecaret=True", "enablecaret=False", enablecaret)
        ExportFun("usecleartype=True", "usecleartype=False", usecleartype)
        ExportFun("disablecompati=True", "disablecompati=False", disablecompati)
        ExportFun("showtabsbelowaddress=True", "showtabsbelowaddress=False", showtabsbelowaddress)
        ExportFun("clearcacheon=True", "clearcacheon=False", clearcacheon)
        ExportFun("notifywhendownloadcompletes=True", "notifywhendownloadcompletes=False", notifywhendownloadcompletes)
        ExportFun("warnonclosingmultiple=True", "warnonclosingmultiple=False", warnonclosingmultiple)
        ExportFun("autohidetabbar=True", "autohidetabbar=False", autohidetabbar)
        ExportFun("speedupie=True", "speedupie=False", speedupie)
        ExportFun("loadinfullscreen=True", "loadinfullscreen=False", loadinfullscreen)
        ExportFun("enabledonottrac=True", "enabledonottrac=False", enabledonottrac)
        ExportFun("checkexecsign=True", "checkexecsign=False", checkexecsign)
        ExportFun("enableautoim=True", "enableautoim=False", enableautoim)
        ExportFun("allowrunningexec=True", "allowrunningexec=False", allowrunningexec)
        ExportFun("enablesomooth=True", "enablesomooth=False", enablesomooth)
        ExportFun("disableactivescripting=True", "disableactivescripting=False", disableactivescripting)
        ExportFun("showhttpserror=True", "showhttpserror=False", showhttpserror)
        ExportFun("disablescriptingofjava=True", "disablescriptingofjava=False", disablescriptingofjava)
        ExportFun("disablescriptdebug=True", "disablescriptdebug=False", disablescriptdebug)
        ExportFun("usesoftwarerendering=True", "usesoftwarerendering=False", usesoftwarerendering)
        ExportFun("enabledom=True", "enabledom=False", enabledom)
        ExportFun("enablethirdparty=True", "enablethirdparty=False", enablethirdparty)
        ExportFun("enablesmartscreen=True", "enablesmartscreen=False", enablesmartscreen)

        ' The home page goes in directly rather than through ExportFun. The file is read in full,
        ' a line break and "homepage=" plus the text are added, and the result overwrites the file
        ' because append is False. For a file holding "a=True" and a text of "start", the file
        ' becomes "a=True", a line break, then "homepage=start". An empty box still writes
        ' "homepage=". ReadAllText throws if no file exists at exportname.
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "homepage=" + homepage.Text, False)


    End Sub
    ''' <summary>
    ''' Writes the mod* toggles through ExportFun, then adds one line per combo box with its current
    ''' selection, in the order of the calls below.
    ''' </summary>
    Private Sub ExportUniversalContext()

        ExportFun("modnews=True", "modnews=False", modnews)
        ExportFun("modgames=True", "modgames=False", modgames)
        ExportFun("modtravel=True", "modtravel=False", modtravel)
        ExportFun("modweather=True", "modweather=False", modweather)
        ExportFun("modmaps=True", "modmaps=False", modmaps)
        ExportFun("modSports=True", "modSports=False", modSports)
        ExportFun("modpeople=True", "modpeople=False", modpeople)
        ExportFun("modCalender=True", "modCalender=False", modCalender)
        ExportFun("modmail=True", "modmail=False", modmail)
        ExportFun("modVideo=True", "modVideo=False", modVideo)
        ExportFun("modmusic=True", "modmusic=False", modmusic)
        ExportFun("modStore=True", "modStore=False", modStore)
        ExportFun("modfinance=True", "modfinance=False", modfinance)
        ExportFun("modreadinglist=True", "modreadinglist=False", modreadinglist)
        ExportFun("modEdge=True", "modEdge=False", modEdge)
        ExportFun("modSettings=True", "modSettings=False", modSettings)
        ExportFun("modAlarmsClock=True", "modAlarmsClock=False", modAlarmsClock)
        ExportFun("modOneNote=True", "modOneNote=False", modOneNote)

        ' In VB, + binds tighter than &, so the file text, the line break and the key are joined
        ' first and the selection is added last. & turns a SelectedItem of Nothing into an empty
        ' string, so a combo with no selection writes "cbnews=" and does not throw.
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbnews=" & cbnews.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbtravel=" & cbtravel.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbmaps=" & cbmaps.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbpeople=" & cbpeople.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbmail=" & cbmail.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbmusic=" & cbmusic.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbfinance=" & cbfinance.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbedge=" & cbedge.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbAlarmsClock=" & cbAlarmsClock.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbgames=" & cbgames.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbweather=" & cbweather.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbsports=" & cbsports.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbcalender=" & cbcalender.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbvideo=" & cbvideo.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbstore=" & cbstore.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbreadinglist=" & cbreadinglist.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbSettings=" & cbSettings.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbOneNote=" & cbOneNote.SelectedItem, False)

    End Sub
    ''' <summary>
    ''' Writes the toggles for this group, then the combo selections: most are added inline, and the
    ''' last five go through addDCMExport.
    ''' </summary>
    Private Sub ExportDCM()
        ExportFun("ScreenSnip=True", "ScreenSnip=False", ScreenSnip)
        ExportFun("godmode=True", "godmode=False", godmode)
        ExportFun("calculator=True", "calculator=False", calculator)
        ExportFun("clearclipboard=True", "clearclipboard=False", clearclipboard)
        ExportFun("cmd1=True", "cmd1=False", cmd1)
        ExportFun("createrestorecontext=True", "createrestorecontext=False", createrestorecontext)
        ExportFun("iecontext=True", "iecontext=False", iecontext)
        ExportFun("magnifier=True", "magnifier=False", magnifier)
        ExportFun("narrator=True", "narrator=False", narrator)
        ExportFun("notepad=True", "notepad=False", notepad)
        ExportFun("onscreen=True", "onscreen=False", onscreen)
        ExportFun("paint1=True", "paint1=False", paint1)
        ExportFun("powershell=True", "powershell=False", powershell)
        ExportFun("regedit=True", "regedit=False", regedit)
        ExportFun("remotedesktop=True", "remotedesktop=False", remotedesktop)
        ExportFun("resmon=True", "resmon=False", resmon)
        ExportFun("restartdesktop=True", "restartdesktop=False", restartdesktop)
        ExportFun("shutdowndesktop=True", "shutdowndesktop=False", shutdowndesktop)
        ExportFun("sleepdesktop=True", "sleepdesktop=False", sleepdesktop)
        ExportFun("snipping=True", "snipping=False", snipping)
        ExportFun("systemrestore=True", "systemrestore=False", systemrestore)
        ExportFun("taskmgr=True", "taskmgr=False", taskmgr)
        ExportFun("wmp=True", "wmp=False", wmp)

        ' These four toggles sit in their own block. Their combo values are written at the end
        ' through addDCMExport, not by the inline additions below.
        ExportFun("characterMap=True", "characterMap=False", characterMap)
        ExportFun("controlPanel=True", "controlPanel=False", controlPanel)
        ExportFun("windowsUpdate=True", "windowsUpdate=False", windowsUpdate)
        ExportFun("CMDAdmin=True", "CMDAdmin=False", CMDAdmin)


        ' Each line reads and rewrites the whole file to add one entry. A file with n lines is
        ' therefore fully rewritten once per combo here.
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbgodmode=" & cbgodmode.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbcalculator=" & cbcalculator.SelectedItem, False)
        ' From here on, the key written is not the combo's own name: cbClearClipboard for
        ' cbclearclip, cbCMD for cbcmd, cbIE for cbie, and so on. Whatever reads these values has
        ' to look for this literal key text. Changing it would leave files that were already saved
        ' with the old key unmatched.
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbClearClipboard=" & cbclearclip.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbCMD=" & cbcmd.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbCreateRestorePoint=" & cbcreatecontext.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbIE=" & cbie.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbMagnifier=" & cbmagnifier.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbNarrator=" & cbnarrator.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbNotepad=" & cbnotepad.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbPaint=" & cbpaint.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbOnScreen=" & cbonscreen.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbPowershell=" & cbpowershell.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbRegistryEditor=" & cbregedit.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbRemoteDesktop=" & cbremote.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbResourceMonitor=" & cbresmon.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbRestart=" & cbrestart.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbSleep=" & cbsleep.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbShutdown=" & cbshutdown.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbSnippingTool=" & cbsnipping.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbSystemRestore=" & cbsystemrestore.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbTaskManager=" & cbtaskmgr.SelectedItem, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + "cbWMP=" & cbwmp.SelectedItem, False)

        ' Same read, add and overwrite step as the lines above, but with the key passed in. Here
        ' each key matches the spelling of the combo's own name.
        addDCMExport("cbScreenSnip", cbScreenSnip)
        addDCMExport("cbCharacterMap", cbCharacterMap)
        addDCMExport("cbControlPanel", cbControlPanel)
        addDCMExport("cbWindowsUpdate", cbWindowsUpdate)
        addDCMExport("cbCmdAdmin", cbCmdAdmin)
    End Sub

    ''' <summary>
    ''' Adds one "name=selection" line to the export file by reading all of it, adding a line break
    ''' and the entry, and overwriting it. With name "cbCmdAdmin" and a selected item "Run", the
    ''' file gains the line "cbCmdAdmin=Run". With no selection it gains "cbCmdAdmin=". It throws if
    ''' no file exists at exportname.
    ''' </summary>
    Private Sub addDCMExport(ByVal name As String, ByVal cbCombo As ComboBox)
        ' + binds tighter than &, so the file text, the line break and the name are joined before
        ' "=" and the selection are added. Because every operand is text, the result is the same
        ' as one left-to-right join.
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) + Environment.NewLine + name & "=" & cbCombo.SelectedItem, False)

    End Sub
    ''' <summary>
    ''' Only calls ExportFun. No combo values or other lines are added here, so this routine never
    ''' reads or rewrites the export file itself.
    ''' </summary>
    Private Sub ExportDCM2()



        ' The S* keys are split across two places in this list, but the order of entries does not
        ' matter to ImportFun, because it searches every line.
        ExportFun("SSearch=True", "SSearch=False", SSearch)
        ExportFun("SApps=True", "SApps=False", SApps)


        ' Each key pair still has to match the Name of the control passed with it, so the control
        ' can be read back by ImportFun(control).
        ExportFun("wdopen=True", "wdopen=False", wdopen)
        ExportFun("wdquickscan=True", "wdquickscan=False", wdquickscan)
        ExportFun("wdfullscan=True", "wdfullscan=False", wdfullscan)
        ExportFun("wdupdate=True", "wdupdate=False", wdupdate)
        ExportFun("wdsettings=True", "wdsettings=False", wdsettings)

        ExportFun("addtakeownership=True", "addtakeownership=False", addtakeownership)
        ExportFun("addopencommand=True", "addopencommand=False", addopencommand)
        ExportFun("addcopyto=True", "addcopyto=False", addcopyto)
        ExportFun("addmoveto=True", "addmoveto=False", addmoveto)
        ExportFun("SSystem=True", "SSystem=False", SSystem)
        ExportFun("SDevices=True", "SDevices=False", SDevices)
        ExportFun("SNetworkInternet=True", "SNetworkInternet=False", SNetworkInternet)
        ExportFun("SPersonalization=True", "SPersonalization=False", SPersonalization)
        ExportFun("SAccounts=True", "SAccounts=False", SAccounts)
        ExportFun("STimeLang=True", "STimeLang=False", STimeLang)
        ExportFun("SEaseOfAccess=True", "SEaseOfAccess=False", SEaseOfAccess)
        ExportFun("SPrivacy=True", "SPrivacy=False", SPrivacy)
        ExportFun("SUpdateSecurity=True", "SUpdateSecurity=False", SUpdateSecurity)
        ExportFun("SPhone=True", "SPhone=False", SPhone)
        ExportFun("SGaming=True", "SGaming=False", SGaming)



    End Sub
    ''' <summary>
    ''' Writes the remaining toggles through ExportFun only. Like ExportDCM2, it adds no combo
    ''' values and does not touch the file directly.
    ''' </summary>
    Private Sub ExportAdditional()
        ExportFun("useautoplayforall=True", "useautoplayforall=False", useautoplayforall)
        ExportFun("usesmalltaskbaricons=True", "usesmalltaskbaricons=False", usesmalltaskbaricons)
        ExportFun("hideinactiveicons=True", "hideinactiveicons=False", hideinactiveicons)
        ExportFun("turnoffautomatictermination=True", "turnoffautomatictermination=False", turnoffautomatictermination)


        ' Long keys follow the same rule as the short ones: the text before "=True" must equal the
        ' control's Name for an import by control to match it.
        ExportFun("EnabletheNetworkAdapterOnboardProcessor=True", "EnabletheNetworkAdapterOnboardProcessor=False", EnabletheNetworkAdapterOnboardProcessor)
        ExportFun("Preventnetworkautodiscovery=True", "Preventnetworkautodiscovery=False", Preventnetworkautodiscovery)
        ExportFun("Restrictaccessoveranonymousconnections=True", "Restrictaccessoveranonymousconnections=False", Restrictaccessoveranonymousconnections)
        ExportFun("HidecomputerfromtheBrowserlist=True", "HidecomputerfromtheBrowserlist=False", HidecomputerfromtheBrowserlist)
        ExportFun("DisablerecentsharesinNetworkPlaces=True", "DisablerecentsharesinNetworkPlaces=False", DisablerecentsharesinNetworkPlaces)


        ExportFun("enablentlm2=True", "enablentlm2=False", enablentlm2)
        ExportFun("disabledefaultadminand=True", "disabledefaultadminand=False", disabledefaultadminand)
        ExportFun("setglobalnetworkoff=True", "setglobalnetworkoff=False", setglobalnetworkoff)
        ExportFun("hideentire=True", "hideentire=False", hideentire)

    End Sub


    ''' <summary>
    ''' Shorthand overload that builds the key from the check box's Name. A box named "modnews" is
    ''' ticked only when the file holds the exact line "modnews=True", and every other case clears
    ''' it.
    ''' </summary>
    Sub ImportFun(ByVal cntrl As CheckBox)
        ' The first argument is a String, so this call resolves to the two-argument overload and
        ' does not call itself.
        ImportFun(cntrl.Name & "=True", cntrl)
    End Sub

    ''' <summary>
    ''' The whole file at imp.FileName is read again on every call, and it throws if the file cannot
    ''' be read. Because the search runs over every line, the order of entries in the file does
    ''' not matter here.
    ''' </summary>
    Sub ImportFun(ByVal parameter As String, ByVal cntrl As CheckBox)
        ' Only a line that is exactly "key=True" ticks the box (case-sensitive), so "key=true",
        ' "key=False" or a missing key all clear it, and "disableonedrive=True" does not tick onedrive.
        If System.IO.File.ReadAllLines(imp.FileName).Contains(parameter) = True Then
            ' Setting Checked raises the check box's CheckedChanged event whenever the value
            ' actually changes, so any handlers attached to it run during import, once per box
            ' whose state changes.
            cntrl.Checked = True
        Else
            cntrl.Checked = False
        End If

    End Sub

End Class
