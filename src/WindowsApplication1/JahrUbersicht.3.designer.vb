Namespace WindowsApplication1
Partial Class JahrUbersicht
    Inherits System.Windows.Forms.Form

    Public WithEvents jahrubersichtLoschenButton As System.Windows.Forms.Button
    Public WithEvents jahrubersichtSpeichernButton As System.Windows.Forms.Button
    Public WithEvents jahrubersichtEintragenButton As System.Windows.Forms.Button
    Public WithEvents jahrubersichtEintrag As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label

End Class
End Namespace
