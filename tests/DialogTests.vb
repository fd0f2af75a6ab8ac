''' <summary>The Favorites, Search, OEM and Windows Experience Index dialogs, opened from App1.</summary>
Public Class DialogTests
    ''' <summary>
    ''' Registry path under HKCU for the program's own settings; favourites sit in its "fav" subkey
    ''' as the four string values "0" to "3".
    ''' </summary>
    Private Const UwtKey = "Software\Ultimate Windows Tweaker"

    ''' <summary>The open form of that type (a dialog App1 opened with Show).</summary>
    Private Shared Function Opened(Of T As Form)() As T
        ' Single throws unless exactly one form of type T is open, so every test closes the dialog
        ' it opened (in its Finally block) before another test opens one of the same type.
        Return Ui(Function() Application.OpenForms.OfType(Of T)().Single())
    End Function

    <Fact>
    Public Sub FavoritesTakeFourPagesSaveThemAndOpenThemFromTheMainList()
        ' All four slots are emptied first, so no favourite left by an earlier test counts toward
        ' the limit of four.
        Dim fav = Registry.CurrentUser.CreateSubKey(UwtKey & "\fav")
        For Each slot In {"0", "1", "2", "3"}
            fav.SetValue(slot, "")
        Next
        Ui(Sub()
               ClickLink(App.sidesysinfo)
               App.FavoritesAddRemove.PerformClick()
           End Sub)
        Dim dialog = Opened(Of Favorites)()
        ' The dialog's page titles, captured before anything is added, give the expected contents
        ' of the slots and of the main list.
        Dim pages = Ui(Function() dialog.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToList())
        Try
            Dim shown = ToolTests.MessagesDuring(Sub() Ui(Sub()
                                                              ' Five items are added one by one. The first four
                                                              ' fill the slots, and only the fifth is refused,
                                                              ' which is why exactly one message is expected.
                                                              For i = 0 To 4
                                                                  dialog.ListView1.Items(i).Selected = True
                                                                  dialog.Button1.PerformClick()
                                                              Next
                                                          End Sub))
            Assert.Equal({"您一次最多可以添加 4 个收藏！"}, shown)
            ' Button3 is expected to save the four chosen pages, as the slot and main-list
            ' assertions below check.
            Ui(Sub() dialog.Button3.PerformClick())
        Finally
            ' Button3 may already have closed and disposed the dialog, so Close is only called
            ' when the form still exists.
            Ui(Sub() If Not dialog.IsDisposed Then dialog.Close())
        End Try

        ' Slot i must hold pages(i). For example, with pages A, B, C, D, E, slots 0–3 hold A, B,
        ' C, D and E is dropped.
        Assert.Equal(pages.Take(4), {"0", "1", "2", "3"}.Select(Function(slot) CStr(fav.GetValue(slot))))
        Assert.Equal(pages.Take(4), Ui(Function() App.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToList()))
        Ui(Sub()
               ' Focus comes before selection because the main list opens a favourite on selection
               ' only when it holds the focus; picking item 2 must show the third saved page.
               App.ListView1.Focus()
               App.ListView1.Items(2).Selected = True
           End Sub)
        Assert.Equal(pages(2), Ui(Function() App.TabControl1.SelectedTab.Text))
    End Sub

    <Fact>
    Public Sub EachPageOfferedAsFavoriteOpensFromTheMainList()
        ' Every page offered in TabList is tried on its own: the main list is emptied, given only
        ' that page's title, and the title is selected.
        For Each page In Ui(Function() App.TabList.ToList())
            Ui(Sub()
                   ClickLink(App.sidesysinfo)
                   App.ListView1.Items.Clear()
                   ' A click in the list gives it the focus, on the page that the favourite replaces.
                   App.ListView1.Focus()
                   App.ListView1.Items.Add(page.Text).Selected = True
               End Sub)
            ' Assert.Same checks that the very TabPage object is shown, not merely a page with an
            ' equal title.
            Assert.Same(page, Ui(Function() App.TabControl1.SelectedTab))
            ' Refresh repaints the newly shown page at once, inside the loop, before the next page
            ' replaces it.
            Ui(Sub() App.TabControl1.Refresh())
        Next
    End Sub

    <Fact>
    Public Sub SearchHighlightsAndListsTheMatchesOpensOneAndClearsOnClosing()
        ' LinkLabel9 opens the Search window; Button9 is its Go button.
        Ui(Sub() ClickLink(App.LinkLabel9))
        Dim search = Opened(Of Search)()
        Try
            Ui(Sub()
                   search.searchText.Text = "OneDrive"
                   search.Button9.PerformClick()
               End Sub)
            ' Go both lists every matching control text and paints the matching controls
            ' LightGreen in the main window.
            Dim found = Ui(Function() search.ListBox1.Items.Cast(Of String).ToList())
            Assert.Contains(Ui(Function() App.ShowOneDriveInNavPane.Text), found)
            Assert.Equal(Color.LightGreen, Ui(Function() App.ShowOneDriveInNavPane.BackColor))

            ' OnMouseDoubleClick is protected, so it is invoked by reflection, with a left-button
            ' MouseEventArgs of 2 clicks at (5, 5) and the wanted item already selected.
            Dim doubleClick = Sub(item As String)
                                  search.ListBox1.SelectedItem = item
                                  GetType(Control).GetMethod("OnMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(search.ListBox1, {New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0)})
                              End Sub
            Ui(Sub() doubleClick(App.ShowOneDriveInNavPane.Text))
            ' Label1 shows the section and page that hold the match, and the main window switches
            ' to that page.
            Assert.Equal("自定义 ->File Explorer", Ui(Function() search.Label1.Text))
            Assert.Same(App.FileExplorer, Ui(Function() App.TabControl1.SelectedTab))

            ' A click on a box of the Windows 11 page, the last of the section that Go takes away,
            ' then Go again in the Search window.
            Ui(Sub()
                   App.Activate()
                   App.TabControl1.SelectedTab = App.Windows_10
                   ' Focus must really land on hideall, or the later Go would not run with a box
                   ' of that page focused.
                   Assert.True(App.hideall.Focus())
                   search.Activate()
                   search.Button9.Focus()
                   search.Button9.PerformClick()
                   App.TabControl1.Refresh()
               End Sub)
            ' The OneDrive box must still be listed after this second Go.
            Assert.Contains(Ui(Function() App.ShowOneDriveInNavPane.Text), Ui(Function() search.ListBox1.Items.Cast(Of String).ToList()))

            ' A match that sits on the window itself, on no page: the Apply button.
            Ui(Sub()
                   ' The Apply button's own text is searched, so the match is a control outside
                   ' every tab page.
                   search.searchText.Text = App.Button1.Text
                   search.Button9.PerformClick()
                   doubleClick(App.Button1.Text)
               End Sub)
            ' A match outside the pages is still highlighted after the double click.
            Assert.Equal(Color.LightGreen, Ui(Function() App.Button1.BackColor))
        Finally
            Ui(Sub() search.Close())
        End Try
        ' Closing Search resets the highlighted controls; the OneDrive box is expected back on
        ' White.
        Assert.Equal(Color.White, Ui(Function() App.ShowOneDriveInNavPane.BackColor))
    End Sub

    <Fact>
    Public Sub SearchGoStaysOffWhileTheBoxIsEmpty()
        Ui(Sub() ClickLink(App.LinkLabel9))
        Dim search = Opened(Of Search)()
        Try
            ' Text alternates between non-empty and empty, so Go has to switch on and off twice
            ' rather than keep its first state.
            For Each word In {"Aero", "", "x", ""}
                Ui(Sub() search.searchText.Text = word)
                Assert.Equal(word <> "", Ui(Function() search.Button9.Enabled))
            Next
        Finally
            Ui(Sub() search.Close())
        End Try
    End Sub

    <Fact>
    Public Sub OemShowsTheRegistryValuesAndApplyWritesTheEditedOnes()
        ' The OEM dialog opens from the Additional page of the Additional section.
        Ui(Sub()
               ClickLink(App.sideadditional)
               App.TabControl1.SelectedTab = App.Additional
               App.OEMInfo.PerformClick()
           End Sub)
        Dim oem = Opened(Of OEM)()
        Dim shown = Ui(Function() {oem.manufacturer.Text, oem.Model.Text, oem.SupportHours.Text, oem.SupportPhone.Text, oem.SupportURL.Text, oem.RegisteredOwner.Text})
        ' These are the values the test registry holds under the OEM and owner keys, read when the
        ' dialog opens.
        Assert.Equal({"Contoso", "Contoso Laptop 14", "Mon-Fri 9:00-17:00", "555-0100", "https://support.contoso.example", "User"}, shown)
        Ui(Sub()
               ' Only Model and RegisteredOrganization are edited; apply writes them, and close1
               ' closes the dialog.
               oem.Model.Text = "Contoso Book 15"
               oem.RegisteredOrganization.Text = "Contoso Ltd"
               oem.apply.PerformClick()
               oem.close1.PerformClick()
           End Sub)
        ' Model lands under OEMInformation, while RegisteredOrganization lands under the Windows
        ' NT CurrentVersion key, so one Apply writes two different keys.
        Assert.Equal("Contoso Book 15", Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\OEMInformation").GetValue("Model"))
        Assert.Equal("Contoso Ltd", Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion").GetValue("RegisteredOrganization"))
        Assert.True(Ui(Function() oem.IsDisposed))
    End Sub

    ''' <summary>
    ''' Folder holding the WinSAT assessment files that the WEI form reads; the test drive holds one
    ''' file named with "(Initial)".
    ''' </summary>
    Private Shared ReadOnly DataStore As String = Path.Combine(Environment.GetEnvironmentVariable("windir"), "Performance", "WinSAT", "DataStore")

    ''' <summary>The five subscores the WEI form shows and the row its base score sits on.</summary>
    Private Shared Function WeiShown(wei As WEIForm) As String()
        ' Returns the five subscore texts, followed by the name of the row whose Top equals the
        ' base-score label's Top. First throws if the base score is not level with any row.
        Return Ui(Function()
                      Dim rows = {wei.Processor, wei.Memory, wei.Graphics, wei.PrimaryHardDrive, wei.DesktopGraphics}
                      Return rows.Select(Function(l) l.Text).Append(rows.First(Function(l) l.Top = wei.baseScore.Top).Name).ToArray()
                  End Function)
    End Function

    <Fact>
    Public Sub WeiShowsTheNewestFormalAssessment()
        Ui(Sub()
               ClickLink(App.sidesysinfo)
               App.viewWEI.PerformClick()
           End Sub)
        Dim wei = Opened(Of WEIForm)()
        Try
            ' The base score sits on the Processor row, which holds the lowest subscore, 8.1.
            Assert.Equal({"8.1", "8.3", "8.9", "8.2", "8.9", "Processor"}, WeiShown(wei))
        Finally
            Ui(Sub() wei.Close())
        End Try
    End Sub

    <Fact>
    Public Sub WeiTakesTheNewestByItsTimeNotItsName()
        ' Giving the Initial file the current write time makes it the newest by time. Its
        ' different scores then show which file the form picked.
        Dim initial = Directory.GetFiles(DataStore, "*(Initial)*").Single()
        Dim was = File.GetLastWriteTime(initial)
        File.SetLastWriteTime(initial, Date.Now)
        Try
            Ui(Sub() Utils.ViewWindowsExperienceIndex())
            Dim wei = Opened(Of WEIForm)()
            Try
                ' From this file the lowest subscore is 5.9 (Graphics), so the base score sits on
                ' the Graphics row.
                Assert.Equal({"7.5", "7.2", "5.9", "6.8", "6.1", "Graphics"}, WeiShown(wei))
            Finally
                Ui(Sub() wei.Close())
            End Try
        Finally
            ' The old write time is restored even on failure, so later tests again get the 8.1
            ' assessment.
            File.SetLastWriteTime(initial, was)
        End Try
    End Sub

    <Fact>
    Public Sub RunAssessmentStartsWinsatAndReloadsTheScores()
        Ui(Sub()
               ClickLink(App.sidesysinfo)
               App.viewWEI.PerformClick()
           End Sub)
        Dim wei = Opened(Of WEIForm)()
        Try
            ' "Unrated" is written first, so reading 8.1 afterwards proves the scores were
            ' reloaded after the run.
            Ui(Sub() wei.Processor.Text = "Unrated")
            ' The host log length is taken before the click, so Skip keeps only the commands this
            ' click started.
            Dim before = HostLog().Length
            ' The click needs OnMainsPower because the run reads SystemInformation.PowerStatus.
            OnMainsPower(Sub() wei.Button1.PerformClick())
            Assert.Equal({"cmd.exe /c winsat formal -restart"}, HostLog().Skip(before))
            Assert.Equal("8.1", Ui(Function() wei.Processor.Text))
        Finally
            Ui(Sub() wei.Close())
        End Try

        ' The main window's score label is blanked, so its refilled text shows that LinkLabel8
        ' also reloads it.
        Ui(Sub() App.wei.Text = "")
        Dim beforeMain = HostLog().Length
        OnMainsPower(Sub() ClickLink(App.LinkLabel8))
        Assert.Equal({"cmd.exe /c winsat formal -restart"}, HostLog().Skip(beforeMain))
        Assert.Equal("8.1 Windows Experience Index", Ui(Function() App.wei.Text))
    End Sub

    ''' <summary>
    ''' Runs the action on the UI thread while the host reports mains power. Mono's X11 driver has
    ''' no SystemInformation.PowerStatus (it throws NotImplementedException), so for the action's
    ''' length the driver is a copy of itself that answers Online, as a plugged-in PC does (the
    ''' copy must never be finalized: the driver's finalizer shuts the display down).
    ''' </summary>
    Private Shared Sub OnMainsPower(action As Action)
        Dim xplat = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI")
        ' XplatUI keeps its active driver in the static non-public field "driver"; swapping that
        ' field changes the driver every WinForms call uses.
        Dim driver = xplat.GetField("driver", BindingFlags.NonPublic Or BindingFlags.Static)
        Ui(Sub()
               Dim real = driver.GetValue(Nothing)
               ' GetUninitializedObject creates the subclass instance without running any
               ' constructor, so no second driver is initialised.
               Dim copy = Runtime.Serialization.FormatterServices.GetUninitializedObject(PluggedInDriver(real.GetType()))
               GC.SuppressFinalize(copy)
               ' Copying the instance fields that GetFields returns for the real driver's type
               ' gives the copy the same state and handles.
               For Each f In real.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
                   f.SetValue(copy, f.GetValue(real))
               Next
               driver.SetValue(Nothing, copy)
               Try
                   action()
               Finally
                   ' The real driver is put back in Finally, even when the action throws.
                   driver.SetValue(Nothing, real)
               End Try
           End Sub)
    End Sub

    ''' <summary>
    ''' Cache of the generated type. Later calls return it whatever type they pass, so the driver
    ''' type must stay the same for the run.
    ''' </summary>
    Private Shared pluggedIn As Type

    Private Shared Function PluggedInDriver(real As Type) As Type
        If pluggedIn IsNot Nothing Then Return pluggedIn
        ' A public subclass of the real driver type, in a run-only dynamic assembly.
        Dim driver = AppDomain.CurrentDomain.DefineDynamicAssembly(New AssemblyName("PluggedIn"), Emit.AssemblyBuilderAccess.Run).DefineDynamicModule("PluggedIn").DefineType("PluggedInDriver", TypeAttributes.Public, real)
        Dim status = driver.DefineField("Status", GetType(PowerStatus), FieldAttributes.Public Or FieldAttributes.Static)
        Dim baseGet = real.GetProperty("PowerStatus", BindingFlags.NonPublic Or BindingFlags.Instance).GetGetMethod(True)
        ' The new getter copies the base getter's name and attributes, so DefineMethodOverride can
        ' replace it.
        Dim getter = driver.DefineMethod(baseGet.Name, baseGet.Attributes, GetType(PowerStatus), Type.EmptyTypes)
        Dim il = getter.GetILGenerator()
        ' The getter's body only loads the static Status field and returns it, so every instance
        ' answers the same status.
        il.Emit(Emit.OpCodes.Ldsfld, status)
        il.Emit(Emit.OpCodes.Ret)
        driver.DefineMethodOverride(getter, baseGet)
        pluggedIn = driver.CreateType()
        ' PowerStatus has a single non-public constructor; Single throws if that ever changes. The
        ' status is built with NoSystemBattery and PowerLineStatus.Online.
        Dim online = GetType(PowerStatus).GetConstructors(BindingFlags.NonPublic Or BindingFlags.Instance).Single().Invoke({BatteryChargeStatus.NoSystemBattery, -1, 1.0F, -1, PowerLineStatus.Online})
        pluggedIn.GetField("Status").SetValue(Nothing, online)
        Return pluggedIn
    End Function
End Class
