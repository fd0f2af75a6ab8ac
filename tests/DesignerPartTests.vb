
''' <summary>
''' The seven pages that InitializeComponentPart4 and Part5 lay out: each is shown by its sidebar
''' link under its caption with its controls, and Apply on it reaches its Tab routine.
''' </summary>
Public Class DesignerPartTests
    ''' <summary>
    ''' The names are the page's controls (in its group boxes too); a trailing * marks one whose
    ''' hover text the hover handler shows. No sidebar link shows Internet Explorer: like AddTab,
    ''' the test adds its page itself.
    ''' </summary>
    <Theory>
    <InlineData("sideperformance", "Performance", "Performance Tweaks", "DisableAllBackgroundApps* DisableEdgeTabPreloading* DisableEdgePreloading* third second first resmonper CommandLink2 turnoffsearchindexer* disableautomaticfolderviewdis* restartshellauto* disablesmooth* increasepriorityof* disableprinterspool* disablesuperfe* disableprefetchser* disablewinsecuritycenterservice* disabletabletinout* disablewintime* autoendnonrespon* thirdbar Label26 secondbar Label25 firstbar Label24")>
    <InlineData("sidesecurity", "Privacy", "Privacy", "DisableAppAccessUserAccount* DisableAppAccessMessages* DisableAppAccessMicrophone* DisableAppAccessCamera* DisableAppAccessCalender* DisableLocationAccess* DisableWiFiSense* DisableSyncSettings* Label3 disablepasswordreveal* disableapplicationtel* disableinventorycollector* Disablestepsrecorder* disablewindowsfeedback* Disablewebsearch* disablehanddatasharing* disableandresetadid* disablebiometrics* DisableWinUpdateSharing* disableapptelemetry*")>
    <InlineData("sidesecurity", "Security", "Security Settings", "GroupBox11 Label2 disableonedrive* turnoffuser* disablewindowsdefender* disabledisplayper disableaccesstotaskbarcon disablewinupdate* disablewinmobilitycenter disablechangingwallpaper restrictaccesstotaskbarandstart disableexplorercontextmenu disablewinerrorreporting GroupBox4 DisableTimeline* disablesnapins* disableadminshares* disablefolderoptionsmenu* disableencryptingfile* disablesysrestore* disablecmndprompt disablewinkeyshortcuts disabletskmngr disablecontrlpanel disableautologon* disabletheability disabletheabilityofshutdown disableuseraccountcontrol disableregedit")>
    <InlineData("", "IE", "Internet Explorer", "GroupBox14 enablesmartscreen* enabledom* usesoftwarerendering* showhttpserror* disablescriptdebug* enablethirdparty* disableactivescripting* disablescriptingofjava* GroupBox8 showtabsbelowaddress notifywhendownloadcompletes speedupie enablesomooth enabledonottrac enableautoim allowrunningexec checkexecsign loadinfullscreen warnonclosingmultiple autohidetabbar clearcacheon GroupBox3 enablecaret homepage usecleartype Label35 enablesuggeste enablemenubar disablecompati")>
    <InlineData("sideie", "MicrosoftEdge", "Microsoft Edge", "RemoveBingButtonAndSidebar DoYouWantToCloseAllTabs Label7 Label36 EdgeDownloadLocation Label34 EdgeDefaultDownloadLocation TabPreShowDelay TabPreHideDelay TextHideDelay Label18 TextShowDelay Label33 DisableEdgeTabPre")>
    <InlineData("sideunnamed", "UniversalApps", "Universal Apps", "GroupBox23 iconsize currenticonsize Label64 convertintoTiles modOneNote modSettings modreadinglist modStore modVideo modCalender modSports modweather modgames modAlarmsClock modEdge modfinance modmusic modmail modpeople modmaps modtravel cbOneNote cbSettings cbreadinglist cbstore modnews cbvideo Label63 Label66 Label61 cbcalender cbsports cbweather cbgames cbAlarmsClock cbedge cbfinance cbmusic cbmail cbpeople cbmaps cbtravel Label62 cbnews Label60")>
    <InlineData("sideunnamed", "DesktopContextMenu", "Desktop Context Menu", "sleepdesktop cbsleep ScreenSnip godmode restartdesktop shutdowndesktop clearclipboard cbScreenSnip cbsnipping cbresmon cbremote cbregedit cbpowershell cbpaint cbgodmode cbrestart cbshutdown cbclearclip cbWindowsUpdate cbwmp cbonscreen cbnotepad cbnarrator cbsystemrestore cbmagnifier cbtaskmgr cbie cbcreatecontext cbControlPanel cbCharacterMap cbCmdAdmin cbcmd cbcalculator Label55 Label54 Label53 Label52 snipping resmon remotedesktop regedit windowsUpdate powershell wmp paint1 onscreen notepad narrator systemrestore taskmgr magnifier controlPanel iecontext characterMap CMDAdmin createrestorecontext cmd1 calculator")>
    Public Sub TheSidebarLinkShowsThePageUnderItsCaptionWithItsControls(link As String, page As String, caption As String, names As String)
        ' The whole check runs in a single Ui call, including the hover and the layout checks.
        Ui(Sub()
               ' An empty link is passed for Internet Explorer; ShowPage is given the caption to
               ' find the page.
               Dim tab = ShowPage(link, caption)
               Assert.Equal(page, tab.Name)
               For Each name In names.Split(" "c)
                   ' The search includes nested controls, so controls inside group boxes are
                   ' found. Single fails when a name is missing or appears twice. TrimEnd drops
                   ' the hover marker before the lookup.
                   Dim c = tab.Controls.Find(name.TrimEnd("*"c), True).Single()
                   Assert.True(c.Visible, name)
                   ' Buttons, labels and group boxes must all carry visible text.
                   If TypeOf c Is ButtonBase OrElse TypeOf c Is Label OrElse TypeOf c Is GroupBox Then Assert.False(String.IsNullOrWhiteSpace(c.Text), name)
                   If TypeOf c Is ComboBox Then
                       ' Each position list must be a drop-down list holding Top, Middle and
                       ' Bottom in that order, since array equality is compared element by
                       ' element.
                       Assert.Equal(ComboBoxStyle.DropDownList, CType(c, ComboBox).DropDownStyle)
                       Assert.Equal({"Top", "Middle", "Bottom"}, CType(c, ComboBox).Items.Cast(Of String)().ToArray())
                   End If
                   If name.EndsWith("*") Then
                       ' After the hover, the control must have tooltip text, and App.tooltip must
                       ' show that same text.
                       Raise(c, "OnMouseHover")
                       Assert.False(String.IsNullOrWhiteSpace(App.ToolTip12.GetToolTip(c)), name)
                       Assert.Equal(App.ToolTip12.GetToolTip(c), App.tooltip.Text)
                   End If
               Next
               ' A plain layout: within the page and each group box no two controls overlap, and
               ' each lies inside its container.
               For Each box In New Control() {tab}.Concat(tab.Controls.OfType(Of GroupBox)())
                   ' Only the page and its direct group boxes are checked, one level each.
                   Dim kids = box.Controls.Cast(Of Control)().ToList()
                   For Each c In kids
                       ' Child bounds are in the container's client coordinates, and
                       ' ClientRectangle starts at 0,0. Contains therefore requires the whole
                       ' child to fit.
                       Assert.True(box.ClientRectangle.Contains(c.Bounds), c.Name & " lies outside " & box.Name)
                       ' IntersectsWith uses strict comparisons, so controls whose edges merely
                       ' touch still pass.
                       Assert.DoesNotContain(kids, Function(o) o IsNot c AndAlso o.Bounds.IntersectsWith(c.Bounds))
                   Next
               Next
           End Sub)
    End Sub

    ''' <summary>
    ''' Apply on these pages is dispatched by the tab caption: the page stays selected and "Applied"
    ''' is set to 1.
    ''' </summary>
    <Theory>
    <InlineData("sideperformance", "Performance Tweaks")>
    <InlineData("sidesecurity", "Privacy")>
    <InlineData("sidesecurity", "Security Settings")>
    <InlineData("sideunnamed", "Desktop Context Menu")>
    Public Sub ApplyOnAPageIsDispatchedByItsCaptionAndMarksApplied(link As String, caption As String)
        ' Applied is reset to 0 first, so the 1 read afterwards can only come from this click.
        Dim ourKey = "Software\Ultimate Windows Tweaker"
        Registry.CurrentUser.CreateSubKey(ourKey).SetValue("Applied", 0)
        Ui(Sub()
               Dim tab = ShowPage(link, caption)
               App.Button1.PerformClick()
               ' Apply must leave the same page selected; it must not switch tabs.
               Assert.Same(tab, App.TabControl1.SelectedTab)
               Assert.Equal(caption, App.TabControl1.SelectedTab.Text)
           End Sub)
        Assert.Equal(1, Registry.CurrentUser.OpenSubKey(ourKey).GetValue("Applied"))
    End Sub

    <Fact>
    Public Sub ApplyOnInternetExplorerWritesTheTickedBox()
        ' The Internet Explorer page has no sidebar link, so ShowPage gets an empty one.
        For Each ticked In {True, False}
            Ui(Sub()
                   ShowPage("", "Internet Explorer")
                   App.enablesmartscreen.Checked = ticked
                   App.Button1.PerformClick()
               End Sub)
            ' The value must be written as 1 or 0 in both passes, never removed. A missing key
            ' makes OpenSubKey return Nothing, and the test fails there.
            Assert.Equal(If(ticked, 1, 0), Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\PhishingFilter").GetValue("EnabledV9"))
        Next
    End Sub

    <Fact>
    Public Sub ApplyOnMicrosoftEdgeWritesTheTickedBoxAndTheDelayTyped()
        For Each ticked In {True, False}
            Ui(Sub()
                   ShowPage("sideie", "Microsoft Edge")
                   App.RemoveBingButtonAndSidebar.Checked = ticked
                   ' The typed delay must come back as the same Integer, 1200 or 300, under
                   ' TabPeekShowDelay.
                   App.TextShowDelay.Value = If(ticked, 1200, 300)
                   App.Button1.PerformClick()
               End Sub)
            Assert.Equal(If(ticked, 0, 1), Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Edge").GetValue("HubsSidebarEnabled"))
            Assert.Equal(If(ticked, 1200, 300), Registry.CurrentUser.OpenSubKey("Software\Classes\Local Settings\Software\Microsoft\Windows\CurrentVersion\AppContainer\Storage\microsoft.microsoftedge_8wekyb3d8bbwe\MicrosoftEdge\TabbedBrowsing").GetValue("TabPeekShowDelay"))
        Next
    End Sub

    <Fact>
    Public Sub ApplyOnUniversalAppsAddsTheTickedAppAtThePositionChosen()
        For Each ticked In {True, False}
            Ui(Sub()
                   ShowPage("sideunnamed", "Universal Apps")
                   App.modnews.Checked = ticked
                   ' Bottom is chosen in both passes; the cleared pass must remove the key
                   ' whatever the position.
                   App.cbnews.SelectedItem = "Bottom"
                   App.Button1.PerformClick()
               End Sub)
            ' Universal apps share the DesktopBackground\Shell location with the desktop context
            ' menu entries.
            Dim news = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\News")
            If ticked Then Assert.Equal("Bottom", news.GetValue("Position")) Else Assert.Null(news)
        Next
    End Sub

    ''' <summary>
    ''' Each number box and its slider share one range: typing a number moves the slider, and
    ''' moving the slider changes the number, from end to end of the range.
    ''' </summary>
    <Fact>
    Public Sub EachNumberAndItsSliderFollowEachOtherOverTheirCommonRange()
        Ui(Sub()
               For Each pair In {Tuple.Create(App.first, App.firstbar), Tuple.Create(App.second, App.secondbar), Tuple.Create(App.third, App.thirdbar),
                                 Tuple.Create(App.TextShowDelay, App.TabPreShowDelay), Tuple.Create(App.TextHideDelay, App.TabPreHideDelay), Tuple.Create(App.currenticonsize, App.iconsize),
                                 Tuple.Create(App.slide1, App.minthumbnail), Tuple.Create(App.slide11, App.maxthumbnail), Tuple.Create(App.slide2, App.topmargin),
                                 Tuple.Create(App.slide3, App.bottommargin), Tuple.Create(App.slide4, App.leftmargin), Tuple.Create(App.slide5, App.rightmargin),
                                 Tuple.Create(App.val, App.delaytime), Tuple.Create(App.setNotifDisplay, App.notificationsdisplay), Tuple.Create(App.TextScrollWidth, App.scrollbarwidth)}
                   Dim number = pair.Item1, slider = pair.Item2
                   ' NumericUpDown bounds are Decimal, so they are converted to Integer to compare
                   ' with the slider's bounds.
                   Assert.Equal({CInt(number.Minimum), CInt(number.Maximum)}, {slider.Minimum, slider.Maximum})
                   ' A non-empty range makes the moves between ends real changes.
                   Assert.True(slider.Maximum > slider.Minimum, slider.Name)
                   ' From the other end, so the number changes even if it stood at Maximum beside a slider moved alone.
                   number.Value = number.Minimum
                   ' Setting the number alone must move the slider to its Maximum.
                   number.Value = number.Maximum
                   Assert.Equal(slider.Maximum, slider.Value)
                   slider.Value = slider.Minimum
                   ' Setting TrackBar.Value in code raises ValueChanged but not Scroll, so Scroll
                   ' is raised explicitly to reach the handler that updates the number.
                   Raise(slider, "OnScroll")
                   ' CDec because NumericUpDown.Value is Decimal and Assert.Equal compares typed
                   ' values.
                   Assert.Equal(CDec(slider.Minimum), number.Value)
               Next
           End Sub)
    End Sub

End Class
