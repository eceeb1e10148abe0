Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        '
        'TextBox15
        '
        Me.TextBox15.Size = New System.Drawing.Size(487, 20)
        Me.TextBox15.TabIndex = 0
        Me.TextBox15.TabStop = False
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.GroupBox134)
        Me.TabPage9.Controls.Add(Me.GroupBox129)
        Me.TabPage9.Controls.Add(Me.GroupBox126)
        Me.TabPage9.Controls.Add(Me.GroupBox125)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(711, 606)
        Me.TabPage9.TabIndex = 1
        Me.TabPage9.Text = "Solare#"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'GroupBox134
        '
        Me.GroupBox134.Controls.Add(Me.CheckBox1)
        Me.GroupBox134.Controls.Add(Me.TextBox113)
        Me.GroupBox134.Controls.Add(Me.Label99)
        Me.GroupBox134.Location = New System.Drawing.Point(4, 517)
        Me.GroupBox134.Name = "GroupBox134"
        Me.GroupBox134.Size = New System.Drawing.Size(502, 51)
        Me.GroupBox134.TabIndex = 14
        Me.GroupBox134.TabStop = False
        Me.GroupBox134.Text = "Frazione Ombra #"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(8, 19)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(324, 19)
        Me.CheckBox1.TabIndex = 2
        Me.CheckBox1.TabStop = False
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'TextBox113
        '
        Me.TextBox113.Location = New System.Drawing.Point(347, 13)
        Me.TextBox113.Name = "TextBox113"
        Me.TextBox113.Size = New System.Drawing.Size(60, 20)
        Me.TextBox113.TabIndex = 0
        Me.TextBox113.TabStop = False
        '
        'Label99
        '
        Me.Label99.Location = New System.Drawing.Point(410, 16)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(86, 20)
        Me.Label99.TabIndex = 1
        Me.Label99.Text = "Label99"
        '
        'GroupBox129
        '
        Me.GroupBox129.Controls.Add(Me.GroupBox130)
        Me.GroupBox129.Controls.Add(Me.PictureBox3)
        Me.GroupBox129.Controls.Add(Me.GroupBox132)
        Me.GroupBox129.Controls.Add(Me.GroupBox133)
        Me.GroupBox129.Location = New System.Drawing.Point(3, 335)
        Me.GroupBox129.Name = "GroupBox129"
        Me.GroupBox129.Size = New System.Drawing.Size(688, 167)
        Me.GroupBox129.TabIndex = 13
        Me.GroupBox129.TabStop = False
        Me.GroupBox129.Text = "Ombreggiatura da Agetti Verticali#"
        '
        'GroupBox130
        '
        Me.GroupBox130.Controls.Add(Me.Label96)
        Me.GroupBox130.Controls.Add(Me.TextBox110)
        Me.GroupBox130.Location = New System.Drawing.Point(166, 18)
        Me.GroupBox130.Name = "GroupBox130"
        Me.GroupBox130.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox130.TabIndex = 12
        Me.GroupBox130.TabStop = False
        Me.GroupBox130.Text = "Estensione Agetto#"
        '
        'Label96
        '
        Me.Label96.Location = New System.Drawing.Point(75, 25)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(65, 20)
        Me.Label96.TabIndex = 1
        Me.Label96.Text = "Label96"
        '
        'TextBox110
        '
        Me.TextBox110.Location = New System.Drawing.Point(11, 24)
        Me.TextBox110.Name = "TextBox110"
        Me.TextBox110.Size = New System.Drawing.Size(60, 20)
        Me.TextBox110.TabIndex = 0
        Me.TextBox110.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Location = New System.Drawing.Point(10, 18)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(140, 140)
        Me.PictureBox3.TabIndex = 10
        Me.PictureBox3.TabStop = False
        '
        'GroupBox132
        '
        Me.GroupBox132.Controls.Add(Me.Label97)
        Me.GroupBox132.Controls.Add(Me.TextBox111)
        Me.GroupBox132.Location = New System.Drawing.Point(336, 18)
        Me.GroupBox132.Name = "GroupBox132"
        Me.GroupBox132.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox132.TabIndex = 8
        Me.GroupBox132.TabStop = False
        Me.GroupBox132.Text = "Distanza Elemento Centro#"
        '
        'Label97
        '
        Me.Label97.Location = New System.Drawing.Point(75, 25)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(54, 20)
        Me.Label97.TabIndex = 1
        Me.Label97.Text = "Label97"
        '
        'TextBox111
        '
        Me.TextBox111.Location = New System.Drawing.Point(11, 24)
        Me.TextBox111.Name = "TextBox111"
        Me.TextBox111.Size = New System.Drawing.Size(60, 20)
        Me.TextBox111.TabIndex = 0
        Me.TextBox111.TabStop = False
        '
        'GroupBox133
        '
        Me.GroupBox133.Controls.Add(Me.Label98)
        Me.GroupBox133.Controls.Add(Me.TextBox112)
        Me.GroupBox133.Location = New System.Drawing.Point(511, 18)
        Me.GroupBox133.Name = "GroupBox133"
        Me.GroupBox133.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox133.TabIndex = 6
        Me.GroupBox133.TabStop = False
        Me.GroupBox133.Text = "Angolo TETA#"
        '
        'Label98
        '
        Me.Label98.Location = New System.Drawing.Point(75, 25)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(54, 20)
        Me.Label98.TabIndex = 1
        Me.Label98.Text = "Label98"
        '
        'TextBox112
        '
        Me.TextBox112.Location = New System.Drawing.Point(11, 24)
        Me.TextBox112.Name = "TextBox112"
        Me.TextBox112.Size = New System.Drawing.Size(60, 20)
        Me.TextBox112.TabIndex = 0
        Me.TextBox112.TabStop = False
        '
        'GroupBox126
        '
        Me.GroupBox126.Controls.Add(Me.GroupBox127)
        Me.GroupBox126.Controls.Add(Me.GroupBox131)
        Me.GroupBox126.Controls.Add(Me.PictureBox2)
        Me.GroupBox126.Controls.Add(Me.GroupBox128)
        Me.GroupBox126.Location = New System.Drawing.Point(5, 169)
        Me.GroupBox126.Name = "GroupBox126"
        Me.GroupBox126.Size = New System.Drawing.Size(688, 164)
        Me.GroupBox126.TabIndex = 12
        Me.GroupBox126.TabStop = False
        Me.GroupBox126.Text = "Ombreggiatura da Agetti Orizzontali#"
        '
        'GroupBox127
        '
        Me.GroupBox127.Controls.Add(Me.Label93)
        Me.GroupBox127.Controls.Add(Me.TextBox107)
        Me.GroupBox127.Location = New System.Drawing.Point(166, 10)
        Me.GroupBox127.Name = "GroupBox127"
        Me.GroupBox127.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox127.TabIndex = 12
        Me.GroupBox127.TabStop = False
        Me.GroupBox127.Text = "Estensione Agetto#"
        '
        'Label93
        '
        Me.Label93.Location = New System.Drawing.Point(75, 25)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(65, 20)
        Me.Label93.TabIndex = 1
        Me.Label93.Text = "Label93"
        '
        'TextBox107
        '
        Me.TextBox107.Location = New System.Drawing.Point(11, 24)
        Me.TextBox107.Name = "TextBox107"
        Me.TextBox107.Size = New System.Drawing.Size(60, 20)
        Me.TextBox107.TabIndex = 0
        Me.TextBox107.TabStop = False
        '
        'GroupBox131
        '
        Me.GroupBox131.Controls.Add(Me.Label95)
        Me.GroupBox131.Controls.Add(Me.TextBox109)
        Me.GroupBox131.Location = New System.Drawing.Point(511, 10)
        Me.GroupBox131.Name = "GroupBox131"
        Me.GroupBox131.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox131.TabIndex = 11
        Me.GroupBox131.TabStop = False
        Me.GroupBox131.Text = "Angolo TETA#"
        '
        'Label95
        '
        Me.Label95.Location = New System.Drawing.Point(75, 25)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(54, 20)
        Me.Label95.TabIndex = 1
        Me.Label95.Text = "Label95"
        '
        'TextBox109
        '
        Me.TextBox109.Location = New System.Drawing.Point(11, 24)
        Me.TextBox109.Name = "TextBox109"
        Me.TextBox109.Size = New System.Drawing.Size(60, 20)
        Me.TextBox109.TabIndex = 0
        Me.TextBox109.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(8, 16)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(140, 140)
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'GroupBox128
        '
        Me.GroupBox128.Controls.Add(Me.Label94)
        Me.GroupBox128.Controls.Add(Me.TextBox108)
        Me.GroupBox128.Location = New System.Drawing.Point(336, 10)
        Me.GroupBox128.Name = "GroupBox128"
        Me.GroupBox128.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox128.TabIndex = 8
        Me.GroupBox128.TabStop = False
        Me.GroupBox128.Text = "Distanza Elemento Centro#"
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(75, 25)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(54, 20)
        Me.Label94.TabIndex = 1
        Me.Label94.Text = "Label94"
        '
        'TextBox108
        '
        Me.TextBox108.Location = New System.Drawing.Point(11, 24)
        Me.TextBox108.Name = "TextBox108"
        Me.TextBox108.Size = New System.Drawing.Size(60, 20)
        Me.TextBox108.TabIndex = 0
        Me.TextBox108.TabStop = False
        '
        'GroupBox125
        '
        Me.GroupBox125.Controls.Add(Me.PictureBox1)
        Me.GroupBox125.Controls.Add(Me.GroupBox124)
        Me.GroupBox125.Controls.Add(Me.GroupBox123)
        Me.GroupBox125.Controls.Add(Me.GroupBox122)
        Me.GroupBox125.Controls.Add(Me.GroupBox121)
        Me.GroupBox125.Location = New System.Drawing.Point(4, 3)
        Me.GroupBox125.Name = "GroupBox125"
        Me.GroupBox125.Size = New System.Drawing.Size(688, 164)
        Me.GroupBox125.TabIndex = 11
        Me.GroupBox125.TabStop = False
        Me.GroupBox125.Text = "Ombreggiatura da Ostruzini Esterne#"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(8, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(140, 140)
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        '
        'GroupBox124
        '
        Me.GroupBox124.Controls.Add(Me.Label92)
        Me.GroupBox124.Controls.Add(Me.TextBox106)
        Me.GroupBox124.Location = New System.Drawing.Point(511, 69)
        Me.GroupBox124.Name = "GroupBox124"
        Me.GroupBox124.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox124.TabIndex = 9
        Me.GroupBox124.TabStop = False
        Me.GroupBox124.Text = "Angolo TETA#"
        '
        'Label92
        '
        Me.Label92.Location = New System.Drawing.Point(75, 25)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(54, 20)
        Me.Label92.TabIndex = 1
        Me.Label92.Text = "Label92"
        '
        'TextBox106
        '
        Me.TextBox106.Location = New System.Drawing.Point(11, 24)
        Me.TextBox106.Name = "TextBox106"
        Me.TextBox106.Size = New System.Drawing.Size(60, 20)
        Me.TextBox106.TabIndex = 0
        Me.TextBox106.TabStop = False
        '
        'GroupBox123
        '
        Me.GroupBox123.Controls.Add(Me.Label91)
        Me.GroupBox123.Controls.Add(Me.TextBox105)
        Me.GroupBox123.Location = New System.Drawing.Point(511, 12)
        Me.GroupBox123.Name = "GroupBox123"
        Me.GroupBox123.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox123.TabIndex = 8
        Me.GroupBox123.TabStop = False
        Me.GroupBox123.Text = "Distanza Elemnt Ext#"
        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(75, 25)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(54, 20)
        Me.Label91.TabIndex = 1
        Me.Label91.Text = "Label91"
        '
        'TextBox105
        '
        Me.TextBox105.Location = New System.Drawing.Point(11, 24)
        Me.TextBox105.Name = "TextBox105"
        Me.TextBox105.Size = New System.Drawing.Size(60, 20)
        Me.TextBox105.TabIndex = 0
        Me.TextBox105.TabStop = False
        '
        'GroupBox122
        '
        Me.GroupBox122.Controls.Add(Me.Label90)
        Me.GroupBox122.Controls.Add(Me.TextBox104)
        Me.GroupBox122.Location = New System.Drawing.Point(336, 11)
        Me.GroupBox122.Name = "GroupBox122"
        Me.GroupBox122.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox122.TabIndex = 7
        Me.GroupBox122.TabStop = False
        Me.GroupBox122.Text = "Altezza Elemnt Ext#"
        '
        'Label90
        '
        Me.Label90.Location = New System.Drawing.Point(75, 25)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(54, 20)
        Me.Label90.TabIndex = 1
        Me.Label90.Text = "Label90"
        '
        'TextBox104
        '
        Me.TextBox104.Location = New System.Drawing.Point(11, 24)
        Me.TextBox104.Name = "TextBox104"
        Me.TextBox104.Size = New System.Drawing.Size(60, 20)
        Me.TextBox104.TabIndex = 0
        Me.TextBox104.TabStop = False
        '
        'GroupBox121
        '
        Me.GroupBox121.Controls.Add(Me.Label89)
        Me.GroupBox121.Controls.Add(Me.TextBox103)
        Me.GroupBox121.Location = New System.Drawing.Point(166, 11)
        Me.GroupBox121.Name = "GroupBox121"
        Me.GroupBox121.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox121.TabIndex = 6
        Me.GroupBox121.TabStop = False
        Me.GroupBox121.Text = "Altezza Media Comp#"
        '
        'Label89
        '
        Me.Label89.Location = New System.Drawing.Point(75, 25)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(65, 20)
        Me.Label89.TabIndex = 1
        Me.Label89.Text = "Label89"
        '
        'TextBox103
        '
        Me.TextBox103.Location = New System.Drawing.Point(11, 24)
        Me.TextBox103.Name = "TextBox103"
        Me.TextBox103.Size = New System.Drawing.Size(60, 20)
        Me.TextBox103.TabIndex = 0
        Me.TextBox103.TabStop = False
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.GroupBox219)
        Me.TabPage11.Controls.Add(Me.GroupBox193)
        Me.TabPage11.Controls.Add(Me.GroupBox192)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(711, 606)
        Me.TabPage11.TabIndex = 3
        Me.TabPage11.Text = "Finestra#"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'GroupBox219
        '
        Me.GroupBox219.Controls.Add(Me.GroupBox158)
        Me.GroupBox219.Location = New System.Drawing.Point(6, 502)
        Me.GroupBox219.Name = "GroupBox219"
        Me.GroupBox219.Size = New System.Drawing.Size(692, 95)
        Me.GroupBox219.TabIndex = 49
        Me.GroupBox219.TabStop = False
        Me.GroupBox219.Text = "GroupBox219"
        '
        'GroupBox158
        '
        Me.GroupBox158.Controls.Add(Me.ComboBox41)
        Me.GroupBox158.Controls.Add(Me.TextBox131)
        Me.GroupBox158.Location = New System.Drawing.Point(13, 13)
        Me.GroupBox158.Name = "GroupBox158"
        Me.GroupBox158.Size = New System.Drawing.Size(511, 51)
        Me.GroupBox158.TabIndex = 32
        Me.GroupBox158.TabStop = False
        Me.GroupBox158.Text = "Fattore Tenda #"
        '
        'ComboBox41
        '
        Me.ComboBox41.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox41.FormattingEnabled = True
        Me.ComboBox41.Location = New System.Drawing.Point(12, 19)
        Me.ComboBox41.Name = "ComboBox41"
        Me.ComboBox41.Size = New System.Drawing.Size(352, 21)
        Me.ComboBox41.TabIndex = 1
        Me.ComboBox41.TabStop = False
        '
        'TextBox131
        '
        Me.TextBox131.Location = New System.Drawing.Point(372, 20)
        Me.TextBox131.Name = "TextBox131"
        Me.TextBox131.Size = New System.Drawing.Size(60, 20)
        Me.TextBox131.TabIndex = 4
        Me.TextBox131.TabStop = False
        '
        'GroupBox193
        '
        Me.GroupBox193.Controls.Add(Me.GroupBox120)
        Me.GroupBox193.Controls.Add(Me.GroupBox154)
        Me.GroupBox193.Location = New System.Drawing.Point(6, 418)
        Me.GroupBox193.Name = "GroupBox193"
        Me.GroupBox193.Size = New System.Drawing.Size(689, 91)
        Me.GroupBox193.TabIndex = 48
        Me.GroupBox193.TabStop = False
        Me.GroupBox193.Text = "GroupBox193"
        '
        'GroupBox120
        '
        Me.GroupBox120.Controls.Add(Me.TextBox70)
        Me.GroupBox120.Controls.Add(Me.Label87)
        Me.GroupBox120.Location = New System.Drawing.Point(516, 27)
        Me.GroupBox120.Name = "GroupBox120"
        Me.GroupBox120.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox120.TabIndex = 29
        Me.GroupBox120.TabStop = False
        Me.GroupBox120.Text = "Tempo Imposte #"
        '
        'TextBox70
        '
        Me.TextBox70.Location = New System.Drawing.Point(8, 19)
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.Size = New System.Drawing.Size(60, 20)
        Me.TextBox70.TabIndex = 3
        Me.TextBox70.TabStop = False
        '
        'Label87
        '
        Me.Label87.Location = New System.Drawing.Point(93, 19)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(60, 20)
        Me.Label87.TabIndex = 2
        Me.Label87.Text = "Label87"
        '
        'GroupBox154
        '
        Me.GroupBox154.Controls.Add(Me.ComboBox30)
        Me.GroupBox154.Controls.Add(Me.TextBox135)
        Me.GroupBox154.Controls.Add(Me.Label88)
        Me.GroupBox154.Location = New System.Drawing.Point(6, 27)
        Me.GroupBox154.Name = "GroupBox154"
        Me.GroupBox154.Size = New System.Drawing.Size(512, 51)
        Me.GroupBox154.TabIndex = 30
        Me.GroupBox154.TabStop = False
        Me.GroupBox154.Text = "Fattore Imposte #"
        '
        'ComboBox30
        '
        Me.ComboBox30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox30.FormattingEnabled = True
        Me.ComboBox30.Location = New System.Drawing.Point(6, 19)
        Me.ComboBox30.Name = "ComboBox30"
        Me.ComboBox30.Size = New System.Drawing.Size(353, 21)
        Me.ComboBox30.TabIndex = 1
        Me.ComboBox30.TabStop = False
        '
        'TextBox135
        '
        Me.TextBox135.Location = New System.Drawing.Point(361, 19)
        Me.TextBox135.Name = "TextBox135"
        Me.TextBox135.Size = New System.Drawing.Size(60, 20)
        Me.TextBox135.TabIndex = 3
        Me.TextBox135.TabStop = False
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(431, 22)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(80, 20)
        Me.Label88.TabIndex = 2
        Me.Label88.Text = "Label88"
        '
        'GroupBox192
        '
        Me.GroupBox192.Controls.Add(Me.Button8)
        Me.GroupBox192.Controls.Add(Me.GroupBox198)
        Me.GroupBox192.Controls.Add(Me.CheckBox11)
        Me.GroupBox192.Controls.Add(Me.GroupBox194)
        Me.GroupBox192.Controls.Add(Me.GroupBox191)
        Me.GroupBox192.Controls.Add(Me.GroupBox21)
        Me.GroupBox192.Controls.Add(Me.GroupBox190)
        Me.GroupBox192.Controls.Add(Me.GroupBox189)
        Me.GroupBox192.Controls.Add(Me.GroupBox187)
        Me.GroupBox192.Controls.Add(Me.GroupBox32)
        Me.GroupBox192.Controls.Add(Me.GroupBox168)
        Me.GroupBox192.Controls.Add(Me.GroupBox31)
        Me.GroupBox192.Controls.Add(Me.GroupBox166)
        Me.GroupBox192.Controls.Add(Me.GroupBox169)
        Me.GroupBox192.Controls.Add(Me.GroupBox167)
        Me.GroupBox192.Controls.Add(Me.GroupBox119)
        Me.GroupBox192.Controls.Add(Me.GroupBox118)
        Me.GroupBox192.Controls.Add(Me.GroupBox117)
        Me.GroupBox192.Location = New System.Drawing.Point(3, 5)
        Me.GroupBox192.Name = "GroupBox192"
        Me.GroupBox192.Size = New System.Drawing.Size(691, 404)
        Me.GroupBox192.TabIndex = 47
        Me.GroupBox192.TabStop = False
        Me.GroupBox192.Text = "GroupBox192"
        '
        'Button8
        '
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.Location = New System.Drawing.Point(475, 356)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(31, 41)
        Me.Button8.TabIndex = 113
        Me.Button8.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button8, "Calcolo Dettaglio Finestra ")
        Me.Button8.UseVisualStyleBackColor = True
        '
        'GroupBox198
        '
        Me.GroupBox198.Controls.Add(Me.PictureBox6)
        Me.GroupBox198.Location = New System.Drawing.Point(520, 325)
        Me.GroupBox198.Name = "GroupBox198"
        Me.GroupBox198.Size = New System.Drawing.Size(163, 77)
        Me.GroupBox198.TabIndex = 50
        Me.GroupBox198.TabStop = False
        Me.GroupBox198.Text = "GroupBox198"
        '
        'PictureBox6
        '
        Me.PictureBox6.Location = New System.Drawing.Point(5, 13)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(152, 56)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 47
        Me.PictureBox6.TabStop = False
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(20, 30)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(87, 17)
        Me.CheckBox11.TabIndex = 49
        Me.CheckBox11.TabStop = False
        Me.CheckBox11.Text = "CheckBox11"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'GroupBox194
        '
        Me.GroupBox194.Controls.Add(Me.PictureBox4)
        Me.GroupBox194.Location = New System.Drawing.Point(526, 109)
        Me.GroupBox194.Name = "GroupBox194"
        Me.GroupBox194.Size = New System.Drawing.Size(163, 214)
        Me.GroupBox194.TabIndex = 48
        Me.GroupBox194.TabStop = False
        Me.GroupBox194.Text = "GroupBox194"
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(5, 7)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(152, 203)
        Me.PictureBox4.TabIndex = 47
        Me.PictureBox4.TabStop = False
        '
        'GroupBox191
        '
        Me.GroupBox191.Controls.Add(Me.TextBox146)
        Me.GroupBox191.Controls.Add(Me.Label137)
        Me.GroupBox191.Location = New System.Drawing.Point(356, 273)
        Me.GroupBox191.Name = "GroupBox191"
        Me.GroupBox191.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox191.TabIndex = 46
        Me.GroupBox191.TabStop = False
        Me.GroupBox191.Text = "Verifica Vetro#"
        '
        'TextBox146
        '
        Me.TextBox146.Location = New System.Drawing.Point(8, 18)
        Me.TextBox146.Name = "TextBox146"
        Me.TextBox146.Size = New System.Drawing.Size(60, 20)
        Me.TextBox146.TabIndex = 4
        Me.TextBox146.TabStop = False
        '
        'Label137
        '
        Me.Label137.Location = New System.Drawing.Point(93, 18)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(60, 20)
        Me.Label137.TabIndex = 2
        Me.Label137.Text = "Label137"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.TextBox6)
        Me.GroupBox21.Controls.Add(Me.Label7)
        Me.GroupBox21.Location = New System.Drawing.Point(182, 272)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox21.TabIndex = 45
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "trasmittanza Vetro Totale"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(8, 18)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(60, 20)
        Me.TextBox6.TabIndex = 4
        Me.TextBox6.TabStop = False
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(93, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 20)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Label7"
        '
        'GroupBox190
        '
        Me.GroupBox190.Controls.Add(Me.TextBox143)
        Me.GroupBox190.Location = New System.Drawing.Point(516, 44)
        Me.GroupBox190.Name = "GroupBox190"
        Me.GroupBox190.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox190.TabIndex = 43
        Me.GroupBox190.TabStop = False
        Me.GroupBox190.Text = "Numero Ante#"
        '
        'TextBox143
        '
        Me.TextBox143.Location = New System.Drawing.Point(9, 21)
        Me.TextBox143.Name = "TextBox143"
        Me.TextBox143.Size = New System.Drawing.Size(60, 20)
        Me.TextBox143.TabIndex = 0
        Me.TextBox143.TabStop = False
        '
        'GroupBox189
        '
        Me.GroupBox189.Controls.Add(Me.Button12)
        Me.GroupBox189.Controls.Add(Me.TextBox142)
        Me.GroupBox189.Location = New System.Drawing.Point(6, 105)
        Me.GroupBox189.Name = "GroupBox189"
        Me.GroupBox189.Size = New System.Drawing.Size(515, 51)
        Me.GroupBox189.TabIndex = 41
        Me.GroupBox189.TabStop = False
        Me.GroupBox189.Text = "Tipo Elemento#"
        '
        'Button12
        '
        Me.Button12.BackgroundImage = CType(resources.GetObject("Button12.BackgroundImage"), System.Drawing.Image)
        Me.Button12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button12.Location = New System.Drawing.Point(463, 19)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(25, 26)
        Me.Button12.TabIndex = 2
        Me.Button12.TabStop = False
        Me.Button12.UseVisualStyleBackColor = True
        '
        'TextBox142
        '
        Me.TextBox142.Location = New System.Drawing.Point(12, 19)
        Me.TextBox142.Name = "TextBox142"
        Me.TextBox142.Size = New System.Drawing.Size(443, 20)
        Me.TextBox142.TabIndex = 0
        Me.TextBox142.TabStop = False
        '
        'GroupBox187
        '
        Me.GroupBox187.Controls.Add(Me.Label134)
        Me.GroupBox187.Controls.Add(Me.TextBox141)
        Me.GroupBox187.Location = New System.Drawing.Point(342, 44)
        Me.GroupBox187.Name = "GroupBox187"
        Me.GroupBox187.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox187.TabIndex = 40
        Me.GroupBox187.TabStop = False
        Me.GroupBox187.Text = "Laghezza Montante#"
        '
        'Label134
        '
        Me.Label134.Location = New System.Drawing.Point(75, 21)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(75, 20)
        Me.Label134.TabIndex = 1
        Me.Label134.Text = "Label134"
        '
        'TextBox141
        '
        Me.TextBox141.Location = New System.Drawing.Point(9, 21)
        Me.TextBox141.Name = "TextBox141"
        Me.TextBox141.Size = New System.Drawing.Size(60, 20)
        Me.TextBox141.TabIndex = 0
        Me.TextBox141.TabStop = False
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.Label19)
        Me.GroupBox32.Controls.Add(Me.TextBox13)
        Me.GroupBox32.Location = New System.Drawing.Point(5, 47)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox32.TabIndex = 5
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "Altezza#"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(89, 21)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(75, 20)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Label19"
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(12, 21)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(60, 20)
        Me.TextBox13.TabIndex = 0
        Me.TextBox13.TabStop = False
        '
        'GroupBox168
        '
        Me.GroupBox168.Controls.Add(Me.TextBox132)
        Me.GroupBox168.Controls.Add(Me.Label125)
        Me.GroupBox168.Location = New System.Drawing.Point(4, 269)
        Me.GroupBox168.Name = "GroupBox168"
        Me.GroupBox168.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox168.TabIndex = 36
        Me.GroupBox168.TabStop = False
        Me.GroupBox168.Text = "trasmittanza Vetro#"
        '
        'TextBox132
        '
        Me.TextBox132.Location = New System.Drawing.Point(8, 18)
        Me.TextBox132.Name = "TextBox132"
        Me.TextBox132.Size = New System.Drawing.Size(60, 20)
        Me.TextBox132.TabIndex = 4
        Me.TextBox132.TabStop = False
        '
        'Label125
        '
        Me.Label125.Location = New System.Drawing.Point(93, 18)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(60, 20)
        Me.Label125.TabIndex = 2
        Me.Label125.Text = "Label125"
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.Label18)
        Me.GroupBox31.Controls.Add(Me.TextBox12)
        Me.GroupBox31.Location = New System.Drawing.Point(169, 44)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox31.TabIndex = 6
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "Larghezza#"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(75, 21)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(75, 20)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Label18"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(9, 21)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(60, 20)
        Me.TextBox12.TabIndex = 0
        Me.TextBox12.TabStop = False
        '
        'GroupBox166
        '
        Me.GroupBox166.Controls.Add(Me.TextBox100)
        Me.GroupBox166.Controls.Add(Me.Label123)
        Me.GroupBox166.Location = New System.Drawing.Point(5, 216)
        Me.GroupBox166.Name = "GroupBox166"
        Me.GroupBox166.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox166.TabIndex = 34
        Me.GroupBox166.TabStop = False
        Me.GroupBox166.Text = "Trasmittanza Tealio #"
        '
        'TextBox100
        '
        Me.TextBox100.Location = New System.Drawing.Point(8, 17)
        Me.TextBox100.Name = "TextBox100"
        Me.TextBox100.Size = New System.Drawing.Size(60, 20)
        Me.TextBox100.TabIndex = 3
        Me.TextBox100.TabStop = False
        '
        'Label123
        '
        Me.Label123.Location = New System.Drawing.Point(93, 19)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(60, 20)
        Me.Label123.TabIndex = 2
        Me.Label123.Text = "Label123"
        '
        'GroupBox169
        '
        Me.GroupBox169.Controls.Add(Me.TextBox133)
        Me.GroupBox169.Controls.Add(Me.Label126)
        Me.GroupBox169.Location = New System.Drawing.Point(356, 214)
        Me.GroupBox169.Name = "GroupBox169"
        Me.GroupBox169.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox169.TabIndex = 37
        Me.GroupBox169.TabStop = False
        Me.GroupBox169.Text = "trasmittanza energetica Vetro G#"
        '
        'TextBox133
        '
        Me.TextBox133.Location = New System.Drawing.Point(8, 16)
        Me.TextBox133.Name = "TextBox133"
        Me.TextBox133.Size = New System.Drawing.Size(60, 20)
        Me.TextBox133.TabIndex = 4
        Me.TextBox133.TabStop = False
        '
        'Label126
        '
        Me.Label126.Location = New System.Drawing.Point(92, 18)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(60, 20)
        Me.Label126.TabIndex = 2
        Me.Label126.Text = "Label126"
        '
        'GroupBox167
        '
        Me.GroupBox167.Controls.Add(Me.TextBox114)
        Me.GroupBox167.Controls.Add(Me.Label124)
        Me.GroupBox167.Location = New System.Drawing.Point(181, 215)
        Me.GroupBox167.Name = "GroupBox167"
        Me.GroupBox167.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox167.TabIndex = 35
        Me.GroupBox167.TabStop = False
        Me.GroupBox167.Text = "Trasmittanza Ponte#"
        '
        'TextBox114
        '
        Me.TextBox114.Location = New System.Drawing.Point(8, 19)
        Me.TextBox114.Name = "TextBox114"
        Me.TextBox114.Size = New System.Drawing.Size(60, 20)
        Me.TextBox114.TabIndex = 3
        Me.TextBox114.TabStop = False
        '
        'Label124
        '
        Me.Label124.Location = New System.Drawing.Point(93, 19)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(60, 20)
        Me.Label124.TabIndex = 2
        Me.Label124.Text = "Label124"
        '
        'GroupBox119
        '
        Me.GroupBox119.Controls.Add(Me.Label86)
        Me.GroupBox119.Controls.Add(Me.TextBox123)
        Me.GroupBox119.Location = New System.Drawing.Point(356, 157)
        Me.GroupBox119.Name = "GroupBox119"
        Me.GroupBox119.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox119.TabIndex = 28
        Me.GroupBox119.TabStop = False
        Me.GroupBox119.Text = "Lung Perimetro Ponte#"
        '
        'Label86
        '
        Me.Label86.Location = New System.Drawing.Point(86, 19)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(60, 20)
        Me.Label86.TabIndex = 2
        Me.Label86.Text = "Label86"
        '
        'TextBox123
        '
        Me.TextBox123.Location = New System.Drawing.Point(12, 19)
        Me.TextBox123.Name = "TextBox123"
        Me.TextBox123.Size = New System.Drawing.Size(60, 20)
        Me.TextBox123.TabIndex = 0
        Me.TextBox123.TabStop = False
        '
        'GroupBox118
        '
        Me.GroupBox118.Controls.Add(Me.Label24)
        Me.GroupBox118.Controls.Add(Me.TextBox122)
        Me.GroupBox118.Location = New System.Drawing.Point(185, 157)
        Me.GroupBox118.Name = "GroupBox118"
        Me.GroupBox118.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox118.TabIndex = 27
        Me.GroupBox118.TabStop = False
        Me.GroupBox118.Text = "Sup_Trasparente#"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(86, 18)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(60, 20)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "Label24"
        '
        'TextBox122
        '
        Me.TextBox122.Location = New System.Drawing.Point(12, 18)
        Me.TextBox122.Name = "TextBox122"
        Me.TextBox122.Size = New System.Drawing.Size(60, 20)
        Me.TextBox122.TabIndex = 0
        Me.TextBox122.TabStop = False
        '
        'GroupBox117
        '
        Me.GroupBox117.Controls.Add(Me.Label23)
        Me.GroupBox117.Controls.Add(Me.TextBox102)
        Me.GroupBox117.Location = New System.Drawing.Point(4, 157)
        Me.GroupBox117.Name = "GroupBox117"
        Me.GroupBox117.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox117.TabIndex = 26
        Me.GroupBox117.TabStop = False
        Me.GroupBox117.Text = "Sup_telaio#"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(86, 19)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(60, 20)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "Label23"
        '
        'TextBox102
        '
        Me.TextBox102.Location = New System.Drawing.Point(12, 16)
        Me.TextBox102.Name = "TextBox102"
        Me.TextBox102.Size = New System.Drawing.Size(60, 20)
        Me.TextBox102.TabIndex = 0
        Me.TextBox102.TabStop = False
        '
        'TabPage15
        '
        Me.TabPage15.Controls.Add(Me.Label150)
        Me.TabPage15.Controls.Add(Me.Label149)
        Me.TabPage15.Controls.Add(Me.GroupBox210)
        Me.TabPage15.Controls.Add(Me.Label143)
        Me.TabPage15.Controls.Add(Me.Label127)
        Me.TabPage15.Controls.Add(Me.Label107)
        Me.TabPage15.Controls.Add(Me.GroupBox209)
        Me.TabPage15.Location = New System.Drawing.Point(4, 22)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Size = New System.Drawing.Size(711, 606)
        Me.TabPage15.TabIndex = 4
        Me.TabPage15.Text = "Igrometria#"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(463, 31)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(51, 13)
        Me.Label150.TabIndex = 109
        Me.Label150.Text = "Label150"
        '
        'Label149
        '
        Me.Label149.Location = New System.Drawing.Point(19, 396)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(392, 23)
        Me.Label149.TabIndex = 108
        Me.Label149.Text = "Label149"
        '
        'GroupBox210
        '
        Me.GroupBox210.Controls.Add(Me.DataGridView11)
        Me.GroupBox210.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.GroupBox210.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GroupBox210.Location = New System.Drawing.Point(14, 87)
        Me.GroupBox210.Name = "GroupBox210"
        Me.GroupBox210.Size = New System.Drawing.Size(402, 196)
        Me.GroupBox210.TabIndex = 107
        Me.GroupBox210.TabStop = False
        Me.GroupBox210.Text = "GroupBox210"
        Me.GroupBox210.Visible = False
        '
        'DataGridView11
        '
        Me.DataGridView11.AllowUserToAddRows = False
        Me.DataGridView11.AllowUserToDeleteRows = False
        Me.DataGridView11.AllowUserToResizeColumns = False
        Me.DataGridView11.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView11.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView11.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.MidnightBlue
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView11.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView11.Location = New System.Drawing.Point(4, 21)
        Me.DataGridView11.Name = "DataGridView11"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView11.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView11.RowHeadersVisible = False
        Me.DataGridView11.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridView11.Size = New System.Drawing.Size(391, 93)
        Me.DataGridView11.TabIndex = 2
        Me.DataGridView11.TabStop = False
        '
        'Label143
        '
        Me.Label143.Location = New System.Drawing.Point(17, 540)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(453, 23)
        Me.Label143.TabIndex = 37
        Me.Label143.Text = "Label143"
        '
        'Label127
        '
        Me.Label127.Location = New System.Drawing.Point(17, 494)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(453, 23)
        Me.Label127.TabIndex = 36
        Me.Label127.Text = "Label127"
        '
        'Label107
        '
        Me.Label107.Location = New System.Drawing.Point(17, 453)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(453, 23)
        Me.Label107.TabIndex = 35
        Me.Label107.Text = "Label107"
        '
        'GroupBox209
        '
        Me.GroupBox209.Controls.Add(Me.ComboBox49)
        Me.GroupBox209.Location = New System.Drawing.Point(16, 23)
        Me.GroupBox209.Name = "GroupBox209"
        Me.GroupBox209.Size = New System.Drawing.Size(389, 51)
        Me.GroupBox209.TabIndex = 33
        Me.GroupBox209.TabStop = False
        Me.GroupBox209.Text = "Strati Componente Opaco #"
        '
        'ComboBox49
        '
        Me.ComboBox49.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox49.FormattingEnabled = True
        Me.ComboBox49.Location = New System.Drawing.Point(12, 19)
        Me.ComboBox49.Name = "ComboBox49"
        Me.ComboBox49.Size = New System.Drawing.Size(352, 21)
        Me.ComboBox49.TabIndex = 1
        Me.ComboBox49.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = CType(resources.GetObject("Panel5.BackgroundImage"), System.Drawing.Image)
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label22)
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(720, 635)
        Me.Panel5.TabIndex = 11
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label22.Location = New System.Drawing.Point(94, 55)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(496, 121)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Label22"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.TabControl4)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(720, 621)
        Me.Panel2.TabIndex = 4
        '
        'TabControl4
        '
        Me.TabControl4.Controls.Add(Me.TabPage12)
        Me.TabControl4.Location = New System.Drawing.Point(-3, -1)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(725, 627)
        Me.TabControl4.TabIndex = 11
        Me.TabControl4.TabStop = False
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.GroupBox8)
        Me.TabPage12.Controls.Add(Me.GroupBox10)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(717, 601)
        Me.TabPage12.TabIndex = 2
        Me.TabPage12.Text = "Divisorio#"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.DataGridView4)
        Me.GroupBox8.Controls.Add(Me.DataGridView3)
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(2, 353)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(712, 246)
        Me.GroupBox8.TabIndex = 7
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "GroupBox8"
        '
        'DataGridView4
        '
        Me.DataGridView4.AllowUserToAddRows = False
        Me.DataGridView4.AllowUserToDeleteRows = False
        Me.DataGridView4.AllowUserToResizeColumns = False
        Me.DataGridView4.AllowUserToResizeRows = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView4.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView4.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView4.Location = New System.Drawing.Point(4, 126)
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.RowHeadersVisible = False
    End Sub

End Class
