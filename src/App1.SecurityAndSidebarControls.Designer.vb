Partial Class App1
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents disableupdatinggroup As System.Windows.Forms.CheckBox
    Friend WithEvents sideperformance As System.Windows.Forms.LinkLabel
    Friend WithEvents sideuser As System.Windows.Forms.LinkLabel
    Friend WithEvents sidecustomiza As System.Windows.Forms.LinkLabel
    Friend WithEvents sidesecurity As System.Windows.Forms.LinkLabel
    Friend WithEvents sideie As System.Windows.Forms.LinkLabel
    Friend WithEvents sidesysinfo As System.Windows.Forms.LinkLabel
    Friend WithEvents FileExplorer As System.Windows.Forms.TabPage
    Friend WithEvents showwindowsversion As System.Windows.Forms.CheckBox
    Friend WithEvents enableautocolorization As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip12 As System.Windows.Forms.ToolTip
    Friend WithEvents disableexplorercontextmenu As System.Windows.Forms.CheckBox
    Friend WithEvents disablefolderoptionsmenu As System.Windows.Forms.CheckBox
    Friend WithEvents restrictaccesstotaskbarandstart As System.Windows.Forms.CheckBox
    Friend WithEvents disableaccesstotaskbarcon As System.Windows.Forms.CheckBox
    Friend WithEvents sideadditional As System.Windows.Forms.LinkLabel
    Friend WithEvents Additional As System.Windows.Forms.TabPage
    Friend WithEvents disableuseraccountcontrol As System.Windows.Forms.CheckBox
    Friend WithEvents disablechangingwallpaper As System.Windows.Forms.CheckBox
    Friend WithEvents disabletheabilityofshutdown As System.Windows.Forms.CheckBox
    Friend WithEvents disabletheability As System.Windows.Forms.CheckBox
    Friend WithEvents turnoffsearchindexer As System.Windows.Forms.CheckBox
    Friend WithEvents disablewintime As System.Windows.Forms.CheckBox
    Friend WithEvents disabletabletinout As System.Windows.Forms.CheckBox
    Friend WithEvents disablewinsecuritycenterservice As System.Windows.Forms.CheckBox
    Friend WithEvents usesmalltaskbaricons As System.Windows.Forms.CheckBox
    Friend WithEvents hideinactiveicons As System.Windows.Forms.CheckBox
    Friend WithEvents disableadminshares As System.Windows.Forms.CheckBox
    Friend WithEvents disablesnapins As System.Windows.Forms.CheckBox
    Friend WithEvents disableautologon As System.Windows.Forms.CheckBox
    Friend WithEvents disableencryptingfile As System.Windows.Forms.CheckBox
    Friend WithEvents disableprefetchser As System.Windows.Forms.CheckBox
    Friend WithEvents dontshowlowdisk As System.Windows.Forms.CheckBox
    Friend WithEvents increasepriorityof As System.Windows.Forms.CheckBox
    Friend WithEvents disableinfotipfor As System.Windows.Forms.CheckBox
    Friend WithEvents disabledisplayper As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents EnabletheNetworkAdapterOnboardProcessor As System.Windows.Forms.CheckBox
    Friend WithEvents Restrictaccessoveranonymousconnections As System.Windows.Forms.CheckBox
    Friend WithEvents HidecomputerfromtheBrowserlist As System.Windows.Forms.CheckBox
End Class
