Partial Class ConfigureIncr
    Inherits DynamicsShared.UserControlBase

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Control is overriding Dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents cmdInitialize As System.Windows.Forms.Button
    Friend WithEvents tmr1 As System.Windows.Forms.Timer
    Friend WithEvents lblSPo As System.Windows.Forms.Label
    Friend WithEvents lblOPMan As System.Windows.Forms.Label
    Friend WithEvents txtSPoUOM As System.Windows.Forms.TextBox
    Friend WithEvents txtSPo As System.Windows.Forms.TextBox
    Friend WithEvents cmbDerivTimeUOM As System.Windows.Forms.ComboBox
    Friend WithEvents cmbIntegralTimeUOM As System.Windows.Forms.ComboBox
    Friend WithEvents txtGain As System.Windows.Forms.TextBox
    Friend WithEvents txtIntegralTime As System.Windows.Forms.TextBox
    Friend WithEvents txtDerivTime As System.Windows.Forms.TextBox
    Friend WithEvents txtGainUOM As System.Windows.Forms.TextBox
    Friend WithEvents lblGain As System.Windows.Forms.Label
    Friend WithEvents lblIntegralTime As System.Windows.Forms.Label
    Friend WithEvents lblDerivTime As System.Windows.Forms.Label
    Friend WithEvents fraTune As System.Windows.Forms.GroupBox
    Friend WithEvents optDirect As System.Windows.Forms.RadioButton
    Friend WithEvents optReverse As System.Windows.Forms.RadioButton
    Friend WithEvents fraAction As System.Windows.Forms.GroupBox
    Friend WithEvents txtOPMan As System.Windows.Forms.TextBox
    Friend WithEvents txtOPManUOM As System.Windows.Forms.TextBox
    Friend WithEvents _SSTab1_TabPage0 As System.Windows.Forms.TabPage
    Friend WithEvents chkSPClipping As System.Windows.Forms.CheckBox
    Friend WithEvents txtPVmax As System.Windows.Forms.TextBox
    Friend WithEvents txtPVmin As System.Windows.Forms.TextBox
    Friend WithEvents chkPVClipping As System.Windows.Forms.CheckBox
    Friend WithEvents txtPVminUOM As System.Windows.Forms.TextBox
    Friend WithEvents txtPVmaxUOM As System.Windows.Forms.TextBox
    Friend WithEvents lblPVmin As System.Windows.Forms.Label
    Friend WithEvents lblPVmax As System.Windows.Forms.Label
    Friend WithEvents fraPVRange As System.Windows.Forms.GroupBox
    Friend WithEvents chkOPClipping As System.Windows.Forms.CheckBox
    Friend WithEvents txtOPmin As System.Windows.Forms.TextBox
    Friend WithEvents txtOPmax As System.Windows.Forms.TextBox
    Friend WithEvents txtOPminUOM As System.Windows.Forms.TextBox
    Friend WithEvents txtOPmaxUOM As System.Windows.Forms.TextBox
    Friend WithEvents lblOPmin As System.Windows.Forms.Label
    Friend WithEvents lblOPmax As System.Windows.Forms.Label
    Friend WithEvents fraOPRange As System.Windows.Forms.GroupBox
    Friend WithEvents _SSTab1_TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents cmbPVFilterUOM As System.Windows.Forms.ComboBox
    Friend WithEvents txtPVFilter As System.Windows.Forms.TextBox
    Friend WithEvents lblPVFilter As System.Windows.Forms.Label
    Friend WithEvents fraPVFilter As System.Windows.Forms.GroupBox
    Friend WithEvents txtGamma As System.Windows.Forms.TextBox
    Friend WithEvents txtAlpha As System.Windows.Forms.TextBox
    Friend WithEvents lblGamma As System.Windows.Forms.Label
    Friend WithEvents lblAlpha As System.Windows.Forms.Label
    Friend WithEvents fraDerivative As System.Windows.Forms.GroupBox
    Friend WithEvents txtBeta As System.Windows.Forms.TextBox
    Friend WithEvents lblBeta As System.Windows.Forms.Label
    Friend WithEvents fraProportional As System.Windows.Forms.GroupBox
    Friend WithEvents _SSTab1_TabPage2 As System.Windows.Forms.TabPage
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
