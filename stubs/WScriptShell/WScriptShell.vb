' Stand-in for the Windows Script Host shell object ("WScript.Shell"), which has no COM server
' off Windows. CreateObject("WScript.Shell") makes this class through its ProgId. Only the
' registry members the program calls; the values are kept for real through
' Microsoft.Win32.Registry (Mono keeps it in files). Compiled in only when not building on Windows.
Imports Microsoft.Win32
Imports System.Runtime.InteropServices

<ProgId("WScript.Shell")>
Public Class WScriptShell

    ''' <summary>Reads a value named as "HKLM\Key\Path\Name"; throws when it is not there.</summary>
    Public Function RegRead(ByVal Name As String) As Object
        Dim Value As Object = Nothing
        Dim Key As RegistryKey = OpenKey(Name, False)
        If Key IsNot Nothing Then Value = Key.GetValue(ValueName(Name))
        If Value Is Nothing Then Throw New ArgumentException("Unable to open registry key """ & Name & """ for reading.")
        Return Value
    End Function

    Public Sub RegWrite(ByVal Name As String, ByVal Value As Object)
        OpenKey(Name, True).SetValue(ValueName(Name), Value)
    End Sub

    Public Sub RegDelete(ByVal Name As String)
        Dim Key As RegistryKey = OpenKey(Name, True)
        If Key Is Nothing Then Throw New ArgumentException("Unable to remove registry key """ & Name & """.")
        Key.DeleteValue(ValueName(Name))
    End Sub

    Private Shared Function ValueName(ByVal Name As String) As String
        Return Mid(Name, InStrRev(Name, "\") + 1)
    End Function

    ''' <summary>The key that holds the named value, created when writing.</summary>
    Private Shared Function OpenKey(ByVal Name As String, ByVal Writing As Boolean) As RegistryKey
        Dim Parts() As String = Split(Name, "\", 2)
        Dim Root As RegistryKey
        Select Case UCase(Parts(0))
            Case "HKLM", "HKEY_LOCAL_MACHINE" : Root = Registry.LocalMachine
            Case "HKCU", "HKEY_CURRENT_USER" : Root = Registry.CurrentUser
            Case "HKCR", "HKEY_CLASSES_ROOT" : Root = Registry.ClassesRoot
            Case "HKU", "HKEY_USERS" : Root = Registry.Users
            Case Else : Throw New ArgumentException("Invalid root in registry key """ & Name & """.")
        End Select
        Dim Path As String = Left(Parts(1), InStrRev(Parts(1), "\") - 1)
        If Writing Then Return Root.CreateSubKey(Path)
        Return Root.OpenSubKey(Path)
    End Function
End Class
