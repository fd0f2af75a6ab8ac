' Turns the form's current control states into a plain key=value settings file, and also holds two
' click handlers that write registry values directly. Export_Click asks for a folder, stores the
' target path in the shared field exportname, creates the empty file and then calls the section
' exporters in a fixed order, and that order becomes the order of lines in the file. Each section
' exporter appends one line per control, mostly through ExportFun, which rereads the whole file
' and writes it back with one more line each time. Check boxes become Name=True or Name=False,
' radio groups become one chosen token, and other controls become their selected item, Value or
' Text.
Imports System.IO
Partial Public Class App1
    Inherits Form

    ''' <summary>
    ''' Builds a binary value from the hex text, stores it as the Link value under Explorer's key in
    ''' both registry hives, optionally restarts Explorer and reports success in the tray.
    ''' </summary>
    Private Sub showsuffix_Click(sender As Object, e As EventArgs) Handles showsuffix.Click
        Dim linkHex As String = "19000000"
        ' The array holds one byte for every two hex characters, so its size is half the string
        ' length minus one as the upper bound.
        Dim linkBytes As Byte() = New Byte(linkHex.Length \ 2 - 1) {}
        For i As Integer = 0 To linkHex.Length - 3 Step 2
            ' Each two-character slice is read as base-16 text. AllowHexSpecifier takes bare hex
            ' digits without a 0x prefix, and a pair that is not hex would throw a FormatException
            ' out of the handler.
            Dim linkByte As Byte = Byte.Parse(linkHex.Substring(i, 2), System.Globalization.NumberStyles.AllowHexSpecifier)
            ' Because i moves in steps of 2, i \ 2 maps the slice starts 0, 2 and 4 to the array
            ' indexes 0, 1 and 2.
            linkBytes(i \ 2) = linkByte
        Next
        ' OpenSubKey with True opens the existing key for writing. Nothing here catches errors, so
        ' if the first write fails, the second write, the restart and the balloon are all skipped.
        ' The local-machine write normally needs administrator rights.
        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).SetValue("Link", linkBytes, Microsoft.Win32.RegistryValueKind.Binary)
        My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True).SetValue("Link", linkBytes, Microsoft.Win32.RegistryValueKind.Binary)
        ' Explorer is restarted only when the user ticked that option. Otherwise the balloon text
        ' tells the user that a restart may be needed to see the change.
        If RestartExpAfter.Checked = True Then
            RestartExplorer()
        End If
        ' Shown through the tray icon for 5000 milliseconds, and reached only after both registry
        ' writes returned.
        NotifyIcon1.ShowBalloonTip(5000, "成功！", "您已成功应用调整！您可能需要重启系统才能看到效果。", ToolTipIcon.Info)
    End Sub

    ''' <summary>
    ''' Points seven image extensions under the current user's class keys at one shared file class,
    ''' then shows a success balloon.
    ''' </summary>
    Private Sub EnableWinPhoto_Click(sender As Object, e As EventArgs) Handles EnableWinPhoto.Click
        ' CreateSubKey opens the extension key under the current user, or creates it when it is
        ' absent there. Any other failure on a line below is skipped and the rest still run.
        On Error Resume Next
        ' The empty value name sets the key's default value. All seven extensions get the same
        ' class name, so each line is independent and their order does not matter.
        My.Computer.Registry.CurrentUser.CreateSubKey("Software\Classes\.jpg").SetValue("", "PhotoViewer.FileAssoc.Tiff")
        My.Computer.Registry.CurrentUser.CreateSubKey("Software\Classes\.jpeg").SetValue("", "PhotoViewer.FileAssoc.Tiff")
        My.Computer.Registry.CurrentUser.CreateSubKey("Software\Classes\.png").SetValue("", "PhotoViewer.FileAssoc.Tiff")
        My.Computer.Registry.CurrentUser.CreateSubKey("Software\Classes\.gif").SetValue("", "PhotoViewer.FileAssoc.Tiff")
        My.Computer.Registry.CurrentUser.CreateSubKey("Software\Classes\.bmp").SetValue("", "PhotoViewer.FileAssoc.Tiff")
        My.Computer.Registry.CurrentUser.CreateSubKey("Software\Classes\.ico").SetValue("", "PhotoViewer.FileAssoc.Tiff")
        My.Computer.Registry.CurrentUser.CreateSubKey("Software\Classes\.tiff").SetValue("", "PhotoViewer.FileAssoc.Tiff")
        ' Because of On Error Resume Next this balloon also appears when some or all of the writes
        ' above failed.
        NotifyIcon1.ShowBalloonTip(5000, "成功！", "You have successfully applied the tweak!", ToolTipIcon.Info)
    End Sub
    ''' <summary>
    ''' Writes every section of the form into a new .ini file in a folder the user picks. Nothing is
    ''' created when the dialog is cancelled.
    ''' </summary>
    Private Sub Export_Click(sender As Object, e As EventArgs) Handles Export.Click
        Dim saveas As New FolderBrowserDialog
        ' The time is read when the button is clicked, not after the folder is chosen. It is
        ' zero-padded and carries the date, so each second gives its own name.
        Dim stamp As String = Now.ToString("yyyyMMddHHmmss")
        If saveas.ShowDialog() = DialogResult.OK Then
            ' The name is uwt_ followed by the 14-digit stamp and .ini, joined to the chosen
            ' folder with a backslash.
            Dim path As String = saveas.SelectedPath & "\uwt_" & stamp & ".ini"
            ' exportname is the shared field that ExportFun and every section exporter read and
            ' append to. It must be set before any of the calls below.
            exportname = path
            ' Creates the file, or empties an existing file of the same name. The read-then-write
            ' appends below need the file to exist. Because each entry starts with a newline, the
            ' first line of the file stays blank.
            File.WriteAllText(path, "")
            ' The call order fixes the order of sections in the file. Any of these calls that
            ' throws ends the export with the entries written so far, and the success message is
            ' not shown.
            ExportTaskbar()
            ExportFileExplorer()
            ExportUniversalUI()
            ExportWindows10()
            ExportThisPC()
            ExportUserAccounts()
            ExportPerformance()
            ExportSecurity()
            ExportPrivacy()
            ExportIE()
            ExportUniversalContext()
            ExportDCM()
            ExportDCM2()
            ExportOtherContextMenus()
            ExportAdditional()
            ExportEdge()
            ExportOtherCustomization()
            ' Reached only after every section was written without an exception.
            MsgBox("Export successful at " & path, MsgBoxStyle.Information)
        End If
    End Sub
    ''' <summary>
    ''' Short form for check boxes whose key is the control's own Name. Renaming the control in the
    ''' designer therefore changes the key written to the file.
    ''' </summary>
    Public Sub ExportFun(cntrl As CheckBox)
        ExportFun(cntrl.Name & "=True", cntrl.Name & "=False", cntrl)
    End Sub
    ''' <summary>
    ''' Appends parameter when the box is checked and nopara when it is not, each on a new line.
    ''' With the Name-based form, a checked box named X gives the line X=True.
    ''' </summary>
    Public Sub ExportFun(parameter As String, nopara As String, cntrl As CheckBox)
        If cntrl.Checked Then
            ' The whole file is read, the new line is added, and the result is written back with
            ' append set to False. Each entry therefore rewrites the full file, and the cost grows
            ' with every line already written.
            My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) & Environment.NewLine & parameter, False)
        Else
            My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) & Environment.NewLine & nopara, False)
        End If
    End Sub

    ''' <summary>
    ''' Writes the single Edge entry. Its key is spelled out and matches the control name.
    ''' </summary>
    Private Sub ExportEdge()
        ExportFun("RemoveBingButtonAndSidebar=True", "RemoveBingButtonAndSidebar=False", RemoveBingButtonAndSidebar)
    End Sub

    ''' <summary>
    ''' Writes one True or False line per context-menu check box, in the order listed. That order is
    ''' the order of these lines in the file.
    ''' </summary>
    Private Sub ExportOtherContextMenus()
        ExportFun("NewRTF=True", "NewRTF=False", NewRTF)
        ExportFun("NewTextDocument=True", "NewTextDocument=False", NewTextDocument)
        ExportFun("NewCompressed=True", "NewCompressed=False", NewCompressed)
        ExportFun("NewBitmap=True", "NewBitmap=False", NewBitmap)
        ExportFun("NewVBS=True", "NewVBS=False", NewVBS)
        ExportFun("NewCMD=True", "NewCMD=False", NewCMD)
        ExportFun("NewBAT=True", "NewBAT=False", NewBAT)
        ExportFun("NewREG=True", "NewREG=False", NewREG)
        ExportFun("NewPS1=True", "NewPS1=False", NewPS1)
        ExportFun("Remove3DBuilder=True", "Remove3DBuilder=False", Remove3DBuilder)
        ExportFun("ScanWithWindowsDef=True", "ScanWithWindowsDef=False", ScanWithWindowsDef)
        ExportFun("Edit3DPaint=True", "Edit3DPaint=False", Edit3DPaint)
        ExportFun("CastToDevice=True", "CastToDevice=False", CastToDevice)
        ExportFun("GiveAccessTo=True", "GiveAccessTo=False", GiveAccessTo)
        ExportFun("IncludeInLibrary=True", "IncludeInLibrary=False", IncludeInLibrary)
        ExportFun("RestorePreviousVersions=True", "RestorePreviousVersions=False", RestorePreviousVersions)
        ExportFun("ShareOCM=True", "ShareOCM=False", ShareOCM)
    End Sub
    ''' <summary>
    ''' Writes the hidden-icons arrow check box first, then the icon-size list item and seven
    ''' numeric values as key=Value lines.
    ''' </summary>
    Private Sub ExportTaskbar()
        ExportFun("RemoveShowHiddenIconsArrowButton=True", "RemoveShowHiddenIconsArrowButton=False", RemoveShowHiddenIconsArrowButton)
        ' The item is written, as ImportTaskbar selects it by its text. With no item selected the
        ' value is empty.
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) & Environment.NewLine & "taskbarIconSizeList=" & taskbarIconSizeList.SelectedItem, False)
        ' Value is turned into text by string concatenation, so the line holds the number as the
        ' control reports it.
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) & Environment.NewLine & "minthumbnail=" & minthumbnail.Value, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) & Environment.NewLine & "maxthumbnail=" & maxthumbnail.Value, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) & Environment.NewLine & "topmargin=" & topmargin.Value, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) & Environment.NewLine & "bottommargin=" & bottommargin.Value, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) & Environment.NewLine & "leftmargin=" & leftmargin.Value, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) & Environment.NewLine & "rightmargin=" & rightmargin.Value, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) & Environment.NewLine & "delaytime=" & delaytime.Value, False)
    End Sub
    ''' <summary>
    ''' Writes the File Explorer check boxes, then two radio-group tokens and a list selection, then
    ''' three more check boxes.
    ''' </summary>
    Private Sub ExportFileExplorer()
        ExportFun("ShowUserFolderInNavPane=True", "ShowUserFolderInNavPane=False", ShowUserFolderInNavPane)
        ExportFun("showwindowsversion=True", "showwindowsversion=False", showwindowsversion)
        ExportFun("disableaeroshake=True", "disableaeroshake=False", disableaeroshake)
        ExportFun("enableautocolorization=True", "enableautocolorization=False", enableautocolorization)
        ExportFun("hidepreviewpane=True", "hidepreviewpane=False", hidepreviewpane)
        ExportFun("disableaeropeek=True", "disableaeropeek=False", disableaeropeek)
        ExportFun("disableaerosnap=True", "disableaerosnap=False", disableaerosnap)
        ExportFun("dontshowlowdisk=True", "dontshowlowdisk=False", dontshowlowdisk)
        ExportFun("showstatusbar=True", "showstatusbar=False", showstatusbar)
        ExportFun("disableinfotipfor=True", "disableinfotipfor=False", disableinfotipfor)
        ExportFun("launchfoldersina=True", "launchfoldersina=False", launchfoldersina)
        ExportFun("lastactivewindow=True", "lastactivewindow=False", lastactivewindow)
        ExportFun("enablecheckbox=True", "enablecheckbox=False", enablecheckbox)
        ExportFun("restorelastopened=True", "restorelastopened=False", restorelastopened)
        ExportFun("delpagefile=True", "delpagefile=False", delpagefile)
        ExportFun("CheckByDefaultDoForAllCurrent=True", "CheckByDefaultDoForAllCurrent=False", CheckByDefaultDoForAllCurrent)
        ExportFun("EnableAutoComplete=True", "EnableAutoComplete=False", EnableAutoComplete)
        ExportFun("DisableTaskbarAndStartJumplists=True", "DisableTaskbarAndStartJumplists=False", DisableTaskbarAndStartJumplists)
        ExportFun("RemoveDuplicateDrive=True", "RemoveDuplicateDrive=False", RemoveDuplicateDrive)
        ' Only one token is kept. The first checked button in the order tested wins, and the
        ' literal text Null is written when none of the four is checked.
        Dim dragAndDrop As String = "Null"
        If DDdef.Checked Then
            dragAndDrop = "DDdef"
        ElseIf DDcreateshort.Checked Then
            dragAndDrop = "DDcreateshort"
        ElseIf DDcopy.Checked Then
            dragAndDrop = "DDcopy"
        ElseIf DDmove.Checked Then
            dragAndDrop = "DDmove"
        End If
        ' The token written is the radio button's control name, for example DDcopy when only
        ' DDcopy is checked.
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) & Environment.NewLine & "DragAndDrop=" & dragAndDrop, False)
        ' SelectedItem is Nothing when no item is selected, as at start: the value is then empty.
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) & Environment.NewLine & "ComboBox3=" & ComboBox3.SelectedItem, False)
        ' Same scheme as the drag-and-drop group, but the tokens are lower-case words, not the
        ' exact control names. For example, QuickAccessFE gives quickaccessfe, and no checked
        ' button gives Null.
        Dim duplicateDrive As String = "Null"
        If ThisPCFE.Checked Then
            duplicateDrive = "thispcfe"
        ElseIf QuickAccessFE.Checked Then
            duplicateDrive = "quickaccessfe"
        ElseIf DownloadsFE.Checked Then
            duplicateDrive = "downloadsfe"
        End If
        ' Written after ComboBox3, so the three non-check-box entries sit together between the two
        ' runs of check boxes.
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) & Environment.NewLine & "DuplicateDrive=" & duplicateDrive, False)
        ExportFun("ShowLibrariesBeforeThisPC=True", "ShowLibrariesBeforeThisPC=False", ShowLibrariesBeforeThisPC)
        ExportFun("ShowOneDriveInNavPane=True", "ShowOneDriveInNavPane=False", ShowOneDriveInNavPane)
        ExportFun("RemoveDoubleBlueArrows=True", "RemoveDoubleBlueArrows=False", RemoveDoubleBlueArrows)
    End Sub
    ''' <summary>
    ''' Writes the lock screen, sign-in and notification check boxes, then the numeric notification
    ''' display value.
    ''' </summary>
    Private Sub ExportUniversalUI()
        ExportFun("DisableLoginScreenBlur=True", "DisableLoginScreenBlur=False", DisableLoginScreenBlur)
        ExportFun("disablelockscr=True", "disablelockscr=False", disablelockscr)
        ExportFun("disablechanginglockscreenim=True", "disablechanginglockscreenim=False", disablechanginglockscreenim)
        ExportFun("enableuserswitching=True", "enableuserswitching=False", enableuserswitching)
        ExportFun("enableslideshow=True", "enableslideshow=False", enableslideshow)
        ExportFun("sevenonbattery=True", "sevenonbattery=False", sevenonbattery)
        ExportFun("usethosepicswhich=True", "usethosepicswhich=False", usethosepicswhich)
        ExportFun("enablefirstsignin=True", "enablefirstsignin=False", enablefirstsignin)
        ExportFun("turnonsmartscreenfilterstore=True", "turnonsmartscreenfilterstore=False", turnonsmartscreenfilterstore)
        ExportFun("disablelookfor=True", "disablelookfor=False", disablelookfor)
        ExportFun("disableyouhavenew=True", "disableyouhavenew=False", disableyouhavenew)
        ExportFun("disabletoastnotify=True", "disabletoastnotify=False", disabletoastnotify)
        ExportFun("enabletilelock=True", "enabletilelock=False", enabletilelock)
        ExportFun("DisableLiveTiles=True", "DisableLiveTiles=False", DisableLiveTiles)
        ' The numeric value is appended as text with the key notificationsdisplay.
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) & Environment.NewLine & "notificationsdisplay=" & notificationsdisplay.Value, False)
    End Sub
    ''' <summary>
    ''' Unlike most section writers this one is Public. It mixes the Name-based form for its first
    ''' three boxes with spelled-out keys for the rest.
    ''' </summary>
    Public Sub ExportWindows10()
        ' For these three boxes the key comes from the control's Name at run time, not from a
        ' literal.
        ExportFun(IncreaseJumpListItems)
        ExportFun(RemoveWindowsSpotlightLearnMore)
        ExportFun(EnableStickers)
        ExportFun("EnableAccentForTitleBarsAndWindowBorders=True", "EnableAccentForTitleBarsAndWindowBorders=False", EnableAccentForTitleBarsAndWindowBorders)
        ExportFun("EnableAccentColorForStartAndTaskbar=True", "EnableAccentColorForStartAndTaskbar=False", EnableAccentColorForStartAndTaskbar)
        ExportFun("DisableTransparencyEffects=True", "DisableTransparencyEffects=False", DisableTransparencyEffects)
        ExportFun("EnableClassicAltTabMenu=True", "EnableClassicAltTabMenu=False", EnableClassicAltTabMenu)
        ExportFun("HideRecommendedListFromStart=True", "HideRecommendedListFromStart=False", HideRecommendedListFromStart)
        ExportFun("RestoreWindows10StyledCM=True", "RestoreWindows10StyledCM=False", RestoreWindows10StyledCM)
        ExportFun("RestoreRibbon=True", "RestoreRibbon=False", RestoreRibbon)
        ExportFun("showhibernate=True", "showhibernate=False", showhibernate)
        ExportFun("showsignout=True", "showsignout=False", showsignout)
        ExportFun("showsleep=True", "showsleep=False", showsleep)
        ExportFun("hideall=True", "hideall=False", hideall)
        ExportFun("showlock=True", "showlock=False", showlock)
        ExportFun("dontreplacecmd=True", "dontreplacecmd=False", dontreplacecmd)
        ExportFun("enableaccesstocamera=True", "enableaccesstocamera=False", enableaccesstocamera)
        ExportFun("ShowFreqFolders=True", "ShowFreqFolders=False", ShowFreqFolders)
        ExportFun("ShowRecentFiles=True", "ShowRecentFiles=False", ShowRecentFiles)
        ExportFun("useIncreasedTaskbarTransparency=True", "useIncreasedTaskbarTransparency=False", useIncreasedTaskbarTransparency)
        ExportFun("DisableQuickAction=True", "DisableQuickAction=False", DisableQuickAction)
        ExportFun("DisableEdgeTabPre=True", "DisableEdgeTabPre=False", DisableEdgeTabPre)
        ExportFun("EnableSharePage=True", "EnableSharePage=False", EnableSharePage)
        ExportFun("HideWinDefenderIcon=True", "HideWinDefenderIcon=False", HideWinDefenderIcon)
        ExportFun("DisableInkWorkspace=True", "DisableInkWorkspace=False", DisableInkWorkspace)
        ExportFun("DoYouWantToCloseAllTabs=True", "DoYouWantToCloseAllTabs=False", DoYouWantToCloseAllTabs)
        ExportFun("RemoveOpenInWindowsTerminal=True", "RemoveOpenInWindowsTerminal=False", RemoveOpenInWindowsTerminal)
        ' The two tab preview delays are written as plain numbers after all the check boxes.
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) & Environment.NewLine & "TabPreShowDelay=" & TabPreShowDelay.Value, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) & Environment.NewLine & "TabPreHideDelay=" & TabPreHideDelay.Value, False)
    End Sub

    ''' <summary>
    ''' Writes one True or False line for each This PC item check box, all with spelled-out keys
    ''' that match the control names.
    ''' </summary>
    Private Sub ExportThisPC()
        ExportFun("systemthispc=True", "systemthispc=False", systemthispc)
        ExportFun("actioncenterthispc=True", "actioncenterthispc=False", actioncenterthispc)
        ExportFun("poweroptions=True", "poweroptions=False", poweroptions)
        ExportFun("sysrestorethispc=True", "sysrestorethispc=False", sysrestorethispc)
        ExportFun("networksharing=True", "networksharing=False", networksharing)
        ExportFun("displaythispc=True", "displaythispc=False", displaythispc)
        ExportFun("folderoptionsthispc=True", "folderoptionsthispc=False", folderoptionsthispc)
        ExportFun("onedrive=True", "onedrive=False", onedrive)
        ExportFun("troubleshootingthispc=True", "troubleshootingthispc=False", troubleshootingthispc)
        ExportFun("controlpanelthispc=True", "controlpanelthispc=False", controlpanelthispc)
        ExportFun("programsandfeaturesthispc=True", "programsandfeaturesthispc=False", programsandfeaturesthispc)
        ExportFun("Useraccountsthispc=True", "Useraccountsthispc=False", Useraccountsthispc)
        ExportFun("recyclebinthispc=True", "recyclebinthispc=False", recyclebinthispc)
        ExportFun("personalizationthispc=True", "personalizationthispc=False", personalizationthispc)
        ExportFun("desktopthispc=True", "desktopthispc=False", desktopthispc)
        ExportFun("documentsthispc=True", "documentsthispc=False", documentsthispc)
        ExportFun("downloadsthispc=True", "downloadsthispc=False", downloadsthispc)
        ExportFun("musicthispc=True", "musicthispc=False", musicthispc)
        ExportFun("picturesthispc=True", "picturesthispc=False", picturesthispc)
        ExportFun("videosthispc=True", "videosthispc=False", videosthispc)
        ExportFun("ObjectsThisPC=True", "ObjectsThisPC=False", ObjectsThisPC)
    End Sub
    ''' <summary>
    ''' Uses only the Name-based form, so every key here is whatever each check box is named.
    ''' </summary>
    Private Sub ExportOtherCustomization()
        ExportFun(DisableWindowsStartupSound)
        ExportFun(EnableAutomaticRegistryBackups)
        ExportFun(IncreaseSystemRestorePointsFrequency)
        ExportFun(HideFolderMergeConflicts)
        ExportFun(AlwaysShowIconsNeverThumbnails)
        ExportFun(DisplayFileIconOnThumbnails)
        ExportFun(DisplayFileTypeInformationOnFolderTips)
        ExportFun(HideProtectedOSFiles)
        ExportFun(ShowDriveLetters)
        ExportFun(ShowPopupDescriptionForFolderAndDesktopItems)
        ExportFun(UseSharingWizard)
        ExportFun(ShowEncryptedOrCompressedNTFSFilesInColor)
    End Sub
    ''' <summary>
    ''' Writes the user account check boxes, then two free-text fields and a list selection.
    ''' </summary>
    Private Sub ExportUserAccounts()
        ' The generic control names are used as keys exactly as they stand.
        ExportFun("CheckBox1=True", "CheckBox1=False", CheckBox1)
        ExportFun("CheckBox2=True", "CheckBox2=False", CheckBox2)
        ExportFun("CheckBox4=True", "CheckBox4=False", CheckBox4)
        ExportFun("disableupdatinggroup=True", "disableupdatinggroup=False", disableupdatinggroup)
        ExportFun("disableswitching=True", "disableswitching=False", disableswitching)
        ExportFun("enablevirtualization=True", "enablevirtualization=False", enablevirtualization)
        ExportFun("enableadminapproval=True", "enableadminapproval=False", enableadminapproval)
        ExportFun("enabledetectionof=True", "enabledetectionof=False", enabledetectionof)
        ExportFun("enableverbose=True", "enableverbose=False", enableverbose)
        ExportFun("disablecad=True", "disablecad=False", disablecad)
        ' The key is spelled Textbox1 while the control is TextBox1. The text is appended as it
        ' is, with no escaping.
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) & Environment.NewLine & "Textbox1=" & TextBox1.Text, False)
        ' Line breaks inside the rich text box are written unchanged, so this value can run over
        ' several lines of the file.
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) & Environment.NewLine & "Richtextbox1=" & RichTextBox1.Text, False)
        ' Empty when nothing is selected, as with ComboBox3.
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) & Environment.NewLine & "ComboBox1=" & ComboBox1.SelectedItem, False)
    End Sub
    ''' <summary>
    ''' Writes the background-apps box through the Name-based form, then the other performance check
    ''' boxes and three numeric values.
    ''' </summary>
    Private Sub ExportPerformance()
        ExportFun(DisableAllBackgroundApps)
        ExportFun("DisableEdgePreloading=True", "DisableEdgePreloading=False", DisableEdgePreloading)
        ExportFun("DisableEdgeTabPreloading=True", "DisableEdgeTabPreloading=False", DisableEdgeTabPreloading)
        ExportFun("autoendnonrespon=True", "autoendnonrespon=False", autoendnonrespon)
        ExportFun("disablewintime=True", "disablewintime=False", disablewintime)
        ExportFun("restartshellauto=True", "restartshellauto=False", restartshellauto)
        ExportFun("disabletabletinout=True", "disabletabletinout=False", disabletabletinout)
        ExportFun("disablewinsecuritycenterservice=True", "disablewinsecuritycenterservice=False", disablewinsecuritycenterservice)
        ExportFun("disableautomaticfolderviewdis=True", "disableautomaticfolderviewdis=False", disableautomaticfolderviewdis)
        ExportFun("disableprefetchser=True", "disableprefetchser=False", disableprefetchser)
        ExportFun("turnoffsearchindexer=True", "turnoffsearchindexer=False", turnoffsearchindexer)
        ExportFun("disablesuperfe=True", "disablesuperfe=False", disablesuperfe)
        ExportFun("increasepriorityof=True", "increasepriorityof=False", increasepriorityof)
        ExportFun("disableprinterspool=True", "disableprinterspool=False", disableprinterspool)
        ExportFun("disablesmooth=True", "disablesmooth=False", disablesmooth)
        ' The three Value readings are written in fixed order as firstbar, secondbar and thirdbar.
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) & Environment.NewLine & "firstbar=" & firstbar.Value, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) & Environment.NewLine & "secondbar=" & secondbar.Value, False)
        My.Computer.FileSystem.WriteAllText(exportname, My.Computer.FileSystem.ReadAllText(exportname) & Environment.NewLine & "thirdbar=" & thirdbar.Value, False)
    End Sub
    ''' <summary>
    ''' Writes one True or False line for each restriction check box, with literal keys equal to the
    ''' control names.
    ''' </summary>
    Private Sub ExportSecurity()
        ExportFun("disableregedit=True", "disableregedit=False", disableregedit)
        ExportFun("disableuseraccountcontrol=True", "disableuseraccountcontrol=False", disableuseraccountcontrol)
        ExportFun("disablecontrlpanel=True", "disablecontrlpanel=False", disablecontrlpanel)
        ExportFun("disabletheabilityofshutdown=True", "disabletheabilityofshutdown=False", disabletheabilityofshutdown)
        ExportFun("disabletskmngr=True", "disabletskmngr=False", disabletskmngr)
        ExportFun("disabletheability=True", "disabletheability=False", disabletheability)
        ExportFun("disablewinkeyshortcuts=True", "disablewinkeyshortcuts=False", disablewinkeyshortcuts)
        ExportFun("disablecmndprompt=True", "disablecmndprompt=False", disablecmndprompt)
        ExportFun("disablesysrestore=True", "disablesysrestore=False", disablesysrestore)
        ExportFun("disablesnapins=True", "disablesnapins=False", disablesnapins)
        ExportFun("disableautologon=True", "disableautologon=False", disableautologon)
        ExportFun("disablefolderoptionsmenu=True", "disablefolderoptionsmenu=False", disablefolderoptionsmenu)
        ExportFun("disableadminshares=True", "disableadminshares=False", disableadminshares)
        ExportFun("disableencryptingfile=True", "disableencryptingfile=False", disableencryptingfile)
        ExportFun("disableexplorercontextmenu=True", "disableexplorercontextmenu=False", disableexplorercontextmenu)
        ExportFun("disablechangingwallpaper=True", "disablechangingwallpaper=False", disablechangingwallpaper)
        ExportFun("disableaccesstotaskbarcon=True", "disableaccesstotaskbarcon=False", disableaccesstotaskbarcon)
        ExportFun("turnoffuser=True", "turnoffuser=False", turnoffuser)
        ExportFun("restrictaccesstotaskbarandstart=True", "restrictaccesstotaskbarandstart=False", restrictaccesstotaskbarandstart)
        ExportFun("disabledisplayper=True", "disabledisplayper=False", disabledisplayper)
        ExportFun("disablewinerrorreporting=True", "disablewinerrorreporting=False", disablewinerrorreporting)
        ExportFun("disablewinmobilitycenter=True", "disablewinmobilitycenter=False", disablewinmobilitycenter)
        ExportFun("disablewindowsdefender=True", "disablewindowsdefender=False", disablewindowsdefender)
        ExportFun("disableonedrive=True", "disableonedrive=False", disableonedrive)
        ExportFun("disablewinupdate=True", "disablewinupdate=False", disablewinupdate)
        ExportFun("DisableTimeline=True", "DisableTimeline=False", DisableTimeline)
    End Sub
    ''' <summary>
    ''' The last section writer called by Export_Click. Its lines are the final lines of the file.
    ''' </summary>
    Private Sub ExportPrivacy()
        ExportFun("disableapptelemetry=True", "disableapptelemetry=False", disableapptelemetry)
        ExportFun("DisableWinUpdateSharing=True", "DisableWinUpdateSharing=False", DisableWinUpdateSharing)
        ExportFun("disablebiometrics=True", "disablebiometrics=False", disablebiometrics)
        ExportFun("disablewindowsfeedback=True", "disablewindowsfeedback=False", disablewindowsfeedback)
        ExportFun("disableandresetadid=True", "disableandresetadid=False", disableandresetadid)
        ExportFun("disablepasswordreveal=True", "disablepasswordreveal=False", disablepasswordreveal)
        ExportFun("disablehanddatasharing=True", "disablehanddatasharing=False", disablehanddatasharing)
        ExportFun("Disablestepsrecorder=True", "Disablestepsrecorder=False", Disablestepsrecorder)
        ExportFun("Disablewebsearch=True", "Disablewebsearch=False", Disablewebsearch)
        ExportFun("disableinventorycollector=True", "disableinventorycollector=False", disableinventorycollector)
        ExportFun("disableapplicationtel=True", "disableapplicationtel=False", disableapplicationtel)
        ExportFun("DisableWiFiSense=True", "DisableWiFiSense=False", DisableWiFiSense)
        ExportFun("DisableSyncSettings=True", "DisableSyncSettings=False", DisableSyncSettings)
        ExportFun("DisableLocationAccess=True", "DisableLocationAccess=False", DisableLocationAccess)
        ExportFun("DisableAppAccessCalender=True", "DisableAppAccessCalender=False", DisableAppAccessCalender)
        ExportFun("DisableAppAccessCamera=True", "DisableAppAccessCamera=False", DisableAppAccessCamera)
        ExportFun("DisableAppAccessMicrophone=True", "DisableAppAccessMicrophone=False", DisableAppAccessMicrophone)
        ExportFun("DisableAppAccessMessages=True", "DisableAppAccessMessages=False", DisableAppAccessMessages)
        ExportFun("DisableAppAccessUserAccount=True", "DisableAppAccessUserAccount=False", DisableAppAccessUserAccount)
    End Sub
End Class
