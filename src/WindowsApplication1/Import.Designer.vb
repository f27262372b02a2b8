Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Import
    Inherits System.Windows.Forms.Form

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Import))
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.importDurchsuchen = New System.Windows.Forms.Button()
        Me.importDatenPfadEingabe = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.importierenAbbrechen = New System.Windows.Forms.Button()
        Me.importierenOK = New System.Windows.Forms.Button()
        Me.importierenProgressBar = New System.Windows.Forms.ProgressBar()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'importDurchsuchen
        '
        Me.importDurchsuchen.Location = New System.Drawing.Point(323, 119)
        Me.importDurchsuchen.Name = "importDurchsuchen"
        Me.importDurchsuchen.Size = New System.Drawing.Size(106, 23)
        Me.importDurchsuchen.TabIndex = 84
        Me.importDurchsuchen.Text = "Durchsuchen..."
        Me.ToolTip1.SetToolTip(Me.importDurchsuchen, "Speicherort für Datenimport eingeben")
        Me.importDurchsuchen.UseVisualStyleBackColor = True
        '
        'importDatenPfadEingabe
        '
        Me.importDatenPfadEingabe.AcceptsReturn = True
        Me.importDatenPfadEingabe.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.importDatenPfadEingabe.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.importDatenPfadEingabe.ForeColor = System.Drawing.SystemColors.WindowText
        Me.importDatenPfadEingabe.Location = New System.Drawing.Point(21, 119)
        Me.importDatenPfadEingabe.MaxLength = 0
        Me.importDatenPfadEingabe.Multiline = True
        Me.importDatenPfadEingabe.Name = "importDatenPfadEingabe"
        Me.importDatenPfadEingabe.ReadOnly = True
        Me.importDatenPfadEingabe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.importDatenPfadEingabe.Size = New System.Drawing.Size(285, 19)
        Me.importDatenPfadEingabe.TabIndex = 83
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(18, 93)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(161, 23)
        Me.Label2.TabIndex = 82
        Me.Label2.Text = "Bitte Datenordner auswählen"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(18, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(411, 42)
        Me.Label1.TabIndex = 81
        Me.Label1.Text = "Daten können von anderen Speicherorten ins Programm übernommen werden - aber nur i" & _
            "m aktuellen Jahr!"
        '
        'importierenAbbrechen
        '
        Me.importierenAbbrechen.Location = New System.Drawing.Point(252, 181)
        Me.importierenAbbrechen.Name = "importierenAbbrechen"
        Me.importierenAbbrechen.Size = New System.Drawing.Size(73, 25)
        Me.importierenAbbrechen.TabIndex = 85
        Me.importierenAbbrechen.Text = "Abbrechen"
        Me.ToolTip1.SetToolTip(Me.importierenAbbrechen, "Datenimport abbrechen")
        Me.importierenAbbrechen.UseVisualStyleBackColor = True
        '
        'importierenOK
        '
        Me.importierenOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.importierenOK.Location = New System.Drawing.Point(356, 181)
        Me.importierenOK.Name = "importierenOK"
        Me.importierenOK.Size = New System.Drawing.Size(73, 25)
        Me.importierenOK.TabIndex = 86
        Me.importierenOK.Text = "OK"
        Me.ToolTip1.SetToolTip(Me.importierenOK, "Daten vom gewählten Speicherort importieren")
        Me.importierenOK.UseVisualStyleBackColor = True
        '
        'importierenProgressBar
        '
        Me.importierenProgressBar.Location = New System.Drawing.Point(21, 181)
        Me.importierenProgressBar.Name = "importierenProgressBar"
        Me.importierenProgressBar.Size = New System.Drawing.Size(196, 23)
        Me.importierenProgressBar.TabIndex = 87
        '
        'Import
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(447, 234)
        Me.ControlBox = False
        Me.Controls.Add(Me.importierenProgressBar)
        Me.Controls.Add(Me.importierenOK)
        Me.Controls.Add(Me.importierenAbbrechen)
        Me.Controls.Add(Me.importDurchsuchen)
        Me.Controls.Add(Me.importDatenPfadEingabe)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Import"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Daten ins Programm übertragen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents importDurchsuchen As System.Windows.Forms.Button
    Public WithEvents importDatenPfadEingabe As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents importierenAbbrechen As System.Windows.Forms.Button
    Friend WithEvents importierenOK As System.Windows.Forms.Button
    Friend WithEvents importierenProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
End Namespace
