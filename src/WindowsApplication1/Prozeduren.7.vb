Namespace WindowsApplication1
Partial Module Prozeduren


    ''' <summary>
    ''' Shows category iIndx's total in its own label, chosen by the Select Case, then that
    ''' category's nine subcategory fields in the shared labels; an index outside 0 to 11 sets no
    ''' total label. The year total, week overtime and year overtime come from the evaluation record
    ''' of day iTag at characters 1–6, 7–12 and 13–19.
    ''' </summary>
    Public Sub DatenUbersichtAnzeigen(ByRef iIndx As Integer)
        Dim iAnzeigeWert As Integer
        Dim iUAnzeigeWert As Integer
        Select Case iIndx
            Case 0
                Ubersicht.ubersichtKatZeit_0.Text = AnzeigeFormat(Val(Mid$(DTag.sKatDaten(iIndx), 1, 4)))
            Case 1
                Ubersicht.ubersichtKatZeit_1.Text = AnzeigeFormat(Val(Mid$(DTag.sKatDaten(iIndx), 1, 4)))
            Case 2
                Ubersicht.ubersichtKatZeit_2.Text = AnzeigeFormat(Val(Mid$(DTag.sKatDaten(iIndx), 1, 4)))
            Case 3
                Ubersicht.ubersichtKatZeit_3.Text = AnzeigeFormat(Val(Mid$(DTag.sKatDaten(iIndx), 1, 4)))
            Case 4
                Ubersicht.ubersichtKatZeit_4.Text = AnzeigeFormat(Val(Mid$(DTag.sKatDaten(iIndx), 1, 4)))
            Case 5
                Ubersicht.ubersichtKatZeit_5.Text = AnzeigeFormat(Val(Mid$(DTag.sKatDaten(iIndx), 1, 4)))
            Case 6
                Ubersicht.ubersichtKatZeit_6.Text = AnzeigeFormat(Val(Mid$(DTag.sKatDaten(iIndx), 1, 4)))
            Case 7
                Ubersicht.ubersichtKatZeit_7.Text = AnzeigeFormat(Val(Mid$(DTag.sKatDaten(iIndx), 1, 4)))
            Case 8
                Ubersicht.ubersichtKatZeit_8.Text = AnzeigeFormat(Val(Mid$(DTag.sKatDaten(iIndx), 1, 4)))
            Case 9
                Ubersicht.ubersichtKatZeit_9.Text = AnzeigeFormat(Val(Mid$(DTag.sKatDaten(iIndx), 1, 4)))
            Case 10
                Ubersicht.ubersichtKatZeit_10.Text = AnzeigeFormat(Val(Mid$(DTag.sKatDaten(iIndx), 1, 4)))
            Case 11
                Ubersicht.ubersichtKatZeit_11.Text = AnzeigeFormat(Val(Mid$(DTag.sKatDaten(iIndx), 1, 4)))
        End Select

        ' Subcategory fields go to AnzeigeFormat as raw 5-character substrings, not through Val.
        Ubersicht.ubersichtUKatTag_0.Text = AnzeigeFormat(Mid$(DTag.sKatDaten(iIndx), 5, 5))
        Ubersicht.ubersichtUKatTag_1.Text = AnzeigeFormat(Mid$(DTag.sKatDaten(iIndx), 10, 5))
        Ubersicht.ubersichtUKatTag_2.Text = AnzeigeFormat(Mid$(DTag.sKatDaten(iIndx), 15, 5))
        Ubersicht.ubersichtUKatTag_3.Text = AnzeigeFormat(Mid$(DTag.sKatDaten(iIndx), 20, 5))
        Ubersicht.ubersichtUKatTag_4.Text = AnzeigeFormat(Mid$(DTag.sKatDaten(iIndx), 25, 5))
        Ubersicht.ubersichtUKatTag_5.Text = AnzeigeFormat(Mid$(DTag.sKatDaten(iIndx), 30, 5))
        Ubersicht.ubersichtUKatTag_6.Text = AnzeigeFormat(Mid$(DTag.sKatDaten(iIndx), 35, 5))
        Ubersicht.ubersichtUKatTag_7.Text = AnzeigeFormat(Mid$(DTag.sKatDaten(iIndx), 40, 5))
        Ubersicht.ubersichtUKatTag_8.Text = AnzeigeFormat(Mid$(DTag.sKatDaten(iIndx), 45, 5))

        Ubersicht.ubersichtTotalJahr.Text = AnzeigeFormat(Val(Left$(Auswertung.sTagDaten(iTag), 6)))
        Ubersicht.ubersichtUberzeitWoche.Text = AnzeigeFormat(Val(Mid$(Auswertung.sTagDaten(iTag), 7, 6)))
        Ubersicht.ubersichtUberzeitJahr.Text = AnzeigeFormat(Val(Mid$(Auswertung.sTagDaten(iTag), 13, 7)))

        ' Recomputes today's total and overtime, both labels and DTag.sTotalTagesUberzeit, before
        ' the day is stored.
        TotalUberzeitHeuteRechnen()

        DTagSpeichern(iTag, True)
    End Sub

    ''' <summary>
    ''' Does anything only while the selected category iKIndex equals iKIndexAlt; otherwise nothing
    ''' is read or written.
    ''' </summary>
    Public Sub UKatUnzugeordnetRechnen()
        Dim iIndex As Integer
        Dim iTempWert As Integer
        '24 Stunden
        Dim iWert24 As Integer : iWert24 = 0
        Dim iWertAndereKat As Integer : iWertAndereKat = 0
        Dim iWertUnzugeordnet As Integer
        Dim iMIndx As Integer
        Dim iMWert As Integer

        If iKIndex = iKIndexAlt Then
            ' Field 0, the unassigned remainder at character 5, is not read back from the form
            ' because it is recomputed below.
            iTempWert = AnzeigeVal(Ubersicht.ubersichtUKatTag_1.Text) : Mid$(DTag.sKatDaten(iKIndex), 10, 5) = StringFormat5(iTempWert)
            iTempWert = AnzeigeVal(Ubersicht.ubersichtUKatTag_2.Text) : Mid$(DTag.sKatDaten(iKIndex), 15, 5) = StringFormat5(iTempWert)
            iTempWert = AnzeigeVal(Ubersicht.ubersichtUKatTag_3.Text) : Mid$(DTag.sKatDaten(iKIndex), 20, 5) = StringFormat5(iTempWert)
            iTempWert = AnzeigeVal(Ubersicht.ubersichtUKatTag_4.Text) : Mid$(DTag.sKatDaten(iKIndex), 25, 5) = StringFormat5(iTempWert)
            iTempWert = AnzeigeVal(Ubersicht.ubersichtUKatTag_5.Text) : Mid$(DTag.sKatDaten(iKIndex), 30, 5) = StringFormat5(iTempWert)
            iTempWert = AnzeigeVal(Ubersicht.ubersichtUKatTag_6.Text) : Mid$(DTag.sKatDaten(iKIndex), 35, 5) = StringFormat5(iTempWert)
            iTempWert = AnzeigeVal(Ubersicht.ubersichtUKatTag_7.Text) : Mid$(DTag.sKatDaten(iKIndex), 40, 5) = StringFormat5(iTempWert)
            iTempWert = AnzeigeVal(Ubersicht.ubersichtUKatTag_8.Text) : Mid$(DTag.sKatDaten(iKIndex), 45, 5) = StringFormat5(iTempWert)

            UKatEingabeDifferenzRechnen()

            AuswertungUKatRechnen()

            ' For iMIndx 1 to 8 the start position (iMIndx*5)+5 runs 10, 15, …, 45, covering every
            ' subcategory except the unassigned one.
            For iMIndx = 1 To 8
                iMWert = Val(Mid$(DTag.sKatDaten(iKIndex), (iMIndx * 5) + 5, 5))
                iWertAndereKat = Summe(iWertAndereKat, iMWert)
            Next

            iWert24 = Val(Left$(DTag.sKatDaten(iKIndex), 4))
            ' Remainder = category total minus the assigned subcategories, e.g. total 0480 with
            ' subcategories summing to 300 gives 180, stored as "00180". If they exceed the total,
            ' the result is negative, e.g. "-0020".
            iWertUnzugeordnet = Summe(iWert24, -iWertAndereKat)

            Mid$(DTag.sKatDaten(iKIndex), 5, 5) = StringFormat5(iWertUnzugeordnet)

            DTagSpeichern(iTag, True)

            ' All nine labels are refreshed from the stored string, so the form shows the
            ' normalized values and the new remainder.
            Ubersicht.ubersichtUKatTag_0.Text = AnzeigeFormat(Mid$(DTag.sKatDaten(iKIndex), 5, 5))
            Ubersicht.ubersichtUKatTag_1.Text = AnzeigeFormat(Mid$(DTag.sKatDaten(iKIndex), 10, 5))
            Ubersicht.ubersichtUKatTag_2.Text = AnzeigeFormat(Mid$(DTag.sKatDaten(iKIndex), 15, 5))
            Ubersicht.ubersichtUKatTag_3.Text = AnzeigeFormat(Mid$(DTag.sKatDaten(iKIndex), 20, 5))
            Ubersicht.ubersichtUKatTag_4.Text = AnzeigeFormat(Mid$(DTag.sKatDaten(iKIndex), 25, 5))
            Ubersicht.ubersichtUKatTag_5.Text = AnzeigeFormat(Mid$(DTag.sKatDaten(iKIndex), 30, 5))
            Ubersicht.ubersichtUKatTag_6.Text = AnzeigeFormat(Mid$(DTag.sKatDaten(iKIndex), 35, 5))
            Ubersicht.ubersichtUKatTag_7.Text = AnzeigeFormat(Mid$(DTag.sKatDaten(iKIndex), 40, 5))
            Ubersicht.ubersichtUKatTag_8.Text = AnzeigeFormat(Mid$(DTag.sKatDaten(iKIndex), 45, 5))

        End If
    End Sub

    ''' <summary>
    ''' Adds iDWert to category iIndx's total and to the one subcategory whose index UKatIndexLesen
    ''' returns; only the stored string changes, not the form.
    ''' </summary>
    Public Sub KatUkatArrayUpdate(ByRef iIndx As Integer, ByRef iDWert As Integer)
        ' totale Kategorie updaten +- iDWert
        '  ------------------------------------------------------------------------------------------
        Dim iAngezeigterWert As Integer
        Dim iNewWertTotal As Integer
        Dim iNewWertUkat As Integer
        Dim iAUkatIndx As Integer
        Dim iCharPos As Integer
        Dim iMIndx As Integer

        iAUkatIndx = UKatIndexLesen()
        iCharPos = 0
        ' Total update ---------------------
        iNewWertTotal = Summe(Val(Left$(DTag.sKatDaten(iIndx), 4)), iDWert)
        Mid$(DTag.sKatDaten(iIndx), 1, 4) = Format(iNewWertTotal, "0000")
        ' ---------------------------------
        For iMIndx = 0 To 8
            ' iCharPos goes 5, 10, …, 45 for subcategories 0 to 8, e.g. index 2 updates characters
            ' 15–19; an index outside 0 to 8 leaves every subcategory untouched.
            iCharPos = iCharPos + 5
            If iMIndx = iAUkatIndx Then
                iAngezeigterWert = Val(Mid$(DTag.sKatDaten(iIndx), iCharPos, 5))
                iNewWertUkat = Summe(iAngezeigterWert, iDWert)
                Mid$(DTag.sKatDaten(iIndx), iCharPos, 5) = StringFormat5(iNewWertUkat)
            End If

        Next
    End Sub

    ''' <summary>
    ''' Sums the totals of category 0 and of those categories 1 to 11 for which CheckKatTrue holds,
    ''' then subtracts the day's target time. It stores total and overtime as two 5-character fields
    ''' in DTag.sTotalTagesUberzeit and shows both on the form.
    ''' </summary>
    Public Sub TotalUberzeitHeuteRechnen()
        Dim iTotalHeute As Integer
        Dim iUberzeitHeute As Integer
        Dim iTempWert As Integer
        Dim sTagesSollzeit As String
        Dim iKatIndx As Integer
        iTotalHeute = 0
        iUberzeitHeute = 0

        sTagesSollzeit = 0
        iKatIndx = 0

        For iKatIndx = 0 To 11
            If iKatIndx = 0 Then
                iTempWert = Val(Left$(DTag.sKatDaten(iKatIndx), 4))
                iTotalHeute = Summe(iTotalHeute, iTempWert)
            Else
                If CheckKatTrue(iKatIndx) Then
                    iTempWert = Val(Left$(DTag.sKatDaten(iKatIndx), 4))
                    iTotalHeute = Summe(iTotalHeute, iTempWert)
                End If
            End If
        Next
        ' ---------------------------------
        If Right$(DTag.sTagesSollzeit, 1) <> "L" Then
            ' The first four characters are the target; a target ending in "L" counts as none, so
            ' Val yields 0 and the whole day's total becomes overtime.
            sTagesSollzeit = Left$(DTag.sTagesSollzeit, 4)
        Else
            sTagesSollzeit = Nothing
        End If
        iTempWert = 0 - Val(sTagesSollzeit)
        ' E.g. total 510 and target "0480" give overtime 30, stored as "0051000030".
        iUberzeitHeute = Summe(iTotalHeute, iTempWert)
        DTag.sTotalTagesUberzeit = StringFormat5(iTotalHeute) & StringFormat5(iUberzeitHeute)

        Ubersicht.ubersichtTotalHeute.Text = AnzeigeFormat(iTotalHeute)
        Ubersicht.ubersichtUberzeitHeute.Text = AnzeigeFormat(iUberzeitHeute)
    End Sub

    ''' <summary>
    ''' Pads to a fixed width of five characters: negative values use four digits plus the sign,
    ''' e.g. 30 becomes "00030" and -30 becomes "-0030". This keeps the field slots in sKatDaten at
    ''' their positions.
    ''' </summary>
    Public Function StringFormat5(ByRef iWert As Integer) As String
        If iWert < 0 Then
            StringFormat5 = Format(iWert, "0000")
        Else
            StringFormat5 = Format(iWert, "00000")
        End If
    End Function
    ''' <summary>
    ''' Same scheme at width six: 42 becomes "000042", -42 becomes "-00042".
    ''' </summary>
    Public Function StringFormat6(ByRef iWert As Integer) As String
        Dim sReturn As String
        If iWert < 0 Then
            sReturn = Format(iWert, "00000")
        Else
            sReturn = Format(iWert, "000000")
        End If
        StringFormat6 = sReturn
    End Function
    ''' <summary>
    ''' Same scheme at width seven: 42 becomes "0000042", -42 becomes "-000042".
    ''' </summary>
    Public Function StringFormat7(ByRef iWert As Integer) As String
        Dim sReturn As String
        If iWert < 0 Then
            sReturn = Format(iWert, "000000")
        Else
            sReturn = Format(iWert, "0000000")
        End If
        StringFormat7 = sReturn
    End Function


End Module
End Namespace
