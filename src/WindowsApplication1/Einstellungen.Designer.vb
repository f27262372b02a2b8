Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Einstellungen
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents einstellungenKatName As System.Windows.Forms.Label
    Friend WithEvents einstellungenZoomProzent As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents einstellungenCheckKat_1 As System.Windows.Forms.CheckBox
    Friend WithEvents einstellungenCheckKat_2 As System.Windows.Forms.CheckBox
    Friend WithEvents einstellungenCheckKat_3 As System.Windows.Forms.CheckBox
    Friend WithEvents einstellungenCheckKat_4 As System.Windows.Forms.CheckBox
    Friend WithEvents einstellungenCheckKat_5 As System.Windows.Forms.CheckBox
    Friend WithEvents einstellungenCheckKat_6 As System.Windows.Forms.CheckBox
    Friend WithEvents einstellungenCheckKat_7 As System.Windows.Forms.CheckBox
    Friend WithEvents einstellungenCheckKat_8 As System.Windows.Forms.CheckBox
    Friend WithEvents einstellungenCheckKat_9 As System.Windows.Forms.CheckBox
    Friend WithEvents einstellungenCheckKat_10 As System.Windows.Forms.CheckBox
    Friend WithEvents einstellungenCheckKat_11 As System.Windows.Forms.CheckBox
    Friend WithEvents einstellungenProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents einstellungenStartDatumPicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents einstellungenKontrastCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
End Namespace
