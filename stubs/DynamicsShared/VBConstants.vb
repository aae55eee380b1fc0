' Stand-in for the vendor's shared library: the Win32 calls the form views make, done through
' Windows Forms and Microsoft.Win32.Registry.
Imports Microsoft.Win32

Namespace DynamicsShared
    Public Class VBConstants
        Public Const ERROR_SUCCESS As Integer = 0
        Private Const ERROR_FILE_NOT_FOUND As Integer = 2
        Public Const REG_SZ As Integer = 1
        Public Const REG_DWORD As Integer = 4

        Private Shared ReadOnly Keys As New Dictionary(Of Integer, RegistryKey)
        Private Shared NextKey As Integer = 1

        Public Shared Function SetWindowText(ByVal hWnd As Integer, ByVal Text As String) As Integer
            ' Any handle that is not a Windows Forms control gives Nothing here and throws, where
            ' Win32 SetWindowText returns zero.
            Control.FromHandle(New IntPtr(hWnd)).Text = Text
            Return 1
        End Function

        Public Shared Function RegOpenKeyEx(ByVal hKey As Integer, ByVal SubKey As String, ByVal Options As Integer, ByVal Sam As Integer, ByRef Result As Integer) As Integer
            ' Only HKEY_CURRENT_USER and HKEY_LOCAL_MACHINE are mapped, while Win32 also opens the
            ' other predefined roots.
            Dim Root As RegistryKey = If(hKey = &H80000001, Registry.CurrentUser, If(hKey = &H80000002, Registry.LocalMachine, Nothing))
            ' Options and Sam are ignored and the key always opens read-only, unlike Win32.
            Dim Key As RegistryKey = If(Root Is Nothing, Nothing, Root.OpenSubKey(SubKey))
            If Key Is Nothing Then Return ERROR_FILE_NOT_FOUND
            Result = NextKey
            NextKey += 1
            Keys(Result) = Key
            Return ERROR_SUCCESS
        End Function

        Public Shared Function RegCloseKey(ByVal hKey As Integer) As Integer
            If Not Keys.ContainsKey(hKey) Then Return ERROR_FILE_NOT_FOUND
            Keys(hKey).Close()
            Keys.Remove(hKey)
            Return ERROR_SUCCESS
        End Function

        ''' <summary>Gives the value's type and its size: characters with the terminating null for a
        ''' string, 4 for a DWORD.</summary>
        Public Shared Function RegQueryValueExNULL(ByVal hKey As Integer, ByVal Name As String, ByVal Reserved As Integer, ByRef Type As Integer, ByVal Data As Integer, ByRef Size As Integer) As Integer
            Dim Value As Object = Nothing
            Dim rc As Integer = ReadValue(hKey, Name, Value)
            If rc <> ERROR_SUCCESS Then Return rc
            Select Case Keys(hKey).GetValueKind(Name)
                Case RegistryValueKind.String
                    Type = REG_SZ
                    Size = CStr(Value).Length + 1
                Case RegistryValueKind.DWord
                    Type = REG_DWORD
                    Size = 4
                Case Else
                    Type = 0
            End Select
            Return ERROR_SUCCESS
        End Function

        Public Shared Function RegQueryValueExString(ByVal hKey As Integer, ByVal Name As String, ByVal Reserved As Integer, ByRef Type As Integer, ByRef Data As String, ByRef Size As Integer) As Integer
            Dim Value As Object = Nothing
            Dim rc As Integer = ReadValue(hKey, Name, Value)
            If rc <> ERROR_SUCCESS Then Return rc
            Data = CStr(Value) & vbNullChar
            Size = Data.Length
            Return ERROR_SUCCESS
        End Function

        ''' <summary>
        ''' Type is never set here, though Win32 writes the value's type into it.
        ''' </summary>
        Public Shared Function RegQueryValueExLong(ByVal hKey As Integer, ByVal Name As String, ByVal Reserved As Integer, ByRef Type As Integer, ByRef Data As Integer, ByRef Size As Integer) As Integer
            Dim Value As Object = Nothing
            Dim rc As Integer = ReadValue(hKey, Name, Value)
            If rc <> ERROR_SUCCESS Then Return rc
            Data = CInt(Value)
            Size = 4
            Return ERROR_SUCCESS
        End Function

        Private Shared Function ReadValue(ByVal hKey As Integer, ByVal Name As String, ByRef Value As Object) As Integer
            If Not Keys.ContainsKey(hKey) Then Return ERROR_FILE_NOT_FOUND
            Value = Keys(hKey).GetValue(Name)
            Return If(Value Is Nothing, ERROR_FILE_NOT_FOUND, ERROR_SUCCESS)
        End Function
    End Class
End Namespace
