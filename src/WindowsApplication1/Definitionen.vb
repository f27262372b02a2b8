Namespace WindowsApplication1
''' <summary>
''' Module members are implicitly Shared and visible project-wide without qualification, so every
''' form reads and writes this single set of values; apart from sLaufwerk, nothing here is
''' initialised.
''' </summary>
Module Definitionen
    ''' <summary>
    ''' In a multi-name declaration, the single As String applies to every name, so all four are
    ''' Strings that start as Nothing.
    ''' </summary>
    Public sPassivKonten, sStartDatum, sStartUberzeit, sPfadDaten As String
    Public dDatum As DateTime
    Public sJahr As String
    ''' <summary>
    ''' All three are Integers and start at 0.
    ''' </summary>
    Public iTag, iMonat, iMaxTage As Integer
    Public sVersion As String
    Public cButtonGrund As Color
    Public sPfadDatenNow As String
    Public sJahrNow As String
    Public sZeitSysDirectory As String
    ''' <summary>
    ''' Stands for the drive root of "\ZeitSys" and "C:\Daten": the user's home folder.
    ''' </summary>
    Public sLaufwerk As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile)
    Public sLizenzName As String
    Public bStartCode As Boolean
    Public iKIndex, iKIndexSpeicher, iKIndexAlt As Integer

    ''' <summary>
    ''' VB array bounds are inclusive, so indices run 0 to 12, giving 13 names.
    ''' </summary>
    Public sKategorieNamen(12) As String
    ''' <summary>
    ''' With no As clause, each element is Object rather than String; the inclusive bounds give 13
    ''' by 10 slots.
    ''' </summary>
    Public sUnterKategorieNamen(12, 9)
    Public sMonName(13) As String
    Public sTagSollZeit(8) As String
    ''' <summary>
    ''' Inclusive upper bounds give 57 rows by 16 columns, 912 strings in all.
    ''' </summary>
    Public sZSpeicher(56, 15) As String
    Public sJahrUbersichtDaten(12, 31) As String
    Public iHKIndex As Integer
    Public sZeitEingabeSpeicher As String
    Public iUkatAuswertungAltWert, iUKatAuswertungDiff As Integer
    Public iUkatAuswertungIndex, iStopKindex As Integer
    Public sStopUKatIndex As String
    Public iStopLaufindex, iStopStartZeit As Integer
    Public sStopKatName As String
    Public bBlink As Boolean
    Public sImportPfad As String
    Public iBeschriftung, iSonntagMark, iXSpeicher, iYSpeicher As Integer
    Public oZoomObjekt As Object
    Public sZoomFaktor As Single
    Public iKatAnzahl As Integer
    Public sCopyRight As String
    Public iEditKatNr As Integer
    Public dEditDatum As DateTime

    ''' <summary>
    ''' Every data member is Shared, so each value exists once per type rather than per instance; VB
    ''' still requires a Structure to declare a non-shared field, which Aux satisfies.
    ''' </summary>
    Public Structure DTag
        Public Shared sDatum As String
        Public Shared sTagesSollzeit As String
        Public Shared sFreierTag As String
        Public Shared sTotalTagesUberzeit As String
        Public Shared sWocheTag As String
        Public Shared sTagesNotizen As String
        Public Shared sKatDaten(12) As String
        Dim Aux As Boolean
    End Structure
    Public Structure Auswertung
        Public Shared sTagNr As String
        Public Shared sUKatIndex As String
        ''' <summary>
        ''' Indices run 0 to 367, so the array holds 368 entries.
        ''' </summary>
        Public Shared sTagDaten(367) As String
        Public Shared sKatTotal(12) As String
        Dim Aux As Boolean
    End Structure
    ''' <summary>
    ''' Follows the same shared-member pattern as DTag, with every setting held as a String.
    ''' </summary>
    Public Structure Config
        Public Shared sDatenDir As String
        Public Shared sBackupDir As String
        Public Shared sZeitVerg As String
        Public Shared sDatenJahr As String
        Public Shared sLizenzCode As String
        Public Shared sFormZoom As String
        Public Shared sFormPosition As String
        Public Shared sStopZeitSpeicher As String
        Public Shared sKontrast As String
        Public Shared sKontrastVerify As String
        Dim Aux As Boolean
    End Structure
End Module
End Namespace
