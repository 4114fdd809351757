' Reads and writes string values under a fixed subkey of Software, starting from a predefined root
' key handle. Storing creates that subkey if it isn't found; loading only opens it and keeps the
' caller's default when no value comes back.
Imports Symbol

Module UtilModule

#Region "Define constant command"
    Public Const CmdBarCodeRead As Byte = 1
    Public Const CmdPlaySound As Byte = 2
    Public Const CmdEndOfConnect As Byte = 3
#End Region

    Public Sub StoreValueToRegistry(ByVal ValueName As String, ByVal Value As String)

        ' The same handle variable is passed as parent and receives each newly opened key, so it
        ' ends up holding the deepest key.
        Dim hSWKey As IntPtr = New IntPtr(&H80000001)

        Win32.W32RegOpenKey(hSWKey, "Software", 0, 0, hSWKey)

        OpenOrCreateSubKeyRegistry(hSWKey, "DorsavanPocket", hSWKey)

        Win32.W32RegSetString(hSWKey, ValueName, Value)

    End Sub

    Public Sub OpenOrCreateSubKeyRegistry(ByVal iphKey As IntPtr, ByVal SubKeyName As String, ByRef iphNewHKey As IntPtr)

        Dim nCurIndex As Integer = 0
        Dim strCurKeyName As String = ""
        Dim nReturnCode As Integer

        Do While (Win32.W32EnumerateKey(iphKey, nCurIndex, strCurKeyName) = 0)
            If strCurKeyName = SubKeyName Then
                Win32.W32RegOpenKey(iphKey, SubKeyName, 0, 0, iphNewHKey)
                Return
            End If
            nCurIndex += 1
            ' Only indices 0 through 30 are compared. A matching subkey listed later goes
            ' unnoticed, and creation is attempted instead.
            If nCurIndex > 30 Then
                Exit Do
            End If
        Loop

        Win32.W32RegCreateKey(iphKey, SubKeyName, 0, "", 0, 0, "", iphNewHKey, nReturnCode)

    End Sub


    Public Sub LoadValueFromRegistry(ByVal ValueName As String, ByRef Value As String, ByVal _Default As String)

        Value = _Default

        Dim strResult As String

        Dim hSWKey As IntPtr = New IntPtr(&H80000001)

        Win32.W32RegOpenKey(hSWKey, "Software", 0, 0, hSWKey)

        Win32.W32RegOpenKey(hSWKey, "DorsavanPocket", 0, 0, hSWKey)

        If Win32.W32RegQueryString(hSWKey, ValueName, strResult) = 0 Then Value = strResult

        ' Even when the query returns 0, a Nothing result restores the default.
        If strResult = Nothing Then Value = _Default

    End Sub

End Module
