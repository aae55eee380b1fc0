' Stand-in for the vendor's shared library: the helpers the form views call on a block's
' variables (value(units), Units, Upper, Lower, ValidUnits) and on their own controls.
Namespace DynamicsShared
    Public Class VBUtils_class

        Public Property ControlContext As Object

        ''' <summary>
        ''' Numeric text within the variable's bounds is written in the given units; the box then
        ''' shows the variable's value in those units, so bad text is replaced.
        ''' </summary>
        Public Sub Numbox_CheckandSet(ByVal TxtBox As TextBox, ByVal Variable As Object, ByVal Units As String)
            If IsNumeric(TxtBox.Text) Then
                Dim x As Double = CDbl(TxtBox.Text)
                If x >= Variable.Lower And x <= Variable.Upper Then Variable.value(Units) = x
            End If
            TxtBox.Text = FormatAsString(Variable.value(Units), "#########0.######")
        End Sub

        Public Sub UpdateValue(ByVal Variable As Object, ByVal TxtBox As TextBox)
            Numbox_CheckandSet(TxtBox, Variable, "CurrentUnits")
        End Sub

        Public Sub UpdateUOM(ByVal Variable As Object, ByVal TxtBox As TextBox)
            TxtBox.Text = Variable.Units
        End Sub

        Public Sub UpdateChk(ByVal Variable As Object, ByVal ChkBox As CheckBox)
            ChkBox.Checked = (Variable.value = "Yes")
        End Sub

        Public Sub ChkClicked(ByVal Variable As Object, ByVal ChkBox As CheckBox)
            Variable.value = If(ChkBox.Checked, "Yes", "No")
        End Sub

        Public Sub InitCboUOM(ByVal CmbBox As ComboBox, ByVal Variable As Object)
            CmbBox.Items.Clear()
            For Each u As String In Variable.ValidUnits
                CmbBox.Items.Add(u)
            Next
            CmbBox.Text = Variable.Units
        End Sub

        Public Sub Wait(ByVal Seconds As Double)
            Dim Until As Date = Now.AddSeconds(Seconds)
            Do While Now < Until
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            Loop
        End Sub

        Public Function Clip(ByVal x As Double, ByVal Low As Double, ByVal High As Double) As Double
            Return Math.Min(Math.Max(x, Low), High)
        End Function

        ''' <summary>The handle of the window that holds the control with this handle.</summary>
        Public Function GetOCXWhWnd(ByVal hWnd As Integer) As Integer
            Return Control.FromHandle(New IntPtr(hWnd)).TopLevelControl.Handle.ToInt32
        End Function

        Public Shared Function FormatAsString(ByVal Value As Object, ByVal Style As String) As String
            Return Format(Value, Style)
        End Function

        Public Shared Function ADMsgBox(ByVal Prompt As String, Optional ByVal Buttons As MsgBoxStyle = MsgBoxStyle.OkOnly, Optional ByVal Title As String = "") As MsgBoxResult
            Return MsgBox(Prompt, Buttons, Title)
        End Function
    End Class
End Namespace
