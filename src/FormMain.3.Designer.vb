Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ComboBox9.Location = New System.Drawing.Point(6, 18)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(173, 21)
        Me.ComboBox9.TabIndex = 1
        Me.ComboBox9.TabStop = False
        '
        'GroupBox86
        '
        Me.GroupBox86.Controls.Add(Me.ComboBox52)
        Me.GroupBox86.Controls.Add(Me.CheckBox3)
        Me.GroupBox86.Controls.Add(Me.Label51)
        Me.GroupBox86.Controls.Add(Me.Label52)
        Me.GroupBox86.Controls.Add(Me.Label53)
        Me.GroupBox86.Controls.Add(Me.Label54)
        Me.GroupBox86.Controls.Add(Me.Label55)
        Me.GroupBox86.Controls.Add(Me.Label56)
        Me.GroupBox86.Controls.Add(Me.Label57)
        Me.GroupBox86.Controls.Add(Me.Label58)
        Me.GroupBox86.Controls.Add(Me.TextBox56)
        Me.GroupBox86.Controls.Add(Me.TextBox57)
        Me.GroupBox86.Controls.Add(Me.TextBox58)
        Me.GroupBox86.Controls.Add(Me.TextBox59)
        Me.GroupBox86.Controls.Add(Me.TextBox60)
        Me.GroupBox86.Controls.Add(Me.TextBox61)
        Me.GroupBox86.Controls.Add(Me.TextBox62)
        Me.GroupBox86.Controls.Add(Me.TextBox63)
        Me.GroupBox86.Location = New System.Drawing.Point(5, 454)
        Me.GroupBox86.Name = "GroupBox86"
        Me.GroupBox86.Size = New System.Drawing.Size(634, 109)
        Me.GroupBox86.TabIndex = 0
        Me.GroupBox86.TabStop = False
        Me.GroupBox86.Text = "Correzione Esposizione#"
        '
        'ComboBox52
        '
        Me.ComboBox52.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox52.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox52.FormattingEnabled = True
        Me.ComboBox52.Location = New System.Drawing.Point(109, -41)
        Me.ComboBox52.Name = "ComboBox52"
        Me.ComboBox52.Size = New System.Drawing.Size(173, 21)
        Me.ComboBox52.TabIndex = 1
        Me.ComboBox52.TabStop = False
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(15, 26)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox3.TabIndex = 16
        Me.CheckBox3.Text = "CheckBox3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label51.Location = New System.Drawing.Point(17, 58)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(63, 16)
        Me.Label51.TabIndex = 0
        Me.Label51.Text = "Label51"
        '
        'Label52
        '
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label52.Location = New System.Drawing.Point(88, 58)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(63, 16)
        Me.Label52.TabIndex = 2
        Me.Label52.Text = "Label52"
        '
        'Label53
        '
        Me.Label53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label53.Location = New System.Drawing.Point(159, 58)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(63, 16)
        Me.Label53.TabIndex = 6
        Me.Label53.Text = "Label53"
        '
        'Label54
        '
        Me.Label54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label54.Location = New System.Drawing.Point(230, 58)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(63, 16)
        Me.Label54.TabIndex = 4
        Me.Label54.Text = "Label54"
        '
        'Label55
        '
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label55.Location = New System.Drawing.Point(301, 58)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(63, 16)
        Me.Label55.TabIndex = 14
        Me.Label55.Text = "Label55"
        '
        'Label56
        '
        Me.Label56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label56.Location = New System.Drawing.Point(372, 58)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(63, 16)
        Me.Label56.TabIndex = 12
        Me.Label56.Text = "Label56"
        '
        'Label57
        '
        Me.Label57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label57.Location = New System.Drawing.Point(443, 58)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(63, 16)
        Me.Label57.TabIndex = 10
        Me.Label57.Text = "Label57"
        '
        'Label58
        '
        Me.Label58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label58.Location = New System.Drawing.Point(514, 58)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(63, 16)
        Me.Label58.TabIndex = 8
        Me.Label58.Text = "Label58"
        '
        'TextBox56
        '
        Me.TextBox56.Location = New System.Drawing.Point(17, 80)
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.Size = New System.Drawing.Size(63, 20)
        Me.TextBox56.TabIndex = 1
        '
        'TextBox57
        '
        Me.TextBox57.Location = New System.Drawing.Point(89, 80)
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.Size = New System.Drawing.Size(63, 20)
        Me.TextBox57.TabIndex = 3
        '
        'TextBox58
        '
        Me.TextBox58.Location = New System.Drawing.Point(159, 80)
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.Size = New System.Drawing.Size(63, 20)
        Me.TextBox58.TabIndex = 7
        '
        'TextBox59
        '
        Me.TextBox59.Location = New System.Drawing.Point(230, 80)
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.Size = New System.Drawing.Size(63, 20)
        Me.TextBox59.TabIndex = 5
        '
        'TextBox60
        '
        Me.TextBox60.Location = New System.Drawing.Point(301, 80)
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.Size = New System.Drawing.Size(63, 20)
        Me.TextBox60.TabIndex = 15
        Me.TextBox60.TabStop = False
        '
        'TextBox61
        '
        Me.TextBox61.Location = New System.Drawing.Point(372, 80)
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.Size = New System.Drawing.Size(63, 20)
        Me.TextBox61.TabIndex = 13
        Me.TextBox61.TabStop = False
        '
        'TextBox62
        '
        Me.TextBox62.Location = New System.Drawing.Point(443, 80)
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.Size = New System.Drawing.Size(63, 20)
        Me.TextBox62.TabIndex = 11
        Me.TextBox62.TabStop = False
        '
        'TextBox63
        '
        Me.TextBox63.Location = New System.Drawing.Point(514, 80)
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.Size = New System.Drawing.Size(63, 20)
        Me.TextBox63.TabIndex = 9
        Me.TextBox63.TabStop = False
        '
        'GroupBox87
        '
        Me.GroupBox87.Controls.Add(Me.DataGridView5)
        Me.GroupBox87.Location = New System.Drawing.Point(5, 6)
        Me.GroupBox87.Name = "GroupBox87"
        Me.GroupBox87.Size = New System.Drawing.Size(634, 330)
        Me.GroupBox87.TabIndex = 1
        Me.GroupBox87.TabStop = False
        Me.GroupBox87.Text = "Correzione Irradianza#"
        '
        'DataGridView5
        '
        Me.DataGridView5.AllowUserToAddRows = False
        Me.DataGridView5.AllowUserToDeleteRows = False
        Me.DataGridView5.AllowUserToResizeColumns = False
        Me.DataGridView5.AllowUserToResizeRows = False
        Me.DataGridView5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView5.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView5.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.DataGridView5.Location = New System.Drawing.Point(17, 18)
        Me.DataGridView5.Name = "DataGridView5"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView5.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView5.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView5.Size = New System.Drawing.Size(603, 289)
        Me.DataGridView5.TabIndex = 0
        Me.DataGridView5.TabStop = False
        '
        'TabPage14
        '
        Me.TabPage14.Controls.Add(Me.GroupBox186)
        Me.TabPage14.Controls.Add(Me.GroupBox90)
        Me.TabPage14.Controls.Add(Me.GroupBox160)
        Me.TabPage14.Controls.Add(Me.GroupBox161)
        Me.TabPage14.Location = New System.Drawing.Point(4, 22)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Size = New System.Drawing.Size(694, 609)
        Me.TabPage14.TabIndex = 8
        Me.TabPage14.Text = "variabili#"
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'GroupBox186
        '
        Me.GroupBox186.Controls.Add(Me.ComboBox48)
        Me.GroupBox186.Controls.Add(Me.RadioButton5)
        Me.GroupBox186.Controls.Add(Me.RadioButton4)
        Me.GroupBox186.Location = New System.Drawing.Point(14, 124)
        Me.GroupBox186.Name = "GroupBox186"
        Me.GroupBox186.Size = New System.Drawing.Size(446, 111)
        Me.GroupBox186.TabIndex = 101
        Me.GroupBox186.TabStop = False
        Me.GroupBox186.Text = "GroupBox186"
        '
        'ComboBox48
        '
        Me.ComboBox48.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox48.FormattingEnabled = True
        Me.ComboBox48.Location = New System.Drawing.Point(165, 69)
        Me.ComboBox48.Name = "ComboBox48"
        Me.ComboBox48.Size = New System.Drawing.Size(174, 21)
        Me.ComboBox48.TabIndex = 2
        Me.ComboBox48.TabStop = False
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(8, 73)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton5.TabIndex = 1
        Me.RadioButton5.Text = "RadioButton5"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(8, 31)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton4.TabIndex = 0
        Me.RadioButton4.Text = "RadioButton4"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'GroupBox90
        '
        Me.GroupBox90.Controls.Add(Me.Label67)
        Me.GroupBox90.Controls.Add(Me.TextBox72)
        Me.GroupBox90.Location = New System.Drawing.Point(465, 13)
        Me.GroupBox90.Name = "GroupBox90"
        Me.GroupBox90.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox90.TabIndex = 95
        Me.GroupBox90.TabStop = False
        Me.GroupBox90.Text = "Umidità Relativa#"
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(124, 19)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(90, 19)
        Me.Label67.TabIndex = 9
        Me.Label67.Text = "Label67"
        '
        'TextBox72
        '
        Me.TextBox72.Location = New System.Drawing.Point(7, 18)
        Me.TextBox72.Name = "TextBox72"
        Me.TextBox72.Size = New System.Drawing.Size(111, 20)
        Me.TextBox72.TabIndex = 8
        Me.TextBox72.TabStop = False
        '
        'GroupBox160
        '
        Me.GroupBox160.Controls.Add(Me.Label119)
        Me.GroupBox160.Controls.Add(Me.TextBox125)
        Me.GroupBox160.Location = New System.Drawing.Point(9, 13)
        Me.GroupBox160.Name = "GroupBox160"
        Me.GroupBox160.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox160.TabIndex = 99
        Me.GroupBox160.TabStop = False
        Me.GroupBox160.Text = "Temp Inter Inv #"
        '
        'Label119
        '
        Me.Label119.Location = New System.Drawing.Point(124, 23)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(90, 19)
        Me.Label119.TabIndex = 9
        Me.Label119.Text = "Label119"
        '
        'TextBox125
        '
        Me.TextBox125.Location = New System.Drawing.Point(7, 22)
        Me.TextBox125.Name = "TextBox125"
        Me.TextBox125.Size = New System.Drawing.Size(111, 20)
        Me.TextBox125.TabIndex = 8
        Me.TextBox125.TabStop = False
        '
        'GroupBox161
        '
        Me.GroupBox161.Controls.Add(Me.Label121)
        Me.GroupBox161.Controls.Add(Me.TextBox126)
        Me.GroupBox161.Location = New System.Drawing.Point(237, 13)
        Me.GroupBox161.Name = "GroupBox161"
        Me.GroupBox161.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox161.TabIndex = 100
        Me.GroupBox161.TabStop = False
        Me.GroupBox161.Text = "Temp Inter Est #"
        '
        'Label121
        '
        Me.Label121.Location = New System.Drawing.Point(124, 23)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(90, 19)
        Me.Label121.TabIndex = 9
        Me.Label121.Text = "Label121"
        '
        'TextBox126
        '
        Me.TextBox126.Location = New System.Drawing.Point(7, 22)
        Me.TextBox126.Name = "TextBox126"
        Me.TextBox126.Size = New System.Drawing.Size(111, 20)
        Me.TextBox126.TabIndex = 8
        Me.TextBox126.TabStop = False
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.GroupBox212)
        Me.TabPage10.Controls.Add(Me.GroupBox207)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(694, 609)
        Me.TabPage10.TabIndex = 7
        Me.TabPage10.Text = "Acqua Sanitaria#"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'GroupBox212
        '
        Me.GroupBox212.Controls.Add(Me.GroupBox213)
        Me.GroupBox212.Controls.Add(Me.GroupBox211)
        Me.GroupBox212.Controls.Add(Me.GroupBox206)
        Me.GroupBox212.Controls.Add(Me.Button2)
        Me.GroupBox212.Controls.Add(Me.GroupBox205)
        Me.GroupBox212.Controls.Add(Me.GroupBox202)
        Me.GroupBox212.Controls.Add(Me.GroupBox204)
        Me.GroupBox212.Controls.Add(Me.GroupBox201)
        Me.GroupBox212.Controls.Add(Me.GroupBox203)
        Me.GroupBox212.Controls.Add(Me.GroupBox200)
        Me.GroupBox212.Controls.Add(Me.GroupBox197)
        Me.GroupBox212.Controls.Add(Me.GroupBox175)
        Me.GroupBox212.Location = New System.Drawing.Point(4, 156)
        Me.GroupBox212.Name = "GroupBox212"
        Me.GroupBox212.Size = New System.Drawing.Size(684, 446)
        Me.GroupBox212.TabIndex = 122
        Me.GroupBox212.TabStop = False
        Me.GroupBox212.Text = "GroupBox212"
        '
        'GroupBox213
        '
        Me.GroupBox213.Controls.Add(Me.ComboBox51)
        Me.GroupBox213.Location = New System.Drawing.Point(151, 73)
        Me.GroupBox213.Name = "GroupBox213"
        Me.GroupBox213.Size = New System.Drawing.Size(129, 47)
        Me.GroupBox213.TabIndex = 121
        Me.GroupBox213.TabStop = False
        Me.GroupBox213.Text = "Tipologia Panello#"
        Me.GroupBox213.Visible = False
        '
        'ComboBox51
        '
        Me.ComboBox51.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox51.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox51.FormattingEnabled = True
        Me.ComboBox51.Location = New System.Drawing.Point(7, 20)
        Me.ComboBox51.Name = "ComboBox51"
        Me.ComboBox51.Size = New System.Drawing.Size(62, 21)
        Me.ComboBox51.TabIndex = 4
        Me.ComboBox51.TabStop = False
        '
        'GroupBox211
        '
        Me.GroupBox211.Controls.Add(Me.TextBox157)
        Me.GroupBox211.Location = New System.Drawing.Point(428, 76)
        Me.GroupBox211.Name = "GroupBox211"
        Me.GroupBox211.Size = New System.Drawing.Size(87, 47)
        Me.GroupBox211.TabIndex = 120
        Me.GroupBox211.TabStop = False
        Me.GroupBox211.Text = "Tau Alfa #"
        Me.GroupBox211.Visible = False
        '
        'TextBox157
        '
        Me.TextBox157.Location = New System.Drawing.Point(10, 19)
        Me.TextBox157.Name = "TextBox157"
        Me.TextBox157.Size = New System.Drawing.Size(62, 20)
        Me.TextBox157.TabIndex = 1
        Me.TextBox157.TabStop = False
        '
        'GroupBox206
        '
        Me.GroupBox206.Controls.Add(Me.Label147)
        Me.GroupBox206.Controls.Add(Me.TextBox152)
        Me.GroupBox206.Location = New System.Drawing.Point(290, 75)
        Me.GroupBox206.Name = "GroupBox206"
        Me.GroupBox206.Size = New System.Drawing.Size(132, 47)
        Me.GroupBox206.TabIndex = 117
        Me.GroupBox206.TabStop = False
        Me.GroupBox206.Text = "Dispersione Termica#"
        Me.GroupBox206.Visible = False
        '
        'Label147
        '
        Me.Label147.Location = New System.Drawing.Point(76, 20)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(47, 17)
        Me.Label147.TabIndex = 2
        Me.Label147.Text = "Label147 (watt/m2*K)"
        Me.Label147.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TextBox152
        '
        Me.TextBox152.Location = New System.Drawing.Point(6, 19)
        Me.TextBox152.Name = "TextBox152"
        Me.TextBox152.Size = New System.Drawing.Size(62, 20)
        Me.TextBox152.TabIndex = 0
        Me.TextBox152.TabStop = False
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(6, 251)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(30, 42)
        Me.Button2.TabIndex = 119
        Me.Button2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button2, "Calcola Dati Climatici")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox205
        '
        Me.GroupBox205.Controls.Add(Me.ComboBox50)
        Me.GroupBox205.Controls.Add(Me.Label146)
        Me.GroupBox205.Location = New System.Drawing.Point(524, 77)
        Me.GroupBox205.Name = "GroupBox205"
        Me.GroupBox205.Size = New System.Drawing.Size(143, 47)
        Me.GroupBox205.TabIndex = 116
        Me.GroupBox205.TabStop = False
        Me.GroupBox205.Text = "Volume di Accumulo#"
        Me.GroupBox205.Visible = False
        '
        'ComboBox50
        '
        Me.ComboBox50.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox50.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox50.FormattingEnabled = True
        Me.ComboBox50.Location = New System.Drawing.Point(7, 21)
        Me.ComboBox50.Name = "ComboBox50"
        Me.ComboBox50.Size = New System.Drawing.Size(62, 21)
        Me.ComboBox50.TabIndex = 5
        Me.ComboBox50.TabStop = False
        '
        'Label146
        '
        Me.Label146.Location = New System.Drawing.Point(75, 25)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(79, 17)
        Me.Label146.TabIndex = 3
        Me.Label146.Text = "Label146 litri/m2 (50,75)"
        '
        'GroupBox202
        '
        Me.GroupBox202.Controls.Add(Me.ComboBox8)
        Me.GroupBox202.Controls.Add(Me.TextBox153)
        Me.GroupBox202.Location = New System.Drawing.Point(5, 189)
        Me.GroupBox202.Name = "GroupBox202"
        Me.GroupBox202.Size = New System.Drawing.Size(309, 47)
        Me.GroupBox202.TabIndex = 113
        Me.GroupBox202.TabStop = False
        Me.GroupBox202.Text = "RSuperfici  circostanti#"
        Me.GroupBox202.Visible = False
        '
        'ComboBox8
        '
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Location = New System.Drawing.Point(7, 20)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(200, 21)
        Me.ComboBox8.TabIndex = 4
        Me.ComboBox8.TabStop = False
        '
        'TextBox153
        '
        Me.TextBox153.Location = New System.Drawing.Point(219, 20)
        Me.TextBox153.Name = "TextBox153"
        Me.TextBox153.Size = New System.Drawing.Size(62, 20)
        Me.TextBox153.TabIndex = 0
        Me.TextBox153.TabStop = False
        '
        'GroupBox204
        '
        Me.GroupBox204.Controls.Add(Me.ComboBox38)
        Me.GroupBox204.Controls.Add(Me.Label145)
        Me.GroupBox204.Location = New System.Drawing.Point(6, 136)
        Me.GroupBox204.Name = "GroupBox204"
        Me.GroupBox204.Size = New System.Drawing.Size(208, 47)
        Me.GroupBox204.TabIndex = 115
        Me.GroupBox204.TabStop = False
        Me.GroupBox204.Text = "Portata Fluido#"
        Me.GroupBox204.Visible = False
        '
        'ComboBox38
        '
        Me.ComboBox38.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox38.FormattingEnabled = True
        Me.ComboBox38.Location = New System.Drawing.Point(7, 20)
        Me.ComboBox38.Name = "ComboBox38"
        Me.ComboBox38.Size = New System.Drawing.Size(62, 21)
        Me.ComboBox38.TabIndex = 4
        Me.ComboBox38.TabStop = False
        '
        'Label145
        '
        Me.Label145.Location = New System.Drawing.Point(76, 20)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(124, 17)
        Me.Label145.TabIndex = 3
        Me.Label145.Text = "Label145 (m3/sec *1/m2)"
        '
        'GroupBox201
        '
        Me.GroupBox201.Controls.Add(Me.Label142)
        Me.GroupBox201.Controls.Add(Me.TextBox151)
        Me.GroupBox201.Location = New System.Drawing.Point(319, 15)
        Me.GroupBox201.Name = "GroupBox201"
        Me.GroupBox201.Size = New System.Drawing.Size(132, 47)
        Me.GroupBox201.TabIndex = 112
        Me.GroupBox201.TabStop = False
        Me.GroupBox201.Text = "Azimut TH#"
        Me.GroupBox201.Visible = False
        '
        'Label142
        '
        Me.Label142.Location = New System.Drawing.Point(76, 20)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(50, 17)
        Me.Label142.TabIndex = 2
        Me.Label142.Text = "Label142 gradi (-15 15)"
        '
        'TextBox151
        '
        Me.TextBox151.Location = New System.Drawing.Point(6, 19)
        Me.TextBox151.Name = "TextBox151"
        Me.TextBox151.Size = New System.Drawing.Size(62, 20)
        Me.TextBox151.TabIndex = 0
        Me.TextBox151.TabStop = False
        '
        'GroupBox203
        '
        Me.GroupBox203.Controls.Add(Me.TextBox154)
        Me.GroupBox203.Location = New System.Drawing.Point(6, 69)
        Me.GroupBox203.Name = "GroupBox203"
        Me.GroupBox203.Size = New System.Drawing.Size(129, 47)
        Me.GroupBox203.TabIndex = 114
        Me.GroupBox203.TabStop = False
        Me.GroupBox203.Text = "Fattore rimozione termica Collettore (Fr)#"
        Me.GroupBox203.Visible = False
        '
        'TextBox154
        '
        Me.TextBox154.Location = New System.Drawing.Point(9, 24)
        Me.TextBox154.Name = "TextBox154"
        Me.TextBox154.Size = New System.Drawing.Size(62, 20)
        Me.TextBox154.TabIndex = 1
        Me.TextBox154.TabStop = False
        '
        'GroupBox200
        '
        Me.GroupBox200.Controls.Add(Me.Label141)
        Me.GroupBox200.Controls.Add(Me.TextBox150)
        Me.GroupBox200.Location = New System.Drawing.Point(138, 15)
        Me.GroupBox200.Name = "GroupBox200"
        Me.GroupBox200.Size = New System.Drawing.Size(155, 47)
        Me.GroupBox200.TabIndex = 111
        Me.GroupBox200.TabStop = False
        Me.GroupBox200.Text = "inclinazione su orizzonte#"
        Me.GroupBox200.Visible = False
        '
        'Label141
        '
        Me.Label141.Location = New System.Drawing.Point(76, 20)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(45, 17)
        Me.Label141.TabIndex = 2
        Me.Label141.Text = "Label141 Gradi(0-90)"
        '
        'TextBox150
        '
        Me.TextBox150.Location = New System.Drawing.Point(6, 19)
        Me.TextBox150.Name = "TextBox150"
        Me.TextBox150.Size = New System.Drawing.Size(62, 20)
        Me.TextBox150.TabIndex = 0
        Me.TextBox150.TabStop = False
        '
        'GroupBox197
        '
        Me.GroupBox197.Controls.Add(Me.Label138)
        Me.GroupBox197.Controls.Add(Me.TextBox148)
        Me.GroupBox197.Location = New System.Drawing.Point(0, 15)
        Me.GroupBox197.Name = "GroupBox197"
        Me.GroupBox197.Size = New System.Drawing.Size(132, 47)
        Me.GroupBox197.TabIndex = 109
        Me.GroupBox197.TabStop = False
        Me.GroupBox197.Text = "Superficie  collettore#"
        Me.GroupBox197.Visible = False
        '
        'Label138
        '
        Me.Label138.Location = New System.Drawing.Point(76, 20)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(79, 17)
        Me.Label138.TabIndex = 2
        Me.Label138.Text = "Label138 m2"
        '
        'TextBox148
        '
        Me.TextBox148.Location = New System.Drawing.Point(6, 19)
        Me.TextBox148.Name = "TextBox148"
        Me.TextBox148.Size = New System.Drawing.Size(62, 20)
        Me.TextBox148.TabIndex = 0
        Me.TextBox148.TabStop = False
        '
        'GroupBox175
        '
        Me.GroupBox175.Controls.Add(Me.DataGridView10)
        Me.GroupBox175.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.GroupBox175.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GroupBox175.Location = New System.Drawing.Point(325, 125)
        Me.GroupBox175.Name = "GroupBox175"
        Me.GroupBox175.Size = New System.Drawing.Size(306, 191)
        Me.GroupBox175.TabIndex = 106
        Me.GroupBox175.TabStop = False
        Me.GroupBox175.Text = "GroupBox175"
        Me.GroupBox175.Visible = False
        '
        'DataGridView10
        '
        Me.DataGridView10.AllowUserToAddRows = False
        Me.DataGridView10.AllowUserToDeleteRows = False
        Me.DataGridView10.AllowUserToResizeColumns = False
        Me.DataGridView10.AllowUserToResizeRows = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView10.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView10.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.MidnightBlue
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView10.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView10.Location = New System.Drawing.Point(16, 21)
        Me.DataGridView10.Name = "DataGridView10"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView10.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView10.RowHeadersVisible = False
        Me.DataGridView10.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridView10.Size = New System.Drawing.Size(250, 93)
        Me.DataGridView10.TabIndex = 2
        Me.DataGridView10.TabStop = False
        '
        'GroupBox207
        '
        Me.GroupBox207.Controls.Add(Me.GroupBox214)
        Me.GroupBox207.Controls.Add(Me.GroupBox199)
        Me.GroupBox207.Controls.Add(Me.GroupBox179)
        Me.GroupBox207.Controls.Add(Me.GroupBox145)
        Me.GroupBox207.Controls.Add(Me.GroupBox144)
        Me.GroupBox207.Controls.Add(Me.GroupBox143)
        Me.GroupBox207.Location = New System.Drawing.Point(1, 0)
        Me.GroupBox207.Name = "GroupBox207"
        Me.GroupBox207.Size = New System.Drawing.Size(686, 133)
        Me.GroupBox207.TabIndex = 121
        Me.GroupBox207.TabStop = False
        Me.GroupBox207.Text = "GroupBox207"
        '
        'GroupBox214
        '
        Me.GroupBox214.Controls.Add(Me.Label144)
        Me.GroupBox214.Controls.Add(Me.TextBox156)
        Me.GroupBox214.Location = New System.Drawing.Point(420, 19)
        Me.GroupBox214.Name = "GroupBox214"
        Me.GroupBox214.Size = New System.Drawing.Size(63, 47)
        Me.GroupBox214.TabIndex = 112
        Me.GroupBox214.TabStop = False
        Me.GroupBox214.Text = "C.  NU#"
        Me.GroupBox214.Visible = False
        '
        'Label144
        '
        Me.Label144.Location = New System.Drawing.Point(76, 20)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(50, 17)
        Me.Label144.TabIndex = 2
        Me.Label144.Text = "Label144"
        '
        'TextBox156
        '
        Me.TextBox156.Location = New System.Drawing.Point(6, 19)
        Me.TextBox156.Name = "TextBox156"
        Me.TextBox156.Size = New System.Drawing.Size(62, 20)
        Me.TextBox156.TabIndex = 0
        Me.TextBox156.TabStop = False
        '
        'GroupBox199
        '
        Me.GroupBox199.Controls.Add(Me.Label140)
        Me.GroupBox199.Controls.Add(Me.TextBox149)
        Me.GroupBox199.Location = New System.Drawing.Point(489, 19)
        Me.GroupBox199.Name = "GroupBox199"
        Me.GroupBox199.Size = New System.Drawing.Size(132, 47)
        Me.GroupBox199.TabIndex = 110
        Me.GroupBox199.TabStop = False
        Me.GroupBox199.Text = "Volume Giornaliero#"
        Me.GroupBox199.Visible = False
        '
        'Label140
        '
        Me.Label140.Location = New System.Drawing.Point(76, 20)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(79, 17)
        Me.Label140.TabIndex = 2
        Me.Label140.Text = "Label140"
        '
        'TextBox149
        '
        Me.TextBox149.Location = New System.Drawing.Point(6, 19)
        Me.TextBox149.Name = "TextBox149"
        Me.TextBox149.Size = New System.Drawing.Size(62, 20)
        Me.TextBox149.TabIndex = 0
        Me.TextBox149.TabStop = False
        '
        'GroupBox179
        '
        Me.GroupBox179.Controls.Add(Me.TextBox115)
        Me.GroupBox179.Controls.Add(Me.Label128)
        Me.GroupBox179.Location = New System.Drawing.Point(458, 76)
        Me.GroupBox179.Name = "GroupBox179"
        Me.GroupBox179.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox179.TabIndex = 107
        Me.GroupBox179.TabStop = False
        Me.GroupBox179.Text = "Fabbisogno giornaliero#"
        Me.GroupBox179.Visible = False
        '
        'TextBox115
        '
        Me.TextBox115.BackColor = System.Drawing.Color.SkyBlue
        Me.TextBox115.Location = New System.Drawing.Point(8, 20)
        Me.TextBox115.Name = "TextBox115"
        Me.TextBox115.Size = New System.Drawing.Size(117, 20)
        Me.TextBox115.TabIndex = 4
        Me.TextBox115.TabStop = False
        '
        'Label128
        '
        Me.Label128.Location = New System.Drawing.Point(131, 23)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(79, 17)
        Me.Label128.TabIndex = 3
        Me.Label128.Text = "Label128 MJ#"
        '
        'GroupBox145
        '
        Me.GroupBox145.Controls.Add(Me.ComboBox40)
        Me.GroupBox145.Controls.Add(Me.Label104)
        Me.GroupBox145.Location = New System.Drawing.Point(201, 71)
        Me.GroupBox145.Name = "GroupBox145"
        Me.GroupBox145.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox145.TabIndex = 105
        Me.GroupBox145.TabStop = False
        Me.GroupBox145.Text = "Temperatura Acqua Uscita#"
        Me.GroupBox145.Visible = False
        '
        'ComboBox40
        '
        Me.ComboBox40.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox40.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox40.FormattingEnabled = True
        Me.ComboBox40.Location = New System.Drawing.Point(16, 20)
        Me.ComboBox40.Name = "ComboBox40"
        Me.ComboBox40.Size = New System.Drawing.Size(117, 21)
        Me.ComboBox40.TabIndex = 4
        Me.ComboBox40.TabStop = False
        '
        'Label104
        '
        Me.Label104.Location = New System.Drawing.Point(132, 21)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(79, 17)
        Me.Label104.TabIndex = 3
        Me.Label104.Text = "Label104"
        '
        'GroupBox144
        '
        Me.GroupBox144.Controls.Add(Me.ComboBox39)
        Me.GroupBox144.Controls.Add(Me.Label66)
        Me.GroupBox144.Location = New System.Drawing.Point(7, 70)
        Me.GroupBox144.Name = "GroupBox144"
        Me.GroupBox144.Size = New System.Drawing.Size(185, 47)
        Me.GroupBox144.TabIndex = 104
        Me.GroupBox144.TabStop = False
        Me.GroupBox144.Text = "Temperatura Acqua Ingresso#"
        Me.GroupBox144.Visible = False
        '
        'ComboBox39
        '
        Me.ComboBox39.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox39.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox39.FormattingEnabled = True
        Me.ComboBox39.Location = New System.Drawing.Point(7, 20)
        Me.ComboBox39.Name = "ComboBox39"
        Me.ComboBox39.Size = New System.Drawing.Size(62, 21)
        Me.ComboBox39.TabIndex = 4
        Me.ComboBox39.TabStop = False
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(75, 25)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(79, 17)
        Me.Label66.TabIndex = 3
        Me.Label66.Text = "Label66"
        '
        'GroupBox143
        '
        Me.GroupBox143.Controls.Add(Me.ComboBox44)
        Me.GroupBox143.Controls.Add(Me.TextBox155)
        Me.GroupBox143.Controls.Add(Me.Label139)
        Me.GroupBox143.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox143.Name = "GroupBox143"
        Me.GroupBox143.Size = New System.Drawing.Size(391, 47)
        Me.GroupBox143.TabIndex = 103
        Me.GroupBox143.TabStop = False
        Me.GroupBox143.Text = "Tipologia Volumi#"
        Me.GroupBox143.Visible = False
        '
        'ComboBox44
        '
        Me.ComboBox44.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox44.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox44.FormattingEnabled = True
        Me.ComboBox44.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox44.Name = "ComboBox44"
        Me.ComboBox44.Size = New System.Drawing.Size(250, 21)
        Me.ComboBox44.TabIndex = 5
        Me.ComboBox44.TabStop = False
        '
        'TextBox155
        '
        Me.TextBox155.Location = New System.Drawing.Point(262, 20)
        Me.TextBox155.Name = "TextBox155"
        Me.TextBox155.Size = New System.Drawing.Size(62, 20)
        Me.TextBox155.TabIndex = 0
        Me.TextBox155.TabStop = False
        '
        'Label139
        '
        Me.Label139.Location = New System.Drawing.Point(327, 20)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(57, 17)
        Me.Label139.TabIndex = 6
        Me.Label139.Text = "Label139"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox220)
        Me.TabPage4.Controls.Add(Me.Button6)
        Me.TabPage4.Controls.Add(Me.GroupBox196)
        Me.TabPage4.Controls.Add(Me.Button9)
        Me.TabPage4.Controls.Add(Me.GroupBox112)
        Me.TabPage4.Controls.Add(Me.GroupBox97)
        Me.TabPage4.Controls.Add(Me.GroupBox183)
        Me.TabPage4.Controls.Add(Me.GroupBox98)
        Me.TabPage4.Controls.Add(Me.GroupBox93)
        Me.TabPage4.Controls.Add(Me.GroupBox159)
        Me.TabPage4.Controls.Add(Me.GroupBox182)
        Me.TabPage4.Controls.Add(Me.GroupBox170)
        Me.TabPage4.Controls.Add(Me.GroupBox181)
        Me.TabPage4.Controls.Add(Me.GroupBox114)
        Me.TabPage4.Controls.Add(Me.GroupBox137)
        Me.TabPage4.Controls.Add(Me.GroupBox92)
        Me.TabPage4.Controls.Add(Me.GroupBox91)
        Me.TabPage4.Controls.Add(Me.GroupBox111)
        Me.TabPage4.Controls.Add(Me.GroupBox110)
        Me.TabPage4.Controls.Add(Me.GroupBox109)
        Me.TabPage4.Controls.Add(Me.GroupBox108)
        Me.TabPage4.Controls.Add(Me.GroupBox107)
        Me.TabPage4.Controls.Add(Me.GroupBox106)
        Me.TabPage4.Controls.Add(Me.GroupBox105)
        Me.TabPage4.Controls.Add(Me.GroupBox104)
        Me.TabPage4.Controls.Add(Me.GroupBox103)
        Me.TabPage4.Controls.Add(Me.GroupBox101)
        Me.TabPage4.Controls.Add(Me.GroupBox100)
        Me.TabPage4.Controls.Add(Me.GroupBox99)
        Me.TabPage4.Controls.Add(Me.GroupBox94)
        Me.TabPage4.Controls.Add(Me.GroupBox95)
        Me.TabPage4.Controls.Add(Me.GroupBox96)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(694, 609)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Caldaia#"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox220
        '
        Me.GroupBox220.Controls.Add(Me.ComboBox37)
        Me.GroupBox220.Location = New System.Drawing.Point(115, 226)
        Me.GroupBox220.Name = "GroupBox220"
        Me.GroupBox220.Size = New System.Drawing.Size(111, 47)
        Me.GroupBox220.TabIndex = 111
        Me.GroupBox220.TabStop = False
        Me.GroupBox220.Text = "Calcolo#"
        '
        'ComboBox37
        '
        Me.ComboBox37.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox37.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox37.FormattingEnabled = True
        Me.ComboBox37.Location = New System.Drawing.Point(6, 20)
        Me.ComboBox37.Name = "ComboBox37"
        Me.ComboBox37.Size = New System.Drawing.Size(94, 21)
        Me.ComboBox37.TabIndex = 0
        Me.ComboBox37.TabStop = False
        '
        'Button6
        '
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(8, 228)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(31, 42)
        Me.Button6.TabIndex = 110
        Me.Button6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button6, "Calcolo Generatore Termico")
        Me.Button6.UseVisualStyleBackColor = True
        '
        'GroupBox196
        '
        Me.GroupBox196.Controls.Add(Me.TextBox147)
        Me.GroupBox196.Location = New System.Drawing.Point(232, 486)
        Me.GroupBox196.Name = "GroupBox196"
        Me.GroupBox196.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox196.TabIndex = 109
        Me.GroupBox196.TabStop = False
        Me.GroupBox196.Text = "COP#"
        '
        'TextBox147
        '
        Me.TextBox147.Location = New System.Drawing.Point(6, 19)
        Me.TextBox147.Name = "TextBox147"
        Me.TextBox147.Size = New System.Drawing.Size(117, 20)
        Me.TextBox147.TabIndex = 0
        Me.TextBox147.TabStop = False
        '
        'Button9
        '
        Me.Button9.BackgroundImage = CType(resources.GetObject("Button9.BackgroundImage"), System.Drawing.Image)
        Me.Button9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button9.Location = New System.Drawing.Point(481, 76)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(27, 24)
        Me.Button9.TabIndex = 5
        Me.Button9.TabStop = False
        Me.Button9.UseVisualStyleBackColor = True
        Me.Button9.Visible = False
        '
        'GroupBox112
        '
        Me.GroupBox112.Controls.Add(Me.Label106)
        Me.GroupBox112.Controls.Add(Me.TextBox85)
        Me.GroupBox112.Location = New System.Drawing.Point(550, 109)
        Me.GroupBox112.Name = "GroupBox112"
        Me.GroupBox112.Size = New System.Drawing.Size(136, 47)
        Me.GroupBox112.TabIndex = 98
        Me.GroupBox112.TabStop = False
        Me.GroupBox112.Text = "Redimento regolazione#"
        '
        'Label106
        '
        Me.Label106.Location = New System.Drawing.Point(77, 20)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(79, 17)
        Me.Label106.TabIndex = 3
        Me.Label106.Text = "Label106"
        '
        'TextBox85
        '
        Me.TextBox85.BackColor = System.Drawing.Color.SkyBlue
        Me.TextBox85.Location = New System.Drawing.Point(6, 19)
        Me.TextBox85.Name = "TextBox85"
        Me.TextBox85.Size = New System.Drawing.Size(63, 20)
        Me.TextBox85.TabIndex = 0
        Me.TextBox85.TabStop = False
        '
        'GroupBox97
        '
        Me.GroupBox97.Controls.Add(Me.ComboBox24)
        Me.GroupBox97.Location = New System.Drawing.Point(5, 109)
        Me.GroupBox97.Name = "GroupBox97"
        Me.GroupBox97.Size = New System.Drawing.Size(452, 47)
        Me.GroupBox97.TabIndex = 84
        Me.GroupBox97.TabStop = False
        Me.GroupBox97.Text = "Tipo Terminali#"
        '
        'ComboBox24
        '
        Me.ComboBox24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox24.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox24.FormattingEnabled = True
        Me.ComboBox24.Location = New System.Drawing.Point(6, 20)
        Me.ComboBox24.Name = "ComboBox24"
        Me.ComboBox24.Size = New System.Drawing.Size(437, 21)
        Me.ComboBox24.TabIndex = 0
        Me.ComboBox24.TabStop = False
        '
        'GroupBox183
        '
        Me.GroupBox183.Controls.Add(Me.Label132)
        Me.GroupBox183.Controls.Add(Me.TextBox138)
        Me.GroupBox183.Location = New System.Drawing.Point(535, 162)
        Me.GroupBox183.Name = "GroupBox183"
        Me.GroupBox183.Size = New System.Drawing.Size(152, 47)
        Me.GroupBox183.TabIndex = 106
        Me.GroupBox183.TabStop = False
        Me.GroupBox183.Text = "Redimento Distribuzione#"
        '
        'Label132
        '
        Me.Label132.Location = New System.Drawing.Point(80, 19)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(79, 17)
        Me.Label132.TabIndex = 3
        Me.Label132.Text = "Label132"
        '
        'TextBox138
        '
        Me.TextBox138.BackColor = System.Drawing.Color.SkyBlue
        Me.TextBox138.Location = New System.Drawing.Point(6, 19)
        Me.TextBox138.Name = "TextBox138"
        Me.TextBox138.Size = New System.Drawing.Size(68, 20)
        Me.TextBox138.TabIndex = 0
        Me.TextBox138.TabStop = False
        '
        'GroupBox98
        '
        Me.GroupBox98.Controls.Add(Me.ComboBox25)
        Me.GroupBox98.Location = New System.Drawing.Point(4, 162)
        Me.GroupBox98.Name = "GroupBox98"
        Me.GroupBox98.Size = New System.Drawing.Size(360, 47)
        Me.GroupBox98.TabIndex = 83
        Me.GroupBox98.TabStop = False
        Me.GroupBox98.Text = "Distribuzione#"
        '
        'ComboBox25
        '
        Me.ComboBox25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox25.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox25.FormattingEnabled = True
        Me.ComboBox25.Location = New System.Drawing.Point(6, 20)
        Me.ComboBox25.Name = "ComboBox25"
        Me.ComboBox25.Size = New System.Drawing.Size(346, 21)
        Me.ComboBox25.TabIndex = 0
        Me.ComboBox25.TabStop = False
        '
        'GroupBox93
        '
        Me.GroupBox93.Controls.Add(Me.ComboBox36)
        Me.GroupBox93.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox93.Name = "GroupBox93"
        Me.GroupBox93.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox93.TabIndex = 79
        Me.GroupBox93.TabStop = False
        Me.GroupBox93.Text = "Terminale di Emissione#"
        '
        'ComboBox36
        '
        Me.ComboBox36.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox36.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox36.FormattingEnabled = True
        Me.ComboBox36.Location = New System.Drawing.Point(6, 20)
        Me.ComboBox36.Name = "ComboBox36"
        Me.ComboBox36.Size = New System.Drawing.Size(210, 21)
        Me.ComboBox36.TabIndex = 1
        Me.ComboBox36.TabStop = False
        '
        'GroupBox159
        '
        Me.GroupBox159.Controls.Add(Me.Label115)
        Me.GroupBox159.Controls.Add(Me.TextBox144)
        Me.GroupBox159.Location = New System.Drawing.Point(234, 4)
        Me.GroupBox159.Name = "GroupBox159"
        Me.GroupBox159.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox159.TabIndex = 108
        Me.GroupBox159.TabStop = False
        Me.GroupBox159.Text = "Potenza terminali erogazione#"
        '
        'Label115
        '
        Me.Label115.Location = New System.Drawing.Point(129, 23)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(79, 17)
        Me.Label115.TabIndex = 2
        Me.Label115.Text = "Label115"
        '
        'TextBox144
        '
        Me.TextBox144.Location = New System.Drawing.Point(6, 19)
        Me.TextBox144.Name = "TextBox144"
        Me.TextBox144.Size = New System.Drawing.Size(117, 20)
        Me.TextBox144.TabIndex = 0
        Me.TextBox144.TabStop = False
        '
        'GroupBox182
        '
        Me.GroupBox182.Controls.Add(Me.Label131)
        Me.GroupBox182.Controls.Add(Me.TextBox137)
        Me.GroupBox182.Location = New System.Drawing.Point(462, 5)
        Me.GroupBox182.Name = "GroupBox182"
        Me.GroupBox182.Size = New System.Drawing.Size(224, 47)
        Me.GroupBox182.TabIndex = 105
        Me.GroupBox182.TabStop = False
        Me.GroupBox182.Text = "Redimento Emissione#"
    End Sub

End Class
