' Event handlers and helpers for the main settings form, most of which copy control state into the
' registry or into a paired control. Slider-and-number pairs stay in step: one side's ValueChanged
' sets the other, and the other side's Scroll handler sets it back. Desktop context-menu entries
' use three helpers together: detectContextMenuOption reads an entry's subkey into a checkbox and
' position combo, toggleComboBox enables the combo to match, and addToDesktopContextMenu writes or
' deletes the subkey. Navigation goes through openTab, which calls a sidebar handler first and
' then picks a page by index in TabControl1.
Imports Microsoft.Win32
Imports System.Drawing.Drawing2D

Partial Public Class App1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each ImportFun call receives a search string and the control it belongs to. The rest of the
    ''' method runs case-sensitive substring checks on the whole text of imp.FileName.
    ''' </summary>
    Sub ImportFileExplorer()
        ImportFun("ShowUserFolderInNavPane=True", ShowUserFolderInNavPane)
        ImportFun("showwindowsversion=True", showwindowsversion)
        ImportFun("disableaeroshake=True", disableaeroshake)
        ImportFun("enableautocolorization=True", enableautocolorization)
        ImportFun("hidepreviewpane=True", hidepreviewpane)
        ImportFun("disableaeropeek=True", disableaeropeek)
        ImportFun("showstatusbar=True", showstatusbar)
        ImportFun("disableaerosnap=True", disableaerosnap)
        ImportFun("dontshowlowdisk=True", dontshowlowdisk)
        ImportFun("disableinfotipfor=True", disableinfotipfor)
        ImportFun("launchfoldersina=True", launchfoldersina)
        ImportFun("lastactivewindow=True", lastactivewindow)
        ImportFun("enablecheckbox=True", enablecheckbox)
        ImportFun("restorelastopened=True", restorelastopened)
        ImportFun("delpagefile=True", delpagefile)
        ImportFun("CheckByDefaultDoForAllCurrent=True", CheckByDefaultDoForAllCurrent)
        ImportFun("EnableAutoComplete=True", EnableAutoComplete)
        ImportFun("DisableTaskbarAndStartJumplists=True", DisableTaskbarAndStartJumplists)
        ImportFun("RemoveDuplicateDrive=True", RemoveDuplicateDrive)
        ImportFun("ShowLibrariesBeforeThisPC=True", ShowLibrariesBeforeThisPC)
        ImportFun("ShowOneDriveInNavPane=True", ShowOneDriveInNavPane)
        ImportFun("RemoveDoubleBlueArrows=True", RemoveDoubleBlueArrows)
        ' The first match wins, so a file containing both label strings selects "Before Labels".
        ' With neither string present, the combo gets the third option.
        If My.Computer.FileSystem.ReadAllText(imp.FileName).Contains("Before Labels") Then
            ComboBox3.SelectedItem = "Before Labels"
        ElseIf My.Computer.FileSystem.ReadAllText(imp.FileName).Contains("After Labels") Then
            ComboBox3.SelectedItem = "After Labels"
        Else
            ComboBox3.SelectedItem = "不显示"
        End If

        ' In each ElseIf chain, only the first marker found is checked. Listing order is therefore
        ' the priority: a file containing both "DDdef" and "DDcopy" checks DDdef. If no marker
        ' matches, the radio buttons are left as they are.
        Dim importText As String = My.Computer.FileSystem.ReadAllText(imp.FileName)
        If importText.Contains("DDdef") Then
            DDdef.Checked = True
        ElseIf importText.Contains("DDcreateshort") Then
            DDcreateshort.Checked = True
        ElseIf importText.Contains("DDcopy") Then
            DDcopy.Checked = True
        ElseIf importText.Contains("DDmove") Then
            DDmove.Checked = True
        End If
        If importText.Contains("thispcfe") Then
            ThisPCFE.Checked = True
        ElseIf importText.Contains("quickaccessfe") Then
            QuickAccessFE.Checked = True
        ElseIf importText.Contains("downloadsfe") Then
            DownloadsFE.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Scroll is raised only by user interaction, not by code setting Value. So this handler and
    ''' TextScrollWidth_ValueChanged can mirror each other without looping.
    ''' </summary>
    Private Sub scrollbarwidth_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scrollbarwidth.Scroll
        TextScrollWidth.Value = scrollbarwidth.Value
    End Sub

    Private Sub resmonper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles resmonper.Click
        Process.Start("resmon")
    End Sub

    Private Sub CommandLink1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandLink1.Click
        Dim cmd As String
        cmd = "cmd.exe /c net user administrator /active:yes"
        ' Wait=True blocks until net.exe finishes, so the balloon appears afterwards. The balloon
        ' is shown whatever the command's outcome, because Shell's result is not checked.
        Shell(cmd, AppWinStyle.Hide, True)
        NotifyIcon1.ShowBalloonTip(5000, "成功！", "您已成功完成此操作！", ToolTipIcon.Info)
    End Sub

    Private Sub CommandLink3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandLink3.Click
        Dim cmd As String
        cmd = "cmd.exe /c net user administrator /active:no"
        Shell(cmd, AppWinStyle.Hide, True)
        NotifyIcon1.ShowBalloonTip(5000, "成功！", "您已成功完成此操作！", ToolTipIcon.Info)
    End Sub

    Private Sub first_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles first.ValueChanged
        ' A TrackBar throws ArgumentOutOfRangeException if the value is outside its
        ' Minimum..Maximum. A fractional source is rounded by Convert.ToInt32 to the nearest whole
        ' number, with ties going to even.
        firstbar.Value = Convert.ToInt32(first.Value)
    End Sub

    Private Sub second_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles second.ValueChanged
        secondbar.Value = Convert.ToInt32(second.Value)
    End Sub

    Private Sub third_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles third.ValueChanged
        thirdbar.Value = Convert.ToInt32(third.Value)
    End Sub

    Private Sub LinkLabel7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        WhatNew.Show()
    End Sub

    Private Sub slide1_ValueChanged(sender As Object, e As EventArgs) Handles slide1.ValueChanged
        minthumbnail.Value = Convert.ToInt32(slide1.Value)
    End Sub

    Private Sub slide11_ValueChanged(sender As Object, e As EventArgs) Handles slide11.ValueChanged
        maxthumbnail.Value = Convert.ToInt32(slide11.Value)
    End Sub

    Private Sub slide2_ValueChanged(sender As Object, e As EventArgs) Handles slide2.ValueChanged
        topmargin.Value = Convert.ToInt32(slide2.Value)
    End Sub

    Private Sub slide3_ValueChanged(sender As Object, e As EventArgs) Handles slide3.ValueChanged
        bottommargin.Value = Convert.ToInt32(slide3.Value)
    End Sub

    Private Sub slide4_ValueChanged(sender As Object, e As EventArgs) Handles slide4.ValueChanged
        leftmargin.Value = Convert.ToInt32(slide4.Value)
    End Sub

    Private Sub slide5_ValueChanged(sender As Object, e As EventArgs) Handles slide5.ValueChanged
        rightmargin.Value = Convert.ToInt32(slide5.Value)
    End Sub

    Private Sub val_ValueChanged(sender As Object, e As EventArgs) Handles val.ValueChanged
        delaytime.Value = Convert.ToInt32(val.Value)
    End Sub

    Private Sub hideall_CheckedChanged(sender As Object, e As EventArgs) Handles hideall.CheckedChanged
        ' Each assignment raises the target checkbox's own CheckedChanged if its state actually
        ' changes. For example, checking hideall clears showsignout, and
        ' showsignout_CheckedChanged then checks disabletheability.
        If hideall.Checked = True Then
            disabletheabilityofshutdown.Checked = True
            showhibernate.Checked = False
            showsleep.Checked = False
            showlock.Checked = False
            showsignout.Checked = False
        Else
            disabletheabilityofshutdown.Checked = False
            showhibernate.Checked = True
            showsleep.Checked = True
            showlock.Checked = True
            showsignout.Checked = True
        End If
    End Sub

    Private Sub showsignout_CheckedChanged(sender As Object, e As EventArgs) Handles showsignout.CheckedChanged
        If showsignout.Checked = True Then
            disabletheability.Checked = False
        Else
            disabletheability.Checked = True
        End If
    End Sub

    Private Sub inactivecolor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles inactivecolor.Click
        Dim ColorDialog As New ColorDialog()
        If ColorDialog.ShowDialog = DialogResult.OK Then
            Try
                Dim TempColor As Color = ColorDialog.Color
                ' The registry DWORD expects blue in the high byte and red in the low byte, so the
                ' channels are formatted in B, G, R order. For example, R=0x12, G=0x34, B=0x56
                ' gives "563412", which is 0x563412 = 5649426. Three bytes never exceed 0xFFFFFF,
                ' so Int32 parsing cannot overflow.
                Dim bgrHex As String = String.Format("{0:X2}{1:X2}{2:X2}", TempColor.B, TempColor.G, TempColor.R)
                ' OpenSubKey returns Nothing if the DWM key is missing. The resulting exception
                ' lands in the Catch and is shown in a message box.
                My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\DWM", True).SetValue("AccentColorInactive", Convert.ToInt32(bgrHex, 16), RegistryValueKind.DWord)

                ' The checkbox is set first, so the If below always writes 1 to ColorPrevalence in
                ' the key held by Locations.HKCUDWM.
                EnableAccentForTitleBarsAndWindowBorders.Checked = True
                Locations.HKCUDWM.SetValue("ColorPrevalence", If(EnableAccentForTitleBarsAndWindowBorders.Checked, 1, 0))

                NotifyIcon1.ShowBalloonTip(3000, "Success", "成功更改颜色！必须启用标题栏和窗口边框上的强调色才能看到效果。", ToolTipIcon.Info)
            Catch Ex As Exception
                MsgBox(Ex.Message)
            End Try
        End If
    End Sub

    Private Sub EdgeDefaultDownloadLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EdgeDefaultDownloadLocation.Click
        Dim FolderBrowserDialog As New FolderBrowserDialog()
        If FolderBrowserDialog.ShowDialog() = DialogResult.OK Then
            ' The text box is updated before the registry write, so it shows the chosen folder
            ' even if the write throws. SetValue with a String stores it as REG_SZ.
            EdgeDownloadLocation.Text = FolderBrowserDialog.SelectedPath
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\User Shell Folders", True).SetValue("{374DE290-123F-4565-9164-39C4925E467B}", FolderBrowserDialog.SelectedPath)
            NotifyIcon1.ShowBalloonTip(3000, "Success", "成功修改路径！", ToolTipIcon.Info)
        End If
    End Sub

    Private Sub TextShowDelay_ValueChanged(sender As Object, e As EventArgs) Handles TextShowDelay.ValueChanged
        TabPreShowDelay.Value = Convert.ToInt32(TextShowDelay.Value)
    End Sub

    Private Sub TextHideDelay_ValueChanged(sender As Object, e As EventArgs) Handles TextHideDelay.ValueChanged
        TabPreHideDelay.Value = Convert.ToInt32(TextHideDelay.Value)
    End Sub

    ''' <summary>
    ''' These Scroll handlers and the ValueChanged handlers above form two-way links. Scroll fires
    ''' only on user drags, and setting a NumericUpDown to its current value raises no ValueChanged,
    ''' so updates stop after one round.
    ''' </summary>
    Private Sub TabPreShowDelay_Scroll(sender As Object, e As EventArgs) Handles TabPreShowDelay.Scroll
        TextShowDelay.Value = TabPreShowDelay.Value
    End Sub

    Private Sub TabPreHideDelay_Scroll(sender As Object, e As EventArgs) Handles TabPreHideDelay.Scroll
        TextHideDelay.Value = TabPreHideDelay.Value
    End Sub

    Private Sub setNotifDisplay_ValueChanged(sender As Object, e As EventArgs) Handles setNotifDisplay.ValueChanged
        notificationsdisplay.Value = Convert.ToInt32(setNotifDisplay.Value)
    End Sub

    Private Sub currenticonsize_ValueChanged(sender As Object, e As EventArgs) Handles currenticonsize.ValueChanged
        iconsize.Value = Convert.ToInt32(currenticonsize.Value)
    End Sub

    Private Sub TextScrollWidth_ValueChanged(sender As Object, e As EventArgs) Handles TextScrollWidth.ValueChanged
        scrollbarwidth.Value = Convert.ToInt32(TextScrollWidth.Value)
    End Sub

    ''' <summary>
    ''' Pages are appended to whatever TabControl1 already holds. Their order here fixes their
    ''' indices.
    ''' </summary>
    Sub AddTab()
        TabControl1.TabPages.Add(SysInfo)
        TabControl1.TabPages.Add(UserAccounts)
        TabControl1.TabPages.Add(Taskbar1)
        TabControl1.TabPages.Add(Security)
        TabControl1.TabPages.Add(Performance)
        TabControl1.TabPages.Add(FileExplorer)
        TabControl1.TabPages.Add(Additional)
        TabControl1.TabPages.Add(About)
        TabControl1.TabPages.Add(UniversalUI)
        TabControl1.TabPages.Add(IE)
        TabControl1.TabPages.Add(MicrosoftEdge)
        TabControl1.TabPages.Add(DesktopContextMenu)
        TabControl1.TabPages.Add(DesktopContextMenu2)
        TabControl1.TabPages.Add(ThisPc)
        TabControl1.TabPages.Add(Windows_10)
        TabControl1.TabPages.Add(UniversalApps)
        TabControl1.TabPages.Add(TroubleshootUWT)
        TabControl1.TabPages.Add(OtherContextMenus)
        TabControl1.TabPages.Add(Privacy)
        TabControl1.TabPages.Add(OtherCustomizationTweaks)

    End Sub

    Private Sub LinkLabel9_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel9.LinkClicked
        Search.Show()
    End Sub

    Private Sub viewWEI_Click(sender As Object, e As EventArgs) Handles viewWEI.Click
        Utils.ViewWindowsExperienceIndex()
    End Sub

    Private Sub SplitContainer1_Paint(sender As Object, e As PaintEventArgs) Handles SplitContainer1.Paint
        ' The brush has the same start and end color, so the fill is a single solid color. It
        ' covers the form's ClientRectangle, not the split container's own bounds.
        Dim Color As Color = System.Drawing.ColorTranslator.FromHtml("#0B274E")
        Using LinearGradientBrush As New LinearGradientBrush(ClientRectangle, Color, Color, LinearGradientMode.Horizontal)
            e.Graphics.FillRectangle(LinearGradientBrush, ClientRectangle)
        End Using
    End Sub

    Private Sub ExecutiveInfoBar_Click(sender As Object, e As EventArgs) Handles ExecutiveInfoBar.Click
        InfoBar.Show()
    End Sub

    Private Sub characterMap_CheckedChanged(sender As Object, e As EventArgs) Handles characterMap.CheckedChanged
        ' Same pattern as toggleComboBox: the combo is usable only while its checkbox is checked.
        If Not characterMap.Checked Then
            cbCharacterMap.Enabled = False
        Else
            cbCharacterMap.Enabled = True
        End If
    End Sub

    Private Sub controlPanel_CheckedChanged(sender As Object, e As EventArgs) Handles controlPanel.CheckedChanged
        If Not controlPanel.Checked Then
            cbControlPanel.Enabled = False
        Else
            cbControlPanel.Enabled = True
        End If
    End Sub

    Private Sub windowsUpdate_CheckedChanged(sender As Object, e As EventArgs) Handles windowsUpdate.CheckedChanged
        If windowsUpdate.Checked Then
            cbWindowsUpdate.Enabled = True
        Else
            cbWindowsUpdate.Enabled = False
        End If
    End Sub

    Private Sub FavoritesAddRemove_Click(sender As Object, e As EventArgs) Handles FavoritesAddRemove.Click
        Favorites.Show()
    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged
        Try
            ' If the selection is cleared, SelectedItems is empty and indexing it throws. The
            ' empty Catch swallows that, so deselection does nothing.
            Dim selectedText As String = ListView1.SelectedItems(0).Text
            openTab(selectedText)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ListView1_Click(sender As Object, e As EventArgs) Handles ListView1.Click
    End Sub
    Sub SelectParentTab(c As Control)
        ' The walk starts at the parent, so a TabPage passed as c is not selected itself. The
        ' first TabPage ancestor is chosen, which for nested tabs is the innermost one. Reaching
        ' the Form first means no page is selected.
        Dim parent As Control = c.Parent
        While Not TypeOf (parent) Is TabPage
            parent = parent.Parent
            If TypeOf (parent) Is Form Then
                Return
            End If
        End While
        TabControl1.SelectedTab = DirectCast(parent, TabPage)
    End Sub

    Sub openTab(tab As String)
        ' Each index passed to SelectTab refers to the pages TabControl1 holds after the sidebar
        ' call just before it. The indices therefore have to match the order in which that call
        ' fills the control. Unmatched text does nothing.
        Select Case tab
            Case "System Information"
                sidesysinfo_LinkClicked()
            Case "File Explorer"
                sidecustomiza_LinkClicked()
                TabControl1.SelectTab(2)
            Case "Taskbar"
                sidecustomiza_LinkClicked()
                TabControl1.SelectTab(1)
            Case "Windows 11"
                sidecustomiza_LinkClicked()
                TabControl1.SelectTab(0)
            Case "This PC"
                sidecustomiza_LinkClicked()
                TabControl1.SelectTab(4)
            Case "Universal UI"
                sidecustomiza_LinkClicked()
                TabControl1.SelectTab(3)
            Case "User Accounts"
                sideuser_LinkClicked()
                TabControl1.SelectTab(0)
            Case "Performance Tweaks"
                sideperformance_LinkClicked()
                TabControl1.SelectTab(0)
            Case "Security Settings"
                sidesecurity_LinkClicked()
                TabControl1.SelectTab(0)
            Case "Privacy"
                sidesecurity_LinkClicked()
                TabControl1.SelectTab(1)
            Case "Microsoft Edge"
                sideie_LinkClicked()
                TabControl1.SelectTab(0)
            Case "Universal Apps"
                sideunnamed_LinkClicked()
                TabControl1.SelectTab(0)
            Case "Desktop Context Menu"
                sideunnamed_LinkClicked()
                TabControl1.SelectTab(1)
            Case "Desktop Context Menu 2"
                sideunnamed_LinkClicked()
                TabControl1.SelectTab(2)
            Case "Other Context Menus"
                sideunnamed_LinkClicked()
                TabControl1.SelectTab(3)
                ' This overrides the index just selected with whichever page actually contains
                ' Edit3DPaint.
                SelectParentTab(Edit3DPaint)
            Case "Other"
                sidecustomiza_LinkClicked()
                TabControl1.SelectTab(5)
        End Select
    End Sub

    ''' <summary>
    ''' ByRef is not needed here: only properties of the passed controls are changed, never the
    ''' variables themselves.
    ''' </summary>
    Private Sub toggleComboBox(ByRef checkBox As CheckBox, ByRef comboBox As ComboBox)
        If Not checkBox.Checked Then
            comboBox.Enabled = False
        Else
            comboBox.Enabled = True
        End If
    End Sub

    Private Sub detectContextMenuOption(name As String, ByRef checkBox As CheckBox, ByRef comboBox As ComboBox)
        ' Registry names are not case-sensitive, so neither is the match on the subkey name. A
        ' missing "Position" value reads as "Middle".
        If Locations.DesktopContextMenu.GetSubKeyNames.Contains(name, StringComparer.OrdinalIgnoreCase) Then
            ' If this changes Checked, the checkbox's CheckedChanged handler runs. For boxes wired
            ' to toggleComboBox, that is what enables the combo. The combo is not enabled directly
            ' on this path.
            checkBox.Checked = True
            comboBox.SelectedItem = Locations.DesktopContextMenu.OpenSubKey(name, True).GetValue("Position", "Middle")
        Else
            ' The checkbox is not touched when the entry is absent. Only the combo is reset to
            ' "Middle" and disabled.
            comboBox.SelectedItem = "Middle"
            comboBox.Enabled = False
        End If
    End Sub

    Private Sub addToDesktopContextMenu(name As String, ByRef checkBox As CheckBox, ByRef comboBox As ComboBox, icon As String, command As String)
        ' The combo must have a selection when the box is checked, because SelectedItem.ToString
        ' is called on it. CreateSubKey opens the key if it already exists, so repeated calls
        ' overwrite the three values.
        If checkBox.Checked Then
            Locations.DesktopContextMenu.CreateSubKey(name).SetValue("Icon", icon, RegistryValueKind.String)
            Locations.DesktopContextMenu.CreateSubKey(name).CreateSubKey("Command").SetValue("", command, RegistryValueKind.String)
            Locations.DesktopContextMenu.CreateSubKey(name).SetValue("Position", comboBox.SelectedItem.ToString, RegistryValueKind.String)
        Else
            ' throwOnMissingSubKey = False makes removing an entry that was never added a no-op
            ' instead of an exception.
            Locations.DesktopContextMenu.DeleteSubKeyTree(name, False)
        End If
    End Sub

    Private Sub addToDesktopContextMenu(name As String, ByRef checkBox As CheckBox, ByRef comboBox As ComboBox, icon As String, command As String, def As String)
        If checkBox.Checked Then
            Locations.DesktopContextMenu.CreateSubKey(name).SetValue("Icon", icon, RegistryValueKind.String)
            Locations.DesktopContextMenu.CreateSubKey(name).CreateSubKey("Command").SetValue("", command, RegistryValueKind.String)
            Locations.DesktopContextMenu.CreateSubKey(name).SetValue("Position", comboBox.SelectedItem.ToString, RegistryValueKind.String)
            ' Unlike the other overload, this one also writes the entry key's unnamed default
            ' value.
            Locations.DesktopContextMenu.CreateSubKey(name).SetValue("", def)
        Else
            Locations.DesktopContextMenu.DeleteSubKeyTree(name, False)
        End If
    End Sub

    Private Sub CMDAdmin_CheckedChanged(sender As Object, e As EventArgs) Handles CMDAdmin.CheckedChanged
        toggleComboBox(CMDAdmin, cbCmdAdmin)
    End Sub

    Private Sub Solution1_Click(sender As Object, e As EventArgs) Handles Solution1.Click
        SolutionUtils.TweaksNotApplied()

    End Sub

    Private Sub Solution2_Click(sender As Object, e As EventArgs) Handles Solution2.Click
        SolutionUtils.RestorePoints()
    End Sub

    Private Sub ScreenSnip_CheckedChanged(sender As Object, e As EventArgs) Handles ScreenSnip.CheckedChanged
        toggleComboBox(ScreenSnip, cbScreenSnip)
    End Sub

    Private Sub ResetLiveTileCache_Click(sender As Object, e As EventArgs) Handles ResetLiveTileCache.Click
        ' OpenSubKey returns Nothing if StateStore is absent. This handler does not catch the
        ' resulting exception.
        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\ImmersiveShell\StateStore", True).SetValue("ResetCache", 1)
        RestartExplorer()
    End Sub

    Private Sub RestartExplorer()
        Dim cmd As String
        ' Waiting for taskkill to finish before starting a new explorer.exe keeps the new instance
        ' from being killed as well. The start call does not wait.
        cmd = "cmd.exe /c taskkill /f /im explorer.exe"
        Shell(cmd, AppWinStyle.Hide, True)

        cmd = "cmd.exe /c start explorer.exe"
        Shell(cmd, AppWinStyle.Hide, False)
    End Sub

    Private Sub TaskbarContentAlignment_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TaskbarContentAlignment.SelectedIndexChanged
        ' Only "Left" writes 0. Any other selection, including none, writes 1.
        If TaskbarContentAlignment.SelectedItem = "Left" Then
            Locations.HKCUExpAdv.SetValue("TaskbarAl", 0)
        Else
            Locations.HKCUExpAdv.SetValue("TaskbarAl", 1)
        End If
    End Sub

    Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles Button4.Click
        SolutionUtils.RestoreDefaults()
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        ' Process.Start with a web address opens it in the default browser.
        Process.Start("https://www.mivaren.com/folder-merge-conflict-windows-8")
    End Sub

    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click
        Process.Start("https://www.mivaren.com/enable-or-disable-thumbnail-previews-in-explorer")
    End Sub

    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        Process.Start("https://www.mivaren.com/pop-description-for-folder-and-desktop-items")
    End Sub

    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click
        Process.Start("https://www.mivaren.com/show-encrypted-compressed-file-names-color-windows")
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base class disposes even if components.Dispose throws. When
        ' disposing is False, the components container is skipped and only the base cleanup runs.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
