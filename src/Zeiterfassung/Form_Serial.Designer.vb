Namespace Zeiterfassung
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form_Serial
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
        Me.cmd_request = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_request = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_email = New System.Windows.Forms.TextBox()
        Me.cmd_zurueck = New System.Windows.Forms.Button()
        Me.cmd_test_key = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_Key = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmd_request
        '
        Me.cmd_request.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_request.Location = New System.Drawing.Point(17, 119)
        Me.cmd_request.Name = "cmd_request"
        Me.cmd_request.Size = New System.Drawing.Size(166, 28)
        Me.cmd_request.TabIndex = 17
        Me.cmd_request.Text = "erstellen"
        Me.cmd_request.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(508, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(275, 90)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Schicken sie diesen Request-Key an die " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Emailadresse key@lizenzservice.example. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sie" &
            " bekommen einen kostenlosen Key " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "so schnell wie möglich zugeschickt."
        '
        'txt_request
        '
        Me.txt_request.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_request.Location = New System.Drawing.Point(211, 74)
        Me.txt_request.Multiline = True
        Me.txt_request.Name = "txt_request"
        Me.txt_request.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_request.Size = New System.Drawing.Size(274, 135)
        Me.txt_request.TabIndex = 15
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(192, 20)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "1. Emailadresse eingaben"
        '
        'txt_email
        '
        Me.txt_email.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_email.Location = New System.Drawing.Point(211, 25)
        Me.txt_email.Name = "txt_email"
        Me.txt_email.Size = New System.Drawing.Size(210, 22)
        Me.txt_email.TabIndex = 13
        '
        'cmd_zurueck
        '
        Me.cmd_zurueck.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_zurueck.Location = New System.Drawing.Point(705, 418)
        Me.cmd_zurueck.Name = "cmd_zurueck"
        Me.cmd_zurueck.Size = New System.Drawing.Size(78, 27)
        Me.cmd_zurueck.TabIndex = 12
        Me.cmd_zurueck.Text = "Abbruch"
        Me.cmd_zurueck.UseVisualStyleBackColor = True
        '
        'cmd_test_key
        '
        Me.cmd_test_key.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_test_key.Location = New System.Drawing.Point(17, 333)
        Me.cmd_test_key.Name = "cmd_test_key"
        Me.cmd_test_key.Size = New System.Drawing.Size(166, 28)
        Me.cmd_test_key.TabIndex = 11
        Me.cmd_test_key.Text = "4. Key übernehmen"
        Me.cmd_test_key.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 250)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(170, 58)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "3. den zugeschickter Key bitte hier einfügen:"
        '
        'txt_Key
        '
        Me.txt_Key.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Key.Location = New System.Drawing.Point(211, 250)
        Me.txt_Key.Multiline = True
        Me.txt_Key.Name = "txt_Key"
        Me.txt_Key.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_Key.Size = New System.Drawing.Size(274, 195)
        Me.txt_Key.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(13, 78)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(147, 20)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "2. Abfrage erstellen"
        '
        'Form_Serial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(799, 466)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmd_request)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_request)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_email)
        Me.Controls.Add(Me.cmd_zurueck)
        Me.Controls.Add(Me.cmd_test_key)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_Key)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Form_Serial"
        Me.Text = "Form_Serial"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmd_request As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents txt_request As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txt_email As TextBox
    Friend WithEvents cmd_zurueck As Button
    Friend WithEvents cmd_test_key As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents txt_Key As TextBox
    Friend WithEvents Label4 As Label
End Class
End Namespace
