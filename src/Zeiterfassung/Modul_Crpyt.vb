Imports System.Security.Cryptography
Imports System.Text
Imports System
Imports System.IO
Imports System.Convert
Imports System.Management

Namespace Zeiterfassung
Module Modul_Crpyt
    'Rijndael stellt einen 128-Bit-Blockverschlüsselungsalgorithmus vor. Dieser
    'Algorithmus kann mit Blockgrößen von 128, 160, 192, 224 oder
    '256 Bit und Schlüsselgrößen von 128, 160, 192, 224 oder 256 Bit verwendet werden.
    'siehe auch : http://www.programmieren-lernen.de/csharp/cryp/Ver-Entschluesseln.aspx#!

    Function encrypt(Passwort, CryptText) As String
        If (Passwort = "") Or CryptText = "" Then Return ""
        'Instanz erstellen und Schlüssel setzen
        Dim RijndaelAlg As New System.Security.Cryptography.RijndaelManaged
        Dim MD5Service As New System.Security.Cryptography.MD5CryptoServiceProvider
        Dim key() As Byte = MD5Service.ComputeHash(System.Text.Encoding.UTF8.GetBytes(Passwort))
        MD5Service.Clear()
        RijndaelAlg.Key = key

        'Neuen Zufällige IV erstellen
        RijndaelAlg.GenerateIV()
        Dim IV() As Byte = RijndaelAlg.IV
        'In Stream schreiben
        Dim msEncrypt As New MemoryStream
        msEncrypt.Write(IV, 0, IV.Length)
        Dim csEncrypt As New CryptoStream(msEncrypt, RijndaelAlg.CreateEncryptor, System.Security.Cryptography.CryptoStreamMode.Write)
        Dim Infos() As Byte = System.Text.Encoding.UTF8.GetBytes(CryptText)
        csEncrypt.Write(Infos, 0, Infos.Length)
        csEncrypt.FlushFinalBlock()

        'Verschlüsselte Daten in Array speichern und als Base64 zurückgeben
        Dim VerschlDaten() As Byte = msEncrypt.ToArray

        encrypt = Convert.ToBase64String(VerschlDaten)

        csEncrypt.Close()
        RijndaelAlg.Clear()
    End Function

    Function decrypt(Passwort, CryptText) As String
        If (Passwort = "") Or CryptText = "" Then Return ""
        Try
            Dim RijndaelAlg As New System.Security.Cryptography.RijndaelManaged
            Dim IVLength As Integer = 16
            Dim MD5Service As New System.Security.Cryptography.MD5CryptoServiceProvider
            Dim key() As Byte = MD5Service.ComputeHash(System.Text.Encoding.UTF8.GetBytes(Passwort))
            MD5Service.Clear()
            'Verschüsselten Text in Bytearray geben
            Dim vdaten() As Byte = Convert.FromBase64String(CryptText)
            Dim msDecrypt As New MemoryStream(vdaten)
            'IV holen, erstellen und als Eingabe benutzen
            Dim IV(15) As Byte

            msDecrypt.Read(IV, 0, IVLength)
            RijndaelAlg.IV = IV
            RijndaelAlg.Key = key

            Dim csDecrypt As New CryptoStream(msDecrypt, RijndaelAlg.CreateDecryptor, System.Security.Cryptography.CryptoStreamMode.Read)
            Dim buffer(CInt(msDecrypt.Length - IVLength)) As Byte
            Dim danzahl As Integer ' Danzahl ist die Anzahl der entschlüsselten Bytes
            danzahl = csDecrypt.Read(buffer, 0, buffer.Length) 'Hier wird entschlüsselt
            decrypt = Encoding.UTF8.GetString(buffer, 0, danzahl) 'Den geparsten Bytearray als String zurückgeben
            csDecrypt.Close()
            'Instanz freigeben
            RijndaelAlg.Clear()
        Catch
            decrypt = "Error"
        End Try
    End Function

End Module
End Namespace
