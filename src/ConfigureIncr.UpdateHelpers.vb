Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports DynamicsShared.UserControlBase
Imports DynamicsShared.VBUtils_class

'This file is compiled as part of the ConfigureIncr class.
'The code in this file defines part of ConfigureIncr class.

Partial Public Class ConfigureIncr
    Inherits UserControlBase

    Private Sub UpdateUOMcmb(ByRef Variable As Object, ByRef CmbBox As System.Windows.Forms.ComboBox)

        ' Errors, including late-bound calls on Variable, are skipped here rather than raised to
        ' the caller.
        On Error Resume Next

        Dim VarName As String
        VarName = Variable.Units

        ' A focused box is left alone so a refresh doesn't overwrite the user's typing.
        If Not (CmbBox.Focused) Then
            CmbBox.Text = VarName
        End If

    End Sub

    Private Sub UpdateText(ByRef Variable As Object, ByRef TxtBox As System.Windows.Forms.TextBox)

        Dim varValue As Double
        ' No error handler here, so a failing late-bound call raises to the caller.
        varValue = Variable.value("CurrentUnits")
        If Not (TxtBox.Focused) Then
            'Round off to meet specs
            TxtBox.Text = FormatAsString(varValue, "#########0.######")
        End If

    End Sub

End Class
