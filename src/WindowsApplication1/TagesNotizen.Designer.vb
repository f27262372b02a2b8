Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TagesNotizen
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TagesNotizen))
        Me.tagesnotizenAnzeige = New System.Windows.Forms.TextBox
        Me.tagesnotizenSchliessen = New System.Windows.Forms.Button
        Me.tagesnotizenZwischenablage = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'tagesnotizenAnzeige
        '
        Me.tagesnotizenAnzeige.AcceptsReturn = True
        Me.tagesnotizenAnzeige.BackColor = System.Drawing.Color.White
        Me.tagesnotizenAnzeige.Location = New System.Drawing.Point(12, 12)
        Me.tagesnotizenAnzeige.Multiline = True
        Me.tagesnotizenAnzeige.Name = "tagesnotizenAnzeige"
        Me.tagesnotizenAnzeige.ReadOnly = True
        Me.tagesnotizenAnzeige.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tagesnotizenAnzeige.Size = New System.Drawing.Size(552, 596)
        Me.tagesnotizenAnzeige.TabIndex = 0
        Me.tagesnotizenAnzeige.WordWrap = False
        '
        'tagesnotizenSchliessen
        '
        Me.tagesnotizenSchliessen.Location = New System.Drawing.Point(482, 614)
        Me.tagesnotizenSchliessen.Name = "tagesnotizenSchliessen"
        Me.tagesnotizenSchliessen.Size = New System.Drawing.Size(80, 23)
        Me.tagesnotizenSchliessen.TabIndex = 1
        Me.tagesnotizenSchliessen.Text = "Abbrechen"
        Me.ToolTip1.SetToolTip(Me.tagesnotizenSchliessen, "Suchergebnisse schliessen")
        Me.tagesnotizenSchliessen.UseVisualStyleBackColor = True
        '
        'tagesnotizenZwischenablage
        '
        Me.tagesnotizenZwischenablage.Location = New System.Drawing.Point(12, 614)
        Me.tagesnotizenZwischenablage.Name = "tagesnotizenZwischenablage"
        Me.tagesnotizenZwischenablage.Size = New System.Drawing.Size(186, 23)
        Me.tagesnotizenZwischenablage.TabIndex = 2
        Me.tagesnotizenZwischenablage.Text = "In die Zwischenablage übertragen"
        Me.ToolTip1.SetToolTip(Me.tagesnotizenZwischenablage, "Suchergebnisse in die Zwischenablage übertragen")
        Me.tagesnotizenZwischenablage.UseVisualStyleBackColor = True
        '
        'TagesNotizen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(576, 646)
        Me.Controls.Add(Me.tagesnotizenZwischenablage)
        Me.Controls.Add(Me.tagesnotizenSchliessen)
        Me.Controls.Add(Me.tagesnotizenAnzeige)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "TagesNotizen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Suchresultate Tagesnotizen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tagesnotizenAnzeige As System.Windows.Forms.TextBox
    Friend WithEvents tagesnotizenSchliessen As System.Windows.Forms.Button
    Friend WithEvents tagesnotizenZwischenablage As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
End Namespace
