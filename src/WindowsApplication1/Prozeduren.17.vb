' Fills the ZeitEditor form for one day from module-level state: the sPassivKonten flag string,
' the category and subcategory name arrays, the fixed-width strings of the DTag record and the
' date dEditDatum. EditAnzeigen first calls EditKatEingabeAktiv with the selected category number.
' It then sets the twelve checkboxes and the category names. Next it highlights the selected
' category, which must happen after the names are set, because the highlight copies a name label's
' text. Last, it cuts the record's strings at fixed character positions into the total,
' subcategory and day fields.
Namespace WindowsApplication1
Partial Module Prozeduren

    ''' <summary>
    ''' iEditKatNr selects which category, 0 to 11, is highlighted and whose subcategory names and
    ''' values are shown. It is passed ByRef but never reassigned here. A number outside 0 to 11
    ''' leaves every label black and editorUKatLabel unchanged, but it is still used as an array
    ''' index further down.
    ''' </summary>
    Public Sub EditAnzeigen(ByRef iEditKatNr As Integer)

        Dim iIndex As Integer = 0
        Dim iKatNr As Integer = 5

        ' Runs before any control is filled, with the same category number the rest of the method
        ' uses.
        EditKatEingabeAktiv(iEditKatNr)

        ' Kategoriezuordnung für Passiv-Konten anzeigen

        If Mid(sPassivKonten, 1, 1) = "0" Then
            ' Character positions 1 to 12 of sPassivKonten map to CheckBox0 to CheckBox11. Only a
            ' literal "0" clears a box; any other character checks it. Mid returns "" past the end
            ' of the string, so a short string checks the remaining boxes. For example, "0101"
            ' clears boxes 0 and 2 and checks boxes 1, 3 and 4 to 11.
            ZeitEditor.CheckBox0.Checked = False
        Else
            ZeitEditor.CheckBox0.Checked = True
        End If
        If Mid(sPassivKonten, 2, 1) = "0" Then
            ZeitEditor.CheckBox1.Checked = False
        Else
            ZeitEditor.CheckBox1.Checked = True
        End If
        If Mid(sPassivKonten, 3, 1) = "0" Then
            ZeitEditor.CheckBox2.Checked = False
        Else
            ZeitEditor.CheckBox2.Checked = True
        End If
        If Mid(sPassivKonten, 4, 1) = "0" Then
            ZeitEditor.CheckBox3.Checked = False
        Else
            ZeitEditor.CheckBox3.Checked = True
        End If
        If Mid(sPassivKonten, 5, 1) = "0" Then
            ZeitEditor.CheckBox4.Checked = False
        Else
            ZeitEditor.CheckBox4.Checked = True
        End If
        If Mid(sPassivKonten, 6, 1) = "0" Then
            ZeitEditor.CheckBox5.Checked = False
        Else
            ZeitEditor.CheckBox5.Checked = True
        End If
        If Mid(sPassivKonten, 7, 1) = "0" Then
            ZeitEditor.CheckBox6.Checked = False
        Else
            ZeitEditor.CheckBox6.Checked = True
        End If
        If Mid(sPassivKonten, 8, 1) = "0" Then
            ZeitEditor.CheckBox7.Checked = False
        Else
            ZeitEditor.CheckBox7.Checked = True
        End If
        If Mid(sPassivKonten, 9, 1) = "0" Then
            ZeitEditor.CheckBox8.Checked = False
        Else
            ZeitEditor.CheckBox8.Checked = True
        End If
        If Mid(sPassivKonten, 10, 1) = "0" Then
            ZeitEditor.CheckBox9.Checked = False
        Else
            ZeitEditor.CheckBox9.Checked = True
        End If
        If Mid(sPassivKonten, 11, 1) = "0" Then
            ZeitEditor.CheckBox10.Checked = False
        Else
            ZeitEditor.CheckBox10.Checked = True
        End If
        If Mid(sPassivKonten, 12, 1) = "0" Then
            ZeitEditor.CheckBox11.Checked = False
        Else
            ZeitEditor.CheckBox11.Checked = True
        End If

        ' Kategoriezuordnung 


        If sKategorieNamen(1) <> "" Then
            ' Category names 1 to 11 are copied to their labels, and an empty name shows the "(Kat
            ' n leer)" placeholder. VB string comparison treats Nothing as "", so a Nothing entry
            ' also gets the placeholder. The label for category 0 is not set here.
            ZeitEditor.editorKatName_1.Text = sKategorieNamen(1)
        Else : ZeitEditor.editorKatName_1.Text = "(Kat 1 leer)"
        End If
        If sKategorieNamen(2) <> "" Then
            ZeitEditor.editorKatName_2.Text = sKategorieNamen(2)
        Else : ZeitEditor.editorKatName_2.Text = "(Kat 2 leer)"
        End If
        If sKategorieNamen(3) <> "" Then
            ZeitEditor.editorKatName_3.Text = sKategorieNamen(3)
        Else : ZeitEditor.editorKatName_3.Text = "(Kat 3 leer)"
        End If
        If sKategorieNamen(4) <> "" Then
            ZeitEditor.editorKatName_4.Text = sKategorieNamen(4)
        Else : ZeitEditor.editorKatName_4.Text = "(Kat 4 leer)"
        End If
        If sKategorieNamen(5) <> "" Then
            ZeitEditor.editorKatName_5.Text = sKategorieNamen(5)
        Else : ZeitEditor.editorKatName_5.Text = "(Kat 5 leer)"
        End If
        If sKategorieNamen(6) <> "" Then
            ZeitEditor.editorKatName_6.Text = sKategorieNamen(6)
        Else : ZeitEditor.editorKatName_6.Text = "(Kat 6 leer)"
        End If
        If sKategorieNamen(7) <> "" Then
            ZeitEditor.editorKatName_7.Text = sKategorieNamen(7)
        Else : ZeitEditor.editorKatName_7.Text = "(Kat 7 leer)"
        End If
        If sKategorieNamen(8) <> "" Then
            ZeitEditor.editorKatName_8.Text = sKategorieNamen(8)
        Else : ZeitEditor.editorKatName_8.Text = "(Kat 8 leer)"
        End If
        If sKategorieNamen(9) <> "" Then
            ZeitEditor.editorKatName_9.Text = sKategorieNamen(9)
        Else : ZeitEditor.editorKatName_9.Text = "(Kat 9 leer)"
        End If
        If sKategorieNamen(10) <> "" Then
            ZeitEditor.editorKatName_10.Text = sKategorieNamen(10)
        Else : ZeitEditor.editorKatName_10.Text = "(Kat 10 leer)"
        End If
        If sKategorieNamen(11) <> "" Then
            ZeitEditor.editorKatName_11.Text = sKategorieNamen(11)
        Else : ZeitEditor.editorKatName_11.Text = "(Kat 11 leer)"
        End If

        ' Abgrenzungsfarben für Editor - Kategorien

        If iEditKatNr = 0 Then
            ' Each label from 0 to 11 is set blue if it is the selected category and black
            ' otherwise, so any earlier highlight is always cleared. editorUKatLabel takes the
            ' selected label's text, including any placeholder set above. Category 0 shows the
            ' fixed text "Nicht zugeordnet" instead.
            ZeitEditor.editorKatName_0.ForeColor = System.Drawing.Color.Blue
            ZeitEditor.editorUKatLabel.Text = "Nicht zugeordnet"
        Else : ZeitEditor.editorKatName_0.ForeColor = System.Drawing.Color.Black
        End If
        If iEditKatNr = 1 Then
            ZeitEditor.editorKatName_1.ForeColor = System.Drawing.Color.Blue
            ZeitEditor.editorUKatLabel.Text = ZeitEditor.editorKatName_1.Text
        Else : ZeitEditor.editorKatName_1.ForeColor = System.Drawing.Color.Black
        End If
        If iEditKatNr = 2 Then
            ZeitEditor.editorKatName_2.ForeColor = System.Drawing.Color.Blue
            ZeitEditor.editorUKatLabel.Text = ZeitEditor.editorKatName_2.Text
        Else : ZeitEditor.editorKatName_2.ForeColor = System.Drawing.Color.Black
        End If
        If iEditKatNr = 3 Then
            ZeitEditor.editorKatName_3.ForeColor = System.Drawing.Color.Blue
            ZeitEditor.editorUKatLabel.Text = ZeitEditor.editorKatName_3.Text
        Else : ZeitEditor.editorKatName_3.ForeColor = System.Drawing.Color.Black
        End If
        If iEditKatNr = 4 Then
            ZeitEditor.editorKatName_4.ForeColor = System.Drawing.Color.Blue
            ZeitEditor.editorUKatLabel.Text = ZeitEditor.editorKatName_4.Text
        Else : ZeitEditor.editorKatName_4.ForeColor = System.Drawing.Color.Black
        End If
        If iEditKatNr = 5 Then
            ZeitEditor.editorKatName_5.ForeColor = System.Drawing.Color.Blue
            ZeitEditor.editorUKatLabel.Text = ZeitEditor.editorKatName_5.Text
        Else : ZeitEditor.editorKatName_5.ForeColor = System.Drawing.Color.Black
        End If
        If iEditKatNr = 6 Then
            ZeitEditor.editorKatName_6.ForeColor = System.Drawing.Color.Blue
            ZeitEditor.editorUKatLabel.Text = ZeitEditor.editorKatName_6.Text
        Else : ZeitEditor.editorKatName_6.ForeColor = System.Drawing.Color.Black
        End If
        If iEditKatNr = 7 Then
            ZeitEditor.editorKatName_7.ForeColor = System.Drawing.Color.Blue
            ZeitEditor.editorUKatLabel.Text = ZeitEditor.editorKatName_7.Text
        Else : ZeitEditor.editorKatName_7.ForeColor = System.Drawing.Color.Black
        End If
        If iEditKatNr = 8 Then
            ZeitEditor.editorKatName_8.ForeColor = System.Drawing.Color.Blue
            ZeitEditor.editorUKatLabel.Text = ZeitEditor.editorKatName_8.Text
        Else : ZeitEditor.editorKatName_8.ForeColor = System.Drawing.Color.Black
        End If
        If iEditKatNr = 9 Then
            ZeitEditor.editorKatName_9.ForeColor = System.Drawing.Color.Blue
            ZeitEditor.editorUKatLabel.Text = ZeitEditor.editorKatName_9.Text
        Else : ZeitEditor.editorKatName_9.ForeColor = System.Drawing.Color.Black
        End If
        If iEditKatNr = 10 Then
            ZeitEditor.editorKatName_10.ForeColor = System.Drawing.Color.Blue
            ZeitEditor.editorUKatLabel.Text = ZeitEditor.editorKatName_10.Text
        Else : ZeitEditor.editorKatName_10.ForeColor = System.Drawing.Color.Black
        End If
        If iEditKatNr = 11 Then
            ZeitEditor.editorKatName_11.ForeColor = System.Drawing.Color.Blue
            ZeitEditor.editorUKatLabel.Text = ZeitEditor.editorKatName_11.Text
        Else : ZeitEditor.editorKatName_11.ForeColor = System.Drawing.Color.Black
        End If

        ' Kategoriewerte anzeigen

        ZeitEditor.editorKatZeit_0.Text = Left(DTag.sKatDaten(0), 4)
        ' Each sKatDaten entry starts with a four-character total for its category. The first four
        ' characters of entries 0 to 11 go to editorKatZeit_0 to editorKatZeit_11, whichever
        ' category is selected.
        ZeitEditor.editorKatZeit_1.Text = Left(DTag.sKatDaten(1), 4)
        ZeitEditor.editorKatZeit_2.Text = Left(DTag.sKatDaten(2), 4)
        ZeitEditor.editorKatZeit_3.Text = Left(DTag.sKatDaten(3), 4)
        ZeitEditor.editorKatZeit_4.Text = Left(DTag.sKatDaten(4), 4)
        ZeitEditor.editorKatZeit_5.Text = Left(DTag.sKatDaten(5), 4)
        ZeitEditor.editorKatZeit_6.Text = Left(DTag.sKatDaten(6), 4)
        ZeitEditor.editorKatZeit_7.Text = Left(DTag.sKatDaten(7), 4)
        ZeitEditor.editorKatZeit_8.Text = Left(DTag.sKatDaten(8), 4)
        ZeitEditor.editorKatZeit_9.Text = Left(DTag.sKatDaten(9), 4)
        ZeitEditor.editorKatZeit_10.Text = Left(DTag.sKatDaten(10), 4)
        ZeitEditor.editorKatZeit_11.Text = Left(DTag.sKatDaten(11), 4)

        ' Unter-Kategorie Namen

        ZeitEditor.editorUKatName_1.Text = sUnterKategorieNamen(iEditKatNr, 1)
        ' The subcategory names come from row iEditKatNr of the two-dimensional name array, using
        ' columns 1 to 8. Column 0 is never shown.
        ZeitEditor.editorUKatName_2.Text = sUnterKategorieNamen(iEditKatNr, 2)
        ZeitEditor.editorUKatName_3.Text = sUnterKategorieNamen(iEditKatNr, 3)
        ZeitEditor.editorUKatName_4.Text = sUnterKategorieNamen(iEditKatNr, 4)
        ZeitEditor.editorUKatName_5.Text = sUnterKategorieNamen(iEditKatNr, 5)
        ZeitEditor.editorUKatName_6.Text = sUnterKategorieNamen(iEditKatNr, 6)
        ZeitEditor.editorUKatName_7.Text = sUnterKategorieNamen(iEditKatNr, 7)
        ZeitEditor.editorUKatName_8.Text = sUnterKategorieNamen(iEditKatNr, 8)

        ' Unter-Kategoriewerte anzeigen

        ZeitEditor.editorUKat_0.Text = Mid(DTag.sKatDaten(iEditKatNr), 5, 5)
        ' After the four-character total, the selected category's entry holds nine five-character
        ' fields. Field k starts at position 5 + 5k, so field 0 covers positions 5 to 9 and field
        ' 8 covers positions 45 to 49. An entry shorter than 49 characters gives a shortened last
        ' field, and empty text for any field that starts past the end.
        ZeitEditor.editorUKat_1.Text = Mid(DTag.sKatDaten(iEditKatNr), 10, 5)
        ZeitEditor.editorUKat_2.Text = Mid(DTag.sKatDaten(iEditKatNr), 15, 5)
        ZeitEditor.editorUKat_3.Text = Mid(DTag.sKatDaten(iEditKatNr), 20, 5)
        ZeitEditor.editorUKat_4.Text = Mid(DTag.sKatDaten(iEditKatNr), 25, 5)
        ZeitEditor.editorUKat_5.Text = Mid(DTag.sKatDaten(iEditKatNr), 30, 5)
        ZeitEditor.editorUKat_6.Text = Mid(DTag.sKatDaten(iEditKatNr), 35, 5)
        ZeitEditor.editorUKat_7.Text = Mid(DTag.sKatDaten(iEditKatNr), 40, 5)
        ZeitEditor.editorUKat_8.Text = Mid(DTag.sKatDaten(iEditKatNr), 45, 5)

        'Anzeige andere Kategorien


        ZeitEditor.editorZefNr.Text = dEditDatum.DayOfYear()
        ' editorZefNr shows the day of the year of dEditDatum, converted implicitly from Integer
        ' to text. For example, 1 February gives 32. The other day fields come from DTag, so the
        ' two sources are expected to describe the same day.
        ZeitEditor.editorDatum.Text = DTag.sDatum
        ZeitEditor.editorTagesSollzeit.Text = DTag.sTagesSollzeit
        ZeitEditor.editorSondertag.Text = DTag.sFreierTag
        ' sTotalTagesUberzeit packs two five-character fields: characters 1 to 5 are the day total
        ' and characters 6 to 10 are the overtime.
        ZeitEditor.editorTotalTag.Text = Left(DTag.sTotalTagesUberzeit, 5)
        ZeitEditor.editorUberzeit.Text = Mid(DTag.sTotalTagesUberzeit, 6, 5)
        ' sWocheTag holds the week number in its first two characters and the weekday as the
        ' single character at position 3.
        ZeitEditor.editorWoche.Text = Left(DTag.sWocheTag, 2)
        ZeitEditor.editorWochentag.Text = Mid(DTag.sWocheTag, 3, 1)
        ZeitEditor.editorNotizen.Text = DTag.sTagesNotizen

    End Sub
End Module
End Namespace
