' Fills the subcategory area of the Ubersicht form for the category selected by the shared index
' iKIndex. Labels come from the shared arrays sKategorieNamen and sUnterKategorieNamen. Amounts
' are cut as fixed-width fields from DTag.sKatDaten and Auswertung.sKatTotal, parsed with Val and
' displayed through AnzeigeFormat. The routine first resets all eight subcategory rows. It then
' re-enables and fills only the rows whose subcategory name is non-blank, so calling it again
' after iKIndex changes leaves no values from the previous category behind.
Namespace WindowsApplication1
Partial Module Prozeduren

    ''' <summary>
    ''' Reads the global iKIndex instead of taking a parameter, so the caller must set it before
    ''' calling. Rows with a blank name stay disabled and empty.
    ''' </summary>
    Public Sub UKatAnzeigen()                               'Anzeige der Unterkategorien in der Übersicht und in der Eingabe
        Dim x As Integer
        Dim sUKatList As String
        'Alle Buttons ausschalten und alle Felder leeren
        Ubersicht.ubersichtOption_1.Enabled = False
        Ubersicht.ubersichtOption_2.Enabled = False
        Ubersicht.ubersichtOption_3.Enabled = False
        Ubersicht.ubersichtOption_4.Enabled = False
        Ubersicht.ubersichtOption_5.Enabled = False
        Ubersicht.ubersichtOption_6.Enabled = False
        Ubersicht.ubersichtOption_7.Enabled = False
        Ubersicht.ubersichtOption_8.Enabled = False

        Ubersicht.ubersichtUKatName_1.Enabled = False
        Ubersicht.ubersichtUKatName_2.Enabled = False
        Ubersicht.ubersichtUKatName_3.Enabled = False
        Ubersicht.ubersichtUKatName_4.Enabled = False
        Ubersicht.ubersichtUKatName_5.Enabled = False
        Ubersicht.ubersichtUKatName_6.Enabled = False
        Ubersicht.ubersichtUKatName_7.Enabled = False
        Ubersicht.ubersichtUKatName_8.Enabled = False
        ' The row 0 tag field is never disabled, only cleared below, because it is not tied to any
        ' subcategory name.
        Ubersicht.ubersichtUKatTag_1.Enabled = False
        Ubersicht.ubersichtUKatTag_2.Enabled = False
        Ubersicht.ubersichtUKatTag_3.Enabled = False
        Ubersicht.ubersichtUKatTag_4.Enabled = False
        Ubersicht.ubersichtUKatTag_5.Enabled = False
        Ubersicht.ubersichtUKatTag_6.Enabled = False
        Ubersicht.ubersichtUKatTag_7.Enabled = False
        Ubersicht.ubersichtUKatTag_8.Enabled = False
        ' Clearing every text first means a row whose name is blank shows nothing rather than an
        ' amount left over from the previous category.
        Ubersicht.ubersichtUKatName_1.Text = Nothing
        Ubersicht.ubersichtUKatName_2.Text = Nothing
        Ubersicht.ubersichtUKatName_3.Text = Nothing
        Ubersicht.ubersichtUKatName_4.Text = Nothing
        Ubersicht.ubersichtUKatName_5.Text = Nothing
        Ubersicht.ubersichtUKatName_6.Text = Nothing
        Ubersicht.ubersichtUKatName_7.Text = Nothing
        Ubersicht.ubersichtUKatName_8.Text = Nothing
        Ubersicht.ubersichtUKatTag_0.Text = Nothing
        Ubersicht.ubersichtUKatTag_1.Text = Nothing
        Ubersicht.ubersichtUKatTag_2.Text = Nothing
        Ubersicht.ubersichtUKatTag_3.Text = Nothing
        Ubersicht.ubersichtUKatTag_4.Text = Nothing
        Ubersicht.ubersichtUKatTag_5.Text = Nothing
        Ubersicht.ubersichtUKatTag_6.Text = Nothing
        Ubersicht.ubersichtUKatTag_7.Text = Nothing
        Ubersicht.ubersichtUKatTag_8.Text = Nothing
        Ubersicht.ubersichtUKatTotal_0.Text = Nothing
        Ubersicht.ubersichtUKatTotal_1.Text = Nothing
        Ubersicht.ubersichtUKatTotal_2.Text = Nothing
        Ubersicht.ubersichtUKatTotal_3.Text = Nothing
        Ubersicht.ubersichtUKatTotal_4.Text = Nothing
        Ubersicht.ubersichtUKatTotal_5.Text = Nothing
        Ubersicht.ubersichtUKatTotal_6.Text = Nothing
        Ubersicht.ubersichtUKatTotal_7.Text = Nothing
        Ubersicht.ubersichtUKatTotal_8.Text = Nothing

        ' This runs before the category check, so it is called even when no valid category is
        ' selected.
        UKatOptionSetzen()                         'Status der Zwischensumme der Unterkategorien setzen

        ' Rows are filled only for a positive index whose category has a non-blank name. Otherwise
        ' the Else branch shows just the category name and total.
        If Len(Trim(sKategorieNamen(iKIndex))) > 0 And iKIndex > 0 Then
            If Len(Trim(sUnterKategorieNamen(iKIndex, 1))) > 0 Then
                Ubersicht.ubersichtOption_1.Enabled = True
                Ubersicht.ubersichtUKatName_1.Enabled = True
                Ubersicht.ubersichtUKatTag_1.Enabled = True
                Ubersicht.ubersichtUKatName_1.Text = sUnterKategorieNamen(iKIndex, 1)
                ' Subcategory n is read from a 5-character field of sKatDaten starting at 5 + 5*n
                ' and a 6-character field of sKatTotal starting at 7 + 6*n. For n = 1 that gives
                ' positions 10 and 13. Val returns 0 for a blank or non-numeric field, so a record
                ' that is too short displays 0.
                Ubersicht.ubersichtUKatTag_1.Text = AnzeigeFormat(Val(Mid$(DTag.sKatDaten(iKIndex), 10, 5)))
                Ubersicht.ubersichtUKatTotal_1.Text = AnzeigeFormat(Val(Mid$(Auswertung.sKatTotal(iKIndex), 13, 6)))
            End If
            If Len(Trim(sUnterKategorieNamen(iKIndex, 2))) > 0 Then
                Ubersicht.ubersichtOption_2.Enabled = True
                Ubersicht.ubersichtUKatName_2.Enabled = True
                Ubersicht.ubersichtUKatTag_2.Enabled = True
                Ubersicht.ubersichtUKatName_2.Text = sUnterKategorieNamen(iKIndex, 2)
                Ubersicht.ubersichtUKatTag_2.Text = AnzeigeFormat(Val(Mid$(DTag.sKatDaten(iKIndex), 15, 5)))
                Ubersicht.ubersichtUKatTotal_2.Text = AnzeigeFormat(Val(Mid$(Auswertung.sKatTotal(iKIndex), 19, 6)))
            End If
            If Len(Trim(sUnterKategorieNamen(iKIndex, 3))) > 0 Then
                Ubersicht.ubersichtOption_3.Enabled = True
                Ubersicht.ubersichtUKatName_3.Enabled = True
                Ubersicht.ubersichtUKatTag_3.Enabled = True
                Ubersicht.ubersichtUKatName_3.Text = sUnterKategorieNamen(iKIndex, 3)
                ' For row 3 the offsets are 5 + 5*3 = 20 and 7 + 6*3 = 25, following the same
                ' scheme.
                Ubersicht.ubersichtUKatTag_3.Text = AnzeigeFormat(Val(Mid$(DTag.sKatDaten(iKIndex), 20, 5)))
                Ubersicht.ubersichtUKatTotal_3.Text = AnzeigeFormat(Val(Mid$(Auswertung.sKatTotal(iKIndex), 25, 6)))
            End If
            If Len(Trim(sUnterKategorieNamen(iKIndex, 4))) > 0 Then
                Ubersicht.ubersichtOption_4.Enabled = True
                Ubersicht.ubersichtUKatName_4.Enabled = True
                Ubersicht.ubersichtUKatTag_4.Enabled = True
                Ubersicht.ubersichtUKatName_4.Text = sUnterKategorieNamen(iKIndex, 4)
                Ubersicht.ubersichtUKatTag_4.Text = AnzeigeFormat(Val(Mid$(DTag.sKatDaten(iKIndex), 25, 5)))
                Ubersicht.ubersichtUKatTotal_4.Text = AnzeigeFormat(Val(Mid$(Auswertung.sKatTotal(iKIndex), 31, 6)))
            End If
            If Len(Trim(sUnterKategorieNamen(iKIndex, 5))) > 0 Then
                Ubersicht.ubersichtOption_5.Enabled = True
                Ubersicht.ubersichtUKatName_5.Enabled = True
                Ubersicht.ubersichtUKatTag_5.Enabled = True
                Ubersicht.ubersichtUKatName_5.Text = sUnterKategorieNamen(iKIndex, 5)
                Ubersicht.ubersichtUKatTag_5.Text = AnzeigeFormat(Val(Mid$(DTag.sKatDaten(iKIndex), 30, 5)))
                Ubersicht.ubersichtUKatTotal_5.Text = AnzeigeFormat(Val(Mid$(Auswertung.sKatTotal(iKIndex), 37, 6)))
            End If
            If Len(Trim(sUnterKategorieNamen(iKIndex, 6))) > 0 Then
                Ubersicht.ubersichtOption_6.Enabled = True
                Ubersicht.ubersichtUKatName_6.Enabled = True
                Ubersicht.ubersichtUKatTag_6.Enabled = True
                Ubersicht.ubersichtUKatName_6.Text = sUnterKategorieNamen(iKIndex, 6)
                Ubersicht.ubersichtUKatTag_6.Text = AnzeigeFormat(Val(Mid$(DTag.sKatDaten(iKIndex), 35, 5)))
                Ubersicht.ubersichtUKatTotal_6.Text = AnzeigeFormat(Val(Mid$(Auswertung.sKatTotal(iKIndex), 43, 6)))
            End If
            If Len(Trim(sUnterKategorieNamen(iKIndex, 7))) > 0 Then
                Ubersicht.ubersichtOption_7.Enabled = True
                Ubersicht.ubersichtUKatName_7.Enabled = True
                Ubersicht.ubersichtUKatTag_7.Enabled = True
                Ubersicht.ubersichtUKatName_7.Text = sUnterKategorieNamen(iKIndex, 7)
                Ubersicht.ubersichtUKatTag_7.Text = AnzeigeFormat(Val(Mid$(DTag.sKatDaten(iKIndex), 40, 5)))
                Ubersicht.ubersichtUKatTotal_7.Text = AnzeigeFormat(Val(Mid$(Auswertung.sKatTotal(iKIndex), 49, 6)))
            End If
            If Len(Trim(sUnterKategorieNamen(iKIndex, 8))) > 0 Then
                Ubersicht.ubersichtOption_8.Enabled = True
                Ubersicht.ubersichtUKatName_8.Enabled = True
                Ubersicht.ubersichtUKatTag_8.Enabled = True
                Ubersicht.ubersichtUKatName_8.Text = sUnterKategorieNamen(iKIndex, 8)
                ' For row 8, the last slot, 5 + 5*8 = 45 and 7 + 6*8 = 55, so sKatDaten is read up
                ' to position 49 and sKatTotal up to position 60.
                Ubersicht.ubersichtUKatTag_8.Text = AnzeigeFormat(Val(Mid$(DTag.sKatDaten(iKIndex), 45, 5)))
                Ubersicht.ubersichtUKatTotal_8.Text = AnzeigeFormat(Val(Mid$(Auswertung.sKatTotal(iKIndex), 55, 6)))
            End If

            ' Row 0 uses the same scheme with n = 0, at positions 5 and 7. It is filled whether or
            ' not any subcategory name exists.
            Ubersicht.ubersichtUKatTag_0.Text = AnzeigeFormat(Val(Mid$(DTag.sKatDaten(iKIndex), 5, 5)))
            Ubersicht.ubersichtUKatTotal_0.Text = AnzeigeFormat(Val(Mid$(Auswertung.sKatTotal(iKIndex), 7, 6)))

            ' Called only on the valid-category branch and only after every row field above has
            ' been filled.
            UKatEingabeDifferenzRechnen()

            ' When CheckKatTrue returns False, both labels show the name with a "- " prefix.
            If CheckKatTrue(iKIndex) = True Then
                Ubersicht.ubersichtEingabeKatName.Text = sKategorieNamen(iKIndex)
                Ubersicht.ubersichtTotalKatKatname.Text = sKategorieNamen(iKIndex)
            Else
                Ubersicht.ubersichtEingabeKatName.Text = "- " & sKategorieNamen(iKIndex)
                Ubersicht.ubersichtTotalKatKatname.Text = "- " & sKategorieNamen(iKIndex)
            End If

            ' The first six characters of sKatTotal hold the category-wide amount, ahead of the
            ' row 0 field at position 7. A full record is therefore 6 + 9 fields of 6 = 60
            ' characters.
            Ubersicht.ubersichtTotalKat.Text = AnzeigeFormat(Val(Strings.Left(Auswertung.sKatTotal(iKIndex), 6)))

            ' Joining the eight trimmed names gives a single test for whether any slot is named.
            ' If all eight are blank, nothing is added.
            For x = 1 To 8
                sUKatList = sUKatList & Trim(sUnterKategorieNamen(iKIndex, x))
            Next

            ' sUKatList starts as Nothing, and VB string comparison treats Nothing as equal to "".
            ' A category with no subcategories therefore reaches the Else and clears the
            ' subcategory header.
            If Not sUKatList = "" Then
                If CheckKatTrue(iKIndex) = True Then
                    Ubersicht.ubersichtUKatKatname.Text = sKategorieNamen(iKIndex)
                Else
                    Ubersicht.ubersichtUKatKatname.Text = "- " & sKategorieNamen(iKIndex)
                End If
            Else
                Ubersicht.ubersichtUKatKatname.Text = Nothing
            End If

        Else
            ' Reached when iKIndex is not positive or the category name is blank. The row labels,
            ' the input header and the subcategory header are emptied.
            Ubersicht.ubersichtUKatName_1.Text = Nothing
            Ubersicht.ubersichtUKatName_2.Text = Nothing
            Ubersicht.ubersichtUKatName_3.Text = Nothing
            Ubersicht.ubersichtUKatName_4.Text = Nothing
            Ubersicht.ubersichtUKatName_5.Text = Nothing
            Ubersicht.ubersichtUKatName_6.Text = Nothing
            Ubersicht.ubersichtUKatName_7.Text = Nothing
            Ubersicht.ubersichtUKatName_8.Text = Nothing

            Ubersicht.ubersichtEingabeKatName.Text = Nothing
            Ubersicht.ubersichtUKatKatname.Text = Nothing

            ' The total label is still filled from sKategorieNamen(iKIndex) here, so a blank
            ' category name appears either empty or as "- ".
            If CheckKatTrue(iKIndex) = True Then
                Ubersicht.ubersichtTotalKatKatname.Text = sKategorieNamen(iKIndex)
            Else
                Ubersicht.ubersichtTotalKatKatname.Text = "- " & sKategorieNamen(iKIndex)
            End If

            ' Uses the same leading 6-character category total as the valid-category branch, so
            ' the overall total is shown even when no rows are.
            Ubersicht.ubersichtTotalKat.Text = AnzeigeFormat(Val(Strings.Left(Auswertung.sKatTotal(iKIndex), 6)))
        End If
    End Sub

End Module
End Namespace
