Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Lizenzierung
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lizenzierungHinweis = New System.Windows.Forms.Label
        Me.lizenzierungSchliessen = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lizenzierungHinweis
        '
        Me.lizenzierungHinweis.Location = New System.Drawing.Point(12, 12)
        Me.lizenzierungHinweis.Name = "lizenzierungHinweis"
        Me.lizenzierungHinweis.Size = New System.Drawing.Size(360, 80)
        Me.lizenzierungHinweis.TabIndex = 0
        Me.lizenzierungHinweis.Text = "Das Programm läuft in der Testphase, bis ein Lizenzschlüssel eingegeben ist." & vbNewLine & vbNewLine & "Den Lizenzschlüssel tragen Sie unter Einstellungen im Feld Lizenz ein."
        '
        'lizenzierungSchliessen
        '
        Me.lizenzierungSchliessen.Location = New System.Drawing.Point(297, 100)
        Me.lizenzierungSchliessen.Name = "lizenzierungSchliessen"
        Me.lizenzierungSchliessen.Size = New System.Drawing.Size(75, 23)
        Me.lizenzierungSchliessen.TabIndex = 1
        Me.lizenzierungSchliessen.Text = "OK"
        Me.lizenzierungSchliessen.UseVisualStyleBackColor = True
        '
        'Lizenzierung
        '
        Me.AcceptButton = Me.lizenzierungSchliessen
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 135)
        Me.Controls.Add(Me.lizenzierungSchliessen)
        Me.Controls.Add(Me.lizenzierungHinweis)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Lizenzierung"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lizenzierung"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lizenzierungHinweis As System.Windows.Forms.Label
    Friend WithEvents lizenzierungSchliessen As System.Windows.Forms.Button
End Class
End Namespace
