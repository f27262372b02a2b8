Namespace WindowsApplication1
    Partial Class Ubersicht
        Inherits System.Windows.Forms.Form

        Public WithEvents ubersichtUKatTotal_0 As System.Windows.Forms.TextBox
        Public WithEvents ubersichtUKatTag_0 As System.Windows.Forms.TextBox
        Public WithEvents ubersichtUKatTotal_8 As System.Windows.Forms.TextBox
        Public WithEvents ubersichtUKatTag_8 As System.Windows.Forms.TextBox
        Public WithEvents ubersichtUKatTotal_7 As System.Windows.Forms.TextBox
        Public WithEvents ubersichtUKatTag_7 As System.Windows.Forms.TextBox
        Public WithEvents ubersichtUKatTotal_6 As System.Windows.Forms.TextBox
        Public WithEvents ubersichtUKatTag_6 As System.Windows.Forms.TextBox
        Public WithEvents ubersichtUKatTotal_5 As System.Windows.Forms.TextBox
        Public WithEvents ubersichtUKatTag_5 As System.Windows.Forms.TextBox
        Public WithEvents ubersichtUKatTotal_4 As System.Windows.Forms.TextBox
        Public WithEvents ubersichtUKatTag_4 As System.Windows.Forms.TextBox
        Public WithEvents ubersichtUKatTotal_3 As System.Windows.Forms.TextBox
        Public WithEvents ubersichtUKatTag_3 As System.Windows.Forms.TextBox
        Public WithEvents ubersichtUKatTotal_2 As System.Windows.Forms.TextBox
        Public WithEvents ubersichtUKatTag_2 As System.Windows.Forms.TextBox
        Public WithEvents ubersichtUKatTotal_1 As System.Windows.Forms.TextBox
        Public WithEvents ubersichtUKatTag_1 As System.Windows.Forms.TextBox
        Public WithEvents ubersichtTotalKat As System.Windows.Forms.TextBox
        Public WithEvents ubersichtTotalJahr As System.Windows.Forms.TextBox
        Public WithEvents ubersichtTotalHeute As System.Windows.Forms.TextBox
        Public WithEvents ubersichtUberzeitJahr As System.Windows.Forms.TextBox
        Public WithEvents ubersichtUberzeitWoche As System.Windows.Forms.TextBox
        Public WithEvents ubersichtUberzeitHeute As System.Windows.Forms.TextBox
        Public WithEvents ubersichtTotalKatKatname As System.Windows.Forms.Label
        Public WithEvents Label6 As System.Windows.Forms.Label
        Public WithEvents Label10 As System.Windows.Forms.Label
        Public WithEvents Label5 As System.Windows.Forms.Label
        Public WithEvents Label4 As System.Windows.Forms.Label
        Public WithEvents Label11 As System.Windows.Forms.Label
        Public WithEvents Label8 As System.Windows.Forms.Label
        Public WithEvents Label9 As System.Windows.Forms.Label
        Public WithEvents ubersichtSollZeit As System.Windows.Forms.TextBox
        Public WithEvents Label2 As System.Windows.Forms.Label
        Public WithEvents Label3 As System.Windows.Forms.Label
        Public WithEvents ubersichtEndeButton As System.Windows.Forms.Button
        Public WithEvents ubersichtEingabeWiederholenButton As System.Windows.Forms.Button
        Public WithEvents ubersichtEingabeMinusButton As System.Windows.Forms.Button
        Public WithEvents ubersichtEingabePlusButton As System.Windows.Forms.Button
    End Class
End Namespace
