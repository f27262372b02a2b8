Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

Namespace Zeiterfassung
''' <summary>
''' Prints a ListView as a grid of header and cell rectangles, one page per PrintPage event. Pages
''' go down the rows of one column block first, then move right to the next block; MerkerZeile and
''' MerkerSpalte carry the position from one page to the next.
''' </summary>
Public Class PrintListView
    Private LV As ListView
    ''' <summary>
    ''' One width per column, indexed by column number and shared by the header and the cells.
    ''' </summary>
    Private SpaltenBreite As New List(Of Integer)
    ''' <summary>
    ''' Height of every header and item row.
    ''' </summary>
    Private TextHöhe As Integer
    Private OffsetSpalte As Integer
    Private OffsetZeile As Integer
    ''' <summary>
    ''' First column and first row of the current page; both return to 0 after the last page so a
    ''' new print or preview starts at the top left.
    ''' </summary>
    Private MerkerSpalte As Integer
    Private MerkerZeile As Integer
    Private kopfZeileText As String
    ''' <summary>
    ''' A value of 0 means the matching margin from the page settings is used.
    ''' </summary>
    Private leftOverride As Decimal = 0
    Private rightOverride As Decimal = 0
    Private topOverride As Decimal = 0
    Private bottomOverride As Decimal = 0
    ''' <summary>
    ''' Fill color of the header cells.
    ''' </summary>
    Public HeaderColor As Color = Color.LightGray

    ' Passt die Spaltgröße an und bestimmt die größe der Rechtecke die abgezeichnet werden beim Drucken
    Private Sub SizeColums()
        Using g As Graphics = LV.CreateGraphics
        Dim breite As Integer
        Dim ColSize As Integer

        'Bestimme die Spaltenbreite im Vorhinein
        SpaltenBreite.Clear()

        ' None and ScretchColumn copy the widths shown in the ListView and skip any measuring.
        Select Case asc
            Case SizeColumn.ScretchColumn, SizeColumn.None
                For Each spalte As ColumnHeader In LV.Columns
                    SpaltenBreite.Add(spalte.Width)
                Next
                Exit Sub
            Case SizeColumn.AutoSitze
                ' Bestimme Spaltenbreite nach breitestem Text
                For Each spalte As ColumnHeader In LV.Columns
                    ' Header text width plus 20 units of padding becomes the starting width of
                    ' each column.
                    ColSize = CInt(g.MeasureString(spalte.Text, LV.Font).Width + 20)
                    SpaltenBreite.Add(ColSize)
                Next
        End Select


        Dim spalteId As Integer
        For Each zeile As ListViewItem In LV.Items
            spalteId = 0
            ColSize = CInt(g.MeasureString(zeile.Text, LV.Font).Width + 20)
            If asc = SizeColumn.AutoSitze Then SpaltenBreite.Add(ColSize)
            ' A column widens only when a cell needs more than 20 units over its current width.
            ' Example: width 58, cell text 70 wide gives ColSize 90, and 78 < 90 sets 90; text 50
            ' wide gives 70, and the width stays 58.
            If SpaltenBreite.Item(spalteId) + 20 < ColSize Then SpaltenBreite.Item(spalteId) = ColSize

            ' SubItems(0) is the item text itself, so spalteId 0 lines up with the first column.
            For Each spalte As ListViewItem.ListViewSubItem In zeile.SubItems
                ColSize = CInt(g.MeasureString(spalte.Text, LV.Font).Width + 20)
                If SpaltenBreite.Item(spalteId) + 20 < ColSize Then SpaltenBreite.Item(spalteId) = ColSize

                spalteId += 1
            Next
        Next
        End Using
    End Sub

    'Enumerations
    Public Enum SizeColumn
        None
        ScretchColumn
        AutoSitze
    End Enum

    'Typedeclarations
    Private WithEvents PD As New PrintDocument
    Private PrintPrev As New PrintPreviewDialog
    Private printDialog As New PrintDialog


#Region "Properties"

    Private asc As SizeColumn = SizeColumn.None

    Public Property AutoSizeColumn() As SizeColumn
        Get
            Return asc
        End Get
        Set(ByVal value As SizeColumn)
            asc = value
            SizeColums()
        End Set
    End Property

    Public Property Landscape() As Boolean
        Get
            Return PD.DefaultPageSettings.Landscape
        End Get
        Set(ByVal value As Boolean)
            PD.DefaultPageSettings.Landscape = value
            SizeColums()
        End Set
    End Property

    Public Property kopfzeile() As String
        Get
            Return kopfZeileText
        End Get
        Set(ByVal value As String)
            kopfZeileText = value
        End Set
    End Property

    ''' <summary>
    ''' Margin overrides are in the same units as the page settings, hundredths of an inch; any
    ''' nonzero value replaces the page margin.
    ''' </summary>
    Public Property top() As Decimal
        Get
            Return topOverride
        End Get
        Set(ByVal value As Decimal)
            topOverride = value
        End Set
    End Property

    Public Property bottom() As Decimal
        Get
            Return bottomOverride
        End Get
        Set(ByVal value As Decimal)
            bottomOverride = value
        End Set
    End Property

    Public Property left() As Decimal
        Get
            Return leftOverride
        End Get
        Set(ByVal value As Decimal)
            leftOverride = value
        End Set
    End Property

    Public Property right() As Decimal
        Get
            Return rightOverride
        End Get
        Set(ByVal value As Decimal)
            rightOverride = value
        End Set
    End Property
#End Region


#Region "New"
    Public Sub New()
        'Nix zu tun
    End Sub

    Public Sub New(ByVal ListViewToPrint As ListView)
        LV = ListViewToPrint
        Dim g As Graphics = LV.CreateGraphics

        ' Height of a sample string plus 1, used as the fixed row height.
        TextHöhe = CInt(g.MeasureString("XyZ1!", LV.Font).Height + 1)
        SizeColums()
        SpaltenBreite.Add(0)
        g.Dispose()
    End Sub
#End Region


#Region "Delegates"
    ''' <summary>
    ''' The document is printed only when the dialog closes with OK.
    ''' </summary>
    Public Sub Print()
        printDialog.AllowSomePages = True
        printDialog.ShowHelp = True
        printDialog.Document = PD
        Dim n As DialogResult
        n = printDialog.ShowDialog()
        If n = DialogResult.OK Then
            PD.Print()
        End If
    End Sub

    ''' <summary>
    ''' The preview dialog renders by raising PrintPage for every page, so it relies on the Merker
    ''' reset at the end of the last page just like printing.
    ''' </summary>
    Public Sub Preview()
        PrintPrev.Document = PD
        PrintPrev.WindowState = FormWindowState.Normal

        PrintPrev.ShowDialog()
    End Sub
