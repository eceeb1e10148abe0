Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        '
        'Label131
        '
        Me.Label131.Location = New System.Drawing.Point(132, 20)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(79, 17)
        Me.Label131.TabIndex = 3
        Me.Label131.Text = "Label131"
        '
        'TextBox137
        '
        Me.TextBox137.BackColor = System.Drawing.Color.SkyBlue
        Me.TextBox137.Location = New System.Drawing.Point(6, 19)
        Me.TextBox137.Name = "TextBox137"
        Me.TextBox137.Size = New System.Drawing.Size(117, 20)
        Me.TextBox137.TabIndex = 0
        Me.TextBox137.TabStop = False
        '
        'GroupBox170
        '
        Me.GroupBox170.Controls.Add(Me.TextBox145)
        Me.GroupBox170.Controls.Add(Me.Label117)
        Me.GroupBox170.Location = New System.Drawing.Point(232, 224)
        Me.GroupBox170.Name = "GroupBox170"
        Me.GroupBox170.Size = New System.Drawing.Size(138, 47)
        Me.GroupBox170.TabIndex = 108
        Me.GroupBox170.TabStop = False
        Me.GroupBox170.Text = "Potenza utile effitivace#"
        '
        'TextBox145
        '
        Me.TextBox145.BackColor = System.Drawing.Color.SkyBlue
        Me.TextBox145.Location = New System.Drawing.Point(7, 19)
        Me.TextBox145.Name = "TextBox145"
        Me.TextBox145.Size = New System.Drawing.Size(82, 20)
        Me.TextBox145.TabIndex = 4
        Me.TextBox145.TabStop = False
        '
        'Label117
        '
        Me.Label117.Location = New System.Drawing.Point(103, 22)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(35, 14)
        Me.Label117.TabIndex = 3
        Me.Label117.Text = "Label117"
        '
        'GroupBox181
        '
        Me.GroupBox181.Controls.Add(Me.Label130)
        Me.GroupBox181.Controls.Add(Me.TextBox136)
        Me.GroupBox181.Location = New System.Drawing.Point(370, 221)
        Me.GroupBox181.Name = "GroupBox181"
        Me.GroupBox181.Size = New System.Drawing.Size(160, 47)
        Me.GroupBox181.TabIndex = 104
        Me.GroupBox181.TabStop = False
        Me.GroupBox181.Text = "Potenza utile effitivace#"
        Me.GroupBox181.Visible = False
        '
        'Label130
        '
        Me.Label130.Location = New System.Drawing.Point(81, 20)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(79, 17)
        Me.Label130.TabIndex = 3
        Me.Label130.Text = "Label130"
        '
        'TextBox136
        '
        Me.TextBox136.Location = New System.Drawing.Point(6, 19)
        Me.TextBox136.Name = "TextBox136"
        Me.TextBox136.Size = New System.Drawing.Size(69, 20)
        Me.TextBox136.TabIndex = 0
        Me.TextBox136.TabStop = False
        '
        'GroupBox114
        '
        Me.GroupBox114.Controls.Add(Me.ComboBox42)
        Me.GroupBox114.Controls.Add(Me.Label37)
        Me.GroupBox114.Location = New System.Drawing.Point(535, 217)
        Me.GroupBox114.Name = "GroupBox114"
        Me.GroupBox114.Size = New System.Drawing.Size(151, 47)
        Me.GroupBox114.TabIndex = 103
        Me.GroupBox114.TabStop = False
        Me.GroupBox114.Text = "Accensione ore Giorno#"
        '
        'ComboBox42
        '
        Me.ComboBox42.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox42.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox42.FormattingEnabled = True
        Me.ComboBox42.Location = New System.Drawing.Point(6, 21)
        Me.ComboBox42.Name = "ComboBox42"
        Me.ComboBox42.Size = New System.Drawing.Size(83, 21)
        Me.ComboBox42.TabIndex = 4
        Me.ComboBox42.TabStop = False
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(90, 20)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(60, 17)
        Me.Label37.TabIndex = 3
        Me.Label37.Text = "Label37"
        '
        'GroupBox137
        '
        Me.GroupBox137.Controls.Add(Me.Label60)
        Me.GroupBox137.Controls.Add(Me.ComboBox32)
        Me.GroupBox137.Location = New System.Drawing.Point(460, 377)
        Me.GroupBox137.Name = "GroupBox137"
        Me.GroupBox137.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox137.TabIndex = 99
        Me.GroupBox137.TabStop = False
        Me.GroupBox137.Text = "Temperatura Termovettore nominale#"
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(132, 23)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(79, 17)
        Me.Label60.TabIndex = 2
        Me.Label60.Text = "Label60"
        '
        'ComboBox32
        '
        Me.ComboBox32.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox32.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox32.FormattingEnabled = True
        Me.ComboBox32.Location = New System.Drawing.Point(6, 20)
        Me.ComboBox32.Name = "ComboBox32"
        Me.ComboBox32.Size = New System.Drawing.Size(117, 21)
        Me.ComboBox32.TabIndex = 0
        Me.ComboBox32.TabStop = False
        '
        'GroupBox92
        '
        Me.GroupBox92.Controls.Add(Me.ComboBox19)
        Me.GroupBox92.Location = New System.Drawing.Point(234, 56)
        Me.GroupBox92.Name = "GroupBox92"
        Me.GroupBox92.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox92.TabIndex = 78
        Me.GroupBox92.TabStop = False
        Me.GroupBox92.Text = "Tipologia Di Regolazione#"
        '
        'ComboBox19
        '
        Me.ComboBox19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox19.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Location = New System.Drawing.Point(6, 20)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox19.TabIndex = 0
        Me.ComboBox19.TabStop = False
        '
        'GroupBox91
        '
        Me.GroupBox91.Controls.Add(Me.ComboBox18)
        Me.GroupBox91.Location = New System.Drawing.Point(5, 56)
        Me.GroupBox91.Name = "GroupBox91"
        Me.GroupBox91.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox91.TabIndex = 77
        Me.GroupBox91.TabStop = False
        Me.GroupBox91.Text = "Sistema Di Regolazione#"
        '
        'ComboBox18
        '
        Me.ComboBox18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox18.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Location = New System.Drawing.Point(6, 20)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox18.TabIndex = 0
        Me.ComboBox18.TabStop = False
        '
        'GroupBox111
        '
        Me.GroupBox111.Controls.Add(Me.Label65)
        Me.GroupBox111.Controls.Add(Me.TextBox84)
        Me.GroupBox111.Location = New System.Drawing.Point(460, 486)
        Me.GroupBox111.Name = "GroupBox111"
        Me.GroupBox111.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox111.TabIndex = 97
        Me.GroupBox111.TabStop = False
        Me.GroupBox111.Text = "rendimento Generatore#"
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(129, 20)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(79, 17)
        Me.Label65.TabIndex = 2
        Me.Label65.Text = "Label65"
        '
        'TextBox84
        '
        Me.TextBox84.BackColor = System.Drawing.Color.SkyBlue
        Me.TextBox84.Location = New System.Drawing.Point(6, 19)
        Me.TextBox84.Name = "TextBox84"
        Me.TextBox84.Size = New System.Drawing.Size(117, 20)
        Me.TextBox84.TabIndex = 0
        Me.TextBox84.TabStop = False
        '
        'GroupBox110
        '
        Me.GroupBox110.Controls.Add(Me.Label62)
        Me.GroupBox110.Controls.Add(Me.TextBox83)
        Me.GroupBox110.Location = New System.Drawing.Point(460, 433)
        Me.GroupBox110.Name = "GroupBox110"
        Me.GroupBox110.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox110.TabIndex = 96
        Me.GroupBox110.TabStop = False
        Me.GroupBox110.Text = "teperatura loc caldaia#"
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(129, 20)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(79, 17)
        Me.Label62.TabIndex = 2
        Me.Label62.Text = "Label62"
        '
        'TextBox83
        '
        Me.TextBox83.Location = New System.Drawing.Point(6, 19)
        Me.TextBox83.Name = "TextBox83"
        Me.TextBox83.Size = New System.Drawing.Size(117, 20)
        Me.TextBox83.TabIndex = 0
        Me.TextBox83.TabStop = False
        '
        'GroupBox109
        '
        Me.GroupBox109.Controls.Add(Me.Label64)
        Me.GroupBox109.Controls.Add(Me.TextBox82)
        Me.GroupBox109.Location = New System.Drawing.Point(3, 432)
        Me.GroupBox109.Name = "GroupBox109"
        Me.GroupBox109.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox109.TabIndex = 95
        Me.GroupBox109.TabStop = False
        Me.GroupBox109.Text = "Potenza assorbita Bruciatore#"
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(129, 23)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(79, 17)
        Me.Label64.TabIndex = 2
        Me.Label64.Text = "Label64"
        '
        'TextBox82
        '
        Me.TextBox82.Location = New System.Drawing.Point(6, 19)
        Me.TextBox82.Name = "TextBox82"
        Me.TextBox82.Size = New System.Drawing.Size(117, 20)
        Me.TextBox82.TabIndex = 0
        Me.TextBox82.TabStop = False
        '
        'GroupBox108
        '
        Me.GroupBox108.Controls.Add(Me.Label61)
        Me.GroupBox108.Controls.Add(Me.TextBox81)
        Me.GroupBox108.Location = New System.Drawing.Point(370, 162)
        Me.GroupBox108.Name = "GroupBox108"
        Me.GroupBox108.Size = New System.Drawing.Size(159, 47)
        Me.GroupBox108.TabIndex = 94
        Me.GroupBox108.TabStop = False
        Me.GroupBox108.Text = "Potenza assorbita Pompe#"
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(82, 20)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(79, 17)
        Me.Label61.TabIndex = 2
        Me.Label61.Text = "Label61"
        '
        'TextBox81
        '
        Me.TextBox81.Location = New System.Drawing.Point(11, 19)
        Me.TextBox81.Name = "TextBox81"
        Me.TextBox81.Size = New System.Drawing.Size(65, 20)
        Me.TextBox81.TabIndex = 0
        Me.TextBox81.TabStop = False
        '
        'GroupBox107
        '
        Me.GroupBox107.Controls.Add(Me.Label105)
        Me.GroupBox107.Controls.Add(Me.TextBox80)
        Me.GroupBox107.Location = New System.Drawing.Point(232, 380)
        Me.GroupBox107.Name = "GroupBox107"
        Me.GroupBox107.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox107.TabIndex = 93
        Me.GroupBox107.TabStop = False
        Me.GroupBox107.Text = "Rendimento 100%#"
        '
        'Label105
        '
        Me.Label105.Location = New System.Drawing.Point(132, 19)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(79, 17)
        Me.Label105.TabIndex = 3
        Me.Label105.Text = "Label105"
        '
        'TextBox80
        '
        Me.TextBox80.Location = New System.Drawing.Point(6, 19)
        Me.TextBox80.Name = "TextBox80"
        Me.TextBox80.Size = New System.Drawing.Size(117, 20)
        Me.TextBox80.TabIndex = 0
        Me.TextBox80.TabStop = False
        '
        'GroupBox106
        '
        Me.GroupBox106.Controls.Add(Me.Label63)
        Me.GroupBox106.Controls.Add(Me.TextBox79)
        Me.GroupBox106.Location = New System.Drawing.Point(3, 380)
        Me.GroupBox106.Name = "GroupBox106"
        Me.GroupBox106.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox106.TabIndex = 92
        Me.GroupBox106.TabStop = False
        Me.GroupBox106.Text = "Rendimento 30%#"
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(129, 19)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(79, 17)
        Me.Label63.TabIndex = 2
        Me.Label63.Text = "Label63"
        '
        'TextBox79
        '
        Me.TextBox79.Location = New System.Drawing.Point(6, 19)
        Me.TextBox79.Name = "TextBox79"
        Me.TextBox79.Size = New System.Drawing.Size(117, 20)
        Me.TextBox79.TabIndex = 0
        Me.TextBox79.TabStop = False
        '
        'GroupBox105
        '
        Me.GroupBox105.Controls.Add(Me.Label69)
        Me.GroupBox105.Controls.Add(Me.TextBox78)
        Me.GroupBox105.Location = New System.Drawing.Point(232, 330)
        Me.GroupBox105.Name = "GroupBox105"
        Me.GroupBox105.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox105.TabIndex = 91
        Me.GroupBox105.TabStop = False
        Me.GroupBox105.Text = "Potenza Utile Nominale#"
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(129, 22)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(79, 17)
        Me.Label69.TabIndex = 1
        Me.Label69.Text = "Label69"
        '
        'TextBox78
        '
        Me.TextBox78.Location = New System.Drawing.Point(6, 19)
        Me.TextBox78.Name = "TextBox78"
        Me.TextBox78.Size = New System.Drawing.Size(117, 20)
        Me.TextBox78.TabIndex = 0
        Me.TextBox78.TabStop = False
        '
        'GroupBox104
        '
        Me.GroupBox104.Controls.Add(Me.ComboBox27)
        Me.GroupBox104.Controls.Add(Me.Label59)
        Me.GroupBox104.Location = New System.Drawing.Point(460, 329)
        Me.GroupBox104.Name = "GroupBox104"
        Me.GroupBox104.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox104.TabIndex = 90
        Me.GroupBox104.TabStop = False
        Me.GroupBox104.Text = "Temperatura D'Esercizio#"
        '
        'ComboBox27
        '
        Me.ComboBox27.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox27.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox27.FormattingEnabled = True
        Me.ComboBox27.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox27.Name = "ComboBox27"
        Me.ComboBox27.Size = New System.Drawing.Size(117, 21)
        Me.ComboBox27.TabIndex = 2
        Me.ComboBox27.TabStop = False
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(129, 23)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(79, 17)
        Me.Label59.TabIndex = 1
        Me.Label59.Text = "Label59"
        '
        'GroupBox103
        '
        Me.GroupBox103.Controls.Add(Me.ComboBox26)
        Me.GroupBox103.Location = New System.Drawing.Point(3, 539)
        Me.GroupBox103.Name = "GroupBox103"
        Me.GroupBox103.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox103.TabIndex = 89
        Me.GroupBox103.TabStop = False
        Me.GroupBox103.Text = "Tipo Termovettore#"
        '
        'ComboBox26
        '
        Me.ComboBox26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox26.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox26.FormattingEnabled = True
        Me.ComboBox26.Location = New System.Drawing.Point(6, 20)
        Me.ComboBox26.Name = "ComboBox26"
        Me.ComboBox26.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox26.TabIndex = 0
        Me.ComboBox26.TabStop = False
        '
        'GroupBox101
        '
        Me.GroupBox101.Controls.Add(Me.TextBox76)
        Me.GroupBox101.Location = New System.Drawing.Point(460, 276)
        Me.GroupBox101.Name = "GroupBox101"
        Me.GroupBox101.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox101.TabIndex = 87
        Me.GroupBox101.TabStop = False
        Me.GroupBox101.Text = "Dizione Modello#"
        '
        'TextBox76
        '
        Me.TextBox76.Location = New System.Drawing.Point(6, 19)
        Me.TextBox76.Name = "TextBox76"
        Me.TextBox76.Size = New System.Drawing.Size(212, 20)
        Me.TextBox76.TabIndex = 0
        Me.TextBox76.TabStop = False
        '
        'GroupBox100
        '
        Me.GroupBox100.Controls.Add(Me.TextBox75)
        Me.GroupBox100.Location = New System.Drawing.Point(232, 276)
        Me.GroupBox100.Name = "GroupBox100"
        Me.GroupBox100.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox100.TabIndex = 86
        Me.GroupBox100.TabStop = False
        Me.GroupBox100.Text = "Dizione Marca#"
        '
        'TextBox75
        '
        Me.TextBox75.Location = New System.Drawing.Point(6, 19)
        Me.TextBox75.Name = "TextBox75"
        Me.TextBox75.Size = New System.Drawing.Size(212, 20)
        Me.TextBox75.TabIndex = 0
        Me.TextBox75.TabStop = False
        '
        'GroupBox99
        '
        Me.GroupBox99.Controls.Add(Me.Button10)
        Me.GroupBox99.Controls.Add(Me.TextBox74)
        Me.GroupBox99.Location = New System.Drawing.Point(3, 276)
        Me.GroupBox99.Name = "GroupBox99"
        Me.GroupBox99.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox99.TabIndex = 85
        Me.GroupBox99.TabStop = False
        Me.GroupBox99.Text = "Dizione Generatore#"
        '
        'Button10
        '
        Me.Button10.BackgroundImage = CType(resources.GetObject("Button10.BackgroundImage"), System.Drawing.Image)
        Me.Button10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button10.Location = New System.Drawing.Point(196, 17)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(27, 24)
        Me.Button10.TabIndex = 6
        Me.Button10.TabStop = False
        Me.Button10.UseVisualStyleBackColor = True
        '
        'TextBox74
        '
        Me.TextBox74.Location = New System.Drawing.Point(6, 19)
        Me.TextBox74.Name = "TextBox74"
        Me.TextBox74.Size = New System.Drawing.Size(187, 20)
        Me.TextBox74.TabIndex = 0
        Me.TextBox74.TabStop = False
        '
        'GroupBox94
        '
        Me.GroupBox94.Controls.Add(Me.ComboBox21)
        Me.GroupBox94.Location = New System.Drawing.Point(3, 482)
        Me.GroupBox94.Name = "GroupBox94"
        Me.GroupBox94.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox94.TabIndex = 82
        Me.GroupBox94.TabStop = False
        Me.GroupBox94.Text = "Tipo Combustibile#"
        '
        'ComboBox21
        '
        Me.ComboBox21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox21.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox21.FormattingEnabled = True
        Me.ComboBox21.Location = New System.Drawing.Point(6, 20)
        Me.ComboBox21.Name = "ComboBox21"
        Me.ComboBox21.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox21.TabIndex = 0
        Me.ComboBox21.TabStop = False
        '
        'GroupBox95
        '
        Me.GroupBox95.Controls.Add(Me.ComboBox22)
        Me.GroupBox95.Location = New System.Drawing.Point(232, 433)
        Me.GroupBox95.Name = "GroupBox95"
        Me.GroupBox95.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox95.TabIndex = 81
        Me.GroupBox95.TabStop = False
        Me.GroupBox95.Text = "Ubicazione#"
        '
        'ComboBox22
        '
        Me.ComboBox22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox22.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox22.FormattingEnabled = True
        Me.ComboBox22.Location = New System.Drawing.Point(6, 20)
        Me.ComboBox22.Name = "ComboBox22"
        Me.ComboBox22.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox22.TabIndex = 0
        Me.ComboBox22.TabStop = False
        '
        'GroupBox96
        '
        Me.GroupBox96.Controls.Add(Me.ComboBox23)
        Me.GroupBox96.Location = New System.Drawing.Point(3, 328)
        Me.GroupBox96.Name = "GroupBox96"
        Me.GroupBox96.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox96.TabIndex = 80
        Me.GroupBox96.TabStop = False
        Me.GroupBox96.Text = "Tipo Generatore#"
        '
        'ComboBox23
        '
        Me.ComboBox23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox23.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox23.FormattingEnabled = True
        Me.ComboBox23.Location = New System.Drawing.Point(6, 20)
        Me.ComboBox23.Name = "ComboBox23"
        Me.ComboBox23.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox23.TabIndex = 0
        Me.ComboBox23.TabStop = False
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox208)
        Me.TabPage6.Controls.Add(Me.GroupBox195)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(694, 609)
        Me.TabPage6.TabIndex = 6
        Me.TabPage6.Text = "Risultati Edificio#"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'GroupBox208
        '
        Me.GroupBox208.Controls.Add(Me.DataGridView1)
        Me.GroupBox208.Controls.Add(Me.Label32)
        Me.GroupBox208.Controls.Add(Me.GroupBox136)
        Me.GroupBox208.Controls.Add(Me.GroupBox165)
        Me.GroupBox208.Controls.Add(Me.GroupBox178)
        Me.GroupBox208.Location = New System.Drawing.Point(2, 120)
        Me.GroupBox208.Name = "GroupBox208"
        Me.GroupBox208.Size = New System.Drawing.Size(668, 473)
        Me.GroupBox208.TabIndex = 111
        Me.GroupBox208.TabStop = False
        Me.GroupBox208.Text = "GroupBox208"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.Location = New System.Drawing.Point(16, 16)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.ShowCellErrors = False
        Me.DataGridView1.ShowCellToolTips = False
        Me.DataGridView1.ShowEditingIcon = False
        Me.DataGridView1.ShowRowErrors = False
        Me.DataGridView1.Size = New System.Drawing.Size(632, 331)
        Me.DataGridView1.TabIndex = 104
        Me.DataGridView1.TabStop = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(20, 411)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(45, 13)
        Me.Label32.TabIndex = 106
        Me.Label32.Text = "Label32"
        '
        'GroupBox136
        '
        Me.GroupBox136.Controls.Add(Me.Label85)
        Me.GroupBox136.Controls.Add(Me.Label43)
        Me.GroupBox136.Location = New System.Drawing.Point(231, 356)
        Me.GroupBox136.Name = "GroupBox136"
        Me.GroupBox136.Size = New System.Drawing.Size(208, 47)
        Me.GroupBox136.TabIndex = 107
        Me.GroupBox136.TabStop = False
        Me.GroupBox136.Text = "Energia Primaria kwh/m anno#"
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.SystemColors.HighlightText
        Me.Label85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label85.Location = New System.Drawing.Point(9, 20)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(85, 20)
        Me.Label85.TabIndex = 4
        Me.Label85.Text = "Label85"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(98, 20)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(107, 20)
        Me.Label43.TabIndex = 3
        Me.Label43.Text = "Label43"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox165
        '
        Me.GroupBox165.Controls.Add(Me.Label100)
        Me.GroupBox165.Controls.Add(Me.Label81)
        Me.GroupBox165.Location = New System.Drawing.Point(450, 356)
        Me.GroupBox165.Name = "GroupBox165"
        Me.GroupBox165.Size = New System.Drawing.Size(208, 47)
        Me.GroupBox165.TabIndex = 108
        Me.GroupBox165.TabStop = False
        Me.GroupBox165.Text = "Limite Legge#"
        '
        'Label100
        '
        Me.Label100.BackColor = System.Drawing.SystemColors.HighlightText
        Me.Label100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label100.Location = New System.Drawing.Point(6, 20)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(85, 20)
        Me.Label100.TabIndex = 5
        Me.Label100.Text = "Label100"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label81
        '
        Me.Label81.Location = New System.Drawing.Point(93, 20)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(108, 20)
        Me.Label81.TabIndex = 3
        Me.Label81.Text = "Label81"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox178
        '
        Me.GroupBox178.Controls.Add(Me.Label103)
        Me.GroupBox178.Controls.Add(Me.Label122)
        Me.GroupBox178.Location = New System.Drawing.Point(17, 356)
        Me.GroupBox178.Name = "GroupBox178"
        Me.GroupBox178.Size = New System.Drawing.Size(208, 47)
        Me.GroupBox178.TabIndex = 109
        Me.GroupBox178.TabStop = False
        Me.GroupBox178.Text = "Energia Primaria kw#"
        '
        'Label103
        '
        Me.Label103.BackColor = System.Drawing.SystemColors.HighlightText
        Me.Label103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label103.Location = New System.Drawing.Point(9, 20)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(85, 20)
        Me.Label103.TabIndex = 4
        Me.Label103.Text = "Label103"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label122
        '
        Me.Label122.Location = New System.Drawing.Point(95, 20)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(107, 20)
        Me.Label122.TabIndex = 3
        Me.Label122.Text = "Label122"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox195
        '
        Me.GroupBox195.Controls.Add(Me.GroupBox215)
        Me.GroupBox195.Controls.Add(Me.Button1)
        Me.GroupBox195.Controls.Add(Me.CheckBox10)
        Me.GroupBox195.Controls.Add(Me.GroupBox148)
        Me.GroupBox195.Controls.Add(Me.GroupBox147)
        Me.GroupBox195.Controls.Add(Me.GroupBox146)
        Me.GroupBox195.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox195.Name = "GroupBox195"
        Me.GroupBox195.Size = New System.Drawing.Size(684, 111)
        Me.GroupBox195.TabIndex = 110
        Me.GroupBox195.TabStop = False
        Me.GroupBox195.Text = "GroupBox195"
        '
        'GroupBox215
        '
        Me.GroupBox215.Controls.Add(Me.TextBox158)
        Me.GroupBox215.Controls.Add(Me.Label148)
        Me.GroupBox215.Location = New System.Drawing.Point(481, 54)
        Me.GroupBox215.Name = "GroupBox215"
        Me.GroupBox215.Size = New System.Drawing.Size(144, 47)
        Me.GroupBox215.TabIndex = 112
        Me.GroupBox215.TabStop = False
        Me.GroupBox215.Text = "Superficie Interna Totale ##"
        '
        'TextBox158
        '
        Me.TextBox158.Location = New System.Drawing.Point(6, 18)
        Me.TextBox158.Name = "TextBox158"
        Me.TextBox158.Size = New System.Drawing.Size(45, 20)
        Me.TextBox158.TabIndex = 6
        Me.TextBox158.TabStop = False
        '
        'Label148
        '
        Me.Label148.Location = New System.Drawing.Point(57, 17)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(79, 24)
        Me.Label148.TabIndex = 3
        Me.Label148.Text = "Label148"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(647, 13)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(31, 41)
        Me.Button1.TabIndex = 111
        Me.Button1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button1, "Calcolo Edificio")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(7, 17)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(87, 17)
        Me.CheckBox10.TabIndex = 104
        Me.CheckBox10.TabStop = False
        Me.CheckBox10.Text = "CheckBox10"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'GroupBox148
        '
        Me.GroupBox148.Controls.Add(Me.TextBox129)
        Me.GroupBox148.Controls.Add(Me.Label113)
        Me.GroupBox148.Location = New System.Drawing.Point(303, 56)
        Me.GroupBox148.Name = "GroupBox148"
        Me.GroupBox148.Size = New System.Drawing.Size(144, 47)
        Me.GroupBox148.TabIndex = 103
        Me.GroupBox148.TabStop = False
        Me.GroupBox148.Text = "Rapporto S V#"
        '
        'TextBox129
        '
        Me.TextBox129.Location = New System.Drawing.Point(6, 18)
        Me.TextBox129.Name = "TextBox129"
        Me.TextBox129.Size = New System.Drawing.Size(45, 20)
        Me.TextBox129.TabIndex = 6
        Me.TextBox129.TabStop = False
        '
        'Label113
        '
        Me.Label113.Location = New System.Drawing.Point(57, 17)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(79, 24)
        Me.Label113.TabIndex = 3
        Me.Label113.Text = "Label113"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox147
        '
        Me.GroupBox147.Controls.Add(Me.TextBox128)
        Me.GroupBox147.Controls.Add(Me.Label111)
        Me.GroupBox147.Location = New System.Drawing.Point(141, 56)
        Me.GroupBox147.Name = "GroupBox147"
        Me.GroupBox147.Size = New System.Drawing.Size(139, 47)
        Me.GroupBox147.TabIndex = 102
        Me.GroupBox147.TabStop = False
        Me.GroupBox147.Text = "Vol  Int Tot Edif"
        '
        'TextBox128
        '
        Me.TextBox128.Location = New System.Drawing.Point(6, 19)
        Me.TextBox128.Name = "TextBox128"
        Me.TextBox128.Size = New System.Drawing.Size(53, 20)
        Me.TextBox128.TabIndex = 5
        Me.TextBox128.TabStop = False
        '
        'Label111
        '
        Me.Label111.Location = New System.Drawing.Point(65, 17)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(79, 24)
        Me.Label111.TabIndex = 3
        Me.Label111.Text = "Label111"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox146
        '
        Me.GroupBox146.Controls.Add(Me.TextBox127)
        Me.GroupBox146.Controls.Add(Me.Label109)
        Me.GroupBox146.Location = New System.Drawing.Point(5, 56)
        Me.GroupBox146.Name = "GroupBox146"
        Me.GroupBox146.Size = New System.Drawing.Size(130, 47)
        Me.GroupBox146.TabIndex = 101
        Me.GroupBox146.TabStop = False
        Me.GroupBox146.Text = "Sup Ext Tot Edif#"
        '
        'TextBox127
        '
        Me.TextBox127.Location = New System.Drawing.Point(8, 19)
        Me.TextBox127.Name = "TextBox127"
        Me.TextBox127.Size = New System.Drawing.Size(55, 20)
        Me.TextBox127.TabIndex = 4
        Me.TextBox127.TabStop = False
        '
        'Label109
        '
        Me.Label109.Location = New System.Drawing.Point(67, 17)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(63, 24)
        Me.Label109.TabIndex = 3
        Me.Label109.Text = "Label109"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.TabControl3)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(726, 633)
        Me.Panel1.TabIndex = 4
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.TabPage13)
        Me.TabControl3.Controls.Add(Me.TabPage7)
        Me.TabControl3.Location = New System.Drawing.Point(4, -1)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(718, 633)
        Me.TabControl3.TabIndex = 10
        Me.TabControl3.TabStop = False
        '
        'TabPage13
        '
        Me.TabPage13.Controls.Add(Me.GroupBox7)
        Me.TabPage13.Controls.Add(Me.GroupBox2)
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Size = New System.Drawing.Size(710, 607)
        Me.TabPage13.TabIndex = 2
        Me.TabPage13.Text = "Opaco#"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.DataGridView9)
        Me.GroupBox7.Controls.Add(Me.DataGridView2)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(4, 356)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(703, 249)
        Me.GroupBox7.TabIndex = 7
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "GroupBox7#"
        '
        'DataGridView9
        '
        Me.DataGridView9.AllowUserToAddRows = False
        Me.DataGridView9.AllowUserToDeleteRows = False
        Me.DataGridView9.AllowUserToResizeColumns = False
        Me.DataGridView9.AllowUserToResizeRows = False
        Me.DataGridView9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridView9.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView9.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView9.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.DataGridView9.Location = New System.Drawing.Point(4, 191)
        Me.DataGridView9.Name = "DataGridView9"
        Me.DataGridView9.RowHeadersVisible = False
        Me.DataGridView9.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView9.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridView9.Size = New System.Drawing.Size(695, 51)
        Me.DataGridView9.TabIndex = 2
        Me.DataGridView9.TabStop = False
        Me.DataGridView9.Visible = False
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AllowUserToResizeColumns = False
        Me.DataGridView2.AllowUserToResizeRows = False
        Me.DataGridView2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.DataGridView2.Location = New System.Drawing.Point(4, 20)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView2.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridView2.Size = New System.Drawing.Size(695, 171)
        Me.DataGridView2.TabIndex = 1
        Me.DataGridView2.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.CheckBox8)
        Me.GroupBox2.Controls.Add(Me.GroupBox185)
        Me.GroupBox2.Controls.Add(Me.GroupBox184)
        Me.GroupBox2.Controls.Add(Me.GroupBox180)
        Me.GroupBox2.Controls.Add(Me.GroupBox11)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.GroupBox74)
        Me.GroupBox2.Controls.Add(Me.GroupBox55)
        Me.GroupBox2.Controls.Add(Me.GroupBox6)
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.GroupBox45)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(706, 310)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "GroupBox2#"
        '
        'Button4
        '
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(669, 241)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(31, 41)
        Me.Button4.TabIndex = 114
        Me.Button4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button4, "Calcolo Temporaneo  Locale")
        Me.Button4.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(12, 80)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox8.TabIndex = 12
        Me.CheckBox8.TabStop = False
        Me.CheckBox8.Text = "CheckBox8"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'GroupBox185
        '
        Me.GroupBox185.Controls.Add(Me.Label133)
        Me.GroupBox185.Controls.Add(Me.TextBox139)
        Me.GroupBox185.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox185.Location = New System.Drawing.Point(512, 72)
        Me.GroupBox185.Name = "GroupBox185"
        Me.GroupBox185.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox185.TabIndex = 11
        Me.GroupBox185.TabStop = False
        Me.GroupBox185.Text = "capacità Termica#"
        '
        'Label133
        '
        Me.Label133.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.Location = New System.Drawing.Point(76, 18)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(87, 24)
        Me.Label133.TabIndex = 1
        Me.Label133.Text = "Label133"
        '
        'TextBox139
        '
        Me.TextBox139.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox139.Location = New System.Drawing.Point(16, 18)
        Me.TextBox139.MaxLength = 10
        Me.TextBox139.Name = "TextBox139"
        Me.TextBox139.Size = New System.Drawing.Size(54, 22)
        Me.TextBox139.TabIndex = 4
        Me.TextBox139.TabStop = False
        '
        'GroupBox184
        '
        Me.GroupBox184.Controls.Add(Me.ComboBox20)
        Me.GroupBox184.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox184.Location = New System.Drawing.Point(5, 180)
        Me.GroupBox184.Name = "GroupBox184"
        Me.GroupBox184.Size = New System.Drawing.Size(670, 51)
        Me.GroupBox184.TabIndex = 10
        Me.GroupBox184.TabStop = False
        Me.GroupBox184.Text = "Tipo Zona#"
        '
        'ComboBox20
        '
        Me.ComboBox20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.Location = New System.Drawing.Point(17, 18)
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.Size = New System.Drawing.Size(643, 24)
        Me.ComboBox20.TabIndex = 0
        Me.ComboBox20.TabStop = False
        '
        'GroupBox180
        '
        Me.GroupBox180.Controls.Add(Me.Label129)
        Me.GroupBox180.Controls.Add(Me.TextBox117)
        Me.GroupBox180.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox180.Location = New System.Drawing.Point(343, 123)
        Me.GroupBox180.Name = "GroupBox180"
        Me.GroupBox180.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox180.TabIndex = 9
        Me.GroupBox180.TabStop = False
        Me.GroupBox180.Text = "Volume#"
        '
        'Label129
        '
        Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.Location = New System.Drawing.Point(98, 18)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(54, 24)
        Me.Label129.TabIndex = 1
        Me.Label129.Text = "Label129"
        '
        'TextBox117
        '
        Me.TextBox117.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox117.Location = New System.Drawing.Point(16, 18)
        Me.TextBox117.MaxLength = 10
        Me.TextBox117.Name = "TextBox117"
        Me.TextBox117.Size = New System.Drawing.Size(54, 22)
        Me.TextBox117.TabIndex = 4
        Me.TextBox117.TabStop = False
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label8)
        Me.GroupBox11.Controls.Add(Me.TextBox66)
        Me.GroupBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.Location = New System.Drawing.Point(175, 237)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox11.TabIndex = 8
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Temperatura di progetto"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(98, 19)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 24)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Label8"
        '
        'TextBox66
        '
        Me.TextBox66.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox66.Location = New System.Drawing.Point(16, 19)
        Me.TextBox66.MaxLength = 10
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.Size = New System.Drawing.Size(54, 22)
        Me.TextBox66.TabIndex = 1
        Me.TextBox66.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.TextBox2)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(6, 237)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Temperatura di progetto"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(98, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 24)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Label1"
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(16, 19)
        Me.TextBox2.MaxLength = 10
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(54, 22)
        Me.TextBox2.TabIndex = 1
        Me.TextBox2.TabStop = False
        '
        'GroupBox74
        '
        Me.GroupBox74.Controls.Add(Me.ComboBox11)
        Me.GroupBox74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox74.Location = New System.Drawing.Point(174, 72)
        Me.GroupBox74.Name = "GroupBox74"
        Me.GroupBox74.Size = New System.Drawing.Size(335, 51)
        Me.GroupBox74.TabIndex = 7
        Me.GroupBox74.TabStop = False
        Me.GroupBox74.Text = "Tipo Zona#"
        '
        'ComboBox11
        '
        Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Location = New System.Drawing.Point(17, 18)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(304, 24)
        Me.ComboBox11.TabIndex = 0
        Me.ComboBox11.TabStop = False
        '
        'GroupBox55
        '
        Me.GroupBox55.Controls.Add(Me.TextBox4)
        Me.GroupBox55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox55.Location = New System.Drawing.Point(5, 15)
        Me.GroupBox55.Name = "GroupBox55"
        Me.GroupBox55.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox55.TabIndex = 6
        Me.GroupBox55.TabStop = False
        Me.GroupBox55.Text = "Numero Divisori#"
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(17, 17)
        Me.TextBox4.Name = "TextBox4"
    End Sub

End Class
