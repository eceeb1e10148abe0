Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TextBox4.Size = New System.Drawing.Size(136, 22)
        Me.TextBox4.TabIndex = 0
        Me.TextBox4.TabStop = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Controls.Add(Me.TextBox5)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(174, 123)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Altezza Media#"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(98, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 24)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Label4"
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(16, 18)
        Me.TextBox5.MaxLength = 10
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(54, 22)
        Me.TextBox5.TabIndex = 4
        Me.TextBox5.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.TextBox3)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(5, 123)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Superficie Calpestabile#"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(101, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 24)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Label2"
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(19, 18)
        Me.TextBox3.MaxLength = 10
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(54, 22)
        Me.TextBox3.TabIndex = 2
        Me.TextBox3.TabStop = False
        '
        'GroupBox45
        '
        Me.GroupBox45.Controls.Add(Me.TextBox1)
        Me.GroupBox45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox45.Location = New System.Drawing.Point(174, 15)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Size = New System.Drawing.Size(505, 51)
        Me.GroupBox45.TabIndex = 1
        Me.GroupBox45.TabStop = False
        Me.GroupBox45.Text = "Nome ZONA#"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(12, 19)
        Me.TextBox1.MaxLength = 50
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(487, 22)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.TabStop = False
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Button7)
        Me.TabPage7.Controls.Add(Me.GroupBox76)
        Me.TabPage7.Controls.Add(Me.GroupBox5)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(710, 607)
        Me.TabPage7.TabIndex = 3
        Me.TabPage7.Text = "Opaco#"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(658, 361)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(31, 41)
        Me.Button7.TabIndex = 115
        Me.Button7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button7, "Calcolo Temporaneo  Locale")
        Me.Button7.UseVisualStyleBackColor = True
        '
        'GroupBox76
        '
        Me.GroupBox76.Controls.Add(Me.CheckBox9)
        Me.GroupBox76.Controls.Add(Me.GroupBox177)
        Me.GroupBox76.Controls.Add(Me.GroupBox164)
        Me.GroupBox76.Controls.Add(Me.GroupBox150)
        Me.GroupBox76.Controls.Add(Me.GroupBox162)
        Me.GroupBox76.Controls.Add(Me.GroupBox163)
        Me.GroupBox76.Controls.Add(Me.GroupBox151)
        Me.GroupBox76.Controls.Add(Me.GroupBox152)
        Me.GroupBox76.Location = New System.Drawing.Point(3, 146)
        Me.GroupBox76.Name = "GroupBox76"
        Me.GroupBox76.Size = New System.Drawing.Size(687, 190)
        Me.GroupBox76.TabIndex = 10
        Me.GroupBox76.TabStop = False
        Me.GroupBox76.Text = "Apporti Interni#"
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(14, 41)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox9.TabIndex = 3
        Me.CheckBox9.TabStop = False
        Me.CheckBox9.Text = "CheckBox9"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'GroupBox177
        '
        Me.GroupBox177.Controls.Add(Me.Label101)
        Me.GroupBox177.Controls.Add(Me.TextBox99)
        Me.GroupBox177.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox177.Location = New System.Drawing.Point(514, 133)
        Me.GroupBox177.Name = "GroupBox177"
        Me.GroupBox177.Size = New System.Drawing.Size(166, 51)
        Me.GroupBox177.TabIndex = 14
        Me.GroupBox177.TabStop = False
        Me.GroupBox177.Text = "Totale Appoti Interni#"
        '
        'Label101
        '
        Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(71, 18)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(74, 24)
        Me.Label101.TabIndex = 1
        Me.Label101.Text = "Label101"
        '
        'TextBox99
        '
        Me.TextBox99.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox99.Location = New System.Drawing.Point(9, 18)
        Me.TextBox99.MaxLength = 10
        Me.TextBox99.Name = "TextBox99"
        Me.TextBox99.Size = New System.Drawing.Size(53, 22)
        Me.TextBox99.TabIndex = 2
        Me.TextBox99.TabStop = False
        '
        'GroupBox164
        '
        Me.GroupBox164.Controls.Add(Me.Label120)
        Me.GroupBox164.Controls.Add(Me.TextBox69)
        Me.GroupBox164.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox164.Location = New System.Drawing.Point(175, 77)
        Me.GroupBox164.Name = "GroupBox164"
        Me.GroupBox164.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox164.TabIndex = 13
        Me.GroupBox164.TabStop = False
        Me.GroupBox164.Text = "Sistemi Interni#"
        '
        'Label120
        '
        Me.Label120.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.Location = New System.Drawing.Point(94, 16)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(54, 24)
        Me.Label120.TabIndex = 1
        Me.Label120.Text = "Label120"
        '
        'TextBox69
        '
        Me.TextBox69.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox69.Location = New System.Drawing.Point(19, 18)
        Me.TextBox69.MaxLength = 10
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.Size = New System.Drawing.Size(54, 22)
        Me.TextBox69.TabIndex = 2
        Me.TextBox69.TabStop = False
        '
        'GroupBox150
        '
        Me.GroupBox150.Controls.Add(Me.Label112)
        Me.GroupBox150.Controls.Add(Me.TextBox71)
        Me.GroupBox150.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox150.Location = New System.Drawing.Point(514, 77)
        Me.GroupBox150.Name = "GroupBox150"
        Me.GroupBox150.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox150.TabIndex = 10
        Me.GroupBox150.TabStop = False
        Me.GroupBox150.Text = "Lunghezza#"
        '
        'Label112
        '
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.Location = New System.Drawing.Point(107, 17)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(54, 24)
        Me.Label112.TabIndex = 1
        Me.Label112.Text = "Label112"
        '
        'TextBox71
        '
        Me.TextBox71.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox71.Location = New System.Drawing.Point(13, 19)
        Me.TextBox71.MaxLength = 10
        Me.TextBox71.Name = "TextBox71"
        Me.TextBox71.Size = New System.Drawing.Size(54, 22)
        Me.TextBox71.TabIndex = 2
        Me.TextBox71.TabStop = False
        '
        'GroupBox162
        '
        Me.GroupBox162.Controls.Add(Me.Label116)
        Me.GroupBox162.Controls.Add(Me.TextBox68)
        Me.GroupBox162.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox162.Location = New System.Drawing.Point(344, 77)
        Me.GroupBox162.Name = "GroupBox162"
        Me.GroupBox162.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox162.TabIndex = 12
        Me.GroupBox162.TabStop = False
        Me.GroupBox162.Text = "Condutture#"
        '
        'Label116
        '
        Me.Label116.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.Location = New System.Drawing.Point(111, 16)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(54, 24)
        Me.Label116.TabIndex = 1
        Me.Label116.Text = "Label116"
        '
        'TextBox68
        '
        Me.TextBox68.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox68.Location = New System.Drawing.Point(19, 18)
        Me.TextBox68.MaxLength = 10
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.Size = New System.Drawing.Size(54, 22)
        Me.TextBox68.TabIndex = 2
        Me.TextBox68.TabStop = False
        '
        'GroupBox163
        '
        Me.GroupBox163.Controls.Add(Me.Label118)
        Me.GroupBox163.Controls.Add(Me.TextBox130)
        Me.GroupBox163.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox163.Location = New System.Drawing.Point(6, 77)
        Me.GroupBox163.Name = "GroupBox163"
        Me.GroupBox163.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox163.TabIndex = 11
        Me.GroupBox163.TabStop = False
        Me.GroupBox163.Text = "Illuminazione#"
        '
        'Label118
        '
        Me.Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.Location = New System.Drawing.Point(98, 16)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(54, 24)
        Me.Label118.TabIndex = 1
        Me.Label118.Text = "Label118"
        '
        'TextBox130
        '
        Me.TextBox130.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox130.Location = New System.Drawing.Point(19, 18)
        Me.TextBox130.MaxLength = 10
        Me.TextBox130.Name = "TextBox130"
        Me.TextBox130.Size = New System.Drawing.Size(54, 22)
        Me.TextBox130.TabIndex = 2
        Me.TextBox130.TabStop = False
        '
        'GroupBox151
        '
        Me.GroupBox151.Controls.Add(Me.ComboBox43)
        Me.GroupBox151.Controls.Add(Me.Label108)
        Me.GroupBox151.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox151.Location = New System.Drawing.Point(344, 19)
        Me.GroupBox151.Name = "GroupBox151"
        Me.GroupBox151.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox151.TabIndex = 9
        Me.GroupBox151.TabStop = False
        Me.GroupBox151.Text = "Apparati#"
        '
        'ComboBox43
        '
        Me.ComboBox43.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox43.FormattingEnabled = True
        Me.ComboBox43.Location = New System.Drawing.Point(8, 19)
        Me.ComboBox43.Name = "ComboBox43"
        Me.ComboBox43.Size = New System.Drawing.Size(93, 21)
        Me.ComboBox43.TabIndex = 3
        Me.ComboBox43.TabStop = False
        '
        'Label108
        '
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(107, 18)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(54, 24)
        Me.Label108.TabIndex = 1
        Me.Label108.Text = "Label108"
        '
        'GroupBox152
        '
        Me.GroupBox152.Controls.Add(Me.ComboBox7)
        Me.GroupBox152.Controls.Add(Me.Label110)
        Me.GroupBox152.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox152.Location = New System.Drawing.Point(175, 18)
        Me.GroupBox152.Name = "GroupBox152"
        Me.GroupBox152.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox152.TabIndex = 4
        Me.GroupBox152.TabStop = False
        Me.GroupBox152.Text = "Occupanti#"
        '
        'ComboBox7
        '
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Location = New System.Drawing.Point(10, 19)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(93, 21)
        Me.ComboBox7.TabIndex = 2
        Me.ComboBox7.TabStop = False
        '
        'Label110
        '
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.Location = New System.Drawing.Point(111, 18)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(54, 24)
        Me.Label110.TabIndex = 1
        Me.Label110.Text = "Label110"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.GroupBox188)
        Me.GroupBox5.Controls.Add(Me.GroupBox156)
        Me.GroupBox5.Controls.Add(Me.GroupBox157)
        Me.GroupBox5.Controls.Add(Me.GroupBox155)
        Me.GroupBox5.Controls.Add(Me.GroupBox153)
        Me.GroupBox5.Location = New System.Drawing.Point(3, 4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(689, 136)
        Me.GroupBox5.TabIndex = 9
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "GroupBox5#"
        '
        'GroupBox188
        '
        Me.GroupBox188.Controls.Add(Me.ComboBox45)
        Me.GroupBox188.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox188.Location = New System.Drawing.Point(6, 20)
        Me.GroupBox188.Name = "GroupBox188"
        Me.GroupBox188.Size = New System.Drawing.Size(501, 51)
        Me.GroupBox188.TabIndex = 14
        Me.GroupBox188.TabStop = False
        Me.GroupBox188.Text = "Ricambi Naturali Predefiniti#"
        '
        'ComboBox45
        '
        Me.ComboBox45.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox45.FormattingEnabled = True
        Me.ComboBox45.Location = New System.Drawing.Point(17, 18)
        Me.ComboBox45.Name = "ComboBox45"
        Me.ComboBox45.Size = New System.Drawing.Size(478, 24)
        Me.ComboBox45.TabIndex = 0
        Me.ComboBox45.TabStop = False
        '
        'GroupBox156
        '
        Me.GroupBox156.Controls.Add(Me.Label9)
        Me.GroupBox156.Controls.Add(Me.TextBox119)
        Me.GroupBox156.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox156.Location = New System.Drawing.Point(175, 78)
        Me.GroupBox156.Name = "GroupBox156"
        Me.GroupBox156.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox156.TabIndex = 10
        Me.GroupBox156.TabStop = False
        Me.GroupBox156.Text = "Durara Giornaliera#"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(101, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 24)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Label9"
        '
        'TextBox119
        '
        Me.TextBox119.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox119.Location = New System.Drawing.Point(19, 18)
        Me.TextBox119.MaxLength = 10
        Me.TextBox119.Name = "TextBox119"
        Me.TextBox119.Size = New System.Drawing.Size(54, 22)
        Me.TextBox119.TabIndex = 2
        Me.TextBox119.TabStop = False
        '
        'GroupBox157
        '
        Me.GroupBox157.Controls.Add(Me.Label10)
        Me.GroupBox157.Controls.Add(Me.TextBox120)
        Me.GroupBox157.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox157.Location = New System.Drawing.Point(344, 78)
        Me.GroupBox157.Name = "GroupBox157"
        Me.GroupBox157.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox157.TabIndex = 13
        Me.GroupBox157.TabStop = False
        Me.GroupBox157.Text = "Durara Giornaliera#"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(90, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 24)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Label10"
        '
        'TextBox120
        '
        Me.TextBox120.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox120.Location = New System.Drawing.Point(14, 18)
        Me.TextBox120.MaxLength = 10
        Me.TextBox120.Name = "TextBox120"
        Me.TextBox120.Size = New System.Drawing.Size(54, 22)
        Me.TextBox120.TabIndex = 2
        Me.TextBox120.TabStop = False
        '
        'GroupBox155
        '
        Me.GroupBox155.Controls.Add(Me.Label5)
        Me.GroupBox155.Controls.Add(Me.TextBox118)
        Me.GroupBox155.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox155.Location = New System.Drawing.Point(6, 78)
        Me.GroupBox155.Name = "GroupBox155"
        Me.GroupBox155.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox155.TabIndex = 9
        Me.GroupBox155.TabStop = False
        Me.GroupBox155.Text = "Ricambio Aria Forzato#"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(79, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 24)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Label5"
        '
        'TextBox118
        '
        Me.TextBox118.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox118.Location = New System.Drawing.Point(19, 18)
        Me.TextBox118.MaxLength = 10
        Me.TextBox118.Name = "TextBox118"
        Me.TextBox118.Size = New System.Drawing.Size(54, 22)
        Me.TextBox118.TabIndex = 2
        Me.TextBox118.TabStop = False
        '
        'GroupBox153
        '
        Me.GroupBox153.Controls.Add(Me.TextBox55)
        Me.GroupBox153.Controls.Add(Me.Label3)
        Me.GroupBox153.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox153.Location = New System.Drawing.Point(513, 19)
        Me.GroupBox153.Name = "GroupBox153"
        Me.GroupBox153.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox153.TabIndex = 4
        Me.GroupBox153.TabStop = False
        Me.GroupBox153.Text = "Ricambio Aria Naturale#"
        '
        'TextBox55
        '
        Me.TextBox55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox55.Location = New System.Drawing.Point(19, 16)
        Me.TextBox55.MaxLength = 10
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(54, 22)
        Me.TextBox55.TabIndex = 3
        Me.TextBox55.TabStop = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(79, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 24)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Label3"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.TabControl2)
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(716, 633)
        Me.Panel3.TabIndex = 3
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage8)
        Me.TabControl2.Controls.Add(Me.TabPage9)
        Me.TabControl2.Controls.Add(Me.TabPage11)
        Me.TabControl2.Controls.Add(Me.TabPage15)
        Me.TabControl2.Location = New System.Drawing.Point(-1, -1)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(719, 632)
        Me.TabControl2.TabIndex = 0
        Me.TabControl2.TabStop = False
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.GroupBox50)
        Me.TabPage8.Controls.Add(Me.GroupBox25)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(711, 606)
        Me.TabPage8.TabIndex = 0
        Me.TabPage8.Text = "TabPage8#"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'GroupBox50
        '
        Me.GroupBox50.Controls.Add(Me.DataGridView6)
        Me.GroupBox50.Controls.Add(Me.DataGridView7)
        Me.GroupBox50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.GroupBox50.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GroupBox50.Location = New System.Drawing.Point(2, 353)
        Me.GroupBox50.Name = "GroupBox50"
        Me.GroupBox50.Size = New System.Drawing.Size(706, 215)
        Me.GroupBox50.TabIndex = 12
        Me.GroupBox50.TabStop = False
        Me.GroupBox50.Text = "GroupBox50"
        '
        'DataGridView6
        '
        Me.DataGridView6.AllowUserToAddRows = False
        Me.DataGridView6.AllowUserToDeleteRows = False
        Me.DataGridView6.AllowUserToResizeColumns = False
        Me.DataGridView6.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView6.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.MidnightBlue
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView6.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView6.Location = New System.Drawing.Point(4, 21)
        Me.DataGridView6.Name = "DataGridView6"
        Me.DataGridView6.RowHeadersVisible = False
        Me.DataGridView6.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridView6.Size = New System.Drawing.Size(700, 83)
        Me.DataGridView6.TabIndex = 3
        Me.DataGridView6.TabStop = False
        '
        'DataGridView7
        '
        Me.DataGridView7.AllowUserToAddRows = False
        Me.DataGridView7.AllowUserToDeleteRows = False
        Me.DataGridView7.AllowUserToResizeColumns = False
        Me.DataGridView7.AllowUserToResizeRows = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView7.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView7.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.MidnightBlue
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView7.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView7.Location = New System.Drawing.Point(4, 104)
        Me.DataGridView7.Name = "DataGridView7"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView7.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView7.RowHeadersVisible = False
        Me.DataGridView7.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridView7.Size = New System.Drawing.Size(700, 111)
        Me.DataGridView7.TabIndex = 2
        Me.DataGridView7.TabStop = False
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.Button14)
        Me.GroupBox25.Controls.Add(Me.GroupBox171)
        Me.GroupBox25.Controls.Add(Me.GroupBox52)
        Me.GroupBox25.Controls.Add(Me.GroupBox37)
        Me.GroupBox25.Controls.Add(Me.GroupBox115)
        Me.GroupBox25.Controls.Add(Me.GroupBox173)
        Me.GroupBox25.Controls.Add(Me.GroupBox172)
        Me.GroupBox25.Controls.Add(Me.GroupBox135)
        Me.GroupBox25.Controls.Add(Me.GroupBox75)
        Me.GroupBox25.Controls.Add(Me.GroupBox116)
        Me.GroupBox25.Controls.Add(Me.GroupBox39)
        Me.GroupBox25.Controls.Add(Me.GroupBox46)
        Me.GroupBox25.Controls.Add(Me.GroupBox30)
        Me.GroupBox25.Controls.Add(Me.GroupBox33)
        Me.GroupBox25.Controls.Add(Me.GroupBox34)
        Me.GroupBox25.Controls.Add(Me.GroupBox53)
        Me.GroupBox25.Controls.Add(Me.GroupBox35)
        Me.GroupBox25.Controls.Add(Me.GroupBox36)
        Me.GroupBox25.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.GroupBox25.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(689, 350)
        Me.GroupBox25.TabIndex = 10
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "GroupBox25"
        '
        'Button14
        '
        Me.Button14.Image = CType(resources.GetObject("Button14.Image"), System.Drawing.Image)
        Me.Button14.Location = New System.Drawing.Point(649, 126)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(31, 41)
        Me.Button14.TabIndex = 112
        Me.Button14.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button14, "Calcolo Temporaneo Componente")
        Me.Button14.UseVisualStyleBackColor = True
        '
        'GroupBox171
        '
        Me.GroupBox171.Controls.Add(Me.Label83)
        Me.GroupBox171.Controls.Add(Me.TextBox116)
        Me.GroupBox171.Location = New System.Drawing.Point(5, 120)
        Me.GroupBox171.Name = "GroupBox171"
        Me.GroupBox171.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox171.TabIndex = 27
        Me.GroupBox171.TabStop = False
        Me.GroupBox171.Text = "Lunghezza#"
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(88, 21)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(75, 20)
        Me.Label83.TabIndex = 1
        Me.Label83.Text = "Label83"
        '
        'TextBox116
        '
        Me.TextBox116.Location = New System.Drawing.Point(7, 21)
        Me.TextBox116.Name = "TextBox116"
        Me.TextBox116.Size = New System.Drawing.Size(60, 20)
        Me.TextBox116.TabIndex = 0
        Me.TextBox116.TabStop = False
        '
        'GroupBox52
        '
        Me.GroupBox52.Controls.Add(Me.TextBox46)
        Me.GroupBox52.Controls.Add(Me.Label39)
        Me.GroupBox52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.GroupBox52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox52.Location = New System.Drawing.Point(514, 232)
        Me.GroupBox52.Name = "GroupBox52"
        Me.GroupBox52.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox52.TabIndex = 3
        Me.GroupBox52.TabStop = False
        Me.GroupBox52.Text = "Resistenza Totale#"
        '
        'TextBox46
        '
        Me.TextBox46.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox46.Location = New System.Drawing.Point(6, 20)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(60, 23)
        Me.TextBox46.TabIndex = 3
        Me.TextBox46.TabStop = False
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(88, 20)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(75, 20)
        Me.Label39.TabIndex = 1
        Me.Label39.Text = "Label39"
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.Label20)
        Me.GroupBox37.Controls.Add(Me.TextBox27)
        Me.GroupBox37.Location = New System.Drawing.Point(5, 233)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox37.TabIndex = 24
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "Resistenza Interna #"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(75, 19)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(75, 20)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "Label20"
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(9, 19)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(60, 20)
        Me.TextBox27.TabIndex = 0
        Me.TextBox27.TabStop = False
        '
        'GroupBox115
        '
        Me.GroupBox115.Controls.Add(Me.ComboBox46)
        Me.GroupBox115.Location = New System.Drawing.Point(174, 174)
        Me.GroupBox115.Name = "GroupBox115"
        Me.GroupBox115.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox115.TabIndex = 30
        Me.GroupBox115.TabStop = False
        Me.GroupBox115.Text = "Orientazione#"
        '
        'ComboBox46
        '
        Me.ComboBox46.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox46.Enabled = False
        Me.ComboBox46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.ComboBox46.FormattingEnabled = True
        Me.ComboBox46.Location = New System.Drawing.Point(16, 18)
        Me.ComboBox46.Name = "ComboBox46"
        Me.ComboBox46.Size = New System.Drawing.Size(136, 24)
        Me.ComboBox46.TabIndex = 0
        Me.ComboBox46.TabStop = False
        '
        'GroupBox173
        '
        Me.GroupBox173.Controls.Add(Me.Label84)
        Me.GroupBox173.Controls.Add(Me.TextBox134)
        Me.GroupBox173.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.GroupBox173.Location = New System.Drawing.Point(5, 293)
        Me.GroupBox173.Name = "GroupBox173"
        Me.GroupBox173.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox173.TabIndex = 29
        Me.GroupBox173.TabStop = False
        Me.GroupBox173.Text = "Resistenza Ponte#"
        '
        'Label84
        '
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(89, 18)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(75, 20)
        Me.Label84.TabIndex = 2
        Me.Label84.Text = "Label84"
        '
        'TextBox134
        '
        Me.TextBox134.Location = New System.Drawing.Point(12, 19)
        Me.TextBox134.Name = "TextBox134"
        Me.TextBox134.Size = New System.Drawing.Size(60, 21)
        Me.TextBox134.TabIndex = 0
        Me.TextBox134.TabStop = False
        '
        'GroupBox172
        '
        Me.GroupBox172.Controls.Add(Me.TextBox121)
        Me.GroupBox172.Location = New System.Drawing.Point(5, 174)
        Me.GroupBox172.Name = "GroupBox172"
        Me.GroupBox172.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox172.TabIndex = 28
        Me.GroupBox172.TabStop = False
        Me.GroupBox172.Text = "Numero Elementi#"
        '
        'TextBox121
        '
        Me.TextBox121.Location = New System.Drawing.Point(7, 20)
        Me.TextBox121.Name = "TextBox121"
        Me.TextBox121.ReadOnly = True
        Me.TextBox121.Size = New System.Drawing.Size(124, 20)
        Me.TextBox121.TabIndex = 0
        Me.TextBox121.TabStop = False
        '
        'GroupBox135
        '
        Me.GroupBox135.Controls.Add(Me.ComboBox47)
        Me.GroupBox135.Location = New System.Drawing.Point(343, 174)
        Me.GroupBox135.Name = "GroupBox135"
        Me.GroupBox135.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox135.TabIndex = 26
        Me.GroupBox135.TabStop = False
        Me.GroupBox135.Text = "Colore#"
        '
        'ComboBox47
        '
        Me.ComboBox47.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.ComboBox47.FormattingEnabled = True
        Me.ComboBox47.Location = New System.Drawing.Point(10, 19)
        Me.ComboBox47.Name = "ComboBox47"
        Me.ComboBox47.Size = New System.Drawing.Size(136, 24)
        Me.ComboBox47.TabIndex = 1
        Me.ComboBox47.TabStop = False
        '
        'GroupBox75
        '
        Me.GroupBox75.Controls.Add(Me.Label13)
        Me.GroupBox75.Controls.Add(Me.TextBox67)
        Me.GroupBox75.Location = New System.Drawing.Point(514, 293)
        Me.GroupBox75.Name = "GroupBox75"
        Me.GroupBox75.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox75.TabIndex = 25
        Me.GroupBox75.TabStop = False
        Me.GroupBox75.Text = "Correz Res #"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(79, 19)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(75, 20)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Label13"
        '
        'TextBox67
        '
        Me.TextBox67.Location = New System.Drawing.Point(6, 19)
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.Size = New System.Drawing.Size(60, 20)
        Me.TextBox67.TabIndex = 0
        Me.TextBox67.TabStop = False
        '
        'GroupBox116
        '
        Me.GroupBox116.Controls.Add(Me.Label26)
        Me.GroupBox116.Controls.Add(Me.TextBox101)
        Me.GroupBox116.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.GroupBox116.Location = New System.Drawing.Point(343, 293)
        Me.GroupBox116.Name = "GroupBox116"
        Me.GroupBox116.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox116.TabIndex = 9
        Me.GroupBox116.TabStop = False
        Me.GroupBox116.Text = "Trasmittanza massima consentita#"
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(75, 20)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(75, 20)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "Label26"
        '
        'TextBox101
        '
        Me.TextBox101.Location = New System.Drawing.Point(9, 20)
        Me.TextBox101.Name = "TextBox101"
        Me.TextBox101.ReadOnly = True
        Me.TextBox101.Size = New System.Drawing.Size(60, 21)
        Me.TextBox101.TabIndex = 0
        Me.TextBox101.TabStop = False
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.Label33)
        Me.GroupBox39.Controls.Add(Me.ComboBox12)
        Me.GroupBox39.Location = New System.Drawing.Point(343, 233)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox39.TabIndex = 23
        Me.GroupBox39.TabStop = False
        Me.GroupBox39.Text = "Res sup B#"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(89, 19)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(75, 20)
        Me.Label33.TabIndex = 3
        Me.Label33.Text = "Label33"
        '
        'ComboBox12
        '
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Location = New System.Drawing.Point(12, 19)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(75, 21)
        Me.ComboBox12.TabIndex = 2
        Me.ComboBox12.TabStop = False
        '
        'GroupBox46
        '
        Me.GroupBox46.Controls.Add(Me.Label34)
        Me.GroupBox46.Controls.Add(Me.ComboBox13)
        Me.GroupBox46.Location = New System.Drawing.Point(174, 233)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox46.TabIndex = 22
        Me.GroupBox46.TabStop = False
        Me.GroupBox46.Text = "Res Sup A #"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(88, 19)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(75, 20)
        Me.Label34.TabIndex = 2
        Me.Label34.Text = "Label34"
        '
        'ComboBox13
        '
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Location = New System.Drawing.Point(7, 19)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(78, 21)
        Me.ComboBox13.TabIndex = 1
        Me.ComboBox13.TabStop = False
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.Label17)
        Me.GroupBox30.Controls.Add(Me.TextBox11)
        Me.GroupBox30.Location = New System.Drawing.Point(514, 175)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox30.TabIndex = 7
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "Superficie#"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(75, 21)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(75, 20)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Label17"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(6, 21)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(60, 20)
        Me.TextBox11.TabIndex = 0
        Me.TextBox11.TabStop = False
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.TextBox14)
        Me.GroupBox33.Location = New System.Drawing.Point(5, 15)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox33.TabIndex = 4
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "Numero Componente#"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(7, 17)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.ReadOnly = True
        Me.TextBox14.Size = New System.Drawing.Size(124, 20)
        Me.TextBox14.TabIndex = 0
        Me.TextBox14.TabStop = False
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.Button11)
        Me.GroupBox34.Controls.Add(Me.TextBox124)
        Me.GroupBox34.Location = New System.Drawing.Point(174, 66)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(505, 51)
        Me.GroupBox34.TabIndex = 3
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "Tipo Elemento#"
        '
        'Button11
        '
        Me.Button11.BackgroundImage = CType(resources.GetObject("Button11.BackgroundImage"), System.Drawing.Image)
        Me.Button11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button11.Location = New System.Drawing.Point(461, 16)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(25, 26)
        Me.Button11.TabIndex = 1
        Me.Button11.TabStop = False
        Me.Button11.UseVisualStyleBackColor = True
        '
        'TextBox124
        '
        Me.TextBox124.Location = New System.Drawing.Point(12, 19)
        Me.TextBox124.Name = "TextBox124"
        Me.TextBox124.Size = New System.Drawing.Size(443, 20)
        Me.TextBox124.TabIndex = 0
        Me.TextBox124.TabStop = False
        '
        'GroupBox53
        '
        Me.GroupBox53.Controls.Add(Me.TextBox45)
        Me.GroupBox53.Controls.Add(Me.Label41)
        Me.GroupBox53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.GroupBox53.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GroupBox53.Location = New System.Drawing.Point(174, 293)
        Me.GroupBox53.Name = "GroupBox53"
        Me.GroupBox53.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox53.TabIndex = 2
        Me.GroupBox53.TabStop = False
        Me.GroupBox53.Text = "Trasmittanza Totale#"
        '
        'TextBox45
        '
        Me.TextBox45.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox45.Location = New System.Drawing.Point(12, 20)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(60, 23)
        Me.TextBox45.TabIndex = 2
        Me.TextBox45.TabStop = False
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(89, 20)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(75, 20)
        Me.Label41.TabIndex = 1
        Me.Label41.Text = "Label41"
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.TextBox140)
        Me.GroupBox35.Location = New System.Drawing.Point(5, 66)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox35.TabIndex = 2
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "Tipo Componente#"
        '
        'TextBox140
        '
        Me.TextBox140.Location = New System.Drawing.Point(7, 21)
        Me.TextBox140.Name = "TextBox140"
        Me.TextBox140.ReadOnly = True
        Me.TextBox140.Size = New System.Drawing.Size(124, 20)
        Me.TextBox140.TabIndex = 1
        Me.TextBox140.TabStop = False
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.TextBox15)
        Me.GroupBox36.Location = New System.Drawing.Point(174, 15)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(505, 51)
        Me.GroupBox36.TabIndex = 1
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "Nome Componente#"
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(12, 19)
        Me.TextBox15.Name = "TextBox15"
    End Sub

End Class
