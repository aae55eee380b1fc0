' Shows and edits the settings of a PID-type model held in ControlContext, keeping the screen and
' the model in step in both directions. UserControl_Show creates Utils, gives it the context and
' starts tmr1. Each tick calls UpdateForm, which runs InitForm once, passes the variable names to
' Updatevariables, and then copies values, units and flags into the text boxes, combos, option
' buttons and check boxes. Edits flow back through the event handlers: text boxes on Enter or loss
' of focus, check boxes and combos on change, and the two option buttons through Action. Every
' handler that goes through Utils depends on UserControl_Show having set it first.
Partial Public Class Configure
    Inherits DynamicsShared.UserControlBase

#Region "Local Variables"

    Dim m_ControlContext As Object
    ''' <summary>
    ''' Set to True at the start of InitForm and tested in UpdateForm, so InitForm runs on the first
    ''' tick only. Because it is set before the work is done, an initialization that fails is not
    ''' retried on later ticks.
    ''' </summary>
    Dim FormInit As Boolean ''When initializing form check that things are reasonable
    Dim Debugging As Boolean ''If True, show debugging messages('dis a silly variable name)
    ''' <summary>
    ''' Created in UserControl_Show and bound to the same context. It stays Nothing if Show exits
    ''' early, and every handler that calls it depends on that assignment.
    ''' </summary>
    Dim Utils As DynamicsShared.VBUtils_class ''Utility class with many common constants and functions
#End Region

#Region "Events"
    ''' <summary>
    ''' Passes the resolved model variable and its check box to Utils.ChkClicked. The other five
    ''' check box handlers follow the same pattern, each with its own variable name.
    ''' </summary>
    Private Sub chkOPClipping_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkOPClipping.CheckStateChanged
        Utils.ChkClicked(ControlContext.Resolve("OPClipping"), chkOPClipping)
    End Sub

    Private Sub chkPVClipping_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkPVClipping.CheckStateChanged
        Utils.ChkClicked(ControlContext.Resolve("PVClipping"), chkPVClipping)
    End Sub

    Private Sub chkPVFiltering_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkPVFiltering.CheckStateChanged
        Utils.ChkClicked(ControlContext.Resolve("PVFiltering"), chkPVFiltering)
    End Sub

    Private Sub chkARWindup_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkARWindup.CheckStateChanged
        Utils.ChkClicked(ControlContext.Resolve("ARWindup"), chkARWindup)
    End Sub

    Private Sub chkBumpless_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkBumpless.CheckStateChanged
        Utils.ChkClicked(ControlContext.Resolve("Bumpless"), chkBumpless)
    End Sub

    Private Sub chkSPClipping_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSPClipping.CheckStateChanged
        Utils.ChkClicked(ControlContext.Resolve("SPClipping"), chkSPClipping)
    End Sub

    Private Sub cmbAlgorithm_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbAlgorithm.SelectedIndexChanged
        ' Stores the combo text straight into Algorithm.value when the selection changes.
        ' UpdateForm leaves this combo alone while it has focus, so the choice is not replaced
        ' before it is stored.
        ControlContext.Algorithm.value = cmbAlgorithm.Text
    End Sub

    Private Sub cmbIntegralTimeUOM_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbIntegralTimeUOM.SelectedIndexChanged
        ' Redraws the value at once after a unit change instead of waiting for the next tick.
        ' UpdateText reads value("CurrentUnits"), and the text box does not have focus here, so it
        ' is rewritten.
        ControlContext.IntegralTime.Units = cmbIntegralTimeUOM.Text
        UpdateText(ControlContext.Resolve("IntegralTime"), txtIntegralTime)
    End Sub

    Private Sub cmbDerivTimeUOM_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbDerivTimeUOM.SelectedIndexChanged
        ControlContext.DerivTime.Units = cmbDerivTimeUOM.Text
        UpdateText(ControlContext.Resolve("DerivTime"), txtDerivTime)
    End Sub

    Private Sub cmbPVFilterUOM_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbPVFilterUOM.SelectedIndexChanged
        ControlContext.PVFilter.Units = cmbPVFilterUOM.Text
        UpdateText(ControlContext.Resolve("PVFilter"), txtPVFilter)
    End Sub

    Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        OpenHelp()
    End Sub

    ''' <summary>
    ''' Overrides the base-class help file name that is paired with HelpID.
    ''' </summary>
    Protected Overrides ReadOnly Property HelpFile() As String
        Get
            Return "adref"
        End Get
    End Property

    ''''Returns the stored context ID value that is used for context sensitive help
    Protected Overrides ReadOnly Property HelpID() As Integer
        Get
            ' Maps the selected tab to a help context ID. For example, tab index 1 gives 434. Any
            ' index outside 0 to 3, such as -1 when no tab is selected, leaves C at its default of
            ' 0.
            Dim C As Integer
            If SSTab1.SelectedIndex = 0 Then
                C = 433
            ElseIf SSTab1.SelectedIndex = 1 Then
                C = 434
            ElseIf SSTab1.SelectedIndex = 2 Then
                C = 435
            ElseIf SSTab1.SelectedIndex = 3 Then
                C = 436
            End If
            Return C
        End Get
    End Property
    Private Sub cmdInitialize_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdInitialize.Click
        ' Delegates entirely to the context; the next timer tick shows whatever values it leaves
        ' behind.
        ControlContext.Initialize()
    End Sub

    Private Sub optDirect_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optDirect.CheckedChanged
        ' The guard keeps the handler from touching the model when no context is attached.
        ' eventSender is Object, so .Checked is read late-bound.
        If ControlContext Is Nothing Then Exit Sub
        ' Acts only when this button becomes checked, so the unchecking event of the partner
        ' button does nothing.
        If eventSender.Checked Then
            If optDirect.Checked Then
                ControlContext.Action.value = "Direct"
            Else
                ControlContext.Action.value = "Reverse"
            End If
            ' Setting the partner raises its CheckedChanged, but that button is being unchecked,
            ' so its handler returns without writing. For example, a click on Direct writes
            ' "Direct", then unchecks Reverse, whose handler exits.
            optReverse.Checked = Not optDirect.Checked
        End If
    End Sub

    Private Sub optReverse_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optReverse.CheckedChanged
        If ControlContext Is Nothing Then Exit Sub
        ' Mirror of optDirect_CheckedChanged. A click on Reverse writes "Reverse" and unchecks
        ' Direct, and Direct's handler then returns at its Checked test.
        If eventSender.Checked Then
            If optReverse.Checked Then
                ControlContext.Action.value = "Reverse"

            Else
                ControlContext.Action.value = "Direct"

            End If
            optDirect.Checked = Not optReverse.Checked
        End If
    End Sub

    Protected Overrides Sub UserControl_Show()
        ' Returning here leaves Utils as Nothing and tmr1 disabled, so no refresh ever runs for
        ' this control.
        If ControlContext Is Nothing Then Exit Sub ''This can occur when not used with model of proper type
        If ControlContext.GetPath = "" Then Exit Sub
        Utils = New DynamicsShared.VBUtils_class
        ' Utils receives the context before the timer starts, because every tick goes through it.
        Utils.ControlContext = ControlContext
        Debugging = False
        tmr1.Enabled = True
    End Sub

    Private Sub InitForm()
        Dim i As Short
        Try
            FormInit = True
            i = 0
            ' Waits for up to ten calls to Utils.Wait(0.5) for a context to appear. Since the
            ' timer only starts once a context exists, the loop normally ends on its first test.
            While IsNothing(ControlContext) And i < 10
                Utils.Wait(0.5)
                i = i + 1
            End While
            ' Fills the three unit combos that UpdateForm later sets by text. Any failure here,
            ' for example a context that lacks one of these variables, ends in the message box
            ' rather than an unhandled error.
            Utils.InitCboUOM(cmbIntegralTimeUOM, ControlContext.IntegralTime)
            Utils.InitCboUOM(cmbDerivTimeUOM, ControlContext.DerivTime)
            Utils.InitCboUOM(cmbPVFilterUOM, ControlContext.PVFilter)
        Catch ex As Exception
            DynamicsShared.VBUtils_class.ADMsgBox("Error initializing PIDConfigure. This form can only be used" & vbCrLf &
                    "with model PID. Check that you are not using it with another model.", MsgBoxStyle.Exclamation, "PIDConfigure Initialization Error")
        End Try

    End Sub

    Private Sub tmr1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmr1.Tick
        UpdateForm()
    End Sub

    Private Sub UpdateForm()
        Dim txt As String

        If Not FormInit Then
            ' The first tick fills the unit combo lists before their text is set further down.
            InitForm()
        End If
        ' Passes the 23 names this form reads, all before any Resolve call. Keep this list in step
        ' with the Resolve calls below when adding or removing a field.
        ControlContext.Updatevariables("Algorithm", "SPo", "Action", "Bias", "Gain", "IntegralTime", "DerivTime", "PVmin", "PVmax", "OPmin",
                          "OPmax", "OPClipping", "PVClipping", "SPClipping", "PVFiltering", "PVFilter", "ARWindup", "Alpha", "Beta",
                          "Gamma", "Bumpless", "DBlow", "DBhi")

        'Display Algorithm
        ' A control that has focus is left alone so the periodic refresh does not overwrite a
        ' choice or an entry the user is still making. The same rule is applied in UpdateUOMcmb
        ' and UpdateText.
        If Not IsActive(cmbAlgorithm) Then
            cmbAlgorithm.Text = ControlContext.Algorithm.value
        End If

        'Display_Action
        txt = ControlContext.Action.value
        ' Any Action value other than "Direct", including an empty one, is shown as Reverse. When
        ' a Checked state actually changes here, the option handlers run and write the shown
        ' choice back to Action.
        optDirect.Checked = (txt = "Direct")
        optReverse.Checked = Not optDirect.Checked

        'Display Uoms
        Utils.UpdateUOM(ControlContext.Resolve("SPo"), txtSPoUOM)
        Utils.UpdateUOM(ControlContext.Resolve("Bias"), txtBiasUOM)
        Utils.UpdateUOM(ControlContext.Resolve("PVmin"), txtPVminUOM)
        Utils.UpdateUOM(ControlContext.Resolve("PVmax"), txtPVmaxUOM)
        Utils.UpdateUOM(ControlContext.Resolve("OPmin"), txtOPminUOM)
        Utils.UpdateUOM(ControlContext.Resolve("OPmax"), txtOPmaxUOM)
        ' IntegralTime, DerivTime and PVFilter have selectable units, so they use combos, which
        ' are skipped while focused.
        UpdateUOMcmb(ControlContext.Resolve("IntegralTime"), cmbIntegralTimeUOM)
        UpdateUOMcmb(ControlContext.Resolve("DerivTime"), cmbDerivTimeUOM)
        UpdateUOMcmb(ControlContext.Resolve("PVFilter"), cmbPVFilterUOM)

        ' Each box shows its value in the variable's current units, so a unit change made in a
        ' combo also changes the number shown here.
        UpdateText(ControlContext.Resolve("SPo"), txtSPo)
        UpdateText(ControlContext.Resolve("Bias"), txtBias)
        UpdateText(ControlContext.Resolve("Gain"), txtGain)
        UpdateText(ControlContext.Resolve("IntegralTime"), txtIntegralTime)
        UpdateText(ControlContext.Resolve("DerivTime"), txtDerivTime)
        UpdateText(ControlContext.Resolve("PVmin"), txtPVmin)
        UpdateText(ControlContext.Resolve("PVmax"), txtPVmax)

        UpdateText(ControlContext.Resolve("OPmin"), txtOPmin)
        UpdateText(ControlContext.Resolve("OPmax"), txtOPmax)
        UpdateText(ControlContext.Resolve("Alpha"), txtAlpha)
        UpdateText(ControlContext.Resolve("beta"), txtBeta)
        UpdateText(ControlContext.Resolve("Gamma"), txtGamma)
        UpdateText(ControlContext.Resolve("DBlow"), txtDBlow)
        UpdateText(ControlContext.Resolve("DBhi"), txtDBhi)
        UpdateText(ControlContext.Resolve("PVFilter"), txtPVFilter)

        ' Check boxes are refreshed through Utils.UpdateChk, the counterpart of ChkClicked in the
        ' handlers.
        Utils.UpdateChk(ControlContext.Resolve("OPClipping"), chkOPClipping)
        Utils.UpdateChk(ControlContext.Resolve("PVClipping"), chkPVClipping)
        Utils.UpdateChk(ControlContext.Resolve("SPClipping"), chkSPClipping)
        Utils.UpdateChk(ControlContext.Resolve("PVFiltering"), chkPVFiltering)
        Utils.UpdateChk(ControlContext.Resolve("ARWindup"), chkARWindup)
        Utils.UpdateChk(ControlContext.Resolve("Bumpless"), chkBumpless)
    End Sub

    ''' <summary>
    ''' Each editable text box commits on LostFocus and again on Enter. The remaining boxes below
    ''' repeat this pair with their own variable names.
    ''' </summary>
    Private Sub txtSPo_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSPo.LostFocus
        Utils.UpdateValue(ControlContext.Resolve("SPo"), txtSPo)
    End Sub

    Private Sub txtSPo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSPo.KeyPress
        ' Keys.Return is 13, the carriage return character that the Enter key produces. Committing
        ' here leaves focus in the box, so the refresh keeps skipping it until focus moves away.
        If (e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return)) Then
            Utils.UpdateValue(ControlContext.Resolve("SPo"), txtSPo)
        End If
    End Sub

    Private Sub txtBias_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtBias.LostFocus
        Utils.UpdateValue(ControlContext.Resolve("Bias"), txtBias)
    End Sub

    Private Sub txtBias_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBias.KeyPress
        If (e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return)) Then
            Utils.UpdateValue(ControlContext.Resolve("Bias"), txtBias)
        End If
    End Sub

    Private Sub txtGain_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtGain.LostFocus
        Utils.UpdateValue(ControlContext.Resolve("Gain"), txtGain)
    End Sub

    Private Sub txtGain_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGain.KeyPress
        If (e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return)) Then
            Utils.UpdateValue(ControlContext.Resolve("Gain"), txtGain)
        End If
    End Sub

    ''' <summary>
    ''' The value typed here is read back in the units currently selected in cmbIntegralTimeUOM,
    ''' which its handler stores in IntegralTime.Units.
    ''' </summary>
    Private Sub txtIntegralTime_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtIntegralTime.LostFocus
        Utils.UpdateValue(ControlContext.Resolve("IntegralTime"), txtIntegralTime)
    End Sub

    Private Sub txtIntegralTime_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIntegralTime.KeyPress
        If (e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return)) Then
            Utils.UpdateValue(ControlContext.Resolve("IntegralTime"), txtIntegralTime)
        End If
    End Sub

    Private Sub txtDerivTime_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDerivTime.LostFocus
        Utils.UpdateValue(ControlContext.Resolve("DerivTime"), txtDerivTime)
    End Sub

    Private Sub txtDerivTime_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDerivTime.KeyPress
        If (e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return)) Then
            Utils.UpdateValue(ControlContext.Resolve("DerivTime"), txtDerivTime)
        End If
    End Sub

    Private Sub txtPVmin_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPVmin.LostFocus
        Utils.UpdateValue(ControlContext.Resolve("PVmin"), txtPVmin)
    End Sub

    Private Sub txtPVmin_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPVmin.KeyPress
        If (e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return)) Then
            Utils.UpdateValue(ControlContext.Resolve("PVmin"), txtPVmin)
        End If
    End Sub

    Private Sub txtPVmax_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPVmax.LostFocus
        Utils.UpdateValue(ControlContext.Resolve("PVmax"), txtPVmax)
    End Sub

    Private Sub txtPVmax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPVmax.KeyPress
        If (e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return)) Then
            Utils.UpdateValue(ControlContext.Resolve("PVmax"), txtPVmax)
        End If
    End Sub

    Private Sub txtOPmin_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOPmin.LostFocus
        Utils.UpdateValue(ControlContext.Resolve("OPmin"), txtOPmin)
    End Sub

    Private Sub txtOPmin_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOPmin.KeyPress
        If (e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return)) Then
            Utils.UpdateValue(ControlContext.Resolve("OPmin"), txtOPmin)
        End If
    End Sub

    Private Sub txtOPmax_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOPmax.LostFocus
        Utils.UpdateValue(ControlContext.Resolve("OPmax"), txtOPmax)
    End Sub

    Private Sub txtOPmax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOPmax.KeyPress
        If (e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return)) Then
            Utils.UpdateValue(ControlContext.Resolve("OPmax"), txtOPmax)
        End If
    End Sub

    Private Sub txtAlpha_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAlpha.LostFocus
        Utils.UpdateValue(ControlContext.Resolve("Alpha"), txtAlpha)
    End Sub

    Private Sub txtAlpha_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAlpha.KeyPress
        If (e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return)) Then
            Utils.UpdateValue(ControlContext.Resolve("Alpha"), txtAlpha)
        End If
    End Sub

    Private Sub txtBeta_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtBeta.LostFocus
        ' Resolved as "beta", the same spelling UpdateForm uses when displaying this box.
        Utils.UpdateValue(ControlContext.Resolve("beta"), txtBeta)
    End Sub

    Private Sub txtBeta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBeta.KeyPress
        If (e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return)) Then
            Utils.UpdateValue(ControlContext.Resolve("beta"), txtBeta)
        End If
    End Sub

    Private Sub txtGamma_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtGamma.LostFocus
        Utils.UpdateValue(ControlContext.Resolve("Gamma"), txtGamma)
    End Sub

    Private Sub txtGamma_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGamma.KeyPress
        If (e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return)) Then
            Utils.UpdateValue(ControlContext.Resolve("Gamma"), txtGamma)
        End If
    End Sub


    Private Sub txtDBlow_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDBlow.LostFocus
        Utils.UpdateValue(ControlContext.Resolve("DBlow"), txtDBlow)
    End Sub

    Private Sub txtDBlow_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDBlow.KeyPress
        If (e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return)) Then
            Utils.UpdateValue(ControlContext.Resolve("DBlow"), txtDBlow)
        End If
    End Sub

    Private Sub txtDBhi_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDBhi.LostFocus
        Utils.UpdateValue(ControlContext.Resolve("DBhi"), txtDBhi)
    End Sub

    Private Sub txtDBhi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDBhi.KeyPress
        If (e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return)) Then
            Utils.UpdateValue(ControlContext.Resolve("DBhi"), txtDBhi)
        End If
    End Sub

    Private Sub txtPVFilter_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPVFilter.LostFocus
        ' Commits the filter value. The filter on/off flag is handled separately by
        ' chkPVFiltering.
        Utils.UpdateValue(ControlContext.Resolve("PVFilter"), txtPVFilter)
    End Sub

    Private Sub txtPVFilter_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPVFilter.KeyPress
        If (e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return)) Then
            Utils.UpdateValue(ControlContext.Resolve("PVFilter"), txtPVFilter)
        End If
    End Sub
#End Region

#Region "Private Methods/Functions"
    ''' <summary>
    ''' Returns the control's TabIndex, or 0 if reading it raises an error, through the legacy On
    ''' Error jump.
    ''' </summary>
    Private Function GetTabIndex(ByRef Con As System.Windows.Forms.Control) As Object
        On Error GoTo Error_GetTabIndex
        GetTabIndex = Con.TabIndex
        Exit Function
Error_GetTabIndex:
        GetTabIndex = 0
    End Function

    ''' <summary>
    ''' Returns TabStop, or False if reading it raises an error.
    ''' </summary>
    Private Function IsTabStop(ByRef Con As System.Windows.Forms.Control) As Object
        On Error GoTo Error_GetTabStop
        IsTabStop = Con.TabStop
        Exit Function
