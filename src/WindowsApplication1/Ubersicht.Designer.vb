Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ubersicht
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ubersichtKatZeit_1 As System.Windows.Forms.TextBox
    Friend WithEvents ubersichtDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents ubersichtStartStopButton_1 As System.Windows.Forms.Button
    Friend WithEvents ubersichtKatName_1 As System.Windows.Forms.Label
    Friend WithEvents ubersichtKatProzent_1 As System.Windows.Forms.Label
    Friend WithEvents ubersichtKatProzent_2 As System.Windows.Forms.Label
    Friend WithEvents ubersichtKatName_2 As System.Windows.Forms.Label
    Friend WithEvents ubersichtStartStopButton_2 As System.Windows.Forms.Button
    Friend WithEvents ubersichtKatZeit_2 As System.Windows.Forms.TextBox
    Friend WithEvents ubersichtKatProzent_4 As System.Windows.Forms.Label
    Friend WithEvents ubersichtKatName_4 As System.Windows.Forms.Label
    Friend WithEvents ubersichtStartStopButton_4 As System.Windows.Forms.Button
    Friend WithEvents ubersichtKatZeit_4 As System.Windows.Forms.TextBox
    Friend WithEvents ubersichtKatProzent_3 As System.Windows.Forms.Label
    Friend WithEvents ubersichtKatName_3 As System.Windows.Forms.Label
    Friend WithEvents ubersichtStartStopButton_3 As System.Windows.Forms.Button
    Friend WithEvents ubersichtKatZeit_3 As System.Windows.Forms.TextBox
    Friend WithEvents ubersichtKatProzent_8 As System.Windows.Forms.Label
    Friend WithEvents ubersichtKatName_8 As System.Windows.Forms.Label
    Friend WithEvents ubersichtStartStopButton_8 As System.Windows.Forms.Button
    Friend WithEvents ubersichtKatZeit_8 As System.Windows.Forms.TextBox
    Friend WithEvents ubersichtKatProzent_7 As System.Windows.Forms.Label
    Friend WithEvents ubersichtKatName_7 As System.Windows.Forms.Label
    Friend WithEvents ubersichtStartStopButton_7 As System.Windows.Forms.Button
    Friend WithEvents ubersichtKatZeit_7 As System.Windows.Forms.TextBox
    Friend WithEvents ubersichtKatProzent_6 As System.Windows.Forms.Label
    Friend WithEvents ubersichtKatName_6 As System.Windows.Forms.Label
    Friend WithEvents ubersichtStartStopButton_6 As System.Windows.Forms.Button
    Friend WithEvents ubersichtKatZeit_6 As System.Windows.Forms.TextBox
    Friend WithEvents ubersichtKatProzent_5 As System.Windows.Forms.Label
    Friend WithEvents ubersichtKatName_5 As System.Windows.Forms.Label
    Friend WithEvents ubersichtStartStopButton_5 As System.Windows.Forms.Button
    Friend WithEvents ubersichtKatZeit_5 As System.Windows.Forms.TextBox
    Friend WithEvents ubersichtKatProzent_0 As System.Windows.Forms.Label
    Friend WithEvents ubersichtKatName_0 As System.Windows.Forms.Label
    Friend WithEvents ubersichtKatZeit_0 As System.Windows.Forms.TextBox
    Friend WithEvents ubersichtKatProzent_11 As System.Windows.Forms.Label
    Friend WithEvents ubersichtKatName_11 As System.Windows.Forms.Label
    Friend WithEvents ubersichtStartStopButton_11 As System.Windows.Forms.Button
    Friend WithEvents ubersichtKatZeit_11 As System.Windows.Forms.TextBox
    Friend WithEvents ubersichtKatProzent_10 As System.Windows.Forms.Label
    Friend WithEvents ubersichtKatName_10 As System.Windows.Forms.Label
    Friend WithEvents ubersichtStartStopButton_10 As System.Windows.Forms.Button
    Friend WithEvents ubersichtKatZeit_10 As System.Windows.Forms.TextBox
    Friend WithEvents ubersichtKatProzent_9 As System.Windows.Forms.Label
    Friend WithEvents ubersichtKatName_9 As System.Windows.Forms.Label
    Friend WithEvents ubersichtStartStopButton_9 As System.Windows.Forms.Button
    Friend WithEvents ubersichtKatZeit_9 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ubersichtGruppe1 As System.Windows.Forms.GroupBox
    Friend WithEvents ubersichtGruppe3 As System.Windows.Forms.GroupBox
    Friend WithEvents ubersichtHeuteButton As System.Windows.Forms.Button
    Friend WithEvents ubersichtTagesNotizen As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ubersichtGruppe2 As System.Windows.Forms.GroupBox
    Friend WithEvents ubersichtProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ubersichtFreieTageButton As System.Windows.Forms.Button
    Friend WithEvents ubersichtGruppe6 As System.Windows.Forms.GroupBox
    Friend WithEvents ubersichtGruppe5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ubersichtLizenzName As System.Windows.Forms.Label
    Friend WithEvents ubersichtTimer As System.Windows.Forms.Timer
    Friend WithEvents ubersichtTagMinus As System.Windows.Forms.Button
    Friend WithEvents ubersichtTagPlus As System.Windows.Forms.Button
    Friend WithEvents ubersichtGruppe7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ubersichtGruppe4 As System.Windows.Forms.GroupBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
End Namespace
