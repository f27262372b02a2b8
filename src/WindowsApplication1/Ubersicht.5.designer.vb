Namespace WindowsApplication1
Partial Class Ubersicht
    Inherits System.Windows.Forms.Form

    Public WithEvents ubersichtEingabeZeit As System.Windows.Forms.TextBox
    Public WithEvents ubersichtEingabeStartzeit As System.Windows.Forms.TextBox
    Public WithEvents ubersichtEingabeEndzeit As System.Windows.Forms.TextBox
    Public WithEvents ubersichtEingabeKatName As System.Windows.Forms.Label
    Public WithEvents ubersichtStopuhrZeit As System.Windows.Forms.TextBox
    Public WithEvents ubersichtStopuhrLoschenButton As System.Windows.Forms.Button
    Public WithEvents ubersichtTagesNotizenSuchen As System.Windows.Forms.TextBox
    Public WithEvents ubersichtTagesNotizenSuchenButton As System.Windows.Forms.Button
    Public WithEvents ubersichtBackupButton As System.Windows.Forms.Button
    Public WithEvents ubersichtExportButton As System.Windows.Forms.Button
    Public WithEvents ubersichtEinstellungenButton As System.Windows.Forms.Button
    Public WithEvents ubersichtZeit As System.Windows.Forms.TextBox
    Public WithEvents ubersichtWoche As System.Windows.Forms.TextBox
    Public WithEvents ubersichtFreieTage As System.Windows.Forms.TextBox
    Public WithEvents ubersichtUKatName_1 As System.Windows.Forms.Label
    Public WithEvents ubersichtUKatName_2 As System.Windows.Forms.Label
    Public WithEvents ubersichtUKatName_3 As System.Windows.Forms.Label
    Public WithEvents ubersichtUKatName_4 As System.Windows.Forms.Label
    Public WithEvents ubersichtUKatName_5 As System.Windows.Forms.Label
    Public WithEvents ubersichtUKatName_6 As System.Windows.Forms.Label
    Public WithEvents ubersichtUKatName_7 As System.Windows.Forms.Label
    Public WithEvents ubersichtUKatName_8 As System.Windows.Forms.Label
    Public WithEvents ubersichtUKatName_0 As System.Windows.Forms.Label
    Public WithEvents ubersichtUKatKatname As System.Windows.Forms.Label
    Public WithEvents ubersichtOption_3 As System.Windows.Forms.RadioButton
    Public WithEvents ubersichtOption_1 As System.Windows.Forms.RadioButton
    Public WithEvents ubersichtOption_2 As System.Windows.Forms.RadioButton
    Public WithEvents ubersichtOption_4 As System.Windows.Forms.RadioButton
End Class
End Namespace