Error_GetTabStop:
        IsTabStop = False
    End Function


    ''' <summary>
    ''' Focused is True only when this control itself holds input focus. That is the test the
    ''' refresh uses to leave a control being edited untouched.
    ''' </summary>
    Private Function IsActive(ByRef Con As System.Windows.Forms.Control) As Boolean
        IsActive = Con.Focused
    End Function

    Private Sub UpdateUOMcmb(ByRef Variable As Object, ByRef CmbBox As System.Windows.Forms.ComboBox)
        Dim U As String
        ' Errors are ignored from here on. If Variable has no Units, U stays Nothing and an
        ' unfocused combo is cleared to empty text.
        On Error Resume Next
        U = Variable.Units
        If Not IsActive(CmbBox) Then
            CmbBox.Text = U
        End If
    End Sub

    Private Sub UpdateText(ByRef Variable As Object, ByRef TxtBox As System.Windows.Forms.TextBox)
        Dim val1 As Double
        ' There is no error handling here, so a failed read goes up through UpdateForm to
        ' tmr1_Tick. The value is read even when the box has focus and is then simply not shown.
        val1 = Variable.value("CurrentUnits")
        If Not IsActive(TxtBox) Then
            ' Under standard .NET custom format rules this pattern gives at least one integer
            ' digit and up to six decimals without trailing zeros. For example, 0.1234567 shows as
            ' 0.123457 and 2.5 as 2.5.
            TxtBox.Text = DynamicsShared.VBUtils_class.FormatAsString(val1, "#########0.######")
        End If
    End Sub
#End Region

End Class
