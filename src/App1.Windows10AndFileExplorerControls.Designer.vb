Partial Class App1
    Inherits System.Windows.Forms.Form

    Friend WithEvents val As System.Windows.Forms.NumericUpDown
    Friend WithEvents slide5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents slide4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents slide3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents slide2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents slide11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents slide1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents useIncreasedTaskbarTransparency As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents inactivecolor As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DisableQuickAction As System.Windows.Forms.CheckBox
    Friend WithEvents setNotifDisplay As System.Windows.Forms.NumericUpDown
    Friend WithEvents third As System.Windows.Forms.NumericUpDown
    Friend WithEvents second As System.Windows.Forms.NumericUpDown
    Friend WithEvents first As System.Windows.Forms.NumericUpDown
    Friend WithEvents currenticonsize As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextScrollWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents DisableLocationAccess As System.Windows.Forms.CheckBox
    Friend WithEvents DisableAppAccessCalender As System.Windows.Forms.CheckBox
    Friend WithEvents DisableAppAccessCamera As System.Windows.Forms.CheckBox
    Friend WithEvents DisableAppAccessMicrophone As System.Windows.Forms.CheckBox
    Friend WithEvents DisableAppAccessMessages As System.Windows.Forms.CheckBox
    Friend WithEvents DisableAppAccessUserAccount As System.Windows.Forms.CheckBox
    Friend WithEvents EnableSharePage As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabel9 As System.Windows.Forms.LinkLabel
    Friend WithEvents DisableInkWorkspace As System.Windows.Forms.CheckBox
    Friend WithEvents EnableAutoComplete As System.Windows.Forms.CheckBox
    Friend WithEvents DisableTaskbarAndStartJumplists As System.Windows.Forms.CheckBox
    Friend WithEvents CheckByDefaultDoForAllCurrent As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox29 As System.Windows.Forms.GroupBox
    Friend WithEvents DDcopy As System.Windows.Forms.RadioButton
    Friend WithEvents DDcreateshort As System.Windows.Forms.RadioButton
    Friend WithEvents DDmove As System.Windows.Forms.RadioButton
    Friend WithEvents DDdef As System.Windows.Forms.RadioButton
    Friend WithEvents Remove3DBuilder As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox30 As System.Windows.Forms.GroupBox
    Friend WithEvents CastToDevice As System.Windows.Forms.CheckBox
    Friend WithEvents ScanWithWindowsDef As System.Windows.Forms.CheckBox
    Friend WithEvents Edit3DPaint As System.Windows.Forms.CheckBox
    Friend WithEvents HideWinDefenderIcon As System.Windows.Forms.CheckBox
    Friend WithEvents DisableLiveTiles As System.Windows.Forms.CheckBox

End Class
