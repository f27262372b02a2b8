' Refreshes the overview form from shared module state: the day record DTag, the category names in
' sKategorieNamen, the evaluation record Auswertung and the indexes iTag and iKIndex. Each of the
' eleven category slots is shown or hidden depending on whether its name is blank. A slot's time
' comes from a fixed-width prefix of the matching DTag.sKatDaten entry. After the slots, the
' current category name and the total, overtime and target fields are written, and two calculation
' routines run last. The shared arrays and indexes are read as they are, so they must hold the
' displayed day's data before the call.
Imports Microsoft.Win32

Namespace WindowsApplication1
Partial Module Prozeduren

    ''' <summary>
    ''' Fills every field on Ubersicht in a fixed order: slot 0 time, slots 1 to 11, the settings
    ''' check, the current category, then the totals inside the Try block. Category times use
    ''' Val(Left(entry, 4)), so only the first four characters count. An entry "0090xyz" gives
    ''' Val("0090") = 90, and a blank or non-numeric prefix gives 0 before AnzeigeFormat formats it.
    ''' </summary>
    Sub UbersichtAnzeigen()

        ' Loop counter for the category name scan below.
        Dim n As Integer = 0
        ' Starts as Nothing. VB string concatenation treats Nothing as an empty string, so the
        ' scan below yields "" when every name is Nothing or empty.
        Dim sKatTest As String = Nothing

        ' Anzeige für Kategorien und Tageszeit und Überstunden

        ' übertragen Tageszeit vom Vortag auf Start Stop Button bzw. Eingabefeld (Ubersicht.ubersichtKatZeit_0)
        Ubersicht.ubersichtKatZeit_0.Text = AnzeigeFormat(Val(Microsoft.VisualBasic.Left(DTag.sKatDaten(0), 4)))

        ' Slot 1 sets the pattern that slots 2 to 11 repeat with only the index and control suffix
        ' changed. A name that is blank after Trim hides the slot, and any other name shows it. An
        ' edit to one block has to be copied to all eleven to keep the slots consistent.
        If Not Trim(sKategorieNamen(1)) = "" Then
            Ubersicht.ubersichtKatName_1.Enabled = True
            Ubersicht.ubersichtStartStopButton_1.Enabled = True
            Ubersicht.ubersichtStartStopButton_1.Visible = True
            Ubersicht.ubersichtKatProzent_1.Visible = True
            ' When CheckKatTrue gives anything other than True, the name is shown with a "- "
            ' prefix. The current category field further down uses the same marker.
            If CheckKatTrue(1) = True Then
                Ubersicht.ubersichtKatName_1.Text = sKategorieNamen(1)
            Else
                Ubersicht.ubersichtKatName_1.Text = "- " & sKategorieNamen(1)
            End If
            Ubersicht.ubersichtKatZeit_1.Text = AnzeigeFormat(Val(Microsoft.VisualBasic.Left(DTag.sKatDaten(1), 4)))
        Else
            ' An empty slot clears its name, time and percentage texts and hides the button and
            ' percentage label. The button's Enabled flag is not touched here, so it keeps
            ' whatever value it had before.
            Ubersicht.ubersichtKatName_1.Enabled = False
            Ubersicht.ubersichtKatName_1.Text = ""
            Ubersicht.ubersichtKatZeit_1.Text = ""
            Ubersicht.ubersichtKatProzent_1.Text = ""
            Ubersicht.ubersichtStartStopButton_1.Visible = False
            Ubersicht.ubersichtKatProzent_1.Visible = False
        End If

        If Not Trim(sKategorieNamen(2)) = "" Then
            Ubersicht.ubersichtKatName_2.Enabled = True
            Ubersicht.ubersichtStartStopButton_2.Enabled = True
            Ubersicht.ubersichtStartStopButton_2.Visible = True
            Ubersicht.ubersichtKatProzent_2.Visible = True
            If CheckKatTrue(2) = True Then
                Ubersicht.ubersichtKatName_2.Text = sKategorieNamen(2)
            Else
                Ubersicht.ubersichtKatName_2.Text = "- " & sKategorieNamen(2)
            End If
            Ubersicht.ubersichtKatZeit_2.Text = AnzeigeFormat(Val(Microsoft.VisualBasic.Left(DTag.sKatDaten(2), 4)))
        Else
            Ubersicht.ubersichtKatName_2.Enabled = False
            Ubersicht.ubersichtKatName_2.Text = ""
            Ubersicht.ubersichtKatZeit_2.Text = ""
            Ubersicht.ubersichtKatProzent_2.Text = ""
            Ubersicht.ubersichtStartStopButton_2.Visible = False
            Ubersicht.ubersichtKatProzent_2.Visible = False
        End If

        If Not Trim(sKategorieNamen(3)) = "" Then
            Ubersicht.ubersichtKatName_3.Enabled = True
            Ubersicht.ubersichtStartStopButton_3.Enabled = True
            Ubersicht.ubersichtStartStopButton_3.Visible = True
            Ubersicht.ubersichtKatProzent_3.Visible = True
            If CheckKatTrue(3) = True Then
                Ubersicht.ubersichtKatName_3.Text = sKategorieNamen(3)
            Else
                Ubersicht.ubersichtKatName_3.Text = "- " & sKategorieNamen(3)
            End If
            Ubersicht.ubersichtKatZeit_3.Text = AnzeigeFormat(Val(Microsoft.VisualBasic.Left(DTag.sKatDaten(3), 4)))
        Else
            Ubersicht.ubersichtKatName_3.Enabled = False
            Ubersicht.ubersichtKatName_3.Text = ""
            Ubersicht.ubersichtKatZeit_3.Text = ""
            Ubersicht.ubersichtKatProzent_3.Text = ""
            Ubersicht.ubersichtStartStopButton_3.Visible = False
            Ubersicht.ubersichtKatProzent_3.Visible = False
        End If

        If Not Trim(sKategorieNamen(4)) = "" Then
            Ubersicht.ubersichtKatName_4.Enabled = True
            Ubersicht.ubersichtStartStopButton_4.Enabled = True
            Ubersicht.ubersichtStartStopButton_4.Visible = True
            Ubersicht.ubersichtKatProzent_4.Visible = True
            If CheckKatTrue(4) = True Then
                Ubersicht.ubersichtKatName_4.Text = sKategorieNamen(4)
            Else
                Ubersicht.ubersichtKatName_4.Text = "- " & sKategorieNamen(4)
            End If
            Ubersicht.ubersichtKatZeit_4.Text = AnzeigeFormat(Val(Microsoft.VisualBasic.Left(DTag.sKatDaten(4), 4)))
        Else
            Ubersicht.ubersichtKatName_4.Enabled = False
            Ubersicht.ubersichtKatName_4.Text = ""
            Ubersicht.ubersichtKatZeit_4.Text = ""
            Ubersicht.ubersichtKatProzent_4.Text = ""
            Ubersicht.ubersichtStartStopButton_4.Visible = False
            Ubersicht.ubersichtKatProzent_4.Visible = False
        End If

        If Not Trim(sKategorieNamen(5)) = "" Then
            Ubersicht.ubersichtKatName_5.Enabled = True
            Ubersicht.ubersichtStartStopButton_5.Enabled = True
            Ubersicht.ubersichtStartStopButton_5.Visible = True
            Ubersicht.ubersichtKatProzent_5.Visible = True
            If CheckKatTrue(5) = True Then
                Ubersicht.ubersichtKatName_5.Text = sKategorieNamen(5)
            Else
                Ubersicht.ubersichtKatName_5.Text = "- " & sKategorieNamen(5)
            End If
            Ubersicht.ubersichtKatZeit_5.Text = AnzeigeFormat(Val(Microsoft.VisualBasic.Left(DTag.sKatDaten(5), 4)))
        Else
            Ubersicht.ubersichtKatName_5.Enabled = False
            Ubersicht.ubersichtKatName_5.Text = ""
            Ubersicht.ubersichtKatZeit_5.Text = ""
            Ubersicht.ubersichtKatProzent_5.Text = ""
            Ubersicht.ubersichtStartStopButton_5.Visible = False
            Ubersicht.ubersichtKatProzent_5.Visible = False
        End If

        If Not Trim(sKategorieNamen(6)) = "" Then
            Ubersicht.ubersichtKatName_6.Enabled = True
            Ubersicht.ubersichtStartStopButton_6.Enabled = True
            Ubersicht.ubersichtStartStopButton_6.Visible = True
            Ubersicht.ubersichtKatProzent_6.Visible = True
            If CheckKatTrue(6) = True Then
                Ubersicht.ubersichtKatName_6.Text = sKategorieNamen(6)
            Else
                Ubersicht.ubersichtKatName_6.Text = "- " & sKategorieNamen(6)
            End If
            Ubersicht.ubersichtKatZeit_6.Text = AnzeigeFormat(Val(Microsoft.VisualBasic.Left(DTag.sKatDaten(6), 4)))
        Else
            Ubersicht.ubersichtKatName_6.Enabled = False
            Ubersicht.ubersichtKatName_6.Text = ""
            Ubersicht.ubersichtKatZeit_6.Text = ""
            Ubersicht.ubersichtKatProzent_6.Text = ""
            Ubersicht.ubersichtStartStopButton_6.Visible = False
            Ubersicht.ubersichtKatProzent_6.Visible = False
        End If

        If Not Trim(sKategorieNamen(7)) = "" Then
            Ubersicht.ubersichtKatName_7.Enabled = True
            Ubersicht.ubersichtStartStopButton_7.Enabled = True
            Ubersicht.ubersichtStartStopButton_7.Visible = True
            Ubersicht.ubersichtKatProzent_7.Visible = True
            If CheckKatTrue(7) = True Then
                Ubersicht.ubersichtKatName_7.Text = sKategorieNamen(7)
            Else
                Ubersicht.ubersichtKatName_7.Text = "- " & sKategorieNamen(7)
            End If
            Ubersicht.ubersichtKatZeit_7.Text = AnzeigeFormat(Val(Microsoft.VisualBasic.Left(DTag.sKatDaten(7), 4)))
        Else
            Ubersicht.ubersichtKatName_7.Enabled = False
            Ubersicht.ubersichtKatName_7.Text = ""
            Ubersicht.ubersichtKatZeit_7.Text = ""
            Ubersicht.ubersichtKatProzent_7.Text = ""
            Ubersicht.ubersichtStartStopButton_7.Visible = False
            Ubersicht.ubersichtKatProzent_7.Visible = False
        End If

        If Not Trim(sKategorieNamen(8)) = "" Then
            Ubersicht.ubersichtKatName_8.Enabled = True
            Ubersicht.ubersichtStartStopButton_8.Enabled = True
            Ubersicht.ubersichtStartStopButton_8.Visible = True
            Ubersicht.ubersichtKatProzent_8.Visible = True
            If CheckKatTrue(8) = True Then
                Ubersicht.ubersichtKatName_8.Text = sKategorieNamen(8)
            Else
                Ubersicht.ubersichtKatName_8.Text = "- " & sKategorieNamen(8)
            End If
            Ubersicht.ubersichtKatZeit_8.Text = AnzeigeFormat(Val(Microsoft.VisualBasic.Left(DTag.sKatDaten(8), 4)))
        Else
            Ubersicht.ubersichtKatName_8.Enabled = False
            Ubersicht.ubersichtKatName_8.Text = ""
            Ubersicht.ubersichtKatZeit_8.Text = ""
            Ubersicht.ubersichtKatProzent_8.Text = ""
            Ubersicht.ubersichtStartStopButton_8.Visible = False
            Ubersicht.ubersichtKatProzent_8.Visible = False
        End If

        If Not Trim(sKategorieNamen(9)) = "" Then
            Ubersicht.ubersichtKatName_9.Enabled = True
            Ubersicht.ubersichtStartStopButton_9.Enabled = True
            Ubersicht.ubersichtStartStopButton_9.Visible = True
            Ubersicht.ubersichtKatProzent_9.Visible = True
            If CheckKatTrue(9) = True Then
                Ubersicht.ubersichtKatName_9.Text = sKategorieNamen(9)
            Else
                Ubersicht.ubersichtKatName_9.Text = "- " & sKategorieNamen(9)
            End If
            Ubersicht.ubersichtKatZeit_9.Text = AnzeigeFormat(Val(Microsoft.VisualBasic.Left(DTag.sKatDaten(9), 4)))
        Else
            Ubersicht.ubersichtKatName_9.Enabled = False
            Ubersicht.ubersichtKatName_9.Text = ""
            Ubersicht.ubersichtKatZeit_9.Text = ""
            Ubersicht.ubersichtKatProzent_9.Text = ""
            Ubersicht.ubersichtStartStopButton_9.Visible = False
            Ubersicht.ubersichtKatProzent_9.Visible = False
        End If

        If Not Trim(sKategorieNamen(10)) = "" Then
            Ubersicht.ubersichtKatName_10.Enabled = True
            Ubersicht.ubersichtStartStopButton_10.Enabled = True
            Ubersicht.ubersichtStartStopButton_10.Visible = True
            Ubersicht.ubersichtKatProzent_10.Visible = True
            If CheckKatTrue(10) = True Then
                Ubersicht.ubersichtKatName_10.Text = sKategorieNamen(10)
            Else
                Ubersicht.ubersichtKatName_10.Text = "- " & sKategorieNamen(10)
            End If
            Ubersicht.ubersichtKatZeit_10.Text = AnzeigeFormat(Val(Microsoft.VisualBasic.Left(DTag.sKatDaten(10), 4)))
        Else
            Ubersicht.ubersichtKatName_10.Enabled = False
            Ubersicht.ubersichtKatName_10.Text = ""
            Ubersicht.ubersichtKatZeit_10.Text = ""
            Ubersicht.ubersichtKatProzent_10.Text = ""
            Ubersicht.ubersichtStartStopButton_10.Visible = False
            Ubersicht.ubersichtKatProzent_10.Visible = False
        End If

        ' Slot 11 is the last slot handled, matching the 1 To 11 range of the name scan below.
        ' Category indexes above 11 never get a slot on this form.
        If Not Trim(sKategorieNamen(11)) = "" Then
            Ubersicht.ubersichtKatName_11.Enabled = True
            Ubersicht.ubersichtStartStopButton_11.Enabled = True
            Ubersicht.ubersichtStartStopButton_11.Visible = True
            Ubersicht.ubersichtKatProzent_11.Visible = True
            If CheckKatTrue(11) = True Then
                Ubersicht.ubersichtKatName_11.Text = sKategorieNamen(11)
            Else
                Ubersicht.ubersichtKatName_11.Text = "- " & sKategorieNamen(11)
            End If
            Ubersicht.ubersichtKatZeit_11.Text = AnzeigeFormat(Val(Microsoft.VisualBasic.Left(DTag.sKatDaten(11), 4)))
        Else
            Ubersicht.ubersichtKatName_11.Enabled = False
            Ubersicht.ubersichtKatName_11.Text = ""
            Ubersicht.ubersichtKatZeit_11.Text = ""
            Ubersicht.ubersichtKatProzent_11.Text = ""
            Ubersicht.ubersichtStartStopButton_11.Visible = False
            Ubersicht.ubersichtKatProzent_11.Visible = False
        End If

        ' Slot 0 has no name or visibility handling. Its time field is filled whether or not any
        ' categories exist.
        Ubersicht.ubersichtKatZeit_0.Text = AnzeigeFormat(Val(Microsoft.VisualBasic.Left(DTag.sKatDaten(0), 4)))

        ZEinstellungenPrufen()

        ' prüfen ob Kategorien vorhanden sind und aktuelle Kategorie anzeigen
        For n = 1 To 11
            ' Names are concatenated without trimming. A name made only of spaces therefore counts
            ' as present here, even though its own slot was hidden above.
            sKatTest = sKatTest & sKategorieNamen(n)
        Next

        ' If there are no category names at all, the current category field keeps its previous
        ' text rather than being cleared.
        If Not sKatTest = "" Then
            UKatAnzeigen()
            ' An iKIndex of 0 means no current category and clears the field. Any other value is
            ' used directly as an index into sKategorieNamen and CheckKatTrue, so it must lie
            ' within the array bounds.
            If Not iKIndex = 0 Then
                If CheckKatTrue(iKIndex) = True Then
                    Ubersicht.ubersichtEingabeKatName.Text = sKategorieNamen(iKIndex)
                Else
                    Ubersicht.ubersichtEingabeKatName.Text = "- " & sKategorieNamen(iKIndex)
                End If

            Else
                Ubersicht.ubersichtEingabeKatName.Text = ""
            End If
        End If

        ' Any exception in this block is reported in a message box. The fields after the failing
        ' line keep their previous text, and the two calculations at the end are skipped too.
        Try

            ' Auswertung.sTagDaten(iTag) is read as fixed-width pieces: characters 1 to 6 go to
            ' ubersichtTotalJahr, 7 to 12 to ubersichtUberzeitWoche, and 13 to 19 to
            ' ubersichtUberzeitJahr. For "001234" & "000045" & "0000120", the three Val calls give
            ' 1234, 45 and 120. Val stops at the first non-numeric character, so "-00030" gives
            ' -30. A short string yields short or empty pieces, and an empty piece gives 0.
            Ubersicht.ubersichtTotalJahr.Text = AnzeigeFormat(Val(Microsoft.VisualBasic.Left(Auswertung.sTagDaten(iTag), 6)))
            Ubersicht.ubersichtUberzeitWoche.Text = AnzeigeFormat(Val(Microsoft.VisualBasic.Mid(Auswertung.sTagDaten(iTag), 7, 6)))
            Ubersicht.ubersichtUberzeitJahr.Text = AnzeigeFormat(Val(Microsoft.VisualBasic.Mid(Auswertung.sTagDaten(iTag), 13, 7)))
            ' The target time field is assigned twice, and the text left on screen comes from
            ' DTag.sTagesSollzeit two lines down. This lookup still runs first, so an exception
            ' from it skips every later line in the block.
            Ubersicht.ubersichtSollZeit.Text = AnzeigeFormat(sTagSollZeit(WochenTag(dDatum)))
            ' Only the first two characters of sWocheTag are shown. A shorter string is shown
            ' whole.
            Ubersicht.ubersichtWoche.Text = Microsoft.VisualBasic.Left(DTag.sWocheTag, 2)
            Ubersicht.ubersichtSollZeit.Text = AnzeigeFormat(Val(Microsoft.VisualBasic.Left(DTag.sTagesSollzeit, 4)))
            ' The free-day and note texts are copied as they are, without formatting.
            Ubersicht.ubersichtFreieTage.Text = DTag.sFreierTag
            Ubersicht.ubersichtTagesNotizen.Text = DTag.sTagesNotizen

            TotalUberzeitHeuteRechnen()
            ProzentRechnenAnzeigen()

        Catch ex As Exception
            ' Only the exception's message text is shown, with the exclamation icon. The method
            ' then returns normally, so the caller gets no sign that the refresh was incomplete.
            Microsoft.VisualBasic.MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub


End Module
End Namespace
