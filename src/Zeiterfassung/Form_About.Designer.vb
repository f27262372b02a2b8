Namespace Zeiterfassung
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form_About
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lbl_Programm = New System.Windows.Forms.Label()
        Me.lbl_Version = New System.Windows.Forms.Label()
        Me.lbl_Copyright = New System.Windows.Forms.Label()
        Me.lbl_Lizenz = New System.Windows.Forms.Label()
        Me.cmd_ok = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_Programm
        '
        Me.lbl_Programm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Programm.Location = New System.Drawing.Point(12, 12)
        Me.lbl_Programm.Name = "lbl_Programm"
        Me.lbl_Programm.Size = New System.Drawing.Size(320, 25)
        Me.lbl_Programm.TabIndex = 0
        '
        'lbl_Version
        '
        Me.lbl_Version.Location = New System.Drawing.Point(12, 45)
        Me.lbl_Version.Name = "lbl_Version"
        Me.lbl_Version.Size = New System.Drawing.Size(320, 20)
        Me.lbl_Version.TabIndex = 1
        '
        'lbl_Copyright
        '
        Me.lbl_Copyright.Location = New System.Drawing.Point(12, 70)
        Me.lbl_Copyright.Name = "lbl_Copyright"
        Me.lbl_Copyright.Size = New System.Drawing.Size(320, 20)
        Me.lbl_Copyright.TabIndex = 2
        '
        'lbl_Lizenz
        '
        Me.lbl_Lizenz.Location = New System.Drawing.Point(12, 95)
        Me.lbl_Lizenz.Name = "lbl_Lizenz"
        Me.lbl_Lizenz.Size = New System.Drawing.Size(320, 40)
        Me.lbl_Lizenz.TabIndex = 3
        '
        'cmd_ok
        '
        Me.cmd_ok.Location = New System.Drawing.Point(257, 140)
        Me.cmd_ok.Name = "cmd_ok"
        Me.cmd_ok.Size = New System.Drawing.Size(75, 23)
        Me.cmd_ok.TabIndex = 4
        Me.cmd_ok.Text = "OK"
        '
        'Form_About
        '
        Me.AcceptButton = Me.cmd_ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(344, 175)
        Me.Controls.Add(Me.lbl_Programm)
        Me.Controls.Add(Me.lbl_Version)
        Me.Controls.Add(Me.lbl_Copyright)
        Me.Controls.Add(Me.lbl_Lizenz)
        Me.Controls.Add(Me.cmd_ok)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_About"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "über Arbeitszeiterfassung"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lbl_Programm As Label
    Friend WithEvents lbl_Version As Label
    Friend WithEvents lbl_Copyright As Label
    Friend WithEvents lbl_Lizenz As Label
    Friend WithEvents cmd_ok As Button
End Class
End Namespace
