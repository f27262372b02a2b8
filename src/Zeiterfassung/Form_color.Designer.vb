Namespace Zeiterfassung
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form_color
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

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.cmd_arbeitsfrei = New System.Windows.Forms.Button()
        Me.cmd_wochenende = New System.Windows.Forms.Button()
        Me.cmd_hintergrund = New System.Windows.Forms.Button()
        Me.cmd_zurück = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cmd_arbeitsfrei
        '
        Me.cmd_arbeitsfrei.Location = New System.Drawing.Point(13, 84)
        Me.cmd_arbeitsfrei.Name = "cmd_arbeitsfrei"
        Me.cmd_arbeitsfrei.Size = New System.Drawing.Size(181, 30)
        Me.cmd_arbeitsfrei.TabIndex = 7
        Me.cmd_arbeitsfrei.Text = "Arbeitsfrei"
        Me.cmd_arbeitsfrei.UseVisualStyleBackColor = True
        '
        'cmd_wochenende
        '
        Me.cmd_wochenende.Location = New System.Drawing.Point(13, 48)
        Me.cmd_wochenende.Name = "cmd_wochenende"
        Me.cmd_wochenende.Size = New System.Drawing.Size(181, 30)
        Me.cmd_wochenende.TabIndex = 6
        Me.cmd_wochenende.Text = "Wochenende"
        Me.cmd_wochenende.UseVisualStyleBackColor = True
        '
        'cmd_hintergrund
        '
        Me.cmd_hintergrund.Location = New System.Drawing.Point(13, 12)
        Me.cmd_hintergrund.Name = "cmd_hintergrund"
        Me.cmd_hintergrund.Size = New System.Drawing.Size(181, 30)
        Me.cmd_hintergrund.TabIndex = 5
        Me.cmd_hintergrund.Text = "Hintergrundfarbe"
        Me.cmd_hintergrund.UseVisualStyleBackColor = True
        '
        'cmd_zurück
        '
        Me.cmd_zurück.Location = New System.Drawing.Point(118, 168)
        Me.cmd_zurück.Name = "cmd_zurück"
        Me.cmd_zurück.Size = New System.Drawing.Size(76, 30)
        Me.cmd_zurück.TabIndex = 4
        Me.cmd_zurück.Text = "zurück"
        Me.cmd_zurück.UseVisualStyleBackColor = True
        '
        'Form_color
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(206, 210)
        Me.Controls.Add(Me.cmd_arbeitsfrei)
        Me.Controls.Add(Me.cmd_wochenende)
        Me.Controls.Add(Me.cmd_hintergrund)
        Me.Controls.Add(Me.cmd_zurück)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "Form_color"
        Me.Text = "Form_color"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cmd_arbeitsfrei As Button
    Friend WithEvents cmd_wochenende As Button
    Friend WithEvents cmd_hintergrund As Button
    Friend WithEvents cmd_zurück As Button
End Class
End Namespace
