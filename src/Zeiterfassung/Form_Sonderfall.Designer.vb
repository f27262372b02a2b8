Namespace Zeiterfassung
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Sonderfall
    Inherits System.Windows.Forms.Form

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

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Sonderfall))
        Me.cmb_vorzeichen = New System.Windows.Forms.ComboBox()
        Me.txt_minuten = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_kommentar = New System.Windows.Forms.TextBox()
        Me.cmd_abbruch = New System.Windows.Forms.Button()
        Me.cmd_ok = New System.Windows.Forms.Button()
        Me.DatePick = New System.Windows.Forms.DateTimePicker()
        Me.SuspendLayout()
        '
        'cmb_vorzeichen
        '
        Me.cmb_vorzeichen.FormattingEnabled = True
        Me.cmb_vorzeichen.Location = New System.Drawing.Point(14, 75)
        Me.cmb_vorzeichen.Name = "cmb_vorzeichen"
        Me.cmb_vorzeichen.Size = New System.Drawing.Size(79, 21)
        Me.cmb_vorzeichen.TabIndex = 19
        '
        'txt_minuten
        '
        Me.txt_minuten.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_minuten.Location = New System.Drawing.Point(100, 75)
        Me.txt_minuten.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_minuten.Name = "txt_minuten"
        Me.txt_minuten.Size = New System.Drawing.Size(53, 22)
        Me.txt_minuten.TabIndex = 18
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(169, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Minuten"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 109)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 16)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Kommentar"
        '
        'txt_kommentar
        '
        Me.txt_kommentar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_kommentar.Location = New System.Drawing.Point(14, 129)
        Me.txt_kommentar.Margin = New System.Windows.Forms.Padding(4)
        Me.txt_kommentar.Name = "txt_kommentar"
        Me.txt_kommentar.Size = New System.Drawing.Size(240, 22)
        Me.txt_kommentar.TabIndex = 13
        '
        'cmd_abbruch
        '
        Me.cmd_abbruch.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmd_abbruch.Location = New System.Drawing.Point(151, 180)
        Me.cmd_abbruch.Margin = New System.Windows.Forms.Padding(4)
        Me.cmd_abbruch.Name = "cmd_abbruch"
        Me.cmd_abbruch.Size = New System.Drawing.Size(103, 36)
        Me.cmd_abbruch.TabIndex = 11
        Me.cmd_abbruch.Text = "Abbruch"
        Me.cmd_abbruch.UseVisualStyleBackColor = True
        '
        'cmd_ok
        '
        Me.cmd_ok.Location = New System.Drawing.Point(14, 180)
        Me.cmd_ok.Margin = New System.Windows.Forms.Padding(4)
        Me.cmd_ok.Name = "cmd_ok"
        Me.cmd_ok.Size = New System.Drawing.Size(103, 36)
        Me.cmd_ok.TabIndex = 10
        Me.cmd_ok.Text = "Ok"
        Me.cmd_ok.UseVisualStyleBackColor = True
        '
        'DatePick
        '
        Me.DatePick.Location = New System.Drawing.Point(14, 21)
        Me.DatePick.Name = "DatePick"
        Me.DatePick.Size = New System.Drawing.Size(240, 20)
        Me.DatePick.TabIndex = 20
        '
        'Form_Sonderfall
        '
        Me.AcceptButton = Me.cmd_ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmd_abbruch
        Me.ClientSize = New System.Drawing.Size(277, 235)
        Me.Controls.Add(Me.DatePick)
        Me.Controls.Add(Me.cmb_vorzeichen)
        Me.Controls.Add(Me.txt_minuten)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_kommentar)
        Me.Controls.Add(Me.cmd_abbruch)
        Me.Controls.Add(Me.cmd_ok)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Sonderfall"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form_Sonderfall"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmb_vorzeichen As System.Windows.Forms.ComboBox
    Friend WithEvents txt_minuten As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_kommentar As System.Windows.Forms.TextBox
    Friend WithEvents cmd_abbruch As System.Windows.Forms.Button
    Friend WithEvents cmd_ok As System.Windows.Forms.Button
    Friend WithEvents DatePick As System.Windows.Forms.DateTimePicker
End Class
End Namespace
