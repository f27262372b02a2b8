Namespace Zeiterfassung
''' <summary>
''' Module members are shared for the whole program and reachable without qualification.
''' </summary>
Module Modul_Variablen
    Public AppPath As String = ""                                           ' Hauptpfad (AppData)
    Public PrgPath As String = ""                                           ' Programmverzeichnis

    Public iniFile As String = ""                                           ' Pfad/Name der Ini-Datei
    Public letzterBenutzerDatei As String = ""                              ' Name User-Datei (letzte)
    Public sqliteUserDatei As String = ""                                   ' Name der Datenbankdatei

    Public neuerBenutzer As Boolean = True                                  ' true= new user | false = file present
    Public prgDemo As Boolean = True                                        ' Vollversion
    Public prgSerial As String = ""                                         ' Lizenzdaten
    Public prgValidDate As Integer = 0                                      ' Lizenzdaten
    Public prgHdSerial As String = ""                                       ' Lizenzdaten

    Public datenbankVersion As Integer = 2
    Public programVersion As String = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Revision
    '' Kopfdaten 
    Structure dbKopf
        Dim Benutzername As String                  ' name of user
        Dim Startsaldo As Integer                   ' start saldo 
        Dim Startdatum As Integer                   ' Start Date for Saldo calculation
        Dim ArbeitsTage As Integer                  ' Workdays per Week
        ''' <summary>
        ''' A new dbKopf leaves this array as Nothing, so it must be allocated before any day is
        ''' indexed.
        ''' </summary>
        Dim StundenAmTag() As Integer               ' Hours per Day of Arbeitstage
        Dim Wochenarbeitszeit As Integer            ' Hours per Work week
        Dim Pausenmodel As Integer                  ' Break mode Fix/Variable
        Dim PauseFix As Integer                     ' Break fixed time
        Dim ZeitOhnePause As Integer                ' Time before break
        Dim ZeitKurzePause As Integer               ' Time for the start of short breaks
        Dim ZeitLangePause As Integer               ' Time for Long Break
        Dim DauerKurzePause As Integer              ' Time Duration short break
        Dim DauerLangePause As Integer              ' Time duration long break
    End Structure
    ''' <summary>
    ''' dbKopf is a Structure, so copying Kopf into a local gives an independent copy; changes must
    ''' be assigned back to Kopf.
    ''' </summary>
    Public Kopf As New dbKopf

    '' Zeittabelle Struktur
    Structure dbSaldo
        Dim Id As Integer
        ''' <summary>
        ''' As yyyymmdd the integer order matches calendar order, so dates can be compared and
        ''' sorted as plain numbers.
        ''' </summary>
        Dim Datum As Integer                        ' Date as yyyymmdd
        Dim TagesBrutto As Integer                  ' Summe am Tag
        Dim TagesPause As Integer                   ' Pausenzeit am Tag
        Dim TagesNetto As Integer                   ' Arbeitszeit am Tag
        Dim TagesSoll As Integer                    ' Soll Arbeitszeit am Tag
        Dim TagesSaldo As Integer                   ' Summe Tag
        Dim Flags As Integer                        ' Flag-Bit Kommentar /Feiertag...
        Dim Comment As String                       ' Kommentar
    End Structure
    '' Tages - Saldo
    Structure dbSaldoTag
        Dim Flag As Integer
        Dim ZeitSoll As Integer
        Dim ZeitBrutto As Integer
        Dim ZeitPause As Integer
        Dim ZeitNetto As Integer
        Dim Kommentar As String
        Dim Saldo As Integer
    End Structure
    ''' <summary>
    ''' A value type, so its fields start at 0 and Nothing until a day is loaded.
    ''' </summary>
    Public saldoTag As dbSaldoTag
    '' Sonderbuchung Struct -> Single record    
    Structure dbSonderbuchung
        Dim ID As Integer
        Dim Datum As Integer                        ' Date as yyyymmdd
        Dim Saldo As Integer
        Dim Comment As String
    End Structure
    ' Structure aktueller Tag -> Single record
    Structure dbTag
        Dim ID As Integer
        Dim Datum As Integer
        Dim Flags As Integer
        Dim StartZeit As Integer
        Dim StopZeit As Integer
    End Structure

    ''' <summary>
    ''' Structure Zeiten eins Tages
    ''' </summary>
    Structure dbZeitenTag
        Dim Datum As Integer                ' Date as yyyymmdd
        Dim Zeit1 As dbZeitpaar
        Dim Pause As dbZeitpaar
        Dim Zeit2 As dbZeitpaar
    End Structure
    ''' <summary>
    ''' Zeit1, Pause and Zeit2 are nested structures; editing them through a copy of ZeitenTag
    ''' leaves this field unchanged.
    ''' </summary>
    Public ZeitenTag As New dbZeitenTag

    ''' <summary>
    ''' Datenstruktur für ein Zeitenpaar
    ''' </summary>
    Structure dbZeitpaar
        Dim Anfang As Integer                  ' Starttime as 24h
        Dim Ende As Integer                   ' End Time as 24h
        Dim Id As Integer
    End Structure

    '' aktuelle Zeit
    Public aktuellesSaldo As Integer = 0

    '' Wochenauswahl
    Public aktuelleWoche As Date                    '' Aktuelle Auswahl des Datums als Date

End Module
End Namespace
