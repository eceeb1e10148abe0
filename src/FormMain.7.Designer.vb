Partial Class FormMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DataGridView4.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridView4.Size = New System.Drawing.Size(700, 85)
        Me.DataGridView4.StandardTab = True
        Me.DataGridView4.TabIndex = 1
        Me.DataGridView4.TabStop = False
        'DataGridView3
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.AllowUserToResizeColumns = False
        Me.DataGridView3.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView3.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView3.Location = New System.Drawing.Point(4, 18)
        Me.DataGridView3.Name = "DataGridView3"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView3.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView3.RowHeadersVisible = False
        Me.DataGridView3.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridView3.Size = New System.Drawing.Size(700, 108)
        Me.DataGridView3.TabIndex = 0
        Me.DataGridView3.TabStop = False
        'GroupBox10
        Me.GroupBox10.Controls.Add(Me.Button3)
        Me.GroupBox10.Controls.Add(Me.GroupBox17)
        Me.GroupBox10.Controls.Add(Me.GroupBox12)
        Me.GroupBox10.Controls.Add(Me.GroupBox22)
        Me.GroupBox10.Controls.Add(Me.GroupBox19)
        Me.GroupBox10.Controls.Add(Me.GroupBox149)
        Me.GroupBox10.Controls.Add(Me.GroupBox23)
        Me.GroupBox10.Controls.Add(Me.GroupBox56)
        Me.GroupBox10.Controls.Add(Me.GroupBox9)
        Me.GroupBox10.Controls.Add(Me.GroupBox20)
        Me.GroupBox10.Controls.Add(Me.GroupBox18)
        Me.GroupBox10.Controls.Add(Me.GroupBox13)
        Me.GroupBox10.Controls.Add(Me.GroupBox14)
        Me.GroupBox10.Controls.Add(Me.GroupBox15)
        Me.GroupBox10.Controls.Add(Me.GroupBox16)
        Me.GroupBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(689, 350)
        Me.GroupBox10.TabIndex = 6
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "GroupBox10"
        'Button3
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(650, 240)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(31, 41)
        Me.Button3.TabIndex = 113
        Me.Button3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button3, "Calcolo Temporaneo Parete")
        Me.Button3.UseVisualStyleBackColor = True
        'GroupBox17
        Me.GroupBox17.Controls.Add(Me.Label16)
        Me.GroupBox17.Controls.Add(Me.TextBox44)
        Me.GroupBox17.Location = New System.Drawing.Point(513, 123)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox17.TabIndex = 9
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Spessore#"
        'Label16
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.Label16.Location = New System.Drawing.Point(98, 18)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(54, 20)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Label16"
        'TextBox44
        Me.TextBox44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.TextBox44.Location = New System.Drawing.Point(16, 18)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(54, 22)
        Me.TextBox44.TabIndex = 0
        Me.TextBox44.TabStop = False
        'GroupBox12
        Me.GroupBox12.Controls.Add(Me.ComboBox28)
        Me.GroupBox12.Location = New System.Drawing.Point(6, 175)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox12.TabIndex = 8
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Orientazione#"
        'ComboBox28
        Me.ComboBox28.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.ComboBox28.FormattingEnabled = True
        Me.ComboBox28.Location = New System.Drawing.Point(16, 18)
        Me.ComboBox28.Name = "ComboBox28"
        Me.ComboBox28.Size = New System.Drawing.Size(136, 24)
        Me.ComboBox28.TabIndex = 0
        Me.ComboBox28.TabStop = False
        'GroupBox22
        Me.GroupBox22.Controls.Add(Me.Label12)
        Me.GroupBox22.Controls.Add(Me.TextBox9)
        Me.GroupBox22.Location = New System.Drawing.Point(343, 123)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox22.TabIndex = 7
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Superficie#"
        'Label12
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.Label12.Location = New System.Drawing.Point(98, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(54, 20)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Label12"
        'TextBox9
        Me.TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(16, 18)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(54, 22)
        Me.TextBox9.TabIndex = 0
        Me.TextBox9.TabStop = False
        'GroupBox19
        Me.GroupBox19.Controls.Add(Me.ComboBox4)
        Me.GroupBox19.Location = New System.Drawing.Point(512, 72)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox19.TabIndex = 4
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Zona B#"
        'ComboBox4
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(16, 19)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(136, 24)
        Me.ComboBox4.TabIndex = 0
        Me.ComboBox4.TabStop = False
        'GroupBox149
        Me.GroupBox149.Controls.Add(Me.Label114)
        Me.GroupBox149.Controls.Add(Me.TextBox65)
        Me.GroupBox149.Location = New System.Drawing.Point(174, 123)
        Me.GroupBox149.Name = "GroupBox149"
        Me.GroupBox149.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox149.TabIndex = 6
        Me.GroupBox149.TabStop = False
        Me.GroupBox149.Text = "Larghezza#"
        'Label114
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.Label114.Location = New System.Drawing.Point(101, 18)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(54, 20)
        Me.Label114.TabIndex = 1
        Me.Label114.Text = "Label114"
        'TextBox65
        Me.TextBox65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.TextBox65.Location = New System.Drawing.Point(19, 18)
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.Size = New System.Drawing.Size(54, 22)
        Me.TextBox65.TabIndex = 0
        Me.TextBox65.TabStop = False
        Me.TextBox65.WordWrap = False
        'GroupBox23
        Me.GroupBox23.Controls.Add(Me.TextBox43)
        Me.GroupBox23.Controls.Add(Me.Label14)
        Me.GroupBox23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.GroupBox23.Location = New System.Drawing.Point(343, 283)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(337, 56)
        Me.GroupBox23.TabIndex = 3
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Resistenza Totale#"
        'TextBox43
        Me.TextBox43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox43.Location = New System.Drawing.Point(13, 22)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(116, 22)
        Me.TextBox43.TabIndex = 3
        Me.TextBox43.TabStop = False
        'Label14
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(135, 25)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(138, 20)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Label14"
        'GroupBox56
        Me.GroupBox56.Controls.Add(Me.TextBox31)
        Me.GroupBox56.Location = New System.Drawing.Point(5, 15)
        Me.GroupBox56.Name = "GroupBox56"
        Me.GroupBox56.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox56.TabIndex = 7
        Me.GroupBox56.TabStop = False
        Me.GroupBox56.Text = "Numero Divisorio#"
        'TextBox31
        Me.TextBox31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.TextBox31.Location = New System.Drawing.Point(17, 17)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.ReadOnly = True
        Me.TextBox31.Size = New System.Drawing.Size(136, 22)
        Me.TextBox31.TabIndex = 0
        Me.TextBox31.TabStop = False
        'GroupBox9
        Me.GroupBox9.Controls.Add(Me.TextBox33)
        Me.GroupBox9.Controls.Add(Me.Label6)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(5, 283)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(336, 56)
        Me.GroupBox9.TabIndex = 2
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Trasmittanza Totale#"
        'TextBox33
        Me.TextBox33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox33.Location = New System.Drawing.Point(14, 22)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(111, 22)
        Me.TextBox33.TabIndex = 2
        Me.TextBox33.TabStop = False
        'Label6
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(130, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 20)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Label6"
        'GroupBox20
        Me.GroupBox20.Controls.Add(Me.Label11)
        Me.GroupBox20.Controls.Add(Me.TextBox8)
        Me.GroupBox20.Location = New System.Drawing.Point(5, 123)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox20.TabIndex = 5
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Altezza#"
        'Label11
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.Label11.Location = New System.Drawing.Point(99, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(54, 20)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Label11"
        'TextBox8
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(17, 18)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(54, 22)
        Me.TextBox8.TabIndex = 0
        Me.TextBox8.TabStop = False
        'GroupBox18
        Me.GroupBox18.Controls.Add(Me.ComboBox3)
        Me.GroupBox18.Location = New System.Drawing.Point(343, 72)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox18.TabIndex = 3
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Zona A#"
        'ComboBox3
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Enabled = False
        Me.ComboBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(16, 18)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(136, 24)
        Me.ComboBox3.TabIndex = 0
        Me.ComboBox3.TabStop = False
        'GroupBox13
        Me.GroupBox13.Controls.Add(Me.TextBox7)
        Me.GroupBox13.Location = New System.Drawing.Point(174, 175)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox13.TabIndex = 4
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Elementi Divisorio#"
        'TextBox7
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(17, 19)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(136, 22)
        Me.TextBox7.TabIndex = 0
        Me.TextBox7.TabStop = False
        'GroupBox14
        Me.GroupBox14.Controls.Add(Me.ComboBox2)
        Me.GroupBox14.Location = New System.Drawing.Point(176, 72)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox14.TabIndex = 3
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Localizzazione#"
        'ComboBox2
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(19, 18)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(136, 24)
        Me.ComboBox2.TabIndex = 1
        Me.ComboBox2.TabStop = False
        'GroupBox15
        Me.GroupBox15.Controls.Add(Me.ComboBox1)
        Me.GroupBox15.Location = New System.Drawing.Point(5, 72)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox15.TabIndex = 2
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Tipo Divisorio#"
        'ComboBox1
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(17, 18)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(136, 24)
        Me.ComboBox1.TabIndex = 0
        Me.ComboBox1.TabStop = False
        'GroupBox16
        Me.GroupBox16.Controls.Add(Me.TextBox10)
        Me.GroupBox16.Location = New System.Drawing.Point(174, 15)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(508, 51)
        Me.GroupBox16.TabIndex = 1
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Nome Divisorio#"
        'TextBox10
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(12, 16)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(487, 22)
        Me.TextBox10.TabIndex = 0
        Me.TextBox10.TabStop = False
        'PictureBox5
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(668, 636)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(58, 23)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 13
        Me.PictureBox5.TabStop = False
        'Label136
        Me.Label136.BackColor = System.Drawing.Color.LightCyan
        Me.Label136.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label136.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.ForeColor = System.Drawing.Color.Black
        Me.Label136.Location = New System.Drawing.Point(3, 635)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(665, 24)
        Me.Label136.TabIndex = 12
        Me.Label136.Text = "Label136"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.DataGridView8)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(5, 322)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(689, 249)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox7#"
        'DataGridView8
        Me.DataGridView8.AllowUserToAddRows = False
        Me.DataGridView8.AllowUserToDeleteRows = False
        Me.DataGridView8.AllowUserToResizeColumns = False
        Me.DataGridView8.AllowUserToResizeRows = False
        Me.DataGridView8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridView8.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView8.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView8.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.DataGridView8.Location = New System.Drawing.Point(4, 20)
        Me.DataGridView8.Name = "DataGridView8"
        Me.DataGridView8.RowHeadersVisible = False
        Me.DataGridView8.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView8.Size = New System.Drawing.Size(680, 179)
        Me.DataGridView8.TabIndex = 1
        'GroupBox24
        Me.GroupBox24.Controls.Add(Me.GroupBox26)
        Me.GroupBox24.Controls.Add(Me.GroupBox29)
        Me.GroupBox24.Controls.Add(Me.GroupBox51)
        Me.GroupBox24.Controls.Add(Me.GroupBox54)
        Me.GroupBox24.Controls.Add(Me.GroupBox57)
        Me.GroupBox24.Controls.Add(Me.GroupBox58)
        Me.GroupBox24.Controls.Add(Me.GroupBox113)
        Me.GroupBox24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox24.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(689, 185)
        Me.GroupBox24.TabIndex = 6
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "GroupBox2#"
        'GroupBox26
        Me.GroupBox26.Controls.Add(Me.Label15)
        Me.GroupBox26.Controls.Add(Me.TextBox16)
        Me.GroupBox26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox26.Location = New System.Drawing.Point(175, 129)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox26.TabIndex = 8
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "Temperatura di progetto"
        'Label15
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(98, 19)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(54, 24)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Label15"
        'TextBox16
        Me.TextBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox16.Location = New System.Drawing.Point(16, 19)
        Me.TextBox16.MaxLength = 10
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(54, 22)
        Me.TextBox16.TabIndex = 1
        'GroupBox29
        Me.GroupBox29.Controls.Add(Me.Label21)
        Me.GroupBox29.Controls.Add(Me.TextBox17)
        Me.GroupBox29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox29.Location = New System.Drawing.Point(6, 129)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox29.TabIndex = 2
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "Temperatura di progetto"
        'Label21
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(98, 19)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(54, 24)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "Label21"
        'TextBox17
        Me.TextBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox17.Location = New System.Drawing.Point(16, 19)
        Me.TextBox17.MaxLength = 10
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(54, 22)
        Me.TextBox17.TabIndex = 1
        'GroupBox51
        Me.GroupBox51.Controls.Add(Me.ComboBox29)
        Me.GroupBox51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox51.Location = New System.Drawing.Point(5, 72)
        Me.GroupBox51.Name = "GroupBox51"
        Me.GroupBox51.Size = New System.Drawing.Size(337, 51)
        Me.GroupBox51.TabIndex = 7
        Me.GroupBox51.TabStop = False
        Me.GroupBox51.Text = "Tipo Zona#"
        'ComboBox29
        Me.ComboBox29.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox29.FormattingEnabled = True
        Me.ComboBox29.Location = New System.Drawing.Point(17, 18)
        Me.ComboBox29.Name = "ComboBox29"
        Me.ComboBox29.Size = New System.Drawing.Size(311, 24)
        Me.ComboBox29.TabIndex = 0
        'GroupBox54
        Me.GroupBox54.Controls.Add(Me.TextBox47)
        Me.GroupBox54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox54.Location = New System.Drawing.Point(5, 15)
        Me.GroupBox54.Name = "GroupBox54"
        Me.GroupBox54.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox54.TabIndex = 6
        Me.GroupBox54.TabStop = False
        Me.GroupBox54.Text = "Numero Divisori#"
        'TextBox47
        Me.TextBox47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox47.Location = New System.Drawing.Point(17, 17)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(136, 22)
        Me.TextBox47.TabIndex = 0
        'GroupBox57
        Me.GroupBox57.Controls.Add(Me.Label25)
        Me.GroupBox57.Controls.Add(Me.TextBox73)
        Me.GroupBox57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox57.Location = New System.Drawing.Point(512, 72)
        Me.GroupBox57.Name = "GroupBox57"
        Me.GroupBox57.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox57.TabIndex = 5
        Me.GroupBox57.TabStop = False
        Me.GroupBox57.Text = "Altezza Media#"
        'Label25
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(98, 18)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(54, 24)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "Label25"
        'TextBox73
        Me.TextBox73.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox73.Location = New System.Drawing.Point(16, 18)
        Me.TextBox73.MaxLength = 10
        Me.TextBox73.Name = "TextBox73"
        Me.TextBox73.Size = New System.Drawing.Size(54, 22)
        Me.TextBox73.TabIndex = 4
        'GroupBox58
        Me.GroupBox58.Controls.Add(Me.Label31)
        Me.GroupBox58.Controls.Add(Me.TextBox77)
        Me.GroupBox58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox58.Location = New System.Drawing.Point(343, 72)
        Me.GroupBox58.Name = "GroupBox58"
        Me.GroupBox58.Size = New System.Drawing.Size(167, 51)
        Me.GroupBox58.TabIndex = 3
        Me.GroupBox58.TabStop = False
        Me.GroupBox58.Text = "Superficie Calpestabile#"
        'Label31
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(101, 18)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(54, 24)
        Me.Label31.TabIndex = 1
        Me.Label31.Text = "Label31"
        'TextBox77
        Me.TextBox77.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox77.Location = New System.Drawing.Point(19, 18)
        Me.TextBox77.MaxLength = 10
        Me.TextBox77.Name = "TextBox77"
        Me.TextBox77.Size = New System.Drawing.Size(54, 22)
        Me.TextBox77.TabIndex = 2
        'GroupBox113
        Me.GroupBox113.Controls.Add(Me.TextBox97)
        Me.GroupBox113.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox113.Location = New System.Drawing.Point(174, 15)
        Me.GroupBox113.Name = "GroupBox113"
        Me.GroupBox113.Size = New System.Drawing.Size(505, 51)
        Me.GroupBox113.TabIndex = 1
        Me.GroupBox113.TabStop = False
        Me.GroupBox113.Text = "Nome ZONA#"
        'TextBox97
        Me.TextBox97.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox97.Location = New System.Drawing.Point(12, 19)
        Me.TextBox97.MaxLength = 50
        Me.TextBox97.Name = "TextBox97"
        Me.TextBox97.Size = New System.Drawing.Size(487, 22)
        Me.TextBox97.TabIndex = 0
        'ToolTip1
        Me.ToolTip1.AutoPopDelay = 1000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 500
        Me.ToolTip1.ShowAlways = True
        'FormMain
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(992, 683)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(980, 686)
        Me.Name = "FormMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "FormMain"
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox41.PerformLayout()
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox42.PerformLayout()
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox43.PerformLayout()
        Me.GroupBox44.ResumeLayout(False)
        Me.GroupBox44.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox140.ResumeLayout(False)
        Me.GroupBox140.PerformLayout()
        Me.GroupBox176.ResumeLayout(False)
        Me.GroupBox176.PerformLayout()
        Me.GroupBox138.ResumeLayout(False)
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox40.ResumeLayout(False)
        Me.GroupBox40.PerformLayout()
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox38.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox60.ResumeLayout(False)
        Me.GroupBox60.PerformLayout()
        Me.GroupBox62.ResumeLayout(False)
        Me.GroupBox66.ResumeLayout(False)
        Me.GroupBox66.PerformLayout()
        Me.GroupBox67.ResumeLayout(False)
        Me.GroupBox67.PerformLayout()
        Me.GroupBox68.ResumeLayout(False)
        Me.GroupBox68.PerformLayout()
        Me.GroupBox69.ResumeLayout(False)
        Me.GroupBox69.PerformLayout()
        Me.GroupBox70.ResumeLayout(False)
        Me.GroupBox70.PerformLayout()
        Me.GroupBox71.ResumeLayout(False)
        Me.GroupBox71.PerformLayout()
        Me.GroupBox72.ResumeLayout(False)
        Me.GroupBox72.PerformLayout()
        Me.GroupBox73.ResumeLayout(False)
        Me.GroupBox73.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox142.ResumeLayout(False)
        Me.GroupBox142.PerformLayout()
        Me.GroupBox141.ResumeLayout(False)
        Me.GroupBox141.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox218.ResumeLayout(False)
        Me.GroupBox78.ResumeLayout(False)
        Me.GroupBox139.ResumeLayout(False)
        Me.GroupBox80.ResumeLayout(False)
        Me.GroupBox80.PerformLayout()
        Me.GroupBox79.ResumeLayout(False)
        Me.GroupBox79.PerformLayout()
        Me.GroupBox77.ResumeLayout(False)
        Me.GroupBox77.PerformLayout()
        Me.GroupBox63.ResumeLayout(False)
        Me.GroupBox64.ResumeLayout(False)
        Me.GroupBox217.ResumeLayout(False)
        Me.GroupBox102.ResumeLayout(False)
        Me.GroupBox102.PerformLayout()
        Me.GroupBox84.ResumeLayout(False)
        Me.GroupBox84.PerformLayout()
        Me.GroupBox82.ResumeLayout(False)
        Me.GroupBox82.PerformLayout()
        Me.GroupBox216.ResumeLayout(False)
        Me.GroupBox85.ResumeLayout(False)
        Me.GroupBox83.ResumeLayout(False)
        Me.GroupBox83.PerformLayout()
        Me.GroupBox61.ResumeLayout(False)
        Me.GroupBox61.PerformLayout()
        Me.GroupBox59.ResumeLayout(False)
        Me.GroupBox59.PerformLayout()
        Me.GroupBox49.ResumeLayout(False)
        Me.GroupBox49.PerformLayout()
        Me.GroupBox48.ResumeLayout(False)
        Me.GroupBox65.ResumeLayout(False)
        Me.GroupBox81.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox174.ResumeLayout(False)
        Me.GroupBox174.PerformLayout()
        Me.GroupBox89.ResumeLayout(False)
        Me.GroupBox88.ResumeLayout(False)
        Me.GroupBox86.ResumeLayout(False)
        Me.GroupBox86.PerformLayout()
        Me.GroupBox87.ResumeLayout(False)
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage14.ResumeLayout(False)
        Me.GroupBox186.ResumeLayout(False)
        Me.GroupBox186.PerformLayout()
        Me.GroupBox90.ResumeLayout(False)
        Me.GroupBox90.PerformLayout()
        Me.GroupBox160.ResumeLayout(False)
        Me.GroupBox160.PerformLayout()
        Me.GroupBox161.ResumeLayout(False)
        Me.GroupBox161.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.GroupBox212.ResumeLayout(False)
        Me.GroupBox213.ResumeLayout(False)
        Me.GroupBox211.ResumeLayout(False)
        Me.GroupBox211.PerformLayout()
        Me.GroupBox206.ResumeLayout(False)
        Me.GroupBox206.PerformLayout()
        Me.GroupBox205.ResumeLayout(False)
        Me.GroupBox202.ResumeLayout(False)
        Me.GroupBox202.PerformLayout()
        Me.GroupBox204.ResumeLayout(False)
        Me.GroupBox201.ResumeLayout(False)
        Me.GroupBox201.PerformLayout()
        Me.GroupBox203.ResumeLayout(False)
        Me.GroupBox203.PerformLayout()
        Me.GroupBox200.ResumeLayout(False)
        Me.GroupBox200.PerformLayout()
        Me.GroupBox197.ResumeLayout(False)
        Me.GroupBox197.PerformLayout()
        Me.GroupBox175.ResumeLayout(False)
        CType(Me.DataGridView10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox207.ResumeLayout(False)
        Me.GroupBox214.ResumeLayout(False)
        Me.GroupBox214.PerformLayout()
        Me.GroupBox199.ResumeLayout(False)
        Me.GroupBox199.PerformLayout()
        Me.GroupBox179.ResumeLayout(False)
        Me.GroupBox179.PerformLayout()
        Me.GroupBox145.ResumeLayout(False)
        Me.GroupBox144.ResumeLayout(False)
        Me.GroupBox143.ResumeLayout(False)
        Me.GroupBox143.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox220.ResumeLayout(False)
        Me.GroupBox196.ResumeLayout(False)
        Me.GroupBox196.PerformLayout()
        Me.GroupBox112.ResumeLayout(False)
        Me.GroupBox112.PerformLayout()
        Me.GroupBox97.ResumeLayout(False)
        Me.GroupBox183.ResumeLayout(False)
        Me.GroupBox183.PerformLayout()
        Me.GroupBox98.ResumeLayout(False)
        Me.GroupBox93.ResumeLayout(False)
        Me.GroupBox159.ResumeLayout(False)
        Me.GroupBox159.PerformLayout()
        Me.GroupBox182.ResumeLayout(False)
        Me.GroupBox182.PerformLayout()
        Me.GroupBox170.ResumeLayout(False)
        Me.GroupBox170.PerformLayout()
        Me.GroupBox181.ResumeLayout(False)
        Me.GroupBox181.PerformLayout()
        Me.GroupBox114.ResumeLayout(False)
        Me.GroupBox137.ResumeLayout(False)
        Me.GroupBox92.ResumeLayout(False)
        Me.GroupBox91.ResumeLayout(False)
        Me.GroupBox111.ResumeLayout(False)
        Me.GroupBox111.PerformLayout()
        Me.GroupBox110.ResumeLayout(False)
        Me.GroupBox110.PerformLayout()
        Me.GroupBox109.ResumeLayout(False)
        Me.GroupBox109.PerformLayout()
        Me.GroupBox108.ResumeLayout(False)
        Me.GroupBox108.PerformLayout()
        Me.GroupBox107.ResumeLayout(False)
        Me.GroupBox107.PerformLayout()
        Me.GroupBox106.ResumeLayout(False)
        Me.GroupBox106.PerformLayout()
        Me.GroupBox105.ResumeLayout(False)
        Me.GroupBox105.PerformLayout()
        Me.GroupBox104.ResumeLayout(False)
        Me.GroupBox103.ResumeLayout(False)
        Me.GroupBox101.ResumeLayout(False)
        Me.GroupBox101.PerformLayout()
        Me.GroupBox100.ResumeLayout(False)
        Me.GroupBox100.PerformLayout()
        Me.GroupBox99.ResumeLayout(False)
        Me.GroupBox99.PerformLayout()
        Me.GroupBox94.ResumeLayout(False)
        Me.GroupBox95.ResumeLayout(False)
        Me.GroupBox96.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox208.ResumeLayout(False)
        Me.GroupBox208.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox136.ResumeLayout(False)
        Me.GroupBox165.ResumeLayout(False)
        Me.GroupBox178.ResumeLayout(False)
        Me.GroupBox195.ResumeLayout(False)
        Me.GroupBox195.PerformLayout()
        Me.GroupBox215.ResumeLayout(False)
        Me.GroupBox215.PerformLayout()
        Me.GroupBox148.ResumeLayout(False)
        Me.GroupBox148.PerformLayout()
        Me.GroupBox147.ResumeLayout(False)
        Me.GroupBox147.PerformLayout()
        Me.GroupBox146.ResumeLayout(False)
        Me.GroupBox146.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage13.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.DataGridView9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox185.ResumeLayout(False)
        Me.GroupBox185.PerformLayout()
        Me.GroupBox184.ResumeLayout(False)
        Me.GroupBox180.ResumeLayout(False)
        Me.GroupBox180.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox74.ResumeLayout(False)
        Me.GroupBox55.ResumeLayout(False)
        Me.GroupBox55.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox45.ResumeLayout(False)
        Me.GroupBox45.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.GroupBox76.ResumeLayout(False)
        Me.GroupBox76.PerformLayout()
        Me.GroupBox177.ResumeLayout(False)
        Me.GroupBox177.PerformLayout()
        Me.GroupBox164.ResumeLayout(False)
        Me.GroupBox164.PerformLayout()
        Me.GroupBox150.ResumeLayout(False)
        Me.GroupBox150.PerformLayout()
        Me.GroupBox162.ResumeLayout(False)
        Me.GroupBox162.PerformLayout()
        Me.GroupBox163.ResumeLayout(False)
        Me.GroupBox163.PerformLayout()
        Me.GroupBox151.ResumeLayout(False)
        Me.GroupBox152.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox188.ResumeLayout(False)
        Me.GroupBox156.ResumeLayout(False)
        Me.GroupBox156.PerformLayout()
        Me.GroupBox157.ResumeLayout(False)
        Me.GroupBox157.PerformLayout()
        Me.GroupBox155.ResumeLayout(False)
        Me.GroupBox155.PerformLayout()
        Me.GroupBox153.ResumeLayout(False)
        Me.GroupBox153.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.GroupBox50.ResumeLayout(False)
        CType(Me.DataGridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox171.ResumeLayout(False)
        Me.GroupBox171.PerformLayout()
        Me.GroupBox52.ResumeLayout(False)
        Me.GroupBox52.PerformLayout()
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        Me.GroupBox115.ResumeLayout(False)
        Me.GroupBox173.ResumeLayout(False)
        Me.GroupBox173.PerformLayout()
        Me.GroupBox172.ResumeLayout(False)
        Me.GroupBox172.PerformLayout()
        Me.GroupBox135.ResumeLayout(False)
        Me.GroupBox75.ResumeLayout(False)
        Me.GroupBox75.PerformLayout()
        Me.GroupBox116.ResumeLayout(False)
        Me.GroupBox116.PerformLayout()
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        Me.GroupBox53.ResumeLayout(False)
        Me.GroupBox53.PerformLayout()
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.GroupBox134.ResumeLayout(False)
        Me.GroupBox134.PerformLayout()
        Me.GroupBox129.ResumeLayout(False)
        Me.GroupBox130.ResumeLayout(False)
        Me.GroupBox130.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox132.ResumeLayout(False)
        Me.GroupBox132.PerformLayout()
        Me.GroupBox133.ResumeLayout(False)
        Me.GroupBox133.PerformLayout()
        Me.GroupBox126.ResumeLayout(False)
        Me.GroupBox127.ResumeLayout(False)
        Me.GroupBox127.PerformLayout()
        Me.GroupBox131.ResumeLayout(False)
        Me.GroupBox131.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox128.ResumeLayout(False)
        Me.GroupBox128.PerformLayout()
        Me.GroupBox125.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox124.ResumeLayout(False)
        Me.GroupBox124.PerformLayout()
        Me.GroupBox123.ResumeLayout(False)
        Me.GroupBox123.PerformLayout()
        Me.GroupBox122.ResumeLayout(False)
        Me.GroupBox122.PerformLayout()
        Me.GroupBox121.ResumeLayout(False)
        Me.GroupBox121.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.GroupBox219.ResumeLayout(False)
        Me.GroupBox158.ResumeLayout(False)
        Me.GroupBox158.PerformLayout()
        Me.GroupBox193.ResumeLayout(False)
        Me.GroupBox120.ResumeLayout(False)
        Me.GroupBox120.PerformLayout()
        Me.GroupBox154.ResumeLayout(False)
        Me.GroupBox154.PerformLayout()
        Me.GroupBox192.ResumeLayout(False)
        Me.GroupBox192.PerformLayout()
        Me.GroupBox198.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox194.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox191.ResumeLayout(False)
        Me.GroupBox191.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox190.ResumeLayout(False)
        Me.GroupBox190.PerformLayout()
        Me.GroupBox189.ResumeLayout(False)
        Me.GroupBox189.PerformLayout()
        Me.GroupBox187.ResumeLayout(False)
        Me.GroupBox187.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.GroupBox168.ResumeLayout(False)
        Me.GroupBox168.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox166.ResumeLayout(False)
        Me.GroupBox166.PerformLayout()
        Me.GroupBox169.ResumeLayout(False)
        Me.GroupBox169.PerformLayout()
        Me.GroupBox167.ResumeLayout(False)
        Me.GroupBox167.PerformLayout()
        Me.GroupBox119.ResumeLayout(False)
        Me.GroupBox119.PerformLayout()
        Me.GroupBox118.ResumeLayout(False)
        Me.GroupBox118.PerformLayout()
        Me.GroupBox117.ResumeLayout(False)
        Me.GroupBox117.PerformLayout()
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage15.PerformLayout()
        Me.GroupBox210.ResumeLayout(False)
        CType(Me.DataGridView11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox209.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TabControl4.ResumeLayout(False)
        Me.TabPage12.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox149.ResumeLayout(False)
        Me.GroupBox149.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox56.ResumeLayout(False)
        Me.GroupBox56.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DataGridView8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox51.ResumeLayout(False)
        Me.GroupBox54.ResumeLayout(False)
        Me.GroupBox54.PerformLayout()
        Me.GroupBox57.ResumeLayout(False)
        Me.GroupBox57.PerformLayout()
        Me.GroupBox58.ResumeLayout(False)
        Me.GroupBox58.PerformLayout()
        Me.GroupBox113.ResumeLayout(False)
        Me.GroupBox113.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
