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

End Class
