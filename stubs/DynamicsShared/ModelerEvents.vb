' Stand-in for the simulation host's event interface: the host calls these on an open form view
' that implements it. The stand-in host in stubs/SimHost raises OnStepComplete on each step.
Namespace AspenCustomModelerLibrary
    Public Interface IAspenModelerEvents
        Sub OnStepComplete()
        Sub OnOpened(ByVal sPath As Object)
        Sub OnDeletedBlock(ByVal sBlockName As Object)
        Sub OnDeletedStream(ByVal sStreamName As Object)
        Sub OnHasQuit()
        Sub OnHasSaved()
        Sub OnNew()
        Sub OnNewBlock(ByVal sBlockName As Object)
        Sub OnNewStream(ByVal sStreamName As Object)
        Sub OnRunModeChanged(ByVal sRunMode As Object)
        Sub OnRunPaused()
        Sub OnRunStarted()
        Sub OnSavedAs(ByVal sPath As Object)
        Sub OnStreamConnected(ByVal sStreamName As Object)
        Sub OnStreamDisconnected(ByVal sStreamName As Object)
        Sub OnUomSetChanged(ByVal sUomSetName As Object)
        Sub OnUserChangedVariable(ByVal sVariableName As Object, ByVal sAttributeName As Object)
        Sub OnRewindorCopyValues()
        Sub OnUserEvent(ByVal sUserString As Object)
    End Interface
End Namespace
