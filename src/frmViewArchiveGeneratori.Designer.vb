<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmViewArchiveGeneratori
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DescrizioneLabel As System.Windows.Forms.Label
        Dim NoteLabel As System.Windows.Forms.Label
        Dim MarcaLabel As System.Windows.Forms.Label
        Dim ModelloLabel As System.Windows.Forms.Label
        Dim TipoLabel As System.Windows.Forms.Label
        Dim PotenzaLabel As System.Windows.Forms.Label
        Dim PdLabel As System.Windows.Forms.Label
        Dim PfLabel As System.Windows.Forms.Label
        Dim PfbsLabel As System.Windows.Forms.Label
        Dim RTU100Label As System.Windows.Forms.Label
        Dim RTU30Label As System.Windows.Forms.Label
        Dim PBrucLabel As System.Windows.Forms.Label
        Dim TFluidoLabel As System.Windows.Forms.Label
        Dim FluidoLabel As System.Windows.Forms.Label
        Dim CombustibileLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmViewArchiveGeneratori))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbArchivioNuovoOggetto = New System.Windows.Forms.ToolStripButton
        Me.tsbArchivioSalvaOggetto = New System.Windows.Forms.ToolStripButton
        Me.tsbArchivioSalvaTutto = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbArchivioEsporta = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbArchivioImpostaPagina = New System.Windows.Forms.ToolStripButton
        Me.tsbArchivioAnteprima = New System.Windows.Forms.ToolStripButton
        Me.tsbArchivioStampa = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbModificaAnnulla = New System.Windows.Forms.ToolStripButton
        Me.tsbModificaRipeti = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbModificaCopia = New System.Windows.Forms.ToolStripButton
        Me.tsbModificaTaglia = New System.Windows.Forms.ToolStripButton
        Me.tsbModificaIncolla = New System.Windows.Forms.ToolStripButton
        Me.tsbModificaElimina = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.tsTextBoxModificaTrova = New System.Windows.Forms.ToolStripTextBox
        Me.tsbModificaTrova = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.BdsGeneratori = New BEES.bdsGeneratori
        Me.TbGeneratoriBindingSource = New ArchivioBindingSource(Me.components)
        Me.TbGeneratoriTableAdapter = New BEES.bdsGeneratoriTableAdapters.tbGeneratoriTableAdapter
        Me.TbGeneratoriComboBox = New System.Windows.Forms.ComboBox
        Me.NoteRichTextBox = New System.Windows.Forms.RichTextBox
        Me.MarcaTextBox = New System.Windows.Forms.TextBox
        Me.ModelloTextBox = New System.Windows.Forms.TextBox
        Me.PotenzaTextBox = New System.Windows.Forms.TextBox
        Me.PdTextBox = New System.Windows.Forms.TextBox
        Me.PfTextBox = New System.Windows.Forms.TextBox
        Me.PfbsTextBox = New System.Windows.Forms.TextBox
        Me.RTU100TextBox = New System.Windows.Forms.TextBox
        Me.RTU30TextBox = New System.Windows.Forms.TextBox
        Me.PBrucTextBox = New System.Windows.Forms.TextBox
        Me.TFluidoTextBox = New System.Windows.Forms.TextBox
        Me.TipoComboBox = New System.Windows.Forms.ComboBox
        Me.FluidoComboBox = New System.Windows.Forms.ComboBox
        Me.CombustibileComboBox = New System.Windows.Forms.ComboBox
        Me.ID_CALDAIATextBox = New System.Windows.Forms.TextBox
        DescrizioneLabel = New System.Windows.Forms.Label
        NoteLabel = New System.Windows.Forms.Label
        MarcaLabel = New System.Windows.Forms.Label
        ModelloLabel = New System.Windows.Forms.Label
        TipoLabel = New System.Windows.Forms.Label
        PotenzaLabel = New System.Windows.Forms.Label
        PdLabel = New System.Windows.Forms.Label
        PfLabel = New System.Windows.Forms.Label
        PfbsLabel = New System.Windows.Forms.Label
        RTU100Label = New System.Windows.Forms.Label
        RTU30Label = New System.Windows.Forms.Label
        PBrucLabel = New System.Windows.Forms.Label
        TFluidoLabel = New System.Windows.Forms.Label
        FluidoLabel = New System.Windows.Forms.Label
        CombustibileLabel = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label
        Label3 = New System.Windows.Forms.Label
        Label4 = New System.Windows.Forms.Label
        Label5 = New System.Windows.Forms.Label
        Label6 = New System.Windows.Forms.Label
        Label7 = New System.Windows.Forms.Label
        Label8 = New System.Windows.Forms.Label
        Me.ToolStrip1.SuspendLayout()
        CType(Me.BdsGeneratori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbGeneratoriBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DescrizioneLabel
        '
        DescrizioneLabel.AutoSize = True
        DescrizioneLabel.Location = New System.Drawing.Point(53, 45)
        DescrizioneLabel.Name = "DescrizioneLabel"
        DescrizioneLabel.Size = New System.Drawing.Size(66, 13)
        DescrizioneLabel.TabIndex = 22
        DescrizioneLabel.Text = "Generatore :"
        DescrizioneLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NoteLabel
        '
        NoteLabel.AutoSize = True
        NoteLabel.Location = New System.Drawing.Point(86, 301)
        NoteLabel.Name = "NoteLabel"
        NoteLabel.Size = New System.Drawing.Size(33, 13)
        NoteLabel.TabIndex = 23
        NoteLabel.Text = "Note:"
        NoteLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MarcaLabel
        '
        MarcaLabel.AutoSize = True
        MarcaLabel.Location = New System.Drawing.Point(79, 77)
        MarcaLabel.Name = "MarcaLabel"
        MarcaLabel.Size = New System.Drawing.Size(40, 13)
        MarcaLabel.TabIndex = 25
        MarcaLabel.Text = "Marca:"
        MarcaLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ModelloLabel
        '
        ModelloLabel.AutoSize = True
        ModelloLabel.Location = New System.Drawing.Point(365, 79)
        ModelloLabel.Name = "ModelloLabel"
        ModelloLabel.Size = New System.Drawing.Size(47, 13)
        ModelloLabel.TabIndex = 26
        ModelloLabel.Text = "Modello:"
        ModelloLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TipoLabel
        '
        TipoLabel.AutoSize = True
        TipoLabel.Location = New System.Drawing.Point(32, 109)
        TipoLabel.Name = "TipoLabel"
        TipoLabel.Size = New System.Drawing.Size(87, 13)
        TipoLabel.TabIndex = 27
        TipoLabel.Text = "Tipo Generatore:"
        TipoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PotenzaLabel
        '
        PotenzaLabel.AutoSize = True
        PotenzaLabel.Location = New System.Drawing.Point(28, 143)
        PotenzaLabel.Name = "PotenzaLabel"
        PotenzaLabel.Size = New System.Drawing.Size(91, 13)
        PotenzaLabel.TabIndex = 28
        PotenzaLabel.Text = "Potenza U. Nom.:"
        PotenzaLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PdLabel
        '
        PdLabel.AutoSize = True
        PdLabel.Location = New System.Drawing.Point(389, 210)
        PdLabel.Name = "PdLabel"
        PdLabel.Size = New System.Drawing.Size(23, 13)
        PdLabel.TabIndex = 29
        PdLabel.Text = "Pd:"
        PdLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        PdLabel.Visible = False
        '
        'PfLabel
        '
        PfLabel.AutoSize = True
        PfLabel.Location = New System.Drawing.Point(392, 193)
        PfLabel.Name = "PfLabel"
        PfLabel.Size = New System.Drawing.Size(20, 13)
        PfLabel.TabIndex = 30
        PfLabel.Text = "Pf:"
        PfLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        PfLabel.Visible = False
        '
        'PfbsLabel
        '
        PfbsLabel.AutoSize = True
        PfbsLabel.Location = New System.Drawing.Point(381, 174)
        PfbsLabel.Name = "PfbsLabel"
        PfbsLabel.Size = New System.Drawing.Size(31, 13)
        PfbsLabel.TabIndex = 31
        PfbsLabel.Text = "Pfbs:"
        PfbsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        PfbsLabel.Visible = False
        '
        'RTU100Label
        '
        RTU100Label.AutoSize = True
        RTU100Label.Location = New System.Drawing.Point(24, 173)
        RTU100Label.Name = "RTU100Label"
        RTU100Label.Size = New System.Drawing.Size(95, 13)
        RTU100Label.TabIndex = 32
        RTU100Label.Text = "Rend. Utile 100% :"
        RTU100Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RTU30Label
        '
        RTU30Label.AutoSize = True
        RTU30Label.Location = New System.Drawing.Point(30, 205)
        RTU30Label.Name = "RTU30Label"
        RTU30Label.Size = New System.Drawing.Size(89, 13)
        RTU30Label.TabIndex = 33
        RTU30Label.Text = "Rend. Utile  30 %"
        RTU30Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PBrucLabel
        '
        PBrucLabel.AutoSize = True
        PBrucLabel.Location = New System.Drawing.Point(318, 142)
        PBrucLabel.Name = "PBrucLabel"
        PBrucLabel.Size = New System.Drawing.Size(94, 13)
        PBrucLabel.TabIndex = 34
        PBrucLabel.Text = "Pot. Elett. Ausiliari:"
        PBrucLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TFluidoLabel
        '
        TFluidoLabel.AutoSize = True
        TFluidoLabel.Location = New System.Drawing.Point(306, 238)
        TFluidoLabel.Name = "TFluidoLabel"
        TFluidoLabel.Size = New System.Drawing.Size(106, 13)
        TFluidoLabel.TabIndex = 35
        TFluidoLabel.Text = "Temp. Termovettore:"
        TFluidoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FluidoLabel
        '
        FluidoLabel.AutoSize = True
        FluidoLabel.Location = New System.Drawing.Point(46, 239)
        FluidoLabel.Name = "FluidoLabel"
        FluidoLabel.Size = New System.Drawing.Size(73, 13)
        FluidoLabel.TabIndex = 36
        FluidoLabel.Text = "Termovettore:"
        FluidoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CombustibileLabel
        '
        CombustibileLabel.AutoSize = True
        CombustibileLabel.Location = New System.Drawing.Point(50, 269)
        CombustibileLabel.Name = "CombustibileLabel"
        CombustibileLabel.Size = New System.Drawing.Size(69, 13)
        CombustibileLabel.TabIndex = 37
        CombustibileLabel.Text = "Combustibile:"
        CombustibileLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Label1.Location = New System.Drawing.Point(233, 143)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(47, 13)
        Label1.TabIndex = 39
        Label1.Text = "[KW]"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Label2.Location = New System.Drawing.Point(524, 214)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(47, 13)
        Label2.TabIndex = 40
        Label2.Text = "RTU100:"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label2.Visible = False
        '
        'Label3
        '
        Label3.Location = New System.Drawing.Point(524, 194)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(47, 13)
        Label3.TabIndex = 41
        Label3.Text = "RTU100:"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label3.Visible = False
        '
        'Label4
        '
        Label4.Location = New System.Drawing.Point(524, 178)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(47, 13)
        Label4.TabIndex = 42
        Label4.Text = "RTU100:"
        Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Label4.Visible = False
        '
        'Label5
        '
        Label5.Location = New System.Drawing.Point(233, 173)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(47, 17)
        Label5.TabIndex = 43
        Label5.Text = "[%]"
        Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Label6.Location = New System.Drawing.Point(233, 205)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(47, 17)
        Label6.TabIndex = 44
        Label6.Text = "[%]"
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Label7.Location = New System.Drawing.Point(524, 140)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(26, 18)
        Label7.TabIndex = 45
        Label7.Text = "[W]"
        Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Label8.Location = New System.Drawing.Point(524, 235)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(47, 20)
        Label8.TabIndex = 46
        Label8.Text = "[°C]"
        Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbArchivioNuovoOggetto, Me.tsbArchivioSalvaOggetto, Me.tsbArchivioSalvaTutto, Me.ToolStripSeparator7, Me.tsbArchivioEsporta, Me.ToolStripSeparator8, Me.tsbArchivioImpostaPagina, Me.tsbArchivioAnteprima, Me.tsbArchivioStampa, Me.ToolStripSeparator9, Me.tsbModificaAnnulla, Me.tsbModificaRipeti, Me.ToolStripSeparator10, Me.tsbModificaCopia, Me.tsbModificaTaglia, Me.tsbModificaIncolla, Me.tsbModificaElimina, Me.ToolStripSeparator11, Me.tsTextBoxModificaTrova, Me.tsbModificaTrova, Me.ToolStripSeparator12})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(666, 25)
        Me.ToolStrip1.TabIndex = 21
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbArchivioNuovoOggetto
        '
        Me.tsbArchivioNuovoOggetto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbArchivioNuovoOggetto.Image = CType(resources.GetObject("tsbArchivioNuovoOggetto.Image"), System.Drawing.Image)
        Me.tsbArchivioNuovoOggetto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbArchivioNuovoOggetto.Name = "tsbArchivioNuovoOggetto"
        Me.tsbArchivioNuovoOggetto.Size = New System.Drawing.Size(23, 22)
        Me.tsbArchivioNuovoOggetto.Text = "Nuovo Generatore"
        '
        'tsbArchivioSalvaOggetto
        '
        Me.tsbArchivioSalvaOggetto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbArchivioSalvaOggetto.Image = CType(resources.GetObject("tsbArchivioSalvaOggetto.Image"), System.Drawing.Image)
        Me.tsbArchivioSalvaOggetto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbArchivioSalvaOggetto.Name = "tsbArchivioSalvaOggetto"
        Me.tsbArchivioSalvaOggetto.Size = New System.Drawing.Size(23, 22)
        Me.tsbArchivioSalvaOggetto.Text = "Salva Generatore"
        Me.tsbArchivioSalvaOggetto.Visible = False
        '
        'tsbArchivioSalvaTutto
        '
        Me.tsbArchivioSalvaTutto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbArchivioSalvaTutto.Image = CType(resources.GetObject("tsbArchivioSalvaTutto.Image"), System.Drawing.Image)
        Me.tsbArchivioSalvaTutto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbArchivioSalvaTutto.Name = "tsbArchivioSalvaTutto"
        Me.tsbArchivioSalvaTutto.Size = New System.Drawing.Size(23, 22)
        Me.tsbArchivioSalvaTutto.Text = "Salva tutto"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'tsbArchivioEsporta
        '
        Me.tsbArchivioEsporta.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbArchivioEsporta.Image = CType(resources.GetObject("tsbArchivioEsporta.Image"), System.Drawing.Image)
        Me.tsbArchivioEsporta.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbArchivioEsporta.Name = "tsbArchivioEsporta"
        Me.tsbArchivioEsporta.Size = New System.Drawing.Size(23, 22)
        Me.tsbArchivioEsporta.Text = "Esporta Generatore"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator8.Visible = False
        '
        'tsbArchivioImpostaPagina
        '
        Me.tsbArchivioImpostaPagina.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbArchivioImpostaPagina.Image = CType(resources.GetObject("tsbArchivioImpostaPagina.Image"), System.Drawing.Image)
        Me.tsbArchivioImpostaPagina.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbArchivioImpostaPagina.Name = "tsbArchivioImpostaPagina"
        Me.tsbArchivioImpostaPagina.Size = New System.Drawing.Size(23, 22)
        Me.tsbArchivioImpostaPagina.Text = "Imposta pagina"
        Me.tsbArchivioImpostaPagina.Visible = False
        '
        'tsbArchivioAnteprima
        '
        Me.tsbArchivioAnteprima.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbArchivioAnteprima.Image = CType(resources.GetObject("tsbArchivioAnteprima.Image"), System.Drawing.Image)
        Me.tsbArchivioAnteprima.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbArchivioAnteprima.Name = "tsbArchivioAnteprima"
        Me.tsbArchivioAnteprima.Size = New System.Drawing.Size(23, 22)
        Me.tsbArchivioAnteprima.Text = "Anteprima"
        Me.tsbArchivioAnteprima.Visible = False
        '
        'tsbArchivioStampa
        '
        Me.tsbArchivioStampa.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbArchivioStampa.Image = CType(resources.GetObject("tsbArchivioStampa.Image"), System.Drawing.Image)
        Me.tsbArchivioStampa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbArchivioStampa.Name = "tsbArchivioStampa"
        Me.tsbArchivioStampa.Size = New System.Drawing.Size(23, 22)
        Me.tsbArchivioStampa.Text = "Stampa"
        Me.tsbArchivioStampa.Visible = False
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'tsbModificaAnnulla
        '
        Me.tsbModificaAnnulla.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbModificaAnnulla.Image = CType(resources.GetObject("tsbModificaAnnulla.Image"), System.Drawing.Image)
        Me.tsbModificaAnnulla.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbModificaAnnulla.Name = "tsbModificaAnnulla"
        Me.tsbModificaAnnulla.Size = New System.Drawing.Size(23, 22)
        Me.tsbModificaAnnulla.Text = "Annulla"
        Me.tsbModificaAnnulla.Visible = False
        '
        'tsbModificaRipeti
        '
        Me.tsbModificaRipeti.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbModificaRipeti.Image = CType(resources.GetObject("tsbModificaRipeti.Image"), System.Drawing.Image)
        Me.tsbModificaRipeti.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbModificaRipeti.Name = "tsbModificaRipeti"
        Me.tsbModificaRipeti.Size = New System.Drawing.Size(23, 22)
        Me.tsbModificaRipeti.Text = "Ripeti"
        Me.tsbModificaRipeti.Visible = False
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator10.Visible = False
        '
        'tsbModificaCopia
        '
        Me.tsbModificaCopia.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbModificaCopia.Image = CType(resources.GetObject("tsbModificaCopia.Image"), System.Drawing.Image)
        Me.tsbModificaCopia.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbModificaCopia.Name = "tsbModificaCopia"
        Me.tsbModificaCopia.Size = New System.Drawing.Size(23, 22)
        Me.tsbModificaCopia.Text = "Copia"
        '
        'tsbModificaTaglia
        '
        Me.tsbModificaTaglia.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbModificaTaglia.Image = CType(resources.GetObject("tsbModificaTaglia.Image"), System.Drawing.Image)
        Me.tsbModificaTaglia.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbModificaTaglia.Name = "tsbModificaTaglia"
        Me.tsbModificaTaglia.Size = New System.Drawing.Size(23, 22)
        Me.tsbModificaTaglia.Text = "Taglia"
        '
        'tsbModificaIncolla
        '
        Me.tsbModificaIncolla.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbModificaIncolla.Image = CType(resources.GetObject("tsbModificaIncolla.Image"), System.Drawing.Image)
        Me.tsbModificaIncolla.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbModificaIncolla.Name = "tsbModificaIncolla"
        Me.tsbModificaIncolla.Size = New System.Drawing.Size(23, 22)
        Me.tsbModificaIncolla.Text = "Incolla"
        '
        'tsbModificaElimina
        '
        Me.tsbModificaElimina.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbModificaElimina.Image = CType(resources.GetObject("tsbModificaElimina.Image"), System.Drawing.Image)
        Me.tsbModificaElimina.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbModificaElimina.Name = "tsbModificaElimina"
        Me.tsbModificaElimina.Size = New System.Drawing.Size(23, 22)
        Me.tsbModificaElimina.Text = "Cancella"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'tsTextBoxModificaTrova
        '
        Me.tsTextBoxModificaTrova.Name = "tsTextBoxModificaTrova"
        Me.tsTextBoxModificaTrova.Size = New System.Drawing.Size(100, 25)
        Me.tsTextBoxModificaTrova.Visible = False
        '
        'tsbModificaTrova
        '
        Me.tsbModificaTrova.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbModificaTrova.Image = CType(resources.GetObject("tsbModificaTrova.Image"), System.Drawing.Image)
        Me.tsbModificaTrova.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbModificaTrova.Name = "tsbModificaTrova"
        Me.tsbModificaTrova.Size = New System.Drawing.Size(23, 22)
        Me.tsbModificaTrova.Text = "Cerca nell'archivio"
        Me.tsbModificaTrova.Visible = False
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator12.Visible = False
        '
        'BdsGeneratori
        '
        Me.BdsGeneratori.DataSetName = "bdsGeneratori"
        Me.BdsGeneratori.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TbGeneratoriBindingSource
        '
        Me.TbGeneratoriBindingSource.DataMember = "tbGeneratori"
        Me.TbGeneratoriBindingSource.DataSource = Me.BdsGeneratori
        '
        'TbGeneratoriTableAdapter
        '
        Me.TbGeneratoriTableAdapter.ClearBeforeFill = True
        '
        'TbGeneratoriComboBox
        '
        Me.TbGeneratoriComboBox.DataSource = Me.TbGeneratoriBindingSource
        Me.TbGeneratoriComboBox.DisplayMember = "Descrizione"
        Me.TbGeneratoriComboBox.Location = New System.Drawing.Point(127, 43)
        Me.TbGeneratoriComboBox.Name = "TbGeneratoriComboBox"
        Me.TbGeneratoriComboBox.Size = New System.Drawing.Size(451, 21)
        Me.TbGeneratoriComboBox.TabIndex = 23
        Me.TbGeneratoriComboBox.TabStop = False
        Me.TbGeneratoriComboBox.ValueMember = "ID_CALDAIA"
        '
        'NoteRichTextBox
        '
        Me.NoteRichTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbGeneratoriBindingSource, "Note", True))
        Me.NoteRichTextBox.Location = New System.Drawing.Point(127, 301)
        Me.NoteRichTextBox.Name = "NoteRichTextBox"
        Me.NoteRichTextBox.Size = New System.Drawing.Size(451, 96)
        Me.NoteRichTextBox.TabIndex = 25
        Me.NoteRichTextBox.TabStop = False
        Me.NoteRichTextBox.Text = ""
        '
        'MarcaTextBox
        '
        Me.MarcaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbGeneratoriBindingSource, "Marca", True))
        Me.MarcaTextBox.Location = New System.Drawing.Point(127, 76)
        Me.MarcaTextBox.Name = "MarcaTextBox"
        Me.MarcaTextBox.Size = New System.Drawing.Size(160, 20)
        Me.MarcaTextBox.TabIndex = 26
        Me.MarcaTextBox.TabStop = False
        '
        'ModelloTextBox
        '
        Me.ModelloTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbGeneratoriBindingSource, "Modello", True))
        Me.ModelloTextBox.Location = New System.Drawing.Point(418, 76)
        Me.ModelloTextBox.Name = "ModelloTextBox"
        Me.ModelloTextBox.Size = New System.Drawing.Size(160, 20)
        Me.ModelloTextBox.TabIndex = 27
        Me.ModelloTextBox.TabStop = False
        '
        'PotenzaTextBox
        '
        Me.PotenzaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbGeneratoriBindingSource, "Potenza", True))
        Me.PotenzaTextBox.Location = New System.Drawing.Point(127, 139)
        Me.PotenzaTextBox.Name = "PotenzaTextBox"
        Me.PotenzaTextBox.Size = New System.Drawing.Size(100, 20)
        Me.PotenzaTextBox.TabIndex = 29
        Me.PotenzaTextBox.TabStop = False
        '
        'PdTextBox
        '
        Me.PdTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbGeneratoriBindingSource, "Pd", True))
        Me.PdTextBox.Location = New System.Drawing.Point(418, 207)
        Me.PdTextBox.Name = "PdTextBox"
        Me.PdTextBox.Size = New System.Drawing.Size(100, 20)
        Me.PdTextBox.TabIndex = 30
        Me.PdTextBox.TabStop = False
        Me.PdTextBox.Visible = False
        '
        'PfTextBox
        '
        Me.PfTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbGeneratoriBindingSource, "Pf", True))
        Me.PfTextBox.Location = New System.Drawing.Point(418, 190)
        Me.PfTextBox.Name = "PfTextBox"
        Me.PfTextBox.Size = New System.Drawing.Size(100, 20)
        Me.PfTextBox.TabIndex = 31
        Me.PfTextBox.TabStop = False
        Me.PfTextBox.Visible = False
        '
        'PfbsTextBox
        '
        Me.PfbsTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbGeneratoriBindingSource, "Pfbs", True))
        Me.PfbsTextBox.Location = New System.Drawing.Point(418, 171)
        Me.PfbsTextBox.Name = "PfbsTextBox"
        Me.PfbsTextBox.Size = New System.Drawing.Size(100, 20)
        Me.PfbsTextBox.TabIndex = 32
        Me.PfbsTextBox.TabStop = False
        Me.PfbsTextBox.Visible = False
        '
        'RTU100TextBox
        '
        Me.RTU100TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbGeneratoriBindingSource, "RTU100", True))
        Me.RTU100TextBox.Location = New System.Drawing.Point(127, 171)
        Me.RTU100TextBox.Name = "RTU100TextBox"
        Me.RTU100TextBox.Size = New System.Drawing.Size(100, 20)
        Me.RTU100TextBox.TabIndex = 33
        Me.RTU100TextBox.TabStop = False
        '
        'RTU30TextBox
        '
        Me.RTU30TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbGeneratoriBindingSource, "RTU30", True))
        Me.RTU30TextBox.Location = New System.Drawing.Point(127, 203)
        Me.RTU30TextBox.Name = "RTU30TextBox"
        Me.RTU30TextBox.Size = New System.Drawing.Size(100, 20)
        Me.RTU30TextBox.TabIndex = 34
        Me.RTU30TextBox.TabStop = False
        '
        'PBrucTextBox
        '
        Me.PBrucTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbGeneratoriBindingSource, "PBruc", True))
        Me.PBrucTextBox.Location = New System.Drawing.Point(418, 139)
        Me.PBrucTextBox.Name = "PBrucTextBox"
        Me.PBrucTextBox.Size = New System.Drawing.Size(100, 20)
        Me.PBrucTextBox.TabIndex = 35
        Me.PBrucTextBox.TabStop = False
        '
        'TFluidoTextBox
        '
        Me.TFluidoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbGeneratoriBindingSource, "TFluido", True))
        Me.TFluidoTextBox.Location = New System.Drawing.Point(418, 235)
        Me.TFluidoTextBox.Name = "TFluidoTextBox"
        Me.TFluidoTextBox.Size = New System.Drawing.Size(100, 20)
        Me.TFluidoTextBox.TabIndex = 36
        Me.TFluidoTextBox.TabStop = False
        '
        'TipoComboBox
        '
        Me.TipoComboBox.FormattingEnabled = True
        Me.TipoComboBox.Location = New System.Drawing.Point(127, 105)
        Me.TipoComboBox.Name = "TipoComboBox"
        Me.TipoComboBox.Size = New System.Drawing.Size(160, 21)
        Me.TipoComboBox.TabIndex = 47
        Me.TipoComboBox.TabStop = False
        '
        'FluidoComboBox
        '
        Me.FluidoComboBox.FormattingEnabled = True
        Me.FluidoComboBox.Location = New System.Drawing.Point(127, 235)
        Me.FluidoComboBox.Name = "FluidoComboBox"
        Me.FluidoComboBox.Size = New System.Drawing.Size(160, 21)
        Me.FluidoComboBox.TabIndex = 48
        Me.FluidoComboBox.TabStop = False
        '
        'CombustibileComboBox
        '
        Me.CombustibileComboBox.FormattingEnabled = True
        Me.CombustibileComboBox.Location = New System.Drawing.Point(127, 267)
        Me.CombustibileComboBox.Name = "CombustibileComboBox"
        Me.CombustibileComboBox.Size = New System.Drawing.Size(160, 21)
        Me.CombustibileComboBox.TabIndex = 49
        Me.CombustibileComboBox.TabStop = False
        '
        'ID_CALDAIATextBox
        '
        Me.ID_CALDAIATextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbGeneratoriBindingSource, "ID_CALDAIA", True))
        Me.ID_CALDAIATextBox.Location = New System.Drawing.Point(612, 377)
        Me.ID_CALDAIATextBox.Name = "ID_CALDAIATextBox"
        Me.ID_CALDAIATextBox.Size = New System.Drawing.Size(21, 20)
        Me.ID_CALDAIATextBox.TabIndex = 50
        Me.ID_CALDAIATextBox.TabStop = False
        '
        'frmViewArchiveGeneratori
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(666, 423)
        Me.Controls.Add(Me.ID_CALDAIATextBox)
        Me.Controls.Add(Me.CombustibileComboBox)
        Me.Controls.Add(Me.FluidoComboBox)
        Me.Controls.Add(Me.TipoComboBox)
        Me.Controls.Add(Label8)
        Me.Controls.Add(Label7)
        Me.Controls.Add(Label6)
        Me.Controls.Add(Label5)
        Me.Controls.Add(Label4)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Label1)
        Me.Controls.Add(CombustibileLabel)
        Me.Controls.Add(FluidoLabel)
        Me.Controls.Add(TFluidoLabel)
        Me.Controls.Add(Me.TFluidoTextBox)
        Me.Controls.Add(PBrucLabel)
        Me.Controls.Add(Me.PBrucTextBox)
        Me.Controls.Add(RTU30Label)
        Me.Controls.Add(Me.RTU30TextBox)
        Me.Controls.Add(RTU100Label)
        Me.Controls.Add(Me.RTU100TextBox)
        Me.Controls.Add(PfbsLabel)
        Me.Controls.Add(Me.PfbsTextBox)
        Me.Controls.Add(PfLabel)
        Me.Controls.Add(Me.PfTextBox)
        Me.Controls.Add(PdLabel)
        Me.Controls.Add(Me.PdTextBox)
        Me.Controls.Add(PotenzaLabel)
        Me.Controls.Add(Me.PotenzaTextBox)
        Me.Controls.Add(TipoLabel)
        Me.Controls.Add(ModelloLabel)
        Me.Controls.Add(Me.ModelloTextBox)
        Me.Controls.Add(MarcaLabel)
        Me.Controls.Add(Me.MarcaTextBox)
        Me.Controls.Add(Me.NoteRichTextBox)
        Me.Controls.Add(NoteLabel)
        Me.Controls.Add(Me.TbGeneratoriComboBox)
        Me.Controls.Add(DescrizioneLabel)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "frmViewArchiveGeneratori"
        Me.Text = "Archivio Generatori"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.BdsGeneratori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbGeneratoriBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbArchivioNuovoOggetto As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbArchivioSalvaOggetto As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbArchivioSalvaTutto As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbArchivioEsporta As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbArchivioImpostaPagina As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbArchivioAnteprima As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbArchivioStampa As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbModificaAnnulla As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbModificaRipeti As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbModificaCopia As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbModificaTaglia As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbModificaIncolla As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbModificaElimina As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsTextBoxModificaTrova As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tsbModificaTrova As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BdsGeneratori As BEES.bdsGeneratori
    Friend WithEvents TbGeneratoriBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TbGeneratoriTableAdapter As BEES.bdsGeneratoriTableAdapters.tbGeneratoriTableAdapter
    Friend WithEvents TbGeneratoriComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents NoteRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents MarcaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ModelloTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PotenzaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PfTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PfbsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RTU100TextBox As System.Windows.Forms.TextBox
    Friend WithEvents RTU30TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PBrucTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TFluidoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TipoComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents FluidoComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CombustibileComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ID_CALDAIATextBox As System.Windows.Forms.TextBox
End Class
