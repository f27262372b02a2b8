' Sums the seven daily hour fields of the Einstellungen form into a weekly total, enables or
' disables its eight subcategory inputs depending on whether the selected category has a name, and
' saves the day record DTag to a numbered text file. The procedures share no state with each
' other; they read module-level values such as sKategorieNamen, iHKIndex, sPfadDaten and DTag.
Imports Microsoft.VisualBasic.FileIO
Imports System.IO

Namespace WindowsApplication1
Partial Module Prozeduren

    Sub WochenArbeitszeitRechnen()
        Dim iTotalWoche As Integer
        iTotalWoche = 0
        ' Each day's text is converted by AnzeigeVal and folded into the running total through
        ' Summe, in order from field 1 to 7; the result is shown via AnzeigeFormat.
        iTotalWoche = Summe(iTotalWoche, AnzeigeVal(Einstellungen.einstellungenStdEingabe_1.Text))
        iTotalWoche = Summe(iTotalWoche, AnzeigeVal(Einstellungen.einstellungenStdEingabe_2.Text))
        iTotalWoche = Summe(iTotalWoche, AnzeigeVal(Einstellungen.einstellungenStdEingabe_3.Text))
        iTotalWoche = Summe(iTotalWoche, AnzeigeVal(Einstellungen.einstellungenStdEingabe_4.Text))
        iTotalWoche = Summe(iTotalWoche, AnzeigeVal(Einstellungen.einstellungenStdEingabe_5.Text))
        iTotalWoche = Summe(iTotalWoche, AnzeigeVal(Einstellungen.einstellungenStdEingabe_6.Text))
        iTotalWoche = Summe(iTotalWoche, AnzeigeVal(Einstellungen.einstellungenStdEingabe_7.Text))
        Einstellungen.einstellungenTotalWoche.Text = AnzeigeFormat(iTotalWoche)
    End Sub

    Sub UKatEingabeEnable()
        Einstellungen.einstellungenKatName.Text = sKategorieNamen(iHKIndex)
        ' Trim makes a name consisting only of spaces count as empty, so such a category also
        ' disables all eight inputs.
        If Len(Trim(sKategorieNamen(iHKIndex))) = 0 Then
            Einstellungen.einstellungenUKatEingabe_1.Enabled = False
            Einstellungen.einstellungenUKatEingabe_2.Enabled = False
            Einstellungen.einstellungenUKatEingabe_3.Enabled = False
            Einstellungen.einstellungenUKatEingabe_4.Enabled = False
            Einstellungen.einstellungenUKatEingabe_5.Enabled = False
            Einstellungen.einstellungenUKatEingabe_6.Enabled = False
            Einstellungen.einstellungenUKatEingabe_7.Enabled = False
            Einstellungen.einstellungenUKatEingabe_8.Enabled = False
        Else
            Einstellungen.einstellungenUKatEingabe_1.Enabled = True
            Einstellungen.einstellungenUKatEingabe_2.Enabled = True
            Einstellungen.einstellungenUKatEingabe_3.Enabled = True
            Einstellungen.einstellungenUKatEingabe_4.Enabled = True
            Einstellungen.einstellungenUKatEingabe_5.Enabled = True
            Einstellungen.einstellungenUKatEingabe_6.Enabled = True
            Einstellungen.einstellungenUKatEingabe_7.Enabled = True
            Einstellungen.einstellungenUKatEingabe_8.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Writes DTag as 18 lines in a fixed order: date, target time, free-day flag, total overtime,
    ''' weekday, twelve category entries, then notes. Any reader of these files must use the same
    ''' order.
    ''' </summary>
    Sub DTagSpeichern(ByRef iTagNr As Integer, ByVal bPruf As Boolean)
        Dim i As Short
        Dim sTagDat As String
        Dim sZeile As String
        Dim sTagNr As String
        ' Zero-pads to three digits, e.g. 7 becomes "007", giving the file name DTag007.zef;
        ' numbers above 999 produce longer names.
        sTagNr = Format(iTagNr, "000")
        ' With bPruf set, the file must already exist, or OpenTextFileReader throws. It is
        ' overwritten only when its first line matches DTag.sDatum; otherwise an error message is
        ' shown and nothing is written.
        If bPruf Then
            Dim fileReader As StreamReader
            fileReader = My.Computer.FileSystem.OpenTextFileReader(sPfadDaten & "\DTag" & sTagNr & ".zef")
            sZeile = fileReader.ReadLine
            fileReader.Close()
            If DTag.sDatum = sZeile Then
                Dim fileTagWriter As StreamWriter
                ' False opens the file for overwriting rather than appending, so the previous
                ' contents are replaced.
                fileTagWriter = My.Computer.FileSystem.OpenTextFileWriter(sPfadDaten & "\DTag" & sTagNr & ".zef", False)
                fileTagWriter.WriteLine(DTag.sDatum)
                fileTagWriter.WriteLine(DTag.sTagesSollzeit)
                fileTagWriter.WriteLine(DTag.sFreierTag)
                fileTagWriter.WriteLine(DTag.sTotalTagesUberzeit)
                fileTagWriter.WriteLine(DTag.sWocheTag)
                For i = 0 To 11
                    fileTagWriter.WriteLine(DTag.sKatDaten(i))
                Next i
                fileTagWriter.WriteLine(DTag.sTagesNotizen)
                fileTagWriter.Close()
            Else
                MessageBox.Show("Falsche Daten des Datums «" & DTag.sDatum & "» sollten in Tagesdatei Nr. " & sTagNr & " gespeichert werden!", "Fehler")
            End If
        Else
            Dim FileTagWriter As StreamWriter
            ' Without the check, the file is created or overwritten whatever date it held before.
            FileTagWriter = My.Computer.FileSystem.OpenTextFileWriter(sPfadDaten & "\DTag" & sTagNr & ".zef", False)
            FileTagWriter.WriteLine(DTag.sDatum)
            FileTagWriter.WriteLine(DTag.sTagesSollzeit)
            FileTagWriter.WriteLine(DTag.sFreierTag)
            FileTagWriter.WriteLine(DTag.sTotalTagesUberzeit)
            FileTagWriter.WriteLine(DTag.sWocheTag)
            For i = 0 To 11
                FileTagWriter.WriteLine(DTag.sKatDaten(i))
            Next i
            FileTagWriter.WriteLine(DTag.sTagesNotizen)
            FileTagWriter.Close()
        End If
    End Sub

End Module
End Namespace
