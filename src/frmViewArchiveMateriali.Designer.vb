Partial Class frmViewArchiveMateriali
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DESCRIZIONE_AGGLabel As System.Windows.Forms.Label
        Dim PERMEABILITALabel As System.Windows.Forms.Label
        Dim CALORE_SPECIFICOLabel As System.Windows.Forms.Label
        Dim DENSITALabel As System.Windows.Forms.Label
        Dim LAMBDALabel As System.Windows.Forms.Label
        Dim CATEGORIALabel As System.Windows.Forms.Label
        Dim STATO_AGGREGAZIONELabel As System.Windows.Forms.Label
        Dim NOMELabel As System.Windows.Forms.Label
        Dim LAMBDALabel1 As System.Windows.Forms.Label
        Dim DENSITALabel1 As System.Windows.Forms.Label
        Dim CALORE_SPECIFICOLabel1 As System.Windows.Forms.Label
        Dim PERMEABILITALabel1 As System.Windows.Forms.Label
        Dim CODICE_UNILabel As System.Windows.Forms.Label
        Dim DESCRLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmViewArchiveMateriali))
        Me.RightToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.LeftToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.BottomToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.TopToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.tsmiArchivio = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiArchivioNuovoTipo = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiArchivioNuovoOggetto = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiArchivioSalvaOggetto = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiArchivioSalvaTutto = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiArchivioEsporta = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiArchivioImpostaPagina = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiArchivioAnteprima = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiArchivioStampa = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiArchivioEsci = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiModifica = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiModificaAnnulla = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiModificaRipeti = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiModificaCopia = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiModificaTaglia = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiModificaIncolla = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiModificaElimina = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiModificaTrova = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiVisualizza = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiVisualizzaMinima = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiVisualizzaStandard = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiVisualizzaDettagli = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbArchivioNuovoTipo = New System.Windows.Forms.ToolStripButton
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
        Me.spcArchivioAndItem = New System.Windows.Forms.SplitContainer
        Me.spcArchivioAndDettagli = New System.Windows.Forms.SplitContainer
        Me.spcCategorieAndMateriali = New System.Windows.Forms.SplitContainer
        Me.lbViewArchivioCategorie = New System.Windows.Forms.ListBox
        Me.TbTipoMaterialiBindingSource = New ArchivioBindingSource(Me.components)
        Me.BdsTipiMateriali = New bdsTipiMateriali
        Me.lbViewArchivioMateriali = New System.Windows.Forms.ListBox
        Me.TbMaterialiBindingSource = New ArchivioBindingSource(Me.components)
        Me.BdsMateriali = New bdsMateriali
        Me.panDettagliItem = New System.Windows.Forms.Panel
        Me.lUnMisDMaterialiPermeabilita = New System.Windows.Forms.Label
        Me.lUnMisDMaterialiCalSpec = New System.Windows.Forms.Label
        Me.lUnMisDMaterialiDensita = New System.Windows.Forms.Label
        Me.lUnMisDMaterialiLambda = New System.Windows.Forms.Label
        Me.PERMEABILITALabel2 = New System.Windows.Forms.Label
        Me.CALORE_SPECIFICOLabel2 = New System.Windows.Forms.Label
        Me.DENSITALabel2 = New System.Windows.Forms.Label
        Me.LAMBDALabel2 = New System.Windows.Forms.Label
        Me.NOMELabel2 = New System.Windows.Forms.Label
        Me.panDettagliCategoria = New System.Windows.Forms.Panel
        Me.CATEGORIALabel2 = New System.Windows.Forms.Label
        Me.panelDettagliCategoria = New System.Windows.Forms.Panel
        Me.labelPanelCategoria = New System.Windows.Forms.Label
        Me.CATEGORIATextBox = New System.Windows.Forms.TextBox
        Me.panelDettagliItem = New System.Windows.Forms.Panel
        Me.lUnMisMaterialiPermeabilita = New System.Windows.Forms.Label
        Me.lUnMisMaterialiCalSpec = New System.Windows.Forms.Label
        Me.lUnMisMaterialiDensita = New System.Windows.Forms.Label
        Me.lUnMisMaterialiLambda = New System.Windows.Forms.Label
        Me.DESCRTextBox = New System.Windows.Forms.TextBox
        Me.labelPanelItem = New System.Windows.Forms.Label
        Me.CODICE_UNITextBox = New System.Windows.Forms.TextBox
        Me.DESCRIZIONE_AGGRichTextBox = New System.Windows.Forms.RichTextBox
        Me.PERMEABILITATextBox = New System.Windows.Forms.TextBox
        Me.CALORE_SPECIFICOTextBox = New System.Windows.Forms.TextBox
        Me.DENSITATextBox = New System.Windows.Forms.TextBox
        Me.LAMBDATextBox = New System.Windows.Forms.TextBox
        Me.STATO_AGGREGAZIONETextBox = New System.Windows.Forms.TextBox
        Me.NOMETextBox = New System.Windows.Forms.TextBox
        Me.TbTipoMaterialiTableAdapter = New BEES.bdsTipiMaterialiTableAdapters.tbTipoMaterialiTableAdapter
        Me.TbMaterialiTableAdapter = New BEES.bdsMaterialiTableAdapters.tbMaterialiTableAdapter
        CODICE_UNILabel = New System.Windows.Forms.Label
        DESCRIZIONE_AGGLabel = New System.Windows.Forms.Label
        PERMEABILITALabel = New System.Windows.Forms.Label
        CALORE_SPECIFICOLabel = New System.Windows.Forms.Label
        DENSITALabel = New System.Windows.Forms.Label
        LAMBDALabel = New System.Windows.Forms.Label
        STATO_AGGREGAZIONELabel = New System.Windows.Forms.Label
        NOMELabel = New System.Windows.Forms.Label
        CATEGORIALabel = New System.Windows.Forms.Label
        LAMBDALabel1 = New System.Windows.Forms.Label
        DENSITALabel1 = New System.Windows.Forms.Label
        CALORE_SPECIFICOLabel1 = New System.Windows.Forms.Label
        PERMEABILITALabel1 = New System.Windows.Forms.Label
        DESCRLabel = New System.Windows.Forms.Label
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.spcArchivioAndItem.Panel1.SuspendLayout()
        Me.spcArchivioAndItem.Panel2.SuspendLayout()
        Me.spcArchivioAndItem.SuspendLayout()
        Me.spcArchivioAndDettagli.Panel1.SuspendLayout()
        Me.spcArchivioAndDettagli.Panel2.SuspendLayout()
        Me.spcArchivioAndDettagli.SuspendLayout()
        Me.spcCategorieAndMateriali.Panel1.SuspendLayout()
        Me.spcCategorieAndMateriali.Panel2.SuspendLayout()
        Me.spcCategorieAndMateriali.SuspendLayout()
        CType(Me.TbTipoMaterialiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BdsTipiMateriali, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbMaterialiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BdsMateriali, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panDettagliItem.SuspendLayout()
        Me.panDettagliCategoria.SuspendLayout()
        Me.panelDettagliCategoria.SuspendLayout()
        Me.panelDettagliItem.SuspendLayout()
        Me.SuspendLayout()
        '
        'CODICE_UNILabel
        '
        CODICE_UNILabel.AutoSize = True
        CODICE_UNILabel.Location = New System.Drawing.Point(28, 65)
        CODICE_UNILabel.Name = "CODICE_UNILabel"
        CODICE_UNILabel.Size = New System.Drawing.Size(62, 13)
        CODICE_UNILabel.TabIndex = 55
        CODICE_UNILabel.Text = "Codice UNI"
        '
        'DESCRIZIONE_AGGLabel
        '
        DESCRIZIONE_AGGLabel.AutoSize = True
        DESCRIZIONE_AGGLabel.Location = New System.Drawing.Point(28, 377)
        DESCRIZIONE_AGGLabel.Name = "DESCRIZIONE_AGGLabel"
        DESCRIZIONE_AGGLabel.Size = New System.Drawing.Size(30, 13)
        DESCRIZIONE_AGGLabel.TabIndex = 48
        DESCRIZIONE_AGGLabel.Text = "Note"
        '
        'PERMEABILITALabel
        '
        PERMEABILITALabel.AutoSize = True
        PERMEABILITALabel.Location = New System.Drawing.Point(27, 195)
        PERMEABILITALabel.Name = "PERMEABILITALabel"
        PERMEABILITALabel.Size = New System.Drawing.Size(64, 13)
        PERMEABILITALabel.TabIndex = 46
        PERMEABILITALabel.Text = "Permeabilità"
        '
        'CALORE_SPECIFICOLabel
        '
        CALORE_SPECIFICOLabel.AutoSize = True
        CALORE_SPECIFICOLabel.Location = New System.Drawing.Point(27, 169)
        CALORE_SPECIFICOLabel.Name = "CALORE_SPECIFICOLabel"
        CALORE_SPECIFICOLabel.Size = New System.Drawing.Size(82, 13)
        CALORE_SPECIFICOLabel.TabIndex = 44
        CALORE_SPECIFICOLabel.Text = "Calore specifico"
        '
        'DENSITALabel
        '
        DENSITALabel.AutoSize = True
        DENSITALabel.Location = New System.Drawing.Point(27, 143)
        DENSITALabel.Name = "DENSITALabel"
        DENSITALabel.Size = New System.Drawing.Size(43, 13)
        DENSITALabel.TabIndex = 42
        DENSITALabel.Text = "Densità"
        '
        'LAMBDALabel
        '
        LAMBDALabel.AutoSize = True
        LAMBDALabel.Location = New System.Drawing.Point(27, 117)
        LAMBDALabel.Name = "LAMBDALabel"
        LAMBDALabel.Size = New System.Drawing.Size(45, 13)
        LAMBDALabel.TabIndex = 34
        LAMBDALabel.Text = "Lambda"
        '
        'STATO_AGGREGAZIONELabel
        '
        STATO_AGGREGAZIONELabel.AutoSize = True
        STATO_AGGREGAZIONELabel.Location = New System.Drawing.Point(27, 269)
        STATO_AGGREGAZIONELabel.Name = "STATO_AGGREGAZIONELabel"
        STATO_AGGREGAZIONELabel.Size = New System.Drawing.Size(99, 13)
        STATO_AGGREGAZIONELabel.TabIndex = 32
        STATO_AGGREGAZIONELabel.Text = "Stato aggregazione"
        STATO_AGGREGAZIONELabel.Visible = False
        '
        'NOMELabel
        '
        NOMELabel.AutoSize = True
        NOMELabel.Location = New System.Drawing.Point(27, 38)
        NOMELabel.Name = "NOMELabel"
        NOMELabel.Size = New System.Drawing.Size(35, 13)
        NOMELabel.TabIndex = 30
        NOMELabel.Text = "Nome"
        '
        'CATEGORIALabel
        '
        CATEGORIALabel.AutoSize = True
        CATEGORIALabel.Location = New System.Drawing.Point(49, 38)
        CATEGORIALabel.Name = "CATEGORIALabel"
        CATEGORIALabel.Size = New System.Drawing.Size(35, 13)
        CATEGORIALabel.TabIndex = 31
        CATEGORIALabel.Text = "Nome"
        '
        'LAMBDALabel1
        '
        LAMBDALabel1.AutoSize = True
        LAMBDALabel1.Location = New System.Drawing.Point(5, 25)
        LAMBDALabel1.Name = "LAMBDALabel1"
        LAMBDALabel1.Size = New System.Drawing.Size(45, 13)
        LAMBDALabel1.TabIndex = 1
        LAMBDALabel1.Text = "Lambda"
        '
        'DENSITALabel1
        '
        DENSITALabel1.AutoSize = True
        DENSITALabel1.Location = New System.Drawing.Point(5, 38)
        DENSITALabel1.Name = "DENSITALabel1"
        DENSITALabel1.Size = New System.Drawing.Size(43, 13)
        DENSITALabel1.TabIndex = 7
        DENSITALabel1.Text = "Densità"
        '
        'CALORE_SPECIFICOLabel1
        '
        CALORE_SPECIFICOLabel1.AutoSize = True
        CALORE_SPECIFICOLabel1.Location = New System.Drawing.Point(5, 52)
        CALORE_SPECIFICOLabel1.Name = "CALORE_SPECIFICOLabel1"
        CALORE_SPECIFICOLabel1.Size = New System.Drawing.Size(82, 13)
        CALORE_SPECIFICOLabel1.TabIndex = 9
        CALORE_SPECIFICOLabel1.Text = "Calore specifico"
        '
        'PERMEABILITALabel1
        '
        PERMEABILITALabel1.AutoSize = True
        PERMEABILITALabel1.Location = New System.Drawing.Point(5, 66)
        PERMEABILITALabel1.Name = "PERMEABILITALabel1"
        PERMEABILITALabel1.Size = New System.Drawing.Size(64, 13)
        PERMEABILITALabel1.TabIndex = 11
        PERMEABILITALabel1.Text = "Permeabilità"
        '
        'DESCRLabel
        '
        DESCRLabel.AutoSize = True
        DESCRLabel.Location = New System.Drawing.Point(29, 92)
        DESCRLabel.Name = "DESCRLabel"
        DESCRLabel.Size = New System.Drawing.Size(62, 13)
        DESCRLabel.TabIndex = 58
        DESCRLabel.Text = "Descrizione"
        '
        'RightToolStripPanel
        '
        Me.RightToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.RightToolStripPanel.Name = "RightToolStripPanel"
        Me.RightToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RightToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.RightToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'LeftToolStripPanel
        '
        Me.LeftToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.LeftToolStripPanel.Name = "LeftToolStripPanel"
        Me.LeftToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.LeftToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.LeftToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'BottomToolStripPanel
        '
        Me.BottomToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.BottomToolStripPanel.Name = "BottomToolStripPanel"
        Me.BottomToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.BottomToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.BottomToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'TopToolStripPanel
        '
        Me.TopToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopToolStripPanel.Name = "TopToolStripPanel"
        Me.TopToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.TopToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.TopToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 574)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(549, 22)
        Me.StatusStrip1.TabIndex = 9
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiArchivio, Me.tsmiModifica, Me.tsmiVisualizza, Me.ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(549, 24)
        Me.MenuStrip1.TabIndex = 17
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'tsmiArchivio
        '
        Me.tsmiArchivio.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiArchivioNuovoTipo, Me.tsmiArchivioNuovoOggetto, Me.tsmiArchivioSalvaOggetto, Me.tsmiArchivioSalvaTutto, Me.ToolStripSeparator5, Me.tsmiArchivioEsporta, Me.ToolStripSeparator3, Me.tsmiArchivioImpostaPagina, Me.tsmiArchivioAnteprima, Me.tsmiArchivioStampa, Me.ToolStripSeparator4, Me.tsmiArchivioEsci})
        Me.tsmiArchivio.Name = "tsmiArchivio"
        Me.tsmiArchivio.Size = New System.Drawing.Size(57, 20)
        Me.tsmiArchivio.Text = "&Archivio"
        '
        'tsmiArchivioNuovoTipo
        '
        Me.tsmiArchivioNuovoTipo.Image = CType(resources.GetObject("tsmiArchivioNuovoTipo.Image"), System.Drawing.Image)
        Me.tsmiArchivioNuovoTipo.Name = "tsmiArchivioNuovoTipo"
        Me.tsmiArchivioNuovoTipo.Size = New System.Drawing.Size(149, 22)
        Me.tsmiArchivioNuovoTipo.Text = "N&uovo tipo"
        '
        'tsmiArchivioNuovoOggetto
        '
        Me.tsmiArchivioNuovoOggetto.Image = CType(resources.GetObject("tsmiArchivioNuovoOggetto.Image"), System.Drawing.Image)
        Me.tsmiArchivioNuovoOggetto.Name = "tsmiArchivioNuovoOggetto"
        Me.tsmiArchivioNuovoOggetto.Size = New System.Drawing.Size(149, 22)
        Me.tsmiArchivioNuovoOggetto.Text = "&Nuovo oggetto"
        '
        'tsmiArchivioSalvaOggetto
        '
        Me.tsmiArchivioSalvaOggetto.Image = CType(resources.GetObject("tsmiArchivioSalvaOggetto.Image"), System.Drawing.Image)
        Me.tsmiArchivioSalvaOggetto.Name = "tsmiArchivioSalvaOggetto"
        Me.tsmiArchivioSalvaOggetto.Size = New System.Drawing.Size(149, 22)
        Me.tsmiArchivioSalvaOggetto.Text = "&Salva oggetto"
        '
        'tsmiArchivioSalvaTutto
        '
        Me.tsmiArchivioSalvaTutto.Image = CType(resources.GetObject("tsmiArchivioSalvaTutto.Image"), System.Drawing.Image)
        Me.tsmiArchivioSalvaTutto.Name = "tsmiArchivioSalvaTutto"
        Me.tsmiArchivioSalvaTutto.Size = New System.Drawing.Size(149, 22)
        Me.tsmiArchivioSalvaTutto.Text = "Salva &tutto"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(146, 6)
        '
        'tsmiArchivioEsporta
        '
        Me.tsmiArchivioEsporta.Image = CType(resources.GetObject("tsmiArchivioEsporta.Image"), System.Drawing.Image)
        Me.tsmiArchivioEsporta.Name = "tsmiArchivioEsporta"
        Me.tsmiArchivioEsporta.Size = New System.Drawing.Size(149, 22)
        Me.tsmiArchivioEsporta.Text = "Es&porta"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(146, 6)
        '
        'tsmiArchivioImpostaPagina
        '
        Me.tsmiArchivioImpostaPagina.Image = CType(resources.GetObject("tsmiArchivioImpostaPagina.Image"), System.Drawing.Image)
        Me.tsmiArchivioImpostaPagina.Name = "tsmiArchivioImpostaPagina"
        Me.tsmiArchivioImpostaPagina.Size = New System.Drawing.Size(149, 22)
        Me.tsmiArchivioImpostaPagina.Text = "&Imposta pagina"
        '
        'tsmiArchivioAnteprima
        '
        Me.tsmiArchivioAnteprima.Image = CType(resources.GetObject("tsmiArchivioAnteprima.Image"), System.Drawing.Image)
        Me.tsmiArchivioAnteprima.Name = "tsmiArchivioAnteprima"
        Me.tsmiArchivioAnteprima.Size = New System.Drawing.Size(149, 22)
        Me.tsmiArchivioAnteprima.Text = "&Anteprima"
        '
        'tsmiArchivioStampa
        '
        Me.tsmiArchivioStampa.Image = CType(resources.GetObject("tsmiArchivioStampa.Image"), System.Drawing.Image)
        Me.tsmiArchivioStampa.Name = "tsmiArchivioStampa"
        Me.tsmiArchivioStampa.Size = New System.Drawing.Size(149, 22)
        Me.tsmiArchivioStampa.Text = "S&tampa"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(146, 6)
        '
        'tsmiArchivioEsci
        '
        Me.tsmiArchivioEsci.Name = "tsmiArchivioEsci"
        Me.tsmiArchivioEsci.Size = New System.Drawing.Size(149, 22)
        Me.tsmiArchivioEsci.Text = "&Esci"
        '
        'tsmiModifica
        '
        Me.tsmiModifica.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiModificaAnnulla, Me.tsmiModificaRipeti, Me.ToolStripSeparator1, Me.tsmiModificaCopia, Me.tsmiModificaTaglia, Me.tsmiModificaIncolla, Me.tsmiModificaElimina, Me.ToolStripSeparator2, Me.tsmiModificaTrova})
        Me.tsmiModifica.Name = "tsmiModifica"
        Me.tsmiModifica.Size = New System.Drawing.Size(59, 20)
        Me.tsmiModifica.Text = "&Modifica"
        '
        'tsmiModificaAnnulla
        '
        Me.tsmiModificaAnnulla.Image = CType(resources.GetObject("tsmiModificaAnnulla.Image"), System.Drawing.Image)
        Me.tsmiModificaAnnulla.Name = "tsmiModificaAnnulla"
        Me.tsmiModificaAnnulla.Size = New System.Drawing.Size(110, 22)
        Me.tsmiModificaAnnulla.Text = "&Anulla"
        Me.tsmiModificaAnnulla.Visible = False
        '
        'tsmiModificaRipeti
        '
        Me.tsmiModificaRipeti.Image = CType(resources.GetObject("tsmiModificaRipeti.Image"), System.Drawing.Image)
        Me.tsmiModificaRipeti.Name = "tsmiModificaRipeti"
        Me.tsmiModificaRipeti.Size = New System.Drawing.Size(110, 22)
        Me.tsmiModificaRipeti.Text = "&Ripeti"
        Me.tsmiModificaRipeti.Visible = False
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(107, 6)
        Me.ToolStripSeparator1.Visible = False
        '
        'tsmiModificaCopia
        '
        Me.tsmiModificaCopia.Image = CType(resources.GetObject("tsmiModificaCopia.Image"), System.Drawing.Image)
        Me.tsmiModificaCopia.Name = "tsmiModificaCopia"
        Me.tsmiModificaCopia.Size = New System.Drawing.Size(110, 22)
        Me.tsmiModificaCopia.Text = "&Copia"
        '
        'tsmiModificaTaglia
        '
        Me.tsmiModificaTaglia.Image = CType(resources.GetObject("tsmiModificaTaglia.Image"), System.Drawing.Image)
        Me.tsmiModificaTaglia.Name = "tsmiModificaTaglia"
        Me.tsmiModificaTaglia.Size = New System.Drawing.Size(110, 22)
        Me.tsmiModificaTaglia.Text = "&Taglia"
        '
        'tsmiModificaIncolla
        '
        Me.tsmiModificaIncolla.Image = CType(resources.GetObject("tsmiModificaIncolla.Image"), System.Drawing.Image)
        Me.tsmiModificaIncolla.Name = "tsmiModificaIncolla"
        Me.tsmiModificaIncolla.Size = New System.Drawing.Size(110, 22)
        Me.tsmiModificaIncolla.Text = "&Incolla"
        '
        'tsmiModificaElimina
        '
        Me.tsmiModificaElimina.Image = CType(resources.GetObject("tsmiModificaElimina.Image"), System.Drawing.Image)
        Me.tsmiModificaElimina.Name = "tsmiModificaElimina"
        Me.tsmiModificaElimina.Size = New System.Drawing.Size(110, 22)
        Me.tsmiModificaElimina.Text = "&Elimina"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(107, 6)
        '
        'tsmiModificaTrova
        '
        Me.tsmiModificaTrova.Image = CType(resources.GetObject("tsmiModificaTrova.Image"), System.Drawing.Image)
        Me.tsmiModificaTrova.Name = "tsmiModificaTrova"
        Me.tsmiModificaTrova.Size = New System.Drawing.Size(110, 22)
        Me.tsmiModificaTrova.Text = "Tr&ova"
        '
        'tsmiVisualizza
        '
        Me.tsmiVisualizza.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiVisualizzaMinima, Me.tsmiVisualizzaStandard, Me.ToolStripSeparator13, Me.tsmiVisualizzaDettagli})
        Me.tsmiVisualizza.Name = "tsmiVisualizza"
        Me.tsmiVisualizza.Size = New System.Drawing.Size(65, 20)
        Me.tsmiVisualizza.Text = "&Visualizza"
        '
        'tsmiVisualizzaMinima
        '
        Me.tsmiVisualizzaMinima.Checked = True
        Me.tsmiVisualizzaMinima.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiVisualizzaMinima.Name = "tsmiVisualizzaMinima"
        Me.tsmiVisualizzaMinima.Size = New System.Drawing.Size(120, 22)
        Me.tsmiVisualizzaMinima.Text = "&Minima"
        '
        'tsmiVisualizzaStandard
        '
        Me.tsmiVisualizzaStandard.Name = "tsmiVisualizzaStandard"
        Me.tsmiVisualizzaStandard.Size = New System.Drawing.Size(120, 22)
        Me.tsmiVisualizzaStandard.Text = "&Standard"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(117, 6)
        '
        'tsmiVisualizzaDettagli
        '
        Me.tsmiVisualizzaDettagli.Checked = True
        Me.tsmiVisualizzaDettagli.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiVisualizzaDettagli.Name = "tsmiVisualizzaDettagli"
        Me.tsmiVisualizzaDettagli.Size = New System.Drawing.Size(120, 22)
        Me.tsmiVisualizzaDettagli.Text = "&Dettagli"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(25, 20)
        Me.ToolStripMenuItem1.Text = "&?"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbArchivioNuovoTipo, Me.tsbArchivioNuovoOggetto, Me.tsbArchivioSalvaOggetto, Me.tsbArchivioSalvaTutto, Me.ToolStripSeparator7, Me.tsbArchivioEsporta, Me.ToolStripSeparator8, Me.tsbArchivioImpostaPagina, Me.tsbArchivioAnteprima, Me.tsbArchivioStampa, Me.ToolStripSeparator9, Me.tsbModificaAnnulla, Me.tsbModificaRipeti, Me.ToolStripSeparator10, Me.tsbModificaCopia, Me.tsbModificaTaglia, Me.tsbModificaIncolla, Me.tsbModificaElimina, Me.ToolStripSeparator11, Me.tsTextBoxModificaTrova, Me.tsbModificaTrova, Me.ToolStripSeparator12})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(549, 25)
        Me.ToolStrip1.TabIndex = 18
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbArchivioNuovoTipo
        '
        Me.tsbArchivioNuovoTipo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbArchivioNuovoTipo.Image = CType(resources.GetObject("tsbArchivioNuovoTipo.Image"), System.Drawing.Image)
        Me.tsbArchivioNuovoTipo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbArchivioNuovoTipo.Name = "tsbArchivioNuovoTipo"
        Me.tsbArchivioNuovoTipo.Size = New System.Drawing.Size(23, 22)
        Me.tsbArchivioNuovoTipo.Text = "Nuovo tipo"
        '
        'tsbArchivioNuovoOggetto
        '
        Me.tsbArchivioNuovoOggetto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbArchivioNuovoOggetto.Image = CType(resources.GetObject("tsbArchivioNuovoOggetto.Image"), System.Drawing.Image)
        Me.tsbArchivioNuovoOggetto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbArchivioNuovoOggetto.Name = "tsbArchivioNuovoOggetto"
        Me.tsbArchivioNuovoOggetto.Size = New System.Drawing.Size(23, 22)
        Me.tsbArchivioNuovoOggetto.Text = "Nuovo componente"
        '
        'tsbArchivioSalvaOggetto
        '
        Me.tsbArchivioSalvaOggetto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbArchivioSalvaOggetto.Image = CType(resources.GetObject("tsbArchivioSalvaOggetto.Image"), System.Drawing.Image)
        Me.tsbArchivioSalvaOggetto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbArchivioSalvaOggetto.Name = "tsbArchivioSalvaOggetto"
        Me.tsbArchivioSalvaOggetto.Size = New System.Drawing.Size(23, 22)
        Me.tsbArchivioSalvaOggetto.Text = "Salva componente"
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
        Me.tsbArchivioEsporta.Text = "Esporta componente"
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
        Me.ToolStripSeparator9.Visible = False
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
        'spcArchivioAndItem
        '
        Me.spcArchivioAndItem.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spcArchivioAndItem.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.spcArchivioAndItem.Location = New System.Drawing.Point(1, 51)
        Me.spcArchivioAndItem.Name = "spcArchivioAndItem"
        '
        'spcArchivioAndItem.Panel1
        '
        Me.spcArchivioAndItem.Panel1.AutoScroll = True
        Me.spcArchivioAndItem.Panel1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.spcArchivioAndItem.Panel1.Controls.Add(Me.spcArchivioAndDettagli)
        '
        'spcArchivioAndItem.Panel2
        '
        Me.spcArchivioAndItem.Panel2.AutoScroll = True
        Me.spcArchivioAndItem.Panel2.Controls.Add(Me.panelDettagliItem)
        Me.spcArchivioAndItem.Panel2.Controls.Add(Me.panelDettagliCategoria)
        Me.spcArchivioAndItem.Size = New System.Drawing.Size(547, 522)
        Me.spcArchivioAndItem.SplitterDistance = 217
        Me.spcArchivioAndItem.TabIndex = 19
        '
        'spcArchivioAndDettagli
        '
        Me.spcArchivioAndDettagli.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spcArchivioAndDettagli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spcArchivioAndDettagli.Location = New System.Drawing.Point(0, 0)
        Me.spcArchivioAndDettagli.Name = "spcArchivioAndDettagli"
        Me.spcArchivioAndDettagli.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'spcArchivioAndDettagli.Panel1
        '
        Me.spcArchivioAndDettagli.Panel1.Controls.Add(Me.spcCategorieAndMateriali)
        '
        'spcArchivioAndDettagli.Panel2
        '
        Me.spcArchivioAndDettagli.Panel2.Controls.Add(Me.panDettagliItem)
        Me.spcArchivioAndDettagli.Panel2.Controls.Add(Me.panDettagliCategoria)
        Me.spcArchivioAndDettagli.Size = New System.Drawing.Size(213, 518)
        Me.spcArchivioAndDettagli.SplitterDistance = 382
        Me.spcArchivioAndDettagli.TabIndex = 0
        '
        'spcCategorieAndMateriali
        '
        Me.spcCategorieAndMateriali.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spcCategorieAndMateriali.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spcCategorieAndMateriali.Location = New System.Drawing.Point(0, 0)
        Me.spcCategorieAndMateriali.Name = "spcCategorieAndMateriali"
        Me.spcCategorieAndMateriali.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'spcCategorieAndMateriali.Panel1
        '
        Me.spcCategorieAndMateriali.Panel1.Controls.Add(Me.lbViewArchivioCategorie)
        '
        'spcCategorieAndMateriali.Panel2
        '
        Me.spcCategorieAndMateriali.Panel2.Controls.Add(Me.lbViewArchivioMateriali)
        Me.spcCategorieAndMateriali.Size = New System.Drawing.Size(213, 382)
        Me.spcCategorieAndMateriali.SplitterDistance = 124
        Me.spcCategorieAndMateriali.TabIndex = 0
        '
        'lbViewArchivioCategorie
        '
        Me.lbViewArchivioCategorie.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbViewArchivioCategorie.DataSource = Me.TbTipoMaterialiBindingSource
        Me.lbViewArchivioCategorie.DisplayMember = "CATEGORIA"
        Me.lbViewArchivioCategorie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbViewArchivioCategorie.FormattingEnabled = True
        Me.lbViewArchivioCategorie.Location = New System.Drawing.Point(0, 0)
        Me.lbViewArchivioCategorie.Name = "lbViewArchivioCategorie"
        Me.lbViewArchivioCategorie.Size = New System.Drawing.Size(211, 117)
        Me.lbViewArchivioCategorie.TabIndex = 0
        Me.lbViewArchivioCategorie.TabStop = False
        Me.lbViewArchivioCategorie.ValueMember = "CATEGORIA"
        '
        'TbTipoMaterialiBindingSource
        '
        Me.TbTipoMaterialiBindingSource.DataMember = "tbTipoMateriali"
        Me.TbTipoMaterialiBindingSource.DataSource = Me.BdsTipiMateriali
        '
        'BdsTipiMateriali
        '
        Me.BdsTipiMateriali.DataSetName = "bdsTipiMateriali"
        Me.BdsTipiMateriali.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lbViewArchivioMateriali
        '
        Me.lbViewArchivioMateriali.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbViewArchivioMateriali.DataSource = Me.TbMaterialiBindingSource
        Me.lbViewArchivioMateriali.DisplayMember = "NOME"
        Me.lbViewArchivioMateriali.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbViewArchivioMateriali.FormattingEnabled = True
        Me.lbViewArchivioMateriali.Location = New System.Drawing.Point(0, 0)
        Me.lbViewArchivioMateriali.Name = "lbViewArchivioMateriali"
        Me.lbViewArchivioMateriali.Size = New System.Drawing.Size(211, 247)
        Me.lbViewArchivioMateriali.TabIndex = 0
        Me.lbViewArchivioMateriali.TabStop = False
        Me.lbViewArchivioMateriali.ValueMember = "ID"
        '
        'TbMaterialiBindingSource
        '
        Me.TbMaterialiBindingSource.DataMember = "tbMateriali"
        Me.TbMaterialiBindingSource.DataSource = Me.BdsMateriali
        '
        'BdsMateriali
        '
        Me.BdsMateriali.DataSetName = "bdsMateriali"
        Me.BdsMateriali.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'panDettagliItem
        '
        Me.panDettagliItem.AutoScroll = True
        Me.panDettagliItem.Controls.Add(Me.lUnMisDMaterialiPermeabilita)
        Me.panDettagliItem.Controls.Add(Me.lUnMisDMaterialiCalSpec)
        Me.panDettagliItem.Controls.Add(Me.lUnMisDMaterialiDensita)
        Me.panDettagliItem.Controls.Add(Me.lUnMisDMaterialiLambda)
        Me.panDettagliItem.Controls.Add(PERMEABILITALabel1)
        Me.panDettagliItem.Controls.Add(Me.PERMEABILITALabel2)
        Me.panDettagliItem.Controls.Add(CALORE_SPECIFICOLabel1)
        Me.panDettagliItem.Controls.Add(Me.CALORE_SPECIFICOLabel2)
        Me.panDettagliItem.Controls.Add(DENSITALabel1)
        Me.panDettagliItem.Controls.Add(Me.DENSITALabel2)
        Me.panDettagliItem.Controls.Add(LAMBDALabel1)
        Me.panDettagliItem.Controls.Add(Me.LAMBDALabel2)
        Me.panDettagliItem.Controls.Add(Me.NOMELabel2)
        Me.panDettagliItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panDettagliItem.Location = New System.Drawing.Point(0, 0)
        Me.panDettagliItem.Name = "panDettagliItem"
        Me.panDettagliItem.Size = New System.Drawing.Size(211, 130)
        Me.panDettagliItem.TabIndex = 0
        '
        'lUnMisDMaterialiPermeabilita
        '
        Me.lUnMisDMaterialiPermeabilita.AutoSize = True
        Me.lUnMisDMaterialiPermeabilita.Location = New System.Drawing.Point(164, 66)
        Me.lUnMisDMaterialiPermeabilita.Name = "lUnMisDMaterialiPermeabilita"
        Me.lUnMisDMaterialiPermeabilita.Size = New System.Drawing.Size(0, 13)
        Me.lUnMisDMaterialiPermeabilita.TabIndex = 16
        '
        'lUnMisDMaterialiCalSpec
        '
        Me.lUnMisDMaterialiCalSpec.AutoSize = True
        Me.lUnMisDMaterialiCalSpec.Location = New System.Drawing.Point(164, 52)
        Me.lUnMisDMaterialiCalSpec.Name = "lUnMisDMaterialiCalSpec"
        Me.lUnMisDMaterialiCalSpec.Size = New System.Drawing.Size(0, 13)
        Me.lUnMisDMaterialiCalSpec.TabIndex = 15
        '
        'lUnMisDMaterialiDensita
        '
        Me.lUnMisDMaterialiDensita.AutoSize = True
        Me.lUnMisDMaterialiDensita.Location = New System.Drawing.Point(164, 38)
        Me.lUnMisDMaterialiDensita.Name = "lUnMisDMaterialiDensita"
        Me.lUnMisDMaterialiDensita.Size = New System.Drawing.Size(0, 13)
        Me.lUnMisDMaterialiDensita.TabIndex = 14
        '
        'lUnMisDMaterialiLambda
        '
        Me.lUnMisDMaterialiLambda.AutoSize = True
        Me.lUnMisDMaterialiLambda.Location = New System.Drawing.Point(164, 25)
        Me.lUnMisDMaterialiLambda.Name = "lUnMisDMaterialiLambda"
        Me.lUnMisDMaterialiLambda.Size = New System.Drawing.Size(0, 13)
        Me.lUnMisDMaterialiLambda.TabIndex = 13
        '
        'PERMEABILITALabel2
        '
        Me.PERMEABILITALabel2.AutoSize = True
        Me.PERMEABILITALabel2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbMaterialiBindingSource, "PERMEABILITA", True))
        Me.PERMEABILITALabel2.Location = New System.Drawing.Point(95, 66)
        Me.PERMEABILITALabel2.Name = "PERMEABILITALabel2"
        Me.PERMEABILITALabel2.Size = New System.Drawing.Size(50, 13)
        Me.PERMEABILITALabel2.TabIndex = 12
        '
        'CALORE_SPECIFICOLabel2
        '
        Me.CALORE_SPECIFICOLabel2.AutoSize = True
        Me.CALORE_SPECIFICOLabel2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbMaterialiBindingSource, "CALORE_SPECIFICO", True))
        Me.CALORE_SPECIFICOLabel2.Location = New System.Drawing.Point(95, 52)
        Me.CALORE_SPECIFICOLabel2.Name = "CALORE_SPECIFICOLabel2"
        Me.CALORE_SPECIFICOLabel2.Size = New System.Drawing.Size(50, 13)
        Me.CALORE_SPECIFICOLabel2.TabIndex = 10
        '
        'DENSITALabel2
        '
        Me.DENSITALabel2.AutoSize = True
        Me.DENSITALabel2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbMaterialiBindingSource, "DENSITA", True))
        Me.DENSITALabel2.Location = New System.Drawing.Point(95, 38)
        Me.DENSITALabel2.Name = "DENSITALabel2"
        Me.DENSITALabel2.Size = New System.Drawing.Size(50, 13)
        Me.DENSITALabel2.TabIndex = 8
        '
        'LAMBDALabel2
        '
        Me.LAMBDALabel2.AutoSize = True
        Me.LAMBDALabel2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbMaterialiBindingSource, "LAMBDA", True))
        Me.LAMBDALabel2.Location = New System.Drawing.Point(95, 25)
        Me.LAMBDALabel2.Name = "LAMBDALabel2"
        Me.LAMBDALabel2.Size = New System.Drawing.Size(50, 13)
        Me.LAMBDALabel2.TabIndex = 2
        '
        'NOMELabel2
        '
        Me.NOMELabel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NOMELabel2.AutoSize = True
        Me.NOMELabel2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbMaterialiBindingSource, "DESCR", True))
        Me.NOMELabel2.Location = New System.Drawing.Point(0, 0)
        Me.NOMELabel2.Name = "NOMELabel2"
        Me.NOMELabel2.Size = New System.Drawing.Size(211, 13)
        Me.NOMELabel2.TabIndex = 1
        '
        'panDettagliCategoria
        '
        Me.panDettagliCategoria.AutoScroll = True
        Me.panDettagliCategoria.Controls.Add(Me.CATEGORIALabel2)
        Me.panDettagliCategoria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panDettagliCategoria.Location = New System.Drawing.Point(0, 0)
        Me.panDettagliCategoria.Name = "panDettagliCategoria"
        Me.panDettagliCategoria.Size = New System.Drawing.Size(211, 130)
        Me.panDettagliCategoria.TabIndex = 1
        '
        'CATEGORIALabel2
        '
        Me.CATEGORIALabel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CATEGORIALabel2.AutoSize = True
        Me.CATEGORIALabel2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbTipoMaterialiBindingSource, "CATEGORIA", True))
        Me.CATEGORIALabel2.Location = New System.Drawing.Point(0, 0)
        Me.CATEGORIALabel2.Name = "CATEGORIALabel2"
        Me.CATEGORIALabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CATEGORIALabel2.Size = New System.Drawing.Size(211, 13)
        Me.CATEGORIALabel2.TabIndex = 1
        '
        'panelDettagliCategoria
        '
        Me.panelDettagliCategoria.AutoScroll = True
        Me.panelDettagliCategoria.Controls.Add(Me.labelPanelCategoria)
        Me.panelDettagliCategoria.Controls.Add(Me.CATEGORIATextBox)
        Me.panelDettagliCategoria.Controls.Add(CATEGORIALabel)
        Me.panelDettagliCategoria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelDettagliCategoria.Location = New System.Drawing.Point(0, 0)
        Me.panelDettagliCategoria.Name = "panelDettagliCategoria"
        Me.panelDettagliCategoria.Size = New System.Drawing.Size(322, 518)
        Me.panelDettagliCategoria.TabIndex = 3
        Me.panelDettagliCategoria.Visible = False
        '
        'labelPanelCategoria
        '
        Me.labelPanelCategoria.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.labelPanelCategoria.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.labelPanelCategoria.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelPanelCategoria.Location = New System.Drawing.Point(0, 0)
        Me.labelPanelCategoria.Name = "labelPanelCategoria"
        Me.labelPanelCategoria.Size = New System.Drawing.Size(325, 25)
        Me.labelPanelCategoria.TabIndex = 33
        Me.labelPanelCategoria.Text = "Categoria"
        Me.labelPanelCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CATEGORIATextBox
        '
        Me.CATEGORIATextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbTipoMaterialiBindingSource, "CATEGORIA", True))
        Me.CATEGORIATextBox.Location = New System.Drawing.Point(193, 35)
        Me.CATEGORIATextBox.Name = "CATEGORIATextBox"
        Me.CATEGORIATextBox.Size = New System.Drawing.Size(100, 20)
        Me.CATEGORIATextBox.TabIndex = 32
        Me.CATEGORIATextBox.TabStop = False
        '
        'panelDettagliItem
        '
        Me.panelDettagliItem.AutoScroll = True
        Me.panelDettagliItem.Controls.Add(Me.lUnMisMaterialiPermeabilita)
        Me.panelDettagliItem.Controls.Add(Me.lUnMisMaterialiCalSpec)
        Me.panelDettagliItem.Controls.Add(Me.lUnMisMaterialiDensita)
        Me.panelDettagliItem.Controls.Add(Me.lUnMisMaterialiLambda)
        Me.panelDettagliItem.Controls.Add(DESCRLabel)
        Me.panelDettagliItem.Controls.Add(Me.DESCRTextBox)
        Me.panelDettagliItem.Controls.Add(Me.labelPanelItem)
        Me.panelDettagliItem.Controls.Add(CODICE_UNILabel)
        Me.panelDettagliItem.Controls.Add(Me.CODICE_UNITextBox)
        Me.panelDettagliItem.Controls.Add(DESCRIZIONE_AGGLabel)
        Me.panelDettagliItem.Controls.Add(Me.DESCRIZIONE_AGGRichTextBox)
        Me.panelDettagliItem.Controls.Add(PERMEABILITALabel)
        Me.panelDettagliItem.Controls.Add(Me.PERMEABILITATextBox)
        Me.panelDettagliItem.Controls.Add(CALORE_SPECIFICOLabel)
        Me.panelDettagliItem.Controls.Add(Me.CALORE_SPECIFICOTextBox)
        Me.panelDettagliItem.Controls.Add(DENSITALabel)
        Me.panelDettagliItem.Controls.Add(Me.DENSITATextBox)
        Me.panelDettagliItem.Controls.Add(LAMBDALabel)
        Me.panelDettagliItem.Controls.Add(Me.LAMBDATextBox)
        Me.panelDettagliItem.Controls.Add(STATO_AGGREGAZIONELabel)
        Me.panelDettagliItem.Controls.Add(Me.STATO_AGGREGAZIONETextBox)
        Me.panelDettagliItem.Controls.Add(NOMELabel)
        Me.panelDettagliItem.Controls.Add(Me.NOMETextBox)
        Me.panelDettagliItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelDettagliItem.Location = New System.Drawing.Point(0, 0)
        Me.panelDettagliItem.Name = "panelDettagliItem"
        Me.panelDettagliItem.Size = New System.Drawing.Size(322, 518)
        Me.panelDettagliItem.TabIndex = 0
        '
        'lUnMisMaterialiPermeabilita
        '
        Me.lUnMisMaterialiPermeabilita.AutoSize = True
        Me.lUnMisMaterialiPermeabilita.Location = New System.Drawing.Point(277, 197)
        Me.lUnMisMaterialiPermeabilita.Name = "lUnMisMaterialiPermeabilita"
        Me.lUnMisMaterialiPermeabilita.Size = New System.Drawing.Size(0, 13)
        Me.lUnMisMaterialiPermeabilita.TabIndex = 63
        '
        'lUnMisMaterialiCalSpec
        '
        Me.lUnMisMaterialiCalSpec.AutoSize = True
        Me.lUnMisMaterialiCalSpec.Location = New System.Drawing.Point(277, 171)
        Me.lUnMisMaterialiCalSpec.Name = "lUnMisMaterialiCalSpec"
        Me.lUnMisMaterialiCalSpec.Size = New System.Drawing.Size(0, 13)
        Me.lUnMisMaterialiCalSpec.TabIndex = 62
        '
        'lUnMisMaterialiDensita
        '
        Me.lUnMisMaterialiDensita.AutoSize = True
        Me.lUnMisMaterialiDensita.Location = New System.Drawing.Point(277, 145)
        Me.lUnMisMaterialiDensita.Name = "lUnMisMaterialiDensita"
        Me.lUnMisMaterialiDensita.Size = New System.Drawing.Size(0, 13)
        Me.lUnMisMaterialiDensita.TabIndex = 61
        '
        'lUnMisMaterialiLambda
        '
        Me.lUnMisMaterialiLambda.AutoSize = True
        Me.lUnMisMaterialiLambda.Location = New System.Drawing.Point(277, 118)
        Me.lUnMisMaterialiLambda.Name = "lUnMisMaterialiLambda"
        Me.lUnMisMaterialiLambda.Size = New System.Drawing.Size(0, 13)
        Me.lUnMisMaterialiLambda.TabIndex = 60
        '
        'DESCRTextBox
        '
        Me.DESCRTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbMaterialiBindingSource, "DESCR", True))
        Me.DESCRTextBox.Location = New System.Drawing.Point(171, 89)
        Me.DESCRTextBox.Name = "DESCRTextBox"
        Me.DESCRTextBox.Size = New System.Drawing.Size(100, 20)
        Me.DESCRTextBox.TabIndex = 59
        Me.DESCRTextBox.TabStop = False
        '
        'labelPanelItem
        '
        Me.labelPanelItem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.labelPanelItem.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.labelPanelItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelPanelItem.Location = New System.Drawing.Point(0, 0)
        Me.labelPanelItem.Name = "labelPanelItem"
        Me.labelPanelItem.Size = New System.Drawing.Size(318, 25)
        Me.labelPanelItem.TabIndex = 58
        Me.labelPanelItem.Text = "Materiale"
        Me.labelPanelItem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CODICE_UNITextBox
        '
        Me.CODICE_UNITextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbMaterialiBindingSource, "CODICE_UNI", True))
        Me.CODICE_UNITextBox.Location = New System.Drawing.Point(171, 62)
        Me.CODICE_UNITextBox.Name = "CODICE_UNITextBox"
        Me.CODICE_UNITextBox.Size = New System.Drawing.Size(100, 20)
        Me.CODICE_UNITextBox.TabIndex = 57
        Me.CODICE_UNITextBox.TabStop = False
        '
        'DESCRIZIONE_AGGRichTextBox
        '
        Me.DESCRIZIONE_AGGRichTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbMaterialiBindingSource, "DESCRIZIONE_AGG", True))
        Me.DESCRIZIONE_AGGRichTextBox.Location = New System.Drawing.Point(64, 374)
        Me.DESCRIZIONE_AGGRichTextBox.Name = "DESCRIZIONE_AGGRichTextBox"
        Me.DESCRIZIONE_AGGRichTextBox.Size = New System.Drawing.Size(207, 109)
        Me.DESCRIZIONE_AGGRichTextBox.TabIndex = 49
        Me.DESCRIZIONE_AGGRichTextBox.TabStop = False
        Me.DESCRIZIONE_AGGRichTextBox.Text = ""
        '
        'PERMEABILITATextBox
        '
        Me.PERMEABILITATextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbMaterialiBindingSource, "PERMEABILITA", True))
        Me.PERMEABILITATextBox.Location = New System.Drawing.Point(171, 193)
        Me.PERMEABILITATextBox.Name = "PERMEABILITATextBox"
        Me.PERMEABILITATextBox.Size = New System.Drawing.Size(100, 20)
        Me.PERMEABILITATextBox.TabIndex = 47
        Me.PERMEABILITATextBox.TabStop = False
        '
        'CALORE_SPECIFICOTextBox
        '
        Me.CALORE_SPECIFICOTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbMaterialiBindingSource, "CALORE_SPECIFICO", True))
        Me.CALORE_SPECIFICOTextBox.Location = New System.Drawing.Point(171, 167)
        Me.CALORE_SPECIFICOTextBox.Name = "CALORE_SPECIFICOTextBox"
        Me.CALORE_SPECIFICOTextBox.Size = New System.Drawing.Size(100, 20)
        Me.CALORE_SPECIFICOTextBox.TabIndex = 45
        Me.CALORE_SPECIFICOTextBox.TabStop = False
        '
        'DENSITATextBox
        '
        Me.DENSITATextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbMaterialiBindingSource, "DENSITA", True))
        Me.DENSITATextBox.Location = New System.Drawing.Point(171, 141)
        Me.DENSITATextBox.Name = "DENSITATextBox"
        Me.DENSITATextBox.Size = New System.Drawing.Size(100, 20)
        Me.DENSITATextBox.TabIndex = 43
        Me.DENSITATextBox.TabStop = False
        '
        'LAMBDATextBox
        '
        Me.LAMBDATextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbMaterialiBindingSource, "LAMBDA", True))
        Me.LAMBDATextBox.Location = New System.Drawing.Point(171, 115)
        Me.LAMBDATextBox.Name = "LAMBDATextBox"
        Me.LAMBDATextBox.Size = New System.Drawing.Size(100, 20)
        Me.LAMBDATextBox.TabIndex = 35
        Me.LAMBDATextBox.TabStop = False
        '
        'STATO_AGGREGAZIONETextBox
        '
        Me.STATO_AGGREGAZIONETextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbMaterialiBindingSource, "STATO_AGGREGAZIONE", True))
        Me.STATO_AGGREGAZIONETextBox.Location = New System.Drawing.Point(171, 266)
        Me.STATO_AGGREGAZIONETextBox.Name = "STATO_AGGREGAZIONETextBox"
        Me.STATO_AGGREGAZIONETextBox.Size = New System.Drawing.Size(100, 20)
        Me.STATO_AGGREGAZIONETextBox.TabIndex = 33
        Me.STATO_AGGREGAZIONETextBox.TabStop = False
        Me.STATO_AGGREGAZIONETextBox.Visible = False
        '
        'NOMETextBox
        '
        Me.NOMETextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbMaterialiBindingSource, "NOME", True))
        Me.NOMETextBox.Location = New System.Drawing.Point(171, 35)
        Me.NOMETextBox.Name = "NOMETextBox"
        Me.NOMETextBox.Size = New System.Drawing.Size(100, 20)
        Me.NOMETextBox.TabIndex = 31
        Me.NOMETextBox.TabStop = False
        '
        'TbTipoMaterialiTableAdapter
        '
        Me.TbTipoMaterialiTableAdapter.ClearBeforeFill = True
        '
        'TbMaterialiTableAdapter
        '
        Me.TbMaterialiTableAdapter.ClearBeforeFill = True
        '
        'frmViewArchiveMateriali
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(549, 596)
        Me.Controls.Add(Me.spcArchivioAndItem)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.RightToolStripPanel)
        Me.Controls.Add(Me.LeftToolStripPanel)
        Me.Controls.Add(Me.BottomToolStripPanel)
        Me.Controls.Add(Me.TopToolStripPanel)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "frmViewArchiveMateriali"
        Me.Text = "Archivio Materiali"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.spcArchivioAndItem.Panel1.ResumeLayout(False)
        Me.spcArchivioAndItem.Panel2.ResumeLayout(False)
        Me.spcArchivioAndItem.ResumeLayout(False)
        Me.spcArchivioAndDettagli.Panel1.ResumeLayout(False)
        Me.spcArchivioAndDettagli.Panel2.ResumeLayout(False)
        Me.spcArchivioAndDettagli.ResumeLayout(False)
        Me.spcCategorieAndMateriali.Panel1.ResumeLayout(False)
        Me.spcCategorieAndMateriali.Panel2.ResumeLayout(False)
        Me.spcCategorieAndMateriali.ResumeLayout(False)
        CType(Me.TbTipoMaterialiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BdsTipiMateriali, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbMaterialiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BdsMateriali, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panDettagliItem.ResumeLayout(False)
        Me.panDettagliItem.PerformLayout()
        Me.panDettagliCategoria.ResumeLayout(False)
        Me.panelDettagliCategoria.ResumeLayout(False)
        Me.panelDettagliCategoria.PerformLayout()
        Me.panelDettagliItem.ResumeLayout(False)
        Me.panelDettagliItem.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
