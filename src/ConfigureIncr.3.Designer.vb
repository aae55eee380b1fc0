Partial Class ConfigureIncr
    Inherits DynamicsShared.UserControlBase

    Friend WithEvents _SSTab4_TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents SSTab4 As System.Windows.Forms.TabControl
    Friend WithEvents lblYokogawaPID As System.Windows.Forms.Label
    Friend WithEvents fraYokogawa As System.Windows.Forms.GroupBox
    Friend WithEvents cmbFoxboroPID As System.Windows.Forms.ComboBox
    Friend WithEvents lblDF As System.Windows.Forms.Label
    Friend WithEvents lblIF As System.Windows.Forms.Label
    Friend WithEvents lblPF As System.Windows.Forms.Label
    Friend WithEvents txtPBUOMF As System.Windows.Forms.TextBox
    Friend WithEvents txtDF As System.Windows.Forms.TextBox
    Friend WithEvents txtIF As System.Windows.Forms.TextBox
    Friend WithEvents txtPF As System.Windows.Forms.TextBox
    Friend WithEvents cmbIntegralTimeUOMF As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDerivTimeUOMF As System.Windows.Forms.ComboBox
    Friend WithEvents _SSTab2_TabPage0 As System.Windows.Forms.TabPage
    Friend WithEvents lblbF As System.Windows.Forms.Label
    Friend WithEvents lblKDF As System.Windows.Forms.Label
    Friend WithEvents lblmbF As System.Windows.Forms.Label
    Friend WithEvents lblmfF As System.Windows.Forms.Label
    Friend WithEvents lblfrF As System.Windows.Forms.Label
    Friend WithEvents lblAF As System.Windows.Forms.Label
    Friend WithEvents txtmbF As System.Windows.Forms.TextBox
    Friend WithEvents txtmfF As System.Windows.Forms.TextBox
    Friend WithEvents txtbF As System.Windows.Forms.TextBox
    Friend WithEvents txtfrF As System.Windows.Forms.TextBox
    Friend WithEvents txtKDF As System.Windows.Forms.TextBox
    Friend WithEvents txtAF As System.Windows.Forms.TextBox
    Friend WithEvents _SSTab2_TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents SSTab2 As System.Windows.Forms.TabControl
    Friend WithEvents lblFoxboroPID As System.Windows.Forms.Label
    Friend WithEvents fraFoxboro As System.Windows.Forms.GroupBox
    Friend WithEvents optReverseV As System.Windows.Forms.RadioButton
    Friend WithEvents optDirectV As System.Windows.Forms.RadioButton
    Friend WithEvents fraActionV As System.Windows.Forms.GroupBox
    Friend WithEvents _SSTab1_TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents SSTab1 As System.Windows.Forms.TabControl
End Class
