Option Strict Off
Option Explicit On

Partial Public Class ConfigureIncr
	Inherits DynamicsShared.UserControlBase
	''' <summary>
	''' This handles LostFocus, not Leave. Both commit paths call
	''' UpdateValue, so pressing Enter and then tabbing away writes the same value twice.
	''' </summary>
	Private Sub txtPF_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPF.LostFocus
		' cmbFoxboroPID_SelectedIndexChanged turns this box and its label off only for type "I".
		' It turns them on for "P", "PD", "PI", "PID" and "NI-PID", and leaves them unchanged for
		' any other text.
		Call Utils.UpdateValue(ControlContext.Resolve("Foxboro_P"), txtPF)
	End Sub
	''' <summary>
	''' Enter commits the value without leaving the field, so the user can type and apply repeatedly
	''' in one box.
	''' </summary>
	Private Sub txtPF_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPF.KeyPress
		' Keys.Return is 13, so Chr gives the carriage-return character that KeyPress reports for
		' Enter. e.Handled is left False, so the key still goes on to the TextBox's default
		' processing.
		If e.KeyChar = Chr(Keys.Return) Then
			' Resolve runs on every commit rather than being cached, so each write looks up the
			' model variable afresh.
			Call Utils.UpdateValue(ControlContext.Resolve("Foxboro_P"), txtPF)
		End If
	End Sub
	''' <summary>
	''' Utils is created in UserControl_Show, so this handler and every other one in this file
	''' depends on Show having run with a bound context before the first commit.
	''' </summary>
	Private Sub txtGain_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtGain.LostFocus
		Call Utils.UpdateValue(ControlContext.Resolve("Gain"), txtGain)
	End Sub
	''' <summary>
	''' Gain is committed like every box here. The same key string is passed on Enter and on focus
	''' loss, so both paths write one model variable.
	''' </summary>
	Private Sub txtGain_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGain.KeyPress
		If e.KeyChar = Chr(Keys.Return) Then
			Call Utils.UpdateValue(ControlContext.Resolve("Gain"), txtGain)
		End If
	End Sub
	''' <summary>
	''' cmbHoneywellPID_SelectedIndexChanged disables this box and txtT2H when the type is
	''' "Interactive D" or "Non-Interactive D". Any other type, including empty text, enables them
	''' again.
	''' </summary>
	Private Sub txtKH_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKH.LostFocus
		Call Utils.UpdateValue(ControlContext.Resolve("Honeywell_K"), txtKH)
	End Sub
	''' <summary>
	''' The key "Honeywell_K" differs from the box name, so renaming txtKH does not change this
	''' lookup.
	''' </summary>
	Private Sub txtKH_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtKH.KeyPress
		If e.KeyChar = Chr(Keys.Return) Then
			Call Utils.UpdateValue(ControlContext.Resolve("Honeywell_K"), txtKH)
		End If
	End Sub
	''' <summary>
	''' Both txtOPMan and txtOPManV resolve "OPman", so the model holds whichever of the two boxes
	''' was committed last.
	''' </summary>
	Private Sub txtOPMan_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOPMan.LostFocus
		Call Utils.UpdateValue(ControlContext.Resolve("OPman"), txtOPMan)
	End Sub
	Private Sub txtOPMan_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOPMan.KeyPress
		If e.KeyChar = Chr(Keys.Return) Then
			Call Utils.UpdateValue(ControlContext.Resolve("OPman"), txtOPMan)
		End If
	End Sub
	''' <summary>
	''' This key must stay identical to the one in txtOPMan's handlers, or the two boxes would stop
	''' writing the same variable.
	''' </summary>
	Private Sub txtOPManV_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOPManV.LostFocus
		Call Utils.UpdateValue(ControlContext.Resolve("OPman"), txtOPManV)
	End Sub
	Private Sub txtOPManV_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOPManV.KeyPress
		If e.KeyChar = Chr(Keys.Return) Then
			Call Utils.UpdateValue(ControlContext.Resolve("OPman"), txtOPManV)
		End If
	End Sub
	''' <summary>
	''' The box is named txtSPo but writes the variable resolved as "SP".
	''' </summary>
	Private Sub txtSPo_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSPo.LostFocus
		Call Utils.UpdateValue(ControlContext.Resolve("SP"), txtSPo)
	End Sub
	Private Sub txtSPo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSPo.KeyPress
		If e.KeyChar = Chr(Keys.Return) Then
			Call Utils.UpdateValue(ControlContext.Resolve("SP"), txtSPo)
		End If
	End Sub
	''' <summary>
	''' txtSPoV shares "SP" with txtSPo, just as the V radio buttons share the Action setting with
	''' their partners.
	''' </summary>
	Private Sub txtSPoV_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSPoV.LostFocus
		Call Utils.UpdateValue(ControlContext.Resolve("SP"), txtSPoV)
	End Sub
	Private Sub txtSPoV_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSPoV.KeyPress
		If e.KeyChar = Chr(Keys.Return) Then
			Call Utils.UpdateValue(ControlContext.Resolve("SP"), txtSPoV)
		End If
	End Sub
	''' <summary>
	''' The key ends in "Kp" though the box is named txtKY. cmbYokogawaPID only stores the type and
	''' never disables this or any other Yokogawa box.
	''' </summary>
	Private Sub txtKY_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKY.LostFocus
		Call Utils.UpdateValue(ControlContext.Resolve("Yokogawa_Kp"), txtKY)
	End Sub
	Private Sub txtKY_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtKY.KeyPress
		If e.KeyChar = Chr(Keys.Return) Then
			Call Utils.UpdateValue(ControlContext.Resolve("Yokogawa_Kp"), txtKY)
		End If
	End Sub
	''' <summary>
	''' IntegralTime and DerivTime use unprefixed names, unlike the vendor-prefixed tuning values
	''' around them.
	''' </summary>
	Private Sub txtIntegralTime_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtIntegralTime.LostFocus
		' cmbIntegralTimeUOM sets IntegralTime.Units and then refreshes this box through
		' UpdateText, so the text here already shows a unit change before it is committed again.
		Call Utils.UpdateValue(ControlContext.Resolve("IntegralTime"), txtIntegralTime)
	End Sub
	Private Sub txtIntegralTime_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIntegralTime.KeyPress
		If e.KeyChar = Chr(Keys.Return) Then
			Call Utils.UpdateValue(ControlContext.Resolve("IntegralTime"), txtIntegralTime)
		End If
	End Sub
	''' <summary>
	''' Its unit comes from cmbIntegralTimeUOMH, which writes Honeywell_T1.Units and then refreshes
	''' this box.
	''' </summary>
	Private Sub txtT1H_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtT1H.LostFocus
		Call Utils.UpdateValue(ControlContext.Resolve("Honeywell_T1"), txtT1H)
	End Sub
	Private Sub txtT1H_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtT1H.KeyPress
		If e.KeyChar = Chr(Keys.Return) Then
			Call Utils.UpdateValue(ControlContext.Resolve("Honeywell_T1"), txtT1H)
		End If
	End Sub
	''' <summary>
	''' Foxboro types "I", "PI", "PID" and "NI-PID" enable this box, and "P" and "PD" disable it.
	''' Its unit follows cmbIntegralTimeUOMF.
	''' </summary>
	Private Sub txtIF_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtIF.LostFocus
		Call Utils.UpdateValue(ControlContext.Resolve("Foxboro_I"), txtIF)
	End Sub
	Private Sub txtIF_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIF.KeyPress
		If e.KeyChar = Chr(Keys.Return) Then
			Call Utils.UpdateValue(ControlContext.Resolve("Foxboro_I"), txtIF)
		End If
	End Sub
	''' <summary>
	''' cmbIntegralTimeUOMY writes Yokogawa_Ti.Units and then redraws this box's text, so the unit
	''' is set there, not here.
	''' </summary>
	Private Sub txtTiY_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTiY.LostFocus
		Call Utils.UpdateValue(ControlContext.Resolve("Yokogawa_Ti"), txtTiY)
	End Sub
	Private Sub txtTiY_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTiY.KeyPress
		If e.KeyChar = Chr(Keys.Return) Then
			Call Utils.UpdateValue(ControlContext.Resolve("Yokogawa_Ti"), txtTiY)
		End If
	End Sub
	''' <summary>
	''' As with IntegralTime, cmbDerivTimeUOM writes DerivTime.Units before it refreshes this box.
	''' </summary>
	Private Sub txtDerivTime_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDerivTime.LostFocus
		Call Utils.UpdateValue(ControlContext.Resolve("DerivTime"), txtDerivTime)
	End Sub
	Private Sub txtDerivTime_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDerivTime.KeyPress
		If e.KeyChar = Chr(Keys.Return) Then
			Call Utils.UpdateValue(ControlContext.Resolve("DerivTime"), txtDerivTime)
		End If
	End Sub
	''' <summary>
	''' This box is disabled together with txtKH for the two Honeywell D types, and its unit follows
	''' cmbDerivTimeUOMH.
	''' </summary>
	Private Sub txtT2H_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtT2H.LostFocus
		Call Utils.UpdateValue(ControlContext.Resolve("Honeywell_T2"), txtT2H)
	End Sub
	Private Sub txtT2H_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtT2H.KeyPress
		If e.KeyChar = Chr(Keys.Return) Then
			Call Utils.UpdateValue(ControlContext.Resolve("Honeywell_T2"), txtT2H)
		End If
	End Sub
	''' <summary>
	''' Only Foxboro types "PD", "PID" and "NI-PID" enable this box, while "P", "I" and "PI" disable
	''' it. Its unit comes from cmbDerivTimeUOMF.
	''' </summary>
	Private Sub txtDF_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDF.LostFocus
		Call Utils.UpdateValue(ControlContext.Resolve("Foxboro_D"), txtDF)
	End Sub
	Private Sub txtDF_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDF.KeyPress
		If e.KeyChar = Chr(Keys.Return) Then
			Call Utils.UpdateValue(ControlContext.Resolve("Foxboro_D"), txtDF)
		End If
	End Sub
	''' <summary>
	''' cmbDerivTimeUOMY writes Yokogawa_Td.Units and then refreshes this box.
	''' </summary>
	Private Sub txtTdY_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTdY.LostFocus
		Call Utils.UpdateValue(ControlContext.Resolve("Yokogawa_Td"), txtTdY)
	End Sub
	Private Sub txtTdY_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTdY.KeyPress
		If e.KeyChar = Chr(Keys.Return) Then
			Call Utils.UpdateValue(ControlContext.Resolve("Yokogawa_Td"), txtTdY)
		End If
	End Sub
	''' <summary>
	''' PVmin and PVmax are committed separately, each when its own box is committed. Between the
	''' two edits, the model holds the new value of one limit alongside the old value of the other.
	''' </summary>
	Private Sub txtPVmin_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPVmin.LostFocus
		' Example: take a range of 0 to 100 moved to 200 to 300. Committing PVmin as 200 first
		' leaves the model at min 200 and max 100 until PVmax is committed.
		Call Utils.UpdateValue(ControlContext.Resolve("PVmin"), txtPVmin)
	End Sub
	Private Sub txtPVmin_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPVmin.KeyPress
		If e.KeyChar = Chr(Keys.Return) Then
			Call Utils.UpdateValue(ControlContext.Resolve("PVmin"), txtPVmin)
		End If
	End Sub
	Private Sub txtPVmax_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPVmax.LostFocus
		Call Utils.UpdateValue(ControlContext.Resolve("PVmax"), txtPVmax)
	End Sub
	Private Sub txtPVmax_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPVmax.KeyPress
		If e.KeyChar = Chr(Keys.Return) Then
			Call Utils.UpdateValue(ControlContext.Resolve("PVmax"), txtPVmax)
		End If
	End Sub
	''' <summary>
	''' OPmin and OPmax follow the same rule: each limit is written on its own, with no comparison
	''' made here.
	''' </summary>
	Private Sub txtOPmin_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOPmin.LostFocus
		' The same order effect holds here. Raising OPmin above the current OPmax before editing
		' OPmax puts an inverted pair in the model for that interval.
		Call Utils.UpdateValue(ControlContext.Resolve("OPmin"), txtOPmin)
	End Sub
	Private Sub txtOPmin_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOPmin.KeyPress
		If e.KeyChar = Chr(Keys.Return) Then
			Call Utils.UpdateValue(ControlContext.Resolve("OPmin"), txtOPmin)
		End If
	End Sub
	Private Sub txtOPmax_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOPmax.LostFocus
		Call Utils.UpdateValue(ControlContext.Resolve("OPmax"), txtOPmax)
	End Sub
	Private Sub txtOPmax_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOPmax.KeyPress
		If e.KeyChar = Chr(Keys.Return) Then
			Call Utils.UpdateValue(ControlContext.Resolve("OPmax"), txtOPmax)
		End If
	End Sub
	''' <summary>
	''' Alpha and beta are separate model variables, each committed only from its own box.
	''' </summary>
	Private Sub txtAlpha_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAlpha.LostFocus
		Call Utils.UpdateValue(ControlContext.Resolve("Alpha"), txtAlpha)
	End Sub
	Private Sub txtAlpha_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAlpha.KeyPress
		If e.KeyChar = Chr(Keys.Return) Then
			Call Utils.UpdateValue(ControlContext.Resolve("Alpha"), txtAlpha)
		End If
	End Sub
	Private Sub txtBeta_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtBeta.LostFocus
		' The model name is passed in lowercase, unlike "Alpha". Keep the string exactly as
		' written in both beta handlers, since it is what Resolve looks up.
		Call Utils.UpdateValue(ControlContext.Resolve("beta"), txtBeta)
	End Sub
	''' <summary>
	''' Enter writes beta at once, and a later focus loss from this box writes it again through
	''' txtBeta_LostFocus.
	''' </summary>
	Private Sub txtBeta_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBeta.KeyPress
		If e.KeyChar = Chr(Keys.Return) Then
			Call Utils.UpdateValue(ControlContext.Resolve("beta"), txtBeta)
		End If
	End Sub
End Class
