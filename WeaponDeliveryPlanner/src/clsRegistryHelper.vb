Imports Microsoft.Win32

''' <summary>
''' Reads one value below HKEY_LOCAL_MACHINE\SOFTWARE in the 32-bit registry view, where the game's
''' installers keep their keys. SubKey and SubDir are joined as given ("Name " and "4.37", or
''' "Name" and "\4.0"). GetValue answers "" when the key or value is absent, as it always is
''' under Mono.
''' </summary>
Public Class clsRegistryHelper
    Implements IDisposable

    Public Enum RegistryHive
        LocalMachine
    End Enum

    Private BaseKey As RegistryKey

    Public Function GetValue(ByVal Hive As RegistryHive, ByVal Key As String, ByVal SubKey As String, ByVal SubDir As String, ByVal ValueName As String) As String
        If BaseKey IsNot Nothing Then BaseKey.Dispose()
        BaseKey = RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, RegistryView.Registry32)
        Using RegKey As RegistryKey = BaseKey.OpenSubKey("SOFTWARE\" & Key & "\" & SubKey & SubDir)
            If RegKey Is Nothing Then Return ""
            Dim Value As Object = RegKey.GetValue(ValueName)
            If Value Is Nothing Then Return ""
            Return Value.ToString()
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If BaseKey IsNot Nothing Then
            BaseKey.Dispose()
            BaseKey = Nothing
        End If
    End Sub
End Class
