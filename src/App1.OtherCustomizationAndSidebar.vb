' Writes the Other Customization checkbox states into registry values, and handles the form's
' sliders, sidebar links and a few buttons. TabOtherCustomization turns each checkbox into a
' number (mostly 1 or 0) under HKLM and under keys held by Locations, and it skips any step that
' fails. The slider handlers copy each moved slider's value into a companion control, and the
' reset button sets both the sliders and their companions. Each sidebar link sets the visibility
' of the action buttons, bolds its own link, and rebuilds TabControl1 with that section's pages
' after calling RemoveTab.
Option Explicit On

Imports Ultimate_Windows_Tweaker_5.Locations
Imports Microsoft.Win32
Imports System.Security.Permissions
Partial Public Class App1
    Inherits System.Windows.Forms.Form

    Private Sub TabOtherCustomization()
        ' On Error Resume Next sends every failed step on to the next line. If OpenSubKey returns
        ' Nothing (the key is missing, or write access is refused without elevation), the SetValue
        ' on that key raises an error that is skipped, so one denied key does not stop the
        ' remaining values from being written.
        On Error Resume Next
        ' The key is opened with write access (True) because the SystemRestore subkey below is
        ' created and written through this handle.
        Dim HKLMWindowsNTCurrentVersion As RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion", True)
        ' The value is the least number of minutes between two restore points: checked writes 0,
        ' no wait, and cleared writes 1440, the 24 hours Windows waits by default. CreateSubKey
        ' opens SystemRestore if it exists or creates it if not.
        HKLMWindowsNTCurrentVersion.CreateSubKey("SystemRestore").SetValue("SystemRestorePointCreationFrequency", If(IncreaseSystemRestorePointsFrequency.Checked = False, 1440, 0))
        ' A writable handle is needed because CreateSubKey creates Configuration Manager if it is
        ' missing. EnablePeriodicBackup gets 1 when the box is checked and 0 otherwise.
        Dim HKLMControlSessionManager As RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Control\Session Manager", True)
        HKLMControlSessionManager.CreateSubKey("Configuration Manager").SetValue("EnablePeriodicBackup", If(EnableAutomaticRegistryBackups.Checked = True, 1, 0))
        ' CreateSubKey builds every missing level of Authentication\LogonUI\BootAnimation under
        ' the Locations key and returns it writable, so DisableStartupSound can be written even
        ' where the path has never existed.
        Dim LogonUI As RegistryKey = Locations.HKCUCurrVersion.CreateSubKey("Authentication\LogonUI\BootAnimation")
        LogonUI.SetValue("DisableStartupSound", If(DisableWindowsStartupSound.Checked = True, 1, 0))
        ' The next four values mirror their checkboxes directly: checked writes 1 and cleared
        ' writes 0. Each is stored as REG_DWORD because SetValue is given Integer values.
        Locations.HKCUExpAdv.SetValue("HideMergeConflicts", If(HideFolderMergeConflicts.Checked = True, 1, 0))
        Locations.HKCUExpAdv.SetValue("IconsOnly", If(AlwaysShowIconsNeverThumbnails.Checked = True, 1, 0))
        Locations.HKCUExpAdv.SetValue("ShowTypeOverlay", If(DisplayFileIconOnThumbnails.Checked = True, 1, 0))
        Locations.HKCUExpAdv.SetValue("FolderContentsInfoTip", If(DisplayFileTypeInformationOnFolderTips.Checked = True, 1, 0))
        ' When checked, Hidden = 2 hides hidden files and ShowSuperHidden = 0 hides protected
        ' operating system files. When cleared, Hidden = 1 and ShowSuperHidden = 1 show both.
        If HideProtectedOSFiles.Checked = True Then
            Locations.HKCUExpAdv.SetValue("Hidden", 2)
            Locations.HKCUExpAdv.SetValue("ShowSuperHidden", 0)
            ' SuperHidden is opened, not created. When it is absent the handle is Nothing, and the
            ' CheckedValue write is skipped by the error handler.
            Dim ExplorerSuperHidden As RegistryKey = Locations.Explorer.OpenSubKey("Advanced\Folder\SuperHidden", True)
            ExplorerSuperHidden.SetValue("CheckedValue", 1)
        Else
            Locations.HKCUExpAdv.SetValue("Hidden", 1)
            Locations.HKCUExpAdv.SetValue("ShowSuperHidden", 1)
            Dim ExplorerSuperHidden As RegistryKey = Locations.Explorer.OpenSubKey("Advanced\Folder\SuperHidden", True)
            ExplorerSuperHidden.SetValue("CheckedValue", 1)
        End If
        ' This pair is 1 and 2: checked writes 1 and cleared writes 2, never 0. It goes to
        ' Locations.HKCUExplorer, not the Advanced key used by the values around it.
        Locations.HKCUExplorer.SetValue("ShowDriveLettersFirst", If(ShowDriveLetters.Checked = True, 1, 2))
        Locations.HKCUExpAdv.SetValue("ShowInfoTip", If(ShowPopupDescriptionForFolderAndDesktopItems.Checked = True, 1, 0))
        ' One checkbox drives both ShowEncryptCompressedColor and ShowCompColor, so the two values
        ' always carry the same 1 or 0.
        Locations.HKCUExpAdv.SetValue("ShowEncryptCompressedColor", If(ShowEncryptedOrCompressedNTFSFilesInColor.Checked = True, 1, 0))
        Locations.HKCUExpAdv.SetValue("ShowCompColor", If(ShowEncryptedOrCompressedNTFSFilesInColor.Checked = True, 1, 0))
        ' SharingWizardOn also mirrors its checkbox as 1 or 0. Nothing in this method notifies
        ' Explorer or other programs of the new values; they are only written.
        Locations.HKCUExpAdv.SetValue("SharingWizardOn", If(UseSharingWizard.Checked = True, 1, 0))
    End Sub
    ''' <summary>
    ''' Restores the thumbnail, margin and delay sliders to 200, 200, 16, 16, 16, 16 and 400. Each
    ''' value must lie within its slider's Minimum and Maximum, or the assignment throws, and this
    ''' handler does not trap errors.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Setting Value from code does not raise Scroll, which fires only when the user moves a
        ' slider. The mirror handlers below would therefore leave the companion controls unchanged
        ' after this reset.
        minthumbnail.Value = 200
        maxthumbnail.Value = 200
        topmargin.Value = 16
        bottommargin.Value = 16
        leftmargin.Value = 16
        rightmargin.Value = 16
        delaytime.Value = 400
        ' That is why the companions are set here directly. slide1 and slide11 pair with the two
        ' thumbnail sliders, slide2 to slide5 with the top, bottom, left and right margins, and
        ' val with delaytime. Each companion gets the same number as its slider.
        slide1.Value = 200
        slide11.Value = 200
        slide2.Value = 16
        slide3.Value = 16
        slide4.Value = 16
        slide5.Value = 16
        val.Value = 400
        ' Shows a tray balloon for 7000 ms (the timeout is in milliseconds) with an info icon,
        ' asking the user to press the apply button. The reset itself only changes controls and
        ' writes nothing to the registry.
        NotifyIcon1.ShowBalloonTip(7000, "只需点击““应用””！", "请点击““应用””按钮以使更改生效。", ToolTipIcon.Info)
    End Sub
    ''' <summary>
    ''' Copies the slider position into slide1 as text; for example, a slider at 250 shows "250".
    ''' This runs only when the user scrolls, not when Value is set in code.
    ''' </summary>
    Private Sub minthumbnail_Scroll(sender As Object, e As EventArgs) Handles minthumbnail.Scroll
        slide1.Text = CStr(minthumbnail.Value)
    End Sub
    Private Sub topmargin_Scroll(sender As Object, e As EventArgs) Handles topmargin.Scroll
        slide2.Text = CStr(topmargin.Value)
    End Sub
    Private Sub bottommargin_Scroll(sender As Object, e As EventArgs) Handles bottommargin.Scroll
        slide3.Text = CStr(bottommargin.Value)
    End Sub
    Private Sub leftmargin_Scroll(sender As Object, e As EventArgs) Handles leftmargin.Scroll
        slide4.Text = CStr(leftmargin.Value)
    End Sub
    Private Sub rightmargin_Scroll(sender As Object, e As EventArgs) Handles rightmargin.Scroll
        slide5.Text = CStr(rightmargin.Value)
    End Sub
    ''' <summary>
    ''' maxthumbnail is mirrored into slide11, while the margin sliders use slide2 to slide5 in the
    ''' order top, bottom, left, right.
    ''' </summary>
    Private Sub maxthumbnail_Scroll(sender As Object, e As EventArgs) Handles maxthumbnail.Scroll
        slide11.Text = CStr(maxthumbnail.Value)
    End Sub
    ''' <summary>
    ''' The delay slider's companion is named val. CStr turns the Integer into its decimal text.
    ''' </summary>
    Private Sub delaytime_Scroll(sender As Object, e As EventArgs) Handles delaytime.Scroll
        val.Text = CStr(delaytime.Value)
    End Sub
    ''' <summary>
    ''' These three bars assign Value instead of Text, so each target takes the bar's number
    ''' directly rather than a string.
    ''' </summary>
    Private Sub firstbar_Scroll(sender As Object, e As EventArgs) Handles firstbar.Scroll
        first.Value = firstbar.Value
    End Sub
    Private Sub secondbar_Scroll(sender As Object, e As EventArgs) Handles secondbar.Scroll
        second.Value = secondbar.Value
    End Sub
    Private Sub thirdbar_Scroll(sender As Object, e As EventArgs) Handles thirdbar.Scroll
        third.Value = thirdbar.Value
    End Sub
    ''' <summary>
    ''' Each sidebar handler follows the same order: set the button visibility, bold its own link
    ''' and set the other eight links to regular, call RemoveTab, then add its section's pages. The
    ''' handler has no parameters yet still works with Handles, because Visual Basic relaxes
    ''' delegate matching.
    ''' </summary>
    Sub sidesysinfo_LinkClicked() Handles sidesysinfo.LinkClicked
        ' The system information section hides Button5, Button3, Button1 and ExecutiveInfoBar.
        ' Each other section handler here makes them visible again, so their visibility follows
        ' the last of these links clicked.
        Button5.Visible = False
        Button3.Visible = False
        ExecutiveInfoBar.Visible = False
        Button1.Visible = False
        ' Every link font is built from sidesysinfo's family and size, so all the links share one
        ' face. sidesysinfo is replaced first, but the later lines still read the same family and
        ' size because only the style changed.
        sidesysinfo.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Bold)
        sidecustomiza.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideuser.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideperformance.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sidesecurity.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideadditional.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideie.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideabout.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideunnamed.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        ' SysInfo is the only page this section adds after RemoveTab.
        RemoveTab()
        TabControl1.TabPages.Add(SysInfo)
    End Sub
    Sub sidecustomiza_LinkClicked() Handles sidecustomiza.LinkClicked
        Button5.Visible = True
        Button3.Visible = True
        Button1.Visible = True
        ExecutiveInfoBar.Visible = True
        sidesysinfo.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sidecustomiza.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Bold)
        sideuser.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideperformance.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sidesecurity.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideadditional.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideie.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideabout.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideunnamed.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        ' RemoveTab runs before the six Add calls. TabPages.Add appends to the end, so Windows_10
        ' becomes the first tab and OtherCustomizationTweaks the last.
        RemoveTab()
        'AppearanceandPersonalization
        TabControl1.TabPages.Add(Windows_10)
        TabControl1.TabPages.Add(Taskbar1)
        TabControl1.TabPages.Add(FileExplorer)
        TabControl1.TabPages.Add(UniversalUI)
        TabControl1.TabPages.Add(ThisPc)
        TabControl1.TabPages.Add(OtherCustomizationTweaks)
    End Sub
    Sub sideuser_LinkClicked() Handles sideuser.LinkClicked
        Button5.Visible = True
        Button3.Visible = True
        Button1.Visible = True
        ExecutiveInfoBar.Visible = True
        sidesysinfo.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sidecustomiza.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideuser.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Bold)
        sideperformance.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sidesecurity.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideadditional.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideie.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideabout.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideunnamed.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        RemoveTab()
        ' The user section adds a single page, UserAccounts.
        TabControl1.TabPages.Add(UserAccounts)
    End Sub
    Sub sideperformance_LinkClicked() Handles sideperformance.LinkClicked
        ' With On Error Resume Next, a failure in any step here, including RemoveTab or an Add, is
        ' skipped and the handler carries on. Handlers without it let the exception leave the
        ' event.
        On Error Resume Next
        Button5.Visible = True
        Button3.Visible = True
        Button1.Visible = True
        ExecutiveInfoBar.Visible = True
        sidesysinfo.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sidecustomiza.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideuser.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideperformance.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Bold)
        sidesecurity.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideadditional.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideie.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideabout.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideunnamed.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        RemoveTab()
        TabControl1.TabPages.Add(Performance)
    End Sub
    Sub sidesecurity_LinkClicked() Handles sidesecurity.LinkClicked
        On Error Resume Next
        Button5.Visible = True
        Button3.Visible = True
        Button1.Visible = True
        ExecutiveInfoBar.Visible = True
        sidesysinfo.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sidecustomiza.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideuser.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideperformance.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sidesecurity.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Bold)
        sideadditional.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideie.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideabout.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideunnamed.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        RemoveTab()
        ' Security is added before Privacy, so Security is the first tab of this section.
        TabControl1.TabPages.Add(Security)
        TabControl1.TabPages.Add(Privacy)
    End Sub
    Sub sideadditional_LinkClicked() Handles sideadditional.LinkClicked
        Button5.Visible = True
        Button3.Visible = True
        Button1.Visible = True
        ExecutiveInfoBar.Visible = True
        sidesysinfo.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sidecustomiza.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideuser.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideperformance.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sidesecurity.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideadditional.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Bold)
        sideie.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideabout.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideunnamed.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        RemoveTab()
        ' Additional comes first in tab order and TroubleshootUWT second.
        TabControl1.TabPages.Add(Additional)
        TabControl1.TabPages.Add(TroubleshootUWT)
    End Sub
    ''' <summary>
    ''' CheckedChanged also fires when Checked is set from code, so loading a state into
    ''' enableslideshow updates the three dependent controls as well. They are enabled exactly when
    ''' the box is checked.
    ''' </summary>
    Private Sub enableslideshow_CheckedChanged(sender As Object, e As EventArgs) Handles enableslideshow.CheckedChanged
        If enableslideshow.Checked = True Then
            sevenonbattery.Enabled = True
            usethosepicswhich.Enabled = True
            slideshowdura.Enabled = True
        Else
            sevenonbattery.Enabled = False
            usethosepicswhich.Enabled = False
            slideshowdura.Enabled = False
        End If
    End Sub
    Sub sideie_LinkClicked() Handles sideie.LinkClicked
        Button5.Visible = True
        Button3.Visible = True
        Button1.Visible = True
        ExecutiveInfoBar.Visible = True
        sidesysinfo.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sidecustomiza.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideuser.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideperformance.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sidesecurity.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideadditional.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideie.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Bold)
        sideabout.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        sideunnamed.Font = New Font(sidesysinfo.Font.FontFamily, sidesysinfo.Font.Size, FontStyle.Regular)
        RemoveTab()
        ' The sideie section shows a single page, MicrosoftEdge.
        TabControl1.TabPages.Add(MicrosoftEdge)
    End Sub
    ''' <summary>
    ''' Close raises FormClosing first, where a handler can cancel it. The system information
    ''' section hides Button3, so it can be clicked only while another section is shown.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Close()
    End Sub
End Class
