Imports Microsoft.Win32

Namespace Zeiterfassung
Module Module_Registry

#Region "Registry Stuff"

#Region "Registry - Zweige"

    ''' <summary>
    ''' Only the roots "HKLM" and "HKCU" are handled; any other value does nothing. OpenSubKey
    ''' returns Nothing when the parent path is missing, and with no Try here the resulting
    ''' exception goes to the caller.
    ''' </summary>
    Public Sub Registry_Zweig_anlegen(ByVal Stamm As String, ByVal Pfad As String, ByVal Name As String)
        Dim RegKey As Microsoft.Win32.RegistryKey
        Select Case Stamm
            Case "HKLM"
                RegKey = Registry.LocalMachine.OpenSubKey(Pfad & "\", True)
                RegKey.CreateSubKey(Name)
                RegKey.Close()
            Case "HKCU"
                RegKey = Registry.CurrentUser.OpenSubKey((Pfad & "\"), True)
                RegKey.CreateSubKey(Name)
                RegKey.Close()
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' DeleteSubKey throws when the subkey does not exist or still has child keys; nothing here
    ''' catches that.
    ''' </summary>
    Public Sub Registry_Zweig_loeschen(ByVal Stamm As String, ByVal Pfad As String, ByVal Name As String)
        Dim RegKey As Microsoft.Win32.RegistryKey
        Select Case Stamm
            Case "HKLM"
                RegKey = Registry.LocalMachine.OpenSubKey((Pfad & "\"), True)
                RegKey.DeleteSubKey(Name)
                RegKey.Close()
            Case "HKCU"
                RegKey = Registry.CurrentUser.OpenSubKey((Pfad & "\"), True)
                RegKey.DeleteSubKey(Name)
                RegKey.Close()
            Case Else
        End Select
    End Sub
#End Region

#Region "Registry - Werte"

    ''' <summary>
    ''' Every failure, including an unknown root, a missing key or a missing value, yields the empty
    ''' string because exceptions are swallowed. The HKLM key is opened read-only, the HKCU key
    ''' writable.
    ''' </summary>
    Public Function Registry_Wert_lesen(ByVal Stamm As String, ByVal Pfad As String, ByVal Name As String) As String
        Dim RegKey As Microsoft.Win32.RegistryKey
        Dim ausWert As String = ""
        Try
            Select Case Stamm
                Case "HKLM"
                    RegKey = Registry.LocalMachine.OpenSubKey(Pfad & "\", False)
                    ' GetValue returns an Object that is converted to String on assignment, so
                    ' numeric values come back as text and an absent name gives the default "".
                    ausWert = RegKey.GetValue(Name, "")
                    RegKey.Close()
                Case "HKCU"
                    RegKey = Registry.CurrentUser.OpenSubKey(Pfad & "\", True)
                    ausWert = RegKey.GetValue(Name, "")
                    RegKey.Close()
            End Select
        Catch ex As Exception
        End Try
        Return ausWert
    End Function

    ''' <summary>
    ''' In the HKCU branch CreateSubKey builds any missing part of the path, so writing works on a
    ''' fresh profile; the HKLM branch needs the key to exist and write rights to it.
    ''' </summary>
    Public Sub Registry_Wert_schreiben(ByVal Stamm As String, ByVal Pfad As String, ByVal Name As String, ByVal Wert As String)
        Dim RegKey As Microsoft.Win32.RegistryKey
        Select Case Stamm
            Case "HKLM"
                RegKey = Registry.LocalMachine.OpenSubKey(Pfad & "\", True)
                RegKey.SetValue(Name, Wert)
                RegKey.Close()
            Case "HKCU"
                RegKey = Registry.CurrentUser.CreateSubKey(Pfad & "\")
                RegKey.SetValue(Name, Wert)
                RegKey.Close()
            Case Else
        End Select
    End Sub

    Public Sub Registry_Wert_loeschen(ByVal Stamm As String, ByVal Pfad As String, ByVal Name As String)
        Dim RegKey As Microsoft.Win32.RegistryKey
        Select Case Stamm
            Case "HKLM"
                RegKey = Registry.LocalMachine.OpenSubKey(Pfad & "\", True)
                ' DeleteValue throws when the value does not exist, in both branches.
                RegKey.DeleteValue(Name)
                RegKey.Close()
            Case "HKCU"
                RegKey = Registry.CurrentUser.OpenSubKey(Pfad & "\", True)
                RegKey.DeleteValue(Name)
                RegKey.Close()
            Case Else
        End Select
    End Sub

#End Region

#End Region

End Module
End Namespace
