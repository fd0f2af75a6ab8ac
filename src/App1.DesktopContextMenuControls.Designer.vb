Partial Class App1
    Inherits System.Windows.Forms.Form

    Friend WithEvents enablentlm2 As System.Windows.Forms.CheckBox
    Friend WithEvents setglobalnetworkoff As System.Windows.Forms.CheckBox
    Friend WithEvents disabledefaultadminand As System.Windows.Forms.CheckBox
    Friend WithEvents hideentire As System.Windows.Forms.CheckBox
    Friend WithEvents restorelastopened As System.Windows.Forms.CheckBox
    Friend WithEvents enablecheckbox As System.Windows.Forms.CheckBox
    Friend WithEvents disablesuperfe As System.Windows.Forms.CheckBox
    Friend WithEvents disableprinterspool As System.Windows.Forms.CheckBox
    Friend WithEvents disablewinupdate As System.Windows.Forms.CheckBox
    Friend WithEvents delpagefile As System.Windows.Forms.CheckBox
    Friend WithEvents integratetodesktop As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel6 As System.Windows.Forms.LinkLabel
    Friend WithEvents removeshortarrows As System.Windows.Forms.Button
    Friend WithEvents wei As System.Windows.Forms.Label
    Friend WithEvents DesktopContextMenu As System.Windows.Forms.TabPage
    Friend WithEvents calculator As System.Windows.Forms.CheckBox
    Friend WithEvents cbcalculator As System.Windows.Forms.ComboBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents cbcmd As System.Windows.Forms.ComboBox
    Friend WithEvents cmd1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbie As System.Windows.Forms.ComboBox
    Friend WithEvents iecontext As System.Windows.Forms.CheckBox
    Friend WithEvents cbmagnifier As System.Windows.Forms.ComboBox
    Friend WithEvents magnifier As System.Windows.Forms.CheckBox
    Friend WithEvents cbnarrator As System.Windows.Forms.ComboBox
    Friend WithEvents narrator As System.Windows.Forms.CheckBox
    Friend WithEvents cbnotepad As System.Windows.Forms.ComboBox
    Friend WithEvents notepad As System.Windows.Forms.CheckBox
    Friend WithEvents cbonscreen As System.Windows.Forms.ComboBox
    Friend WithEvents onscreen As System.Windows.Forms.CheckBox
    Friend WithEvents cbpaint As System.Windows.Forms.ComboBox
    Friend WithEvents paint1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbpowershell As System.Windows.Forms.ComboBox
    Friend WithEvents powershell As System.Windows.Forms.CheckBox
    Friend WithEvents cbregedit As System.Windows.Forms.ComboBox
    Friend WithEvents regedit As System.Windows.Forms.CheckBox
    Friend WithEvents cbremote As System.Windows.Forms.ComboBox
    Friend WithEvents remotedesktop As System.Windows.Forms.CheckBox
    Friend WithEvents cbresmon As System.Windows.Forms.ComboBox
    Friend WithEvents resmon As System.Windows.Forms.CheckBox
    Friend WithEvents cbsnipping As System.Windows.Forms.ComboBox
    Friend WithEvents snipping As System.Windows.Forms.CheckBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents cbtaskmgr As System.Windows.Forms.ComboBox
    Friend WithEvents taskmgr As System.Windows.Forms.CheckBox
    Friend WithEvents cbsystemrestore As System.Windows.Forms.ComboBox
    Friend WithEvents systemrestore As System.Windows.Forms.CheckBox
    Friend WithEvents cbwmp As System.Windows.Forms.ComboBox

End Class
