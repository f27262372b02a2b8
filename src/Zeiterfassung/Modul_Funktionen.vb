Imports System.Globalization
Imports System.Text

Namespace Zeiterfassung
''' <summary>
''' Hilfsfunktionen der Formulare: Zeitformate, Unixzeit, Monate, Kalenderwoche, Dateinamen,
''' Eingabeprüfung der Zeitfelder und die Lizenzfunktionen.
''' </summary>
Module Modul_Funktionen

    Private ReadOnly Monate As String() = {"Januar", "Februar", "März", "April", "Mai", "Juni", "Juli", "August", "September", "Oktober", "November", "Dezember"}
    Private ReadOnly UnixStart As New Date(1970, 1, 1)

    ' Minuten als "hh:mm", Stunden auch über 24, negativ als "-hh:mm"
    Public Function MinToStdMin(ByVal Minuten As Integer) As String
        Dim m As Integer = Math.Abs(Minuten)
        Return If(Minuten < 0, "-", "") & (m \ 60).ToString("00") & ":" & (m Mod 60).ToString("00")
    End Function

    ' "hh:mm" oder "-hh:mm" in Minuten, leer gibt 0
    Public Function StdMinToMin(ByVal Text As String) As Integer
        Text = Trim(Text)
        If Text = "" Then Return 0
        Dim vorzeichen As Integer = If(Text.StartsWith("-"), -1, 1)
        Dim teile As String() = Text.TrimStart("-"c).Split(":"c)
        Dim min As Integer = CInt(Val(teile(0))) * 60
        If teile.Length > 1 Then min += CInt(Val(teile(1)))
        Return vorzeichen * min
    End Function

    ' Datum (Uhrzeit der Wanduhr als UTC gerechnet) in Sekunden seit 1.1.1970
    Public Function DateTimeToUnix(ByVal Datum As Date) As Integer
        Return CInt((Datum - UnixStart).TotalSeconds)
    End Function

    Public Function UnixToDateTime(ByVal Sekunden As Integer) As Date
        Return UnixStart.AddSeconds(Sekunden)
    End Function

    Public Function Monatsname(ByVal Monat As Integer) As String
        Return Monate(Monat - 1)
    End Function

    Public Function MonatsZahl(ByVal Name As String) As Integer
        Return Array.FindIndex(Monate, Function(m) String.Equals(m, Trim(Name), StringComparison.OrdinalIgnoreCase)) + 1
    End Function

    ' "01.MM.yyyy" -> letzter Tag des Monats als "dd.MM.yyyy"
    Public Function monatsLetzter(ByVal ersterTag As String) As String
        Dim d As Date = Date.ParseExact(ersterTag, "dd.MM.yyyy", CultureInfo.InvariantCulture)
        Return d.AddDays(Date.DaysInMonth(d.Year, d.Month) - d.Day).ToString("dd.MM.yyyy", CultureInfo.InvariantCulture)
    End Function

    ' Kalenderwoche nach DIN/ISO: die Woche, in der der Donnerstag liegt
    Public Function WeekNr(ByVal Datum As Date) As Integer
        Dim donnerstag As Date = Datum.Date.AddDays(3 - (Datum.DayOfWeek + 6) Mod 7)
        Return (donnerstag.DayOfYear - 1) \ 7 + 1
    End Function

    ' macht aus dem Benutzernamen einen Dateinamen: nur Buchstaben, Ziffern, "-" und "_"
    Public Function SonderzeichenEntfernen(ByVal Name As String) As String
        Dim sb As New StringBuilder
        For Each c As Char In Name
            If Char.IsLetterOrDigit(c) OrElse c = "-"c OrElse c = "_"c Then sb.Append(c)
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Bringt die Eingabe auf "hh:mm" ("8" -> 08:00, "830" -> 08:30, "8:5" -> 08:05).
    ''' Uhrzeit = True: höchstens 24:00, ein leeres Feld bleibt leer. Uhrzeit = False: eine Dauer,
    ''' die über 24 Stunden gehen darf, leer wird 00:00. Ungültiges wird wie leer behandelt.
    ''' </summary>
    Public Sub plausiZeitfeld(ByVal Feld As TextBox, ByVal Uhrzeit As Boolean)
        Dim t As String = Trim(Feld.Text)
        Dim vorzeichen As String = If(Not Uhrzeit AndAlso t.StartsWith("-"), "-", "")
        t = t.TrimStart("-"c)
        Dim std As Integer = -1, min As Integer = 0
        If t Like "*:*" Then
            Dim teile As String() = t.Split(":"c)
            If teile.Length = 2 AndAlso teile(0) Like "#*" AndAlso IsNumeric(teile(0)) AndAlso (teile(1) = "" OrElse IsNumeric(teile(1))) Then
                std = CInt(teile(0)) : min = CInt(Val(teile(1)))
            End If
        ElseIf t <> "" AndAlso IsNumeric(t) AndAlso Not t Like "*[!0-9]*" Then
            If t.Length <= 2 Then
                std = CInt(t)
            Else
                std = CInt(t.Substring(0, t.Length - 2)) : min = CInt(t.Substring(t.Length - 2))
            End If
        End If
        If std < 0 OrElse min > 59 OrElse (Uhrzeit AndAlso (std > 24 OrElse (std = 24 AndAlso min > 0))) Then
            Feld.Text = If(Uhrzeit, "", "00:00")
        Else
            Feld.Text = vorzeichen & MinToStdMin(std * 60 + min)
        End If
    End Sub

    '************************************
    ' Lizenz
    '************************************

    Public Function Check_Email_Adress(ByVal Adresse As String) As Boolean
        Return System.Text.RegularExpressions.Regex.IsMatch(Trim(Adresse), "^[^@\s]+@[^@\s]+\.[^@\s]+$")
    End Function

    ' Merkmal dieses Rechners (ohne WMI): MD5 aus Rechnername, Prozessorzahl, Betriebssystem und Machine-ID
    Public Function MachineSignature() As String
        Dim merkmal As String = Environment.MachineName & "|" & Environment.ProcessorCount & "|" & Environment.OSVersion.Platform.ToString()
        If System.IO.File.Exists("/etc/machine-id") Then merkmal &= "|" & System.IO.File.ReadAllText("/etc/machine-id").Trim()
        Using md5 As New System.Security.Cryptography.MD5CryptoServiceProvider
            Return BitConverter.ToString(md5.ComputeHash(Encoding.UTF8.GetBytes(merkmal))).Replace("-", "")
        End Using
    End Function

    ' Text als Hex; Format = True: Blöcke zu 4 Zeichen, 8 Blöcke je Zeile (für Emails)
    Public Function keyToHex(ByVal Text As String, ByVal Format As Boolean) As String
        Dim hex As String = BitConverter.ToString(Encoding.UTF8.GetBytes(Text)).Replace("-", "")
        If Not Format Then Return hex
        Dim sb As New StringBuilder
        For i As Integer = 0 To hex.Length - 1 Step 4
            If i > 0 Then sb.Append(If(i Mod 32 = 0, vbCrLf, " "))
            sb.Append(hex.Substring(i, Math.Min(4, hex.Length - i)))
        Next
        Return sb.ToString()
    End Function

    ' Umkehrung von keyToHex; Leerzeichen und Zeilenumbrüche werden übergangen, Ungültiges gibt ""
    Public Function hexToKey(ByVal Hex As String) As String
        Dim h As String = System.Text.RegularExpressions.Regex.Replace(Hex, "\s", "")
        If h.Length Mod 2 <> 0 OrElse Not System.Text.RegularExpressions.Regex.IsMatch(h, "^[0-9A-Fa-f]*$") Then Return ""
        Dim bytes(h.Length \ 2 - 1) As Byte
        For i As Integer = 0 To bytes.Length - 1
            bytes(i) = Convert.ToByte(h.Substring(2 * i, 2), 16)
        Next
        Return Encoding.UTF8.GetString(bytes)
    End Function

    ''' <summary>
    ''' Prüft einen Lizenzschlüssel: entschlüsselt ergibt er "az-counter~Seriennummer~Rechnermerkmal~gültig
    ''' bis (Unixzeit)". Nur wenn Produkt, Rechnermerkmal und Datum stimmen, wird die Vollversion
    ''' freigegeben und mit Speichern = True der Schlüssel in der INI-Datei abgelegt.
    ''' </summary>
    Public Function checkSerial(ByVal Key As String, ByVal Speichern As Boolean) As Boolean
        Dim felder As String() = Split(Modul_Crpyt.decrypt("ENCRYPTION_PASSWORD_PLACEHOLDER", Trim(Key)), "~")
        If felder.Length <> 4 OrElse felder(0) <> "az-counter" OrElse felder(2) <> MachineSignature() Then Return False
        Dim gueltig As Integer
        If Not Integer.TryParse(felder(3), gueltig) OrElse gueltig < DateTimeToUnix(Now.Date) Then Return False
        prgDemo = False
        prgSerial = felder(1)
        prgValidDate = gueltig
        prgHdSerial = felder(2)
        If Speichern Then
            Dim ini As New INIDatei
            ini.WertSchreiben(iniFile, "User", "Key", Trim(Key))
        End If
        Return True
    End Function

End Module
End Namespace
