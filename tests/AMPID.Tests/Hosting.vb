<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Opens form views as the stand-in host does and drives their controls through the
''' controls' own events. Each test class closes its windows when it is done.</summary>
Public MustInherit Class Hosting
    Implements IDisposable

    Protected Shared Function Open(Of T As Control)(ByVal Blk As Block, ByVal View As String) As T
        Dim Win = Host.OpenView(Blk, View)
        Pump(50)
        Return CType(Win.Controls(0), T)
    End Function

    ''' <summary>Runs the message loop for a while, long enough for a 500 ms timer to tick.</summary>
    Protected Shared Sub Pump(Optional ByVal Milliseconds As Integer = 700)
        Dim Until = Now.AddMilliseconds(Milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop While Now < Until
    End Sub

    Protected Shared Sub Enter(ByVal Box As TextBox, ByVal Text As String)
        Box.Text = Text
        Raise(Box, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
    End Sub

    Protected Shared Sub Leave(ByVal Box As TextBox, ByVal Text As String)
        Box.Text = Text
        Raise(Box, "OnLostFocus", EventArgs.Empty)
    End Sub

    Protected Shared Sub Raise(ByVal Ctl As Control, ByVal OnEvent As String, ByVal e As EventArgs)
        Dim Method = GetType(Control).GetMethod(OnEvent, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Method.Invoke(Ctl, {e})
    End Sub

    Protected Shared Sub Choose(ByVal Box As ComboBox, ByVal Item As String)
        Box.SelectedIndex = Box.Items.IndexOf(Item)
    End Sub

    ' Runs Action, closing each message box it shows, after OnBox if given; returns the boxes'
    ' titles.
    Protected Shared Function Answering(ByVal Action As Action, Optional ByVal OnBox As Action = Nothing) As List(Of String)
        Dim Titles As New List(Of String)
        Dim Closer As New Timer With {.Interval = 50}
        AddHandler Closer.Tick, Sub()
                                    For Each Box In Application.OpenForms.Cast(Of Form).Where(Function(Win) Win.Modal).ToArray()
                                        Titles.Add(Box.Text)
                                        If OnBox IsNot Nothing Then OnBox()
                                        Box.Close()
                                    Next
                                End Sub
        Closer.Start()
        Action()
        Closer.Dispose()
        Return Titles
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each Win In Application.OpenForms.Cast(Of Form).ToArray()
            Win.Close()
            Win.Dispose()
        Next
    End Sub
End Class
