Option Explicit On
Imports System.Math
Imports System.Drawing
Imports System.Drawing.Color
Imports System.Drawing.Printing
Imports System.Runtime

Namespace WindowsApplication1
Partial Module Prozeduren
    ''' <summary>
    ''' Fills the four-month block of the year overview, starting at month iStartMonat. Row r (1 to
    ''' 4) of the grid shows month iStartMonat + r - 1. Control jahrubersichtData&lt;r&gt;00 holds
    ''' that month's name, and jahrubersichtData&lt;r&gt;01 to &lt;r&gt;31 hold days 1 to 31. For
    ''' example, with iStartMonat = 5 the rows are Mai to August, and jahrubersichtData403 shows the
    ''' entry for day 3 of Juli. iStartMonat must lie in 1..9, because the last row reads
    ''' i(iStartMonat + 3) and i only goes up to 12. A start of 10 or more throws
    ''' IndexOutOfRangeException at the fourth month name, after the first rows have already been
    ''' written.
    ''' </summary>
    Sub JahrDatenEintrag(ByRef iStartMonat As Integer)

        ' Month names indexed 1 to 12 so that a month number can be used directly as the index.
        ' Element 0 is never assigned.
        Dim i(12) As String

        ' Clamps iMonat, a variable declared outside this routine, into the range 1 to 9. A value
        ' of 0 or below becomes 1 here. Every month index used further down is computed from the
        ' parameter iStartMonat, which neither of these two checks reads or changes.
        If iMonat < 1 Then iMonat = 1
        ' The upper bound 9 matches the largest start whose fourth month, start + 3, still has a
        ' name in i: 9 + 3 = 12. For example iMonat = 11 is stored back as 9, while iMonat = 9
        ' passes through unchanged. The two checks together leave iMonat somewhere in 1 to 9
        ' whatever it held before.
        If iMonat > 9 Then iMonat = 9
        ' The names are German and are written verbatim as header text. Changing them changes what
        ' the overview shows, but not how the cells are filled.
        i(1) = "Januar"
        ' Slots 1 to 12 are each filled by one statement before any header is written. That order
        ' matters because a header row may need any of them: with iStartMonat = 9 the four header
        ' reads are i(9), i(10), i(11) and i(12), and with iStartMonat = 1 they are i(1) to i(4).
        i(2) = "Februar"
        i(3) = "März"
        i(4) = "April"
        ' Mai is the row 1 header for iStartMonat = 5, the row 2 header for 4, the row 3 header
        ' for 3 and the row 4 header for 2. In general month m appears in row m - iStartMonat + 1,
        ' as long as that row number lies in 1 to 4.
        i(5) = "Mai"
        i(6) = "Juni"
        i(7) = "Juli"
        i(8) = "August"
        i(9) = "September"
        ' While iStartMonat stays in 1 to 9, Oktober can only appear in rows 2 to 4: row 2 with a
        ' start of 9, row 3 with 8, row 4 with 7. None of the last three names can ever head row
        ' 1, because row 1 reads i(iStartMonat) directly.
        i(10) = "Oktober"
        i(11) = "November"
        ' Dezember is read only by the row 4 header, and only when iStartMonat = 9, since that is
        ' the one start in 1 to 9 for which iStartMonat + 3 reaches 12.
        i(12) = "Dezember"

        ' Runs before any cell is touched. Each Select block below only ever sets Gold or
        ' LightGray and never sets a plain colour. So whatever BackColor a day cell has when no
        ' mark applies is the state this call leaves behind.
        TabellenfarbeReset()

        ' Header cell of row 1. It gets the same LightGray as a flagged day cell, with DarkBlue
        ' text to tell it apart.
        JahrUbersicht.jahrubersichtData100.BackColor = Color.LightGray
        ' ForeColor is set on the four header cells only. No day cell has its ForeColor assigned
        ' anywhere in this routine, so day text keeps whatever text colour its control already had
        ' before the call.
        JahrUbersicht.jahrubersichtData100.ForeColor = Color.DarkBlue
        ' i(iStartMonat) is the first month of the block. With iStartMonat = 1 this row is Januar.
        JahrUbersicht.jahrubersichtData100.Text = i(iStartMonat)

        ' Every day cell follows the same two steps. First the text comes from SonntagMarkieren
        ' applied to the stored entry. Then iSonntagMark is read as it stands right after that
        ' call. The call has to come before the Select; otherwise the colour would follow the
        ' previous day's mark instead of this day's. The row index of sJahrUbersichtDaten is the
        ' month number and the second index is the day.
        JahrUbersicht.jahrubersichtData101.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 1))

        ' Only 1 and 2 change the background. Any other value leaves this cell's BackColor as it
        ' was after TabellenfarbeReset.
        Select Case iSonntagMark

            ' Mark 1 gives a gold background.
            Case 1
                ' Case 1 and Case 2 exclude each other. So a single day cell receives at most one
                ' BackColor assignment per call of this routine, never Gold followed by LightGray
                ' or the reverse.
                JahrUbersicht.jahrubersichtData101.BackColor = Color.Gold

            ' Mark 2 gives a light grey background, the same grey used for the month header cells.
            Case 2
                ' A mark-2 day cell and a header cell end up with the same LightGray background.
                ' On screen they differ only in the text they carry and in the DarkBlue ForeColor,
                ' which only the headers get.
                JahrUbersicht.jahrubersichtData101.BackColor = Color.LightGray

        End Select

        ' From here to day 31 the pattern of day 1 repeats unchanged. Only the control number and
        ' the day index move together: control 1dd reads day dd of the first month.
        JahrUbersicht.jahrubersichtData102.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 2))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData102.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData102.BackColor = Color.LightGray
        End Select

        ' Worked example: with iStartMonat = 2 this cell reads sJahrUbersichtDaten(2, 3), the
        ' entry for 3 Februar, and the row 1 header above it reads Februar.
        JahrUbersicht.jahrubersichtData103.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 3))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData103.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData103.BackColor = Color.LightGray
        End Select

        ' The stored entry is passed to SonntagMarkieren as its only argument, and the return
        ' value goes to Text unchanged. So what a day cell shows is decided by that function and
        ' by the stored data, not by anything in this routine.
        JahrUbersicht.jahrubersichtData104.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 4))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData104.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData104.BackColor = Color.LightGray
        End Select

        ' Counting the header, jahrubersichtData105 is the sixth control of row 1 that this
        ' routine writes: 100 comes first, then 101 to 105 in day order. The rows are also filled
        ' strictly one after another, row 1 before row 2 and so on.
        JahrUbersicht.jahrubersichtData105.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 5))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData105.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData105.BackColor = Color.LightGray
        End Select

        ' No statement in this routine catches an exception. If the call for this cell throws,
        ' cells 100 to 105 already hold their new text and colours. This cell and every later cell
        ' up to 431 keep whatever they showed before the call.
        JahrUbersicht.jahrubersichtData106.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 6))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData106.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData106.BackColor = Color.LightGray
        End Select

        ' Control names encode position as a row digit followed by two day digits: 107 is row 1,
        ' day 7. Nothing in this routine checks that a control's name agrees with the indexes it
        ' reads, so keeping the name and the indexes in step is left to whoever edits these lines.
        JahrUbersicht.jahrubersichtData107.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 7))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData107.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData107.BackColor = Color.LightGray
        End Select

        ' With iStartMonat = 8 this cell shows the entry for 8 August, read from
        ' sJahrUbersichtDaten(8, 8).
        JahrUbersicht.jahrubersichtData108.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 8))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData108.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData108.BackColor = Color.LightGray
        End Select

        ' Day 9 is the last cell of row 1 whose day part carries a leading zero in the control
        ' name. From jahrubersichtData110 on, the last two digits are the day index itself.
        JahrUbersicht.jahrubersichtData109.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 9))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData109.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData109.BackColor = Color.LightGray
        End Select

        ' With iStartMonat = 1 this cell shows 10 Januar, from sJahrUbersichtDaten(1, 10).
        JahrUbersicht.jahrubersichtData110.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 10))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData110.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData110.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData111.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 11))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData111.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData111.BackColor = Color.LightGray
        End Select

        ' With iStartMonat = 4 this cell reads sJahrUbersichtDaten(4, 12), the 12 April entry.
        JahrUbersicht.jahrubersichtData112.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 12))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData112.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData112.BackColor = Color.LightGray
        End Select

        ' With iStartMonat = 7 this cell reads the entry for 13 Juli, sJahrUbersichtDaten(7, 13).
        JahrUbersicht.jahrubersichtData113.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 13))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData113.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData113.BackColor = Color.LightGray
        End Select

        ' This statement makes the 14th SonntagMarkieren call of row 1. Each call's result is used
        ' for exactly one Text and at most one BackColor, and is not kept anywhere else in this
        ' routine.
        JahrUbersicht.jahrubersichtData114.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 14))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData114.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData114.BackColor = Color.LightGray
        End Select

        ' With iStartMonat = 9 this cell reads sJahrUbersichtDaten(9, 15), the 15 September entry.
        ' The row 1 header written at the start of the row then reads September.
        JahrUbersicht.jahrubersichtData115.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 15))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData115.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData115.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData116.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 16))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData116.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData116.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData117.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 17))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData117.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData117.BackColor = Color.LightGray
        End Select

        ' The first index stays iStartMonat for every cell of row 1. Only the second index
        ' changes, counting from 1 up to 31; for this cell it is 18.
        JahrUbersicht.jahrubersichtData118.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 18))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData118.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData118.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData119.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 19))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData119.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData119.BackColor = Color.LightGray
        End Select

        ' With iStartMonat = 6 this cell shows the entry for 20 Juni, sJahrUbersichtDaten(6, 20).
        JahrUbersicht.jahrubersichtData120.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 20))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData120.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData120.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData121.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 21))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData121.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData121.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData122.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 22))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData122.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData122.BackColor = Color.LightGray
        End Select

        ' With iStartMonat = 3 this cell shows 23 März.
        JahrUbersicht.jahrubersichtData123.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 23))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData123.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData123.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData124.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 24))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData124.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData124.BackColor = Color.LightGray
        End Select

        ' Each day cell triggers exactly one SonntagMarkieren call. So one full pass of this
        ' routine makes 124 calls: 31 days in each of four rows, in row order and, within a row,
        ' in day order.
        JahrUbersicht.jahrubersichtData125.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 25))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData125.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData125.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData126.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 26))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData126.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData126.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData127.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 27))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData127.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData127.BackColor = Color.LightGray
        End Select

        ' Day 28 is the last index that exists in every month of every year. The three cells after
        ' this one follow the rule noted below for days 29 to 31.
        JahrUbersicht.jahrubersichtData128.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 28))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData128.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData128.BackColor = Color.LightGray
        End Select

        ' Days 29 to 31 are read for every month, whatever its length. What such a cell shows for
        ' a shorter month depends only on what sJahrUbersichtDaten holds at that position and on
        ' what SonntagMarkieren returns for it.
        JahrUbersicht.jahrubersichtData129.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 29))
        ' With iStartMonat = 2 this Select colours the 29 Februar cell from the mark that results
        ' for that entry, whether or not the year being shown has that date.
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData129.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData129.BackColor = Color.LightGray
        End Select

        ' No Februar has a 30th. Yet with iStartMonat = 2 this cell still shows whatever
        ' SonntagMarkieren returns for sJahrUbersichtDaten(2, 30) and is coloured by the resulting
        ' mark.
        JahrUbersicht.jahrubersichtData130.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 30))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData130.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData130.BackColor = Color.LightGray
        End Select

        ' Day 31 does not exist in April, Juni, September or November. With iStartMonat = 4 this
        ' cell still reads sJahrUbersichtDaten(4, 31).
        JahrUbersicht.jahrubersichtData131.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat, 31))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData131.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData131.BackColor = Color.LightGray
        End Select

        ' Row 2 starts here. The same layout applies, with every month index shifted by 1.
        JahrUbersicht.jahrubersichtData200.BackColor = Color.LightGray
        ' Row 2's header gets the same two colours as row 1's. In all four rows the header is
        ' coloured first and given its text afterwards.
        JahrUbersicht.jahrubersichtData200.ForeColor = Color.DarkBlue
        ' Second month of the block. With iStartMonat = 9 this is Oktober.
        JahrUbersicht.jahrubersichtData200.Text = i(iStartMonat + 1)

        ' Control 2dd reads day dd of month iStartMonat + 1. The control number and the month
        ' offset must stay in step; otherwise a day would appear in the wrong row.
        JahrUbersicht.jahrubersichtData201.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 1))
        ' With iStartMonat = 1 this is the 1 Februar entry, sJahrUbersichtDaten(2, 1).
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData201.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData201.BackColor = Color.LightGray
        End Select

        ' Same text-then-mark order as in row 1. The Select must follow the call that fills this
        ' cell.
        JahrUbersicht.jahrubersichtData202.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 2))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData202.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData202.BackColor = Color.LightGray
        End Select

        ' With iStartMonat = 5 the second month is Juni, so this cell reads sJahrUbersichtDaten(6,
        ' 3), the entry for 3 Juni.
        JahrUbersicht.jahrubersichtData203.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 3))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData203.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData203.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData204.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 4))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData204.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData204.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData205.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 5))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData205.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData205.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData206.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 6))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData206.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData206.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData207.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 7))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData207.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData207.BackColor = Color.LightGray
        End Select

        ' Rows 1 and 2 sit one month apart at every day. With iStartMonat = 3, cells
        ' jahrubersichtData108 and jahrubersichtData208 show 8 März and 8 April.
        JahrUbersicht.jahrubersichtData208.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 8))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData208.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData208.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData209.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 9))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData209.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData209.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData210.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 10))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData210.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData210.BackColor = Color.LightGray
        End Select

        ' With iStartMonat = 6 this cell shows 11 Juli, from sJahrUbersichtDaten(7, 11).
        JahrUbersicht.jahrubersichtData211.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 11))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData211.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData211.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData212.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 12))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData212.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData212.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData213.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 13))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData213.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData213.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData214.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 14))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData214.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData214.BackColor = Color.LightGray
        End Select

        ' With iStartMonat = 2 this cell reads sJahrUbersichtDaten(3, 15), the 15 März entry.
        JahrUbersicht.jahrubersichtData215.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 15))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData215.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData215.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData216.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 16))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData216.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData216.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData217.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 17))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData217.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData217.BackColor = Color.LightGray
        End Select

        ' Every row 2 cell uses the month index iStartMonat + 1. With the start in 1 to 9, this
        ' row therefore spans Februar to Oktober.
        JahrUbersicht.jahrubersichtData218.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 18))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData218.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData218.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData219.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 19))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData219.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData219.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData220.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 20))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData220.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData220.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData221.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 21))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData221.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData221.BackColor = Color.LightGray
        End Select

        ' With iStartMonat = 8 the second month is September, so this cell shows 22 September.
        JahrUbersicht.jahrubersichtData222.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 22))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData222.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData222.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData223.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 23))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData223.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData223.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData224.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 24))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData224.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData224.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData225.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 25))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData225.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData225.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData226.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 26))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData226.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData226.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData227.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 27))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData227.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData227.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData228.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 28))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData228.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData228.BackColor = Color.LightGray
        End Select

        ' With iStartMonat = 1 the second month is Februar, so this is the 29 Februar cell of row
        ' 2.
        JahrUbersicht.jahrubersichtData229.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 29))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData229.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData229.BackColor = Color.LightGray
        End Select

        ' Day 30 and day 31 of the second month are read even when that month is shorter, as in
        ' row 1.
        JahrUbersicht.jahrubersichtData230.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 30))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData230.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData230.BackColor = Color.LightGray
        End Select

        ' With iStartMonat = 3 the second month is April, so this cell shows what is stored at
        ' sJahrUbersichtDaten(4, 31), a day April does not have.
        JahrUbersicht.jahrubersichtData231.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 1, 31))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData231.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData231.BackColor = Color.LightGray
        End Select


        ' Row 3 starts here, with month offset 2.
        JahrUbersicht.jahrubersichtData300.BackColor = Color.LightGray
        ' Row 3's header colours match those of rows 1 and 2. Only the month index behind its Text
        ' differs.
        JahrUbersicht.jahrubersichtData300.ForeColor = Color.DarkBlue
        ' Third month of the block. With iStartMonat = 9 this is November.
        JahrUbersicht.jahrubersichtData300.Text = i(iStartMonat + 2)
        ' Control 3dd reads day dd of month iStartMonat + 2.
        JahrUbersicht.jahrubersichtData301.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 1))
        ' With iStartMonat = 1 this is 1 März, read from sJahrUbersichtDaten(3, 1).
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData301.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData301.BackColor = Color.LightGray
        End Select

        ' Same order as above. The mark read by the Select comes from the SonntagMarkieren call on
        ' the line before it.
        JahrUbersicht.jahrubersichtData302.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 2))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData302.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData302.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData303.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 3))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData303.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData303.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData304.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 4))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData304.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData304.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData305.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 5))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData305.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData305.BackColor = Color.LightGray
        End Select

        ' With iStartMonat = 4 the third month is Juni, so this cell reads the entry for 6 Juni.
        JahrUbersicht.jahrubersichtData306.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 6))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData306.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData306.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData307.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 7))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData307.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData307.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData308.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 8))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData308.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData308.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData309.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 9))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData309.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData309.BackColor = Color.LightGray
        End Select

        ' With iStartMonat = 7 the third month is September, so this cell reads
        ' sJahrUbersichtDaten(9, 10).
        JahrUbersicht.jahrubersichtData310.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 10))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData310.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData310.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData311.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 11))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData311.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData311.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData312.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 12))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData312.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData312.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData313.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 13))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData313.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData313.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData314.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 14))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData314.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData314.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData315.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 15))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData315.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData315.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData316.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 16))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData316.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData316.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData317.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 17))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData317.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData317.BackColor = Color.LightGray
        End Select

        ' Row 3's month index is iStartMonat + 2. With the start in 1 to 9, this row spans März to
        ' November.
        JahrUbersicht.jahrubersichtData318.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 18))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData318.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData318.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData319.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 19))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData319.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData319.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData320.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 20))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData320.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData320.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData321.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 21))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData321.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData321.BackColor = Color.LightGray
        End Select

        ' With iStartMonat = 2 this cell shows 22 April, sJahrUbersichtDaten(4, 22).
        JahrUbersicht.jahrubersichtData322.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 22))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData322.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData322.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData323.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 23))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData323.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData323.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData324.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 24))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData324.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData324.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData325.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 25))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData325.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData325.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData326.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 26))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData326.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData326.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData327.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 27))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData327.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData327.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData328.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 28))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData328.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData328.BackColor = Color.LightGray
        End Select

        ' With iStartMonat = 9 the third month is November, so this is the 29 November cell, read
        ' from sJahrUbersichtDaten(11, 29).
        JahrUbersicht.jahrubersichtData329.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 29))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData329.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData329.BackColor = Color.LightGray
        End Select

        ' Days 30 and 31 of the third month follow the same rule as days 29 to 31 in row 1.
        JahrUbersicht.jahrubersichtData330.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 30))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData330.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData330.BackColor = Color.LightGray
        End Select

        ' With iStartMonat = 4 the third month is Juni, which has no 31st. The cell still gets the
        ' text SonntagMarkieren makes from sJahrUbersichtDaten(6, 31).
        JahrUbersicht.jahrubersichtData331.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 2, 31))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData331.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData331.BackColor = Color.LightGray
        End Select

        ' Row 4, the last row of the block, with month offset 3.
        JahrUbersicht.jahrubersichtData400.BackColor = Color.LightGray
        ' The row 4 header gets its colours before its text. If i(iStartMonat + 3) is out of
        ' range, this header has already turned LightGray and DarkBlue, while its text and all row
        ' 4 day cells keep what they showed before.
        JahrUbersicht.jahrubersichtData400.ForeColor = Color.DarkBlue
        ' i(iStartMonat + 3) is the highest month index read in this routine. iStartMonat = 9
        ' gives i(12) = Dezember, and any larger start runs past the end of i.
        JahrUbersicht.jahrubersichtData400.Text = i(iStartMonat + 3)

        ' Control 4dd reads day dd of month iStartMonat + 3. With iStartMonat = 1 this is April,
        ' so jahrubersichtData401 shows 1 April's entry.
        JahrUbersicht.jahrubersichtData401.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 1))
        ' With iStartMonat = 9 the fourth month is Dezember, so this cell reads
        ' sJahrUbersichtDaten(12, 1). For any start in 1 to 9, 12 is the largest month index this
        ' routine passes to sJahrUbersichtDaten.
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData401.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData401.BackColor = Color.LightGray
        End Select

        ' Same order as in the other rows: text first, then the Select on the mark that call
        ' produced.
        JahrUbersicht.jahrubersichtData402.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 2))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData402.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData402.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData403.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 3))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData403.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData403.BackColor = Color.LightGray
        End Select

        ' With iStartMonat = 5 the fourth month is August, so this cell shows 4 August.
        JahrUbersicht.jahrubersichtData404.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 4))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData404.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData404.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData405.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 5))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData405.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData405.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData406.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 6))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData406.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData406.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData407.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 7))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData407.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData407.BackColor = Color.LightGray
        End Select

        ' Row 4 spans April to Dezember when the start lies in 1 to 9, because its month index is
        ' iStartMonat + 3.
        JahrUbersicht.jahrubersichtData408.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 8))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData408.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData408.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData409.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 9))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData409.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData409.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData410.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 10))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData410.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData410.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData411.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 11))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData411.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData411.BackColor = Color.LightGray
        End Select

        ' With iStartMonat = 1 this cell reads sJahrUbersichtDaten(4, 12), the entry for 12 April.
        JahrUbersicht.jahrubersichtData412.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 12))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData412.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData412.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData413.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 13))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData413.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData413.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData414.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 14))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData414.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData414.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData415.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 15))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData415.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData415.BackColor = Color.LightGray
        End Select

        ' With iStartMonat = 6 the fourth month is September, so this cell shows 16 September.
        JahrUbersicht.jahrubersichtData416.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 16))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData416.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData416.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData417.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 17))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData417.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData417.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData418.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 18))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData418.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData418.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData419.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 19))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData419.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData419.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData420.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 20))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData420.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData420.BackColor = Color.LightGray
        End Select

        ' With iStartMonat = 9 this cell shows 21 Dezember, read from sJahrUbersichtDaten(12, 21).
        JahrUbersicht.jahrubersichtData421.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 21))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData421.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData421.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData422.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 22))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData422.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData422.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData423.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 23))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData423.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData423.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData424.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 24))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData424.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData424.BackColor = Color.LightGray
        End Select

        ' With iStartMonat = 4 the fourth month is Juli, so this cell reads the 25 Juli entry.
        JahrUbersicht.jahrubersichtData425.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 25))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData425.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData425.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData426.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 26))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData426.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData426.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData427.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 27))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData427.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData427.BackColor = Color.LightGray
        End Select

        JahrUbersicht.jahrubersichtData428.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 28))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData428.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData428.BackColor = Color.LightGray
        End Select

        ' Days 29 to 31 of the fourth month are read and shown regardless of the month's length.
        JahrUbersicht.jahrubersichtData429.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 29))
        ' With iStartMonat = 8 the fourth month is November, so this cell shows 29 November.
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData429.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData429.BackColor = Color.LightGray
        End Select

        ' With iStartMonat = 3 the fourth month is Juni: day 30 exists, but the day 31 cell that
        ' follows reads an index Juni does not have.
        JahrUbersicht.jahrubersichtData430.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 30))
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData430.BackColor = Color.Gold
            Case 2
                JahrUbersicht.jahrubersichtData430.BackColor = Color.LightGray
        End Select

        ' Last cell of the block. No cell outside rows 1 to 4 and days 0 to 31 is touched by this
        ' routine.
        JahrUbersicht.jahrubersichtData431.Text = SonntagMarkieren(sJahrUbersichtDaten(iStartMonat + 3, 31))
        ' After this final Select the routine has written 128 Text values, four headers plus 124
        ' day cells, and at most 124 day-cell BackColor values. iStartMonat is only read here,
        ' although it is passed ByRef.
        Select Case iSonntagMark
            Case 1
                JahrUbersicht.jahrubersichtData431.BackColor = Color.Gold
            Case 2
                ' iSonntagMark is not declared in this routine. After it returns, that variable
                ' still holds the value seen for day 31 of the fourth month, for any other code
                ' that reads it.
                JahrUbersicht.jahrubersichtData431.BackColor = Color.LightGray
        End Select

    End Sub

End Module
End Namespace
