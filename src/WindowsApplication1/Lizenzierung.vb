Namespace WindowsApplication1
Public Class Lizenzierung

	''' <summary>
	''' The close button's Click handler does nothing but close this form.
	''' </summary>
	Private Sub lizenzierungSchliessen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lizenzierungSchliessen.Click
		Me.Close()
	End Sub
End Class
End Namespace