#End Region

#Region "PrintFunktion"
    Private Sub PD_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PD.PrintPage
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
        'Ausgabe auf richtige Seite schieben
        'Rand oben
        'Rand links

        Dim rand_links As Decimal = CType(PD.DefaultPageSettings.Margins.Left, Decimal)
        ' Because only nonzero values replace a margin, a margin of exactly 0 cannot be forced
        ' through the overrides.
        If leftOverride <> 0 Then
            rand_links = leftOverride
        End If

        Dim rand_rechts As Decimal = CType(PD.DefaultPageSettings.Margins.Right, Decimal)
        If rightOverride <> 0 Then
            rand_rechts = rightOverride
        End If

        Dim rand_oben As Decimal = CType(PD.DefaultPageSettings.Margins.Top, Decimal)
        If topOverride <> 0 Then
            rand_oben = topOverride
        End If

        Dim rand_unten As Decimal = CType(PD.DefaultPageSettings.Margins.Bottom, Decimal)
        If bottomOverride <> 0 Then
            rand_unten = bottomOverride
        End If

        'Druckbare breite berechnen
        Dim druckbare_breite As Integer = CType(CType(PD.DefaultPageSettings.Bounds.Width, Decimal) - (rand_rechts + rand_links), Integer)
        ' Druckbare Höhe berechnen
        Dim Druckbare_höhe As Decimal = CType(PD.DefaultPageSettings.Bounds.Height, Decimal) - (rand_oben + rand_unten)

        'für das Zentrieren
        Dim sformat As New StringFormat
        sformat.Alignment = StringAlignment.Near
        sformat.LineAlignment = StringAlignment.Center

        'Kopfzeilen drucken
        Dim rectHeader As New Rectangle

        Dim lauf_zeile As Integer
        Dim lauf_spalte As Integer
        Dim x As Integer = CType(rand_links, Integer)
        Dim y As Integer = CType(rand_oben, Integer)

        'kopfzeile Drucken
        Dim headerFont As New Font(LV.Font.Name, LV.Font.Size + 1, LV.Font.Style)
        ' The title is drawn 20 units above the top margin, so the header row can start right at
        ' the margin.
        e.Graphics.DrawString(kopfZeileText, headerFont, Brushes.Black, CType(rand_links, Single), CType(rand_oben - 20, Single))
        headerFont.Dispose()
        Do
            rectHeader = New Rectangle(x, y, SpaltenBreite.Item(lauf_spalte + MerkerSpalte), TextHöhe)
            Using headerBrush As New SolidBrush(HeaderColor)
                e.Graphics.FillRectangle(headerBrush, rectHeader)
            End Using
            If LV.GridLines = True Then
                e.Graphics.DrawRectangle(Pens.Black, rectHeader.X, rectHeader.Y, rectHeader.Width, rectHeader.Height)
            End If

            e.Graphics.DrawString(LV.Columns(lauf_spalte + MerkerSpalte).Text, LV.Font, Brushes.Black, rectHeader, sformat)
            x += SpaltenBreite.Item(lauf_spalte + MerkerSpalte)
            lauf_spalte += 1
        Loop Until lauf_spalte + MerkerSpalte > LV.Columns.Count - 1 Or (druckbare_breite + rand_links) < (x + SpaltenBreite.Item(lauf_spalte + MerkerSpalte - 1))

        '*********************
        'ListViewDaten drucken
        '*********************

        'Grafikobjekte definieren
        Dim rectItem As Rectangle
        Dim brush1 As SolidBrush
        Dim brush2 As SolidBrush

        'Zeichensetzen.
        x = CType(rand_links, Integer)
        lauf_spalte = 0
        lauf_zeile = 0

        Do
            lauf_zeile = 0
            ' Rows begin one row height below the top margin, under the header.
            y = CType(rand_oben + TextHöhe, Integer)

            'Spalten
            Do
                'Ausnahme falls ein item weniger Spalten enthält als die Listview
                If lauf_zeile + MerkerZeile < LV.Items.Count AndAlso LV.Items.Item(lauf_zeile + MerkerZeile).SubItems.Count > lauf_spalte + MerkerSpalte Then

                    rectItem = New Rectangle(x, y, SpaltenBreite.Item(lauf_spalte + MerkerSpalte), TextHöhe)
                    'Hintergrundfarbe bestimmen
                    If LV.Items(lauf_zeile + MerkerZeile).UseItemStyleForSubItems = True Then
                        brush1 = New SolidBrush(LV.Items(lauf_zeile + MerkerZeile).BackColor)
                        'Vordergrundfarbe bestimmen
                        brush2 = New SolidBrush(LV.Items(lauf_zeile + MerkerZeile).ForeColor)
                    Else
                        brush1 = New SolidBrush(LV.Items(lauf_zeile + MerkerZeile).SubItems(lauf_spalte + MerkerSpalte).BackColor)
                        'Vordergrundfarbe bestimmen
                        brush2 = New SolidBrush(LV.Items(lauf_zeile + MerkerZeile).SubItems(lauf_spalte + MerkerSpalte).ForeColor)
                    End If

                    e.Graphics.FillRectangle(brush1, rectItem)
                    If LV.GridLines = True Then
                        Using gridPen As New Pen(LV.ForeColor)
                            e.Graphics.DrawRectangle(gridPen, rectItem)
                        End Using
                    End If


                    ' The text alignment follows the column's TextAlign, while the header was
                    ' drawn left-aligned.
                    Select Case LV.Columns.Item(lauf_spalte + MerkerSpalte).TextAlign
                        Case HorizontalAlignment.Center
                            sformat.Alignment = StringAlignment.Center
                        Case HorizontalAlignment.Left
                            sformat.Alignment = StringAlignment.Near
                        Case HorizontalAlignment.Right
                            sformat.Alignment = StringAlignment.Far
                    End Select

                    e.Graphics.DrawString(LV.Items.Item(lauf_zeile + MerkerZeile).SubItems(lauf_spalte + MerkerSpalte).Text, LV.Font, brush2, CType(rectItem, RectangleF), sformat)
                    brush1.Dispose()
                    brush2.Dispose()
                End If

                y += TextHöhe
                lauf_zeile += 1
            Loop Until Druckbare_höhe + rand_oben < (y + TextHöhe) Or lauf_zeile + MerkerZeile >= LV.Items.Count

            x += SpaltenBreite.Item(lauf_spalte + MerkerSpalte)
            lauf_spalte += 1
        Loop Until lauf_spalte + MerkerSpalte >= LV.Columns.Count Or druckbare_breite + rand_links < (x + SpaltenBreite.Item(lauf_spalte + MerkerSpalte - 1))
        'jetzt entscheiden ob weitergedruckt werden muss.
        If lauf_spalte + MerkerSpalte = LV.Columns.Count And lauf_zeile + MerkerZeile >= LV.Items.Count Then
            'Gibt es keine neuen Spalten und Zeilen leere ich den Merker
            e.HasMorePages = False
            MerkerZeile = 0
            MerkerSpalte = 0
            lauf_spalte = 0
            lauf_zeile = 0
        ElseIf lauf_zeile + MerkerZeile < LV.Items.Count Then
            MerkerZeile = lauf_zeile + MerkerZeile
            e.HasMorePages = True
        ElseIf MerkerSpalte = lauf_spalte < LV.Columns.Count Then
            ' This branch moves past the columns printed on this page and starts again from the
            ' first row.
            MerkerSpalte = lauf_spalte + MerkerSpalte
            MerkerZeile = 0
            e.HasMorePages = True
        Else
        End If

    End Sub
#End Region

End Class
End Namespace
