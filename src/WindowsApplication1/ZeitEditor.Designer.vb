Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZeitEditor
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
        Me.components = New System.ComponentModel.Container()
        Me.editorKatName_11 = New System.Windows.Forms.Label()
        Me.editorKatName_10 = New System.Windows.Forms.Label()
        Me.editorKatName_9 = New System.Windows.Forms.Label()
        Me.editorKatName_8 = New System.Windows.Forms.Label()
        Me.editorKatName_7 = New System.Windows.Forms.Label()
        Me.editorKatName_6 = New System.Windows.Forms.Label()
        Me.editorKatName_5 = New System.Windows.Forms.Label()
        Me.editorKatName_4 = New System.Windows.Forms.Label()
        Me.editorKatName_3 = New System.Windows.Forms.Label()
        Me.editorKatName_2 = New System.Windows.Forms.Label()
        Me.editorKatName_1 = New System.Windows.Forms.Label()
        Me.editorKatZeit_1 = New System.Windows.Forms.TextBox()
        Me.editorKatZeit_2 = New System.Windows.Forms.TextBox()
        Me.editorKatZeit_3 = New System.Windows.Forms.TextBox()
        Me.editorKatZeit_4 = New System.Windows.Forms.TextBox()
        Me.editorKatZeit_5 = New System.Windows.Forms.TextBox()
        Me.editorKatZeit_6 = New System.Windows.Forms.TextBox()
        Me.editorKatZeit_7 = New System.Windows.Forms.TextBox()
        Me.editorKatZeit_8 = New System.Windows.Forms.TextBox()
        Me.editorKatZeit_9 = New System.Windows.Forms.TextBox()
        Me.editorKatZeit_10 = New System.Windows.Forms.TextBox()
        Me.editorKatZeit_11 = New System.Windows.Forms.TextBox()
        Me.editorUKatName_1 = New System.Windows.Forms.Label()
        Me.editorUKatName_2 = New System.Windows.Forms.Label()
        Me.editorUKatName_3 = New System.Windows.Forms.Label()
        Me.editorUKatName_4 = New System.Windows.Forms.Label()
        Me.editorUKatName_5 = New System.Windows.Forms.Label()
        Me.editorUKatName_6 = New System.Windows.Forms.Label()
        Me.editorUKatName_7 = New System.Windows.Forms.Label()
        Me.editorUKatName_8 = New System.Windows.Forms.Label()
        Me.editorUKat_8 = New System.Windows.Forms.TextBox()
        Me.editorUKat_7 = New System.Windows.Forms.TextBox()
        Me.editorUKat_6 = New System.Windows.Forms.TextBox()
        Me.editorUKat_5 = New System.Windows.Forms.TextBox()
        Me.editorUKat_4 = New System.Windows.Forms.TextBox()
        Me.editorUKat_3 = New System.Windows.Forms.TextBox()
        Me.editorUKat_2 = New System.Windows.Forms.TextBox()
        Me.editorUKat_1 = New System.Windows.Forms.TextBox()
        Me.editorKatZeit_0 = New System.Windows.Forms.TextBox()
        Me.editorKatName_0 = New System.Windows.Forms.Label()
        Me.editorUKatName_0 = New System.Windows.Forms.Label()
        Me.editorUKat_0 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.editorDatum = New System.Windows.Forms.TextBox()
        Me.editorTagesSollzeit = New System.Windows.Forms.TextBox()
        Me.editorSondertag = New System.Windows.Forms.TextBox()
        Me.editorTotalTag = New System.Windows.Forms.TextBox()
        Me.editorUberzeit = New System.Windows.Forms.TextBox()
        Me.editorWoche = New System.Windows.Forms.TextBox()
        Me.editorWochentag = New System.Windows.Forms.TextBox()
        Me.editorNotizen = New System.Windows.Forms.TextBox()
        Me.editorNotizenLabel = New System.Windows.Forms.Label()
        Me.editorWochentagLabel = New System.Windows.Forms.Label()
        Me.editorWocheLabel = New System.Windows.Forms.Label()
        Me.editorUberzeitLabel = New System.Windows.Forms.Label()
        Me.editorTotalTagLabel = New System.Windows.Forms.Label()
        Me.editorFreierTagLabel = New System.Windows.Forms.Label()
        Me.editorTagesSollzeitLabel = New System.Windows.Forms.Label()
        Me.editorDatumLabel = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.editorTagMinusButton = New System.Windows.Forms.Button()
        Me.editorDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.editorTagPlusButton = New System.Windows.Forms.Button()
        Me.editorSchliessenButton = New System.Windows.Forms.Button()
        Me.editorUKatLabel = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.editLoeschen = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox0 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.editorZefNr = New System.Windows.Forms.TextBox()
        Me.editorFileLabel = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'editorKatName_11
        '
        Me.editorKatName_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorKatName_11.Location = New System.Drawing.Point(47, 428)
        Me.editorKatName_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorKatName_11.Name = "editorKatName_11"
        Me.editorKatName_11.Size = New System.Drawing.Size(193, 22)
        Me.editorKatName_11.TabIndex = 54
        '
        'editorKatName_10
        '
        Me.editorKatName_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorKatName_10.Location = New System.Drawing.Point(47, 395)
        Me.editorKatName_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorKatName_10.Name = "editorKatName_10"
        Me.editorKatName_10.Size = New System.Drawing.Size(193, 22)
        Me.editorKatName_10.TabIndex = 53
        '
        'editorKatName_9
        '
        Me.editorKatName_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorKatName_9.Location = New System.Drawing.Point(47, 361)
        Me.editorKatName_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorKatName_9.Name = "editorKatName_9"
        Me.editorKatName_9.Size = New System.Drawing.Size(193, 22)
        Me.editorKatName_9.TabIndex = 52
        '
        'editorKatName_8
        '
        Me.editorKatName_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorKatName_8.Location = New System.Drawing.Point(47, 327)
        Me.editorKatName_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorKatName_8.Name = "editorKatName_8"
        Me.editorKatName_8.Size = New System.Drawing.Size(193, 22)
        Me.editorKatName_8.TabIndex = 51
        '
        'editorKatName_7
        '
        Me.editorKatName_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorKatName_7.Location = New System.Drawing.Point(47, 294)
        Me.editorKatName_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorKatName_7.Name = "editorKatName_7"
        Me.editorKatName_7.Size = New System.Drawing.Size(193, 22)
        Me.editorKatName_7.TabIndex = 50
        '
        'editorKatName_6
        '
        Me.editorKatName_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorKatName_6.Location = New System.Drawing.Point(47, 260)
        Me.editorKatName_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorKatName_6.Name = "editorKatName_6"
        Me.editorKatName_6.Size = New System.Drawing.Size(193, 22)
        Me.editorKatName_6.TabIndex = 49
        '
        'editorKatName_5
        '
        Me.editorKatName_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorKatName_5.Location = New System.Drawing.Point(47, 226)
        Me.editorKatName_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorKatName_5.Name = "editorKatName_5"
        Me.editorKatName_5.Size = New System.Drawing.Size(193, 22)
        Me.editorKatName_5.TabIndex = 48
        '
        'editorKatName_4
        '
        Me.editorKatName_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorKatName_4.Location = New System.Drawing.Point(47, 193)
        Me.editorKatName_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorKatName_4.Name = "editorKatName_4"
        Me.editorKatName_4.Size = New System.Drawing.Size(193, 22)
        Me.editorKatName_4.TabIndex = 47
        '
        'editorKatName_3
        '
        Me.editorKatName_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorKatName_3.Location = New System.Drawing.Point(47, 159)
        Me.editorKatName_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorKatName_3.Name = "editorKatName_3"
        Me.editorKatName_3.Size = New System.Drawing.Size(193, 22)
        Me.editorKatName_3.TabIndex = 46
        '
        'editorKatName_2
        '
        Me.editorKatName_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorKatName_2.Location = New System.Drawing.Point(47, 125)
        Me.editorKatName_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorKatName_2.Name = "editorKatName_2"
        Me.editorKatName_2.Size = New System.Drawing.Size(193, 22)
        Me.editorKatName_2.TabIndex = 45
        '
        'editorKatName_1
        '
        Me.editorKatName_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorKatName_1.Location = New System.Drawing.Point(47, 92)
        Me.editorKatName_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorKatName_1.Name = "editorKatName_1"
        Me.editorKatName_1.Size = New System.Drawing.Size(193, 22)
        Me.editorKatName_1.TabIndex = 44
        '
        'editorKatZeit_1
        '
        Me.editorKatZeit_1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editorKatZeit_1.BackColor = System.Drawing.SystemColors.Window
        Me.editorKatZeit_1.CausesValidation = False
        Me.editorKatZeit_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorKatZeit_1.Location = New System.Drawing.Point(248, 89)
        Me.editorKatZeit_1.Margin = New System.Windows.Forms.Padding(4)
        Me.editorKatZeit_1.MaxLength = 4
        Me.editorKatZeit_1.Name = "editorKatZeit_1"
        Me.editorKatZeit_1.Size = New System.Drawing.Size(60, 26)
        Me.editorKatZeit_1.TabIndex = 2
        Me.editorKatZeit_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.editorKatZeit_1, "Kategoriezeit mit 4 Stellen Zeiteintrag")
        '
        'editorKatZeit_2
        '
        Me.editorKatZeit_2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editorKatZeit_2.BackColor = System.Drawing.SystemColors.Window
        Me.editorKatZeit_2.CausesValidation = False
        Me.editorKatZeit_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorKatZeit_2.Location = New System.Drawing.Point(248, 122)
        Me.editorKatZeit_2.Margin = New System.Windows.Forms.Padding(4)
        Me.editorKatZeit_2.MaxLength = 4
        Me.editorKatZeit_2.Name = "editorKatZeit_2"
        Me.editorKatZeit_2.Size = New System.Drawing.Size(60, 26)
        Me.editorKatZeit_2.TabIndex = 3
        Me.editorKatZeit_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.editorKatZeit_2, "Kategoriezeit mit 4 Stellen Zeiteintrag")
        '
        'editorKatZeit_3
        '
        Me.editorKatZeit_3.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editorKatZeit_3.BackColor = System.Drawing.SystemColors.Window
        Me.editorKatZeit_3.CausesValidation = False
        Me.editorKatZeit_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorKatZeit_3.Location = New System.Drawing.Point(248, 156)
        Me.editorKatZeit_3.Margin = New System.Windows.Forms.Padding(4)
        Me.editorKatZeit_3.MaxLength = 4
        Me.editorKatZeit_3.Name = "editorKatZeit_3"
        Me.editorKatZeit_3.Size = New System.Drawing.Size(60, 26)
        Me.editorKatZeit_3.TabIndex = 4
        Me.editorKatZeit_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.editorKatZeit_3, "Kategoriezeit mit 4 Stellen Zeiteintrag")
        '
        'editorKatZeit_4
        '
        Me.editorKatZeit_4.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editorKatZeit_4.BackColor = System.Drawing.SystemColors.Window
        Me.editorKatZeit_4.CausesValidation = False
        Me.editorKatZeit_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorKatZeit_4.Location = New System.Drawing.Point(248, 190)
        Me.editorKatZeit_4.Margin = New System.Windows.Forms.Padding(4)
        Me.editorKatZeit_4.MaxLength = 4
        Me.editorKatZeit_4.Name = "editorKatZeit_4"
        Me.editorKatZeit_4.Size = New System.Drawing.Size(60, 26)
        Me.editorKatZeit_4.TabIndex = 5
        Me.editorKatZeit_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.editorKatZeit_4, "Kategoriezeit mit 4 Stellen Zeiteintrag")
        '
        'editorKatZeit_5
        '
        Me.editorKatZeit_5.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editorKatZeit_5.BackColor = System.Drawing.SystemColors.Window
        Me.editorKatZeit_5.CausesValidation = False
        Me.editorKatZeit_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorKatZeit_5.Location = New System.Drawing.Point(248, 224)
        Me.editorKatZeit_5.Margin = New System.Windows.Forms.Padding(4)
        Me.editorKatZeit_5.MaxLength = 4
        Me.editorKatZeit_5.Name = "editorKatZeit_5"
        Me.editorKatZeit_5.Size = New System.Drawing.Size(60, 26)
        Me.editorKatZeit_5.TabIndex = 6
        Me.editorKatZeit_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.editorKatZeit_5, "Kategoriezeit mit 4 Stellen Zeiteintrag")
        '
        'editorKatZeit_6
        '
        Me.editorKatZeit_6.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editorKatZeit_6.BackColor = System.Drawing.SystemColors.Window
        Me.editorKatZeit_6.CausesValidation = False
        Me.editorKatZeit_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorKatZeit_6.Location = New System.Drawing.Point(248, 257)
        Me.editorKatZeit_6.Margin = New System.Windows.Forms.Padding(4)
        Me.editorKatZeit_6.MaxLength = 4
        Me.editorKatZeit_6.Name = "editorKatZeit_6"
        Me.editorKatZeit_6.Size = New System.Drawing.Size(60, 26)
        Me.editorKatZeit_6.TabIndex = 7
        Me.editorKatZeit_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.editorKatZeit_6, "Kategoriezeit mit 4 Stellen Zeiteintrag")
        '
        'editorKatZeit_7
        '
        Me.editorKatZeit_7.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editorKatZeit_7.BackColor = System.Drawing.SystemColors.Window
        Me.editorKatZeit_7.CausesValidation = False
        Me.editorKatZeit_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorKatZeit_7.Location = New System.Drawing.Point(248, 291)
        Me.editorKatZeit_7.Margin = New System.Windows.Forms.Padding(4)
        Me.editorKatZeit_7.MaxLength = 4
        Me.editorKatZeit_7.Name = "editorKatZeit_7"
        Me.editorKatZeit_7.Size = New System.Drawing.Size(60, 26)
        Me.editorKatZeit_7.TabIndex = 8
        Me.editorKatZeit_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.editorKatZeit_7, "Kategoriezeit mit 4 Stellen Zeiteintrag")
        '
        'editorKatZeit_8
        '
        Me.editorKatZeit_8.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editorKatZeit_8.BackColor = System.Drawing.SystemColors.Window
        Me.editorKatZeit_8.CausesValidation = False
        Me.editorKatZeit_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorKatZeit_8.Location = New System.Drawing.Point(248, 325)
        Me.editorKatZeit_8.Margin = New System.Windows.Forms.Padding(4)
        Me.editorKatZeit_8.MaxLength = 4
        Me.editorKatZeit_8.Name = "editorKatZeit_8"
        Me.editorKatZeit_8.Size = New System.Drawing.Size(60, 26)
        Me.editorKatZeit_8.TabIndex = 9
        Me.editorKatZeit_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.editorKatZeit_8, "Kategoriezeit mit 4 Stellen Zeiteintrag")
        '
        'editorKatZeit_9
        '
        Me.editorKatZeit_9.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editorKatZeit_9.BackColor = System.Drawing.SystemColors.Window
        Me.editorKatZeit_9.CausesValidation = False
        Me.editorKatZeit_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorKatZeit_9.Location = New System.Drawing.Point(248, 358)
        Me.editorKatZeit_9.Margin = New System.Windows.Forms.Padding(4)
        Me.editorKatZeit_9.MaxLength = 4
        Me.editorKatZeit_9.Name = "editorKatZeit_9"
        Me.editorKatZeit_9.Size = New System.Drawing.Size(60, 26)
        Me.editorKatZeit_9.TabIndex = 10
        Me.editorKatZeit_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.editorKatZeit_9, "Kategoriezeit mit 4 Stellen Zeiteintrag")
        '
        'editorKatZeit_10
        '
        Me.editorKatZeit_10.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editorKatZeit_10.BackColor = System.Drawing.SystemColors.Window
        Me.editorKatZeit_10.CausesValidation = False
        Me.editorKatZeit_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorKatZeit_10.Location = New System.Drawing.Point(248, 392)
        Me.editorKatZeit_10.Margin = New System.Windows.Forms.Padding(4)
        Me.editorKatZeit_10.MaxLength = 4
        Me.editorKatZeit_10.Name = "editorKatZeit_10"
        Me.editorKatZeit_10.Size = New System.Drawing.Size(60, 26)
        Me.editorKatZeit_10.TabIndex = 11
        Me.editorKatZeit_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.editorKatZeit_10, "Kategoriezeit mit 4 Stellen Zeiteintrag")
        '
        'editorKatZeit_11
        '
        Me.editorKatZeit_11.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editorKatZeit_11.BackColor = System.Drawing.SystemColors.Window
        Me.editorKatZeit_11.CausesValidation = False
        Me.editorKatZeit_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorKatZeit_11.Location = New System.Drawing.Point(248, 426)
        Me.editorKatZeit_11.Margin = New System.Windows.Forms.Padding(4)
        Me.editorKatZeit_11.MaxLength = 4
        Me.editorKatZeit_11.Name = "editorKatZeit_11"
        Me.editorKatZeit_11.Size = New System.Drawing.Size(60, 26)
        Me.editorKatZeit_11.TabIndex = 12
        Me.editorKatZeit_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.editorKatZeit_11, "Kategoriezeit mit 4 Stellen Zeiteintrag")
        '
        'editorUKatName_1
        '
        Me.editorUKatName_1.BackColor = System.Drawing.SystemColors.Control
        Me.editorUKatName_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.editorUKatName_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorUKatName_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.editorUKatName_1.Location = New System.Drawing.Point(330, 121)
        Me.editorUKatName_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorUKatName_1.Name = "editorUKatName_1"
        Me.editorUKatName_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.editorUKatName_1.Size = New System.Drawing.Size(125, 21)
        Me.editorUKatName_1.TabIndex = 722
        '
        'editorUKatName_2
        '
        Me.editorUKatName_2.BackColor = System.Drawing.SystemColors.Control
        Me.editorUKatName_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.editorUKatName_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorUKatName_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.editorUKatName_2.Location = New System.Drawing.Point(330, 151)
        Me.editorUKatName_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorUKatName_2.Name = "editorUKatName_2"
        Me.editorUKatName_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.editorUKatName_2.Size = New System.Drawing.Size(124, 21)
        Me.editorUKatName_2.TabIndex = 723
        '
        'editorUKatName_3
        '
        Me.editorUKatName_3.BackColor = System.Drawing.SystemColors.Control
        Me.editorUKatName_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.editorUKatName_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorUKatName_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.editorUKatName_3.Location = New System.Drawing.Point(330, 180)
        Me.editorUKatName_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorUKatName_3.Name = "editorUKatName_3"
        Me.editorUKatName_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.editorUKatName_3.Size = New System.Drawing.Size(125, 21)
        Me.editorUKatName_3.TabIndex = 724
        '
        'editorUKatName_4
        '
        Me.editorUKatName_4.BackColor = System.Drawing.SystemColors.Control
        Me.editorUKatName_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.editorUKatName_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorUKatName_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.editorUKatName_4.Location = New System.Drawing.Point(330, 210)
        Me.editorUKatName_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorUKatName_4.Name = "editorUKatName_4"
        Me.editorUKatName_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.editorUKatName_4.Size = New System.Drawing.Size(125, 21)
        Me.editorUKatName_4.TabIndex = 725
        '
        'editorUKatName_5
        '
        Me.editorUKatName_5.BackColor = System.Drawing.SystemColors.Control
        Me.editorUKatName_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.editorUKatName_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorUKatName_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.editorUKatName_5.Location = New System.Drawing.Point(330, 239)
        Me.editorUKatName_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorUKatName_5.Name = "editorUKatName_5"
        Me.editorUKatName_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.editorUKatName_5.Size = New System.Drawing.Size(125, 21)
        Me.editorUKatName_5.TabIndex = 726
        '
        'editorUKatName_6
        '
        Me.editorUKatName_6.BackColor = System.Drawing.SystemColors.Control
        Me.editorUKatName_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.editorUKatName_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorUKatName_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.editorUKatName_6.Location = New System.Drawing.Point(330, 269)
        Me.editorUKatName_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorUKatName_6.Name = "editorUKatName_6"
        Me.editorUKatName_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.editorUKatName_6.Size = New System.Drawing.Size(125, 21)
        Me.editorUKatName_6.TabIndex = 727
        '
        'editorUKatName_7
        '
        Me.editorUKatName_7.BackColor = System.Drawing.SystemColors.Control
        Me.editorUKatName_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.editorUKatName_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorUKatName_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.editorUKatName_7.Location = New System.Drawing.Point(330, 298)
        Me.editorUKatName_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorUKatName_7.Name = "editorUKatName_7"
        Me.editorUKatName_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.editorUKatName_7.Size = New System.Drawing.Size(125, 21)
        Me.editorUKatName_7.TabIndex = 728
        '
        'editorUKatName_8
        '
        Me.editorUKatName_8.BackColor = System.Drawing.SystemColors.Control
        Me.editorUKatName_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.editorUKatName_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorUKatName_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.editorUKatName_8.Location = New System.Drawing.Point(330, 328)
        Me.editorUKatName_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorUKatName_8.Name = "editorUKatName_8"
        Me.editorUKatName_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.editorUKatName_8.Size = New System.Drawing.Size(125, 21)
        Me.editorUKatName_8.TabIndex = 729
        '
        'editorUKat_8
        '
        Me.editorUKat_8.AcceptsReturn = True
        Me.editorUKat_8.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editorUKat_8.BackColor = System.Drawing.SystemColors.Window
        Me.editorUKat_8.CausesValidation = False
        Me.editorUKat_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.editorUKat_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorUKat_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editorUKat_8.Location = New System.Drawing.Point(465, 326)
        Me.editorUKat_8.Margin = New System.Windows.Forms.Padding(4)
        Me.editorUKat_8.MaxLength = 5
        Me.editorUKat_8.Name = "editorUKat_8"
        Me.editorUKat_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.editorUKat_8.Size = New System.Drawing.Size(55, 22)
        Me.editorUKat_8.TabIndex = 21
        Me.editorUKat_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.editorUKat_8, "Vorzeichen (0 oder -) und 4 Stellen Zeiteintrag")
        '
        'editorUKat_7
        '
        Me.editorUKat_7.AcceptsReturn = True
        Me.editorUKat_7.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editorUKat_7.BackColor = System.Drawing.SystemColors.Window
        Me.editorUKat_7.CausesValidation = False
        Me.editorUKat_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.editorUKat_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorUKat_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editorUKat_7.Location = New System.Drawing.Point(465, 296)
        Me.editorUKat_7.Margin = New System.Windows.Forms.Padding(4)
        Me.editorUKat_7.MaxLength = 5
        Me.editorUKat_7.Name = "editorUKat_7"
        Me.editorUKat_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.editorUKat_7.Size = New System.Drawing.Size(55, 22)
        Me.editorUKat_7.TabIndex = 20
        Me.editorUKat_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.editorUKat_7, "Vorzeichen (0 oder -) und 4 Stellen Zeiteintrag")
        '
        'editorUKat_6
        '
        Me.editorUKat_6.AcceptsReturn = True
        Me.editorUKat_6.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editorUKat_6.BackColor = System.Drawing.SystemColors.Window
        Me.editorUKat_6.CausesValidation = False
        Me.editorUKat_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.editorUKat_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorUKat_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editorUKat_6.Location = New System.Drawing.Point(465, 267)
        Me.editorUKat_6.Margin = New System.Windows.Forms.Padding(4)
        Me.editorUKat_6.MaxLength = 5
        Me.editorUKat_6.Name = "editorUKat_6"
        Me.editorUKat_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.editorUKat_6.Size = New System.Drawing.Size(55, 22)
        Me.editorUKat_6.TabIndex = 19
        Me.editorUKat_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.editorUKat_6, "Vorzeichen (0 oder -) und 4 Stellen Zeiteintrag")
        '
        'editorUKat_5
        '
        Me.editorUKat_5.AcceptsReturn = True
        Me.editorUKat_5.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editorUKat_5.BackColor = System.Drawing.SystemColors.Window
        Me.editorUKat_5.CausesValidation = False
        Me.editorUKat_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.editorUKat_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorUKat_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editorUKat_5.Location = New System.Drawing.Point(465, 237)
        Me.editorUKat_5.Margin = New System.Windows.Forms.Padding(4)
        Me.editorUKat_5.MaxLength = 5
        Me.editorUKat_5.Name = "editorUKat_5"
        Me.editorUKat_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.editorUKat_5.Size = New System.Drawing.Size(55, 22)
        Me.editorUKat_5.TabIndex = 18
        Me.editorUKat_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.editorUKat_5, "Vorzeichen (0 oder -) und 4 Stellen Zeiteintrag")
        '
        'editorUKat_4
        '
        Me.editorUKat_4.AcceptsReturn = True
        Me.editorUKat_4.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editorUKat_4.BackColor = System.Drawing.SystemColors.Window
        Me.editorUKat_4.CausesValidation = False
        Me.editorUKat_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.editorUKat_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorUKat_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editorUKat_4.Location = New System.Drawing.Point(465, 207)
        Me.editorUKat_4.Margin = New System.Windows.Forms.Padding(4)
        Me.editorUKat_4.MaxLength = 5
        Me.editorUKat_4.Name = "editorUKat_4"
        Me.editorUKat_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.editorUKat_4.Size = New System.Drawing.Size(55, 22)
        Me.editorUKat_4.TabIndex = 17
        Me.editorUKat_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.editorUKat_4, "Vorzeichen (0 oder -) und 4 Stellen Zeiteintrag")
        '
        'editorUKat_3
        '
        Me.editorUKat_3.AcceptsReturn = True
        Me.editorUKat_3.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editorUKat_3.BackColor = System.Drawing.SystemColors.Window
        Me.editorUKat_3.CausesValidation = False
        Me.editorUKat_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.editorUKat_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorUKat_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editorUKat_3.Location = New System.Drawing.Point(465, 178)
        Me.editorUKat_3.Margin = New System.Windows.Forms.Padding(4)
        Me.editorUKat_3.MaxLength = 5
        Me.editorUKat_3.Name = "editorUKat_3"
        Me.editorUKat_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.editorUKat_3.Size = New System.Drawing.Size(55, 22)
        Me.editorUKat_3.TabIndex = 16
        Me.editorUKat_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.editorUKat_3, "Vorzeichen (0 oder -) und 4 Stellen Zeiteintrag")
        '
        'editorUKat_2
        '
        Me.editorUKat_2.AcceptsReturn = True
        Me.editorUKat_2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editorUKat_2.BackColor = System.Drawing.SystemColors.Window
        Me.editorUKat_2.CausesValidation = False
        Me.editorUKat_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.editorUKat_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorUKat_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editorUKat_2.Location = New System.Drawing.Point(465, 148)
        Me.editorUKat_2.Margin = New System.Windows.Forms.Padding(4)
        Me.editorUKat_2.MaxLength = 5
        Me.editorUKat_2.Name = "editorUKat_2"
        Me.editorUKat_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.editorUKat_2.Size = New System.Drawing.Size(55, 22)
        Me.editorUKat_2.TabIndex = 15
        Me.editorUKat_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.editorUKat_2, "Vorzeichen (0 oder -) und 4 Stellen Zeiteintrag")
        '
        'editorUKat_1
        '
        Me.editorUKat_1.AcceptsReturn = True
        Me.editorUKat_1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editorUKat_1.BackColor = System.Drawing.SystemColors.Window
        Me.editorUKat_1.CausesValidation = False
        Me.editorUKat_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.editorUKat_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorUKat_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editorUKat_1.Location = New System.Drawing.Point(465, 119)
        Me.editorUKat_1.Margin = New System.Windows.Forms.Padding(4)
        Me.editorUKat_1.MaxLength = 5
        Me.editorUKat_1.Name = "editorUKat_1"
        Me.editorUKat_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.editorUKat_1.Size = New System.Drawing.Size(55, 22)
        Me.editorUKat_1.TabIndex = 14
        Me.editorUKat_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.editorUKat_1, "Vorzeichen (0 oder -) und 4 Stellen Zeiteintrag")
        '
        'editorKatZeit_0
        '
        Me.editorKatZeit_0.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editorKatZeit_0.BackColor = System.Drawing.SystemColors.Window
        Me.editorKatZeit_0.CausesValidation = False
        Me.editorKatZeit_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorKatZeit_0.Location = New System.Drawing.Point(248, 55)
        Me.editorKatZeit_0.Margin = New System.Windows.Forms.Padding(4)
        Me.editorKatZeit_0.MaxLength = 4
        Me.editorKatZeit_0.Name = "editorKatZeit_0"
        Me.editorKatZeit_0.Size = New System.Drawing.Size(60, 26)
        Me.editorKatZeit_0.TabIndex = 1
        Me.editorKatZeit_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.editorKatZeit_0, "Kategoriezeit mit 4 Stellen Zeiteintrag")
        '
        'editorKatName_0
        '
        Me.editorKatName_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorKatName_0.Location = New System.Drawing.Point(47, 58)
        Me.editorKatName_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorKatName_0.Name = "editorKatName_0"
        Me.editorKatName_0.Size = New System.Drawing.Size(193, 22)
        Me.editorKatName_0.TabIndex = 730
        Me.editorKatName_0.Text = "Nicht zugeordnet"
        '
        'editorUKatName_0
        '
        Me.editorUKatName_0.BackColor = System.Drawing.SystemColors.Control
        Me.editorUKatName_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.editorUKatName_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorUKatName_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.editorUKatName_0.Location = New System.Drawing.Point(330, 91)
        Me.editorUKatName_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorUKatName_0.Name = "editorUKatName_0"
        Me.editorUKatName_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.editorUKatName_0.Size = New System.Drawing.Size(125, 21)
        Me.editorUKatName_0.TabIndex = 733
        Me.editorUKatName_0.Text = "Nicht zugeordnet"
        '
        'editorUKat_0
        '
        Me.editorUKat_0.AcceptsReturn = True
        Me.editorUKat_0.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editorUKat_0.BackColor = System.Drawing.SystemColors.Window
        Me.editorUKat_0.CausesValidation = False
        Me.editorUKat_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.editorUKat_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorUKat_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.editorUKat_0.Location = New System.Drawing.Point(465, 89)
        Me.editorUKat_0.Margin = New System.Windows.Forms.Padding(4)
        Me.editorUKat_0.MaxLength = 5
        Me.editorUKat_0.Name = "editorUKat_0"
        Me.editorUKat_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.editorUKat_0.Size = New System.Drawing.Size(55, 22)
        Me.editorUKat_0.TabIndex = 13
        Me.editorUKat_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.editorUKat_0, "Vorzeichen (0 oder -) und 4 Stellen Zeiteintrag")
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(46, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(137, 27)
        Me.Label1.TabIndex = 734
        Me.Label1.Text = "Kategorien"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(329, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(153, 27)
        Me.Label7.TabIndex = 735
        Me.Label7.Text = "Unterkategorien"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(541, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(137, 27)
        Me.Label2.TabIndex = 736
        Me.Label2.Text = "Tagesangaben"
        '
        'editorDatum
        '
        Me.editorDatum.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editorDatum.BackColor = System.Drawing.SystemColors.Window
        Me.editorDatum.CausesValidation = False
        Me.editorDatum.Enabled = False
        Me.editorDatum.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorDatum.Location = New System.Drawing.Point(799, 89)
        Me.editorDatum.Margin = New System.Windows.Forms.Padding(4)
        Me.editorDatum.MaxLength = 10
        Me.editorDatum.Name = "editorDatum"
        Me.editorDatum.ReadOnly = True
        Me.editorDatum.Size = New System.Drawing.Size(91, 26)
        Me.editorDatum.TabIndex = 22
        Me.editorDatum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editorTagesSollzeit
        '
        Me.editorTagesSollzeit.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editorTagesSollzeit.BackColor = System.Drawing.SystemColors.Window
        Me.editorTagesSollzeit.CausesValidation = False
        Me.editorTagesSollzeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorTagesSollzeit.Location = New System.Drawing.Point(826, 124)
        Me.editorTagesSollzeit.Margin = New System.Windows.Forms.Padding(4)
        Me.editorTagesSollzeit.MaxLength = 5
        Me.editorTagesSollzeit.Name = "editorTagesSollzeit"
        Me.editorTagesSollzeit.Size = New System.Drawing.Size(64, 26)
        Me.editorTagesSollzeit.TabIndex = 23
        Me.editorTagesSollzeit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.editorTagesSollzeit, "4 Stellen Zeiteintrag und Code (L=leer / V=Vorgabe / S=Sonderzeit)")
        '
        'editorSondertag
        '
        Me.editorSondertag.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editorSondertag.BackColor = System.Drawing.SystemColors.Window
        Me.editorSondertag.CausesValidation = False
        Me.editorSondertag.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorSondertag.Location = New System.Drawing.Point(720, 160)
        Me.editorSondertag.Margin = New System.Windows.Forms.Padding(4)
        Me.editorSondertag.MaxLength = 20
        Me.editorSondertag.Name = "editorSondertag"
        Me.editorSondertag.Size = New System.Drawing.Size(170, 26)
        Me.editorSondertag.TabIndex = 24
        Me.editorSondertag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.editorSondertag, "Bezeichnung für Sondertage")
        '
        'editorTotalTag
        '
        Me.editorTotalTag.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editorTotalTag.BackColor = System.Drawing.SystemColors.Window
        Me.editorTotalTag.CausesValidation = False
        Me.editorTotalTag.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorTotalTag.Location = New System.Drawing.Point(826, 196)
        Me.editorTotalTag.Margin = New System.Windows.Forms.Padding(4)
        Me.editorTotalTag.MaxLength = 5
        Me.editorTotalTag.Name = "editorTotalTag"
        Me.editorTotalTag.Size = New System.Drawing.Size(64, 26)
        Me.editorTotalTag.TabIndex = 25
        Me.editorTotalTag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.editorTotalTag, "Vorzeichen (0 oder -) und 4 Stellen Zeiteintrag")
        '
        'editorUberzeit
        '
        Me.editorUberzeit.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editorUberzeit.BackColor = System.Drawing.SystemColors.Window
        Me.editorUberzeit.CausesValidation = False
        Me.editorUberzeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorUberzeit.Location = New System.Drawing.Point(826, 232)
        Me.editorUberzeit.Margin = New System.Windows.Forms.Padding(4)
        Me.editorUberzeit.MaxLength = 5
        Me.editorUberzeit.Name = "editorUberzeit"
        Me.editorUberzeit.Size = New System.Drawing.Size(64, 26)
        Me.editorUberzeit.TabIndex = 26
        Me.editorUberzeit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.editorUberzeit, "Vorzeichen (0 oder -) und 4 Stellen Zeiteintrag")
        '
        'editorWoche
        '
        Me.editorWoche.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editorWoche.BackColor = System.Drawing.SystemColors.Window
        Me.editorWoche.CausesValidation = False
        Me.editorWoche.Enabled = False
        Me.editorWoche.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorWoche.Location = New System.Drawing.Point(858, 267)
        Me.editorWoche.Margin = New System.Windows.Forms.Padding(4)
        Me.editorWoche.MaxLength = 2
        Me.editorWoche.Name = "editorWoche"
        Me.editorWoche.Size = New System.Drawing.Size(32, 26)
        Me.editorWoche.TabIndex = 27
        Me.editorWoche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editorWochentag
        '
        Me.editorWochentag.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editorWochentag.BackColor = System.Drawing.SystemColors.Window
        Me.editorWochentag.CausesValidation = False
        Me.editorWochentag.Enabled = False
        Me.editorWochentag.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorWochentag.Location = New System.Drawing.Point(858, 303)
        Me.editorWochentag.Margin = New System.Windows.Forms.Padding(4)
        Me.editorWochentag.MaxLength = 1
        Me.editorWochentag.Name = "editorWochentag"
        Me.editorWochentag.Size = New System.Drawing.Size(32, 26)
        Me.editorWochentag.TabIndex = 28
        Me.editorWochentag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editorNotizen
        '
        Me.editorNotizen.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editorNotizen.BackColor = System.Drawing.SystemColors.Window
        Me.editorNotizen.CausesValidation = False
        Me.editorNotizen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorNotizen.Location = New System.Drawing.Point(650, 339)
        Me.editorNotizen.Margin = New System.Windows.Forms.Padding(4)
        Me.editorNotizen.Multiline = True
        Me.editorNotizen.Name = "editorNotizen"
        Me.editorNotizen.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.editorNotizen.Size = New System.Drawing.Size(240, 111)
        Me.editorNotizen.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.editorNotizen, "Tagesnotizen (auch mehrzeilig)")
        '
        'editorNotizenLabel
        '
        Me.editorNotizenLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorNotizenLabel.Location = New System.Drawing.Point(541, 341)
        Me.editorNotizenLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorNotizenLabel.Name = "editorNotizenLabel"
        Me.editorNotizenLabel.Size = New System.Drawing.Size(171, 22)
        Me.editorNotizenLabel.TabIndex = 744
        Me.editorNotizenLabel.Text = "Tagesnotizen"
        '
        'editorWochentagLabel
        '
        Me.editorWochentagLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorWochentagLabel.Location = New System.Drawing.Point(541, 306)
        Me.editorWochentagLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorWochentagLabel.Name = "editorWochentagLabel"
        Me.editorWochentagLabel.Size = New System.Drawing.Size(216, 22)
        Me.editorWochentagLabel.TabIndex = 743
        Me.editorWochentagLabel.Text = "Wochentag (Sonntag = 0)"
        '
        'editorWocheLabel
        '
        Me.editorWocheLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorWocheLabel.Location = New System.Drawing.Point(541, 270)
        Me.editorWocheLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorWocheLabel.Name = "editorWocheLabel"
        Me.editorWocheLabel.Size = New System.Drawing.Size(171, 22)
        Me.editorWocheLabel.TabIndex = 742
        Me.editorWocheLabel.Text = "Kalenderwoche"
        '
        'editorUberzeitLabel
        '
        Me.editorUberzeitLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorUberzeitLabel.Location = New System.Drawing.Point(541, 234)
        Me.editorUberzeitLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorUberzeitLabel.Name = "editorUberzeitLabel"
        Me.editorUberzeitLabel.Size = New System.Drawing.Size(171, 22)
        Me.editorUberzeitLabel.TabIndex = 741
        Me.editorUberzeitLabel.Text = "Tagesüberzeit"
        '
        'editorTotalTagLabel
        '
        Me.editorTotalTagLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorTotalTagLabel.Location = New System.Drawing.Point(541, 199)
        Me.editorTotalTagLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorTotalTagLabel.Name = "editorTotalTagLabel"
        Me.editorTotalTagLabel.Size = New System.Drawing.Size(171, 22)
        Me.editorTotalTagLabel.TabIndex = 740
        Me.editorTotalTagLabel.Text = "Tagestotal Kategorien"
        '
        'editorFreierTagLabel
        '
        Me.editorFreierTagLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorFreierTagLabel.Location = New System.Drawing.Point(541, 163)
        Me.editorFreierTagLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorFreierTagLabel.Name = "editorFreierTagLabel"
        Me.editorFreierTagLabel.Size = New System.Drawing.Size(171, 22)
        Me.editorFreierTagLabel.TabIndex = 739
        Me.editorFreierTagLabel.Text = "Sondertag Text"
        '
        'editorTagesSollzeitLabel
        '
        Me.editorTagesSollzeitLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorTagesSollzeitLabel.Location = New System.Drawing.Point(541, 127)
        Me.editorTagesSollzeitLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorTagesSollzeitLabel.Name = "editorTagesSollzeitLabel"
        Me.editorTagesSollzeitLabel.Size = New System.Drawing.Size(171, 22)
        Me.editorTagesSollzeitLabel.TabIndex = 738
        Me.editorTagesSollzeitLabel.Text = "Tagessollzeit"
        '
        'editorDatumLabel
        '
        Me.editorDatumLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorDatumLabel.Location = New System.Drawing.Point(541, 92)
        Me.editorDatumLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorDatumLabel.Name = "editorDatumLabel"
        Me.editorDatumLabel.Size = New System.Drawing.Size(171, 22)
        Me.editorDatumLabel.TabIndex = 737
        Me.editorDatumLabel.Text = "Tagesdatum"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(336, 378)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(278, 74)
        Me.Label3.TabIndex = 753
        Me.Label3.Text = "Zeiteinträge haben 4 Stellen und kein Trennzeichen (Doppelpunkt) zwischen Stunden" & _
    " und Minuten. Die 5. Stelle links bezeichnet negative Werte mit einem ""-""."
        '
        'editorTagMinusButton
        '
        Me.editorTagMinusButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorTagMinusButton.Location = New System.Drawing.Point(386, 481)
        Me.editorTagMinusButton.Name = "editorTagMinusButton"
        Me.editorTagMinusButton.Size = New System.Drawing.Size(44, 26)
        Me.editorTagMinusButton.TabIndex = 31
        Me.editorTagMinusButton.Text = "<"
        Me.ToolTip1.SetToolTip(Me.editorTagMinusButton, "Anzeige einen Tag rückwärts blättern")
        Me.editorTagMinusButton.UseVisualStyleBackColor = True
        '
        'editorDateTimePicker
        '
        Me.editorDateTimePicker.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorDateTimePicker.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorDateTimePicker.Location = New System.Drawing.Point(112, 481)
        Me.editorDateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.editorDateTimePicker.Name = "editorDateTimePicker"
        Me.editorDateTimePicker.Size = New System.Drawing.Size(263, 24)
        Me.editorDateTimePicker.TabIndex = 100
        Me.ToolTip1.SetToolTip(Me.editorDateTimePicker, "Datum für Datenanzeige")
        '
        'editorTagPlusButton
        '
        Me.editorTagPlusButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorTagPlusButton.Location = New System.Drawing.Point(441, 481)
        Me.editorTagPlusButton.Name = "editorTagPlusButton"
        Me.editorTagPlusButton.Size = New System.Drawing.Size(44, 26)
        Me.editorTagPlusButton.TabIndex = 32
        Me.editorTagPlusButton.Text = ">"
        Me.ToolTip1.SetToolTip(Me.editorTagPlusButton, "Anzeige einen Tag vorwärts blättern")
        Me.editorTagPlusButton.UseVisualStyleBackColor = True
        '
        'editorSchliessenButton
        '
        Me.editorSchliessenButton.BackColor = System.Drawing.SystemColors.Control
        Me.editorSchliessenButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.editorSchliessenButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorSchliessenButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.editorSchliessenButton.Location = New System.Drawing.Point(783, 479)
        Me.editorSchliessenButton.Margin = New System.Windows.Forms.Padding(4)
        Me.editorSchliessenButton.Name = "editorSchliessenButton"
        Me.editorSchliessenButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.editorSchliessenButton.Size = New System.Drawing.Size(107, 31)
        Me.editorSchliessenButton.TabIndex = 35
        Me.editorSchliessenButton.Text = "Schliessen"
        Me.ToolTip1.SetToolTip(Me.editorSchliessenButton, "Speichern und Editor schliessen")
        Me.editorSchliessenButton.UseVisualStyleBackColor = True
        '
        'editorUKatLabel
        '
        Me.editorUKatLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorUKatLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.editorUKatLabel.Location = New System.Drawing.Point(329, 55)
        Me.editorUKatLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorUKatLabel.Name = "editorUKatLabel"
        Me.editorUKatLabel.Size = New System.Drawing.Size(180, 22)
        Me.editorUKatLabel.TabIndex = 754
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(20, 484)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 22)
        Me.Label4.TabIndex = 755
        Me.Label4.Text = "Daten vom:"
        '
        'editLoeschen
        '
        Me.editLoeschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editLoeschen.Location = New System.Drawing.Point(514, 481)
        Me.editLoeschen.Name = "editLoeschen"
        Me.editLoeschen.Size = New System.Drawing.Size(133, 26)
        Me.editLoeschen.TabIndex = 756
        Me.editLoeschen.Text = "Tagesdaten löschen"
        Me.ToolTip1.SetToolTip(Me.editLoeschen, "Datensatz dieses Tages löschen")
        Me.editLoeschen.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Enabled = False
        Me.CheckBox1.Location = New System.Drawing.Point(23, 95)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 757
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Enabled = False
        Me.CheckBox2.Location = New System.Drawing.Point(23, 129)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox2.TabIndex = 758
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox0
        '
        Me.CheckBox0.AutoSize = True
        Me.CheckBox0.Enabled = False
        Me.CheckBox0.Location = New System.Drawing.Point(23, 61)
        Me.CheckBox0.Name = "CheckBox0"
        Me.CheckBox0.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox0.TabIndex = 759
        Me.CheckBox0.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Enabled = False
        Me.CheckBox3.Location = New System.Drawing.Point(23, 162)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox3.TabIndex = 760
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Enabled = False
        Me.CheckBox4.Location = New System.Drawing.Point(23, 196)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox4.TabIndex = 761
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Enabled = False
        Me.CheckBox5.Location = New System.Drawing.Point(23, 230)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox5.TabIndex = 762
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Enabled = False
        Me.CheckBox6.Location = New System.Drawing.Point(23, 263)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox6.TabIndex = 763
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Enabled = False
        Me.CheckBox7.Location = New System.Drawing.Point(23, 298)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox7.TabIndex = 764
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Enabled = False
        Me.CheckBox8.Location = New System.Drawing.Point(23, 331)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox8.TabIndex = 765
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Enabled = False
        Me.CheckBox9.Location = New System.Drawing.Point(23, 364)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox9.TabIndex = 766
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Enabled = False
        Me.CheckBox10.Location = New System.Drawing.Point(23, 398)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox10.TabIndex = 767
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Enabled = False
        Me.CheckBox11.Location = New System.Drawing.Point(23, 432)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox11.TabIndex = 768
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 13)
        Me.Label5.TabIndex = 769
        Me.Label5.Text = "Aktiv"
        '
        'editorZefNr
        '
        Me.editorZefNr.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.editorZefNr.BackColor = System.Drawing.SystemColors.Window
        Me.editorZefNr.CausesValidation = False
        Me.editorZefNr.Enabled = False
        Me.editorZefNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorZefNr.Location = New System.Drawing.Point(826, 55)
        Me.editorZefNr.Margin = New System.Windows.Forms.Padding(4)
        Me.editorZefNr.MaxLength = 3
        Me.editorZefNr.Name = "editorZefNr"
        Me.editorZefNr.ReadOnly = True
        Me.editorZefNr.Size = New System.Drawing.Size(65, 26)
        Me.editorZefNr.TabIndex = 770
        Me.editorZefNr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'editorFileLabel
        '
        Me.editorFileLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editorFileLabel.Location = New System.Drawing.Point(542, 58)
        Me.editorFileLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.editorFileLabel.Name = "editorFileLabel"
        Me.editorFileLabel.Size = New System.Drawing.Size(171, 22)
        Me.editorFileLabel.TabIndex = 771
        Me.editorFileLabel.Text = "Dateinummer (zef)"
        '
        'ZeitEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(915, 532)
        Me.ControlBox = False
        Me.Controls.Add(Me.editorZefNr)
        Me.Controls.Add(Me.editorFileLabel)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CheckBox11)
        Me.Controls.Add(Me.CheckBox10)
        Me.Controls.Add(Me.CheckBox9)
        Me.Controls.Add(Me.CheckBox8)
        Me.Controls.Add(Me.CheckBox7)
        Me.Controls.Add(Me.CheckBox6)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox0)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.editLoeschen)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.editorUKatLabel)
        Me.Controls.Add(Me.editorSchliessenButton)
        Me.Controls.Add(Me.editorTagMinusButton)
        Me.Controls.Add(Me.editorDateTimePicker)
        Me.Controls.Add(Me.editorTagPlusButton)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.editorDatum)
        Me.Controls.Add(Me.editorTagesSollzeit)
        Me.Controls.Add(Me.editorSondertag)
        Me.Controls.Add(Me.editorTotalTag)
        Me.Controls.Add(Me.editorUberzeit)
        Me.Controls.Add(Me.editorWoche)
        Me.Controls.Add(Me.editorWochentag)
        Me.Controls.Add(Me.editorNotizen)
        Me.Controls.Add(Me.editorNotizenLabel)
        Me.Controls.Add(Me.editorWochentagLabel)
        Me.Controls.Add(Me.editorWocheLabel)
        Me.Controls.Add(Me.editorUberzeitLabel)
        Me.Controls.Add(Me.editorTotalTagLabel)
        Me.Controls.Add(Me.editorFreierTagLabel)
        Me.Controls.Add(Me.editorTagesSollzeitLabel)
        Me.Controls.Add(Me.editorDatumLabel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.editorUKatName_0)
        Me.Controls.Add(Me.editorUKat_0)
        Me.Controls.Add(Me.editorKatZeit_0)
        Me.Controls.Add(Me.editorKatName_0)
        Me.Controls.Add(Me.editorUKatName_1)
        Me.Controls.Add(Me.editorUKatName_2)
        Me.Controls.Add(Me.editorUKatName_3)
        Me.Controls.Add(Me.editorUKatName_4)
        Me.Controls.Add(Me.editorUKatName_5)
        Me.Controls.Add(Me.editorUKatName_6)
        Me.Controls.Add(Me.editorUKatName_7)
        Me.Controls.Add(Me.editorUKatName_8)
        Me.Controls.Add(Me.editorUKat_8)
        Me.Controls.Add(Me.editorUKat_7)
        Me.Controls.Add(Me.editorUKat_6)
        Me.Controls.Add(Me.editorUKat_5)
        Me.Controls.Add(Me.editorUKat_4)
        Me.Controls.Add(Me.editorUKat_3)
        Me.Controls.Add(Me.editorUKat_2)
        Me.Controls.Add(Me.editorUKat_1)
        Me.Controls.Add(Me.editorKatZeit_1)
        Me.Controls.Add(Me.editorKatZeit_2)
        Me.Controls.Add(Me.editorKatZeit_3)
        Me.Controls.Add(Me.editorKatZeit_4)
        Me.Controls.Add(Me.editorKatZeit_5)
        Me.Controls.Add(Me.editorKatZeit_6)
        Me.Controls.Add(Me.editorKatZeit_7)
        Me.Controls.Add(Me.editorKatZeit_8)
        Me.Controls.Add(Me.editorKatZeit_9)
        Me.Controls.Add(Me.editorKatZeit_10)
        Me.Controls.Add(Me.editorKatZeit_11)
        Me.Controls.Add(Me.editorKatName_11)
        Me.Controls.Add(Me.editorKatName_10)
        Me.Controls.Add(Me.editorKatName_9)
        Me.Controls.Add(Me.editorKatName_8)
        Me.Controls.Add(Me.editorKatName_7)
        Me.Controls.Add(Me.editorKatName_6)
        Me.Controls.Add(Me.editorKatName_5)
        Me.Controls.Add(Me.editorKatName_4)
        Me.Controls.Add(Me.editorKatName_3)
        Me.Controls.Add(Me.editorKatName_2)
        Me.Controls.Add(Me.editorKatName_1)
        Me.Name = "ZeitEditor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zeiterfassung Tagesdateneditor"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents editorKatName_11 As System.Windows.Forms.Label
    Friend WithEvents editorKatName_10 As System.Windows.Forms.Label
    Friend WithEvents editorKatName_9 As System.Windows.Forms.Label
    Friend WithEvents editorKatName_8 As System.Windows.Forms.Label
    Friend WithEvents editorKatName_7 As System.Windows.Forms.Label
    Friend WithEvents editorKatName_6 As System.Windows.Forms.Label
    Friend WithEvents editorKatName_5 As System.Windows.Forms.Label
    Friend WithEvents editorKatName_4 As System.Windows.Forms.Label
    Friend WithEvents editorKatName_3 As System.Windows.Forms.Label
    Friend WithEvents editorKatName_2 As System.Windows.Forms.Label
    Friend WithEvents editorKatName_1 As System.Windows.Forms.Label
    Friend WithEvents editorKatZeit_1 As System.Windows.Forms.TextBox
    Friend WithEvents editorKatZeit_2 As System.Windows.Forms.TextBox
    Friend WithEvents editorKatZeit_3 As System.Windows.Forms.TextBox
    Friend WithEvents editorKatZeit_4 As System.Windows.Forms.TextBox
    Friend WithEvents editorKatZeit_5 As System.Windows.Forms.TextBox
    Friend WithEvents editorKatZeit_6 As System.Windows.Forms.TextBox
    Friend WithEvents editorKatZeit_7 As System.Windows.Forms.TextBox
    Friend WithEvents editorKatZeit_8 As System.Windows.Forms.TextBox
    Friend WithEvents editorKatZeit_9 As System.Windows.Forms.TextBox
    Friend WithEvents editorKatZeit_10 As System.Windows.Forms.TextBox
    Friend WithEvents editorKatZeit_11 As System.Windows.Forms.TextBox
    Public WithEvents editorUKatName_1 As System.Windows.Forms.Label
    Public WithEvents editorUKatName_2 As System.Windows.Forms.Label
    Public WithEvents editorUKatName_3 As System.Windows.Forms.Label
    Public WithEvents editorUKatName_4 As System.Windows.Forms.Label
    Public WithEvents editorUKatName_5 As System.Windows.Forms.Label
    Public WithEvents editorUKatName_6 As System.Windows.Forms.Label
    Public WithEvents editorUKatName_7 As System.Windows.Forms.Label
    Public WithEvents editorUKatName_8 As System.Windows.Forms.Label
    Public WithEvents editorUKat_8 As System.Windows.Forms.TextBox
    Public WithEvents editorUKat_7 As System.Windows.Forms.TextBox
    Public WithEvents editorUKat_6 As System.Windows.Forms.TextBox
    Public WithEvents editorUKat_5 As System.Windows.Forms.TextBox
    Public WithEvents editorUKat_4 As System.Windows.Forms.TextBox
    Public WithEvents editorUKat_3 As System.Windows.Forms.TextBox
    Public WithEvents editorUKat_2 As System.Windows.Forms.TextBox
    Public WithEvents editorUKat_1 As System.Windows.Forms.TextBox
    Friend WithEvents editorKatZeit_0 As System.Windows.Forms.TextBox
    Friend WithEvents editorKatName_0 As System.Windows.Forms.Label
    Public WithEvents editorUKatName_0 As System.Windows.Forms.Label
    Public WithEvents editorUKat_0 As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents editorDatum As System.Windows.Forms.TextBox
    Friend WithEvents editorTagesSollzeit As System.Windows.Forms.TextBox
    Friend WithEvents editorSondertag As System.Windows.Forms.TextBox
    Friend WithEvents editorTotalTag As System.Windows.Forms.TextBox
    Friend WithEvents editorUberzeit As System.Windows.Forms.TextBox
    Friend WithEvents editorWoche As System.Windows.Forms.TextBox
    Friend WithEvents editorWochentag As System.Windows.Forms.TextBox
    Friend WithEvents editorNotizen As System.Windows.Forms.TextBox
    Friend WithEvents editorNotizenLabel As System.Windows.Forms.Label
    Friend WithEvents editorWochentagLabel As System.Windows.Forms.Label
    Friend WithEvents editorWocheLabel As System.Windows.Forms.Label
    Friend WithEvents editorUberzeitLabel As System.Windows.Forms.Label
    Friend WithEvents editorTotalTagLabel As System.Windows.Forms.Label
    Friend WithEvents editorFreierTagLabel As System.Windows.Forms.Label
    Friend WithEvents editorTagesSollzeitLabel As System.Windows.Forms.Label
    Friend WithEvents editorDatumLabel As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents editorTagMinusButton As System.Windows.Forms.Button
    Friend WithEvents editorDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents editorTagPlusButton As System.Windows.Forms.Button
    Public WithEvents editorSchliessenButton As System.Windows.Forms.Button
    Friend WithEvents editorUKatLabel As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents editLoeschen As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox0 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents editorZefNr As System.Windows.Forms.TextBox
    Friend WithEvents editorFileLabel As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
End Namespace
