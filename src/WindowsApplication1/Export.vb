' A form for choosing which summary of the year's records to export, gated by a license check.
' Three group buttons (Option7, Option8, Option10) decide which sub-options are enabled, and the
' CheckedChanged handlers keep Combo1 and the labels enabled only when the chosen sub-option needs
' a category. Command1_Click reads the combination, calls the matching Z routine, and then always
' calls Zwischenablage and UbersichtLesenAnzeigen before closing. The form shares state with other
' code through sKategorieNamen, sMonName, sJahr and iBeschriftung.
Option Strict Off
Option Explicit On

Namespace WindowsApplication1
Friend Class Export
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Escape (code 27) closes the form. The character is written back unchanged, and a code of 0
	''' would mark the key as handled.
	''' </summary>
	Private Sub Check1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Check1.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 27 Then
			Me.Close()
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' LizPrufen is called up to twice. A result of 0 or 2 rejects the export with the same
		' message, and any other value lets it continue.
		If LizPrufen() = 0 Then
			MessageBox.Show("Der Datenexport ist nur für lizenzierte Anwender möglich!", "Linzenzinformation Zeiterfassungsprogramm")
			Exit Sub
		ElseIf LizPrufen() = 2 Then 
			MessageBox.Show("Der Datenexport ist nur für lizenzierte Anwender möglich!", "Linzenzinformation Zeiterfassungsprogramm")
			Exit Sub
		End If
		
		' The wait cursor is set before any work, so each early Exit Sub below resets it to
		' Default first.
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		
		' The checkbox state is stored as 1 or 0 in the shared iBeschriftung before any export
		' routine is called.
		If Check1.CheckState = System.Windows.Forms.CheckState.Checked Then
			iBeschriftung = 1
		Else
			iBeschriftung = 0
		End If
		Dim nrKategorie As Short
		
		' In the Option7 group, Option1 or Option2 picks one axis and Option3, Option4 or Option9
		' the other. Each pair calls exactly one routine; for example, Option2 with Option4 calls
		' ZMoUberzeit.
		If Option7.Checked Then
			If Option1.Checked And Option3.Checked Then
				ZWoArbeit()
			End If
			If Option2.Checked And Option3.Checked Then
				ZMoArbeit()
			End If
			If Option1.Checked And Option4.Checked Then
				ZWoUberzeit()
			End If
			If Option2.Checked And Option4.Checked Then
				ZMoUberzeit()
			End If
			
			' Categories are validated by looking up Combo1's selected index in sKategorieNamen. A
			' blank or whitespace name aborts before anything is exported.
			If Option1.Checked And Option9.Checked Then
				If Trim(sKategorieNamen(Combo1.SelectedIndex)) = "" Then
					MessageBox.Show("Keine gültige Kategorie ausgewählt", "Falsche Eingabe")
					Me.Cursor = System.Windows.Forms.Cursors.Default
					Exit Sub
				End If
				' The index is saved, passed to the routine and then reapplied, so Combo1 shows
				' the same category afterwards even if the call changed the selection.
				nrKategorie = Combo1.SelectedIndex
				ZwoUkat(nrKategorie)
				Combo1.SelectedIndex = nrKategorie
			End If
			If Option2.Checked And Option9.Checked Then
				If Trim(sKategorieNamen(Combo1.SelectedIndex)) = "" Then
					MessageBox.Show("Keine gültige Kategorie ausgewählt", "Falsche Eingabe")
					Me.Cursor = System.Windows.Forms.Cursors.Default
					Exit Sub
				End If
				nrKategorie = Combo1.SelectedIndex
				ZmoUkat(nrKategorie)
				Combo1.SelectedIndex = nrKategorie
			End If
		End If
		
		' In the Option8 group only Option5 takes a category; Option6 calls ZKUberzeit without
		' one.
		If Option5.Checked And Option8.Checked Then
			If Trim(sKategorieNamen(Combo1.SelectedIndex)) = "" Then
				MessageBox.Show("Keine gültige Kategorie ausgewählt", "Falsche Eingabe")
				Me.Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
			nrKategorie = Combo1.SelectedIndex
			ZKaArbeit(nrKategorie)
			Combo1.SelectedIndex = nrKategorie
		End If
		
		If Option6.Checked And Option8.Checked Then
			ZKUberzeit()
		End If
		' In the Option10 group, Option11 and Option12 need no category. Option13 checks the
		' category and then passes the index directly, without the save and restore used above.
		If Option10.Checked And Option11.Checked Then
			ZTotal()
		End If
		If Option10.Checked And Option12.Checked Then
			ZtoKatUkat()
		End If
		If Option10.Checked And Option13.Checked Then
			If Trim(sKategorieNamen(Combo1.SelectedIndex)) = "" Then
				MessageBox.Show("Keine gültige Kategorie ausgewählt", "Falsche Eingabe")
				Me.Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
			ZtoUkat(Combo1.SelectedIndex)
		End If
		
		' These two calls run after any combination, including one that matched no routine.
		Zwischenablage()
		
		UbersichtLesenAnzeigen()
		
		' The cursor is reset after Close, so it is Default for the next time the form is shown.
		Me.Close()
		Me.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Me.Close()
	End Sub
	
	''' <summary>
	''' Items are cleared on close because Export_Load adds them again on every load.
	''' </summary>
	Private Sub Export_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		Combo1.Items.Clear()
	End Sub
	
	Private Sub Export_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Month abbreviations fill slots 1 to 12, so month numbers index the array directly and
		' slot 0 is not set here.
		sMonName(1) = "Jan"
		sMonName(2) = "Feb"
		sMonName(3) = "Mrz"
		sMonName(4) = "Apr"
		sMonName(5) = "Mai"
		sMonName(6) = "Jun"
		sMonName(7) = "Jul"
		sMonName(8) = "Aug"
		sMonName(9) = "Sep"
		sMonName(10) = "Okt"
		sMonName(11) = "Nov"
		sMonName(12) = "Dez"
		
		Me.Text = sJahr & " in die Zwischenablage übertragen"
		
		Dim nr As Short
		
		' Only the twelve slots 0 to 11 are scanned, and blank names are skipped, so the combo
		' lists only categories that have a name.
		For nr = 0 To 11
			If Trim(sKategorieNamen(nr)) <> "" Then
				Combo1.Items.Add((sKategorieNamen(nr)))
			End If
		Next nr
		' The disabled controls match the Option7 group, which is selected below, so the form
		' opens with month and week sub-options available.
		Frame2.Enabled = False
		Option3.Checked = True
		Option11.Checked = True
		
		Option5.Enabled = False
		Option6.Enabled = False
		Option11.Enabled = False
		Option12.Enabled = False
		Option13.Enabled = False
		Combo1.Enabled = False
		Combo1.SelectedIndex = 0
		Label2.Enabled = False
		Label3.Enabled = False
		Label4.Enabled = False
		
		' Setting Checked raises CheckedChanged only if the value changes, so Option7's handler
		' may or may not run here.
		Check1.Checked = True
		Option7.Checked = True
		Option1.Checked = True
		Option3.Checked = True
		Option5.Checked = True
		Option11.Checked = True
		Option14.Checked = True
	End Sub
	
	''' <summary>
	''' Each handler acts only when its button becomes checked. The newly checked button sets the
	''' enable state, and the one losing its check does nothing.
	''' </summary>
	Private Sub Option10_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option10.CheckedChanged
		If eventSender.Checked Then
			Option11.Enabled = True
			Option12.Enabled = True
			Option13.Enabled = True
			If Option13.Checked Then
				Combo1.Enabled = True
				Label4.Enabled = True
			Else
				Combo1.Enabled = False
				Label4.Enabled = False
			End If
			' Disabling both other groups' frames and buttons leaves only Option11 to Option13
			' usable.
			Frame1.Enabled = False
			Frame2.Enabled = False
			Frame3.Enabled = False
			Option1.Enabled = False
			Option2.Enabled = False
			Option3.Enabled = False
			Option4.Enabled = False
			Option5.Enabled = False
			Option6.Enabled = False
			Option9.Enabled = False
			Label2.Enabled = False
			Label3.Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' Total export needs no category, so the combo is disabled.
	''' </summary>
	Private Sub Option11_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option11.CheckedChanged
		If eventSender.Checked Then
			Combo1.Enabled = False
			Label4.Enabled = False
		End If
	End Sub
	
	Private Sub Option12_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option12.CheckedChanged
		If eventSender.Checked Then
			Combo1.Enabled = False
			Label4.Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' Option13 is the only Option10 sub-option that reads Combo1.
	''' </summary>
	Private Sub Option13_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option13.CheckedChanged
		If eventSender.Checked Then
			Combo1.Enabled = True
			Label4.Enabled = True
		End If
	End Sub
	
	''' <summary>
	''' Option3 and Option4 exports do not use the category, unlike Option9.
	''' </summary>
	Private Sub Option3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option3.CheckedChanged
        If eventSender.Checked Then
            Combo1.Enabled = False
            Label4.Enabled = False
        End If
    End Sub
	
	Private Sub Option4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option4.CheckedChanged
		If eventSender.Checked Then
			Combo1.Enabled = False
			Label4.Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' Option5 passes Combo1's index to ZKaArbeit, so the combo is enabled.
	''' </summary>
	Private Sub Option5_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option5.CheckedChanged
		If eventSender.Checked Then
			Combo1.Enabled = True
			Label4.Enabled = True
		End If
	End Sub
	
	Private Sub Option6_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option6.CheckedChanged
		If eventSender.Checked Then
			Combo1.Enabled = False
			Label4.Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' Enables the Option7 group and disables the Option8 and Option10 sub-options. The combo
	''' follows Option9, the only Option7 sub-option that takes a category.
	''' </summary>
	Private Sub Option7_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option7.CheckedChanged
		If eventSender.Checked Then
			Frame2.Enabled = False
			Option5.Enabled = False
			Option6.Enabled = False
			
			Option11.Enabled = False
			Option12.Enabled = False
			Option13.Enabled = False
			
			Label2.Enabled = False
			Label3.Enabled = False
			
			If Option9.Checked Then
				Combo1.Enabled = True
				Label4.Enabled = True
			Else
				Combo1.Enabled = False
				Label4.Enabled = False
			End If
			Frame1.Enabled = True
			Frame3.Enabled = True
			Option1.Enabled = True
			Option2.Enabled = True
			Option3.Enabled = True
			Option4.Enabled = True
			Option9.Enabled = True
		End If
	End Sub
	
	''' <summary>
	''' Enables Frame2 with Option5 and Option6, and the combo follows Option5. Frame1, Frame3 and
	''' the Option10 sub-options are disabled.
	''' </summary>
	Private Sub Option8_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option8.CheckedChanged
		If eventSender.Checked Then
			Frame2.Enabled = True
			Option5.Enabled = True
			Option6.Enabled = True
			
			If Option5.Checked Then
				Combo1.Enabled = True
				Label4.Enabled = True
			Else
				Combo1.Enabled = False
				Label4.Enabled = False
			End If
			Label2.Enabled = True
			Label3.Enabled = True
			
			Frame1.Enabled = False
			Frame3.Enabled = False
			Option1.Enabled = False
			Option2.Enabled = False
			Option3.Enabled = False
			Option4.Enabled = False
			Option9.Enabled = False
			
			Option11.Enabled = False
			Option12.Enabled = False
			Option13.Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' Option9 exports take a category, so the combo is enabled.
	''' </summary>
	Private Sub Option9_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option9.CheckedChanged
		If eventSender.Checked Then
			Combo1.Enabled = True
			Label4.Enabled = True
		End If
	End Sub

    ''' <summary>
    ''' The handler is empty, so checking Option14 or Option15 changes nothing on the form.
    ''' </summary>
    Private Sub Option14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option14.CheckedChanged
  
    End Sub

    Private Sub Option15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option15.CheckedChanged
      
    End Sub

    ''' <summary>
    ''' This also handles Option12.CheckedChanged but does nothing, so only Option12_CheckedChanged
    ''' changes the combo state for that button.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option12.CheckedChanged

    End Sub
End Class
End Namespace
