' Refreshes the configuration control's visible fields from the values held in ControlContext.
' UpdateForm first makes sure InitForm has run and passes the variable names to
' ControlContext.Updatevariables. It then resolves each variable and hands it, with its control,
' to a helper: Utils.UpdateUOM for unit text boxes, UpdateUOMcmb for unit combo boxes, UpdateText
' for value boxes and Utils.UpdateChk for check boxes. Several variables feed more than one
' control, so the standard layout and the horizontal Honeywell, Foxboro and Yokogawa layouts share
' those values. The direction radio buttons of both layouts come from one Action string.
Option Strict Off
Option Explicit On
Imports System.Math
Partial Public Class ConfigureIncr
	Inherits DynamicsShared.UserControlBase
	
	Private Sub UpdateForm()
		Dim ActionText As String

		' InitForm runs only while FormInit is false, so the controls are set up before a refresh
		' fills them.
		If Not FormInit Then
			Call InitForm()
		End If

		
        ' The names go to Updatevariables before any Resolve call below reads them. Some listed
        ' names, such as the three _Type entries and Yokogawa_PB, are not read anywhere in this
        ' method.
        Call ControlContext.Updatevariables("Algorithm", "SP", "OPMan", "Action", "Gain", "IntegralTime", "DerivTime", "PVmin", "PVMax", "OPmin", "OPmax", "OPClipping", "PVClipping", "SPClipping", "Alpha", "Beta", "Gamma", "PVTrack", "InitMaster", "PVFilter", "DBlow", "DBhi", "Honeywell_Type", "Honeywell_K", "Honeywell_T1", "Honeywell_T2", "Honeywell_a", "Foxboro_Type", "Foxboro_P", "Foxboro_I", "Foxboro_D", "Foxboro_A", "Foxboro_b", "Foxboro_fr", "Foxboro_KD", "Foxboro_mf", "Foxboro_mb", "Yokogawa_Type", "Yokogawa_Kp", "Yokogawa_TI", "Yokogawa_TD", "Yokogawa_Ks", "Yokogawa_PB", "Yokogawa_SH", "Yokogawa_SL", "Yokogawa_MSH", "Yokogawa_MSL", "UsePVFilter")

		' Skipping the combo while it has focus keeps a refresh from overwriting what the user is
		' typing or selecting.
		If Not cmbAlgorithm.Focused Then cmbAlgorithm.Text = ControlContext.Algorithm.value

		' The Action text is kept in ActionText because the horizontal option buttons at the end reuse it.
		ActionText = ControlContext.Action.value
		optDirect.Checked = (ActionText = "Direct")
		' Reverse is set as the opposite of Direct, so any Action value that doesn't equal
		' "Direct", an empty one included, shows as Reverse.
		optReverse.Checked = Not optDirect.Checked

		'simplified to just call UpdateUOM for each variable
		Utils.UpdateUOM(ControlContext.Resolve("SP"), txtSPoUOM)
		Utils.UpdateUOM(ControlContext.Resolve("OPman"), txtOPManUOM)
		Utils.UpdateUOM(ControlContext.Resolve("PVmin"), txtPVminUOM)
		Utils.UpdateUOM(ControlContext.Resolve("PVmax"), txtPVmaxUOM)
		Utils.UpdateUOM(ControlContext.Resolve("OPmin"), txtOPminUOM)
		Utils.UpdateUOM(ControlContext.Resolve("OPmax"), txtOPmaxUOM)
		' Time and filter units sit in combo boxes, so they go through UpdateUOMcmb rather than
		' the text-box helper used above.
		UpdateUOMcmb(ControlContext.Resolve("IntegralTime"), cmbIntegralTimeUOM)
		UpdateUOMcmb(ControlContext.Resolve("DerivTime"), cmbDerivTimeUOM)
		UpdateUOMcmb(ControlContext.Resolve("PVFilter"), cmbPVFilterUOM)

		UpdateText(ControlContext.Resolve("SP"), txtSPo)
		UpdateText(ControlContext.Resolve("OPman"), txtOPMan)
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

		Utils.UpdateChk(ControlContext.Resolve("OPClipping"), chkOPClipping)
		Utils.UpdateChk(ControlContext.Resolve("PVClipping"), chkPVClipping)
		Utils.UpdateChk(ControlContext.Resolve("SPClipping"), chkSPClipping)
		Utils.UpdateChk(ControlContext.Resolve("PVTrack"), chkPVTrack)
		Utils.UpdateChk(ControlContext.Resolve("InitMaster"), chkMaster)

		'Updating values for horizontal configuration
		Utils.UpdateUOM(ControlContext.Resolve("SP"), txtSPoUOMV)
		Utils.UpdateUOM(ControlContext.Resolve("OPman"), txtOPManUOMV)
		UpdateText(ControlContext.Resolve("SP"), txtSPoV)
		UpdateText(ControlContext.Resolve("OPman"), txtOPManV)

		'updating horizontal form fields 
		UpdateText(ControlContext.Resolve("Honeywell_K"), txtKH)
		UpdateText(ControlContext.Resolve("Honeywell_T1"), txtT1H)
		UpdateText(ControlContext.Resolve("Honeywell_T2"), txtT2H)
		UpdateText(ControlContext.Resolve("Honeywell_a"), txtaH)

		UpdateText(ControlContext.Resolve("Foxboro_P"), txtPF)
		UpdateText(ControlContext.Resolve("Foxboro_I"), txtIF)
		UpdateText(ControlContext.Resolve("Foxboro_D"), txtDF)
		UpdateText(ControlContext.Resolve("Foxboro_A"), txtAF)
		UpdateText(ControlContext.Resolve("Foxboro_KD"), txtKDF)
		UpdateText(ControlContext.Resolve("Foxboro_fr"), txtfrF)
		UpdateText(ControlContext.Resolve("Foxboro_b"), txtbF)
		UpdateText(ControlContext.Resolve("Foxboro_mf"), txtmfF)
		UpdateText(ControlContext.Resolve("Foxboro_mb"), txtmbF)

		UpdateText(ControlContext.Resolve("Yokogawa_Kp"), txtKY)
		UpdateText(ControlContext.Resolve("Yokogawa_Ti"), txtTiY)
		UpdateText(ControlContext.Resolve("Yokogawa_Td"), txtTdY)
		UpdateText(ControlContext.Resolve("Yokogawa_SH"), txtSHY)
		UpdateText(ControlContext.Resolve("Yokogawa_SL"), txtSLY)
		UpdateText(ControlContext.Resolve("Yokogawa_MSH"), txtMSHY)
		UpdateText(ControlContext.Resolve("Yokogawa_MSL"), txtMSLY)
		UpdateText(ControlContext.Resolve("Yokogawa_Ks"), txtKsY)


		'update honeywell PIDLead uom
		UpdateUOMcmb(ControlContext.Resolve("Honeywell_T1"), cmbIntegralTimeUOMH)
		UpdateUOMcmb(ControlContext.Resolve("Honeywell_T2"), cmbDerivTimeUOMH)

		'update Foxboro PID uom
		UpdateUOMcmb(ControlContext.Resolve("Foxboro_I"), cmbIntegralTimeUOMF)
		UpdateUOMcmb(ControlContext.Resolve("Foxboro_D"), cmbDerivTimeUOMF)

		'update Yokogawa PID uom
		UpdateUOMcmb(ControlContext.Resolve("Yokogawa_Ti"), cmbIntegralTimeUOMY)
		UpdateUOMcmb(ControlContext.Resolve("Yokogawa_Td"), cmbDerivTimeUOMY)

		'update PVfilter chkboxes

		Utils.UpdateChk(ControlContext.Resolve("UsePVFilter"), chkUsePVFilterH)
		Utils.UpdateChk(ControlContext.Resolve("UsePVFilter"), chkUsePVFilterY)

		' The horizontal direction buttons reuse the ActionText read earlier, so no second lookup
		' of Action is needed.
		optDirectV.Checked = (ActionText = "Direct")
		optReverseV.Checked = Not optDirect.Checked
	End Sub
End Class
