Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante Editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.ComboBox33.Name = "ComboBox33"
        Me.ComboBox33.Size = New System.Drawing.Size(84, 21)
        Me.ComboBox33.TabIndex = 1011
        Me.ComboBox33.TabStop = False
        '
        'GroupBox47
        '
        Me.GroupBox47.Controls.Add(Me.ComboBox10)
        Me.GroupBox47.Location = New System.Drawing.Point(572, 177)
        Me.GroupBox47.Name = "GroupBox47"
        Me.GroupBox47.Size = New System.Drawing.Size(116, 47)
        Me.GroupBox47.TabIndex = 85
        Me.GroupBox47.TabStop = False
        Me.GroupBox47.Text = "V Limite#"
        '
        'ComboBox10
        '
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(105, 21)
        Me.ComboBox10.TabIndex = 1012
        Me.ComboBox10.TabStop = False
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.TextBox21)
        Me.GroupBox40.Location = New System.Drawing.Point(6, 340)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Size = New System.Drawing.Size(334, 50)
        Me.GroupBox40.TabIndex = 84
        Me.GroupBox40.TabStop = False
        Me.GroupBox40.Text = "Direttore dei Lavori#"
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(5, 19)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(323, 20)
        Me.TextBox21.TabIndex = 1016
        Me.TextBox21.TabStop = False
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.TextBox20)
        Me.GroupBox38.Location = New System.Drawing.Point(5, 284)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(335, 50)
        Me.GroupBox38.TabIndex = 83
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Text = "Progettista#"
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(6, 19)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(323, 20)
        Me.TextBox20.TabIndex = 1014
        Me.TextBox20.TabStop = False
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.TextBox19)
        Me.GroupBox28.Location = New System.Drawing.Point(5, 231)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(683, 50)
        Me.GroupBox28.TabIndex = 82
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "Committente#"
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(6, 19)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(670, 20)
        Me.TextBox19.TabIndex = 1013
        Me.TextBox19.TabStop = False
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.TextBox18)
        Me.GroupBox27.Location = New System.Drawing.Point(4, 177)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(202, 47)
        Me.GroupBox27.TabIndex = 81
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "Concessione Edlizia#"
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(6, 19)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(190, 20)
        Me.TextBox18.TabIndex = 1008
        Me.TextBox18.TabStop = False
        '
        'GroupBox60
        '
        Me.GroupBox60.Controls.Add(Me.TextBox32)
        Me.GroupBox60.Location = New System.Drawing.Point(5, 394)
        Me.GroupBox60.Name = "GroupBox60"
        Me.GroupBox60.Size = New System.Drawing.Size(683, 165)
        Me.GroupBox60.TabIndex = 80
        Me.GroupBox60.TabStop = False
        Me.GroupBox60.Text = "Note#"
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(6, 19)
        Me.TextBox32.Multiline = True
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(671, 132)
        Me.TextBox32.TabIndex = 1018
        Me.TextBox32.TabStop = False
        '
        'GroupBox62
        '
        Me.GroupBox62.Controls.Add(Me.ComboBox5)
        Me.GroupBox62.Location = New System.Drawing.Point(334, 178)
        Me.GroupBox62.Name = "GroupBox62"
        Me.GroupBox62.Size = New System.Drawing.Size(115, 47)
        Me.GroupBox62.TabIndex = 78
        Me.GroupBox62.TabStop = False
        Me.GroupBox62.Text = "Tipologia edilizia#"
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(84, 21)
        Me.ComboBox5.TabIndex = 1010
        Me.ComboBox5.TabStop = False
        '
        'GroupBox66
        '
        Me.GroupBox66.Controls.Add(Me.TextBox35)
        Me.GroupBox66.Location = New System.Drawing.Point(212, 178)
        Me.GroupBox66.Name = "GroupBox66"
        Me.GroupBox66.Size = New System.Drawing.Size(113, 47)
        Me.GroupBox66.TabIndex = 74
        Me.GroupBox66.TabStop = False
        Me.GroupBox66.Text = "Anno di Costruzione#"
        '
        'TextBox35
        '
        Me.TextBox35.Location = New System.Drawing.Point(6, 18)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(91, 20)
        Me.TextBox35.TabIndex = 1009
        Me.TextBox35.TabStop = False
        '
        'GroupBox67
        '
        Me.GroupBox67.Controls.Add(Me.TextBox36)
        Me.GroupBox67.Location = New System.Drawing.Point(607, 117)
        Me.GroupBox67.Name = "GroupBox67"
        Me.GroupBox67.Size = New System.Drawing.Size(81, 54)
        Me.GroupBox67.TabIndex = 73
        Me.GroupBox67.TabStop = False
        Me.GroupBox67.Text = "PROV#"
        '
        'TextBox36
        '
        Me.TextBox36.Location = New System.Drawing.Point(27, 20)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.ReadOnly = True
        Me.TextBox36.Size = New System.Drawing.Size(30, 20)
        Me.TextBox36.TabIndex = 1007
        Me.TextBox36.TabStop = False
        '
        'GroupBox68
        '
        Me.GroupBox68.Controls.Add(Me.TextBox37)
        Me.GroupBox68.Location = New System.Drawing.Point(4, 117)
        Me.GroupBox68.Name = "GroupBox68"
        Me.GroupBox68.Size = New System.Drawing.Size(324, 54)
        Me.GroupBox68.TabIndex = 72
        Me.GroupBox68.TabStop = False
        Me.GroupBox68.Text = "Località#"
        '
        'TextBox37
        '
        Me.TextBox37.Location = New System.Drawing.Point(9, 20)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(312, 20)
        Me.TextBox37.TabIndex = 1004
        Me.TextBox37.TabStop = False
        '
        'GroupBox69
        '
        Me.GroupBox69.Controls.Add(Me.Button13)
        Me.GroupBox69.Controls.Add(Me.TextBox38)
        Me.GroupBox69.Location = New System.Drawing.Point(334, 117)
        Me.GroupBox69.Name = "GroupBox69"
        Me.GroupBox69.Size = New System.Drawing.Size(267, 54)
        Me.GroupBox69.TabIndex = 71
        Me.GroupBox69.TabStop = False
        Me.GroupBox69.Text = "Comune#"
        '
        'Button13
        '
        Me.Button13.BackgroundImage = CType(resources.GetObject("Button13.BackgroundImage"), System.Drawing.Image)
        Me.Button13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button13.Location = New System.Drawing.Point(234, 18)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(27, 24)
        Me.Button13.TabIndex = 1006
        Me.Button13.TabStop = False
        Me.Button13.UseVisualStyleBackColor = True
        '
        'TextBox38
        '
        Me.TextBox38.Location = New System.Drawing.Point(6, 20)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.ReadOnly = True
        Me.TextBox38.Size = New System.Drawing.Size(227, 20)
        Me.TextBox38.TabIndex = 1005
        Me.TextBox38.TabStop = False
        '
        'GroupBox70
        '
        Me.GroupBox70.Controls.Add(Me.TextBox39)
        Me.GroupBox70.Location = New System.Drawing.Point(607, 61)
        Me.GroupBox70.Name = "GroupBox70"
        Me.GroupBox70.Size = New System.Drawing.Size(81, 50)
        Me.GroupBox70.TabIndex = 70
        Me.GroupBox70.TabStop = False
        Me.GroupBox70.Text = "CAP#"
        '
        'TextBox39
        '
        Me.TextBox39.Location = New System.Drawing.Point(10, 18)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.ReadOnly = True
        Me.TextBox39.Size = New System.Drawing.Size(64, 20)
        Me.TextBox39.TabIndex = 1003
        Me.TextBox39.TabStop = False
        '
        'GroupBox71
        '
        Me.GroupBox71.Controls.Add(Me.TextBox40)
        Me.GroupBox71.Location = New System.Drawing.Point(511, 61)
        Me.GroupBox71.Name = "GroupBox71"
        Me.GroupBox71.Size = New System.Drawing.Size(90, 50)
        Me.GroupBox71.TabIndex = 69
        Me.GroupBox71.TabStop = False
        Me.GroupBox71.Text = "Numero Civico#"
        '
        'TextBox40
        '
        Me.TextBox40.Location = New System.Drawing.Point(23, 18)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(49, 20)
        Me.TextBox40.TabIndex = 1002
        Me.TextBox40.TabStop = False
        '
        'GroupBox72
        '
        Me.GroupBox72.Controls.Add(Me.TextBox41)
        Me.GroupBox72.Location = New System.Drawing.Point(4, 61)
        Me.GroupBox72.Name = "GroupBox72"
        Me.GroupBox72.Size = New System.Drawing.Size(501, 50)
        Me.GroupBox72.TabIndex = 68
        Me.GroupBox72.TabStop = False
        Me.GroupBox72.Text = "Via piazza#"
        '
        'TextBox41
        '
        Me.TextBox41.Location = New System.Drawing.Point(6, 18)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(489, 20)
        Me.TextBox41.TabIndex = 1001
        Me.TextBox41.TabStop = False
        '
        'GroupBox73
        '
        Me.GroupBox73.Controls.Add(Me.TextBox42)
        Me.GroupBox73.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox73.Name = "GroupBox73"
        Me.GroupBox73.Size = New System.Drawing.Size(683, 50)
        Me.GroupBox73.TabIndex = 67
        Me.GroupBox73.TabStop = False
        Me.GroupBox73.Text = "Dizione Edificio#"
        '
        'TextBox42
        '
        Me.TextBox42.Location = New System.Drawing.Point(6, 19)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(669, 20)
        Me.TextBox42.TabIndex = 1000
        Me.TextBox42.TabStop = False
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox142)
        Me.TabPage5.Controls.Add(Me.GroupBox141)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(694, 609)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Opzioni Report#"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox142
        '
        Me.GroupBox142.Controls.Add(Me.CheckBox4)
        Me.GroupBox142.Controls.Add(Me.CheckBox7)
        Me.GroupBox142.Controls.Add(Me.CheckBox5)
        Me.GroupBox142.Controls.Add(Me.CheckBox6)
        Me.GroupBox142.Location = New System.Drawing.Point(5, 165)
        Me.GroupBox142.Name = "GroupBox142"
        Me.GroupBox142.Size = New System.Drawing.Size(683, 197)
        Me.GroupBox142.TabIndex = 19
        Me.GroupBox142.TabStop = False
        Me.GroupBox142.Text = "GroupBox142"
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(10, 30)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox4.TabIndex = 1022
        Me.CheckBox4.TabStop = False
        Me.CheckBox4.Text = "CheckBox4"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(10, 158)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox7.TabIndex = 1025
        Me.CheckBox7.TabStop = False
        Me.CheckBox7.Text = "CheckBox7"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(10, 82)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox5.TabIndex = 1023
        Me.CheckBox5.TabStop = False
        Me.CheckBox5.Text = "CheckBox5"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(10, 120)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox6.TabIndex = 1024
        Me.CheckBox6.TabStop = False
        Me.CheckBox6.Text = "CheckBox6"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'GroupBox141
        '
        Me.GroupBox141.Controls.Add(Me.RadioButton3)
        Me.GroupBox141.Controls.Add(Me.RadioButton2)
        Me.GroupBox141.Controls.Add(Me.RadioButton1)
        Me.GroupBox141.Location = New System.Drawing.Point(5, 14)
        Me.GroupBox141.Name = "GroupBox141"
        Me.GroupBox141.Size = New System.Drawing.Size(683, 133)
        Me.GroupBox141.TabIndex = 18
        Me.GroupBox141.TabStop = False
        Me.GroupBox141.Text = "GroupBox141"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton3.Location = New System.Drawing.Point(10, 100)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(96, 18)
        Me.RadioButton3.TabIndex = 1021
        Me.RadioButton3.Text = "RadioButton3"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton2.Location = New System.Drawing.Point(10, 63)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(96, 18)
        Me.RadioButton2.TabIndex = 1020
        Me.RadioButton2.Text = "RadioButton2"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RadioButton1.Location = New System.Drawing.Point(10, 26)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(96, 18)
        Me.RadioButton1.TabIndex = 1019
        Me.RadioButton1.Text = "RadioButton1"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox218)
        Me.TabPage2.Controls.Add(Me.GroupBox217)
        Me.TabPage2.Controls.Add(Me.GroupBox216)
        Me.TabPage2.Controls.Add(Me.Button5)
        Me.TabPage2.Controls.Add(Me.GroupBox81)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(694, 609)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = " Dati Cliamtici#"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox218
        '
        Me.GroupBox218.Controls.Add(Me.GroupBox78)
        Me.GroupBox218.Controls.Add(Me.GroupBox139)
        Me.GroupBox218.Controls.Add(Me.GroupBox80)
        Me.GroupBox218.Controls.Add(Me.GroupBox79)
        Me.GroupBox218.Controls.Add(Me.GroupBox77)
        Me.GroupBox218.Controls.Add(Me.GroupBox63)
        Me.GroupBox218.Controls.Add(Me.GroupBox64)
        Me.GroupBox218.Location = New System.Drawing.Point(5, 347)
        Me.GroupBox218.Name = "GroupBox218"
        Me.GroupBox218.Size = New System.Drawing.Size(681, 118)
        Me.GroupBox218.TabIndex = 108
        Me.GroupBox218.TabStop = False
        Me.GroupBox218.Text = "GroupBox218"
        '
        'GroupBox78
        '
        Me.GroupBox78.Controls.Add(Me.ComboBox16)
        Me.GroupBox78.Location = New System.Drawing.Point(315, 14)
        Me.GroupBox78.Name = "GroupBox78"
        Me.GroupBox78.Size = New System.Drawing.Size(168, 47)
        Me.GroupBox78.TabIndex = 87
        Me.GroupBox78.TabStop = False
        Me.GroupBox78.Text = "Direzione Prevalente#"
        '
        'ComboBox16
        '
        Me.ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox16.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Location = New System.Drawing.Point(34, 18)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(109, 21)
        Me.ComboBox16.TabIndex = 1
        Me.ComboBox16.TabStop = False
        '
        'GroupBox139
        '
        Me.GroupBox139.Controls.Add(Me.ComboBox34)
        Me.GroupBox139.Location = New System.Drawing.Point(494, 14)
        Me.GroupBox139.Name = "GroupBox139"
        Me.GroupBox139.Size = New System.Drawing.Size(168, 47)
        Me.GroupBox139.TabIndex = 96
        Me.GroupBox139.TabStop = False
        Me.GroupBox139.Text = "Coeff. Schermatura Vento#"
        '
        'ComboBox34
        '
        Me.ComboBox34.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox34.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox34.FormattingEnabled = True
        Me.ComboBox34.Location = New System.Drawing.Point(25, 19)
        Me.ComboBox34.Name = "ComboBox34"
        Me.ComboBox34.Size = New System.Drawing.Size(109, 21)
        Me.ComboBox34.TabIndex = 1
        Me.ComboBox34.TabStop = False
        '
        'GroupBox80
        '
        Me.GroupBox80.Controls.Add(Me.Label44)
        Me.GroupBox80.Controls.Add(Me.TextBox50)
        Me.GroupBox80.Location = New System.Drawing.Point(185, 67)
        Me.GroupBox80.Name = "GroupBox80"
        Me.GroupBox80.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox80.TabIndex = 89
        Me.GroupBox80.TabStop = False
        Me.GroupBox80.Text = "Temperatura Terreno#"
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(124, 22)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(90, 19)
        Me.Label44.TabIndex = 9
        Me.Label44.Text = "Label44"
        '
        'TextBox50
        '
        Me.TextBox50.Location = New System.Drawing.Point(7, 21)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(111, 20)
        Me.TextBox50.TabIndex = 8
        Me.TextBox50.TabStop = False
        '
        'GroupBox79
        '
        Me.GroupBox79.Controls.Add(Me.Label42)
        Me.GroupBox79.Controls.Add(Me.TextBox49)
        Me.GroupBox79.Location = New System.Drawing.Point(415, 67)
        Me.GroupBox79.Name = "GroupBox79"
        Me.GroupBox79.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox79.TabIndex = 88
        Me.GroupBox79.TabStop = False
        Me.GroupBox79.Text = "Conduttività Terreno#"
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(124, 22)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(90, 19)
        Me.Label42.TabIndex = 9
        Me.Label42.Text = "Label42"
        '
        'TextBox49
        '
        Me.TextBox49.Location = New System.Drawing.Point(7, 21)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(111, 20)
        Me.TextBox49.TabIndex = 8
        Me.TextBox49.TabStop = False
        '
        'GroupBox77
        '
        Me.GroupBox77.Controls.Add(Me.Label102)
        Me.GroupBox77.Controls.Add(Me.TextBox48)
        Me.GroupBox77.Location = New System.Drawing.Point(172, 11)
        Me.GroupBox77.Name = "GroupBox77"
        Me.GroupBox77.Size = New System.Drawing.Size(137, 47)
        Me.GroupBox77.TabIndex = 86
        Me.GroupBox77.TabStop = False
        Me.GroupBox77.Text = "Velocità vento#"
        '
        'Label102
        '
        Me.Label102.Location = New System.Drawing.Point(82, 19)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(79, 19)
        Me.Label102.TabIndex = 10
        Me.Label102.Text = "Label102"
        '
        'TextBox48
        '
        Me.TextBox48.Location = New System.Drawing.Point(7, 18)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(69, 20)
        Me.TextBox48.TabIndex = 7
        Me.TextBox48.TabStop = False
        '
        'GroupBox63
        '
        Me.GroupBox63.Controls.Add(Me.ComboBox6)
        Me.GroupBox63.Location = New System.Drawing.Point(13, 65)
        Me.GroupBox63.Name = "GroupBox63"
        Me.GroupBox63.Size = New System.Drawing.Size(166, 47)
        Me.GroupBox63.TabIndex = 79
        Me.GroupBox63.TabStop = False
        Me.GroupBox63.Text = "Categoria Terreno#"
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(7, 21)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(110, 21)
        Me.ComboBox6.TabIndex = 9
        Me.ComboBox6.TabStop = False
        '
        'GroupBox64
        '
        Me.GroupBox64.Controls.Add(Me.ComboBox35)
        Me.GroupBox64.Location = New System.Drawing.Point(28, 11)
        Me.GroupBox64.Name = "GroupBox64"
        Me.GroupBox64.Size = New System.Drawing.Size(140, 47)
        Me.GroupBox64.TabIndex = 85
        Me.GroupBox64.TabStop = False
        Me.GroupBox64.Text = "Zona di Vento#"
        '
        'ComboBox35
        '
        Me.ComboBox35.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox35.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox35.FormattingEnabled = True
        Me.ComboBox35.Location = New System.Drawing.Point(60, 18)
        Me.ComboBox35.Name = "ComboBox35"
        Me.ComboBox35.Size = New System.Drawing.Size(96, 21)
        Me.ComboBox35.TabIndex = 2
        Me.ComboBox35.TabStop = False
        '
        'GroupBox217
        '
        Me.GroupBox217.Controls.Add(Me.GroupBox102)
        Me.GroupBox217.Controls.Add(Me.GroupBox84)
        Me.GroupBox217.Controls.Add(Me.GroupBox82)
        Me.GroupBox217.Location = New System.Drawing.Point(4, 177)
        Me.GroupBox217.Name = "GroupBox217"
        Me.GroupBox217.Size = New System.Drawing.Size(683, 156)
        Me.GroupBox217.TabIndex = 107
        Me.GroupBox217.TabStop = False
        Me.GroupBox217.Text = "GroupBox217"
        '
        'GroupBox102
        '
        Me.GroupBox102.Controls.Add(Me.Label82)
        Me.GroupBox102.Controls.Add(Me.TextBox64)
        Me.GroupBox102.Location = New System.Drawing.Point(4, 76)
        Me.GroupBox102.Name = "GroupBox102"
        Me.GroupBox102.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox102.TabIndex = 98
        Me.GroupBox102.TabStop = False
        Me.GroupBox102.Text = "Temp Max Est #"
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(124, 23)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(90, 19)
        Me.Label82.TabIndex = 9
        Me.Label82.Text = "Label82"
        '
        'TextBox64
        '
        Me.TextBox64.Location = New System.Drawing.Point(7, 22)
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.Size = New System.Drawing.Size(111, 20)
        Me.TextBox64.TabIndex = 8
        Me.TextBox64.TabStop = False
        '
        'GroupBox84
        '
        Me.GroupBox84.Controls.Add(Me.Label49)
        Me.GroupBox84.Controls.Add(Me.Label70)
        Me.GroupBox84.Controls.Add(Me.Label71)
        Me.GroupBox84.Controls.Add(Me.Label72)
        Me.GroupBox84.Controls.Add(Me.Label73)
        Me.GroupBox84.Controls.Add(Me.Label74)
        Me.GroupBox84.Controls.Add(Me.TextBox54)
        Me.GroupBox84.Controls.Add(Me.TextBox86)
        Me.GroupBox84.Controls.Add(Me.TextBox87)
        Me.GroupBox84.Controls.Add(Me.TextBox88)
        Me.GroupBox84.Controls.Add(Me.TextBox89)
        Me.GroupBox84.Controls.Add(Me.TextBox90)
        Me.GroupBox84.Controls.Add(Me.Label75)
        Me.GroupBox84.Controls.Add(Me.Label80)
        Me.GroupBox84.Controls.Add(Me.Label79)
        Me.GroupBox84.Controls.Add(Me.Label78)
        Me.GroupBox84.Controls.Add(Me.Label77)
        Me.GroupBox84.Controls.Add(Me.Label76)
        Me.GroupBox84.Controls.Add(Me.TextBox91)
        Me.GroupBox84.Controls.Add(Me.TextBox96)
        Me.GroupBox84.Controls.Add(Me.TextBox95)
        Me.GroupBox84.Controls.Add(Me.TextBox94)
        Me.GroupBox84.Controls.Add(Me.TextBox93)
        Me.GroupBox84.Controls.Add(Me.TextBox92)
        Me.GroupBox84.Location = New System.Drawing.Point(239, 14)
        Me.GroupBox84.Name = "GroupBox84"
        Me.GroupBox84.Size = New System.Drawing.Size(425, 131)
        Me.GroupBox84.TabIndex = 93
        Me.GroupBox84.TabStop = False
        Me.GroupBox84.Text = "Temperatura Media Mensile#"
        '
        'Label49
        '
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label49.Location = New System.Drawing.Point(13, 22)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(59, 20)
        Me.Label49.TabIndex = 9
        Me.Label49.Text = "Label49"
        '
        'Label70
        '
        Me.Label70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label70.Location = New System.Drawing.Point(83, 22)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(59, 20)
        Me.Label70.TabIndex = 11
        Me.Label70.Text = "Label70"
        '
        'Label71
        '
        Me.Label71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label71.Location = New System.Drawing.Point(153, 22)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(59, 20)
        Me.Label71.TabIndex = 13
        Me.Label71.Text = "Label71"
        '
        'Label72
        '
        Me.Label72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label72.Location = New System.Drawing.Point(223, 22)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(59, 20)
        Me.Label72.TabIndex = 15
        Me.Label72.Text = "Label72"
        '
        'Label73
        '
        Me.Label73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label73.Location = New System.Drawing.Point(293, 22)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(59, 20)
        Me.Label73.TabIndex = 17
        Me.Label73.Text = "Label73"
        '
        'Label74
        '
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label74.Location = New System.Drawing.Point(363, 22)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(59, 20)
        Me.Label74.TabIndex = 19
        Me.Label74.Text = "Label74"
        '
        'TextBox54
        '
        Me.TextBox54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox54.Location = New System.Drawing.Point(13, 45)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New System.Drawing.Size(59, 20)
        Me.TextBox54.TabIndex = 8
        Me.TextBox54.TabStop = False
        '
        'TextBox86
        '
        Me.TextBox86.Location = New System.Drawing.Point(83, 45)
        Me.TextBox86.Name = "TextBox86"
        Me.TextBox86.Size = New System.Drawing.Size(59, 20)
        Me.TextBox86.TabIndex = 10
        Me.TextBox86.TabStop = False
        '
        'TextBox87
        '
        Me.TextBox87.Location = New System.Drawing.Point(153, 45)
        Me.TextBox87.Name = "TextBox87"
        Me.TextBox87.Size = New System.Drawing.Size(59, 20)
        Me.TextBox87.TabIndex = 12
        Me.TextBox87.TabStop = False
        '
        'TextBox88
        '
        Me.TextBox88.Location = New System.Drawing.Point(223, 45)
        Me.TextBox88.Name = "TextBox88"
        Me.TextBox88.Size = New System.Drawing.Size(59, 20)
        Me.TextBox88.TabIndex = 14
        Me.TextBox88.TabStop = False
        '
        'TextBox89
        '
        Me.TextBox89.Location = New System.Drawing.Point(293, 45)
        Me.TextBox89.Name = "TextBox89"
        Me.TextBox89.Size = New System.Drawing.Size(59, 20)
        Me.TextBox89.TabIndex = 16
        Me.TextBox89.TabStop = False
        '
        'TextBox90
        '
        Me.TextBox90.Location = New System.Drawing.Point(363, 45)
        Me.TextBox90.Name = "TextBox90"
        Me.TextBox90.Size = New System.Drawing.Size(59, 20)
        Me.TextBox90.TabIndex = 18
        Me.TextBox90.TabStop = False
        '
        'Label75
        '
        Me.Label75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label75.Location = New System.Drawing.Point(13, 69)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(59, 20)
        Me.Label75.TabIndex = 21
        Me.Label75.Text = "Label75"
        '
        'Label80
        '
        Me.Label80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label80.Location = New System.Drawing.Point(83, 69)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(59, 20)
        Me.Label80.TabIndex = 23
        Me.Label80.Text = "Label80"
        '
        'Label79
        '
        Me.Label79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label79.Location = New System.Drawing.Point(153, 69)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(59, 20)
        Me.Label79.TabIndex = 25
        Me.Label79.Text = "Label79"
        '
        'Label78
        '
        Me.Label78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(223, 69)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(59, 20)
        Me.Label78.TabIndex = 27
        Me.Label78.Text = "Label78"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label77
        '
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label77.Location = New System.Drawing.Point(293, 69)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(59, 20)
        Me.Label77.TabIndex = 29
        Me.Label77.Text = "Label77"
        '
        'Label76
        '
        Me.Label76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label76.Location = New System.Drawing.Point(363, 69)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(59, 20)
        Me.Label76.TabIndex = 31
        Me.Label76.Text = "Label76"
        '
        'TextBox91
        '
        Me.TextBox91.Location = New System.Drawing.Point(13, 92)
        Me.TextBox91.Name = "TextBox91"
        Me.TextBox91.Size = New System.Drawing.Size(59, 20)
        Me.TextBox91.TabIndex = 20
        Me.TextBox91.TabStop = False
        '
        'TextBox96
        '
        Me.TextBox96.Location = New System.Drawing.Point(83, 92)
        Me.TextBox96.Name = "TextBox96"
        Me.TextBox96.Size = New System.Drawing.Size(59, 20)
        Me.TextBox96.TabIndex = 22
        Me.TextBox96.TabStop = False
        '
        'TextBox95
        '
        Me.TextBox95.Location = New System.Drawing.Point(153, 92)
        Me.TextBox95.Name = "TextBox95"
        Me.TextBox95.Size = New System.Drawing.Size(59, 20)
        Me.TextBox95.TabIndex = 24
        Me.TextBox95.TabStop = False
        '
        'TextBox94
        '
        Me.TextBox94.Location = New System.Drawing.Point(223, 92)
        Me.TextBox94.Name = "TextBox94"
        Me.TextBox94.Size = New System.Drawing.Size(59, 20)
        Me.TextBox94.TabIndex = 26
        Me.TextBox94.TabStop = False
        '
        'TextBox93
        '
        Me.TextBox93.Location = New System.Drawing.Point(293, 92)
        Me.TextBox93.Name = "TextBox93"
        Me.TextBox93.Size = New System.Drawing.Size(59, 20)
        Me.TextBox93.TabIndex = 28
        Me.TextBox93.TabStop = False
        '
        'TextBox92
        '
        Me.TextBox92.Location = New System.Drawing.Point(363, 92)
        Me.TextBox92.Name = "TextBox92"
        Me.TextBox92.Size = New System.Drawing.Size(59, 20)
        Me.TextBox92.TabIndex = 30
        Me.TextBox92.TabStop = False
        '
        'GroupBox82
        '
        Me.GroupBox82.Controls.Add(Me.Label46)
        Me.GroupBox82.Controls.Add(Me.TextBox52)
        Me.GroupBox82.Location = New System.Drawing.Point(4, 23)
        Me.GroupBox82.Name = "GroupBox82"
        Me.GroupBox82.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox82.TabIndex = 91
        Me.GroupBox82.TabStop = False
        Me.GroupBox82.Text = "Temp Max Inv #"
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(124, 23)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(90, 19)
        Me.Label46.TabIndex = 9
        Me.Label46.Text = "Label46"
        '
        'TextBox52
        '
        Me.TextBox52.Location = New System.Drawing.Point(7, 22)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New System.Drawing.Size(111, 20)
        Me.TextBox52.TabIndex = 8
        Me.TextBox52.TabStop = False
        '
        'GroupBox216
        '
        Me.GroupBox216.Controls.Add(Me.GroupBox85)
        Me.GroupBox216.Controls.Add(Me.GroupBox83)
        Me.GroupBox216.Controls.Add(Me.GroupBox61)
        Me.GroupBox216.Controls.Add(Me.GroupBox59)
        Me.GroupBox216.Controls.Add(Me.GroupBox49)
        Me.GroupBox216.Controls.Add(Me.GroupBox48)
        Me.GroupBox216.Controls.Add(Me.GroupBox65)
        Me.GroupBox216.Location = New System.Drawing.Point(3, 4)
        Me.GroupBox216.Name = "GroupBox216"
        Me.GroupBox216.Size = New System.Drawing.Size(690, 167)
        Me.GroupBox216.TabIndex = 106
        Me.GroupBox216.TabStop = False
        Me.GroupBox216.Text = "GroupBox216"
        '
        'GroupBox85
        '
        Me.GroupBox85.Controls.Add(Me.ComboBox31)
        Me.GroupBox85.Controls.Add(Me.Label50)
        Me.GroupBox85.Location = New System.Drawing.Point(461, 53)
        Me.GroupBox85.Name = "GroupBox85"
        Me.GroupBox85.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox85.TabIndex = 94
        Me.GroupBox85.TabStop = False
        Me.GroupBox85.Text = "Durata Riscaldamento#"
        '
        'ComboBox31
        '
        Me.ComboBox31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox31.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox31.FormattingEnabled = True
        Me.ComboBox31.Location = New System.Drawing.Point(6, 18)
        Me.ComboBox31.Name = "ComboBox31"
        Me.ComboBox31.Size = New System.Drawing.Size(139, 21)
        Me.ComboBox31.TabIndex = 10
        Me.ComboBox31.TabStop = False
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(145, 19)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(70, 19)
        Me.Label50.TabIndex = 9
        Me.Label50.Text = "Label50"
        '
        'GroupBox83
        '
        Me.GroupBox83.Controls.Add(Me.Label47)
        Me.GroupBox83.Controls.Add(Me.TextBox53)
        Me.GroupBox83.Location = New System.Drawing.Point(2, 52)
        Me.GroupBox83.Name = "GroupBox83"
        Me.GroupBox83.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox83.TabIndex = 92
        Me.GroupBox83.TabStop = False
        Me.GroupBox83.Text = "Gradi Giorno#"
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(121, 23)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(90, 19)
        Me.Label47.TabIndex = 9
        Me.Label47.Text = "Label47"
        '
        'TextBox53
        '
        Me.TextBox53.Location = New System.Drawing.Point(7, 22)
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.Size = New System.Drawing.Size(111, 20)
        Me.TextBox53.TabIndex = 8
        Me.TextBox53.TabStop = False
        '
        'GroupBox61
        '
        Me.GroupBox61.Controls.Add(Me.TextBox34)
        Me.GroupBox61.Controls.Add(Me.Label40)
        Me.GroupBox61.Controls.Add(Me.TextBox30)
        Me.GroupBox61.Controls.Add(Me.Label38)
        Me.GroupBox61.Location = New System.Drawing.Point(459, 2)
        Me.GroupBox61.Name = "GroupBox61"
        Me.GroupBox61.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox61.TabIndex = 84
        Me.GroupBox61.TabStop = False
        Me.GroupBox61.Text = "Longitudine#"
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(6, 18)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(42, 20)
        Me.TextBox34.TabIndex = 7
        Me.TextBox34.TabStop = False
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(49, 18)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(42, 20)
        Me.Label40.TabIndex = 8
        Me.Label40.Text = "Label40"
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(97, 18)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(42, 20)
        Me.TextBox30.TabIndex = 9
        Me.TextBox30.TabStop = False
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(151, 18)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(42, 20)
        Me.Label38.TabIndex = 10
        Me.Label38.Text = "Label38"
        '
        'GroupBox59
        '
        Me.GroupBox59.Controls.Add(Me.TextBox28)
        Me.GroupBox59.Controls.Add(Me.Label35)
        Me.GroupBox59.Controls.Add(Me.TextBox29)
        Me.GroupBox59.Controls.Add(Me.Label36)
        Me.GroupBox59.Location = New System.Drawing.Point(232, 2)
        Me.GroupBox59.Name = "GroupBox59"
        Me.GroupBox59.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox59.TabIndex = 83
        Me.GroupBox59.TabStop = False
        Me.GroupBox59.Text = "Latitudine#"
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(11, 19)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(42, 20)
        Me.TextBox28.TabIndex = 7
        Me.TextBox28.TabStop = False
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(59, 19)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(42, 20)
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "Label35"
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(107, 17)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(42, 20)
        Me.TextBox29.TabIndex = 9
        Me.TextBox29.TabStop = False
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(162, 19)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(42, 20)
        Me.Label36.TabIndex = 10
        Me.Label36.Text = "Label36"
        '
        'GroupBox49
        '
        Me.GroupBox49.Controls.Add(Me.Label68)
        Me.GroupBox49.Controls.Add(Me.TextBox22)
        Me.GroupBox49.Location = New System.Drawing.Point(2, 105)
        Me.GroupBox49.Name = "GroupBox49"
        Me.GroupBox49.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox49.TabIndex = 82
        Me.GroupBox49.TabStop = False
        Me.GroupBox49.Text = "Altezza Slm#"
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(124, 19)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(68, 19)
        Me.Label68.TabIndex = 11
        Me.Label68.Text = "Label68"
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(6, 20)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(111, 20)
        Me.TextBox22.TabIndex = 7
        Me.TextBox22.TabStop = False
        '
        'GroupBox48
        '
        Me.GroupBox48.Controls.Add(Me.ComboBox15)
        Me.GroupBox48.Location = New System.Drawing.Point(1, 2)
        Me.GroupBox48.Name = "GroupBox48"
        Me.GroupBox48.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox48.TabIndex = 80
        Me.GroupBox48.TabStop = False
        Me.GroupBox48.Text = "Zona Geografica#"
        '
        'ComboBox15
        '
        Me.ComboBox15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox15.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Location = New System.Drawing.Point(6, 20)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(208, 21)
        Me.ComboBox15.TabIndex = 0
        Me.ComboBox15.TabStop = False
        '
        'GroupBox65
        '
        Me.GroupBox65.Controls.Add(Me.ComboBox14)
        Me.GroupBox65.Location = New System.Drawing.Point(232, 52)
        Me.GroupBox65.Name = "GroupBox65"
        Me.GroupBox65.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox65.TabIndex = 76
        Me.GroupBox65.TabStop = False
        Me.GroupBox65.Text = "Zona Climatica#"
        '
        'ComboBox14
        '
        Me.ComboBox14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox14.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Location = New System.Drawing.Point(6, 20)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox14.TabIndex = 0
        Me.ComboBox14.TabStop = False
        '
        'Button5
        '
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(651, 556)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(30, 42)
        Me.Button5.TabIndex = 105
        Me.Button5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button5, "Calcola Dati Climatici")
        Me.Button5.UseVisualStyleBackColor = True
        '
        'GroupBox81
        '
        Me.GroupBox81.Controls.Add(Me.Label48)
        Me.GroupBox81.Controls.Add(Me.Label45)
        Me.GroupBox81.Location = New System.Drawing.Point(8, 549)
        Me.GroupBox81.Name = "GroupBox81"
        Me.GroupBox81.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox81.TabIndex = 90
        Me.GroupBox81.TabStop = False
        Me.GroupBox81.Text = "Temperatura Convezionale Aria#"
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label48.Location = New System.Drawing.Point(7, 23)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(114, 19)
        Me.Label48.TabIndex = 10
        Me.Label48.Text = "Label48"
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(124, 23)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(90, 19)
        Me.Label45.TabIndex = 9
        Me.Label45.Text = "Label45"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox174)
        Me.TabPage3.Controls.Add(Me.GroupBox86)
        Me.TabPage3.Controls.Add(Me.GroupBox87)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(694, 609)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Irradianza#"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox174
        '
        Me.GroupBox174.Controls.Add(Me.CheckBox2)
        Me.GroupBox174.Controls.Add(Me.GroupBox89)
        Me.GroupBox174.Controls.Add(Me.GroupBox88)
        Me.GroupBox174.Location = New System.Drawing.Point(5, 341)
        Me.GroupBox174.Name = "GroupBox174"
        Me.GroupBox174.Size = New System.Drawing.Size(634, 104)
        Me.GroupBox174.TabIndex = 100
        Me.GroupBox174.TabStop = False
        Me.GroupBox174.Text = "GroupBox174"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(17, 19)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox2.TabIndex = 100
        Me.CheckBox2.TabStop = False
        Me.CheckBox2.Text = "CheckBox2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'GroupBox89
        '
        Me.GroupBox89.Controls.Add(Me.ComboBox17)
        Me.GroupBox89.Location = New System.Drawing.Point(202, 46)
        Me.GroupBox89.Name = "GroupBox89"
        Me.GroupBox89.Size = New System.Drawing.Size(185, 47)
        Me.GroupBox89.TabIndex = 99
        Me.GroupBox89.TabStop = False
        Me.GroupBox89.Text = "Provincia 2#"
        '
        'ComboBox17
        '
        Me.ComboBox17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox17.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Location = New System.Drawing.Point(6, 18)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(173, 21)
        Me.ComboBox17.TabIndex = 1
        Me.ComboBox17.TabStop = False
        '
        'GroupBox88
        '
        Me.GroupBox88.Controls.Add(Me.ComboBox9)
        Me.GroupBox88.Location = New System.Drawing.Point(11, 46)
        Me.GroupBox88.Name = "GroupBox88"
        Me.GroupBox88.Size = New System.Drawing.Size(185, 47)
        Me.GroupBox88.TabIndex = 98
        Me.GroupBox88.TabStop = False
        Me.GroupBox88.Text = "Provincia 1#"
        '
        'ComboBox9
        '
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox9.FormattingEnabled = True
    End Sub

End Class
