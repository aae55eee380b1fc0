' Stand-in for the vendor's shared library: the base class of every form view. The host sets
' ControlContext to the block before it shows the control.
Namespace DynamicsShared
    Public Class UserControlBase
        Inherits UserControl

        Public Property ControlContext As Object

        Protected Overridable Sub UserControl_Show()
        End Sub

        Protected Overridable Sub UserControl_Terminate()
        End Sub

        Protected Overridable ReadOnly Property HelpFile As String
            Get
                Return ""
            End Get
        End Property

        Protected Overridable ReadOnly Property HelpID As Integer
            Get
                Return 0
            End Get
        End Property

        ''' <summary>Mono's help viewer is given the topic through this overload.</summary>
        Protected Sub OpenHelp()
            Help.ShowHelp(Me, HelpFile & ".chm", CStr(HelpID))
        End Sub

        Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Visible Then UserControl_Show()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then UserControl_Terminate()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
