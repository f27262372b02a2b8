Option Strict Off
Option Explicit On
Namespace WindowsApplication1
Partial Public Class Einstellungen
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' The handlers of fields _3 to _7 repeat this logic with only the field name changed. Every
	''' rule change has to be made in all six.
	''' </summary>
	Private Sub einstellungenStdEingabe_2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles einstellungenStdEingabe_2.KeyPress
		
		Dim keyAscii As Short = Asc(eventArgs.KeyChar)
		Dim EingabeTMP As String
		Dim Zeichen As String
		Dim Anzeige As String
		Dim Zahl As Short
		
		EingabeTMP = vbNullString
		
		Anzeige = "1234567890:" 'Es sind nur Zahlen und der Doppelpunkt im Textfeld erlaubt.
		
		If keyAscii = Asc(".") Or keyAscii = Asc(",") Then 'Bei der Eingabe eines Punktes oder Kommas als
			' 58 is the ASCII code of the colon. The swap happens before EingabeTMP is built, so
			' the preview and all later checks already see the colon.
			keyAscii = 58 'Dezimaltrennzeichen bei der Zeiteingabe wird automatisch ein
		End If 'Doppelpunkt gesetzt.
		
		' The part after the inserted character skips SelectionLength characters, so a selected
		' range is replaced rather than kept.
		If (einstellungenStdEingabe_2.SelectionStart >= 1 And einstellungenStdEingabe_2.SelectionStart < Len(einstellungenStdEingabe_2.Text)) Then  _
			EingabeTMP = Strings.Left(einstellungenStdEingabe_2.Text, einstellungenStdEingabe_2.SelectionStart) & Chr(keyAscii) & Strings.Right(einstellungenStdEingabe_2.Text, Len(einstellungenStdEingabe_2.Text) - einstellungenStdEingabe_2.SelectionStart - einstellungenStdEingabe_2.SelectionLength)
		'  Den EingabeTMP-String erzeugen. Letzterer setzt sich aus dem momentanen
		'  Zeichen, zuzüglich des bereits eingegebenen, zusammen.
		If einstellungenStdEingabe_2.SelectionStart = 0 Then EingabeTMP = Chr(keyAscii) & Strings.Right(einstellungenStdEingabe_2.Text, Len(einstellungenStdEingabe_2.Text) - einstellungenStdEingabe_2.SelectionStart - einstellungenStdEingabe_2.SelectionLength) 'Das Zeichen soll am Feldanfang stehen.
		' On an empty field SelectionStart is 0 and equals Len, so both the start branch and this
		' one run, and each yields just the typed character. This branch ignores SelectionLength,
		' which is always 0 when the caret is at the end.
		If einstellungenStdEingabe_2.SelectionStart = Len(einstellungenStdEingabe_2.Text) Then EingabeTMP = einstellungenStdEingabe_2.Text & Chr(keyAscii) 'Das Zeichen soll am Feldende stehen.
		
		If einstellungenStdEingabe_2.SelectedText = "" Then
			' With no selection, a second colon is never accepted.
			If InStr(einstellungenStdEingabe_2.Text, ":") <> 0 Then Anzeige = "1234567890" 'Nur Zahlen erlaubt, wenn bereits ein Doppelpunkt vorhanden ist.
			If InStr(einstellungenStdEingabe_2.Text, ":") > 0 Then
				' This applies only with no selection and a colon already present. The new text
				' may be at most two characters longer than the colon's one-based position, so the
				' minutes stay at two digits. With "8:30" the colon is at 2, and one more
				' character makes a length of 5, which is more than 4.
				If Len(einstellungenStdEingabe_2.Text & Chr(keyAscii)) > InStr(einstellungenStdEingabe_2.Text, ":") + 2 Then
					' SelectionStart is zero-based and InStr is one-based, so the caret is behind
					' the colon when SelectionStart >= its position. In "8:30" caret positions 2
					' to 4 are refused, while 0 and 1 still let an hour digit in.
					If einstellungenStdEingabe_2.SelectionStart >= InStr(einstellungenStdEingabe_2.Text, ":") Then Anzeige = ""
				End If
			End If
			' Five characters is the length of HH:MM. The typed character counts here even for
			' Backspace, which the final test lets through anyway.
			If Len(einstellungenStdEingabe_2.Text & Chr(keyAscii)) > 5 Then Anzeige = ""
		Else
			' A selection that contains the colon removes it on replacement, so a new colon is
			' allowed here. No length limit is checked in this branch.
			If InStr(einstellungenStdEingabe_2.SelectedText, ":") > 0 Then
				Anzeige = "1234567890:"
			Else
				Anzeige = "1234567890" 'Nur Zahlen erlaubt, wenn kein Doppelpunkt markiert ist.
			End If
			' This overrides the previous branch. With exactly the colon selected, only a colon
			' (or a dot or comma already turned into one) is accepted, so a digit cannot replace
			' it.
			If einstellungenStdEingabe_2.SelectedText = ":" Then Anzeige = ":" 'Der Doppelpunkt kann überschrieben werden, wenn dieser selektiert wird.
		End If
		
		' A result of exactly 2400 passes, so 24:00 is the largest accepted value. The check runs
		' on EingabeTMP, the text as it would look after the key, not on the current text.
		If AnzeigeVal(EingabeTMP) > 2400 Then 'Die Stundenzahl ist zu groß.
			Anzeige = ""
			Zahl = 1
		End If
		
		' The fraction left after dividing by 100 is the last two digits as a share of a hundred,
		' so a value of 1275 gives 12.75 - 12 = 0.75 and is refused. The bound is 0.599 and not
		' 0.6 because in double arithmetic 1260 / 100 - 12 comes out as 0.59999999999999964, which
		' a test against 0.6 would let through. A value ending in 59 gives 0.59 and still passes.
		If (AnzeigeVal(EingabeTMP) / 100 - Int(AnzeigeVal(EingabeTMP) / 100)) > 0.599 Then 'Fehler bei zweistelliger Minuteneingabe: Die Zahl muss
			Anzeige = "" 'kleiner 60 sein. Alle Zahlen, die größer sind, werden mit keyAscii = 0
			Zahl = 1 'zunichte gemacht.
		End If
		
		Zeichen = Chr(keyAscii) 'Das Zeichen so lange verwerfen, wie es nicht in der "erlaubt"-Anzeige steht
		' Backspace and the other control characters (such as the editing shortcuts) pass this test
		' whatever Anzeige holds. A field whose preview fails the range
		' checks can still be shortened, and no beep or message follows.
		If InStr(Anzeige, Zeichen) <> 0 Or keyAscii < 32 Then 'und kein Steuerzeichen ist.
			'nix
		Else
			' Zahl stays 0 unless a range check fired. A range error therefore gets the message
			' box, and a character that is merely not allowed gets only a beep.
			If Zahl = 1 Then 'Falls ein Fehler ausgelöst wurde, eine Meldung anzeigen.
				Zahl = MsgBox("Die Stundenzahl '" & EingabeTMP & "' ist ungültig!", MsgBoxStyle.Critical, "Fehler bei der Eingabe")
			Else
				Call Beep()
			End If
			keyAscii = 0
		End If
		
		' Writing KeyChar back is what makes a typed dot or comma arrive as a colon. For a refused
		' key it becomes Chr(0), and Handled = True keeps the TextBox from inserting anything.
		eventArgs.KeyChar = Chr(keyAscii)
		If keyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' Same rules as the handler of einstellungenStdEingabe_2; keep both in step.
	''' </summary>
	Private Sub einstellungenStdEingabe_3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles einstellungenStdEingabe_3.KeyPress
		
		Dim keyAscii As Short = Asc(eventArgs.KeyChar)
		Dim EingabeTMP As String
		Dim Zeichen As String
		Dim Anzeige As String
		Dim Zahl As Short
		
		EingabeTMP = vbNullString
		
		Anzeige = "1234567890:" 'Es sind nur Zahlen und der Doppelpunkt im Textfeld erlaubt.
		
		If keyAscii = Asc(".") Or keyAscii = Asc(",") Then 'Bei der Eingabe eines Punktes oder Kommas als
			keyAscii = 58 'Dezimaltrennzeichen bei der Zeiteingabe wird automatisch ein
		End If 'Doppelpunkt gesetzt.
		
		If (einstellungenStdEingabe_3.SelectionStart >= 1 And einstellungenStdEingabe_3.SelectionStart < Len(einstellungenStdEingabe_3.Text)) Then  _
			EingabeTMP = Strings.Left(einstellungenStdEingabe_3.Text, einstellungenStdEingabe_3.SelectionStart) & Chr(keyAscii) & Strings.Right(einstellungenStdEingabe_3.Text, Len(einstellungenStdEingabe_3.Text) - einstellungenStdEingabe_3.SelectionStart - einstellungenStdEingabe_3.SelectionLength)
		'  Den EingabeTMP-String erzeugen. Letzterer setzt sich aus dem momentanen
		'  Zeichen, zuzüglich des bereits eingegebenen, zusammen.
		If einstellungenStdEingabe_3.SelectionStart = 0 Then EingabeTMP = Chr(keyAscii) & Strings.Right(einstellungenStdEingabe_3.Text, Len(einstellungenStdEingabe_3.Text) - einstellungenStdEingabe_3.SelectionStart - einstellungenStdEingabe_3.SelectionLength) 'Das Zeichen soll am Feldanfang stehen.
		If einstellungenStdEingabe_3.SelectionStart = Len(einstellungenStdEingabe_3.Text) Then EingabeTMP = einstellungenStdEingabe_3.Text & Chr(keyAscii) 'Das Zeichen soll am Feldende stehen.
		
		If einstellungenStdEingabe_3.SelectedText = "" Then
			If InStr(einstellungenStdEingabe_3.Text, ":") <> 0 Then Anzeige = "1234567890" 'Nur Zahlen erlaubt, wenn bereits ein Doppelpunkt vorhanden ist.
			If InStr(einstellungenStdEingabe_3.Text, ":") > 0 Then
				If Len(einstellungenStdEingabe_3.Text & Chr(keyAscii)) > InStr(einstellungenStdEingabe_3.Text, ":") + 2 Then
					If einstellungenStdEingabe_3.SelectionStart >= InStr(einstellungenStdEingabe_3.Text, ":") Then Anzeige = ""
				End If
			End If
			If Len(einstellungenStdEingabe_3.Text & Chr(keyAscii)) > 5 Then Anzeige = ""
		Else
			If InStr(einstellungenStdEingabe_3.SelectedText, ":") > 0 Then
				Anzeige = "1234567890:"
			Else
				Anzeige = "1234567890" 'Nur Zahlen erlaubt, wenn kein Doppelpunkt markiert ist.
			End If
			If einstellungenStdEingabe_3.SelectedText = ":" Then Anzeige = ":" 'Der Doppelpunkt kann überschrieben werden, wenn dieser selektiert wird.
		End If
		
		If AnzeigeVal(EingabeTMP) > 2400 Then 'Die Stundenzahl ist zu groß.
			Anzeige = ""
			Zahl = 1
		End If
		
		If (AnzeigeVal(EingabeTMP) / 100 - Int(AnzeigeVal(EingabeTMP) / 100)) > 0.599 Then 'Fehler bei zweistelliger Minuteneingabe: Die Zahl muss
			Anzeige = "" 'kleiner 60 sein. Alle Zahlen, die größer sind, werden mit keyAscii = 0
			Zahl = 1 'zunichte gemacht.
		End If
		
		Zeichen = Chr(keyAscii) 'Das Zeichen so lange verwerfen, wie es nicht in der "erlaubt"-Anzeige steht
		If InStr(Anzeige, Zeichen) <> 0 Or keyAscii < 32 Then 'und kein Steuerzeichen ist.
			'nix
		Else
			If Zahl = 1 Then 'Falls ein Fehler ausgelöst wurde, eine Meldung anzeigen.
				Zahl = MsgBox("Die Stundenzahl '" & EingabeTMP & "' ist ungültig!", MsgBoxStyle.Critical, "Fehler bei der Eingabe")
			Else
				Call Beep()
			End If
			keyAscii = 0
		End If
		
		eventArgs.KeyChar = Chr(keyAscii)
		If keyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' Same rules as the handler of einstellungenStdEingabe_2; keep both in step.
	''' </summary>
	Private Sub einstellungenStdEingabe_4_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles einstellungenStdEingabe_4.KeyPress
		
		Dim keyAscii As Short = Asc(eventArgs.KeyChar)
		Dim EingabeTMP As String
		Dim Zeichen As String
		Dim Anzeige As String
		Dim Zahl As Short
		
		EingabeTMP = vbNullString
		
		Anzeige = "1234567890:" 'Es sind nur Zahlen und der Doppelpunkt im Textfeld erlaubt.
		
		If keyAscii = Asc(".") Or keyAscii = Asc(",") Then 'Bei der Eingabe eines Punktes oder Kommas als
			keyAscii = 58 'Dezimaltrennzeichen bei der Zeiteingabe wird automatisch ein
		End If 'Doppelpunkt gesetzt.
		
		If (einstellungenStdEingabe_4.SelectionStart >= 1 And einstellungenStdEingabe_4.SelectionStart < Len(einstellungenStdEingabe_4.Text)) Then  _
			EingabeTMP = Strings.Left(einstellungenStdEingabe_4.Text, einstellungenStdEingabe_4.SelectionStart) & Chr(keyAscii) & Strings.Right(einstellungenStdEingabe_4.Text, Len(einstellungenStdEingabe_4.Text) - einstellungenStdEingabe_4.SelectionStart - einstellungenStdEingabe_4.SelectionLength)
		'  Den EingabeTMP-String erzeugen. Letzterer setzt sich aus dem momentanen
		'  Zeichen, zuzüglich des bereits eingegebenen, zusammen.
		If einstellungenStdEingabe_4.SelectionStart = 0 Then EingabeTMP = Chr(keyAscii) & Strings.Right(einstellungenStdEingabe_4.Text, Len(einstellungenStdEingabe_4.Text) - einstellungenStdEingabe_4.SelectionStart - einstellungenStdEingabe_4.SelectionLength) 'Das Zeichen soll am Feldanfang stehen.
		If einstellungenStdEingabe_4.SelectionStart = Len(einstellungenStdEingabe_4.Text) Then EingabeTMP = einstellungenStdEingabe_4.Text & Chr(keyAscii) 'Das Zeichen soll am Feldende stehen.
		
		If einstellungenStdEingabe_4.SelectedText = "" Then
			If InStr(einstellungenStdEingabe_4.Text, ":") <> 0 Then Anzeige = "1234567890" 'Nur Zahlen erlaubt, wenn bereits ein Doppelpunkt vorhanden ist.
			If InStr(einstellungenStdEingabe_4.Text, ":") > 0 Then
				If Len(einstellungenStdEingabe_4.Text & Chr(keyAscii)) > InStr(einstellungenStdEingabe_4.Text, ":") + 2 Then
					If einstellungenStdEingabe_4.SelectionStart >= InStr(einstellungenStdEingabe_4.Text, ":") Then Anzeige = ""
				End If
			End If
			If Len(einstellungenStdEingabe_4.Text & Chr(keyAscii)) > 5 Then Anzeige = ""
		Else
			If InStr(einstellungenStdEingabe_4.SelectedText, ":") > 0 Then
				Anzeige = "1234567890:"
			Else
				Anzeige = "1234567890" 'Nur Zahlen erlaubt, wenn kein Doppelpunkt markiert ist.
			End If
			If einstellungenStdEingabe_4.SelectedText = ":" Then Anzeige = ":" 'Der Doppelpunkt kann überschrieben werden, wenn dieser selektiert wird.
		End If
		
		If AnzeigeVal(EingabeTMP) > 2400 Then 'Die Stundenzahl ist zu groß.
			Anzeige = ""
			Zahl = 1
		End If
		
		If (AnzeigeVal(EingabeTMP) / 100 - Int(AnzeigeVal(EingabeTMP) / 100)) > 0.599 Then 'Fehler bei zweistelliger Minuteneingabe: Die Zahl muss
			Anzeige = "" 'kleiner 60 sein. Alle Zahlen, die größer sind, werden mit keyAscii = 0
			Zahl = 1 'zunichte gemacht.
		End If
		
		Zeichen = Chr(keyAscii) 'Das Zeichen so lange verwerfen, wie es nicht in der "erlaubt"-Anzeige steht
		If InStr(Anzeige, Zeichen) <> 0 Or keyAscii < 32 Then 'und kein Steuerzeichen ist.
			'nix
		Else
			If Zahl = 1 Then 'Falls ein Fehler ausgelöst wurde, eine Meldung anzeigen.
				Zahl = MsgBox("Die Stundenzahl '" & EingabeTMP & "' ist ungültig!", MsgBoxStyle.Critical, "Fehler bei der Eingabe")
			Else
				Call Beep()
			End If
			keyAscii = 0
		End If
		
		eventArgs.KeyChar = Chr(keyAscii)
		If keyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' Same rules as the handler of einstellungenStdEingabe_2; keep both in step.
	''' </summary>
	Private Sub einstellungenStdEingabe_5_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles einstellungenStdEingabe_5.KeyPress
		
		Dim keyAscii As Short = Asc(eventArgs.KeyChar)
		Dim EingabeTMP As String
		Dim Zeichen As String
		Dim Anzeige As String
		Dim Zahl As Short
		
		EingabeTMP = vbNullString
		
		Anzeige = "1234567890:" 'Es sind nur Zahlen und der Doppelpunkt im Textfeld erlaubt.
		
		If keyAscii = Asc(".") Or keyAscii = Asc(",") Then 'Bei der Eingabe eines Punktes oder Kommas als
			keyAscii = 58 'Dezimaltrennzeichen bei der Zeiteingabe wird automatisch ein
		End If 'Doppelpunkt gesetzt.
		
		If (einstellungenStdEingabe_5.SelectionStart >= 1 And einstellungenStdEingabe_5.SelectionStart < Len(einstellungenStdEingabe_5.Text)) Then  _
			EingabeTMP = Strings.Left(einstellungenStdEingabe_5.Text, einstellungenStdEingabe_5.SelectionStart) & Chr(keyAscii) & Strings.Right(einstellungenStdEingabe_5.Text, Len(einstellungenStdEingabe_5.Text) - einstellungenStdEingabe_5.SelectionStart - einstellungenStdEingabe_5.SelectionLength)
		'  Den EingabeTMP-String erzeugen. Letzterer setzt sich aus dem momentanen
		'  Zeichen, zuzüglich des bereits eingegebenen, zusammen.
		If einstellungenStdEingabe_5.SelectionStart = 0 Then EingabeTMP = Chr(keyAscii) & Strings.Right(einstellungenStdEingabe_5.Text, Len(einstellungenStdEingabe_5.Text) - einstellungenStdEingabe_5.SelectionStart - einstellungenStdEingabe_5.SelectionLength) 'Das Zeichen soll am Feldanfang stehen.
		If einstellungenStdEingabe_5.SelectionStart = Len(einstellungenStdEingabe_5.Text) Then EingabeTMP = einstellungenStdEingabe_5.Text & Chr(keyAscii) 'Das Zeichen soll am Feldende stehen.
		
		If einstellungenStdEingabe_5.SelectedText = "" Then
			If InStr(einstellungenStdEingabe_5.Text, ":") <> 0 Then Anzeige = "1234567890" 'Nur Zahlen erlaubt, wenn bereits ein Doppelpunkt vorhanden ist.
			If InStr(einstellungenStdEingabe_5.Text, ":") > 0 Then
				If Len(einstellungenStdEingabe_5.Text & Chr(keyAscii)) > InStr(einstellungenStdEingabe_5.Text, ":") + 2 Then
					If einstellungenStdEingabe_5.SelectionStart >= InStr(einstellungenStdEingabe_5.Text, ":") Then Anzeige = ""
				End If
			End If
			If Len(einstellungenStdEingabe_5.Text & Chr(keyAscii)) > 5 Then Anzeige = ""
		Else
			If InStr(einstellungenStdEingabe_5.SelectedText, ":") > 0 Then
				Anzeige = "1234567890:"
			Else
				Anzeige = "1234567890" 'Nur Zahlen erlaubt, wenn kein Doppelpunkt markiert ist.
			End If
			If einstellungenStdEingabe_5.SelectedText = ":" Then Anzeige = ":" 'Der Doppelpunkt kann überschrieben werden, wenn dieser selektiert wird.
		End If
		
		If AnzeigeVal(EingabeTMP) > 2400 Then 'Die Stundenzahl ist zu groß.
			Anzeige = ""
			Zahl = 1
		End If
		
		If (AnzeigeVal(EingabeTMP) / 100 - Int(AnzeigeVal(EingabeTMP) / 100)) > 0.599 Then 'Fehler bei zweistelliger Minuteneingabe: Die Zahl muss
			Anzeige = "" 'kleiner 60 sein. Alle Zahlen, die größer sind, werden mit keyAscii = 0
			Zahl = 1 'zunichte gemacht.
		End If
		
		Zeichen = Chr(keyAscii) 'Das Zeichen so lange verwerfen, wie es nicht in der "erlaubt"-Anzeige steht
		If InStr(Anzeige, Zeichen) <> 0 Or keyAscii < 32 Then 'und kein Steuerzeichen ist.
			'nix
		Else
			If Zahl = 1 Then 'Falls ein Fehler ausgelöst wurde, eine Meldung anzeigen.
				Zahl = MsgBox("Die Stundenzahl '" & EingabeTMP & "' ist ungültig!", MsgBoxStyle.Critical, "Fehler bei der Eingabe")
			Else
				Call Beep()
			End If
			keyAscii = 0
		End If
		
		eventArgs.KeyChar = Chr(keyAscii)
		If keyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' Same rules as the handler of einstellungenStdEingabe_2; keep both in step.
	''' </summary>
	Private Sub einstellungenStdEingabe_6_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles einstellungenStdEingabe_6.KeyPress
		
		Dim keyAscii As Short = Asc(eventArgs.KeyChar)
		Dim EingabeTMP As String
		Dim Zeichen As String
		Dim Anzeige As String
		Dim Zahl As Short
		
		EingabeTMP = vbNullString
		
		Anzeige = "1234567890:" 'Es sind nur Zahlen und der Doppelpunkt im Textfeld erlaubt.
		
		If keyAscii = Asc(".") Or keyAscii = Asc(",") Then 'Bei der Eingabe eines Punktes oder Kommas als
			keyAscii = 58 'Dezimaltrennzeichen bei der Zeiteingabe wird automatisch ein
		End If 'Doppelpunkt gesetzt.
		
		If (einstellungenStdEingabe_6.SelectionStart >= 1 And einstellungenStdEingabe_6.SelectionStart < Len(einstellungenStdEingabe_6.Text)) Then  _
			EingabeTMP = Strings.Left(einstellungenStdEingabe_6.Text, einstellungenStdEingabe_6.SelectionStart) & Chr(keyAscii) & Strings.Right(einstellungenStdEingabe_6.Text, Len(einstellungenStdEingabe_6.Text) - einstellungenStdEingabe_6.SelectionStart - einstellungenStdEingabe_6.SelectionLength)
		'  Den EingabeTMP-String erzeugen. Letzterer setzt sich aus dem momentanen
		'  Zeichen, zuzüglich des bereits eingegebenen, zusammen.
		If einstellungenStdEingabe_6.SelectionStart = 0 Then EingabeTMP = Chr(keyAscii) & Strings.Right(einstellungenStdEingabe_6.Text, Len(einstellungenStdEingabe_6.Text) - einstellungenStdEingabe_6.SelectionStart - einstellungenStdEingabe_6.SelectionLength) 'Das Zeichen soll am Feldanfang stehen.
		If einstellungenStdEingabe_6.SelectionStart = Len(einstellungenStdEingabe_6.Text) Then EingabeTMP = einstellungenStdEingabe_6.Text & Chr(keyAscii) 'Das Zeichen soll am Feldende stehen.
		
		If einstellungenStdEingabe_6.SelectedText = "" Then
			If InStr(einstellungenStdEingabe_6.Text, ":") <> 0 Then Anzeige = "1234567890" 'Nur Zahlen erlaubt, wenn bereits ein Doppelpunkt vorhanden ist.
			If InStr(einstellungenStdEingabe_6.Text, ":") > 0 Then
				If Len(einstellungenStdEingabe_6.Text & Chr(keyAscii)) > InStr(einstellungenStdEingabe_6.Text, ":") + 2 Then
					If einstellungenStdEingabe_6.SelectionStart >= InStr(einstellungenStdEingabe_6.Text, ":") Then Anzeige = ""
				End If
			End If
			If Len(einstellungenStdEingabe_6.Text & Chr(keyAscii)) > 5 Then Anzeige = ""
		Else
			If InStr(einstellungenStdEingabe_6.SelectedText, ":") > 0 Then
				Anzeige = "1234567890:"
			Else
				Anzeige = "1234567890" 'Nur Zahlen erlaubt, wenn kein Doppelpunkt markiert ist.
			End If
			If einstellungenStdEingabe_6.SelectedText = ":" Then Anzeige = ":" 'Der Doppelpunkt kann überschrieben werden, wenn dieser selektiert wird.
		End If
		
		If AnzeigeVal(EingabeTMP) > 2400 Then 'Die Stundenzahl ist zu groß.
			Anzeige = ""
			Zahl = 1
		End If
		
		If (AnzeigeVal(EingabeTMP) / 100 - Int(AnzeigeVal(EingabeTMP) / 100)) > 0.599 Then 'Fehler bei zweistelliger Minuteneingabe: Die Zahl muss
			Anzeige = "" 'kleiner 60 sein. Alle Zahlen, die größer sind, werden mit keyAscii = 0
			Zahl = 1 'zunichte gemacht.
		End If
		
		Zeichen = Chr(keyAscii) 'Das Zeichen so lange verwerfen, wie es nicht in der "erlaubt"-Anzeige steht
		If InStr(Anzeige, Zeichen) <> 0 Or keyAscii < 32 Then 'und kein Steuerzeichen ist.
			'nix
		Else
			If Zahl = 1 Then 'Falls ein Fehler ausgelöst wurde, eine Meldung anzeigen.
				Zahl = MsgBox("Die Stundenzahl '" & EingabeTMP & "' ist ungültig!", MsgBoxStyle.Critical, "Fehler bei der Eingabe")
			Else
				Call Beep()
			End If
			keyAscii = 0
		End If
		
		eventArgs.KeyChar = Chr(keyAscii)
		If keyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' Same rules as the handler of einstellungenStdEingabe_2; keep both in step.
	''' </summary>
	Private Sub einstellungenStdEingabe_7_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles einstellungenStdEingabe_7.KeyPress
		
		Dim keyAscii As Short = Asc(eventArgs.KeyChar)
		Dim EingabeTMP As String
		Dim Zeichen As String
		Dim Anzeige As String
		Dim Zahl As Short
		
		EingabeTMP = vbNullString
		
		Anzeige = "1234567890:" 'Es sind nur Zahlen und der Doppelpunkt im Textfeld erlaubt.
		
		If keyAscii = Asc(".") Or keyAscii = Asc(",") Then 'Bei der Eingabe eines Punktes oder Kommas als
			keyAscii = 58 'Dezimaltrennzeichen bei der Zeiteingabe wird automatisch ein
		End If 'Doppelpunkt gesetzt.
		
		If (einstellungenStdEingabe_7.SelectionStart >= 1 And einstellungenStdEingabe_7.SelectionStart < Len(einstellungenStdEingabe_7.Text)) Then  _
			EingabeTMP = Strings.Left(einstellungenStdEingabe_7.Text, einstellungenStdEingabe_7.SelectionStart) & Chr(keyAscii) & Strings.Right(einstellungenStdEingabe_7.Text, Len(einstellungenStdEingabe_7.Text) - einstellungenStdEingabe_7.SelectionStart - einstellungenStdEingabe_7.SelectionLength)
		'  Den EingabeTMP-String erzeugen. Letzterer setzt sich aus dem momentanen
		'  Zeichen, zuzüglich des bereits eingegebenen, zusammen.
		If einstellungenStdEingabe_7.SelectionStart = 0 Then EingabeTMP = Chr(keyAscii) & Strings.Right(einstellungenStdEingabe_7.Text, Len(einstellungenStdEingabe_7.Text) - einstellungenStdEingabe_7.SelectionStart - einstellungenStdEingabe_7.SelectionLength) 'Das Zeichen soll am Feldanfang stehen.
		If einstellungenStdEingabe_7.SelectionStart = Len(einstellungenStdEingabe_7.Text) Then EingabeTMP = einstellungenStdEingabe_7.Text & Chr(keyAscii) 'Das Zeichen soll am Feldende stehen.
		
		If einstellungenStdEingabe_7.SelectedText = "" Then
			If InStr(einstellungenStdEingabe_7.Text, ":") <> 0 Then Anzeige = "1234567890" 'Nur Zahlen erlaubt, wenn bereits ein Doppelpunkt vorhanden ist.
			If InStr(einstellungenStdEingabe_7.Text, ":") > 0 Then
				If Len(einstellungenStdEingabe_7.Text & Chr(keyAscii)) > InStr(einstellungenStdEingabe_7.Text, ":") + 2 Then
					If einstellungenStdEingabe_7.SelectionStart >= InStr(einstellungenStdEingabe_7.Text, ":") Then Anzeige = ""
				End If
			End If
			If Len(einstellungenStdEingabe_7.Text & Chr(keyAscii)) > 5 Then Anzeige = ""
		Else
			If InStr(einstellungenStdEingabe_7.SelectedText, ":") > 0 Then
				Anzeige = "1234567890:"
			Else
				Anzeige = "1234567890" 'Nur Zahlen erlaubt, wenn kein Doppelpunkt markiert ist.
			End If
			If einstellungenStdEingabe_7.SelectedText = ":" Then Anzeige = ":" 'Der Doppelpunkt kann überschrieben werden, wenn dieser selektiert wird.
		End If
		
		If AnzeigeVal(EingabeTMP) > 2400 Then 'Die Stundenzahl ist zu groß.
			Anzeige = ""
			Zahl = 1
		End If
		
		If (AnzeigeVal(EingabeTMP) / 100 - Int(AnzeigeVal(EingabeTMP) / 100)) > 0.599 Then 'Fehler bei zweistelliger Minuteneingabe: Die Zahl muss
			Anzeige = "" 'kleiner 60 sein. Alle Zahlen, die größer sind, werden mit keyAscii = 0
			Zahl = 1 'zunichte gemacht.
		End If
		
		Zeichen = Chr(keyAscii) 'Das Zeichen so lange verwerfen, wie es nicht in der "erlaubt"-Anzeige steht
		If InStr(Anzeige, Zeichen) <> 0 Or keyAscii < 32 Then 'und kein Steuerzeichen ist.
			'nix
		Else
			If Zahl = 1 Then 'Falls ein Fehler ausgelöst wurde, eine Meldung anzeigen.
				Zahl = MsgBox("Die Stundenzahl '" & EingabeTMP & "' ist ungültig!", MsgBoxStyle.Critical, "Fehler bei der Eingabe")
			Else
				Call Beep()
			End If
			keyAscii = 0
		End If
		
		eventArgs.KeyChar = Chr(keyAscii)
		If keyAscii = 0 Then eventArgs.Handled = True
	End Sub
End Class
End Namespace
