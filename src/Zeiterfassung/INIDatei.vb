Imports System.IO

Namespace Zeiterfassung
''' <summary>
''' Liest und schreibt Werte in INI-Dateien ([Abschnitt] Schlüssel=Wert), in verwaltetem Code.
''' Abschnitte und Schlüssel werden ohne Beachtung der Groß-/Kleinschreibung gefunden.
''' </summary>
Public Class INIDatei

    ''' <summary>
    ''' Returns Standard when the file, section or key is missing; otherwise it returns the text
    ''' after the first '=', trimmed and unquoted, cut to maxLaenge if that is above 0, so Key =
    ''' "abcd" with maxLaenge 2 gives "ab".
    ''' </summary>
    Public Function WertLesen(ByVal Datei As String, ByVal Abschnitt As String, ByVal Schluessel As String, ByVal Standard As String, ByVal maxLaenge As Integer) As String
        If Not File.Exists(Datei) Then Return Standard
        Dim zeilen As String() = File.ReadAllLines(Datei)
        Dim i As Integer = ZeileSuchen(zeilen, Abschnitt, Schluessel)
        If i < 0 Then Return Standard
        Dim wert As String = zeilen(i).Substring(zeilen(i).IndexOf("="c) + 1).Trim()
        ' umschließende Anführungszeichen entfernen
        If wert.Length >= 2 AndAlso wert.StartsWith("""") AndAlso wert.EndsWith("""") Then wert = wert.Substring(1, wert.Length - 2)
        If maxLaenge > 0 AndAlso wert.Length > maxLaenge Then wert = wert.Substring(0, maxLaenge)
        Return wert
    End Function

    ''' <summary>
    ''' Reads the whole file and writes it back: a found key line is replaced by Schluessel=Wert, a
    ''' missing section is appended at the end with its key, and a missing file is created.
    ''' </summary>
    Public Sub WertSchreiben(ByVal Datei As String, ByVal Abschnitt As String, ByVal Schluessel As String, ByVal Wert As String)
        Dim zeilen As New List(Of String)
        If File.Exists(Datei) Then zeilen.AddRange(File.ReadAllLines(Datei))
        Dim i As Integer = ZeileSuchen(zeilen.ToArray(), Abschnitt, Schluessel)
        If i >= 0 Then
            zeilen(i) = Schluessel & "=" & Wert
        Else
            Dim ab As Integer = AbschnittSuchen(zeilen.ToArray(), Abschnitt)
            If ab < 0 Then
                zeilen.Add("[" & Abschnitt & "]")
                zeilen.Add(Schluessel & "=" & Wert)
            Else
                ' hinter dem letzten Eintrag des Abschnitts einfügen
                Dim ende As Integer = ab + 1
                ' Finds the end of the section, which is the next line starting with '[' or the
                ' end of the file.
                Do While ende < zeilen.Count AndAlso Not zeilen(ende).Trim().StartsWith("[")
                    ende += 1
                Loop
                ' Steps back over trailing blank lines so the new entry follows the last key and
                ' the blank lines before the next section stay in place.
                Do While ende > ab + 1 AndAlso zeilen(ende - 1).Trim() = ""
                    ende -= 1
                Loop
                zeilen.Insert(ende, Schluessel & "=" & Wert)
            End If
        End If
        File.WriteAllLines(Datei, zeilen)
    End Sub

    Private Function AbschnittSuchen(ByVal zeilen As String(), ByVal Abschnitt As String) As Integer
        For i As Integer = 0 To zeilen.Length - 1
            If String.Equals(zeilen(i).Trim(), "[" & Abschnitt.Trim() & "]", StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

    Private Function ZeileSuchen(ByVal zeilen As String(), ByVal Abschnitt As String, ByVal Schluessel As String) As Integer
        Dim ab As Integer = AbschnittSuchen(zeilen, Abschnitt)
        If ab < 0 Then Return -1
        ' Only lines up to the next section header are searched; lines without '=' or with '='
        ' first are skipped, and the first matching key wins, ignoring case and surrounding
        ' spaces.
        For i As Integer = ab + 1 To zeilen.Length - 1
            Dim z As String = zeilen(i).Trim()
            If z.StartsWith("[") Then Exit For
            Dim p As Integer = z.IndexOf("="c)
            If p > 0 AndAlso String.Equals(z.Substring(0, p).Trim(), Schluessel.Trim(), StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

End Class
End Namespace
