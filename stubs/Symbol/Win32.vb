' Stand-in for the registry calls of the terminal's device SDK (assembly Symbol, class
' Symbol.Win32), with only the members that DralaVik calls. Each call hands on to Mono's own
' registry, Microsoft.Win32.Registry, which keeps HKEY_CURRENT_USER in files under the home
' folder. Key handles are numbers in a table of the open keys; each call returns 0 on success and
' nonzero on failure.
Imports Microsoft.Win32

Public Class Win32

    Private Const Failed As Integer = 1

    ' &H80000001 is the predefined handle of HKEY_CURRENT_USER.
    Private Shared ReadOnly Keys As New Dictionary(Of IntPtr, RegistryKey) From {{New IntPtr(&H80000001), Registry.CurrentUser}}
    Private Shared NextHandle As Integer = 1

    Shared Sub New()
        ' A terminal's registry always holds HKEY_CURRENT_USER\Software; a new Mono registry
        ' doesn't, so it is made here.
        Registry.CurrentUser.CreateSubKey("Software").Close()
    End Sub

    Private Shared Function NewHandle(ByVal Key As RegistryKey) As IntPtr
        Dim Handle As New IntPtr(NextHandle)
        NextHandle += 1
        Keys.Add(Handle, Key)
        Return Handle
    End Function

    ' Opens an existing subkey; fails when it isn't there.
    Public Shared Function W32RegOpenKey(ByVal hKey As IntPtr, ByVal SubKey As String, ByVal Options As Integer, ByVal Access As Integer, ByRef hResult As IntPtr) As Integer
        If Not Keys.ContainsKey(hKey) Then Return Failed
        Dim Key As RegistryKey = Keys(hKey).OpenSubKey(SubKey, True)
        If Key Is Nothing Then Return Failed
        hResult = NewHandle(Key)
        Return 0
    End Function

    ' Gives the name of the subkey at Index; fails past the last.
    Public Shared Function W32EnumerateKey(ByVal hKey As IntPtr, ByVal Index As Integer, ByRef Name As String) As Integer
        If Not Keys.ContainsKey(hKey) Then Return Failed
        Dim Names As String() = Keys(hKey).GetSubKeyNames()
        If Index < 0 OrElse Index >= Names.Length Then Return Failed
        Name = Names(Index)
        Return 0
    End Function

    ' Makes the subkey, or opens it when it is there already.
    Public Shared Function W32RegCreateKey(ByVal hKey As IntPtr, ByVal SubKey As String, ByVal Reserved As Integer, ByVal KeyClass As String, ByVal Options As Integer, ByVal Access As Integer, ByVal Security As String, ByRef hResult As IntPtr, ByRef Disposition As Integer) As Integer
        If Not Keys.ContainsKey(hKey) Then Return Failed
        hResult = NewHandle(Keys(hKey).CreateSubKey(SubKey))
        Return 0
    End Function

    ' Stores a string value, written through to disk so that it outlasts the program.
    Public Shared Function W32RegSetString(ByVal hKey As IntPtr, ByVal ValueName As String, ByVal Value As String) As Integer
        If Not Keys.ContainsKey(hKey) Then Return Failed
        Keys(hKey).SetValue(ValueName, Value)
        Keys(hKey).Flush()
        Return 0
    End Function

    ' Gives the stored string; fails when there is none.
    Public Shared Function W32RegQueryString(ByVal hKey As IntPtr, ByVal ValueName As String, ByRef Value As String) As Integer
        If Not Keys.ContainsKey(hKey) Then Return Failed
        Dim Data As String = TryCast(Keys(hKey).GetValue(ValueName), String)
        If Data Is Nothing Then Return Failed
        Value = Data
        Return 0
    End Function

End Class
