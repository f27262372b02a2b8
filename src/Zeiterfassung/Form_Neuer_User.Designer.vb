Namespace Zeiterfassung
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Neuer_User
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Neuer_User))
        Me.txt_Dateiname = New System.Windows.Forms.TextBox()
        Me.txt_Benutzername = New System.Windows.Forms.TextBox()
        Me.Box_Name = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txt_Startsaldo = New System.Windows.Forms.TextBox()
        Me.DateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.Box_Zeiterfassung = New System.Windows.Forms.GroupBox()
        Me.txt_Dauer_laPause = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txt_laPause = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txt_Dauer_kuPause = New System.Windows.Forms.TextBox()
        Me.Box_Arbeitszeit = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.radio_Woche = New System.Windows.Forms.RadioButton()
        Me.Radio_Tag = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_Zeit_pro_Woche = New System.Windows.Forms.TextBox()
        Me.cmd_Abbruch = New System.Windows.Forms.Button()
        Me.cmd_Ok = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txt_kuPause = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_noPause = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Radio_flex_Pause = New System.Windows.Forms.RadioButton()
        Me.txt_fixPause = New System.Windows.Forms.TextBox()
        Me.Radio_fix_Pause = New System.Windows.Forms.RadioButton()
        Me.Box_Pause = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Box_Name.SuspendLayout()
        Me.Box_Zeiterfassung.SuspendLayout()
        Me.Box_Arbeitszeit.SuspendLayout()
        Me.Box_Pause.SuspendLayout()
        Me.SuspendLayout()
        '
        'txt_Dateiname
        '
        Me.txt_Dateiname.BackColor = System.Drawing.SystemColors.Info
        Me.txt_Dateiname.Location = New System.Drawing.Point(15, 39)
        Me.txt_Dateiname.Name = "txt_Dateiname"
        Me.txt_Dateiname.Size = New System.Drawing.Size(473, 20)
        Me.txt_Dateiname.TabIndex = 10
        '
        'txt_Benutzername
        '
        Me.txt_Benutzername.Location = New System.Drawing.Point(103, 13)
        Me.txt_Benutzername.Name = "txt_Benutzername"
        Me.txt_Benutzername.Size = New System.Drawing.Size(165, 20)
        Me.txt_Benutzername.TabIndex = 6
        '
        'Box_Name
        '
        Me.Box_Name.Controls.Add(Me.txt_Dateiname)
        Me.Box_Name.Controls.Add(Me.Label1)
        Me.Box_Name.Controls.Add(Me.txt_Benutzername)
        Me.Box_Name.Location = New System.Drawing.Point(15, 12)
        Me.Box_Name.Name = "Box_Name"
        Me.Box_Name.Size = New System.Drawing.Size(509, 65)
        Me.Box_Name.TabIndex = 17
        Me.Box_Name.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Benutzernamen"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(8, 52)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(54, 13)
        Me.Label22.TabIndex = 22
        Me.Label22.Tag = ""
        Me.Label22.Text = "Startsaldo"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(121, 52)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(49, 13)
        Me.Label21.TabIndex = 21
        Me.Label21.Tag = ""
        Me.Label21.Text = "(Std:Min)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_Startsaldo
        '
        Me.txt_Startsaldo.Location = New System.Drawing.Point(68, 49)
        Me.txt_Startsaldo.Name = "txt_Startsaldo"
        Me.txt_Startsaldo.Size = New System.Drawing.Size(47, 20)
        Me.txt_Startsaldo.TabIndex = 11
        '
        'DateTimePicker
        '
        Me.DateTimePicker.Location = New System.Drawing.Point(10, 19)
        Me.DateTimePicker.Name = "DateTimePicker"
        Me.DateTimePicker.Size = New System.Drawing.Size(216, 20)
        Me.DateTimePicker.TabIndex = 10
        '
        'Box_Zeiterfassung
        '
        Me.Box_Zeiterfassung.Controls.Add(Me.Label22)
        Me.Box_Zeiterfassung.Controls.Add(Me.Label21)
        Me.Box_Zeiterfassung.Controls.Add(Me.txt_Startsaldo)
        Me.Box_Zeiterfassung.Controls.Add(Me.DateTimePicker)
        Me.Box_Zeiterfassung.Location = New System.Drawing.Point(289, 83)
        Me.Box_Zeiterfassung.Name = "Box_Zeiterfassung"
        Me.Box_Zeiterfassung.Size = New System.Drawing.Size(235, 73)
        Me.Box_Zeiterfassung.TabIndex = 16
        Me.Box_Zeiterfassung.TabStop = False
        Me.Box_Zeiterfassung.Text = "Start der Zeiterfassung"
        '
        'txt_Dauer_laPause
        '
        Me.txt_Dauer_laPause.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txt_Dauer_laPause.Location = New System.Drawing.Point(137, 170)
        Me.txt_Dauer_laPause.Name = "txt_Dauer_laPause"
        Me.txt_Dauer_laPause.Size = New System.Drawing.Size(26, 20)
        Me.txt_Dauer_laPause.TabIndex = 37
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(166, 172)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(60, 13)
        Me.Label18.TabIndex = 36
        Me.Label18.Tag = ""
        Me.Label18.Text = "Min. Pause"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(68, 172)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(47, 13)
        Me.Label19.TabIndex = 35
        Me.Label19.Tag = ""
        Me.Label19.Text = "Stunden"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_laPause
        '
        Me.txt_laPause.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txt_laPause.Location = New System.Drawing.Point(33, 169)
        Me.txt_laPause.Name = "txt_laPause"
        Me.txt_laPause.ReadOnly = True
        Me.txt_laPause.Size = New System.Drawing.Size(29, 20)
        Me.txt_laPause.TabIndex = 34
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(7, 172)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(19, 13)
        Me.Label20.TabIndex = 33
        Me.Label20.Tag = ""
        Me.Label20.Text = "ab"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(134, 102)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(33, 13)
        Me.Label17.TabIndex = 32
        Me.Label17.Tag = ""
        Me.Label17.Text = "keine"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_Dauer_kuPause
        '
        Me.txt_Dauer_kuPause.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txt_Dauer_kuPause.Location = New System.Drawing.Point(137, 138)
        Me.txt_Dauer_kuPause.Name = "txt_Dauer_kuPause"
        Me.txt_Dauer_kuPause.Size = New System.Drawing.Size(26, 20)
        Me.txt_Dauer_kuPause.TabIndex = 31
        '
        'Box_Arbeitszeit
        '
        Me.Box_Arbeitszeit.Controls.Add(Me.Label9)
        Me.Box_Arbeitszeit.Controls.Add(Me.Label8)
        Me.Box_Arbeitszeit.Controls.Add(Me.Label7)
        Me.Box_Arbeitszeit.Controls.Add(Me.Label6)
        Me.Box_Arbeitszeit.Controls.Add(Me.Label5)
        Me.Box_Arbeitszeit.Controls.Add(Me.Label4)
        Me.Box_Arbeitszeit.Controls.Add(Me.Label2)
        Me.Box_Arbeitszeit.Controls.Add(Me.radio_Woche)
        Me.Box_Arbeitszeit.Controls.Add(Me.Radio_Tag)
        Me.Box_Arbeitszeit.Controls.Add(Me.Label3)
        Me.Box_Arbeitszeit.Controls.Add(Me.txt_Zeit_pro_Woche)
        Me.Box_Arbeitszeit.Location = New System.Drawing.Point(15, 83)
        Me.Box_Arbeitszeit.Name = "Box_Arbeitszeit"
        Me.Box_Arbeitszeit.Size = New System.Drawing.Size(268, 287)
        Me.Box_Arbeitszeit.TabIndex = 14
        Me.Box_Arbeitszeit.TabStop = False
        Me.Box_Arbeitszeit.Text = "Arbeitszeit"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(168, 241)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 13)
        Me.Label9.TabIndex = 32
        Me.Label9.Tag = ""
        Me.Label9.Text = "(Std:Min)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(168, 217)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 13)
        Me.Label8.TabIndex = 30
        Me.Label8.Tag = ""
        Me.Label8.Text = "(Std:Min)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(168, 194)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 28
        Me.Label7.Tag = ""
        Me.Label7.Text = "(Std:Min)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(168, 171)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 13)
        Me.Label6.TabIndex = 26
        Me.Label6.Tag = ""
        Me.Label6.Text = "(Std:Min)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(168, 148)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 13)
        Me.Label5.TabIndex = 24
        Me.Label5.Tag = ""
        Me.Label5.Text = "(Std:Min)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(168, 125)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 22
        Me.Label4.Tag = ""
        Me.Label4.Text = "(Std:Min)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(168, 101)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Tag = ""
        Me.Label2.Text = "(Std:Min)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'radio_Woche
        '
        Me.radio_Woche.AutoSize = True
        Me.radio_Woche.Checked = True
        Me.radio_Woche.Location = New System.Drawing.Point(15, 31)
        Me.radio_Woche.Name = "radio_Woche"
        Me.radio_Woche.Size = New System.Drawing.Size(82, 17)
        Me.radio_Woche.TabIndex = 18
        Me.radio_Woche.TabStop = True
        Me.radio_Woche.Text = "wöchentlich"
        Me.radio_Woche.UseVisualStyleBackColor = True
        '
        'Radio_Tag
        '
        Me.Radio_Tag.AutoSize = True
        Me.Radio_Tag.Location = New System.Drawing.Point(15, 63)
        Me.Radio_Tag.Name = "Radio_Tag"
        Me.Radio_Tag.Size = New System.Drawing.Size(56, 17)
        Me.Radio_Tag.TabIndex = 17
        Me.Radio_Tag.Text = "täglich"
        Me.Radio_Tag.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(159, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 13)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "(Std:Min) pro Woche"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_Zeit_pro_Woche
        '
        Me.txt_Zeit_pro_Woche.Location = New System.Drawing.Point(103, 30)
        Me.txt_Zeit_pro_Woche.Name = "txt_Zeit_pro_Woche"
        Me.txt_Zeit_pro_Woche.Size = New System.Drawing.Size(50, 20)
        Me.txt_Zeit_pro_Woche.TabIndex = 14
        '
        'cmd_Abbruch
        '
        Me.cmd_Abbruch.Location = New System.Drawing.Point(530, 346)
        Me.cmd_Abbruch.Name = "cmd_Abbruch"
        Me.cmd_Abbruch.Size = New System.Drawing.Size(80, 24)
        Me.cmd_Abbruch.TabIndex = 13
        Me.cmd_Abbruch.Text = "&Abbruch"
        Me.cmd_Abbruch.UseVisualStyleBackColor = True
        '
        'cmd_Ok
        '
        Me.cmd_Ok.Location = New System.Drawing.Point(530, 312)
        Me.cmd_Ok.Name = "cmd_Ok"
        Me.cmd_Ok.Size = New System.Drawing.Size(81, 24)
        Me.cmd_Ok.TabIndex = 12
        Me.cmd_Ok.Text = "&Ok"
        Me.cmd_Ok.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(166, 140)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(60, 13)
        Me.Label16.TabIndex = 30
        Me.Label16.Tag = ""
        Me.Label16.Text = "Min. Pause"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(68, 140)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(47, 13)
        Me.Label14.TabIndex = 29
        Me.Label14.Tag = ""
        Me.Label14.Text = "Stunden"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_kuPause
        '
        Me.txt_kuPause.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txt_kuPause.Location = New System.Drawing.Point(33, 137)
        Me.txt_kuPause.Name = "txt_kuPause"
        Me.txt_kuPause.Size = New System.Drawing.Size(29, 20)
        Me.txt_kuPause.TabIndex = 28
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(7, 140)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(20, 13)
        Me.Label15.TabIndex = 27
        Me.Label15.Tag = ""
        Me.Label15.Text = "bis"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(189, 102)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 13)
        Me.Label13.TabIndex = 26
        Me.Label13.Tag = ""
        Me.Label13.Text = "Pause"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(68, 102)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 13)
        Me.Label12.TabIndex = 25
        Me.Label12.Tag = ""
        Me.Label12.Text = "Stunden"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_noPause
        '
        Me.txt_noPause.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txt_noPause.Location = New System.Drawing.Point(33, 99)
        Me.txt_noPause.Name = "txt_noPause"
        Me.txt_noPause.Size = New System.Drawing.Size(29, 20)
        Me.txt_noPause.TabIndex = 24
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(7, 102)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(20, 13)
        Me.Label11.TabIndex = 23
        Me.Label11.Tag = ""
        Me.Label11.Text = "bis"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Radio_flex_Pause
        '
        Me.Radio_flex_Pause.AutoSize = True
        Me.Radio_flex_Pause.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Radio_flex_Pause.Location = New System.Drawing.Point(10, 63)
        Me.Radio_flex_Pause.Name = "Radio_flex_Pause"
        Me.Radio_flex_Pause.Size = New System.Drawing.Size(90, 17)
        Me.Radio_flex_Pause.TabIndex = 22
        Me.Radio_flex_Pause.Text = "Pause flexibel"
        Me.Radio_flex_Pause.UseVisualStyleBackColor = True
        '
        'txt_fixPause
        '
        Me.txt_fixPause.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txt_fixPause.Location = New System.Drawing.Point(100, 29)
        Me.txt_fixPause.Name = "txt_fixPause"
        Me.txt_fixPause.Size = New System.Drawing.Size(44, 20)
        Me.txt_fixPause.TabIndex = 1
        '
        'Radio_fix_Pause
        '
        Me.Radio_fix_Pause.AutoSize = True
        Me.Radio_fix_Pause.Checked = True
        Me.Radio_fix_Pause.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Radio_fix_Pause.Location = New System.Drawing.Point(10, 30)
        Me.Radio_fix_Pause.Name = "Radio_fix_Pause"
        Me.Radio_fix_Pause.Size = New System.Drawing.Size(75, 17)
        Me.Radio_fix_Pause.TabIndex = 0
        Me.Radio_fix_Pause.TabStop = True
        Me.Radio_fix_Pause.Text = "Pause fest"
        Me.Radio_fix_Pause.UseVisualStyleBackColor = True
        '
        'Box_Pause
        '
        Me.Box_Pause.Controls.Add(Me.txt_Dauer_laPause)
        Me.Box_Pause.Controls.Add(Me.Label18)
        Me.Box_Pause.Controls.Add(Me.Label19)
        Me.Box_Pause.Controls.Add(Me.txt_laPause)
        Me.Box_Pause.Controls.Add(Me.Label20)
        Me.Box_Pause.Controls.Add(Me.Label17)
        Me.Box_Pause.Controls.Add(Me.txt_Dauer_kuPause)
        Me.Box_Pause.Controls.Add(Me.Label16)
        Me.Box_Pause.Controls.Add(Me.Label14)
        Me.Box_Pause.Controls.Add(Me.txt_kuPause)
        Me.Box_Pause.Controls.Add(Me.Label15)
        Me.Box_Pause.Controls.Add(Me.Label13)
        Me.Box_Pause.Controls.Add(Me.Label12)
        Me.Box_Pause.Controls.Add(Me.txt_noPause)
        Me.Box_Pause.Controls.Add(Me.Label11)
        Me.Box_Pause.Controls.Add(Me.Radio_flex_Pause)
        Me.Box_Pause.Controls.Add(Me.Label10)
        Me.Box_Pause.Controls.Add(Me.txt_fixPause)
        Me.Box_Pause.Controls.Add(Me.Radio_fix_Pause)
        Me.Box_Pause.ForeColor = System.Drawing.Color.DarkBlue
        Me.Box_Pause.Location = New System.Drawing.Point(289, 162)
        Me.Box_Pause.Name = "Box_Pause"
        Me.Box_Pause.Size = New System.Drawing.Size(235, 208)
        Me.Box_Pause.TabIndex = 15
        Me.Box_Pause.TabStop = False
        Me.Box_Pause.Text = "Pausenzeiten"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(150, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 13)
        Me.Label10.TabIndex = 21
        Me.Label10.Tag = ""
        Me.Label10.Text = "Min /Tag"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Form_Neuer_User
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(627, 382)
        Me.Controls.Add(Me.Box_Name)
        Me.Controls.Add(Me.Box_Zeiterfassung)
        Me.Controls.Add(Me.Box_Arbeitszeit)
        Me.Controls.Add(Me.cmd_Abbruch)
        Me.Controls.Add(Me.cmd_Ok)
        Me.Controls.Add(Me.Box_Pause)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_Neuer_User"
        Me.Text = "Neuer User"
        Me.Box_Name.ResumeLayout(False)
        Me.Box_Name.PerformLayout()
        Me.Box_Zeiterfassung.ResumeLayout(False)
        Me.Box_Zeiterfassung.PerformLayout()
        Me.Box_Arbeitszeit.ResumeLayout(False)
        Me.Box_Arbeitszeit.PerformLayout()
        Me.Box_Pause.ResumeLayout(False)
        Me.Box_Pause.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txt_Dateiname As TextBox
    Friend WithEvents txt_Benutzername As TextBox
    Friend WithEvents Box_Name As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents txt_Startsaldo As TextBox
    Friend WithEvents DateTimePicker As DateTimePicker
    Friend WithEvents Box_Zeiterfassung As GroupBox
    Friend WithEvents txt_Dauer_laPause As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents txt_laPause As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents txt_Dauer_kuPause As TextBox
    Friend WithEvents Box_Arbeitszeit As GroupBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents radio_Woche As RadioButton
    Friend WithEvents Radio_Tag As RadioButton
    Friend WithEvents Label3 As Label
    Friend WithEvents txt_Zeit_pro_Woche As TextBox
    Friend WithEvents cmd_Abbruch As Button
    Friend WithEvents cmd_Ok As Button
    Friend WithEvents Label16 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents txt_kuPause As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents txt_noPause As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Radio_flex_Pause As RadioButton
    Friend WithEvents txt_fixPause As TextBox
    Friend WithEvents Radio_fix_Pause As RadioButton
    Friend WithEvents Box_Pause As GroupBox
    Friend WithEvents Label10 As Label
End Class
End Namespace
