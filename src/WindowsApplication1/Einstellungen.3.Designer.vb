Namespace WindowsApplication1
Partial Class Einstellungen
    Inherits System.Windows.Forms.Form

    Public WithEvents einstellungenPfadBackupButton As System.Windows.Forms.Button
    Public WithEvents einstellungenPfadDatenButton As System.Windows.Forms.Button
    Public WithEvents einstellungenBackupSpeichern As System.Windows.Forms.TextBox
    Public WithEvents einstellungenDatenSpeichern As System.Windows.Forms.TextBox
    Public WithEvents einstellungenStdEingabe_7 As System.Windows.Forms.TextBox
    Public WithEvents einstellungenStdEingabe_6 As System.Windows.Forms.TextBox
    Public WithEvents einstellungenStdEingabe_5 As System.Windows.Forms.TextBox
    Public WithEvents einstellungenStdEingabe_4 As System.Windows.Forms.TextBox
    Public WithEvents einstellungenStdEingabe_3 As System.Windows.Forms.TextBox
    Public WithEvents einstellungenStdEingabe_2 As System.Windows.Forms.TextBox
    Public WithEvents einstellungenStdEingabe_1 As System.Windows.Forms.TextBox
    Public WithEvents einstellungenTotalWoche As System.Windows.Forms.TextBox
    Public WithEvents einstellungenKatEingabe_11 As System.Windows.Forms.TextBox
    Public WithEvents einstellungenKatEingabe_10 As System.Windows.Forms.TextBox
    Public WithEvents einstellungenKatEingabe_9 As System.Windows.Forms.TextBox
    Public WithEvents einstellungenKatEingabe_8 As System.Windows.Forms.TextBox
    Public WithEvents einstellungenKatEingabe_7 As System.Windows.Forms.TextBox
    Public WithEvents einstellungenKatEingabe_6 As System.Windows.Forms.TextBox
    Public WithEvents einstellungenKatEingabe_5 As System.Windows.Forms.TextBox
    Public WithEvents einstellungenKatEingabe_4 As System.Windows.Forms.TextBox
    Public WithEvents einstellungenKatEingabe_3 As System.Windows.Forms.TextBox
    Public WithEvents einstellungenKatEingabe_2 As System.Windows.Forms.TextBox
    Public WithEvents einstellungenSpeichernButton As System.Windows.Forms.Button
    Public WithEvents einstellungenAbbruchButton As System.Windows.Forms.Button
    Public WithEvents einstellungenKatEingabe_1 As System.Windows.Forms.TextBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents einstellungenDatenNeuButton As System.Windows.Forms.Button
    Public WithEvents einstellungenUKatEingabe_1 As System.Windows.Forms.TextBox
    Public WithEvents einstellungenUKatEingabe_2 As System.Windows.Forms.TextBox
End Class
End Namespace
