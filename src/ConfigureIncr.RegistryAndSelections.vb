' Reads registry values and handles the configuration control's check box and vendor selection
' events. QueryValue opens a subkey and passes the handle to QueryValueEx, which first asks for
' the value's type and size and then reads it as a string or a DWORD. QueryValue closes the handle
' afterwards. Each check box handler passes the item resolved by name from ControlContext to
' Utils.ChkClicked, together with its box. The Honeywell, Foxboro and Yokogawa combo handlers
' store the chosen text in ControlContext, and the first two also switch their tuning fields on or
' off.
Partial Public Class ConfigureIncr
    Inherits DynamicsShared.UserControlBase

    ''' <summary>
    ''' Returns the registry status code. vValue is set only when a string or DWORD read succeeds,
    ''' is set to "" when the string read fails, and otherwise keeps the value it came in with.
    ''' </summary>
    Function QueryValueEx(ByVal lhKey As Integer, ByVal szValueName As String, ByRef vValue As Object) As Integer
        'Determine the size and type of data to be read
        Dim cch As Integer
        Dim lrc As Integer
        Dim lType As Integer
        Dim lValue As Integer
        Dim sValue As String

        On Error GoTo QueryValueExError

        ' A null data buffer is passed here, so this call only fills lType and the size in cch,
        ' which the typed read below then uses.
        lrc = DynamicsShared.VBConstants.RegQueryValueExNULL(lhKey, szValueName, 0&, lType, 0&, cch)
        ' Err.Raise jumps to QueryValueExError, which resumes at the exit, so the caller gets this
        ' nonzero code and vValue is left untouched.
        If lrc <> DynamicsShared.VBConstants.ERROR_SUCCESS Then Err.Raise(5) 'Invalid key name

        Select Case lType
            Case DynamicsShared.VBConstants.REG_SZ 'String registry key
                ' Fills the buffer with cch nulls so the API has room to write. For example, a
                ' reported cch of 4 gives four characters, and Left below keeps 3.
                sValue = StrDup(cch, Chr(0))
                lrc = DynamicsShared.VBConstants.RegQueryValueExString(lhKey, szValueName, 0&, lType, sValue, cch)
                If lrc = DynamicsShared.VBConstants.ERROR_SUCCESS Then
                    ' Cut to the length reported by the second call, less its terminating null.
                    vValue = Microsoft.VisualBasic.Left(sValue, cch - 1)
                Else
                    ' Even with vValue set to "", the nonzero lrc is still returned, so callers
                    ' can tell a failed read from a stored empty string.
                    vValue = ""
                End If
            Case DynamicsShared.VBConstants.REG_DWORD 'Double Word registry key
                ' cch is passed back as the buffer size. If the read fails, lValue is discarded
                ' and vValue keeps its incoming value.
                lrc = DynamicsShared.VBConstants.RegQueryValueExLong(lhKey, szValueName, 0&, lType, lValue, cch)
                If lrc = DynamicsShared.VBConstants.ERROR_SUCCESS Then
                    vValue = lValue
                End If
            ' The -1 tells the caller the type is unsupported; vValue stays unchanged.
            Case Else
                'Other registry key types exist but are avoided by this method
                lrc = -1
        End Select

QueryValueExExit:
        QueryValueEx = lrc
        Exit Function

