' Checks and stores one day's entries from the ZeitEditor form. EditDatumWechsel cross-checks the
' category time fields against the day total and the overtime field. EditKatWechsel cross-checks
' the nine sub-category fields against one category field and, if they agree, packs them into
' DTag's sKatDaten entry for that category. EditKatEingabeAktiv leaves only one category field
' editable, and EditSpeichern copies the day-level fields into DTag before calling DTagSpeichern.
' The procedures share state only through the ZeitEditor controls, the DTag members and the
' sPassivKonten flag string, and the two checks return a Boolean that the caller must act on.
Namespace WindowsApplication1
Partial Module Prozeduren
    
#Region "EDIT ZeitEditor, Forn Speicherlogik "
    ''' <summary>
    ''' Returns True only when the flagged category times match the day total and, unless the target
    ''' time ends in "L", the overtime check also passes. Each of the twelve blocks below reads flag
    ''' character n of sPassivKonten for field editorKatZeit_(n-1) and includes that field only if
    ''' the flag is "1". A shorter flag string makes Mid return an empty string, so the trailing
    ''' categories are left out.
    ''' </summary>
    Function EditDatumWechsel(ByRef iEditFileNr As Integer) As Boolean
        Dim bEditFehlerfrei As Boolean
        ' Total is a Single, but it is only ever assigned from the Integer Result, so it holds
        ' whole numbers.
        Dim Total As Single = 0
        Dim TagesIstzeit As Single
        Dim sTagesIstzeitVorzeichen As String = Nothing
        ' Because the summands are Integer, the Double from Val is rounded on implicit conversion,
        ' so a field holding "7.5" enters as 8 and non-numeric text enters as 0.
        Dim Summand1 As Integer
        Dim Summand2 As Integer
        Dim Result As Integer
        TagesIstzeit = 0
        Result = 0
        bEditFehlerfrei = True

        ' Summe receives the running total and the field value, and its Result becomes the new
        ' Total. With flags "101..." and fields 120, 60 and 240, only 120 and 240 are combined.
        If Mid(sPassivKonten, 1, 1) = "1" Then
            Summand1 = Total ' Unterkonto 0 Steht immer dband Konto aber kein Sollzeit Anrechnung
            Summand2 = Val(ZeitEditor.editorKatZeit_0.Text)
            Result = Summe(Summand1, Summand2)

            Total = Summand1
            Total = Result
        End If
        If Mid(sPassivKonten, 2, 1) = "1" Then
            Summand1 = Total
            Summand2 = Val(ZeitEditor.editorKatZeit_1.Text)
            Result = Summe(Summand1, Summand2)

            Total = Summand1
            Total = Result
        End If
        If Mid(sPassivKonten, 3, 1) = "1" Then
            Summand1 = Total
            Summand2 = Val(ZeitEditor.editorKatZeit_2.Text)
            Result = Summe(Summand1, Summand2)

            Total = Summand1
            Total = Result
        End If
        If Mid(sPassivKonten, 4, 1) = "1" Then
            Summand1 = Total
            Summand2 = Val(ZeitEditor.editorKatZeit_3.Text)
            Result = Summe(Summand1, Summand2)

            Total = Summand1
            Total = Result
        End If
        If Mid(sPassivKonten, 5, 1) = "1" Then
            Summand1 = Total
            Summand2 = Val(ZeitEditor.editorKatZeit_4.Text)
            Result = Summe(Summand1, Summand2)

            Total = Summand1
            Total = Result
        End If
        If Mid(sPassivKonten, 6, 1) = "1" Then
            Summand1 = Total
            Summand2 = Val(ZeitEditor.editorKatZeit_5.Text)
            Result = Summe(Summand1, Summand2)

            Total = Summand1
            Total = Result
        End If
        If Mid(sPassivKonten, 7, 1) = "1" Then
            Summand1 = Total
            Summand2 = Val(ZeitEditor.editorKatZeit_6.Text)
            Result = Summe(Summand1, Summand2)

            Total = Summand1
            Total = Result
        End If
        If Mid(sPassivKonten, 8, 1) = "1" Then
            Summand1 = Total
            Summand2 = Val(ZeitEditor.editorKatZeit_7.Text)
            Result = Summe(Summand1, Summand2)

            Total = Summand1
            Total = Result
        End If
        If Mid(sPassivKonten, 9, 1) = "1" Then
            Summand1 = Total
            Summand2 = Val(ZeitEditor.editorKatZeit_8.Text)
            Result = Summe(Summand1, Summand2)

            Total = Summand1
            Total = Result
        End If
        If Mid(sPassivKonten, 10, 1) = "1" Then
            Summand1 = Total
            Summand2 = Val(ZeitEditor.editorKatZeit_9.Text)
            Result = Summe(Summand1, Summand2)

            Total = Summand1
            Total = Result
        End If
        If Mid(sPassivKonten, 11, 1) = "1" Then
            Summand1 = Total
            Summand2 = Val(ZeitEditor.editorKatZeit_10.Text)
            Result = Summe(Summand1, Summand2)

            Total = Summand1
            Total = Result
        End If
        If Mid(sPassivKonten, 12, 1) = "1" Then
            Summand1 = Total
            Summand2 = Val(ZeitEditor.editorKatZeit_11.Text)
            Result = Summe(Summand1, Summand2)

            Total = Summand1
            Total = Result
        End If

        ' The comparison is numeric, so both "480" and "0480" in editorTotalTag match a Total of
        ' 480. A mismatch fails at once and skips the overtime check.
        If Total <> Val(ZeitEditor.editorTotalTag.Text) Then
            bEditFehlerfrei = False
        Else
            ' prüfen ob sollzeit rechnerisch eine differenz aufweist
            If Microsoft.VisualBasic.Right(ZeitEditor.editorTagesSollzeit.Text, 1) <> "L" Then
                ' A target ending in "L" skips the overtime comparison. Otherwise only the first
                ' four characters are read as the target, so "0480..." gives 480. An empty target
                ' reads as 0, and the overtime field must then correspond to Total alone.
                sTagesIstzeitVorzeichen = Left(ZeitEditor.editorTagesSollzeit.Text, 4)
                Summand1 = Total
                ' The target is negated so that Summe's result, compared with the overtime field,
                ' stands for Total minus target. For example, Total 500 and target 480 give 20,
                ' which editorUberzeit must then hold.
                Summand2 = -Val(sTagesIstzeitVorzeichen)
                Result = Summe(Summand1, Summand2)

                Total = Summand1
                TagesIstzeit = Result

                If TagesIstzeit <> Val(ZeitEditor.editorUberzeit.Text) Then
                    bEditFehlerfrei = False
                End If
            End If
        End If

        EditDatumWechsel = bEditFehlerfrei
    End Function
    ''' <summary>
    ''' Returns True when the selected category's time equals the combined nine sub-category fields
    ''' editorUKat_0 to editorUKat_8, and only then is the category record rewritten. iEditKatNr
    ''' picks both the editorKatZeit field that is compared and the sKatDaten slot that is written.
    ''' </summary>
    Function EditKatWechsel(ByRef iEditKatNr As Integer) As Boolean
        Dim bEditFehlerfrei As Boolean
        Dim KatUmbuchungstotal As Single = 0
        Dim zFormatedKatUmbuchTotal As String = Nothing
        Dim Summand1 As Integer
        Dim Summand2 As Integer
        Dim Result As Integer
        bEditFehlerfrei = True

        ' Unlike in EditDatumWechsel, all nine sub-category fields are combined without any flag
        ' check. Each goes through Val, so empty or non-numeric text counts as 0.
        Summand1 = KatUmbuchungstotal
        Summand2 = Val(ZeitEditor.editorUKat_0.Text)
        Result = Summe(Summand1, Summand2)

        KatUmbuchungstotal = Summand1
        KatUmbuchungstotal = Result

        Summand1 = KatUmbuchungstotal
        Summand2 = Val(ZeitEditor.editorUKat_1.Text)
        Result = Summe(Summand1, Summand2)

        KatUmbuchungstotal = Summand1
        KatUmbuchungstotal = Result

        Summand1 = KatUmbuchungstotal
        Summand2 = Val(ZeitEditor.editorUKat_2.Text)
        Result = Summe(Summand1, Summand2)

        KatUmbuchungstotal = Summand1
        KatUmbuchungstotal = Result

        Summand1 = KatUmbuchungstotal
        Summand2 = Val(ZeitEditor.editorUKat_3.Text)
        Result = Summe(Summand1, Summand2)

        KatUmbuchungstotal = Summand1
        KatUmbuchungstotal = Result

        Summand1 = KatUmbuchungstotal
        Summand2 = Val(ZeitEditor.editorUKat_4.Text)
        Result = Summe(Summand1, Summand2)

        KatUmbuchungstotal = Summand1
        KatUmbuchungstotal = Result

        Summand1 = KatUmbuchungstotal
        Summand2 = Val(ZeitEditor.editorUKat_5.Text)
        Result = Summe(Summand1, Summand2)

        KatUmbuchungstotal = Summand1
        KatUmbuchungstotal = Result

        Summand1 = KatUmbuchungstotal
        Summand2 = Val(ZeitEditor.editorUKat_6.Text)
        Result = Summe(Summand1, Summand2)

        KatUmbuchungstotal = Summand1
        KatUmbuchungstotal = Result

        Summand1 = KatUmbuchungstotal
        Summand2 = Val(ZeitEditor.editorUKat_7.Text)
        Result = Summe(Summand1, Summand2)

        KatUmbuchungstotal = Summand1
        KatUmbuchungstotal = Result

        Summand1 = KatUmbuchungstotal
        Summand2 = Val(ZeitEditor.editorUKat_8.Text)
        Result = Summe(Summand1, Summand2)

        KatUmbuchungstotal = Summand1
        KatUmbuchungstotal = Result

        ' test ob total istzeit mit total umbuchungen übereinstimmt
        Select Case iEditKatNr
            ' A mismatch jumps to label 1001 and skips the write, so sKatDaten is left untouched
            ' for this category.
            Case 0
                If Val(ZeitEditor.editorKatZeit_0.Text) <> KatUmbuchungstotal Then
                    bEditFehlerfrei = False
                    GoTo 1001
                Else
                    ' Format with "0000" pads the value to four digits, so 30 becomes "0030". A
                    ' value above 9999 keeps all its digits and lengthens the record.
                    zFormatedKatUmbuchTotal = Format(Val(ZeitEditor.editorKatZeit_0.Text), "0000")
                End If
            Case 1
                If Val(ZeitEditor.editorKatZeit_1.Text) <> KatUmbuchungstotal Then
                    bEditFehlerfrei = False
                    GoTo 1001
                Else
                    zFormatedKatUmbuchTotal = Format(Val(ZeitEditor.editorKatZeit_1.Text), "0000")
                End If
            Case 2
                If Val(ZeitEditor.editorKatZeit_2.Text) <> KatUmbuchungstotal Then
                    bEditFehlerfrei = False
                    GoTo 1001
                Else
                    zFormatedKatUmbuchTotal = Format(Val(ZeitEditor.editorKatZeit_2.Text), "0000")
                End If
            Case 3
                If Val(ZeitEditor.editorKatZeit_3.Text) <> KatUmbuchungstotal Then
                    bEditFehlerfrei = False
                    GoTo 1001
                Else
                    zFormatedKatUmbuchTotal = Format(Val(ZeitEditor.editorKatZeit_3.Text), "0000")
                End If
            Case 4
                If Val(ZeitEditor.editorKatZeit_4.Text) <> KatUmbuchungstotal Then
                    bEditFehlerfrei = False
                    GoTo 1001
                Else
                    zFormatedKatUmbuchTotal = Format(Val(ZeitEditor.editorKatZeit_4.Text), "0000")
                End If
            Case 5
                If Val(ZeitEditor.editorKatZeit_5.Text) <> KatUmbuchungstotal Then
                    bEditFehlerfrei = False
                    GoTo 1001
                Else
                    zFormatedKatUmbuchTotal = Format(Val(ZeitEditor.editorKatZeit_5.Text), "0000")
                End If
            Case 6
                If Val(ZeitEditor.editorKatZeit_6.Text) <> KatUmbuchungstotal Then
                    bEditFehlerfrei = False
                    GoTo 1001
                Else
                    zFormatedKatUmbuchTotal = Format(Val(ZeitEditor.editorKatZeit_6.Text), "0000")
                End If
            Case 7
                If Val(ZeitEditor.editorKatZeit_7.Text) <> KatUmbuchungstotal Then
                    bEditFehlerfrei = False
                    GoTo 1001
                Else
                    zFormatedKatUmbuchTotal = Format(Val(ZeitEditor.editorKatZeit_7.Text), "0000")
                End If
            Case 8
                If Val(ZeitEditor.editorKatZeit_8.Text) <> KatUmbuchungstotal Then
                    bEditFehlerfrei = False
                    GoTo 1001
                Else
                    zFormatedKatUmbuchTotal = Format(Val(ZeitEditor.editorKatZeit_8.Text), "0000")
                End If
            Case 9
                If Val(ZeitEditor.editorKatZeit_9.Text) <> KatUmbuchungstotal Then
                    bEditFehlerfrei = False
                    GoTo 1001
                Else
                    zFormatedKatUmbuchTotal = Format(Val(ZeitEditor.editorKatZeit_9.Text), "0000")
                End If
            Case 10
                If Val(ZeitEditor.editorKatZeit_10.Text) <> KatUmbuchungstotal Then
                    bEditFehlerfrei = False
                    GoTo 1001
                Else
                    zFormatedKatUmbuchTotal = Format(Val(ZeitEditor.editorKatZeit_10.Text), "0000")
                End If
            Case 11
                If Val(ZeitEditor.editorKatZeit_11.Text) <> KatUmbuchungstotal Then
                    bEditFehlerfrei = False
                    GoTo 1001
                Else
                    zFormatedKatUmbuchTotal = Format(Val(ZeitEditor.editorKatZeit_11.Text), "0000")
                End If
        End Select

        ' The record is the four-digit category time followed by each sub-category value passed
        ' through StringFormat5, in field order 0 to 8. For example, sub-fields 10 and 20 with the
        ' rest 0 and category 30 give a record starting "0030". If iEditKatNr is outside 0 to 11,
        ' no case runs and the check is skipped with the result still True. The prefix then stays
        ' Nothing, which concatenates as an empty string.
        With New DTag
            .sKatDaten(iEditKatNr) = zFormatedKatUmbuchTotal & StringFormat5(Val(ZeitEditor.editorUKat_0.Text)) & StringFormat5(Val(ZeitEditor.editorUKat_1.Text)) & StringFormat5(Val(ZeitEditor.editorUKat_2.Text)) & StringFormat5(Val(ZeitEditor.editorUKat_3.Text)) & StringFormat5(Val(ZeitEditor.editorUKat_4.Text)) & StringFormat5(Val(ZeitEditor.editorUKat_5.Text)) & StringFormat5(Val(ZeitEditor.editorUKat_6.Text)) & StringFormat5(Val(ZeitEditor.editorUKat_7.Text)) & StringFormat5(Val(ZeitEditor.editorUKat_8.Text))
        End With

