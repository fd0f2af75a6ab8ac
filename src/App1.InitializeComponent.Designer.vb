Partial Public Class App1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(App1))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.LinkLabel9 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.sideadditional = New System.Windows.Forms.LinkLabel()
        Me.sideunnamed = New System.Windows.Forms.LinkLabel()
        Me.sideabout = New System.Windows.Forms.LinkLabel()
        Me.sideie = New System.Windows.Forms.LinkLabel()
        Me.sidesecurity = New System.Windows.Forms.LinkLabel()
        Me.sideperformance = New System.Windows.Forms.LinkLabel()
        Me.sideuser = New System.Windows.Forms.LinkLabel()
        Me.sidesysinfo = New System.Windows.Forms.LinkLabel()
        Me.sidecustomiza = New System.Windows.Forms.LinkLabel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.SysInfo = New System.Windows.Forms.TabPage()
        Me.dism = New ButtonExtended.CommandLink()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.viewWEI = New ButtonExtended.CommandLink()
        Me.sfcscan = New ButtonExtended.CommandLink()
        Me.FavoritesAddRemove = New System.Windows.Forms.Button()
        Me.systemrestorecommandlink = New ButtonExtended.CommandLink()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.LinkLabel8 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.username = New System.Windows.Forms.Label()
        Me.ram = New System.Windows.Forms.Label()
        Me.systype = New System.Windows.Forms.Label()
        Me.processor = New System.Windows.Forms.Label()
        Me.wei = New System.Windows.Forms.Label()
        Me.os = New System.Windows.Forms.Label()
        Me.Taskbar1 = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.val = New System.Windows.Forms.NumericUpDown()
        Me.slide5 = New System.Windows.Forms.NumericUpDown()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.slide4 = New System.Windows.Forms.NumericUpDown()
        Me.slide3 = New System.Windows.Forms.NumericUpDown()
        Me.slide2 = New System.Windows.Forms.NumericUpDown()
        Me.slide11 = New System.Windows.Forms.NumericUpDown()
        Me.slide1 = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.delaytime = New System.Windows.Forms.TrackBar()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.rightmargin = New System.Windows.Forms.TrackBar()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.leftmargin = New System.Windows.Forms.TrackBar()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.bottommargin = New System.Windows.Forms.TrackBar()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.topmargin = New System.Windows.Forms.TrackBar()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.minthumbnail = New System.Windows.Forms.TrackBar()
        Me.maxthumbnail = New System.Windows.Forms.TrackBar()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.RemoveShowHiddenIconsArrowButton = New System.Windows.Forms.CheckBox()
        Me.TaskbarContentAlignment = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.taskbarIconSizeList = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.FileExplorer = New System.Windows.Forms.TabPage()
        Me.ShowUserFolderInNavPane = New System.Windows.Forms.CheckBox()
        Me.RemoveDoubleBlueArrows = New System.Windows.Forms.CheckBox()
        Me.ShowOneDriveInNavPane = New System.Windows.Forms.CheckBox()
        Me.ShowLibrariesBeforeThisPC = New System.Windows.Forms.CheckBox()
        Me.RemoveDuplicateDrive = New System.Windows.Forms.CheckBox()
        Me.GroupBox31 = New System.Windows.Forms.GroupBox()
        Me.DownloadsFE = New System.Windows.Forms.RadioButton()
        Me.QuickAccessFE = New System.Windows.Forms.RadioButton()
        Me.ThisPCFE = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.DDcopy = New System.Windows.Forms.RadioButton()
        Me.DDcreateshort = New System.Windows.Forms.RadioButton()
        Me.DDmove = New System.Windows.Forms.RadioButton()
        Me.DDdef = New System.Windows.Forms.RadioButton()
        Me.CheckByDefaultDoForAllCurrent = New System.Windows.Forms.CheckBox()
        Me.DisableTaskbarAndStartJumplists = New System.Windows.Forms.CheckBox()
        Me.EnableAutoComplete = New System.Windows.Forms.CheckBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.showsuffix = New System.Windows.Forms.Button()
        Me.removesuffix = New System.Windows.Forms.Button()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.removeshortarrows = New System.Windows.Forms.Button()
        Me.delpagefile = New System.Windows.Forms.CheckBox()
        Me.disableaeropeek = New System.Windows.Forms.CheckBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.enablecheckbox = New System.Windows.Forms.CheckBox()
        Me.restorelastopened = New System.Windows.Forms.CheckBox()
        Me.lastactivewindow = New System.Windows.Forms.CheckBox()
        Me.showstatusbar = New System.Windows.Forms.CheckBox()
        Me.disableaerosnap = New System.Windows.Forms.CheckBox()
        Me.disableaeroshake = New System.Windows.Forms.CheckBox()
        Me.launchfoldersina = New System.Windows.Forms.CheckBox()
        Me.hidepreviewpane = New System.Windows.Forms.CheckBox()
        Me.disableinfotipfor = New System.Windows.Forms.CheckBox()
        Me.dontshowlowdisk = New System.Windows.Forms.CheckBox()
        Me.enableautocolorization = New System.Windows.Forms.CheckBox()
        Me.showwindowsversion = New System.Windows.Forms.CheckBox()
        Me.UniversalUI = New System.Windows.Forms.TabPage()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.ResetLiveTileCache = New System.Windows.Forms.Button()
        Me.DisableLiveTiles = New System.Windows.Forms.CheckBox()
        Me.setNotifDisplay = New System.Windows.Forms.NumericUpDown()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.enablefirstsignin = New System.Windows.Forms.CheckBox()
        Me.turnonsmartscreenfilterstore = New System.Windows.Forms.CheckBox()
        Me.enabletilelock = New System.Windows.Forms.CheckBox()
        Me.disablelookfor = New System.Windows.Forms.CheckBox()
        Me.disabletoastnotify = New System.Windows.Forms.CheckBox()
        Me.disableyouhavenew = New System.Windows.Forms.CheckBox()
        Me.notificationsdisplay = New System.Windows.Forms.TrackBar()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.DisableLoginScreenBlur = New System.Windows.Forms.CheckBox()
        Me.disablechanginglockscreenim = New System.Windows.Forms.CheckBox()
        Me.slideshowdura = New System.Windows.Forms.NumericUpDown()
        Me.enableaccesstocamera = New System.Windows.Forms.CheckBox()
        Me.disablelockscr = New System.Windows.Forms.CheckBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.enableuserswitching = New System.Windows.Forms.CheckBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.usethosepicswhich = New System.Windows.Forms.CheckBox()
        Me.sevenonbattery = New System.Windows.Forms.CheckBox()
        Me.enableslideshow = New System.Windows.Forms.CheckBox()
        Me.Windows_10 = New System.Windows.Forms.TabPage()
        Me.RemoveWindowsSpotlightLearnMore = New System.Windows.Forms.CheckBox()
        Me.EnableStickers = New System.Windows.Forms.CheckBox()
        Me.IncreaseJumpListItems = New System.Windows.Forms.CheckBox()
        Me.EnableAccentForTitleBarsAndWindowBorders = New System.Windows.Forms.CheckBox()
        Me.EnableAccentColorForStartAndTaskbar = New System.Windows.Forms.CheckBox()
        Me.DisableTransparencyEffects = New System.Windows.Forms.CheckBox()
        Me.EnableClassicAltTabMenu = New System.Windows.Forms.CheckBox()
        Me.HideRecommendedListFromStart = New System.Windows.Forms.CheckBox()
        Me.RemoveOpenInWindowsTerminal = New System.Windows.Forms.CheckBox()
        Me.RestoreWindows10StyledCM = New System.Windows.Forms.CheckBox()
        Me.RestoreRibbon = New System.Windows.Forms.CheckBox()
        Me.HideWinDefenderIcon = New System.Windows.Forms.CheckBox()
        Me.DisableInkWorkspace = New System.Windows.Forms.CheckBox()
        Me.EnableSharePage = New System.Windows.Forms.CheckBox()
        Me.DisableQuickAction = New System.Windows.Forms.CheckBox()
        Me.inactivecolor = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.ShowRecentFiles = New System.Windows.Forms.CheckBox()
        Me.ShowFreqFolders = New System.Windows.Forms.CheckBox()
        Me.useIncreasedTaskbarTransparency = New System.Windows.Forms.CheckBox()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.enableAnimations = New System.Windows.Forms.Button()
        Me.disableAnimations = New System.Windows.Forms.Button()
        Me.dontreplacecmd = New System.Windows.Forms.CheckBox()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.hideall = New System.Windows.Forms.CheckBox()
        Me.showsignout = New System.Windows.Forms.CheckBox()
        Me.showlock = New System.Windows.Forms.CheckBox()
        Me.showsleep = New System.Windows.Forms.CheckBox()
        Me.showhibernate = New System.Windows.Forms.CheckBox()
        Me.ThisPc = New System.Windows.Forms.TabPage()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.ObjectsThisPC = New System.Windows.Forms.CheckBox()
        Me.downloadsthispc = New System.Windows.Forms.CheckBox()
        Me.documentsthispc = New System.Windows.Forms.CheckBox()
        Me.videosthispc = New System.Windows.Forms.CheckBox()
        Me.picturesthispc = New System.Windows.Forms.CheckBox()
        Me.musicthispc = New System.Windows.Forms.CheckBox()
        Me.desktopthispc = New System.Windows.Forms.CheckBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.controlpanelthispc = New System.Windows.Forms.CheckBox()
        Me.personalizationthispc = New System.Windows.Forms.CheckBox()
        Me.recyclebinthispc = New System.Windows.Forms.CheckBox()
        Me.programsandfeaturesthispc = New System.Windows.Forms.CheckBox()
        Me.troubleshootingthispc = New System.Windows.Forms.CheckBox()
        Me.folderoptionsthispc = New System.Windows.Forms.CheckBox()
        Me.networksharing = New System.Windows.Forms.CheckBox()
        Me.poweroptions = New System.Windows.Forms.CheckBox()
        Me.Useraccountsthispc = New System.Windows.Forms.CheckBox()
        Me.onedrive = New System.Windows.Forms.CheckBox()
        Me.displaythispc = New System.Windows.Forms.CheckBox()
        Me.sysrestorethispc = New System.Windows.Forms.CheckBox()
        Me.actioncenterthispc = New System.Windows.Forms.CheckBox()
        Me.systemthispc = New System.Windows.Forms.CheckBox()
        Me.OtherCustomizationTweaks = New System.Windows.Forms.TabPage()
        Me.IncreaseSystemRestorePointsFrequency = New System.Windows.Forms.CheckBox()
        Me.EnableAutomaticRegistryBackups = New System.Windows.Forms.CheckBox()
        Me.DisableWindowsStartupSound = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.UseSharingWizard = New System.Windows.Forms.CheckBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.ShowEncryptedOrCompressedNTFSFilesInColor = New System.Windows.Forms.CheckBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.ShowPopupDescriptionForFolderAndDesktopItems = New System.Windows.Forms.CheckBox()
        Me.ShowDriveLetters = New System.Windows.Forms.CheckBox()
        Me.HideProtectedOSFiles = New System.Windows.Forms.CheckBox()
        Me.DisplayFileTypeInformationOnFolderTips = New System.Windows.Forms.CheckBox()
        Me.HideFolderMergeConflicts = New System.Windows.Forms.CheckBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.DisplayFileIconOnThumbnails = New System.Windows.Forms.CheckBox()
        Me.AlwaysShowIconsNeverThumbnails = New System.Windows.Forms.CheckBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.UserAccounts = New System.Windows.Forms.TabPage()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CommandLink3 = New ButtonExtended.CommandLink()
        Me.CommandLink1 = New ButtonExtended.CommandLink()
        Me.Button6 = New ButtonExtended.CommandLink()
        Me.disablecad = New System.Windows.Forms.CheckBox()
        Me.enableverbose = New System.Windows.Forms.CheckBox()
        Me.enabledetectionof = New System.Windows.Forms.CheckBox()
        Me.enableadminapproval = New System.Windows.Forms.CheckBox()
        Me.enablevirtualization = New System.Windows.Forms.CheckBox()
        Me.disableswitching = New System.Windows.Forms.CheckBox()
        Me.disableupdatinggroup = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Performance = New System.Windows.Forms.TabPage()
        Me.DisableAllBackgroundApps = New System.Windows.Forms.CheckBox()
        Me.DisableEdgeTabPreloading = New System.Windows.Forms.CheckBox()
        Me.DisableEdgePreloading = New System.Windows.Forms.CheckBox()
        Me.third = New System.Windows.Forms.NumericUpDown()
        Me.second = New System.Windows.Forms.NumericUpDown()
        Me.first = New System.Windows.Forms.NumericUpDown()
        Me.resmonper = New ButtonExtended.CommandLink()
        Me.CommandLink2 = New ButtonExtended.CommandLink()
        Me.turnoffsearchindexer = New System.Windows.Forms.CheckBox()
        Me.disableautomaticfolderviewdis = New System.Windows.Forms.CheckBox()
        Me.restartshellauto = New System.Windows.Forms.CheckBox()
        Me.disablesmooth = New System.Windows.Forms.CheckBox()
        Me.increasepriorityof = New System.Windows.Forms.CheckBox()
        Me.disableprinterspool = New System.Windows.Forms.CheckBox()
        Me.disablesuperfe = New System.Windows.Forms.CheckBox()
        Me.disableprefetchser = New System.Windows.Forms.CheckBox()
        Me.disablewinsecuritycenterservice = New System.Windows.Forms.CheckBox()
        Me.disabletabletinout = New System.Windows.Forms.CheckBox()
        Me.disablewintime = New System.Windows.Forms.CheckBox()
        Me.autoendnonrespon = New System.Windows.Forms.CheckBox()
        Me.thirdbar = New System.Windows.Forms.TrackBar()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.secondbar = New System.Windows.Forms.TrackBar()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.firstbar = New System.Windows.Forms.TrackBar()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Privacy = New System.Windows.Forms.TabPage()
        Me.DisableAppAccessUserAccount = New System.Windows.Forms.CheckBox()
        Me.DisableAppAccessMessages = New System.Windows.Forms.CheckBox()
        Me.DisableAppAccessMicrophone = New System.Windows.Forms.CheckBox()
        Me.DisableAppAccessCamera = New System.Windows.Forms.CheckBox()
        Me.DisableAppAccessCalender = New System.Windows.Forms.CheckBox()
        Me.DisableLocationAccess = New System.Windows.Forms.CheckBox()
        Me.DisableWiFiSense = New System.Windows.Forms.CheckBox()
        Me.DisableSyncSettings = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.disablepasswordreveal = New System.Windows.Forms.CheckBox()
        Me.disableapplicationtel = New System.Windows.Forms.CheckBox()
        Me.disableinventorycollector = New System.Windows.Forms.CheckBox()
        Me.Disablestepsrecorder = New System.Windows.Forms.CheckBox()
        Me.disablewindowsfeedback = New System.Windows.Forms.CheckBox()
        Me.Disablewebsearch = New System.Windows.Forms.CheckBox()
        Me.disablehanddatasharing = New System.Windows.Forms.CheckBox()
        Me.disableandresetadid = New System.Windows.Forms.CheckBox()
        Me.disablebiometrics = New System.Windows.Forms.CheckBox()
        Me.DisableWinUpdateSharing = New System.Windows.Forms.CheckBox()
        Me.disableapptelemetry = New System.Windows.Forms.CheckBox()
        Me.Security = New System.Windows.Forms.TabPage()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.disableonedrive = New System.Windows.Forms.CheckBox()
        Me.turnoffuser = New System.Windows.Forms.CheckBox()
        Me.disablewindowsdefender = New System.Windows.Forms.CheckBox()
        Me.disabledisplayper = New System.Windows.Forms.CheckBox()
        Me.disableaccesstotaskbarcon = New System.Windows.Forms.CheckBox()
        Me.disablewinupdate = New System.Windows.Forms.CheckBox()
        Me.disablewinmobilitycenter = New System.Windows.Forms.CheckBox()
        Me.disablechangingwallpaper = New System.Windows.Forms.CheckBox()
        Me.restrictaccesstotaskbarandstart = New System.Windows.Forms.CheckBox()
        Me.disableexplorercontextmenu = New System.Windows.Forms.CheckBox()
        Me.disablewinerrorreporting = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.DisableTimeline = New System.Windows.Forms.CheckBox()
        Me.disablesnapins = New System.Windows.Forms.CheckBox()
        Me.disableadminshares = New System.Windows.Forms.CheckBox()
        Me.disablefolderoptionsmenu = New System.Windows.Forms.CheckBox()
        Me.disableencryptingfile = New System.Windows.Forms.CheckBox()
        Me.disablesysrestore = New System.Windows.Forms.CheckBox()
        Me.disablecmndprompt = New System.Windows.Forms.CheckBox()
        Me.disablewinkeyshortcuts = New System.Windows.Forms.CheckBox()
        Me.disabletskmngr = New System.Windows.Forms.CheckBox()
        Me.disablecontrlpanel = New System.Windows.Forms.CheckBox()
        Me.disableautologon = New System.Windows.Forms.CheckBox()
        Me.disabletheability = New System.Windows.Forms.CheckBox()
        Me.disabletheabilityofshutdown = New System.Windows.Forms.CheckBox()
        Me.disableuseraccountcontrol = New System.Windows.Forms.CheckBox()
        Me.disableregedit = New System.Windows.Forms.CheckBox()
        Me.IE = New System.Windows.Forms.TabPage()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.enablesmartscreen = New System.Windows.Forms.CheckBox()
        Me.enabledom = New System.Windows.Forms.CheckBox()
        Me.usesoftwarerendering = New System.Windows.Forms.CheckBox()
        Me.showhttpserror = New System.Windows.Forms.CheckBox()
        Me.disablescriptdebug = New System.Windows.Forms.CheckBox()
        Me.enablethirdparty = New System.Windows.Forms.CheckBox()
        Me.disableactivescripting = New System.Windows.Forms.CheckBox()
        Me.disablescriptingofjava = New System.Windows.Forms.CheckBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.showtabsbelowaddress = New System.Windows.Forms.CheckBox()
        Me.notifywhendownloadcompletes = New System.Windows.Forms.CheckBox()
        Me.speedupie = New System.Windows.Forms.CheckBox()
        Me.enablesomooth = New System.Windows.Forms.CheckBox()
        Me.enabledonottrac = New System.Windows.Forms.CheckBox()
        Me.enableautoim = New System.Windows.Forms.CheckBox()
        Me.allowrunningexec = New System.Windows.Forms.CheckBox()
        Me.checkexecsign = New System.Windows.Forms.CheckBox()
        Me.loadinfullscreen = New System.Windows.Forms.CheckBox()
        Me.warnonclosingmultiple = New System.Windows.Forms.CheckBox()
        Me.autohidetabbar = New System.Windows.Forms.CheckBox()
        Me.clearcacheon = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.enablecaret = New System.Windows.Forms.CheckBox()
        Me.homepage = New System.Windows.Forms.TextBox()
        Me.usecleartype = New System.Windows.Forms.CheckBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.enablesuggeste = New System.Windows.Forms.CheckBox()
        Me.enablemenubar = New System.Windows.Forms.CheckBox()
        Me.disablecompati = New System.Windows.Forms.CheckBox()
        Me.MicrosoftEdge = New System.Windows.Forms.TabPage()
        Me.RemoveBingButtonAndSidebar = New System.Windows.Forms.CheckBox()
        Me.DoYouWantToCloseAllTabs = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.EdgeDownloadLocation = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.EdgeDefaultDownloadLocation = New System.Windows.Forms.Button()
        Me.TextHideDelay = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextShowDelay = New System.Windows.Forms.NumericUpDown()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.DisableEdgeTabPre = New System.Windows.Forms.CheckBox()
        Me.TabPreShowDelay = New System.Windows.Forms.TrackBar()
        Me.TabPreHideDelay = New System.Windows.Forms.TrackBar()
        Me.UniversalApps = New System.Windows.Forms.TabPage()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.currenticonsize = New System.Windows.Forms.NumericUpDown()
        Me.iconsize = New System.Windows.Forms.TrackBar()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.convertintoTiles = New System.Windows.Forms.CheckBox()
        Me.modOneNote = New System.Windows.Forms.CheckBox()
        Me.modSettings = New System.Windows.Forms.CheckBox()
        Me.modreadinglist = New System.Windows.Forms.CheckBox()
        Me.modStore = New System.Windows.Forms.CheckBox()
        Me.modVideo = New System.Windows.Forms.CheckBox()
        Me.modCalender = New System.Windows.Forms.CheckBox()
        Me.modSports = New System.Windows.Forms.CheckBox()
        Me.modweather = New System.Windows.Forms.CheckBox()
        Me.modgames = New System.Windows.Forms.CheckBox()
        Me.modAlarmsClock = New System.Windows.Forms.CheckBox()
        Me.modEdge = New System.Windows.Forms.CheckBox()
        Me.modfinance = New System.Windows.Forms.CheckBox()
        Me.modmusic = New System.Windows.Forms.CheckBox()
        Me.modmail = New System.Windows.Forms.CheckBox()
        Me.modpeople = New System.Windows.Forms.CheckBox()
        Me.modmaps = New System.Windows.Forms.CheckBox()
        Me.modtravel = New System.Windows.Forms.CheckBox()
        Me.cbOneNote = New System.Windows.Forms.ComboBox()
        Me.cbSettings = New System.Windows.Forms.ComboBox()
        Me.cbreadinglist = New System.Windows.Forms.ComboBox()
        Me.cbstore = New System.Windows.Forms.ComboBox()
        Me.modnews = New System.Windows.Forms.CheckBox()
        Me.cbvideo = New System.Windows.Forms.ComboBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.cbcalender = New System.Windows.Forms.ComboBox()
        Me.cbsports = New System.Windows.Forms.ComboBox()
        Me.cbweather = New System.Windows.Forms.ComboBox()
        Me.cbgames = New System.Windows.Forms.ComboBox()
        Me.cbAlarmsClock = New System.Windows.Forms.ComboBox()
        Me.cbedge = New System.Windows.Forms.ComboBox()
        Me.cbfinance = New System.Windows.Forms.ComboBox()
        Me.cbmusic = New System.Windows.Forms.ComboBox()
        Me.cbmail = New System.Windows.Forms.ComboBox()
        Me.cbpeople = New System.Windows.Forms.ComboBox()
        Me.cbmaps = New System.Windows.Forms.ComboBox()
        Me.cbtravel = New System.Windows.Forms.ComboBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.cbnews = New System.Windows.Forms.ComboBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.DesktopContextMenu = New System.Windows.Forms.TabPage()
        Me.sleepdesktop = New System.Windows.Forms.CheckBox()
        Me.cbsleep = New System.Windows.Forms.ComboBox()
        Me.ScreenSnip = New System.Windows.Forms.CheckBox()
        Me.godmode = New System.Windows.Forms.CheckBox()
        Me.restartdesktop = New System.Windows.Forms.CheckBox()
        Me.shutdowndesktop = New System.Windows.Forms.CheckBox()
        Me.clearclipboard = New System.Windows.Forms.CheckBox()
        Me.cbScreenSnip = New System.Windows.Forms.ComboBox()
        Me.cbsnipping = New System.Windows.Forms.ComboBox()
        Me.cbresmon = New System.Windows.Forms.ComboBox()
        Me.cbremote = New System.Windows.Forms.ComboBox()
        Me.cbregedit = New System.Windows.Forms.ComboBox()
        Me.cbpowershell = New System.Windows.Forms.ComboBox()
        Me.cbpaint = New System.Windows.Forms.ComboBox()
        Me.cbgodmode = New System.Windows.Forms.ComboBox()
        Me.cbrestart = New System.Windows.Forms.ComboBox()
        Me.cbshutdown = New System.Windows.Forms.ComboBox()
        Me.cbclearclip = New System.Windows.Forms.ComboBox()
        Me.cbWindowsUpdate = New System.Windows.Forms.ComboBox()
        Me.cbwmp = New System.Windows.Forms.ComboBox()
        Me.cbonscreen = New System.Windows.Forms.ComboBox()
        Me.cbnotepad = New System.Windows.Forms.ComboBox()
        Me.cbnarrator = New System.Windows.Forms.ComboBox()
        Me.cbsystemrestore = New System.Windows.Forms.ComboBox()
        Me.cbmagnifier = New System.Windows.Forms.ComboBox()
        Me.cbtaskmgr = New System.Windows.Forms.ComboBox()
        Me.cbie = New System.Windows.Forms.ComboBox()
        Me.cbcreatecontext = New System.Windows.Forms.ComboBox()
        Me.cbControlPanel = New System.Windows.Forms.ComboBox()
        Me.cbCharacterMap = New System.Windows.Forms.ComboBox()
        Me.cbCmdAdmin = New System.Windows.Forms.ComboBox()
        Me.cbcmd = New System.Windows.Forms.ComboBox()
        Me.cbcalculator = New System.Windows.Forms.ComboBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.snipping = New System.Windows.Forms.CheckBox()
        Me.resmon = New System.Windows.Forms.CheckBox()
        Me.remotedesktop = New System.Windows.Forms.CheckBox()
        Me.regedit = New System.Windows.Forms.CheckBox()
        Me.windowsUpdate = New System.Windows.Forms.CheckBox()
        Me.powershell = New System.Windows.Forms.CheckBox()
        Me.wmp = New System.Windows.Forms.CheckBox()
        Me.paint1 = New System.Windows.Forms.CheckBox()
        Me.onscreen = New System.Windows.Forms.CheckBox()
        Me.notepad = New System.Windows.Forms.CheckBox()
        Me.narrator = New System.Windows.Forms.CheckBox()
        Me.systemrestore = New System.Windows.Forms.CheckBox()
        Me.taskmgr = New System.Windows.Forms.CheckBox()
        Me.magnifier = New System.Windows.Forms.CheckBox()
        Me.controlPanel = New System.Windows.Forms.CheckBox()
        Me.iecontext = New System.Windows.Forms.CheckBox()
        Me.characterMap = New System.Windows.Forms.CheckBox()
        Me.CMDAdmin = New System.Windows.Forms.CheckBox()
        Me.createrestorecontext = New System.Windows.Forms.CheckBox()
        Me.cmd1 = New System.Windows.Forms.CheckBox()
        Me.calculator = New System.Windows.Forms.CheckBox()
        Me.DesktopContextMenu2 = New System.Windows.Forms.TabPage()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.SApps = New System.Windows.Forms.CheckBox()
        Me.SSearch = New System.Windows.Forms.CheckBox()
        Me.SGaming = New System.Windows.Forms.CheckBox()
        Me.SPhone = New System.Windows.Forms.CheckBox()
        Me.SNetworkInternet = New System.Windows.Forms.CheckBox()
        Me.SDevices = New System.Windows.Forms.CheckBox()
        Me.STimeLang = New System.Windows.Forms.CheckBox()
        Me.SAccounts = New System.Windows.Forms.CheckBox()
        Me.SUpdateSecurity = New System.Windows.Forms.CheckBox()
        Me.SPrivacy = New System.Windows.Forms.CheckBox()
        Me.SEaseOfAccess = New System.Windows.Forms.CheckBox()
        Me.SPersonalization = New System.Windows.Forms.CheckBox()
        Me.SSystem = New System.Windows.Forms.CheckBox()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.RemoveCommandLink = New ButtonExtended.CommandLink()
        Me.AddCommandLink = New ButtonExtended.CommandLink()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.positioncombo = New System.Windows.Forms.ComboBox()
        Me.drivescombo = New System.Windows.Forms.ComboBox()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.addmoveto = New System.Windows.Forms.CheckBox()
        Me.addcopyto = New System.Windows.Forms.CheckBox()
        Me.addopencommand = New System.Windows.Forms.CheckBox()
        Me.addtakeownership = New System.Windows.Forms.CheckBox()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.wdfullscan = New System.Windows.Forms.CheckBox()
        Me.wdquickscan = New System.Windows.Forms.CheckBox()
        Me.wdsettings = New System.Windows.Forms.CheckBox()
        Me.wdupdate = New System.Windows.Forms.CheckBox()
        Me.wdopen = New System.Windows.Forms.CheckBox()
        Me.cbdefender = New System.Windows.Forms.ComboBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.OtherContextMenus = New System.Windows.Forms.TabPage()
        Me.GroupBox32 = New System.Windows.Forms.GroupBox()
        Me.NewPS1 = New System.Windows.Forms.CheckBox()
        Me.NewCMD = New System.Windows.Forms.CheckBox()
        Me.NewREG = New System.Windows.Forms.CheckBox()
        Me.NewBAT = New System.Windows.Forms.CheckBox()
        Me.NewVBS = New System.Windows.Forms.CheckBox()
        Me.NewBitmap = New System.Windows.Forms.CheckBox()
        Me.NewCompressed = New System.Windows.Forms.CheckBox()
        Me.NewTextDocument = New System.Windows.Forms.CheckBox()
        Me.NewRTF = New System.Windows.Forms.CheckBox()
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.ShareOCM = New System.Windows.Forms.CheckBox()
        Me.RestorePreviousVersions = New System.Windows.Forms.CheckBox()
        Me.GiveAccessTo = New System.Windows.Forms.CheckBox()
        Me.IncludeInLibrary = New System.Windows.Forms.CheckBox()
        Me.Remove3DBuilder = New System.Windows.Forms.CheckBox()
        Me.CastToDevice = New System.Windows.Forms.CheckBox()
        Me.ScanWithWindowsDef = New System.Windows.Forms.CheckBox()
        Me.Edit3DPaint = New System.Windows.Forms.CheckBox()
        Me.Additional = New System.Windows.Forms.TabPage()
        Me.TextScrollWidth = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.useautoplayforall = New System.Windows.Forms.CheckBox()
        Me.OEMInfo = New ButtonExtended.CommandLink()
        Me.EnableWinPhoto = New ButtonExtended.CommandLink()
        Me.scrollbarwidth = New System.Windows.Forms.TrackBar()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.DisableUWTClosingPopup = New System.Windows.Forms.CheckBox()
        Me.RestartExpAfter = New System.Windows.Forms.CheckBox()
        Me.Import = New ButtonExtended.CommandLink()
        Me.integratetodesktop = New System.Windows.Forms.CheckBox()
        Me.Export = New ButtonExtended.CommandLink()
        Me.runonstartup = New System.Windows.Forms.CheckBox()
        Me.cursorblinkingtime = New System.Windows.Forms.NumericUpDown()
        Me.blinkingcursorwidth = New System.Windows.Forms.NumericUpDown()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Preventnetworkautodiscovery = New System.Windows.Forms.CheckBox()
        Me.hideentire = New System.Windows.Forms.CheckBox()
        Me.disabledefaultadminand = New System.Windows.Forms.CheckBox()
        Me.setglobalnetworkoff = New System.Windows.Forms.CheckBox()
        Me.enablentlm2 = New System.Windows.Forms.CheckBox()
        Me.DisablerecentsharesinNetworkPlaces = New System.Windows.Forms.CheckBox()
        Me.HidecomputerfromtheBrowserlist = New System.Windows.Forms.CheckBox()
        Me.Restrictaccessoveranonymousconnections = New System.Windows.Forms.CheckBox()
        Me.EnabletheNetworkAdapterOnboardProcessor = New System.Windows.Forms.CheckBox()
        Me.turnoffautomatictermination = New System.Windows.Forms.CheckBox()
        Me.usesmalltaskbaricons = New System.Windows.Forms.CheckBox()
        Me.hideinactiveicons = New System.Windows.Forms.CheckBox()
        Me.TroubleshootUWT = New System.Windows.Forms.TabPage()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.LinkLabel10 = New System.Windows.Forms.LinkLabel()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Solution2 = New System.Windows.Forms.Button()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Solution1 = New System.Windows.Forms.Button()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.About = New System.Windows.Forms.TabPage()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTip12 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.tooltip = New System.Windows.Forms.Label()
        Me.BackgroundWorker3 = New System.ComponentModel.BackgroundWorker()
        Me.ExecutiveInfoBar = New System.Windows.Forms.Button()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.SysInfo.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Taskbar1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.val, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slide5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slide4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slide3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slide2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slide11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slide1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.delaytime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rightmargin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leftmargin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bottommargin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.topmargin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.minthumbnail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.maxthumbnail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.FileExplorer.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.UniversalUI.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        CType(Me.setNotifDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.notificationsdisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox15.SuspendLayout()
        CType(Me.slideshowdura, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Windows_10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.ThisPc.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.OtherCustomizationTweaks.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UserAccounts.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Performance.SuspendLayout()
        CType(Me.third, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.second, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.first, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.thirdbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secondbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.firstbar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Privacy.SuspendLayout()
        Me.Security.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.IE.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.MicrosoftEdge.SuspendLayout()
        CType(Me.TextHideDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextShowDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabPreShowDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabPreHideDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UniversalApps.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        CType(Me.currenticonsize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iconsize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DesktopContextMenu.SuspendLayout()
        Me.DesktopContextMenu2.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.OtherContextMenus.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.Additional.SuspendLayout()
        CType(Me.TextScrollWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scrollbarwidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox19.SuspendLayout()
        CType(Me.cursorblinkingtime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.blinkingcursorwidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox13.SuspendLayout()
        Me.TroubleshootUWT.SuspendLayout()
        Me.About.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Location = New System.Drawing.Point(-4, 0)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(2)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.Silver
        Me.SplitContainer1.Panel1.Controls.Add(Me.LinkLabel9)
        Me.SplitContainer1.Panel1.Controls.Add(Me.PictureBox3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label21)
        Me.SplitContainer1.Panel1.Controls.Add(Me.sideadditional)
        Me.SplitContainer1.Panel1.Controls.Add(Me.sideunnamed)
        Me.SplitContainer1.Panel1.Controls.Add(Me.sideabout)
        Me.SplitContainer1.Panel1.Controls.Add(Me.sideie)
        Me.SplitContainer1.Panel1.Controls.Add(Me.sidesecurity)
        Me.SplitContainer1.Panel1.Controls.Add(Me.sideperformance)
        Me.SplitContainer1.Panel1.Controls.Add(Me.sideuser)
        Me.SplitContainer1.Panel1.Controls.Add(Me.sidesysinfo)
        Me.SplitContainer1.Panel1.Controls.Add(Me.sidecustomiza)
        Me.SplitContainer1.Panel1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.SplitContainer1.Panel2Collapsed = True
        Me.SplitContainer1.Panel2MinSize = 0
        Me.SplitContainer1.Size = New System.Drawing.Size(245, 736)
        Me.SplitContainer1.SplitterDistance = 68
        Me.SplitContainer1.TabIndex = 1
        '
        'LinkLabel9
        '
        Me.LinkLabel9.ActiveLinkColor = System.Drawing.Color.White
        Me.LinkLabel9.AutoSize = True
        Me.LinkLabel9.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel9.DisabledLinkColor = System.Drawing.Color.White
        Me.LinkLabel9.Font = New System.Drawing.Font("Segoe UI", 11.8!)
        Me.LinkLabel9.ForeColor = System.Drawing.Color.White
        Me.LinkLabel9.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel9.LinkColor = System.Drawing.Color.White
        Me.LinkLabel9.Location = New System.Drawing.Point(19, 434)
        Me.LinkLabel9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel9.Name = "LinkLabel9"
        Me.LinkLabel9.Size = New System.Drawing.Size(170, 28)
        Me.LinkLabel9.TabIndex = 2
        Me.LinkLabel9.TabStop = True
        Me.LinkLabel9.Text = "Search For Tweaks"
        '
        'PictureBox3
        '
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(68, 555)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 1
        Me.PictureBox3.TabStop = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 13.75!)
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(16, 670)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(204, 31)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Contoso Labs"
        '
        'sideadditional
        '
        Me.sideadditional.ActiveLinkColor = System.Drawing.Color.White
        Me.sideadditional.AutoSize = True
        Me.sideadditional.BackColor = System.Drawing.Color.Transparent
        Me.sideadditional.DisabledLinkColor = System.Drawing.Color.White
        Me.sideadditional.Font = New System.Drawing.Font("Segoe UI", 11.8!)
        Me.sideadditional.ForeColor = System.Drawing.Color.White
        Me.sideadditional.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.sideadditional.LinkColor = System.Drawing.Color.White
        Me.sideadditional.Location = New System.Drawing.Point(19, 382)
        Me.sideadditional.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.sideadditional.Name = "sideadditional"
        Me.sideadditional.Size = New System.Drawing.Size(104, 28)
        Me.sideadditional.TabIndex = 0
        Me.sideadditional.TabStop = True
        Me.sideadditional.Text = "Additional"
        '
        'sideunnamed
        '
        Me.sideunnamed.ActiveLinkColor = System.Drawing.Color.White
        Me.sideunnamed.AutoSize = True
        Me.sideunnamed.BackColor = System.Drawing.Color.Transparent
        Me.sideunnamed.DisabledLinkColor = System.Drawing.Color.White
        Me.sideunnamed.Font = New System.Drawing.Font("Segoe UI", 11.8!)
        Me.sideunnamed.ForeColor = System.Drawing.Color.White
        Me.sideunnamed.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.sideunnamed.LinkColor = System.Drawing.Color.White
        Me.sideunnamed.Location = New System.Drawing.Point(19, 331)
        Me.sideunnamed.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.sideunnamed.Name = "sideunnamed"
        Me.sideunnamed.Size = New System.Drawing.Size(135, 28)
        Me.sideunnamed.TabIndex = 0
        Me.sideunnamed.TabStop = True
        Me.sideunnamed.Text = "Context Menu"
        '
        'sideabout
        '
        Me.sideabout.ActiveLinkColor = System.Drawing.Color.White
        Me.sideabout.AutoSize = True
        Me.sideabout.BackColor = System.Drawing.Color.Transparent
        Me.sideabout.DisabledLinkColor = System.Drawing.Color.White
        Me.sideabout.Font = New System.Drawing.Font("Segoe UI", 11.8!)
        Me.sideabout.ForeColor = System.Drawing.Color.White
        Me.sideabout.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.sideabout.LinkColor = System.Drawing.Color.White
        Me.sideabout.Location = New System.Drawing.Point(19, 485)
        Me.sideabout.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.sideabout.Name = "sideabout"
        Me.sideabout.Size = New System.Drawing.Size(67, 28)
        Me.sideabout.TabIndex = 0
        Me.sideabout.TabStop = True
        Me.sideabout.Text = "About"
        '
        'sideie
        '
        Me.sideie.ActiveLinkColor = System.Drawing.Color.White
        Me.sideie.AutoSize = True
        Me.sideie.BackColor = System.Drawing.Color.Transparent
        Me.sideie.DisabledLinkColor = System.Drawing.Color.White
        Me.sideie.Font = New System.Drawing.Font("Segoe UI", 11.8!)
        Me.sideie.ForeColor = System.Drawing.Color.White
        Me.sideie.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.sideie.LinkColor = System.Drawing.Color.White
        Me.sideie.Location = New System.Drawing.Point(19, 280)
        Me.sideie.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.sideie.Name = "sideie"
        Me.sideie.Size = New System.Drawing.Size(89, 28)
        Me.sideie.TabIndex = 0
        Me.sideie.TabStop = True
        Me.sideie.Text = "Browsers"
        '
        'sidesecurity
        '
        Me.sidesecurity.ActiveLinkColor = System.Drawing.Color.White
        Me.sidesecurity.AutoSize = True
        Me.sidesecurity.BackColor = System.Drawing.Color.Transparent
        Me.sidesecurity.DisabledLinkColor = System.Drawing.Color.White
        Me.sidesecurity.Font = New System.Drawing.Font("Segoe UI", 11.8!)
        Me.sidesecurity.ForeColor = System.Drawing.Color.White
        Me.sidesecurity.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.sidesecurity.LinkColor = System.Drawing.Color.White
        Me.sidesecurity.Location = New System.Drawing.Point(19, 229)
        Me.sidesecurity.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.sidesecurity.Name = "sidesecurity"
        Me.sidesecurity.Size = New System.Drawing.Size(170, 28)
        Me.sidesecurity.TabIndex = 0
        Me.sidesecurity.TabStop = True
        Me.sidesecurity.Text = "Security && Privacy"
        '
        'sideperformance
        '
        Me.sideperformance.ActiveLinkColor = System.Drawing.Color.White
        Me.sideperformance.AutoSize = True
        Me.sideperformance.BackColor = System.Drawing.Color.Transparent
        Me.sideperformance.DisabledLinkColor = System.Drawing.Color.White
        Me.sideperformance.Font = New System.Drawing.Font("Segoe UI", 11.8!)
        Me.sideperformance.ForeColor = System.Drawing.Color.White
        Me.sideperformance.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.sideperformance.LinkColor = System.Drawing.Color.White
        Me.sideperformance.Location = New System.Drawing.Point(19, 178)
        Me.sideperformance.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.sideperformance.Name = "sideperformance"
        Me.sideperformance.Size = New System.Drawing.Size(121, 28)
        Me.sideperformance.TabIndex = 0
        Me.sideperformance.TabStop = True
        Me.sideperformance.Text = "Performance"
        '
        'sideuser
        '
        Me.sideuser.ActiveLinkColor = System.Drawing.Color.White
        Me.sideuser.AutoSize = True
        Me.sideuser.BackColor = System.Drawing.Color.Transparent
        Me.sideuser.DisabledLinkColor = System.Drawing.Color.White
        Me.sideuser.Font = New System.Drawing.Font("Segoe UI", 11.8!)
        Me.sideuser.ForeColor = System.Drawing.Color.White
        Me.sideuser.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.sideuser.LinkColor = System.Drawing.Color.White
        Me.sideuser.Location = New System.Drawing.Point(19, 126)
        Me.sideuser.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.sideuser.Name = "sideuser"
        Me.sideuser.Size = New System.Drawing.Size(136, 28)
        Me.sideuser.TabIndex = 0
        Me.sideuser.TabStop = True
        Me.sideuser.Text = "User Accounts"
        '
        'sidesysinfo
        '
        Me.sidesysinfo.ActiveLinkColor = System.Drawing.Color.White
        Me.sidesysinfo.AutoSize = True
        Me.sidesysinfo.BackColor = System.Drawing.Color.Transparent
        Me.sidesysinfo.DisabledLinkColor = System.Drawing.Color.White
        Me.sidesysinfo.Font = New System.Drawing.Font("Segoe UI", 11.8!)
        Me.sidesysinfo.ForeColor = System.Drawing.Color.White
        Me.sidesysinfo.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.sidesysinfo.LinkColor = System.Drawing.Color.White
        Me.sidesysinfo.Location = New System.Drawing.Point(19, 24)
        Me.sidesysinfo.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.sidesysinfo.Name = "sidesysinfo"
        Me.sidesysinfo.Size = New System.Drawing.Size(182, 28)
        Me.sidesysinfo.TabIndex = 0
        Me.sidesysinfo.TabStop = True
        Me.sidesysinfo.Text = "System Information"
        '
        'sidecustomiza
        '
        Me.sidecustomiza.ActiveLinkColor = System.Drawing.Color.White
        Me.sidecustomiza.AutoSize = True
        Me.sidecustomiza.BackColor = System.Drawing.Color.Transparent
        Me.sidecustomiza.DisabledLinkColor = System.Drawing.Color.White
        Me.sidecustomiza.Font = New System.Drawing.Font("Segoe UI", 11.8!)
        Me.sidecustomiza.ForeColor = System.Drawing.Color.White
        Me.sidecustomiza.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.sidecustomiza.LinkColor = System.Drawing.Color.White
        Me.sidecustomiza.Location = New System.Drawing.Point(19, 75)
        Me.sidecustomiza.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.sidecustomiza.Name = "sidecustomiza"
        Me.sidecustomiza.Size = New System.Drawing.Size(138, 28)
        Me.sidecustomiza.TabIndex = 0
        Me.sidecustomiza.TabStop = True
        Me.sidecustomiza.Text = "Customization"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.SysInfo)
        Me.TabControl1.Controls.Add(Me.Taskbar1)
        Me.TabControl1.Controls.Add(Me.FileExplorer)
        Me.TabControl1.Controls.Add(Me.UniversalUI)
        Me.TabControl1.Controls.Add(Me.Windows_10)
        Me.TabControl1.Controls.Add(Me.ThisPc)
        Me.TabControl1.Controls.Add(Me.OtherCustomizationTweaks)
        Me.TabControl1.Controls.Add(Me.UserAccounts)
        Me.TabControl1.Controls.Add(Me.Performance)
        Me.TabControl1.Controls.Add(Me.Privacy)
        Me.TabControl1.Controls.Add(Me.Security)
        Me.TabControl1.Controls.Add(Me.IE)
        Me.TabControl1.Controls.Add(Me.MicrosoftEdge)
        Me.TabControl1.Controls.Add(Me.UniversalApps)
        Me.TabControl1.Controls.Add(Me.DesktopContextMenu)
        Me.TabControl1.Controls.Add(Me.DesktopContextMenu2)
        Me.TabControl1.Controls.Add(Me.OtherContextMenus)
        Me.TabControl1.Controls.Add(Me.Additional)
        Me.TabControl1.Controls.Add(Me.TroubleshootUWT)
        Me.TabControl1.Controls.Add(Me.About)
        Me.TabControl1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(249, 4)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.ShowToolTips = True
        Me.TabControl1.Size = New System.Drawing.Size(846, 642)
        Me.TabControl1.TabIndex = 0
        '
        'SysInfo
        '
        Me.SysInfo.BackColor = System.Drawing.Color.White
        Me.SysInfo.Controls.Add(Me.dism)
        Me.SysInfo.Controls.Add(Me.ListView1)
        Me.SysInfo.Controls.Add(Me.viewWEI)
        Me.SysInfo.Controls.Add(Me.sfcscan)
        Me.SysInfo.Controls.Add(Me.FavoritesAddRemove)
        Me.SysInfo.Controls.Add(Me.systemrestorecommandlink)
        Me.SysInfo.Controls.Add(Me.Label37)
        Me.SysInfo.Controls.Add(Me.LinkLabel8)
        Me.SysInfo.Controls.Add(Me.PictureBox1)
        Me.SysInfo.Controls.Add(Me.username)
        Me.SysInfo.Controls.Add(Me.ram)
        Me.SysInfo.Controls.Add(Me.systype)
        Me.SysInfo.Controls.Add(Me.processor)
        Me.SysInfo.Controls.Add(Me.wei)
        Me.SysInfo.Controls.Add(Me.os)
        Me.SysInfo.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.SysInfo.Location = New System.Drawing.Point(4, 29)
        Me.SysInfo.Margin = New System.Windows.Forms.Padding(2)
        Me.SysInfo.Name = "SysInfo"
        Me.SysInfo.Size = New System.Drawing.Size(838, 609)
        Me.SysInfo.TabIndex = 3
        Me.SysInfo.Text = "System Information"
        '
        'dism
        '
        Me.dism.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.dism.image = Nothing
        Me.dism.Location = New System.Drawing.Point(478, 421)
        Me.dism.Margin = New System.Windows.Forms.Padding(4)
        Me.dism.Name = "dism"
        Me.dism.Size = New System.Drawing.Size(329, 90)
        Me.dism.SupplementalExplaination = "使用 DISM 修复损坏的 Windows 组件存储。"
        Me.dism.TabIndex = 16
        Me.dism.Text = "修复 Windows 系统映像"
        Me.dism.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.ListView1.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.ListView1.BackColor = System.Drawing.Color.White
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(16, 559)
        Me.ListView1.Margin = New System.Windows.Forms.Padding(4)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Scrollable = False
        Me.ListView1.Size = New System.Drawing.Size(802, 44)
        Me.ListView1.TabIndex = 17
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.List
        '
        'viewWEI
        '
        Me.viewWEI.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.viewWEI.image = Nothing
        Me.viewWEI.Location = New System.Drawing.Point(25, 322)
        Me.viewWEI.Margin = New System.Windows.Forms.Padding(4)
        Me.viewWEI.Name = "viewWEI"
        Me.viewWEI.Size = New System.Drawing.Size(329, 90)
        Me.viewWEI.SupplementalExplaination = "获取有关系统硬件分数的详细信息。"
        Me.viewWEI.TabIndex = 13
        Me.viewWEI.Text = "查看 Windows 体验指数"
        Me.viewWEI.UseVisualStyleBackColor = True
        '
        'sfcscan
        '
        Me.sfcscan.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.sfcscan.image = Nothing
        Me.sfcscan.Location = New System.Drawing.Point(478, 319)
        Me.sfcscan.Margin = New System.Windows.Forms.Padding(4)
        Me.sfcscan.Name = "sfcscan"
        Me.sfcscan.Size = New System.Drawing.Size(329, 90)
        Me.sfcscan.SupplementalExplaination = "运行 sfc /scannow 即可将损坏的系统文件替换为原始默认文件。"
        Me.sfcscan.TabIndex = 14
        Me.sfcscan.Text = "系统文件检查器实用程序"
        Me.ToolTip12.SetToolTip(Me.sfcscan, "您可以根据需要随时运行 sfc /scannow，将损坏或被修改的系统文件替换为原始 Microsoft 默认文件。")
        Me.sfcscan.UseVisualStyleBackColor = True
        '
        'FavoritesAddRemove
        '
        Me.FavoritesAddRemove.Location = New System.Drawing.Point(139, 526)
        Me.FavoritesAddRemove.Margin = New System.Windows.Forms.Padding(4)
        Me.FavoritesAddRemove.Name = "FavoritesAddRemove"
        Me.FavoritesAddRemove.Size = New System.Drawing.Size(142, 29)
        Me.FavoritesAddRemove.TabIndex = 16
        Me.FavoritesAddRemove.Text = "添加/删除"
        Me.FavoritesAddRemove.UseVisualStyleBackColor = True
        '
        'systemrestorecommandlink
        '
        Me.systemrestorecommandlink.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.systemrestorecommandlink.image = Nothing
        Me.systemrestorecommandlink.Location = New System.Drawing.Point(25, 421)
        Me.systemrestorecommandlink.Margin = New System.Windows.Forms.Padding(4)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub

End Class
