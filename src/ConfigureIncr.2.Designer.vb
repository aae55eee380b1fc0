Partial Class ConfigureIncr
    Inherits DynamicsShared.UserControlBase

    Friend WithEvents lblAlgorithm As System.Windows.Forms.Label
    Friend WithEvents cmbAlgorithm As System.Windows.Forms.ComboBox
    Friend WithEvents chkPVTrack As System.Windows.Forms.CheckBox
    Friend WithEvents txtDBlow As System.Windows.Forms.TextBox
    Friend WithEvents txtDBhi As System.Windows.Forms.TextBox
    Friend WithEvents lblDBhi As System.Windows.Forms.Label
    Friend WithEvents lblDBlow As System.Windows.Forms.Label
    Friend WithEvents lblDBhiPC As System.Windows.Forms.Label
    Friend WithEvents lblDBloPC As System.Windows.Forms.Label
    Friend WithEvents fraDeadBand As System.Windows.Forms.GroupBox
    Friend WithEvents chkMaster As System.Windows.Forms.CheckBox
    Friend WithEvents _SSTab1_TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents cmbHoneywellPID As System.Windows.Forms.ComboBox
    Friend WithEvents lblT2H As System.Windows.Forms.Label
    Friend WithEvents lblT1H As System.Windows.Forms.Label
    Friend WithEvents lblKH As System.Windows.Forms.Label
    Friend WithEvents txtGainUOMH As System.Windows.Forms.TextBox
    Friend WithEvents txtT2H As System.Windows.Forms.TextBox
    Friend WithEvents txtT1H As System.Windows.Forms.TextBox
    Friend WithEvents txtKH As System.Windows.Forms.TextBox
    Friend WithEvents cmbIntegralTimeUOMH As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDerivTimeUOMH As System.Windows.Forms.ComboBox
    Friend WithEvents _SSTab3_TabPage0 As System.Windows.Forms.TabPage
    Friend WithEvents lblaH As System.Windows.Forms.Label
    Friend WithEvents txtaH As System.Windows.Forms.TextBox
    Friend WithEvents chkUsePVFilterH As System.Windows.Forms.CheckBox
    Friend WithEvents _SSTab3_TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents SSTab3 As System.Windows.Forms.TabControl
    Friend WithEvents lblHoneywellPID As System.Windows.Forms.Label
    Friend WithEvents fraHoneywell As System.Windows.Forms.GroupBox
    Friend WithEvents cmbYokogawaPID As System.Windows.Forms.ComboBox
    Friend WithEvents lblKY As System.Windows.Forms.Label
    Friend WithEvents lblTiY As System.Windows.Forms.Label
    Friend WithEvents lblTdY As System.Windows.Forms.Label
    Friend WithEvents cmbDerivTimeUOMY As System.Windows.Forms.ComboBox
    Friend WithEvents cmbIntegralTimeUOMY As System.Windows.Forms.ComboBox
    Friend WithEvents txtKY As System.Windows.Forms.TextBox
    Friend WithEvents txtTiY As System.Windows.Forms.TextBox
    Friend WithEvents txtTdY As System.Windows.Forms.TextBox
    Friend WithEvents txtGainUOMY As System.Windows.Forms.TextBox
    Friend WithEvents _SSTab4_TabPage0 As System.Windows.Forms.TabPage
    Friend WithEvents lblSHY As System.Windows.Forms.Label
    Friend WithEvents lblKsY As System.Windows.Forms.Label
    Friend WithEvents lblMSLY As System.Windows.Forms.Label
    Friend WithEvents lblMSHY As System.Windows.Forms.Label
    Friend WithEvents lblSLY As System.Windows.Forms.Label
    Friend WithEvents txtSHY As System.Windows.Forms.TextBox
    Friend WithEvents txtMSHY As System.Windows.Forms.TextBox
    Friend WithEvents txtKsY As System.Windows.Forms.TextBox
    Friend WithEvents txtSLY As System.Windows.Forms.TextBox
    Friend WithEvents txtMSLY As System.Windows.Forms.TextBox
    Friend WithEvents chkUsePVFilterY As System.Windows.Forms.CheckBox

End Class