1001:
        ' Reached both after the write and from every GoTo 1001, so the returned flag tells the
        ' caller whether the sub-category split was accepted.
        EditKatWechsel = bEditFehlerfrei
    End Function
    ''' <summary>
    ''' Disabling all twelve fields first guarantees that at most one category field is editable
    ''' afterwards. An iEditKatNr outside 0 to 11 leaves all of them disabled.
    ''' </summary>
    Sub EditKatEingabeAktiv(ByRef iEditKatNr As Integer)

        ZeitEditor.editorKatZeit_0.Enabled = False
        ZeitEditor.editorKatZeit_1.Enabled = False
        ZeitEditor.editorKatZeit_2.Enabled = False
        ZeitEditor.editorKatZeit_3.Enabled = False
        ZeitEditor.editorKatZeit_4.Enabled = False
        ZeitEditor.editorKatZeit_5.Enabled = False
        ZeitEditor.editorKatZeit_6.Enabled = False
        ZeitEditor.editorKatZeit_7.Enabled = False
        ZeitEditor.editorKatZeit_8.Enabled = False
        ZeitEditor.editorKatZeit_9.Enabled = False
        ZeitEditor.editorKatZeit_10.Enabled = False
        ZeitEditor.editorKatZeit_11.Enabled = False

        Select Case iEditKatNr
            Case 0
                ZeitEditor.editorKatZeit_0.Enabled = True
            Case 1
                ZeitEditor.editorKatZeit_1.Enabled = True
            Case 2
                ZeitEditor.editorKatZeit_2.Enabled = True
            Case 3
                ZeitEditor.editorKatZeit_3.Enabled = True
            Case 4
                ZeitEditor.editorKatZeit_4.Enabled = True
            Case 5
                ZeitEditor.editorKatZeit_5.Enabled = True
            Case 6
                ZeitEditor.editorKatZeit_6.Enabled = True
            Case 7
                ZeitEditor.editorKatZeit_7.Enabled = True
            Case 8
                ZeitEditor.editorKatZeit_8.Enabled = True
            Case 9
                ZeitEditor.editorKatZeit_9.Enabled = True
            Case 10
                ZeitEditor.editorKatZeit_10.Enabled = True
            Case 11
                ZeitEditor.editorKatZeit_11.Enabled = True
        End Select

    End Sub
    ''' <summary>
    ''' The form fields are copied into DTag before DTagSpeichern runs, so that call sees the
    ''' current editor contents. sKatDaten is not touched here. iEditFileNr is passed through
    ''' unchanged.
    ''' </summary>
    Sub EditSpeichern(ByRef iEditFileNr As Integer)

        ' The target time and special-day text are stored exactly as typed, without the Val
        ' conversion that the total and overtime fields get.
        DTag.sTagesSollzeit = ZeitEditor.editorTagesSollzeit.Text

        DTag.sFreierTag = ZeitEditor.editorSondertag.Text

        Dim zFormat1 As String
        Dim zFormat2 As String = StringFormat5(Val(ZeitEditor.editorTotalTag.Text))

        zFormat1 = StringFormat5(Val(ZeitEditor.editorUberzeit.Text))
        ' sTotalTagesUberzeit puts the formatted day total (zFormat2) first and the formatted
        ' overtime (zFormat1) second, the reverse of the order the two variables are declared in.
        DTag.sTotalTagesUberzeit = zFormat2 & zFormat1

        DTag.sTagesNotizen = ZeitEditor.editorNotizen.Text

        DTagSpeichern(iEditFileNr, True)
    End Sub
#End Region

End Module
End Namespace
