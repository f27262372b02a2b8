' Searches each day's notes for the text in the overview's search box, listing the matching dates
' and notes in a text box when the form loads or copying them to the clipboard on request. Both
' handlers load each day into the shared DTag through DTagLesen, then reload day iTag so the
' shared record ends on the current day.
Namespace WindowsApplication1
Public Class TagesNotizen

	Private Sub tagesnotizenAnzeige_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tagesnotizenAnzeige.TextChanged

	End Sub

	Private Sub tagesnotizenSchliessen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tagesnotizenSchliessen.Click
		Me.Close()
	End Sub

	Private Sub TagesNotizen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim podt, iTagL As Integer, sZPuffer As String = ""
		Me.Text = "Suchresultate Tagesnotizen " & sJahr
		podt = 0
		tagesnotizenAnzeige.Text = ""
		For iTagL = 1 To iMaxTage
			DTagLesen(iTagL)
			' An empty search text matches every day whose notes are not empty.
			If InStr(DTag.sTagesNotizen, Trim(Ubersicht.ubersichtTagesNotizenSuchen.Text)) > 0 Then
				podt += 1
				sZPuffer = sZPuffer & DTag.sDatum & vbNewLine
				sZPuffer = sZPuffer & Trim(DTag.sTagesNotizen) & vbNewLine & vbNewLine
			End If
		Next
		DTagLesen(iTag)
		tagesnotizenAnzeige.Text = sZPuffer
		' podt counts the matches, so zero means nothing matched and the buffer is replaced by a
		' message.
		If podt = 0 Then tagesnotizenAnzeige.Text = "Keine Übereinstimmung mit «" & Ubersicht.ubersichtTagesNotizenSuchen.Text & "» gefunden!"
	End Sub

	Private Sub tagesnotizenZwischenablage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tagesnotizenZwischenablage.Click

		Dim iTagL As Short, sZP As String = "", bunr As Short
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		For iTagL = 1 To iMaxTage
			DTagLesen(iTagL)
			If InStr(DTag.sTagesNotizen, Trim(Ubersicht.ubersichtTagesNotizenSuchen.Text)) > 0 Then
				sZP = sZP & DTag.sDatum & vbNewLine
				sZP = sZP & Trim(DTag.sTagesNotizen) & vbNewLine & vbNewLine
			End If
		Next
		DTagLesen(iTag)
		My.Computer.Clipboard.Clear()
		' The clipboard is cleared first, so with no matches it ends up empty.
		If sZP <> "" Then My.Computer.Clipboard.SetText(sZP)
		For bunr = 0 To 15
			For iTagL = 0 To 55
				sZSpeicher(iTagL, bunr) = ""
			Next
		Next
		Me.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
End Class
End Namespace
