' Event handlers for the overview form, which feed user input into shared state and then hand off
' to routines defined elsewhere in the class. Clicks on the eight sub-category name labels and
' option buttons store a row number through UKatIndexSchreiben, then call UKatOptionSetzen or
' UKatOptionSchreiben. Leaving a day field stores its row in iUkatAuswertungIndex before
' UKatUnzugeordnetRechnen runs. The free-day, notes and target-time fields write into the shared
' DTag record and persist it with DTagSpeichern(iTag, True). A target-time change also adjusts the
' evaluation while iKIndex is temporarily zero. Eleven stopwatch buttons select iStopKindex for
' StoppuhrStartStop, and a reset button clears the stopwatch state.
Imports VB = Microsoft.VisualBasic

Namespace WindowsApplication1
Partial Public Class Ubersicht
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Calls UKatOptionSchreiben with whatever sub-category index was stored last. Unlike the
    ''' Click1 handlers further down, it writes no index first.
    ''' </summary>
    Private Sub ubersichtOption_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Call UKatOptionSchreiben()

    End Sub

    Private Sub ubersichtOption_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Call UKatOptionSchreiben()

    End Sub

    Private Sub ubersichtOption_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Call UKatOptionSchreiben()

    End Sub

    Private Sub ubersichtOption_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Call UKatOptionSchreiben()

    End Sub

    ''' <summary>
    ''' Stores the row number as a string before UKatOptionSetzen runs, so that call sees the
    ''' clicked row. Rows 2 to 8 and the _Click_1 handlers repeat the same pair.
    ''' </summary>
    Private Sub ubersichtUKatName_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Call UKatIndexSchreiben("1")
        Call UKatOptionSetzen()

    End Sub

    Private Sub ubersichtUKatName_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Call UKatIndexSchreiben("2")
        Call UKatOptionSetzen()

    End Sub

    Private Sub ubersichtUKatName_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Call UKatIndexSchreiben("3")
        Call UKatOptionSetzen()

    End Sub

    Private Sub ubersichtUKatName_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Call UKatIndexSchreiben("4")
        Call UKatOptionSetzen()

    End Sub

    Private Sub ubersichtUKatName_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Call UKatIndexSchreiben("5")
        Call UKatOptionSetzen()

    End Sub

    Private Sub ubersichtUKatName_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Call UKatIndexSchreiben("6")
        Call UKatOptionSetzen()

    End Sub

    Private Sub ubersichtUKatName_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Call UKatIndexSchreiben("7")
        Call UKatOptionSetzen()

    End Sub

    Private Sub ubersichtUKatName_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Call UKatIndexSchreiben("8")
        Call UKatOptionSetzen()

    End Sub

    ''' <summary>
    ''' The row number is passed through the shared field iUkatAuswertungIndex rather than as a
    ''' parameter, so it must be set before UKatUnzugeordnetRechnen is called. Rows 2 to 8 follow
    ''' the same pattern.
    ''' </summary>
    Private Sub ubersichtUKatTag_1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ubersichtUKatTag_1.LostFocus

        iUkatAuswertungIndex = 1
        Call UKatUnzugeordnetRechnen()

    End Sub

    Private Sub ubersichtUKatTag_2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ubersichtUKatTag_2.LostFocus

        iUkatAuswertungIndex = 2
        Call UKatUnzugeordnetRechnen()

    End Sub

    Private Sub ubersichtUKatTag_3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ubersichtUKatTag_3.LostFocus

        iUkatAuswertungIndex = 3
        Call UKatUnzugeordnetRechnen()

    End Sub

    Private Sub ubersichtUKatTag_4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ubersichtUKatTag_4.LostFocus

        iUkatAuswertungIndex = 4
        Call UKatUnzugeordnetRechnen()

    End Sub

    Private Sub ubersichtUKatTag_5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ubersichtUKatTag_5.LostFocus

        iUkatAuswertungIndex = 5
        Call UKatUnzugeordnetRechnen()

    End Sub

    Private Sub ubersichtUKatTag_6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ubersichtUKatTag_6.LostFocus

        iUkatAuswertungIndex = 6
        Call UKatUnzugeordnetRechnen()

    End Sub

    Private Sub ubersichtUKatTag_7_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ubersichtUKatTag_7.LostFocus

        iUkatAuswertungIndex = 7
        Call UKatUnzugeordnetRechnen()

    End Sub

    Private Sub ubersichtUKatTag_8_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ubersichtUKatTag_8.LostFocus

        iUkatAuswertungIndex = 8
        Call UKatUnzugeordnetRechnen()

    End Sub

    ''' <summary>
    ''' Records the free-day text on the current day. When the day is marked free for the first
    ''' time, it corrects the evaluation for the day's target time and then zeroes that target.
    ''' </summary>
    Private Sub ubersichtFreieTage_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ubersichtFreieTage.LostFocus

        DTag.sFreierTag = ubersichtFreieTage.Text
        ' The suffix "S" on sTagesSollzeit acts as a guard. After the first pass the value is
        ' "0000S", so editing the text again does not subtract the target a second time. Because
        ' VB's And does not short-circuit, both sides are always evaluated.
        If ubersichtFreieTage.Text <> "" And Microsoft.VisualBasic.Right(DTag.sTagesSollzeit, 1) <> "S" Then
            ' The current category index is parked in iKIndexSpeicher and iKIndex is set to 0 for
            ' the update call. This method does not restore it. Example: a stored target of
            ' "0800V" gives Val("0800") = 800, which is passed to Summe together with 0.
            iKIndexSpeicher = iKIndex
            iKIndex = 0
            Call AuswertungUpdate(Summe(Val(Microsoft.VisualBasic.Left(DTag.sTagesSollzeit, 4)), 0))

            Call AuswertungSpeichern()
            ' Zeroing the target with the "S" suffix marks the day as manually set. That also
            ' makes ubersichtSollZeit_LostFocus see a stored value of 0.
            DTag.sTagesSollzeit = "0000S"

        End If

        ' Saving happens in every case, including an empty text, so clearing the free-day field is
        ' persisted too.
        Call DTagSpeichern(iTag, True)
        Call UbersichtAnzeigen()

    End Sub

    ''' <summary>
    ''' Each of the eleven buttons differs only in the iStopKindex it stores before
    ''' StoppuhrStartStop runs. The settings button stays disabled until the reset handler enables
    ''' it again.
    ''' </summary>
    Private Sub ubersichtStartStopButton_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtStartStopButton_1.Click

        iStopKindex = 1
        ubersichtEinstellungenButton.Enabled = False
        Call StoppuhrStartStop()

    End Sub

    Private Sub ubersichtStartStopButton_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtStartStopButton_2.Click

        iStopKindex = 2
        ubersichtEinstellungenButton.Enabled = False
        Call StoppuhrStartStop()

    End Sub

    Private Sub ubersichtStartStopButton_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtStartStopButton_3.Click

        iStopKindex = 3
        ubersichtEinstellungenButton.Enabled = False
        Call StoppuhrStartStop()

    End Sub

    Private Sub ubersichtStartStopButton_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtStartStopButton_4.Click

        iStopKindex = 4
        ubersichtEinstellungenButton.Enabled = False
        Call StoppuhrStartStop()

    End Sub

    Private Sub ubersichtStartStopButton_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtStartStopButton_5.Click

        iStopKindex = 5
        ubersichtEinstellungenButton.Enabled = False
        Call StoppuhrStartStop()

    End Sub

    Private Sub ubersichtStartStopButton_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtStartStopButton_6.Click

        iStopKindex = 6
        ubersichtEinstellungenButton.Enabled = False
        Call StoppuhrStartStop()

    End Sub

    Private Sub ubersichtStartStopButton_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtStartStopButton_7.Click

        iStopKindex = 7
        ubersichtEinstellungenButton.Enabled = False
        Call StoppuhrStartStop()

    End Sub

    Private Sub ubersichtStartStopButton_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtStartStopButton_8.Click

        iStopKindex = 8
        ubersichtEinstellungenButton.Enabled = False
        Call StoppuhrStartStop()

    End Sub

    Private Sub ubersichtStartStopButton_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtStartStopButton_9.Click

        iStopKindex = 9
        ubersichtEinstellungenButton.Enabled = False
        Call StoppuhrStartStop()

    End Sub

    Private Sub ubersichtStartStopButton_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtStartStopButton_10.Click

        iStopKindex = 10
        ubersichtEinstellungenButton.Enabled = False
        Call StoppuhrStartStop()

    End Sub

    Private Sub ubersichtStartStopButton_11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtStartStopButton_11.Click

        iStopKindex = 11
        ubersichtEinstellungenButton.Enabled = False
        Call StoppuhrStartStop()

    End Sub

    ''' <summary>
    ''' Resets every piece of stopwatch state: the selected index, the running index, the start
    ''' time, the displayed time and the saved time in Config. ZeitConfigSpeichern persists the
    ''' cleared value, so a stopped time does not survive a restart.
    ''' </summary>
    Private Sub ubersichtStopuhrLoschenButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtStopuhrLoschenButton.Click

        iStopKindex = 0
        ubersichtEinstellungenButton.Enabled = True
        iStopLaufindex = 0
        iStopStartZeit = 0
        ubersichtStopuhrZeit.Text = ""
        Config.sStopZeitSpeicher = ""
        Call ZeitConfigSpeichern()
        ' All eleven start/stop buttons are returned to the base colour, whichever one was active.
        ubersichtStartStopButton_1.BackColor = cButtonGrund
        ubersichtStartStopButton_2.BackColor = cButtonGrund
        ubersichtStartStopButton_3.BackColor = cButtonGrund
        ubersichtStartStopButton_4.BackColor = cButtonGrund
        ubersichtStartStopButton_5.BackColor = cButtonGrund
        ubersichtStartStopButton_6.BackColor = cButtonGrund
        ubersichtStartStopButton_7.BackColor = cButtonGrund
        ubersichtStartStopButton_8.BackColor = cButtonGrund
        ubersichtStartStopButton_9.BackColor = cButtonGrund
        ubersichtStartStopButton_10.BackColor = cButtonGrund
        ubersichtStartStopButton_11.BackColor = cButtonGrund
    End Sub

    ''' <summary>
    ''' DTag already holds the current text through the TextChanged handler below, so leaving the
    ''' box only has to write the record.
    ''' </summary>
    Private Sub ubersichtTagesNotizen_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtTagesNotizen.LostFocus

        Call DTagSpeichern(iTag, True)

    End Sub

    ''' <summary>
    ''' Copies on every keystroke, so that any later DTagSpeichern call, not just this box's
    ''' LostFocus, saves the latest notes.
    ''' </summary>
    Private Sub ubersichtTagesNotizen_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtTagesNotizen.TextChanged

        DTag.sTagesNotizen = ubersichtTagesNotizen.Text

    End Sub

    ''' <summary>
    ''' Filters keystrokes so that the target time stays in an H:MM or HH:MM shape of at most five
    ''' characters. Each check runs on Wert, the text as it would look after the key is accepted,
    ''' before the key is allowed through.
    ''' </summary>
    Private Sub ubersichtSollZeit_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles ubersichtSollZeit.KeyPress

        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Dim Wert As String = Nothing


        Dim Char1 As String
        Dim Zulaessig As String = "1234567890:"
        Dim Fehler As Short

        ' Period and comma are turned into a colon, so typing 8.30 or 8,30 ends up as 8:30 in the
        ' box.
        If KeyAscii = 46 Or KeyAscii = 44 Then KeyAscii = 58

        ' Wert is built for three caret positions: in the middle, at the start, and at the end.
        ' Together these cover every SelectionStart, so Wert is always set. Any selected text is
        ' left out because the key replaces it.
        If ubersichtSollZeit.SelectionStart >= 1 And ubersichtSollZeit.SelectionStart < Len(ubersichtSollZeit.Text) Then
            Wert = VB.Left(ubersichtSollZeit.Text, ubersichtSollZeit.SelectionStart) & Chr(KeyAscii) & VB.Right(ubersichtSollZeit.Text, Len(ubersichtSollZeit.Text) - ubersichtSollZeit.SelectionStart - ubersichtSollZeit.SelectionLength)
        End If

        ' For an empty box, SelectionStart is 0 and also equals Len, so the next line runs as
        ' well. It gives the same single-character result.
        If ubersichtSollZeit.SelectionStart = 0 Then Wert = Chr(KeyAscii) & VB.Right(ubersichtSollZeit.Text, Len(ubersichtSollZeit.Text) - ubersichtSollZeit.SelectionStart - ubersichtSollZeit.SelectionLength)
        ' At the end of the text there can be no selection past the caret, so the key is simply
        ' appended.
        If ubersichtSollZeit.SelectionStart = Len(ubersichtSollZeit.Text) Then Wert = ubersichtSollZeit.Text & Chr(KeyAscii)

        ' With nothing selected, the key is inserted, so the length and colon rules apply. With a
        ' selection, the key replaces text, so only the character kinds are restricted.
        If ubersichtSollZeit.SelectedText = "" Then
            ' Only one colon is allowed: once the text has one, only digits are accepted.
            If InStr(ubersichtSollZeit.Text, ":") <> 0 Then Zulaessig = "1234567890"
            If InStr(ubersichtSollZeit.Text, ":") > 0 Then
                ' This limits the minutes to two digits. Example: for "8:30" the colon is at
                ' position 2, and the new length 5 exceeds 2 + 2. With the caret at 4, which is at
                ' or after 2, every key is refused. Typing before the colon is still allowed.
                If Len(ubersichtSollZeit.Text & Chr(KeyAscii)) > InStr(ubersichtSollZeit.Text, ":") + 2 Then
                    If ubersichtSollZeit.SelectionStart >= InStr(ubersichtSollZeit.Text, ":") Then Zulaessig = ""
                End If
            End If
            ' Five characters is the maximum, as in "12:30".
            If Len(ubersichtSollZeit.Text & Chr(KeyAscii)) > 5 Then Zulaessig = ""
        Else
            ' A colon may only be typed in place of a selection that contains one. If the
            ' selection is exactly ":", nothing but a colon can replace it.
            If InStr(ubersichtSollZeit.SelectedText, ":") > 0 Then
                Zulaessig = "1234567890:"
            Else
                Zulaessig = "1234567890"
            End If
            If ubersichtSollZeit.SelectedText = ":" Then Zulaessig = ":"
        End If

        ' Both range checks use AnzeigeVal of the predicted text and set Fehler, so the user gets
        ' a message instead of a beep.
        If AnzeigeVal(Wert) > 2400 Then
            Zulaessig = ""
            Fehler = 1
        End If
        ' This rejects values whose last two digits reach 60 or more. Example: 1275 / 100 = 12.75,
        ' and 12.75 - 12 = 0.75 > 0.599, so it is refused. 1259 gives 0.59 and passes.
        If AnzeigeVal(Wert) / 100 - Int(AnzeigeVal(Wert) / 100) > 0.599 Then
            Zulaessig = ""
            Fehler = 1
        End If

        Char1 = Chr(KeyAscii)
        ' Backspace (8) and the other control keys always pass, so a user can delete out of any
        ' state.
        If (InStr(Zulaessig, Char1) <> 0) Or KeyAscii < 32 Then
            'Der Eintrag ist okay
        Else
            ' Fehler is reused here to hold the MsgBox result. Only its earlier value of 1 selects
            ' the message over the beep.
            If Fehler = 1 Then
                Fehler = MsgBox("Die Stundenzahl '" & Wert & "' ist ungültig!", MsgBoxStyle.Critical, "Fehler bei der Eingabe")
            Else
                Beep()
            End If
            KeyAscii = 0
        End If

        ' Writing the character back is what turns a typed period or comma into a colon in the
        ' box.
        eventArgs.KeyChar = Chr(KeyAscii)

        ' Marking the event as handled suppresses a refused key entirely.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Normalises the typed target time, adjusts the evaluation by the difference to the stored
    ''' target, and stores the new target. The stored value ends in "S" when it differs from the
    ''' weekday default and in "V" when it matches.
    ''' </summary>
    Private Sub ubersichtSollZeit_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ubersichtSollZeit.LostFocus

        ' A round trip through AnzeigeVal and AnzeigeFormat rewrites loose input into the form the
        ' rest of the method compares against.
        ubersichtSollZeit.Text = AnzeigeFormat(AnzeigeVal(ubersichtSollZeit.Text))

        ' Only the first four characters of sTagesSollzeit are numeric. The fifth is the S/V
        ' marker.
        If Val(VB.Left(DTag.sTagesSollzeit, 4)) <> AnzeigeVal(ubersichtSollZeit.Text) Then


            iKIndexSpeicher = iKIndex
            iKIndex = 0
            ' The old target and the negated new target go to Summe. Example: changing 0800 to
            ' 0600 passes 800 and -600. As in the free-day handler, iKIndex is saved in
            ' iKIndexSpeicher and left at 0.
            Call AuswertungUpdate(Summe(Val(VB.Left(DTag.sTagesSollzeit, 4)), -AnzeigeVal(ubersichtSollZeit.Text)))
            Call AuswertungSpeichern()

        End If

        ' The weekday default comes from sTagSollZeit, indexed by the last character of
        ' DTag.sWocheTag.
        If Val(sTagSollZeit(Val(VB.Right(DTag.sWocheTag, 1)))) <> AnzeigeVal(ubersichtSollZeit.Text) Then
            ' Example: a default of 800 and an entry of 600 give "0600S". The "S" also stops the
            ' free-day handler from adjusting the evaluation again for this day.
            DTag.sTagesSollzeit = Format(AnzeigeVal(ubersichtSollZeit.Text), "0000") & "S"
        Else
            ' An entry equal to the default is stored as the default with "V", for example
            ' "0800V".
            DTag.sTagesSollzeit = Format(Val(sTagSollZeit(Val(VB.Right(DTag.sWocheTag, 1)))), "0000") & "V"
        End If

        Call DTagSpeichern(iTag, True)

        ' When the update branch ran, iKIndex is still 0 here.
        Call DatenUbersichtAnzeigen(iKIndex)

    End Sub

    ''' <summary>
    ''' The row number goes through a local string, then UKatOptionSetzen is called, in the same
    ''' order as the handlers without a Handles clause above.
    ''' </summary>
    Private Sub ubersichtUKatName_1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtUKatName_1.Click

        Dim sUkatString As String = "1"

        Call UKatIndexSchreiben(sUkatString)
        Call UKatOptionSetzen()

    End Sub

    Private Sub ubersichtUKatName_2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtUKatName_2.Click

        Dim sUkatString As String = "2"

        Call UKatIndexSchreiben(sUkatString)
        Call UKatOptionSetzen()

    End Sub

    Private Sub ubersichtUKatName_3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtUKatName_3.Click

        Dim sUkatString As String = "3"

        Call UKatIndexSchreiben(sUkatString)
        Call UKatOptionSetzen()

    End Sub

    Private Sub ubersichtUKatName_4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtUKatName_4.Click

        Dim sUkatString As String = "4"

        Call UKatIndexSchreiben(sUkatString)
        Call UKatOptionSetzen()

    End Sub

    Private Sub ubersichtUKatName_5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtUKatName_5.Click

        Dim sUkatString As String = "5"

        Call UKatIndexSchreiben(sUkatString)
        Call UKatOptionSetzen()

    End Sub

    Private Sub ubersichtUKatName_6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtUKatName_6.Click

        Dim sUkatString As String = "6"

        Call UKatIndexSchreiben(sUkatString)
        Call UKatOptionSetzen()

    End Sub

    Private Sub ubersichtUKatName_7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtUKatName_7.Click

        Dim sUkatString As String = "7"

        Call UKatIndexSchreiben(sUkatString)
        Call UKatOptionSetzen()

    End Sub

    Private Sub ubersichtUKatName_8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtUKatName_8.Click

        Dim sUkatString As String = "8"

        Call UKatIndexSchreiben(sUkatString)
        Call UKatOptionSetzen()

    End Sub

    ''' <summary>
    ''' The index is written before UKatOptionSchreiben runs, so that call sees the clicked option's
    ''' row. Options 2 to 8 repeat this with their own numbers.
    ''' </summary>
    Private Sub ubersichtOption_1_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtOption_1.Click

        Dim sUkatString As String = "1"

        Call UKatIndexSchreiben(sUkatString)
        Call UKatOptionSchreiben()

    End Sub

    Private Sub ubersichtOption_2_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtOption_2.Click

        Dim sUkatString As String = "2"

        Call UKatIndexSchreiben(sUkatString)
        Call UKatOptionSchreiben()

    End Sub

    Private Sub ubersichtOption_3_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtOption_3.Click

        Dim sUkatString As String = "3"

        Call UKatIndexSchreiben(sUkatString)
        Call UKatOptionSchreiben()

    End Sub

    Private Sub ubersichtOption_4_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtOption_4.Click

        Dim sUkatString As String = "4"

        Call UKatIndexSchreiben(sUkatString)
        Call UKatOptionSchreiben()

    End Sub

    Private Sub ubersichtOption_5_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtOption_5.Click

        Dim sUkatString As String = "5"

        Call UKatIndexSchreiben(sUkatString)
        Call UKatOptionSchreiben()

    End Sub

    Private Sub ubersichtOption_6_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtOption_6.Click

        Dim sUkatString As String = "6"

        Call UKatIndexSchreiben(sUkatString)
        Call UKatOptionSchreiben()

    End Sub

    Private Sub ubersichtOption_7_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtOption_7.Click

        Dim sUkatString As String = "7"

        Call UKatIndexSchreiben(sUkatString)
        Call UKatOptionSchreiben()

    End Sub

    Private Sub ubersichtOption_8_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtOption_8.Click

        Dim sUkatString As String = "8"

        Call UKatIndexSchreiben(sUkatString)
        Call UKatOptionSchreiben()

    End Sub

    ''' <summary>
    ''' Opens the year view modally, with a wait cursor shown until the dialog closes.
    ''' </summary>
    Private Sub ubersichtFreieTageButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtFreieTageButton.Click

        Me.Cursor = Cursors.WaitCursor
        ' dDatum is clamped so that it is never earlier than sStartDatum. CDate raises an error if
        ' sStartDatum cannot be read as a date.
        If dDatum < CDate(sStartDatum) Then dDatum = CDate(sStartDatum)
        ' iMonat is taken from the clamped date before the dialog opens, so the dialog starts from
        ' that month.
        iMonat = Month(dDatum)

        JahrUbersicht.ShowDialog()

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub ubersichtTagesNotizenSuchenButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtTagesNotizenSuchenButton.Click

        Me.Cursor = Cursors.WaitCursor

        ' ShowDialog blocks until the notes search closes, which is why the cursor is only reset
        ' afterwards.
        TagesNotizen.ShowDialog()

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub ubersichtOption_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtOption_5.CheckedChanged

    End Sub

    Private Sub ubersichtLizenzName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtLizenzName.Click

    End Sub

    ''' <summary>
    ''' Edits to this box are not acted on while typing. Evaluation for row 7 happens only when the
    ''' box loses focus.
    ''' </summary>
    Private Sub ubersichtUKatTag_7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ubersichtUKatTag_7.TextChanged

    End Sub
End Class
End Namespace