QueryValueExError:
        ' Resume clears the pending error and returns whatever lrc held when it was raised.
        Resume QueryValueExExit

    End Function
    ''' <summary>
    ''' Has no declared return type, so it returns Object. The result stays Nothing whenever
    ''' QueryValueEx does not assign vValue.
    ''' </summary>
    Function QueryValue(ByRef lPredefinedKey As Integer, ByRef sKeyName As String, ByRef sValueName As String)

        'Get the subkey handle
        Dim hKey As Integer
        Dim vValue As Object
        vValue = Nothing
        ' The handle placed in hKey is released only by the RegCloseKey call at the end, so any
        ' early exit added before it would leave the key open.
        DynamicsShared.VBConstants.RegOpenKeyEx(lPredefinedKey, sKeyName, 0, 63, hKey)

        'Query the value
        QueryValueEx(hKey, sValueName, vValue)

        'Return the value
        QueryValue = vValue

        'Close the key
        DynamicsShared.VBConstants.RegCloseKey(hKey)

    End Function


    Private Sub chkMaster_CheckStateChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles chkMaster.CheckStateChanged
        ' CheckStateChanged fires on every change, including before ControlContext is set; this
        ' guard skips forwarding in that case.
        If ControlContext Is Nothing Then Exit Sub
        Utils.ChkClicked(ControlContext.Resolve("InitMaster"), chkMaster)
    End Sub

    Private Sub chkOPClipping_CheckStateChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles chkOPClipping.CheckStateChanged
        If ControlContext Is Nothing Then Exit Sub
        Utils.ChkClicked(ControlContext.Resolve("OPClipping"), chkOPClipping)
    End Sub

    Private Sub chkPVClipping_CheckStateChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles chkPVClipping.CheckStateChanged
        If ControlContext Is Nothing Then Exit Sub
        Utils.ChkClicked(ControlContext.Resolve("PVClipping"), chkPVClipping)
    End Sub

    Private Sub chkPVTrack_CheckStateChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles chkPVTrack.CheckStateChanged
        If ControlContext Is Nothing Then Exit Sub
        Utils.ChkClicked(ControlContext.Resolve("PVTrack"), chkPVTrack)
    End Sub

    Private Sub chkSPClipping_CheckStateChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles chkSPClipping.CheckStateChanged
        If ControlContext Is Nothing Then Exit Sub
        Utils.ChkClicked(ControlContext.Resolve("SPClipping"), chkSPClipping)
    End Sub

    ''' <summary>
    ''' The H and Y filter boxes both resolve the same "UsePVFilter" item, so changing either one
    ''' forwards to the same setting.
    ''' </summary>
    Private Sub chkUsePVFilterH_CheckStateChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles chkUsePVFilterH.CheckStateChanged
        If ControlContext Is Nothing Then Exit Sub
        Utils.ChkClicked(ControlContext.Resolve("UsePVFilter"), chkUsePVFilterH)
    End Sub

    Private Sub chkUsePVFilterY_CheckStateChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles chkUsePVFilterY.CheckStateChanged
        If ControlContext Is Nothing Then Exit Sub
        Utils.ChkClicked(ControlContext.Resolve("UsePVFilter"), chkUsePVFilterY)
    End Sub

    ''' <summary>
    ''' "Interactive D" and "Non-Interactive D" disable the KH and T2H fields, and any other text
    ''' enables them.
    ''' </summary>
    Private Sub cmbHoneywellPID_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles cmbHoneywellPID.SelectedIndexChanged
        ControlContext.Honeywell_Type.value = cmbHoneywellPID.Text

        If cmbHoneywellPID.Text = "Interactive D" Or cmbHoneywellPID.Text = "Non-Interactive D" Then
            lblKH.Enabled = False
            txtKH.Enabled = False
            lblT2H.Enabled = False
            txtT2H.Enabled = False
        Else
            lblKH.Enabled = True
            txtKH.Enabled = True
            lblT2H.Enabled = True
            txtT2H.Enabled = True
        End If
    End Sub

    Private Sub cmbFoxboroPID_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles cmbFoxboroPID.SelectedIndexChanged
        ControlContext.Foxboro_Type.value = cmbFoxboroPID.Text

        Select Case cmbFoxboroPID.Text
            Case "P"
                lblPF.Enabled = True
                txtPF.Enabled = True
                lblIF.Enabled = False
                txtIF.Enabled = False
                lblDF.Enabled = False
                txtDF.Enabled = False
            Case "I"
                lblPF.Enabled = False
                txtPF.Enabled = False
                lblIF.Enabled = True
                txtIF.Enabled = True
                lblDF.Enabled = False
                txtDF.Enabled = False
            Case "PD"
                lblPF.Enabled = True
                txtPF.Enabled = True
                lblIF.Enabled = False
                txtIF.Enabled = False
                lblDF.Enabled = True
                txtDF.Enabled = True
            Case "PI"
                lblPF.Enabled = True
                txtPF.Enabled = True
                lblIF.Enabled = True
                txtIF.Enabled = True
                lblDF.Enabled = False
                txtDF.Enabled = False
            Case "PID"
                lblPF.Enabled = True
                txtPF.Enabled = True
                lblIF.Enabled = True
                txtIF.Enabled = True
                lblDF.Enabled = True
                txtDF.Enabled = True
            Case "NI-PID"
                lblPF.Enabled = True
                txtPF.Enabled = True
                lblIF.Enabled = True
                txtIF.Enabled = True
                lblDF.Enabled = True
                txtDF.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' Only records the selection; no fields depend on it here.
    ''' </summary>
    Private Sub cmbYokogawaPID_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles cmbYokogawaPID.SelectedIndexChanged
        ControlContext.Yokogawa_Type.value = cmbYokogawaPID.Text
    End Sub

End Class
