' Fills the shared grid sZSpeicher with formatted report tables and sets iXSpeicher and iYSpeicher
' to the grid's used extent. The first index is the X position and the second the Y position. When
' iBeschriftung is 1, row and column 1 hold labels and all data shifts by one; when it is 0, data
' starts at index 1. Category figures are read from fixed-width fields in Auswertung.sKatTotal.
' Two small helpers strip line endings and scale a control by sZoomFaktor.
Namespace WindowsApplication1
Partial Module Prozeduren
    ''' <summary>
    ''' Lays out one overtime value per day, with X as the position within the month and Y as the
    ''' month, for days 1 to iMaxTage.
    ''' </summary>
    Sub ZKUberzeit()
        Dim sTUz As Integer
        Dim iZZ As Short
        Dim iSZ As Short
        Dim iSS As Short
        Dim iTage As Short

        ' iZZ is the month currently being filled and iSS the next X slot in it; both carry over
        ' from one day to the next.
        iZZ = 1
        iSS = 1
        If iBeschriftung = 1 Then
            sZSpeicher(1, 1) = "Überzeit"
            For iSZ = 1 To 31
                sZSpeicher(iSZ + 1, 1) = "Tag " & Format(iSZ, "00")
            Next
            For iSZ = 1 To 12
                sZSpeicher(1, iSZ + 1) = sMonName(iSZ)
            Next
        End If
        For iTage = 1 To iMaxTage
            DTagLesen(iTage)
            ' Days on or before sStartDatum are written as zero rather than left empty, so every
            ' day gets a cell.
            If CDate(DTag.sDatum) > CDate(sStartDatum) Then
                sTUz = CInt(Val(Right(DTag.sTotalTagesUberzeit, 5)))
            Else
                sTUz = 0
            End If
            Do
                ' The month comes from characters 4-5 of sDatum, so "05.03.…" gives 3 and lands at
                ' Y = 3 + iBeschriftung. Days must arrive in ascending month order, because iZZ
                ' only moves forward.
                If Val(Mid(DTag.sDatum, 4, 2)) = iZZ Then
                    sZSpeicher(iSS + iBeschriftung, iZZ + iBeschriftung) = ZFormat(sTUz)
                    ' iSS counts the days already placed in this month, not the day number from
                    ' the date.
                    iSS += 1
                    Exit Do
                End If
                ' On a month change, the next month starts again at X slot 1.
                iZZ += 1
                iSS = 1
            Loop
        Next
        ' The extent is always the full 31 by 12 grid, even for shorter months.
        iXSpeicher = 31 + iBeschriftung
        iYSpeicher = 12 + iBeschriftung
        ' DTagLesen replaced DTag while looping, so the current day iTag is loaded again.
        DTagLesen(iTag)
    End Sub

    ''' <summary>
    ''' Builds a year summary: X 1 holds the time and X 2 the percentage of the grand total.
    ''' Categories 1-11 take Y 1-11, category 0 takes Y 12 and the total takes Y 13 (all plus
    ''' iBeschriftung).
    ''' </summary>
    Sub ZTotal()
        Dim sGTot As Integer
        Dim iZZ As Short
        Dim KatTotal(12) As Integer
        Dim iKatMinProzent As Integer
        If iBeschriftung = 1 Then
            For iZZ = 1 To 11
                sZSpeicher(1, 1) = "Jahr " & sJahr
                sZSpeicher(2, 1) = "Totalzeit"
                sZSpeicher(3, 1) = "Prozent"
                If CheckKatTrue(iZZ) = True Then
                    sZSpeicher(1, iZZ + 1) = sKategorieNamen(iZZ)
                Else
                    sZSpeicher(1, iZZ + 1) = "- " & sKategorieNamen(iZZ)
                End If
            Next
            sZSpeicher(1, 13) = sKategorieNamen(0)
            sZSpeicher(1, 14) = "Total"
        End If
        ' The grand total sums the leading 6-character field of all 12 categories, including
        ' category 0, accumulated through Summe.
        For iZZ = 0 To 11
            iKatMinProzent = Val(Left(Auswertung.sKatTotal(iZZ), 6))
            sGTot = Summe(sGTot, iKatMinProzent)
        Next
        For iZZ = 0 To 11
            KatTotal(iZZ) = Val(Left(Auswertung.sKatTotal(iZZ), 6))
        Next
        For iZZ = 1 To 11
            sZSpeicher(1 + iBeschriftung, iZZ + iBeschriftung) = ZFormat(KatTotal(iZZ))
            ' Both values must be positive before dividing, so an empty category or a zero total
            ' shows 0.00% instead of dividing by zero.
            If KatTotal(iZZ) > 0 And sGTot > 0 Then
                sZSpeicher(2 + iBeschriftung, iZZ + iBeschriftung) = Format(ProzentMinuten(KatTotal(iZZ)) / ProzentMinuten(sGTot), "0.00%")
            Else
                sZSpeicher(2 + iBeschriftung, iZZ + iBeschriftung) = Format(0, "0.00%")
            End If
        Next
        sZSpeicher(1 + iBeschriftung, 12 + iBeschriftung) = ZFormat(KatTotal(0))
        If KatTotal(0) > 0 And sGTot > 0 Then
            sZSpeicher(2 + iBeschriftung, 12 + iBeschriftung) = Format(ProzentMinuten(KatTotal(0)) / ProzentMinuten(sGTot), "0.00%")
        Else
            sZSpeicher(2 + iBeschriftung, 12 + iBeschriftung) = Format(0, "0.00%")
        End If
        sZSpeicher(1 + iBeschriftung, 13 + iBeschriftung) = ZFormat(sGTot)
        ' The total row is fixed at 100%, not computed.
        sZSpeicher(2 + iBeschriftung, 13 + iBeschriftung) = Format(1, "0.00%")
        iXSpeicher = 2 + iBeschriftung
        iYSpeicher = 13 + iBeschriftung
    End Sub

    '-------------------------------------------------------------------------------------------------------------------------------

    Sub ZtoKatUkat()
        ' Places the categories side by side in blocks of four X positions: name, total,
        ' percentage and an empty separator. The category total sits at Y 1 + iBeschriftung, and
        ' subcategories 1-8 plus the unassigned share sit below it.
        Dim iZt As Integer
        Dim sGtot As Single
        Dim iZzKat As Short
        Dim iZzUKat As Short
        Dim sTemp As Integer
        Dim iUk As Integer
        Dim iZSp As Integer
        Dim iUKat As Short
        Dim UkZt(8) As Integer
        ' Starting at -4 means the first pass adds 4 and category 1 begins at X offset 0; category
        ' 3 then gets offset 8, so with labels its columns are 9, 10 and 11.
        iZSp = -4
        For iZzKat = 0 To 11
            sGtot = Summe(sGtot, Val(Left(Auswertung.sKatTotal(iZzKat), 6)))
        Next
        For iZzKat = 1 To 11
            iZSp = iZSp + 4
            iZt = Val(Left(Auswertung.sKatTotal(iZzKat), 6))
            iUKat = 7
            If iBeschriftung = 1 Then
                If CheckKatTrue(iZzKat) = True Then
                    sZSpeicher(iZSp + 1, 1) = sKategorieNamen(iZzKat)
                Else
                    sZSpeicher(iZSp + 1, 1) = "- " & sKategorieNamen(iZzKat)
                End If
                sZSpeicher(iZSp + 2, 1) = "Total"
                sZSpeicher(iZSp + 3, 1) = "Prozent"
                For iUk = 1 To 8
                    sZSpeicher(iZSp + 1, iUk + 3) = sUnterKategorieNamen(iZzKat, iUk)
                Next
                sZSpeicher(iZSp + 1, 12) = "Nicht zugeordnet"
            End If
            ' After the 6-character category total, sKatTotal holds nine 6-character fields from
            ' position 7. Field 0 is shown as "Nicht zugeordnet" and fields 1-8 as the
            ' subcategories.
            For iUk = 0 To 8
                UkZt(iUk) = Val(Mid(Auswertung.sKatTotal(iZzKat), iUKat, 6))
                iUKat = iUKat + 6
            Next
            For iUk = 1 To 8
                sZSpeicher(iZSp + 1 + iBeschriftung, iUk + 2 + iBeschriftung) = ZFormat(UkZt(iUk))
                ' Subcategory percentages are relative to their own category total, not the grand
                ' total.
                If UkZt(iUk) > 0 And iZt > 0 Then
                    sZSpeicher(iZSp + 2 + iBeschriftung, iUk + 2 + iBeschriftung) = Format(ProzentMinuten(UkZt(iUk)) / ProzentMinuten(iZt), "0.00%")
                Else
                    sZSpeicher(iZSp + 2 + iBeschriftung, iUk + 2 + iBeschriftung) = Format(0, "0.00%")
                End If
            Next
            sZSpeicher(iZSp + 1 + iBeschriftung, 11 + iBeschriftung) = ZFormat(UkZt(0))
            If UkZt(0) > 0 And iZt > 0 Then
                sZSpeicher(iZSp + 2 + iBeschriftung, 11 + iBeschriftung) = Format(ProzentMinuten(UkZt(0)) / ProzentMinuten(iZt), "0.00%")
            Else
                sZSpeicher(iZSp + 2 + iBeschriftung, 11 + iBeschriftung) = Format(0, "0.00%")
            End If
            sZSpeicher(iZSp + 1 + iBeschriftung, 1 + iBeschriftung) = ZFormat(iZt)
            ' The category total's percentage is relative to the grand total summed above.
            If iZt > 0 And sGtot > 0 Then
                sZSpeicher(iZSp + 2 + iBeschriftung, 1 + iBeschriftung) = Format(ProzentMinuten(iZt) / ProzentMinuten(sGtot), "0.00%")
            Else
                sZSpeicher(iZSp + 2 + iBeschriftung, 1 + iBeschriftung) = Format(0, "0.00%")
            End If
        Next
        ' Category 0 gets a final block with only its total and percentage, and no subcategory
        ' breakdown.
        iZzKat = 0
        iZSp = iZSp + 4
        iZt = Val(Left(Auswertung.sKatTotal(iZzKat), 6))
        If iBeschriftung = 1 Then
            sZSpeicher(iZSp + 2, 1) = "Total"
            sZSpeicher(iZSp + 3, 1) = "Prozent"
            sZSpeicher(iZSp + 1, 1) = "Nicht zugeordnet"
        End If
        sZSpeicher(iZSp + 1 + iBeschriftung, 1 + iBeschriftung) = ZFormat(iZt)
        If iZt > 0 And sGtot > 0 Then
            sZSpeicher(iZSp + 2 + iBeschriftung, 1 + iBeschriftung) = Format(ProzentMinuten(iZt) / ProzentMinuten(sGtot), "0.00%")
        Else
            sZSpeicher(iZSp + 2 + iBeschriftung, 1 + iBeschriftung) = Format(0, "0.00%")
        End If
        ' With labels, the last block starts at offset 44, so the X extent is 47.
        iXSpeicher = iZSp + 2 + iBeschriftung
        iYSpeicher = 11 + iBeschriftung
    End Sub

    ''' <summary>
    ''' Same field layout as ZtoKatUkat, but for the single category ZtNr in one vertical table;
    ''' ZtNr is only read.
    ''' </summary>
    Sub ZtoUkat(ByRef ZtNr)
        Dim iZt As Integer
        Dim iZzUKat As Short
        Dim iZzUk As Integer
        Dim iUKat As Short
        Dim UkZt(8) As Integer
        ' Position 7 skips the leading 6-character category total.
        iUKat = 7
        iZt = Val(Left(Auswertung.sKatTotal(ZtNr), 6))
        If iBeschriftung = 1 Then
            If CheckKatTrue(ZtNr) = True Then
                sZSpeicher(1, 1) = sKategorieNamen(ZtNr)
            Else
                sZSpeicher(1, 1) = "- " & sKategorieNamen(ZtNr)
            End If
            sZSpeicher(2, 1) = "Total"
            sZSpeicher(3, 1) = "Prozent"
            For iZzUKat = 1 To 8
                sZSpeicher(1, iZzUKat + 1) = sUnterKategorieNamen(ZtNr, iZzUKat)
            Next
            sZSpeicher(1, 10) = "Nicht zugeordnet"
            sZSpeicher(1, 11) = "Total"
        End If
        For iZzUKat = 0 To 8
            UkZt(iZzUKat) = Val(Mid(Auswertung.sKatTotal(ZtNr), iUKat, 6))
            iUKat = iUKat + 6
        Next
        For iZzUKat = 1 To 8
            sZSpeicher(1 + iBeschriftung, iZzUKat + iBeschriftung) = ZFormat(UkZt(iZzUKat))
            If UkZt(iZzUKat) > 0 And iZt > 0 Then
                sZSpeicher(2 + iBeschriftung, iZzUKat + iBeschriftung) = Format(ProzentMinuten(UkZt(iZzUKat)) / ProzentMinuten(iZt), "0.00%")
            Else
                sZSpeicher(2 + iBeschriftung, iZzUKat + iBeschriftung) = Format(0, "0.00%")
            End If
        Next
        sZSpeicher(1 + iBeschriftung, 9 + iBeschriftung) = ZFormat(UkZt(0))
        If UkZt(0) > 0 And iZt > 0 Then
            sZSpeicher(2 + iBeschriftung, 9 + iBeschriftung) = Format(ProzentMinuten(UkZt(0)) / ProzentMinuten(iZt), "0.00%")
        Else
            sZSpeicher(2 + iBeschriftung, 9 + iBeschriftung) = Format(0, "0.00%")
        End If
        ' The total row is fixed at 100% and shows the category's own total rather than a sum of
        ' the subcategory fields.
        sZSpeicher(1 + iBeschriftung, 10 + iBeschriftung) = ZFormat(iZt)
        sZSpeicher(2 + iBeschriftung, 10 + iBeschriftung) = Format(1, "0.00%")
        iXSpeicher = 2 + iBeschriftung
        iYSpeicher = 10 + iBeschriftung
    End Sub
    ''' <summary>
    ''' Removes any number of trailing CR or LF characters in any order, so "abc" &amp; vbCrLf &amp;
    ''' vbCr gives "abc". An empty string leaves the loop at once, because Right returns "" for it.
    ''' </summary>
    Function ZeilenEndeLoschen(ByVal sWert As String) As String
        Do
            If Right(sWert, 1) = vbCr Or Right(sWert, 1) = vbLf Then
                sWert = Left(sWert, Len(sWert) - 1)
            Else
                Exit Do
            End If
        Loop
        Return sWert
    End Function
    ''' <summary>
    ''' The late-bound Object must expose Height, Width, Top, Left and font. Each call multiplies
    ''' the current values, so calling it twice scales by the factor squared.
    ''' </summary>
    Public Sub ZoomRechnen(ByVal oObjekt As Object, _
                           ByVal sSchriftMass As String)
        ' "k" gives a base of 10 and "n" a base of 12, both times the zoom; any other code keeps
        ' 12 unscaled. A zoom of 1.5 with "k" gives 15, with the fraction rounded on assignment to
        ' Integer.
        Dim iFontsize As Integer = 12
        If sSchriftMass = "k" Then iFontsize = sZoomFaktor * 10
        If sSchriftMass = "n" Then iFontsize = sZoomFaktor * 12
        oObjekt.Height = sZoomFaktor * oObjekt.Height
        oObjekt.Width = sZoomFaktor * oObjekt.Width
        oObjekt.Top = sZoomFaktor * oObjekt.Top
        oObjekt.Left = sZoomFaktor * oObjekt.Left
        oObjekt.font = New System.Drawing.Font("Microsoft Sans Serif", iFontsize, FontStyle.Regular)
    End Sub

End Module
End Namespace
