' Writes each tuning entry of the configuration panel to its backing value as soon as the user
' commits it, and adds two guarded readers of tab-order properties. Each text box has a pair of
' handlers: losing focus and pressing Enter both call Utils.UpdateValue with the same string key
' resolved through ControlContext, so both paths write the same way. The key is resolved again on
' every event and is the only link between a box and its value, since this part of the class keeps
' no state of its own. The two helper functions read TabIndex and TabStop from a control and fall
' back to 0 or False instead of raising.
Partial Public Class ConfigureIncr
    Inherits DynamicsShared.UserControlBase

    ''' <summary>
    ''' This is bound to LostFocus, not Leave. LostFocus is also raised
    ''' when the whole window loses focus, so switching away from the application still writes the
    ''' value.
    ''' </summary>
    Private Sub txtGamma_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtGamma.LostFocus
        Utils.UpdateValue(ControlContext.Resolve("Gamma"), txtGamma)
    End Sub

    ''' <summary>
    ''' Enter commits the value without leaving the box, and ChrW(Keys.Return) is character 13, the
    ''' carriage return that KeyPress reports for Enter. Focus stays in the box, so a later
    ''' LostFocus sends the same text again. For example, typing 5, pressing Enter and then tabbing
    ''' away calls UpdateValue twice for one edit.
    ''' </summary>
    Private Sub txtGamma_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGamma.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            Utils.UpdateValue(ControlContext.Resolve("Gamma"), txtGamma)
        End If
    End Sub

    ''' <summary>
    ''' This pair has the same shape as the Gamma pair, and only the control and the key string
    ''' differ. The key string is all that ties the box to its value, so renaming a key means
    ''' changing it in both the LostFocus and the KeyPress handler.
    ''' </summary>
    Private Sub txtDBlow_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDBlow.LostFocus
        Utils.UpdateValue(ControlContext.Resolve("DBlow"), txtDBlow)
    End Sub

    Private Sub txtDBlow_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDBlow.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            Utils.UpdateValue(ControlContext.Resolve("DBlow"), txtDBlow)
        End If
    End Sub

    ''' <summary>
    ''' This box is committed on its own, and nothing here compares it with the low entry or checks
    ''' their order.
    ''' </summary>
    Private Sub txtDBhi_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDBhi.LostFocus
        Utils.UpdateValue(ControlContext.Resolve("DBhi"), txtDBhi)
    End Sub

    Private Sub txtDBhi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDBhi.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            Utils.UpdateValue(ControlContext.Resolve("DBhi"), txtDBhi)
        End If
    End Sub

    ''' <summary>
    ''' The text goes to UpdateValue as typed, with no parsing or range check in this file.
    ''' </summary>
    Private Sub txtPVFilter_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPVFilter.LostFocus
        Utils.UpdateValue(ControlContext.Resolve("PVFilter"), txtPVFilter)
    End Sub

    Private Sub txtPVFilter_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPVFilter.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            Utils.UpdateValue(ControlContext.Resolve("PVFilter"), txtPVFilter)
        End If
    End Sub

    ''' <summary>
    ''' The key string does not follow the control name, because the box name shortens a prefixed
    ''' key. Read the pairing from the Resolve call, not from the name of the box.
    ''' </summary>
    Private Sub txtaH_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtaH.LostFocus
        Utils.UpdateValue(ControlContext.Resolve("Honeywell_a"), txtaH)
    End Sub

    Private Sub txtaH_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtaH.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            Utils.UpdateValue(ControlContext.Resolve("Honeywell_a"), txtaH)
        End If
    End Sub

    ''' <summary>
    ''' The next five pairs share one key prefix. Keep each box's LostFocus and KeyPress strings
    ''' identical, because a mismatch would make leaving the box and pressing Enter write to
    ''' different entries.
    ''' </summary>
    Private Sub txtAF_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAF.LostFocus
        Utils.UpdateValue(ControlContext.Resolve("Foxboro_A"), txtAF)
    End Sub

    Private Sub txtAF_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAF.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            Utils.UpdateValue(ControlContext.Resolve("Foxboro_A"), txtAF)
        End If
    End Sub

    Private Sub txtKDF_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKDF.LostFocus
        Utils.UpdateValue(ControlContext.Resolve("Foxboro_KD"), txtKDF)
    End Sub

    Private Sub txtKDF_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtKDF.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            Utils.UpdateValue(ControlContext.Resolve("Foxboro_KD"), txtKDF)
        End If
    End Sub

    Private Sub txtfrF_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtfrF.LostFocus
        Utils.UpdateValue(ControlContext.Resolve("Foxboro_fr"), txtfrF)
    End Sub

    Private Sub txtfrF_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtfrF.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            Utils.UpdateValue(ControlContext.Resolve("Foxboro_fr"), txtfrF)
        End If
    End Sub

    Private Sub txtbF_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtbF.LostFocus
        Utils.UpdateValue(ControlContext.Resolve("Foxboro_b"), txtbF)
    End Sub

    Private Sub txtbF_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbF.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            Utils.UpdateValue(ControlContext.Resolve("Foxboro_b"), txtbF)
        End If
    End Sub

    Private Sub txtmfF_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtmfF.LostFocus
        Utils.UpdateValue(ControlContext.Resolve("Foxboro_mf"), txtmfF)
    End Sub

    Private Sub txtmfF_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtmfF.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            Utils.UpdateValue(ControlContext.Resolve("Foxboro_mf"), txtmfF)
        End If
    End Sub

    Private Sub txtmbF_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtmbF.LostFocus
        Utils.UpdateValue(ControlContext.Resolve("Foxboro_mb"), txtmbF)
    End Sub

    Private Sub txtmbF_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtmbF.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            Utils.UpdateValue(ControlContext.Resolve("Foxboro_mb"), txtmbF)
        End If
    End Sub

    ''' <summary>
    ''' The next five pairs share another key prefix. The SH/SL and MSH/MSL entries are committed
    ''' one box at a time, with no check between the members of each pair.
    ''' </summary>
    Private Sub txtSHY_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSHY.LostFocus
        Utils.UpdateValue(ControlContext.Resolve("Yokogawa_SH"), txtSHY)
    End Sub

    Private Sub txtSHY_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSHY.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            Utils.UpdateValue(ControlContext.Resolve("Yokogawa_SH"), txtSHY)
        End If
    End Sub

    Private Sub txtSLY_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSLY.LostFocus
        Utils.UpdateValue(ControlContext.Resolve("Yokogawa_SL"), txtSLY)
    End Sub

    Private Sub txtSLY_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSLY.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            Utils.UpdateValue(ControlContext.Resolve("Yokogawa_SL"), txtSLY)
        End If
    End Sub

    Private Sub txtMSHY_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMSHY.LostFocus
        Utils.UpdateValue(ControlContext.Resolve("Yokogawa_MSH"), txtMSHY)
    End Sub

    Private Sub txtMSHY_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMSHY.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            Utils.UpdateValue(ControlContext.Resolve("Yokogawa_MSH"), txtMSHY)
        End If
    End Sub

    Private Sub txtMSLY_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMSLY.LostFocus
        Utils.UpdateValue(ControlContext.Resolve("Yokogawa_MSL"), txtMSLY)
    End Sub

    Private Sub txtMSLY_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMSLY.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            Utils.UpdateValue(ControlContext.Resolve("Yokogawa_MSL"), txtMSLY)
        End If
    End Sub

    Private Sub txtKsY_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtKsY.LostFocus
        Utils.UpdateValue(ControlContext.Resolve("Yokogawa_Ks"), txtKsY)
    End Sub

    Private Sub txtKsY_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtKsY.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            Utils.UpdateValue(ControlContext.Resolve("Yokogawa_Ks"), txtKsY)
        End If
    End Sub
    ''' <summary>
    ''' Returns the control's TabIndex, or 0 when reading it raises any error, for example when Con
    ''' is Nothing. The function has no As clause, so its result is typed Object and callers receive
    ''' a boxed Integer. Con is passed ByRef but never reassigned, so the caller's variable is left
    ''' unchanged.
    ''' </summary>
    Private Function GetTabIndex(ByRef Con As System.Windows.Forms.Control)
        ' On Error sends any failure in the read below to the fallback label instead of raising it
        ' to the caller.
        On Error GoTo Error_GetTabIndex
        GetTabIndex = Con.TabIndex
        Exit Function
Error_GetTabIndex:
        ' 0 is also a valid TabIndex, so a caller cannot tell a failed read from a control that is
        ' first in the tab order.
        GetTabIndex = 0
    End Function

    ''' <summary>
    ''' Uses the same guard as GetTabIndex, applied to TabStop, and like it returns an Object
    ''' because no As clause is given.
    ''' </summary>
    Private Function IsTabStop(ByRef Con As System.Windows.Forms.Control)
        On Error GoTo Error_GetTabStop
        IsTabStop = Con.TabStop
        Exit Function
Error_GetTabStop:
        ' A failed read, such as on Nothing, gives False, the same answer as a control that opts
        ' out of tabbing.
        IsTabStop = False
    End Function
End Class
