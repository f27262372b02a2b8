Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Export
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Option15 As System.Windows.Forms.RadioButton
	Public WithEvents Option14 As System.Windows.Forms.RadioButton
	Public WithEvents Frame6 As System.Windows.Forms.GroupBox
	Public WithEvents Option5 As System.Windows.Forms.RadioButton
	Public WithEvents Option6 As System.Windows.Forms.RadioButton
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Combo1 As System.Windows.Forms.ComboBox
	Public WithEvents Option9 As System.Windows.Forms.RadioButton
	Public WithEvents Option4 As System.Windows.Forms.RadioButton
	Public WithEvents Option3 As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Option2 As System.Windows.Forms.RadioButton
	Public WithEvents Option1 As System.Windows.Forms.RadioButton
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents Check1 As System.Windows.Forms.CheckBox
	Public WithEvents Option13 As System.Windows.Forms.RadioButton
	Public WithEvents Option12 As System.Windows.Forms.RadioButton
	Public WithEvents Option11 As System.Windows.Forms.RadioButton
	Public WithEvents Frame5 As System.Windows.Forms.GroupBox
	Public WithEvents Option10 As System.Windows.Forms.RadioButton
	Public WithEvents Option8 As System.Windows.Forms.RadioButton
	Public WithEvents Option7 As System.Windows.Forms.RadioButton
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Export))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Frame6 = New System.Windows.Forms.GroupBox
		Me.Option15 = New System.Windows.Forms.RadioButton
		Me.Option14 = New System.Windows.Forms.RadioButton
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.Option5 = New System.Windows.Forms.RadioButton
		Me.Option6 = New System.Windows.Forms.RadioButton
		Me.Combo1 = New System.Windows.Forms.ComboBox
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.Option9 = New System.Windows.Forms.RadioButton
		Me.Option4 = New System.Windows.Forms.RadioButton
		Me.Option3 = New System.Windows.Forms.RadioButton
		Me.Option2 = New System.Windows.Forms.RadioButton
		Me.Option1 = New System.Windows.Forms.RadioButton
		Me.Command2 = New System.Windows.Forms.Button
		Me.Command1 = New System.Windows.Forms.Button
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me.Check1 = New System.Windows.Forms.CheckBox
		Me.Frame4 = New System.Windows.Forms.GroupBox
		Me.Frame5 = New System.Windows.Forms.GroupBox
		Me.Option11 = New System.Windows.Forms.RadioButton
		Me.Option12 = New System.Windows.Forms.RadioButton
		Me.Option13 = New System.Windows.Forms.RadioButton
		Me.Option10 = New System.Windows.Forms.RadioButton
		Me.Option8 = New System.Windows.Forms.RadioButton
		Me.Option7 = New System.Windows.Forms.RadioButton
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Frame6.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.Frame4.SuspendLayout()
		Me.Frame5.SuspendLayout()
		Me.SuspendLayout()
		'
		'Frame6
		'
		Me.Frame6.BackColor = System.Drawing.SystemColors.Control
		Me.Frame6.Controls.Add(Me.Option15)
		Me.Frame6.Controls.Add(Me.Option14)
		Me.Frame6.ForeColor = System.Drawing.Color.Blue
		Me.Frame6.Location = New System.Drawing.Point(16, 437)
		Me.Frame6.Name = "Frame6"
		Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame6.Size = New System.Drawing.Size(457, 49)
		Me.Frame6.TabIndex = 24
		Me.Frame6.TabStop = False
		Me.Frame6.Text = "Teilung der Minuten"
		'
		'Option15
		'
		Me.Option15.BackColor = System.Drawing.SystemColors.Control
		Me.Option15.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option15.Location = New System.Drawing.Point(248, 16)
		Me.Option15.Name = "Option15"
		Me.Option15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option15.Size = New System.Drawing.Size(193, 25)
		Me.Option15.TabIndex = 20
		Me.Option15.TabStop = True
		Me.Option15.Text = "60er-Teilung (60 Minuten / Stunde)"
		Me.ToolTip1.SetToolTip(Me.Option15, "Stunden in 60er-Teilung (Minuten) übertragen")
		Me.Option15.UseVisualStyleBackColor = False
		'
		'Option14
		'
		Me.Option14.BackColor = System.Drawing.SystemColors.Control
		Me.Option14.Checked = True
		Me.Option14.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option14.Location = New System.Drawing.Point(32, 16)
		Me.Option14.Name = "Option14"
		Me.Option14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option14.Size = New System.Drawing.Size(169, 25)
		Me.Option14.TabIndex = 19
		Me.Option14.TabStop = True
		Me.Option14.Text = "100er-Teilung (Dezimalstellen)"
		Me.ToolTip1.SetToolTip(Me.Option14, "Stunden in 100er-Teilung übertragen")
		Me.Option14.UseVisualStyleBackColor = False
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.Option5)
		Me.Frame2.Controls.Add(Me.Option6)
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(64, 196)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(169, 61)
		Me.Frame2.TabIndex = 16
		Me.Frame2.TabStop = False
		'
		'Option5
		'
		Me.Option5.BackColor = System.Drawing.SystemColors.Control
		Me.Option5.Checked = True
		Me.Option5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option5.Location = New System.Drawing.Point(16, 16)
		Me.Option5.Name = "Option5"
		Me.Option5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option5.Size = New System.Drawing.Size(145, 17)
		Me.Option5.TabIndex = 12
		Me.Option5.TabStop = True
		Me.Option5.Text = "Arbeitszeit Kat. (unten)"
		Me.ToolTip1.SetToolTip(Me.Option5, "Tagesdaten der Kategorien übertragen (Auswahl unten)")
		Me.Option5.UseVisualStyleBackColor = False
		'
		'Option6
		'
		Me.Option6.BackColor = System.Drawing.SystemColors.Control
		Me.Option6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option6.Location = New System.Drawing.Point(16, 36)
		Me.Option6.Name = "Option6"
		Me.Option6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option6.Size = New System.Drawing.Size(129, 17)
		Me.Option6.TabIndex = 13
		Me.Option6.TabStop = True
		Me.Option6.Text = "Überzeit pro Tag"
		Me.ToolTip1.SetToolTip(Me.Option6, "Tagesdaten der Überzeit übertragen")
		Me.Option6.UseVisualStyleBackColor = False
		'
		'Combo1
		'
		Me.Combo1.BackColor = System.Drawing.SystemColors.Window
		Me.Combo1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Combo1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Combo1.Location = New System.Drawing.Point(264, 393)
		Me.Combo1.Name = "Combo1"
		Me.Combo1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Combo1.Size = New System.Drawing.Size(169, 21)
		Me.Combo1.TabIndex = 18
		Me.ToolTip1.SetToolTip(Me.Combo1, "Kategorie der Zusammenfassung wählen")
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.Option9)
		Me.Frame1.Controls.Add(Me.Option4)
		Me.Frame1.Controls.Add(Me.Option3)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(264, 80)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(169, 81)
		Me.Frame1.TabIndex = 6
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Vertikal  (Zeilen)"
		'
		'Option9
		'
		Me.Option9.BackColor = System.Drawing.SystemColors.Control
		Me.Option9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option9.Location = New System.Drawing.Point(16, 56)
		Me.Option9.Name = "Option9"
		Me.Option9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option9.Size = New System.Drawing.Size(137, 17)
		Me.Option9.TabIndex = 10
		Me.Option9.TabStop = True
		Me.Option9.Text = "Unterkategorien (unten)"
		Me.ToolTip1.SetToolTip(Me.Option9, "Unterkategorien zusammenfassen (Auswahl unten)")
		Me.Option9.UseVisualStyleBackColor = False
		'
		'Option4
		'
		Me.Option4.BackColor = System.Drawing.SystemColors.Control
		Me.Option4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option4.Location = New System.Drawing.Point(16, 36)
		Me.Option4.Name = "Option4"
		Me.Option4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option4.Size = New System.Drawing.Size(145, 17)
		Me.Option4.TabIndex = 9
		Me.Option4.TabStop = True
		Me.Option4.Text = "Überzeit"
		Me.ToolTip1.SetToolTip(Me.Option4, "Überzeit zusammenfassen")
		Me.Option4.UseVisualStyleBackColor = False
		'
		'Option3
		'
		Me.Option3.BackColor = System.Drawing.SystemColors.Control
		Me.Option3.Checked = True
		Me.Option3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option3.Location = New System.Drawing.Point(16, 16)
		Me.Option3.Name = "Option3"
		Me.Option3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option3.Size = New System.Drawing.Size(137, 17)
		Me.Option3.TabIndex = 8
		Me.Option3.TabStop = True
		Me.Option3.Text = "Arbeitszeit Kategorien"
		Me.ToolTip1.SetToolTip(Me.Option3, "Arbeitszeit der Kategorien zusammenfassen")
		Me.Option3.UseVisualStyleBackColor = False
		'
		'Option2
		'
		Me.Option2.BackColor = System.Drawing.SystemColors.Control
		Me.Option2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option2.Location = New System.Drawing.Point(80, 128)
		Me.Option2.Name = "Option2"
		Me.Option2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option2.Size = New System.Drawing.Size(137, 17)
		Me.Option2.TabIndex = 7
		Me.Option2.TabStop = True
		Me.Option2.Text = "Monate"
		Me.ToolTip1.SetToolTip(Me.Option2, "Monatsdaten zusammenfassen")
		Me.Option2.UseVisualStyleBackColor = False
		'
		'Option1
		'
		Me.Option1.BackColor = System.Drawing.SystemColors.Control
		Me.Option1.Checked = True
		Me.Option1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option1.Location = New System.Drawing.Point(80, 104)
		Me.Option1.Name = "Option1"
		Me.Option1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option1.Size = New System.Drawing.Size(137, 17)
		Me.Option1.TabIndex = 6
		Me.Option1.TabStop = True
		Me.Option1.Text = "Wochen"
		Me.ToolTip1.SetToolTip(Me.Option1, "Wochendaten zusammenfassen")
		Me.Option1.UseVisualStyleBackColor = False
		'
		'Command2
		'
		Me.Command2.BackColor = System.Drawing.SystemColors.Control
		Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command2.Location = New System.Drawing.Point(16, 501)
		Me.Command2.Name = "Command2"
		Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command2.Size = New System.Drawing.Size(105, 33)
		Me.Command2.TabIndex = 3
		Me.Command2.Text = "Abbrechen"
		Me.ToolTip1.SetToolTip(Me.Command2, "Datenexport abbrechen")
		Me.Command2.UseVisualStyleBackColor = True
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(368, 501)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(105, 33)
		Me.Command1.TabIndex = 2
		Me.Command1.Text = "Übertragen"
		Me.ToolTip1.SetToolTip(Me.Command1, "Gewählte Daten in die Zwischenablage exportieren")
		Me.Command1.UseVisualStyleBackColor = True
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(64, 80)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(169, 81)
		Me.Frame3.TabIndex = 1
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "Horizontal  (Kolonnen)"
		'
		'Check1
		'
		Me.Check1.BackColor = System.Drawing.SystemColors.Control
		Me.Check1.Checked = True
		Me.Check1.CheckState = System.Windows.Forms.CheckState.Checked
		Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check1.Location = New System.Drawing.Point(24, 8)
		Me.Check1.Name = "Check1"
		Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Check1.Size = New System.Drawing.Size(345, 21)
		Me.Check1.TabIndex = 4
		Me.Check1.Text = "mit horizontaler und vertikaler Beschriftung versehen"
		Me.ToolTip1.SetToolTip(Me.Check1, "Tabelle mit Beschriftungen versehen")
		Me.Check1.UseVisualStyleBackColor = False
		'
		'Frame4
		'
		Me.Frame4.BackColor = System.Drawing.SystemColors.Control
		Me.Frame4.Controls.Add(Me.Frame5)
		Me.Frame4.Controls.Add(Me.Option10)
		Me.Frame4.Controls.Add(Me.Option8)
		Me.Frame4.Controls.Add(Me.Option7)
		Me.Frame4.Controls.Add(Me.Label4)
		Me.Frame4.Controls.Add(Me.Label3)
		Me.Frame4.Controls.Add(Me.Label2)
		Me.Frame4.Controls.Add(Me.Label1)
		Me.Frame4.ForeColor = System.Drawing.Color.Blue
		Me.Frame4.Location = New System.Drawing.Point(16, 36)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame4.Size = New System.Drawing.Size(457, 391)
		Me.Frame4.TabIndex = 10
		Me.Frame4.TabStop = False
		Me.Frame4.Text = "Auswahl für Export in die Zwischenablage "
		'
		'Frame5
		'
		Me.Frame5.BackColor = System.Drawing.SystemColors.Control
		Me.Frame5.Controls.Add(Me.Option11)
		Me.Frame5.Controls.Add(Me.Option12)
		Me.Frame5.Controls.Add(Me.Option13)
		Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame5.Location = New System.Drawing.Point(48, 256)
		Me.Frame5.Name = "Frame5"
		Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame5.Size = New System.Drawing.Size(369, 88)
		Me.Frame5.TabIndex = 21
		Me.Frame5.TabStop = False
		'
		'Option11
		'
		Me.Option11.BackColor = System.Drawing.SystemColors.Control
		Me.Option11.Checked = True
		Me.Option11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option11.Location = New System.Drawing.Point(16, 16)
		Me.Option11.Name = "Option11"
		Me.Option11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option11.Size = New System.Drawing.Size(165, 17)
		Me.Option11.TabIndex = 15
		Me.Option11.TabStop = True
		Me.Option11.Text = "Alle Kategorien (Zeit und %)"
		Me.ToolTip1.SetToolTip(Me.Option11, "Total aller Kategorien übertragen (Zeit und %)")
		Me.Option11.UseVisualStyleBackColor = False
		'
		'Option12
		'
		Me.Option12.BackColor = System.Drawing.SystemColors.Control
		Me.Option12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option12.Location = New System.Drawing.Point(16, 39)
		Me.Option12.Name = "Option12"
		Me.Option12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option12.Size = New System.Drawing.Size(308, 17)
		Me.Option12.TabIndex = 16
		Me.Option12.TabStop = True
		Me.Option12.Text = "Alle Kategorien und Unterkategorien (Zeit und %)"
		Me.ToolTip1.SetToolTip(Me.Option12, "Total aller Kategorien und Unterkategorien übertragen (Zeit und %)")
		Me.Option12.UseVisualStyleBackColor = False
		'
		'Option13
		'
		Me.Option13.BackColor = System.Drawing.SystemColors.Control
		Me.Option13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option13.Location = New System.Drawing.Point(16, 62)
		Me.Option13.Name = "Option13"
		Me.Option13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option13.Size = New System.Drawing.Size(165, 17)
		Me.Option13.TabIndex = 17
		Me.Option13.TabStop = True
		Me.Option13.Text = "Unterkategorien (unten)"
		Me.ToolTip1.SetToolTip(Me.Option13, "Total der Unterkategorien übertragen (Auswahl unten)")
		Me.Option13.UseVisualStyleBackColor = False
		'
		'Option10
		'
		Me.Option10.BackColor = System.Drawing.SystemColors.Control
		Me.Option10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option10.Location = New System.Drawing.Point(28, 232)
		Me.Option10.Name = "Option10"
		Me.Option10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option10.Size = New System.Drawing.Size(345, 25)
		Me.Option10.TabIndex = 14
		Me.Option10.TabStop = True
		Me.Option10.Text = "Gesamttotal des Jahres übertragen"
		Me.ToolTip1.SetToolTip(Me.Option10, "Jahresresultate übertragen")
		Me.Option10.UseVisualStyleBackColor = False
		'
		'Option8
		'
		Me.Option8.BackColor = System.Drawing.SystemColors.Control
		Me.Option8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option8.Location = New System.Drawing.Point(28, 136)
		Me.Option8.Name = "Option8"
		Me.Option8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option8.Size = New System.Drawing.Size(393, 25)
		Me.Option8.TabIndex = 11
		Me.Option8.TabStop = True
		Me.Option8.Text = "Tagesdaten übertragen"
		Me.ToolTip1.SetToolTip(Me.Option8, "Tagesdaten übertragen")
		Me.Option8.UseVisualStyleBackColor = False
		'
		'Option7
		'
		Me.Option7.BackColor = System.Drawing.SystemColors.Control
		Me.Option7.Checked = True
		Me.Option7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Option7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Option7.Location = New System.Drawing.Point(28, 20)
		Me.Option7.Name = "Option7"
		Me.Option7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Option7.Size = New System.Drawing.Size(393, 25)
		Me.Option7.TabIndex = 5
		Me.Option7.TabStop = True
		Me.Option7.Text = "Daten zusammenfassen"
		Me.ToolTip1.SetToolTip(Me.Option7, "Wochen- oder Monatsdaten zusammenfassen")
		Me.Option7.UseVisualStyleBackColor = False
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(80, 361)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(129, 25)
		Me.Label4.TabIndex = 27
		Me.Label4.Text = "Kategorie auswählen"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(248, 196)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(169, 17)
		Me.Label3.TabIndex = 15
		Me.Label3.Text = "Vertikal       =     Monate"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(248, 180)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(169, 17)
		Me.Label2.TabIndex = 14
		Me.Label2.Text = "Horizontal   =     Monatstage"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(256, 24)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(169, 17)
		Me.Label1.TabIndex = 13
		Me.Label1.Text = "Kategorieen"
		'
		'Export
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(490, 545)
		Me.Controls.Add(Me.Frame6)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.Combo1)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.Option2)
		Me.Controls.Add(Me.Option1)
		Me.Controls.Add(Me.Command2)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Frame3)
		Me.Controls.Add(Me.Check1)
		Me.Controls.Add(Me.Frame4)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(76, 111)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Export"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "In die Zwischenablage übertragen"
		Me.Frame6.ResumeLayout(False)
		Me.Frame2.ResumeLayout(False)
		Me.Frame1.ResumeLayout(False)
		Me.Frame4.ResumeLayout(False)
		Me.Frame5.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
End Namespace
