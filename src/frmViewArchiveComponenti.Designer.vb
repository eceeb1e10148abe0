Partial Class frmViewArchiveComponenti
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim NOMELabel As System.Windows.Forms.Label
        Dim RES_PONTELabel As System.Windows.Forms.Label
        Dim NOMELabel1 As System.Windows.Forms.Label
        Dim NUM_ELEMSLabel As System.Windows.Forms.Label
        Dim TRASMITTANZALabel As System.Windows.Forms.Label
        Dim RESISTENZALabel As System.Windows.Forms.Label
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim NOMELabel2 As System.Windows.Forms.Label
        Dim NUM_ANTELabel As System.Windows.Forms.Label
        Dim SPESSORELabel As System.Windows.Forms.Label
        Dim TIPO_LEGNOLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmViewArchiveComponenti))
        Dim TRASM_TELAIOLabel As System.Windows.Forms.Label
        Dim TRASM_VETROLabel As System.Windows.Forms.Label
        Dim FATT_SOLARE_GLabel As System.Windows.Forms.Label
        Dim NUM_ELEMSLabel1 As System.Windows.Forms.Label
        Dim NUM_ELEMSLabel2 As System.Windows.Forms.Label
        Dim TRASMITTANZALabel2 As System.Windows.Forms.Label
        Dim RESISTENZALabel2 As System.Windows.Forms.Label
        Dim RES_PONTELabel1 As System.Windows.Forms.Label
        Dim NUM_ELEMSLabel4 As System.Windows.Forms.Label
        Dim TRASM_TELAIOLabel1 As System.Windows.Forms.Label
        Dim TRASM_VETROLabel1 As System.Windows.Forms.Label
        Dim TRASM_PONTELabel1 As System.Windows.Forms.Label
        Dim TRASM_PONTELabel As System.Windows.Forms.Label
        Dim TRASM_VETROLabel3 As System.Windows.Forms.Label
        Dim TRASM_TELAIOLabel3 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.tsmiArchivio = New System.Windows.Forms.ToolStripMenuItem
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
        Me.tsmiVisualizzaCompleta = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiVisualizzaDettagli = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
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
        Me.spContViewDatiMateriali = New System.Windows.Forms.SplitContainer
        Me.panItemPareti = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.lUnMisResistenzaPareti = New System.Windows.Forms.Label
        Me.lUnMinTrasmittanzaPareti = New System.Windows.Forms.Label
        Me.RESISTENZATextBox = New System.Windows.Forms.TextBox
        Me.TbParetiBindingSource = New ArchivioBindingSource(Me.components)
        Me.BdsPareti = New BEES.bdsPareti
        Me.TRASMITTANZATextBox = New System.Windows.Forms.TextBox
        Me.NUM_ELEMSTextBox = New System.Windows.Forms.TextBox
        Me.NOMETextBox1 = New System.Windows.Forms.TextBox
        Me.lbNomePareti = New System.Windows.Forms.Label
        Me.panItemPorteFinestre = New System.Windows.Forms.Panel
        Me.spContPorteFinestreLabelDettagli = New System.Windows.Forms.SplitContainer
        Me.lbNomePorteFinestre = New System.Windows.Forms.Label
        Me.tcPorteFinestreDettagli = New System.Windows.Forms.TabControl
        Me.tpPorteFinestreGenerale = New System.Windows.Forms.TabPage
        Me.lUnMisTrasmittanzaTelaio1 = New System.Windows.Forms.Label
        Me.TRASM_TELAIOTextBox1 = New System.Windows.Forms.TextBox
        Me.TbPorteFinestreBindingSource = New ArchivioBindingSource(Me.components)
        Me.BdsPorteFinestre = New BEES.bdsPorteFinestre
        Me.lUnMisTrasmittanzaVetro_N1 = New System.Windows.Forms.Label
        Me.TRASM_VETROTextBox1 = New System.Windows.Forms.TextBox
        Me.lUnMisTrasmittanzaGiunto = New System.Windows.Forms.Label
        Me.bArchivioPonteTelaio = New System.Windows.Forms.Button
        Me.TRASM_PONTETextBox = New System.Windows.Forms.TextBox
        Me.NUM_ANTETextBox = New System.Windows.Forms.TextBox
        Me.NOMETextBox2 = New System.Windows.Forms.TextBox
        Me.tpPorteFinestreInfisso = New System.Windows.Forms.TabPage
        Me.lUnMisTrasmittanzaTelaio = New System.Windows.Forms.Label
        Me.bArchivioTelai = New System.Windows.Forms.Button
        Me.TRASM_TELAIOTextBox = New System.Windows.Forms.TextBox
        Me.TIPO_LEGNOTextBox = New System.Windows.Forms.TextBox
        Me.SPESSORETextBox = New System.Windows.Forms.TextBox
        Me.tpPorteFinestreVetro = New System.Windows.Forms.TabPage
        Me.Label2 = New System.Windows.Forms.Label
        Me.lUnMisVerificaLegge = New System.Windows.Forms.Label
        Me.tbVerificaLegge = New System.Windows.Forms.TextBox
        Me.lUnMisFattoreG = New System.Windows.Forms.Label
        Me.lUnMisTrasmittanzaVetro_N = New System.Windows.Forms.Label
        Me.bArchivioFattoreG = New System.Windows.Forms.Button
        Me.NUM_ELEMSTextBox1 = New System.Windows.Forms.TextBox
        Me.FATT_SOLARE_GTextBox = New System.Windows.Forms.TextBox
        Me.TRASM_VETROTextBox = New System.Windows.Forms.TextBox
        Me.panItemPontiTermici = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lUnMisTrasmittanzaPonte = New System.Windows.Forms.Label
        Me.lbNomePontiTermici = New System.Windows.Forms.Label
        Me.RES_PONTETextBox = New System.Windows.Forms.TextBox
        Me.TbPontiTermiciBindingSource = New ArchivioBindingSource(Me.components)
        Me.BdsPontiTermici = New BEES.bdsPontiTermici
        Me.NOMETextBox = New System.Windows.Forms.TextBox
        Me.spContViewDettagli = New System.Windows.Forms.SplitContainer
        Me.tsModificaMateriali = New System.Windows.Forms.ToolStrip
        Me.tsbNuovoStrato = New System.Windows.Forms.ToolStripButton
        Me.tsbEliminaStrato = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbSpostaStratoInterno = New System.Windows.Forms.ToolStripButton
        Me.tsbSpostaStratoEsterno = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.tslCoerenza = New System.Windows.Forms.ToolStripLabel
        Me.tsbCoerenza = New System.Windows.Forms.ToolStripButton
        Me.dgvPareti = New System.Windows.Forms.DataGridView
        Me.POSIZIONEDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NOMEDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CODICEUNIDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DESCRDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LAMBDADataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SPESSOREDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RESISTENZADataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DENSITADataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CALORESPECIFICODataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PERMEABILITADataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TcParetiMaterialiBindingSource = New ArchivioBindingSource(Me.components)
        Me.BdsMateriali = New BEES.bdsMateriali
        Me.dgvPorteFinestre = New System.Windows.Forms.DataGridView
        Me.POSIZIONEDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NOMEDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CODICEUNIDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DESCRDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LAMBDADataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SPESSOREDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RESISTENZADataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DENSITADataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CALORESPECIFICODataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PERMEABILITADataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TcPorteMaterialiBindingSource = New ArchivioBindingSource(Me.components)
        Me.spcArchivioAndItem = New System.Windows.Forms.SplitContainer
        Me.spContCategorieItem = New System.Windows.Forms.SplitContainer
        Me.lbCategorie = New System.Windows.Forms.ListBox
        Me.spContItemDettagli = New System.Windows.Forms.SplitContainer
        Me.lbArchivioPareti = New System.Windows.Forms.ListBox
        Me.lbArchivioPorteFinestre = New System.Windows.Forms.ListBox
        Me.lbArchivioPontiTermici = New System.Windows.Forms.ListBox
        Me.panDettagliPareti = New System.Windows.Forms.Panel
        Me.lUnMisDResistenzaParete = New System.Windows.Forms.Label
        Me.lUnMisDTrasmittanzaParete = New System.Windows.Forms.Label
        Me.RESISTENZALabel3 = New System.Windows.Forms.Label
        Me.TRASMITTANZALabel3 = New System.Windows.Forms.Label
        Me.NUM_ELEMSLabel3 = New System.Windows.Forms.Label
        Me.NOMELabel6 = New System.Windows.Forms.Label
        Me.panDettagliPontiTermici = New System.Windows.Forms.Panel
        Me.lUnMisDTrasmittanzaPonte = New System.Windows.Forms.Label
        Me.RES_PONTELabel2 = New System.Windows.Forms.Label
        Me.NOMELabel4 = New System.Windows.Forms.Label
        Me.panDettagliPorteFinestre = New System.Windows.Forms.Panel
        Me.lUnMisDTrasmGiunto = New System.Windows.Forms.Label
        Me.lUnMisDTrasmVetro = New System.Windows.Forms.Label
        Me.lUnMisDTrasmTelaio = New System.Windows.Forms.Label
        Me.TRASM_PONTELabel2 = New System.Windows.Forms.Label
        Me.TRASM_VETROLabel2 = New System.Windows.Forms.Label
        Me.TRASM_TELAIOLabel2 = New System.Windows.Forms.Label
        Me.NUM_ELEMSLabel5 = New System.Windows.Forms.Label
        Me.NOMELabel5 = New System.Windows.Forms.Label
        Me.TbPontiTermiciTableAdapter = New BEES.bdsPontiTermiciTableAdapters.tbPontiTermiciTableAdapter
        Me.TbParetiTableAdapter = New BEES.bdsParetiTableAdapters.tbParetiTableAdapter
        Me.TbPorteFinestreTableAdapter = New BEES.bdsPorteFinestreTableAdapters.tbPorteFinestreTableAdapter
        Me.TcParetiMaterialiTableAdapter = New BEES.bdsMaterialiTableAdapters.tcParetiMaterialiTableAdapter
        Me.TcPorteMaterialiTableAdapter = New BEES.bdsMaterialiTableAdapters.tcPorteMaterialiTableAdapter
        NOMELabel = New System.Windows.Forms.Label
        RES_PONTELabel = New System.Windows.Forms.Label
        NOMELabel1 = New System.Windows.Forms.Label
        NUM_ELEMSLabel = New System.Windows.Forms.Label
        TRASMITTANZALabel = New System.Windows.Forms.Label
        RESISTENZALabel = New System.Windows.Forms.Label
        NOMELabel2 = New System.Windows.Forms.Label
        NUM_ANTELabel = New System.Windows.Forms.Label
        SPESSORELabel = New System.Windows.Forms.Label
        TIPO_LEGNOLabel = New System.Windows.Forms.Label
        TRASM_TELAIOLabel = New System.Windows.Forms.Label
        TRASM_VETROLabel = New System.Windows.Forms.Label
        FATT_SOLARE_GLabel = New System.Windows.Forms.Label
        NUM_ELEMSLabel1 = New System.Windows.Forms.Label
        NUM_ELEMSLabel2 = New System.Windows.Forms.Label
        TRASMITTANZALabel2 = New System.Windows.Forms.Label
        RESISTENZALabel2 = New System.Windows.Forms.Label
        RES_PONTELabel1 = New System.Windows.Forms.Label
        NUM_ELEMSLabel4 = New System.Windows.Forms.Label
        TRASM_TELAIOLabel1 = New System.Windows.Forms.Label
        TRASM_VETROLabel1 = New System.Windows.Forms.Label
        TRASM_PONTELabel1 = New System.Windows.Forms.Label
        TRASM_PONTELabel = New System.Windows.Forms.Label
        TRASM_VETROLabel3 = New System.Windows.Forms.Label
        TRASM_TELAIOLabel3 = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.spContViewDatiMateriali.Panel1.SuspendLayout()
        Me.spContViewDatiMateriali.Panel2.SuspendLayout()
        Me.spContViewDatiMateriali.SuspendLayout()
        Me.panItemPareti.SuspendLayout()
        CType(Me.TbParetiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BdsPareti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panItemPorteFinestre.SuspendLayout()
        Me.spContPorteFinestreLabelDettagli.Panel1.SuspendLayout()
        Me.spContPorteFinestreLabelDettagli.Panel2.SuspendLayout()
        Me.spContPorteFinestreLabelDettagli.SuspendLayout()
        Me.tcPorteFinestreDettagli.SuspendLayout()
        Me.tpPorteFinestreGenerale.SuspendLayout()
        CType(Me.TbPorteFinestreBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BdsPorteFinestre, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpPorteFinestreInfisso.SuspendLayout()
        Me.tpPorteFinestreVetro.SuspendLayout()
        Me.panItemPontiTermici.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbPontiTermiciBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BdsPontiTermici, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spContViewDettagli.Panel1.SuspendLayout()
        Me.spContViewDettagli.Panel2.SuspendLayout()
        Me.spContViewDettagli.SuspendLayout()
        Me.tsModificaMateriali.SuspendLayout()
        CType(Me.dgvPareti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TcParetiMaterialiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BdsMateriali, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvPorteFinestre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TcPorteMaterialiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spcArchivioAndItem.Panel1.SuspendLayout()
        Me.spcArchivioAndItem.Panel2.SuspendLayout()
        Me.spcArchivioAndItem.SuspendLayout()
        Me.spContCategorieItem.Panel1.SuspendLayout()
        Me.spContCategorieItem.Panel2.SuspendLayout()
        Me.spContCategorieItem.SuspendLayout()
        Me.spContItemDettagli.Panel1.SuspendLayout()
        Me.spContItemDettagli.Panel2.SuspendLayout()
        Me.spContItemDettagli.SuspendLayout()
        Me.panDettagliPareti.SuspendLayout()
        Me.panDettagliPontiTermici.SuspendLayout()
        Me.panDettagliPorteFinestre.SuspendLayout()
        Me.SuspendLayout()
        '
        'NOMELabel
        '
        NOMELabel.AutoSize = True
        NOMELabel.Location = New System.Drawing.Point(24, 60)
        NOMELabel.Name = "NOMELabel"
        NOMELabel.Size = New System.Drawing.Size(35, 13)
        NOMELabel.TabIndex = 0
        NOMELabel.Text = "Nome"
        '
        'RES_PONTELabel
        '
        RES_PONTELabel.AutoSize = True
        RES_PONTELabel.Location = New System.Drawing.Point(24, 86)
        RES_PONTELabel.Name = "RES_PONTELabel"
        RES_PONTELabel.Size = New System.Drawing.Size(67, 13)
        RES_PONTELabel.TabIndex = 2
        RES_PONTELabel.Text = "Trasmittanza"
        '
        'NOMELabel1
        '
        NOMELabel1.AutoSize = True
        NOMELabel1.Location = New System.Drawing.Point(24, 60)
        NOMELabel1.Name = "NOMELabel1"
        NOMELabel1.Size = New System.Drawing.Size(35, 13)
        NOMELabel1.TabIndex = 5
        NOMELabel1.Text = "Nome"
        '
        'NUM_ELEMSLabel
        '
        NUM_ELEMSLabel.AutoSize = True
        NUM_ELEMSLabel.Location = New System.Drawing.Point(24, 86)
        NUM_ELEMSLabel.Name = "NUM_ELEMSLabel"
        NUM_ELEMSLabel.Size = New System.Drawing.Size(86, 13)
        NUM_ELEMSLabel.TabIndex = 7
        NUM_ELEMSLabel.Text = "Numero elementi"
        '
        'TRASMITTANZALabel
        '
        TRASMITTANZALabel.AutoSize = True
        TRASMITTANZALabel.Location = New System.Drawing.Point(24, 112)
        TRASMITTANZALabel.Name = "TRASMITTANZALabel"
        TRASMITTANZALabel.Size = New System.Drawing.Size(67, 13)
        TRASMITTANZALabel.TabIndex = 8
        TRASMITTANZALabel.Text = "Trasmittanza"
        '
        'RESISTENZALabel
        '
        RESISTENZALabel.AutoSize = True
        RESISTENZALabel.Location = New System.Drawing.Point(24, 138)
        RESISTENZALabel.Name = "RESISTENZALabel"
        RESISTENZALabel.Size = New System.Drawing.Size(59, 13)
        RESISTENZALabel.TabIndex = 9
        RESISTENZALabel.Text = "Resistenza"
        '
        'NOMELabel2
        '
        NOMELabel2.AutoSize = True
        NOMELabel2.Location = New System.Drawing.Point(20, 32)
        NOMELabel2.Name = "NOMELabel2"
        NOMELabel2.Size = New System.Drawing.Size(35, 13)
        NOMELabel2.TabIndex = 0
        NOMELabel2.Text = "Nome"
        '
        'NUM_ANTELabel
        '
        NUM_ANTELabel.AutoSize = True
        NUM_ANTELabel.Location = New System.Drawing.Point(46, 159)
        NUM_ANTELabel.Name = "NUM_ANTELabel"
        NUM_ANTELabel.Size = New System.Drawing.Size(68, 13)
        NUM_ANTELabel.TabIndex = 4
        NUM_ANTELabel.Text = "Numero ante"
        NUM_ANTELabel.Visible = False
        '
        'SPESSORELabel
        '
        SPESSORELabel.AutoSize = True
        SPESSORELabel.Location = New System.Drawing.Point(20, 166)
        SPESSORELabel.Name = "SPESSORELabel"
        SPESSORELabel.Size = New System.Drawing.Size(51, 13)
        SPESSORELabel.TabIndex = 2
        SPESSORELabel.Text = "Spessore"
        SPESSORELabel.Visible = False
        '
        'TIPO_LEGNOLabel
        '
        TIPO_LEGNOLabel.AutoSize = True
        TIPO_LEGNOLabel.Location = New System.Drawing.Point(20, 32)
        TIPO_LEGNOLabel.Name = "TIPO_LEGNOLabel"
        TIPO_LEGNOLabel.Size = New System.Drawing.Size(56, 13)
        TIPO_LEGNOLabel.TabIndex = 4
        TIPO_LEGNOLabel.Text = "Tipo telaio"
        '
        'TRASM_TELAIOLabel
        '
        TRASM_TELAIOLabel.AutoSize = True
        TRASM_TELAIOLabel.Location = New System.Drawing.Point(20, 61)
        TRASM_TELAIOLabel.Name = "TRASM_TELAIOLabel"
        TRASM_TELAIOLabel.Size = New System.Drawing.Size(95, 13)
        TRASM_TELAIOLabel.TabIndex = 6
        TRASM_TELAIOLabel.Text = "Trasmittanza telaio"
        '
        'TRASM_VETROLabel
        '
        TRASM_VETROLabel.AutoSize = True
        TRASM_VETROLabel.Location = New System.Drawing.Point(20, 61)
        TRASM_VETROLabel.Name = "TRASM_VETROLabel"
        TRASM_VETROLabel.Size = New System.Drawing.Size(94, 13)
        TRASM_VETROLabel.TabIndex = 0
        TRASM_VETROLabel.Text = "Trasmittanza vetro"
        '
        'FATT_SOLARE_GLabel
        '
        FATT_SOLARE_GLabel.AutoSize = True
        FATT_SOLARE_GLabel.Location = New System.Drawing.Point(20, 90)
        FATT_SOLARE_GLabel.Name = "FATT_SOLARE_GLabel"
        FATT_SOLARE_GLabel.Size = New System.Drawing.Size(82, 13)
        FATT_SOLARE_GLabel.TabIndex = 4
        FATT_SOLARE_GLabel.Text = "Fattore solare G"
        '
        'NUM_ELEMSLabel1
        '
        NUM_ELEMSLabel1.AutoSize = True
        NUM_ELEMSLabel1.Location = New System.Drawing.Point(20, 32)
        NUM_ELEMSLabel1.Name = "NUM_ELEMSLabel1"
        NUM_ELEMSLabel1.Size = New System.Drawing.Size(97, 13)
        NUM_ELEMSLabel1.TabIndex = 6
        NUM_ELEMSLabel1.Text = "Numero di elementi"
        '
        'NUM_ELEMSLabel2
        '
        NUM_ELEMSLabel2.AutoSize = True
        NUM_ELEMSLabel2.Location = New System.Drawing.Point(6, 25)
        NUM_ELEMSLabel2.Name = "NUM_ELEMSLabel2"
        NUM_ELEMSLabel2.Size = New System.Drawing.Size(86, 13)
        NUM_ELEMSLabel2.TabIndex = 1
        NUM_ELEMSLabel2.Text = "Numero elementi"
        '
        'TRASMITTANZALabel2
        '
        TRASMITTANZALabel2.AutoSize = True
        TRASMITTANZALabel2.Location = New System.Drawing.Point(6, 48)
        TRASMITTANZALabel2.Name = "TRASMITTANZALabel2"
        TRASMITTANZALabel2.Size = New System.Drawing.Size(67, 13)
        TRASMITTANZALabel2.TabIndex = 3
        TRASMITTANZALabel2.Text = "Trasmittanza"
        '
        'RESISTENZALabel2
        '
        RESISTENZALabel2.AutoSize = True
        RESISTENZALabel2.Location = New System.Drawing.Point(6, 70)
        RESISTENZALabel2.Name = "RESISTENZALabel2"
        RESISTENZALabel2.Size = New System.Drawing.Size(59, 13)
        RESISTENZALabel2.TabIndex = 5
        RESISTENZALabel2.Text = "Resistenza"
        '
        'RES_PONTELabel1
        '
        RES_PONTELabel1.AutoSize = True
        RES_PONTELabel1.Location = New System.Drawing.Point(6, 25)
        RES_PONTELabel1.Name = "RES_PONTELabel1"
        RES_PONTELabel1.Size = New System.Drawing.Size(97, 13)
        RES_PONTELabel1.TabIndex = 1
        RES_PONTELabel1.Text = "Trasmittanza ponte"
        '
        'NUM_ELEMSLabel4
        '
        NUM_ELEMSLabel4.AutoSize = True
        NUM_ELEMSLabel4.Location = New System.Drawing.Point(6, 26)
        NUM_ELEMSLabel4.Name = "NUM_ELEMSLabel4"
        NUM_ELEMSLabel4.Size = New System.Drawing.Size(86, 13)
        NUM_ELEMSLabel4.TabIndex = 1
        NUM_ELEMSLabel4.Text = "Numero elementi"
        '
        'TRASM_TELAIOLabel1
        '
        TRASM_TELAIOLabel1.AutoSize = True
        TRASM_TELAIOLabel1.Location = New System.Drawing.Point(6, 48)
        TRASM_TELAIOLabel1.Name = "TRASM_TELAIOLabel1"
        TRASM_TELAIOLabel1.Size = New System.Drawing.Size(95, 13)
        TRASM_TELAIOLabel1.TabIndex = 3
        TRASM_TELAIOLabel1.Text = "Trasmittanza telaio"
        '
        'TRASM_VETROLabel1
        '
        TRASM_VETROLabel1.AutoSize = True
        TRASM_VETROLabel1.Location = New System.Drawing.Point(6, 70)
        TRASM_VETROLabel1.Name = "TRASM_VETROLabel1"
        TRASM_VETROLabel1.Size = New System.Drawing.Size(94, 13)
        TRASM_VETROLabel1.TabIndex = 5
        TRASM_VETROLabel1.Text = "Trasmittanza vetro"
        '
        'TRASM_PONTELabel1
        '
        TRASM_PONTELabel1.AutoSize = True
        TRASM_PONTELabel1.Location = New System.Drawing.Point(6, 92)
        TRASM_PONTELabel1.Name = "TRASM_PONTELabel1"
        TRASM_PONTELabel1.Size = New System.Drawing.Size(99, 13)
        TRASM_PONTELabel1.TabIndex = 7
        TRASM_PONTELabel1.Text = "Trasmittanza giunto"
        '
        'TRASM_PONTELabel
        '
        TRASM_PONTELabel.AutoSize = True
        TRASM_PONTELabel.Location = New System.Drawing.Point(20, 124)
        TRASM_PONTELabel.Name = "TRASM_PONTELabel"
        TRASM_PONTELabel.Size = New System.Drawing.Size(99, 13)
        TRASM_PONTELabel.TabIndex = 13
        TRASM_PONTELabel.Text = "Trasmittanza giunto"
        '
        'TRASM_VETROLabel3
        '
        TRASM_VETROLabel3.AutoSize = True
        TRASM_VETROLabel3.Location = New System.Drawing.Point(20, 66)
        TRASM_VETROLabel3.Name = "TRASM_VETROLabel3"
        TRASM_VETROLabel3.Size = New System.Drawing.Size(94, 13)
        TRASM_VETROLabel3.TabIndex = 24
        TRASM_VETROLabel3.Text = "Trasmittanza vetro"
        '
        'TRASM_TELAIOLabel3
        '
        TRASM_TELAIOLabel3.AutoSize = True
        TRASM_TELAIOLabel3.Location = New System.Drawing.Point(20, 95)
        TRASM_TELAIOLabel3.Name = "TRASM_TELAIOLabel3"
        TRASM_TELAIOLabel3.Size = New System.Drawing.Size(95, 13)
        TRASM_TELAIOLabel3.TabIndex = 27
        TRASM_TELAIOLabel3.Text = "Trasmittanza telaio"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(21, 167)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(82, 13)
        Label1.TabIndex = 25
        Label1.Text = "Verifica di legge"
        Label1.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 545)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(737, 22)
        Me.StatusStrip1.TabIndex = 10
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiArchivio, Me.tsmiModifica, Me.tsmiVisualizza, Me.ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(737, 24)
        Me.MenuStrip1.TabIndex = 11
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'tsmiArchivio
        '
        Me.tsmiArchivio.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiArchivioNuovoOggetto, Me.tsmiArchivioSalvaOggetto, Me.tsmiArchivioSalvaTutto, Me.ToolStripSeparator5, Me.tsmiArchivioEsporta, Me.ToolStripSeparator3, Me.tsmiArchivioImpostaPagina, Me.tsmiArchivioAnteprima, Me.tsmiArchivioStampa, Me.ToolStripSeparator4, Me.tsmiArchivioEsci})
        Me.tsmiArchivio.Name = "tsmiArchivio"
        Me.tsmiArchivio.Size = New System.Drawing.Size(57, 20)
        Me.tsmiArchivio.Text = "&Archivio"
        '
        'tsmiArchivioNuovoOggetto
        '
        Me.tsmiArchivioNuovoOggetto.Image = CType(resources.GetObject("tsmiArchivioNuovoOggetto.Image"), System.Drawing.Image)
        Me.tsmiArchivioNuovoOggetto.Name = "tsmiArchivioNuovoOggetto"
        Me.tsmiArchivioNuovoOggetto.Size = New System.Drawing.Size(171, 22)
        Me.tsmiArchivioNuovoOggetto.Text = "&Nuovo componente"
        '
        'tsmiArchivioSalvaOggetto
        '
        Me.tsmiArchivioSalvaOggetto.Image = CType(resources.GetObject("tsmiArchivioSalvaOggetto.Image"), System.Drawing.Image)
        Me.tsmiArchivioSalvaOggetto.Name = "tsmiArchivioSalvaOggetto"
        Me.tsmiArchivioSalvaOggetto.Size = New System.Drawing.Size(171, 22)
        Me.tsmiArchivioSalvaOggetto.Text = "&Salva componente"
        '
        'tsmiArchivioSalvaTutto
        '
        Me.tsmiArchivioSalvaTutto.Image = CType(resources.GetObject("tsmiArchivioSalvaTutto.Image"), System.Drawing.Image)
        Me.tsmiArchivioSalvaTutto.Name = "tsmiArchivioSalvaTutto"
        Me.tsmiArchivioSalvaTutto.Size = New System.Drawing.Size(171, 22)
        Me.tsmiArchivioSalvaTutto.Text = "Salva &tutto"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(168, 6)
        '
        'tsmiArchivioEsporta
        '
        Me.tsmiArchivioEsporta.Image = CType(resources.GetObject("tsmiArchivioEsporta.Image"), System.Drawing.Image)
        Me.tsmiArchivioEsporta.Name = "tsmiArchivioEsporta"
        Me.tsmiArchivioEsporta.Size = New System.Drawing.Size(171, 22)
        Me.tsmiArchivioEsporta.Text = "Es&porta"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(168, 6)
        Me.ToolStripSeparator3.Visible = False
        '
        'tsmiArchivioImpostaPagina
        '
        Me.tsmiArchivioImpostaPagina.Image = CType(resources.GetObject("tsmiArchivioImpostaPagina.Image"), System.Drawing.Image)
        Me.tsmiArchivioImpostaPagina.Name = "tsmiArchivioImpostaPagina"
        Me.tsmiArchivioImpostaPagina.Size = New System.Drawing.Size(171, 22)
        Me.tsmiArchivioImpostaPagina.Text = "&Imposta pagina"
        Me.tsmiArchivioImpostaPagina.Visible = False
        '
        'tsmiArchivioAnteprima
        '
        Me.tsmiArchivioAnteprima.Image = CType(resources.GetObject("tsmiArchivioAnteprima.Image"), System.Drawing.Image)
        Me.tsmiArchivioAnteprima.Name = "tsmiArchivioAnteprima"
        Me.tsmiArchivioAnteprima.Size = New System.Drawing.Size(171, 22)
        Me.tsmiArchivioAnteprima.Text = "&Anteprima"
        Me.tsmiArchivioAnteprima.Visible = False
        '
        'tsmiArchivioStampa
        '
        Me.tsmiArchivioStampa.Image = CType(resources.GetObject("tsmiArchivioStampa.Image"), System.Drawing.Image)
        Me.tsmiArchivioStampa.Name = "tsmiArchivioStampa"
        Me.tsmiArchivioStampa.Size = New System.Drawing.Size(171, 22)
        Me.tsmiArchivioStampa.Text = "S&tampa"
        Me.tsmiArchivioStampa.Visible = False
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(168, 6)
        '
        'tsmiArchivioEsci
        '
        Me.tsmiArchivioEsci.Name = "tsmiArchivioEsci"
        Me.tsmiArchivioEsci.Size = New System.Drawing.Size(171, 22)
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
        Me.tsmiVisualizza.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiVisualizzaMinima, Me.tsmiVisualizzaStandard, Me.tsmiVisualizzaCompleta, Me.ToolStripSeparator13, Me.tsmiVisualizzaDettagli})
        Me.tsmiVisualizza.Name = "tsmiVisualizza"
        Me.tsmiVisualizza.Size = New System.Drawing.Size(65, 20)
        Me.tsmiVisualizza.Text = "&Visualizza"
        '
        'tsmiVisualizzaMinima
        '
        Me.tsmiVisualizzaMinima.Name = "tsmiVisualizzaMinima"
        Me.tsmiVisualizzaMinima.Size = New System.Drawing.Size(121, 22)
        Me.tsmiVisualizzaMinima.Text = "&Minima"
        '
        'tsmiVisualizzaStandard
        '
        Me.tsmiVisualizzaStandard.Name = "tsmiVisualizzaStandard"
        Me.tsmiVisualizzaStandard.Size = New System.Drawing.Size(121, 22)
        Me.tsmiVisualizzaStandard.Text = "&Standard"
        '
        'tsmiVisualizzaCompleta
        '
        Me.tsmiVisualizzaCompleta.Checked = True
        Me.tsmiVisualizzaCompleta.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiVisualizzaCompleta.Name = "tsmiVisualizzaCompleta"
        Me.tsmiVisualizzaCompleta.Size = New System.Drawing.Size(121, 22)
        Me.tsmiVisualizzaCompleta.Text = "&Completa"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(118, 6)
        '
        'tsmiVisualizzaDettagli
        '
        Me.tsmiVisualizzaDettagli.Checked = True
        Me.tsmiVisualizzaDettagli.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiVisualizzaDettagli.Name = "tsmiVisualizzaDettagli"
        Me.tsmiVisualizzaDettagli.Size = New System.Drawing.Size(121, 22)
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
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbArchivioNuovoOggetto, Me.tsbArchivioSalvaOggetto, Me.tsbArchivioSalvaTutto, Me.ToolStripSeparator7, Me.tsbArchivioEsporta, Me.ToolStripSeparator8, Me.tsbArchivioImpostaPagina, Me.tsbArchivioAnteprima, Me.tsbArchivioStampa, Me.ToolStripSeparator9, Me.tsbModificaAnnulla, Me.tsbModificaRipeti, Me.ToolStripSeparator10, Me.tsbModificaCopia, Me.tsbModificaTaglia, Me.tsbModificaIncolla, Me.tsbModificaElimina, Me.ToolStripSeparator11, Me.tsTextBoxModificaTrova, Me.tsbModificaTrova, Me.ToolStripSeparator12})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(737, 25)
        Me.ToolStrip1.TabIndex = 12
        Me.ToolStrip1.Text = "ToolStrip1"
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
        Me.tsbArchivioSalvaTutto.ToolTipText = "Salva tutto"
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
        '
        'tsbModificaTrova
        '
        Me.tsbModificaTrova.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbModificaTrova.Image = CType(resources.GetObject("tsbModificaTrova.Image"), System.Drawing.Image)
        Me.tsbModificaTrova.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbModificaTrova.Name = "tsbModificaTrova"
        Me.tsbModificaTrova.Size = New System.Drawing.Size(23, 22)
        Me.tsbModificaTrova.Text = "Cerca nell'archivio"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        '
        'spContViewDatiMateriali
        '
        Me.spContViewDatiMateriali.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.spContViewDatiMateriali.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spContViewDatiMateriali.Location = New System.Drawing.Point(0, 0)
        Me.spContViewDatiMateriali.Name = "spContViewDatiMateriali"
        Me.spContViewDatiMateriali.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'spContViewDatiMateriali.Panel1
        '
        Me.spContViewDatiMateriali.Panel1.AutoScroll = True
        Me.spContViewDatiMateriali.Panel1.Controls.Add(Me.panItemPorteFinestre)
        Me.spContViewDatiMateriali.Panel1.Controls.Add(Me.panItemPontiTermici)
        Me.spContViewDatiMateriali.Panel1.Controls.Add(Me.panItemPareti)
        '
        'spContViewDatiMateriali.Panel2
        '
        Me.spContViewDatiMateriali.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.spContViewDatiMateriali.Panel2.Controls.Add(Me.spContViewDettagli)
        Me.spContViewDatiMateriali.Size = New System.Drawing.Size(494, 496)
        Me.spContViewDatiMateriali.SplitterDistance = 283
        Me.spContViewDatiMateriali.TabIndex = 1
        '
        'panItemPareti
        '
        Me.panItemPareti.AutoScroll = True
        Me.panItemPareti.Controls.Add(Me.Label3)
        Me.panItemPareti.Controls.Add(Me.lUnMisResistenzaPareti)
        Me.panItemPareti.Controls.Add(Me.lUnMinTrasmittanzaPareti)
        Me.panItemPareti.Controls.Add(RESISTENZALabel)
        Me.panItemPareti.Controls.Add(Me.RESISTENZATextBox)
        Me.panItemPareti.Controls.Add(TRASMITTANZALabel)
        Me.panItemPareti.Controls.Add(Me.TRASMITTANZATextBox)
        Me.panItemPareti.Controls.Add(NUM_ELEMSLabel)
        Me.panItemPareti.Controls.Add(Me.NUM_ELEMSTextBox)
        Me.panItemPareti.Controls.Add(NOMELabel1)
        Me.panItemPareti.Controls.Add(Me.NOMETextBox1)
        Me.panItemPareti.Controls.Add(Me.lbNomePareti)
        Me.panItemPareti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panItemPareti.Location = New System.Drawing.Point(0, 0)
        Me.panItemPareti.Name = "panItemPareti"
        Me.panItemPareti.Size = New System.Drawing.Size(490, 279)
        Me.panItemPareti.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(24, 246)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Label3"
        '
        'lUnMisResistenzaPareti
        '
        Me.lUnMisResistenzaPareti.AutoSize = True
        Me.lUnMisResistenzaPareti.Location = New System.Drawing.Point(241, 138)
        Me.lUnMisResistenzaPareti.Name = "lUnMisResistenzaPareti"
        Me.lUnMisResistenzaPareti.Size = New System.Drawing.Size(0, 13)
        Me.lUnMisResistenzaPareti.TabIndex = 12
        '
        'lUnMinTrasmittanzaPareti
        '
        Me.lUnMinTrasmittanzaPareti.AutoSize = True
        Me.lUnMinTrasmittanzaPareti.Location = New System.Drawing.Point(241, 114)
        Me.lUnMinTrasmittanzaPareti.Name = "lUnMinTrasmittanzaPareti"
        Me.lUnMinTrasmittanzaPareti.Size = New System.Drawing.Size(0, 13)
        Me.lUnMinTrasmittanzaPareti.TabIndex = 11
        '
        'RESISTENZATextBox
        '
        Me.RESISTENZATextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbParetiBindingSource, "RESISTENZA", True))
        Me.RESISTENZATextBox.Location = New System.Drawing.Point(123, 135)
        Me.RESISTENZATextBox.MaxLength = 5
        Me.RESISTENZATextBox.Name = "RESISTENZATextBox"
        Me.RESISTENZATextBox.Size = New System.Drawing.Size(100, 20)
        Me.RESISTENZATextBox.TabIndex = 10
        Me.RESISTENZATextBox.TabStop = False
        '
        'TbParetiBindingSource
        '
        Me.TbParetiBindingSource.DataMember = "tbPareti"
        Me.TbParetiBindingSource.DataSource = Me.BdsPareti
        '
        'BdsPareti
        '
        Me.BdsPareti.DataSetName = "bdsPareti"
        Me.BdsPareti.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TRASMITTANZATextBox
        '
        Me.TRASMITTANZATextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbParetiBindingSource, "TRASMITTANZA", True))
        Me.TRASMITTANZATextBox.Location = New System.Drawing.Point(123, 109)
        Me.TRASMITTANZATextBox.MaxLength = 5
        Me.TRASMITTANZATextBox.Name = "TRASMITTANZATextBox"
        Me.TRASMITTANZATextBox.Size = New System.Drawing.Size(100, 20)
        Me.TRASMITTANZATextBox.TabIndex = 9
        Me.TRASMITTANZATextBox.TabStop = False
        '
        'NUM_ELEMSTextBox
        '
        Me.NUM_ELEMSTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbParetiBindingSource, "NUM_ELEMS", True))
        Me.NUM_ELEMSTextBox.Location = New System.Drawing.Point(123, 83)
        Me.NUM_ELEMSTextBox.Name = "NUM_ELEMSTextBox"
        Me.NUM_ELEMSTextBox.ReadOnly = True
        Me.NUM_ELEMSTextBox.Size = New System.Drawing.Size(100, 20)
        Me.NUM_ELEMSTextBox.TabIndex = 8
        Me.NUM_ELEMSTextBox.TabStop = False
        '
        'NOMETextBox1
        '
        Me.NOMETextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbParetiBindingSource, "NOME", True))
        Me.NOMETextBox1.Location = New System.Drawing.Point(123, 57)
        Me.NOMETextBox1.Name = "NOMETextBox1"
        Me.NOMETextBox1.Size = New System.Drawing.Size(205, 20)
        Me.NOMETextBox1.TabIndex = 6
        Me.NOMETextBox1.TabStop = False
        '
        'lbNomePareti
        '
        Me.lbNomePareti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbNomePareti.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbNomePareti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNomePareti.Location = New System.Drawing.Point(0, 0)
        Me.lbNomePareti.Name = "lbNomePareti"
        Me.lbNomePareti.Size = New System.Drawing.Size(491, 25)
        Me.lbNomePareti.TabIndex = 5
        Me.lbNomePareti.Text = "Label1"
        Me.lbNomePareti.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panItemPorteFinestre
        '
        Me.panItemPorteFinestre.AutoScroll = True
        Me.panItemPorteFinestre.Controls.Add(Me.spContPorteFinestreLabelDettagli)
        Me.panItemPorteFinestre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panItemPorteFinestre.Location = New System.Drawing.Point(0, 0)
        Me.panItemPorteFinestre.Name = "panItemPorteFinestre"
        Me.panItemPorteFinestre.Size = New System.Drawing.Size(490, 279)
        Me.panItemPorteFinestre.TabIndex = 6
        '
        'spContPorteFinestreLabelDettagli
        '
        Me.spContPorteFinestreLabelDettagli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spContPorteFinestreLabelDettagli.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.spContPorteFinestreLabelDettagli.IsSplitterFixed = True
        Me.spContPorteFinestreLabelDettagli.Location = New System.Drawing.Point(0, 0)
        Me.spContPorteFinestreLabelDettagli.Name = "spContPorteFinestreLabelDettagli"
        Me.spContPorteFinestreLabelDettagli.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'spContPorteFinestreLabelDettagli.Panel1
        '
        Me.spContPorteFinestreLabelDettagli.Panel1.Controls.Add(Me.lbNomePorteFinestre)
        '
        'spContPorteFinestreLabelDettagli.Panel2
        '
        Me.spContPorteFinestreLabelDettagli.Panel2.Controls.Add(Me.tcPorteFinestreDettagli)
        Me.spContPorteFinestreLabelDettagli.Size = New System.Drawing.Size(490, 279)
        Me.spContPorteFinestreLabelDettagli.SplitterDistance = 25
        Me.spContPorteFinestreLabelDettagli.TabIndex = 0
        '
        'lbNomePorteFinestre
        '
        Me.lbNomePorteFinestre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbNomePorteFinestre.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbNomePorteFinestre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNomePorteFinestre.Location = New System.Drawing.Point(0, 0)
        Me.lbNomePorteFinestre.Name = "lbNomePorteFinestre"
        Me.lbNomePorteFinestre.Size = New System.Drawing.Size(491, 25)
        Me.lbNomePorteFinestre.TabIndex = 6
        Me.lbNomePorteFinestre.Text = "Label1"
        Me.lbNomePorteFinestre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tcPorteFinestreDettagli
        '
        Me.tcPorteFinestreDettagli.Controls.Add(Me.tpPorteFinestreGenerale)
        Me.tcPorteFinestreDettagli.Controls.Add(Me.tpPorteFinestreInfisso)
        Me.tcPorteFinestreDettagli.Controls.Add(Me.tpPorteFinestreVetro)
        Me.tcPorteFinestreDettagli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcPorteFinestreDettagli.Location = New System.Drawing.Point(0, 0)
        Me.tcPorteFinestreDettagli.Name = "tcPorteFinestreDettagli"
        Me.tcPorteFinestreDettagli.SelectedIndex = 0
        Me.tcPorteFinestreDettagli.Size = New System.Drawing.Size(490, 250)
        Me.tcPorteFinestreDettagli.TabIndex = 0
        '
        'tpPorteFinestreGenerale
        '
        Me.tpPorteFinestreGenerale.Controls.Add(Me.lUnMisTrasmittanzaTelaio1)
        Me.tpPorteFinestreGenerale.Controls.Add(TRASM_TELAIOLabel3)
        Me.tpPorteFinestreGenerale.Controls.Add(Me.TRASM_TELAIOTextBox1)
        Me.tpPorteFinestreGenerale.Controls.Add(Me.lUnMisTrasmittanzaVetro_N1)
        Me.tpPorteFinestreGenerale.Controls.Add(TRASM_VETROLabel3)
        Me.tpPorteFinestreGenerale.Controls.Add(Me.TRASM_VETROTextBox1)
        Me.tpPorteFinestreGenerale.Controls.Add(Me.lUnMisTrasmittanzaGiunto)
        Me.tpPorteFinestreGenerale.Controls.Add(Me.bArchivioPonteTelaio)
        Me.tpPorteFinestreGenerale.Controls.Add(TRASM_PONTELabel)
        Me.tpPorteFinestreGenerale.Controls.Add(Me.TRASM_PONTETextBox)
        Me.tpPorteFinestreGenerale.Controls.Add(NUM_ANTELabel)
        Me.tpPorteFinestreGenerale.Controls.Add(Me.NUM_ANTETextBox)
        Me.tpPorteFinestreGenerale.Controls.Add(NOMELabel2)
        Me.tpPorteFinestreGenerale.Controls.Add(Me.NOMETextBox2)
        Me.tpPorteFinestreGenerale.Location = New System.Drawing.Point(4, 22)
        Me.tpPorteFinestreGenerale.Name = "tpPorteFinestreGenerale"
        Me.tpPorteFinestreGenerale.Size = New System.Drawing.Size(482, 224)
        Me.tpPorteFinestreGenerale.TabIndex = 2
        Me.tpPorteFinestreGenerale.Text = "Generale"
        Me.tpPorteFinestreGenerale.UseVisualStyleBackColor = True
        '
        'lUnMisTrasmittanzaTelaio1
        '
        Me.lUnMisTrasmittanzaTelaio1.AutoSize = True
        Me.lUnMisTrasmittanzaTelaio1.Location = New System.Drawing.Point(237, 98)
        Me.lUnMisTrasmittanzaTelaio1.Name = "lUnMisTrasmittanzaTelaio1"
        Me.lUnMisTrasmittanzaTelaio1.Size = New System.Drawing.Size(0, 13)
        Me.lUnMisTrasmittanzaTelaio1.TabIndex = 29
        '
        'TRASM_TELAIOTextBox1
        '
        Me.TRASM_TELAIOTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbPorteFinestreBindingSource, "TRASM_TELAIO", True))
        Me.TRASM_TELAIOTextBox1.Location = New System.Drawing.Point(128, 92)
        Me.TRASM_TELAIOTextBox1.MaxLength = 5
        Me.TRASM_TELAIOTextBox1.Name = "TRASM_TELAIOTextBox1"
        Me.TRASM_TELAIOTextBox1.ReadOnly = True
        Me.TRASM_TELAIOTextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TRASM_TELAIOTextBox1.TabIndex = 28
        Me.TRASM_TELAIOTextBox1.TabStop = False
        '
        'TbPorteFinestreBindingSource
        '
        Me.TbPorteFinestreBindingSource.DataMember = "tbPorteFinestre"
        Me.TbPorteFinestreBindingSource.DataSource = Me.BdsPorteFinestre
        '
        'BdsPorteFinestre
        '
        Me.BdsPorteFinestre.DataSetName = "bdsPorteFinestre"
        Me.BdsPorteFinestre.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lUnMisTrasmittanzaVetro_N1
        '
        Me.lUnMisTrasmittanzaVetro_N1.AutoSize = True
        Me.lUnMisTrasmittanzaVetro_N1.Location = New System.Drawing.Point(234, 68)
        Me.lUnMisTrasmittanzaVetro_N1.Name = "lUnMisTrasmittanzaVetro_N1"
        Me.lUnMisTrasmittanzaVetro_N1.Size = New System.Drawing.Size(0, 13)
        Me.lUnMisTrasmittanzaVetro_N1.TabIndex = 26
        '
        'TRASM_VETROTextBox1
        '
        Me.TRASM_VETROTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbPorteFinestreBindingSource, "TRASM_VETRO", True))
        Me.TRASM_VETROTextBox1.Location = New System.Drawing.Point(128, 63)
        Me.TRASM_VETROTextBox1.MaxLength = 5
        Me.TRASM_VETROTextBox1.Name = "TRASM_VETROTextBox1"
        Me.TRASM_VETROTextBox1.ReadOnly = True
        Me.TRASM_VETROTextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TRASM_VETROTextBox1.TabIndex = 25
        Me.TRASM_VETROTextBox1.TabStop = False
        '
        'lUnMisTrasmittanzaGiunto
        '
        Me.lUnMisTrasmittanzaGiunto.AutoSize = True
        Me.lUnMisTrasmittanzaGiunto.Location = New System.Drawing.Point(237, 127)
        Me.lUnMisTrasmittanzaGiunto.Name = "lUnMisTrasmittanzaGiunto"
        Me.lUnMisTrasmittanzaGiunto.Size = New System.Drawing.Size(0, 13)
        Me.lUnMisTrasmittanzaGiunto.TabIndex = 19
        '
        'bArchivioPonteTelaio
        '
        Me.bArchivioPonteTelaio.Image = CType(resources.GetObject("bArchivioPonteTelaio.Image"), System.Drawing.Image)
        Me.bArchivioPonteTelaio.Location = New System.Drawing.Point(338, 119)
        Me.bArchivioPonteTelaio.Name = "bArchivioPonteTelaio"
        Me.bArchivioPonteTelaio.Size = New System.Drawing.Size(23, 22)
        Me.bArchivioPonteTelaio.TabIndex = 15
        Me.bArchivioPonteTelaio.TabStop = False
        Me.bArchivioPonteTelaio.UseVisualStyleBackColor = True
        '
        'TRASM_PONTETextBox
        '
        Me.TRASM_PONTETextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbPorteFinestreBindingSource, "TRASM_PONTE", True))
        Me.TRASM_PONTETextBox.Location = New System.Drawing.Point(128, 121)
        Me.TRASM_PONTETextBox.MaxLength = 5
        Me.TRASM_PONTETextBox.Name = "TRASM_PONTETextBox"
        Me.TRASM_PONTETextBox.Size = New System.Drawing.Size(100, 20)
        Me.TRASM_PONTETextBox.TabIndex = 14
        Me.TRASM_PONTETextBox.TabStop = False
        '
        'NUM_ANTETextBox
        '
        Me.NUM_ANTETextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbPorteFinestreBindingSource, "NUM_ANTE", True))
        Me.NUM_ANTETextBox.Location = New System.Drawing.Point(128, 156)
        Me.NUM_ANTETextBox.Name = "NUM_ANTETextBox"
        Me.NUM_ANTETextBox.Size = New System.Drawing.Size(100, 20)
        Me.NUM_ANTETextBox.TabIndex = 5
        Me.NUM_ANTETextBox.TabStop = False
        Me.NUM_ANTETextBox.Visible = False
        '
        'NOMETextBox2
        '
        Me.NOMETextBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbPorteFinestreBindingSource, "NOME", True))
        Me.NOMETextBox2.Location = New System.Drawing.Point(128, 29)
        Me.NOMETextBox2.Name = "NOMETextBox2"
        Me.NOMETextBox2.Size = New System.Drawing.Size(205, 20)
        Me.NOMETextBox2.TabIndex = 1
        Me.NOMETextBox2.TabStop = False
        '
        'tpPorteFinestreInfisso
        '
        Me.tpPorteFinestreInfisso.Controls.Add(Me.lUnMisTrasmittanzaTelaio)
        Me.tpPorteFinestreInfisso.Controls.Add(Me.bArchivioTelai)
        Me.tpPorteFinestreInfisso.Controls.Add(TRASM_TELAIOLabel)
        Me.tpPorteFinestreInfisso.Controls.Add(Me.TRASM_TELAIOTextBox)
        Me.tpPorteFinestreInfisso.Controls.Add(TIPO_LEGNOLabel)
        Me.tpPorteFinestreInfisso.Controls.Add(Me.TIPO_LEGNOTextBox)
        Me.tpPorteFinestreInfisso.Controls.Add(SPESSORELabel)
        Me.tpPorteFinestreInfisso.Controls.Add(Me.SPESSORETextBox)
        Me.tpPorteFinestreInfisso.Location = New System.Drawing.Point(4, 22)
        Me.tpPorteFinestreInfisso.Name = "tpPorteFinestreInfisso"
        Me.tpPorteFinestreInfisso.Padding = New System.Windows.Forms.Padding(3)
        Me.tpPorteFinestreInfisso.Size = New System.Drawing.Size(482, 224)
        Me.tpPorteFinestreInfisso.TabIndex = 0
        Me.tpPorteFinestreInfisso.Text = "Telaio"
        Me.tpPorteFinestreInfisso.UseVisualStyleBackColor = True
        '
        'lUnMisTrasmittanzaTelaio
        '
        Me.lUnMisTrasmittanzaTelaio.AutoSize = True
        Me.lUnMisTrasmittanzaTelaio.Location = New System.Drawing.Point(237, 61)
        Me.lUnMisTrasmittanzaTelaio.Name = "lUnMisTrasmittanzaTelaio"
        Me.lUnMisTrasmittanzaTelaio.Size = New System.Drawing.Size(0, 13)
        Me.lUnMisTrasmittanzaTelaio.TabIndex = 21
        '
        'bArchivioTelai
        '
        Me.bArchivioTelai.Image = CType(resources.GetObject("bArchivioTelai.Image"), System.Drawing.Image)
        Me.bArchivioTelai.Location = New System.Drawing.Point(310, 56)
        Me.bArchivioTelai.Name = "bArchivioTelai"
        Me.bArchivioTelai.Size = New System.Drawing.Size(23, 22)
        Me.bArchivioTelai.TabIndex = 8
        Me.bArchivioTelai.TabStop = False
        Me.bArchivioTelai.UseVisualStyleBackColor = True
        '
        'TRASM_TELAIOTextBox
        '
        Me.TRASM_TELAIOTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbPorteFinestreBindingSource, "TRASM_TELAIO", True))
        Me.TRASM_TELAIOTextBox.Location = New System.Drawing.Point(128, 58)
        Me.TRASM_TELAIOTextBox.MaxLength = 5
        Me.TRASM_TELAIOTextBox.Name = "TRASM_TELAIOTextBox"
        Me.TRASM_TELAIOTextBox.Size = New System.Drawing.Size(100, 20)
        Me.TRASM_TELAIOTextBox.TabIndex = 7
        Me.TRASM_TELAIOTextBox.TabStop = False
        '
        'TIPO_LEGNOTextBox
        '
        Me.TIPO_LEGNOTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbPorteFinestreBindingSource, "TIPO_LEGNO", True))
        Me.TIPO_LEGNOTextBox.Location = New System.Drawing.Point(128, 29)
        Me.TIPO_LEGNOTextBox.Name = "TIPO_LEGNOTextBox"
        Me.TIPO_LEGNOTextBox.ReadOnly = True
        Me.TIPO_LEGNOTextBox.Size = New System.Drawing.Size(205, 20)
        Me.TIPO_LEGNOTextBox.TabIndex = 5
        Me.TIPO_LEGNOTextBox.TabStop = False
        '
        'SPESSORETextBox
        '
        Me.SPESSORETextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbPorteFinestreBindingSource, "SPESSORE", True))
        Me.SPESSORETextBox.Location = New System.Drawing.Point(128, 163)
        Me.SPESSORETextBox.MaxLength = 5
        Me.SPESSORETextBox.Name = "SPESSORETextBox"
        Me.SPESSORETextBox.Size = New System.Drawing.Size(100, 20)
        Me.SPESSORETextBox.TabIndex = 3
        Me.SPESSORETextBox.TabStop = False
        Me.SPESSORETextBox.Visible = False
        '
        'tpPorteFinestreVetro
        '
        Me.tpPorteFinestreVetro.Controls.Add(Me.Label2)
        Me.tpPorteFinestreVetro.Controls.Add(Me.lUnMisVerificaLegge)
        Me.tpPorteFinestreVetro.Controls.Add(Label1)
        Me.tpPorteFinestreVetro.Controls.Add(Me.tbVerificaLegge)
        Me.tpPorteFinestreVetro.Controls.Add(Me.lUnMisFattoreG)
        Me.tpPorteFinestreVetro.Controls.Add(Me.lUnMisTrasmittanzaVetro_N)
        Me.tpPorteFinestreVetro.Controls.Add(Me.bArchivioFattoreG)
        Me.tpPorteFinestreVetro.Controls.Add(NUM_ELEMSLabel1)
        Me.tpPorteFinestreVetro.Controls.Add(Me.NUM_ELEMSTextBox1)
        Me.tpPorteFinestreVetro.Controls.Add(FATT_SOLARE_GLabel)
        Me.tpPorteFinestreVetro.Controls.Add(Me.FATT_SOLARE_GTextBox)
        Me.tpPorteFinestreVetro.Controls.Add(TRASM_VETROLabel)
        Me.tpPorteFinestreVetro.Controls.Add(Me.TRASM_VETROTextBox)
        Me.tpPorteFinestreVetro.Location = New System.Drawing.Point(4, 22)
        Me.tpPorteFinestreVetro.Name = "tpPorteFinestreVetro"
        Me.tpPorteFinestreVetro.Padding = New System.Windows.Forms.Padding(3)
        Me.tpPorteFinestreVetro.Size = New System.Drawing.Size(482, 224)
        Me.tpPorteFinestreVetro.TabIndex = 1
        Me.tpPorteFinestreVetro.Text = "Vetro"
        Me.tpPorteFinestreVetro.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(21, 196)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Label2"
        '
        'lUnMisVerificaLegge
        '
        Me.lUnMisVerificaLegge.AutoSize = True
        Me.lUnMisVerificaLegge.Location = New System.Drawing.Point(237, 164)
        Me.lUnMisVerificaLegge.Name = "lUnMisVerificaLegge"
        Me.lUnMisVerificaLegge.Size = New System.Drawing.Size(0, 13)
        Me.lUnMisVerificaLegge.TabIndex = 27
        Me.lUnMisVerificaLegge.Visible = False
        '
        'tbVerificaLegge
        '
        Me.tbVerificaLegge.Location = New System.Drawing.Point(128, 164)
        Me.tbVerificaLegge.MaxLength = 5
        Me.tbVerificaLegge.Name = "tbVerificaLegge"
        Me.tbVerificaLegge.ReadOnly = True
        Me.tbVerificaLegge.Size = New System.Drawing.Size(100, 20)
        Me.tbVerificaLegge.TabIndex = 26
        Me.tbVerificaLegge.TabStop = False
        Me.tbVerificaLegge.Visible = False
        '
        'lUnMisFattoreG
        '
        Me.lUnMisFattoreG.AutoSize = True
        Me.lUnMisFattoreG.Location = New System.Drawing.Point(234, 90)
        Me.lUnMisFattoreG.Name = "lUnMisFattoreG"
        Me.lUnMisFattoreG.Size = New System.Drawing.Size(0, 13)
        Me.lUnMisFattoreG.TabIndex = 24
        '
        'lUnMisTrasmittanzaVetro_N
        '
        Me.lUnMisTrasmittanzaVetro_N.AutoSize = True
        Me.lUnMisTrasmittanzaVetro_N.Location = New System.Drawing.Point(234, 62)
        Me.lUnMisTrasmittanzaVetro_N.Name = "lUnMisTrasmittanzaVetro_N"
        Me.lUnMisTrasmittanzaVetro_N.Size = New System.Drawing.Size(0, 13)
        Me.lUnMisTrasmittanzaVetro_N.TabIndex = 23
        '
        'bArchivioFattoreG
        '
        Me.bArchivioFattoreG.Image = CType(resources.GetObject("bArchivioFattoreG.Image"), System.Drawing.Image)
        Me.bArchivioFattoreG.Location = New System.Drawing.Point(259, 85)
        Me.bArchivioFattoreG.Name = "bArchivioFattoreG"
        Me.bArchivioFattoreG.Size = New System.Drawing.Size(23, 22)
        Me.bArchivioFattoreG.TabIndex = 10
        Me.bArchivioFattoreG.TabStop = False
        Me.bArchivioFattoreG.UseVisualStyleBackColor = True
        '
        'NUM_ELEMSTextBox1
        '
        Me.NUM_ELEMSTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbPorteFinestreBindingSource, "NUM_ELEMS", True))
        Me.NUM_ELEMSTextBox1.Location = New System.Drawing.Point(128, 29)
        Me.NUM_ELEMSTextBox1.Name = "NUM_ELEMSTextBox1"
        Me.NUM_ELEMSTextBox1.ReadOnly = True
        Me.NUM_ELEMSTextBox1.Size = New System.Drawing.Size(100, 20)
        Me.NUM_ELEMSTextBox1.TabIndex = 7
        Me.NUM_ELEMSTextBox1.TabStop = False
        '
        'FATT_SOLARE_GTextBox
        '
        Me.FATT_SOLARE_GTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbPorteFinestreBindingSource, "FATT_SOLARE_G", True))
        Me.FATT_SOLARE_GTextBox.Location = New System.Drawing.Point(128, 87)
        Me.FATT_SOLARE_GTextBox.MaxLength = 5
        Me.FATT_SOLARE_GTextBox.Name = "FATT_SOLARE_GTextBox"
        Me.FATT_SOLARE_GTextBox.Size = New System.Drawing.Size(100, 20)
        Me.FATT_SOLARE_GTextBox.TabIndex = 5
        Me.FATT_SOLARE_GTextBox.TabStop = False
        '
        'TRASM_VETROTextBox
        '
        Me.TRASM_VETROTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbPorteFinestreBindingSource, "TRASM_VETRO", True))
        Me.TRASM_VETROTextBox.Location = New System.Drawing.Point(128, 58)
        Me.TRASM_VETROTextBox.MaxLength = 5
        Me.TRASM_VETROTextBox.Name = "TRASM_VETROTextBox"
        Me.TRASM_VETROTextBox.Size = New System.Drawing.Size(100, 20)
        Me.TRASM_VETROTextBox.TabIndex = 1
        Me.TRASM_VETROTextBox.TabStop = False
        '
        'panItemPontiTermici
        '
        Me.panItemPontiTermici.AutoScroll = True
        Me.panItemPontiTermici.Controls.Add(Me.PictureBox1)
        Me.panItemPontiTermici.Controls.Add(Me.lUnMisTrasmittanzaPonte)
        Me.panItemPontiTermici.Controls.Add(Me.lbNomePontiTermici)
        Me.panItemPontiTermici.Controls.Add(RES_PONTELabel)
        Me.panItemPontiTermici.Controls.Add(Me.RES_PONTETextBox)
        Me.panItemPontiTermici.Controls.Add(NOMELabel)
        Me.panItemPontiTermici.Controls.Add(Me.NOMETextBox)
        Me.panItemPontiTermici.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panItemPontiTermici.Location = New System.Drawing.Point(0, 0)
        Me.panItemPontiTermici.Name = "panItemPontiTermici"
        Me.panItemPontiTermici.Size = New System.Drawing.Size(490, 279)
        Me.panItemPontiTermici.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(53, 154)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(375, 282)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'lUnMisTrasmittanzaPonte
        '
        Me.lUnMisTrasmittanzaPonte.AutoSize = True
        Me.lUnMisTrasmittanzaPonte.Location = New System.Drawing.Point(229, 86)
        Me.lUnMisTrasmittanzaPonte.Name = "lUnMisTrasmittanzaPonte"
        Me.lUnMisTrasmittanzaPonte.Size = New System.Drawing.Size(0, 13)
        Me.lUnMisTrasmittanzaPonte.TabIndex = 5
        '
        'lbNomePontiTermici
        '
        Me.lbNomePontiTermici.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbNomePontiTermici.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lbNomePontiTermici.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNomePontiTermici.Location = New System.Drawing.Point(0, 0)
        Me.lbNomePontiTermici.Name = "lbNomePontiTermici"
        Me.lbNomePontiTermici.Size = New System.Drawing.Size(255, 25)
        Me.lbNomePontiTermici.TabIndex = 4
        Me.lbNomePontiTermici.Text = "Label1"
        Me.lbNomePontiTermici.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RES_PONTETextBox
        '
        Me.RES_PONTETextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbPontiTermiciBindingSource, "TRASMITTANZA", True))
        Me.RES_PONTETextBox.Location = New System.Drawing.Point(123, 83)
        Me.RES_PONTETextBox.MaxLength = 5
        Me.RES_PONTETextBox.Name = "RES_PONTETextBox"
        Me.RES_PONTETextBox.Size = New System.Drawing.Size(100, 20)
        Me.RES_PONTETextBox.TabIndex = 3
        Me.RES_PONTETextBox.TabStop = False
        '
        'TbPontiTermiciBindingSource
        '
        Me.TbPontiTermiciBindingSource.DataMember = "tbPontiTermici"
        Me.TbPontiTermiciBindingSource.DataSource = Me.BdsPontiTermici
        '
        'BdsPontiTermici
        '
        Me.BdsPontiTermici.DataSetName = "bdsPontiTermici"
        Me.BdsPontiTermici.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'NOMETextBox
        '
        Me.NOMETextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbPontiTermiciBindingSource, "NOME", True))
        Me.NOMETextBox.Location = New System.Drawing.Point(123, 57)
        Me.NOMETextBox.Name = "NOMETextBox"
        Me.NOMETextBox.Size = New System.Drawing.Size(205, 20)
        Me.NOMETextBox.TabIndex = 1
        Me.NOMETextBox.TabStop = False
        '
        'spContViewDettagli
        '
        Me.spContViewDettagli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spContViewDettagli.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.spContViewDettagli.IsSplitterFixed = True
        Me.spContViewDettagli.Location = New System.Drawing.Point(0, 0)
        Me.spContViewDettagli.Name = "spContViewDettagli"
        Me.spContViewDettagli.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'spContViewDettagli.Panel1
        '
        Me.spContViewDettagli.Panel1.Controls.Add(Me.tsModificaMateriali)
        '
        'spContViewDettagli.Panel2
        '
        Me.spContViewDettagli.Panel2.AutoScroll = True
        Me.spContViewDettagli.Panel2.Controls.Add(Me.dgvPorteFinestre)
        Me.spContViewDettagli.Panel2.Controls.Add(Me.dgvPareti)
        Me.spContViewDettagli.Size = New System.Drawing.Size(490, 205)
        Me.spContViewDettagli.SplitterDistance = 25
        Me.spContViewDettagli.TabIndex = 0
        '
        'tsModificaMateriali
        '
        Me.tsModificaMateriali.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbNuovoStrato, Me.tsbEliminaStrato, Me.ToolStripSeparator6, Me.tsbSpostaStratoInterno, Me.tsbSpostaStratoEsterno, Me.ToolStripSeparator14, Me.tslCoerenza, Me.tsbCoerenza})
        Me.tsModificaMateriali.Location = New System.Drawing.Point(0, 0)
        Me.tsModificaMateriali.Name = "tsModificaMateriali"
        Me.tsModificaMateriali.Size = New System.Drawing.Size(490, 25)
        Me.tsModificaMateriali.TabIndex = 0
        Me.tsModificaMateriali.Text = "ToolStrip2"
        '
        'tsbNuovoStrato
        '
        Me.tsbNuovoStrato.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbNuovoStrato.Image = CType(resources.GetObject("tsbNuovoStrato.Image"), System.Drawing.Image)
        Me.tsbNuovoStrato.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNuovoStrato.Name = "tsbNuovoStrato"
        Me.tsbNuovoStrato.Size = New System.Drawing.Size(23, 22)
        Me.tsbNuovoStrato.Text = "Nuovo strato"
        '
        'tsbEliminaStrato
        '
        Me.tsbEliminaStrato.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbEliminaStrato.Image = CType(resources.GetObject("tsbEliminaStrato.Image"), System.Drawing.Image)
        Me.tsbEliminaStrato.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEliminaStrato.Name = "tsbEliminaStrato"
        Me.tsbEliminaStrato.Size = New System.Drawing.Size(23, 22)
        Me.tsbEliminaStrato.Text = "Elimina strato"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'tsbSpostaStratoInterno
        '
        Me.tsbSpostaStratoInterno.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSpostaStratoInterno.Image = CType(resources.GetObject("tsbSpostaStratoInterno.Image"), System.Drawing.Image)
        Me.tsbSpostaStratoInterno.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSpostaStratoInterno.Name = "tsbSpostaStratoInterno"
        Me.tsbSpostaStratoInterno.Size = New System.Drawing.Size(23, 22)
        Me.tsbSpostaStratoInterno.Text = "Sposta strato verso l'interno"
        '
        'tsbSpostaStratoEsterno
        '
        Me.tsbSpostaStratoEsterno.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSpostaStratoEsterno.Image = CType(resources.GetObject("tsbSpostaStratoEsterno.Image"), System.Drawing.Image)
        Me.tsbSpostaStratoEsterno.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSpostaStratoEsterno.Name = "tsbSpostaStratoEsterno"
        Me.tsbSpostaStratoEsterno.Size = New System.Drawing.Size(23, 22)
        Me.tsbSpostaStratoEsterno.Text = "Sposta strato verso l'esterno"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 25)
        '
        'tslCoerenza
        '
        Me.tslCoerenza.Name = "tslCoerenza"
        Me.tslCoerenza.Size = New System.Drawing.Size(81, 22)
        Me.tslCoerenza.Text = "ToolStripLabel1"
        Me.tslCoerenza.ToolTipText = "Coerenza tra dati componente e lista materiali"
        '
        'tsbCoerenza
        '
        Me.tsbCoerenza.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCoerenza.Image = CType(resources.GetObject("tsbCoerenza.Image"), System.Drawing.Image)
        Me.tsbCoerenza.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCoerenza.Name = "tsbCoerenza"
        Me.tsbCoerenza.Size = New System.Drawing.Size(23, 22)
        Me.tsbCoerenza.Text = "ToolStripButton1"
        Me.tsbCoerenza.ToolTipText = "Aggiorna dati componente"
        '
        'dgvPareti
        '
        Me.dgvPareti.AllowUserToAddRows = False
        Me.dgvPareti.AllowUserToDeleteRows = False
        Me.dgvPareti.AutoGenerateColumns = False
        Me.dgvPareti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPareti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.POSIZIONEDataGridViewTextBoxColumn1, Me.NOMEDataGridViewTextBoxColumn1, Me.CODICEUNIDataGridViewTextBoxColumn1, Me.DESCRDataGridViewTextBoxColumn1, Me.LAMBDADataGridViewTextBoxColumn1, Me.SPESSOREDataGridViewTextBoxColumn1, Me.RESISTENZADataGridViewTextBoxColumn1, Me.DENSITADataGridViewTextBoxColumn1, Me.CALORESPECIFICODataGridViewTextBoxColumn1, Me.PERMEABILITADataGridViewTextBoxColumn1})
        Me.dgvPareti.DataSource = Me.TcParetiMaterialiBindingSource
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.NullValue = Nothing
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPareti.DefaultCellStyle = DataGridViewCellStyle17
        Me.dgvPareti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvPareti.Location = New System.Drawing.Point(0, 0)
        Me.dgvPareti.Name = "dgvPareti"
        Me.dgvPareti.Size = New System.Drawing.Size(490, 176)
        Me.dgvPareti.TabIndex = 1
        Me.dgvPareti.TabStop = False
        '
        'POSIZIONEDataGridViewTextBoxColumn1
        '
        Me.POSIZIONEDataGridViewTextBoxColumn1.DataPropertyName = "POSIZIONE"
        DataGridViewCellStyle4.Format = "N0"
        Me.POSIZIONEDataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle4
        Me.POSIZIONEDataGridViewTextBoxColumn1.HeaderText = "Posizione"
        Me.POSIZIONEDataGridViewTextBoxColumn1.Name = "POSIZIONEDataGridViewTextBoxColumn1"
        Me.POSIZIONEDataGridViewTextBoxColumn1.ReadOnly = True
        Me.POSIZIONEDataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.POSIZIONEDataGridViewTextBoxColumn1.Width = 77
        '
        'NOMEDataGridViewTextBoxColumn1
        '
        Me.NOMEDataGridViewTextBoxColumn1.DataPropertyName = "NOME"
        Me.NOMEDataGridViewTextBoxColumn1.HeaderText = "Nome"
        Me.NOMEDataGridViewTextBoxColumn1.Name = "NOMEDataGridViewTextBoxColumn1"
        Me.NOMEDataGridViewTextBoxColumn1.ReadOnly = True
        Me.NOMEDataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.NOMEDataGridViewTextBoxColumn1.Width = 60
        '
        'CODICEUNIDataGridViewTextBoxColumn1
        '
        Me.CODICEUNIDataGridViewTextBoxColumn1.DataPropertyName = "CODICE_UNI"
        Me.CODICEUNIDataGridViewTextBoxColumn1.HeaderText = "Codice UNI"
        Me.CODICEUNIDataGridViewTextBoxColumn1.Name = "CODICEUNIDataGridViewTextBoxColumn1"
        Me.CODICEUNIDataGridViewTextBoxColumn1.ReadOnly = True
        Me.CODICEUNIDataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CODICEUNIDataGridViewTextBoxColumn1.Width = 80
        '
        'DESCRDataGridViewTextBoxColumn1
        '
        Me.DESCRDataGridViewTextBoxColumn1.DataPropertyName = "DESCR"
        Me.DESCRDataGridViewTextBoxColumn1.HeaderText = "Descrizione"
        Me.DESCRDataGridViewTextBoxColumn1.Name = "DESCRDataGridViewTextBoxColumn1"
        Me.DESCRDataGridViewTextBoxColumn1.ReadOnly = True
        Me.DESCRDataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DESCRDataGridViewTextBoxColumn1.Width = 87
        '
        'LAMBDADataGridViewTextBoxColumn1
        '
        Me.LAMBDADataGridViewTextBoxColumn1.DataPropertyName = "LAMBDA"
        DataGridViewCellStyle5.Format = "N3"
        Me.LAMBDADataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle5
        Me.LAMBDADataGridViewTextBoxColumn1.HeaderText = "Lambda [W/m*K]"
        Me.LAMBDADataGridViewTextBoxColumn1.Name = "LAMBDADataGridViewTextBoxColumn1"
        Me.LAMBDADataGridViewTextBoxColumn1.ReadOnly = True
        Me.LAMBDADataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LAMBDADataGridViewTextBoxColumn1.Width = 105
        '
        'SPESSOREDataGridViewTextBoxColumn1
        '
        Me.SPESSOREDataGridViewTextBoxColumn1.DataPropertyName = "SPESSORE"
        DataGridViewCellStyle6.Format = "N1"
        Me.SPESSOREDataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle6
        Me.SPESSOREDataGridViewTextBoxColumn1.HeaderText = "Spessore [cm]"
        Me.SPESSOREDataGridViewTextBoxColumn1.Name = "SPESSOREDataGridViewTextBoxColumn1"
        Me.SPESSOREDataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SPESSOREDataGridViewTextBoxColumn1.Width = 91
        '
        'RESISTENZADataGridViewTextBoxColumn1
        '
        Me.RESISTENZADataGridViewTextBoxColumn1.DataPropertyName = "RESISTENZA"
        DataGridViewCellStyle7.Format = "N3"
        Me.RESISTENZADataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle7
        Me.RESISTENZADataGridViewTextBoxColumn1.HeaderText = "Resistenza [Kg*m^2/W]"
        Me.RESISTENZADataGridViewTextBoxColumn1.Name = "RESISTENZADataGridViewTextBoxColumn1"
        Me.RESISTENZADataGridViewTextBoxColumn1.ReadOnly = True
        Me.RESISTENZADataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.RESISTENZADataGridViewTextBoxColumn1.Width = 133
        '
        'DENSITADataGridViewTextBoxColumn1
        '
        Me.DENSITADataGridViewTextBoxColumn1.DataPropertyName = "DENSITA"
        DataGridViewCellStyle8.Format = "N0"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.DENSITADataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle8
        Me.DENSITADataGridViewTextBoxColumn1.HeaderText = "Densita [Kg/m^3]"
        Me.DENSITADataGridViewTextBoxColumn1.Name = "DENSITADataGridViewTextBoxColumn1"
        Me.DENSITADataGridViewTextBoxColumn1.ReadOnly = True
        Me.DENSITADataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DENSITADataGridViewTextBoxColumn1.Width = 106
        '
        'CALORESPECIFICODataGridViewTextBoxColumn1
        '
        Me.CALORESPECIFICODataGridViewTextBoxColumn1.DataPropertyName = "CALORE_SPECIFICO"
        DataGridViewCellStyle9.Format = "N3"
        Me.CALORESPECIFICODataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle9
        Me.CALORESPECIFICODataGridViewTextBoxColumn1.HeaderText = "Calore specifico"
        Me.CALORESPECIFICODataGridViewTextBoxColumn1.Name = "CALORESPECIFICODataGridViewTextBoxColumn1"
        Me.CALORESPECIFICODataGridViewTextBoxColumn1.ReadOnly = True
        Me.CALORESPECIFICODataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CALORESPECIFICODataGridViewTextBoxColumn1.Width = 136
        '
        'PERMEABILITADataGridViewTextBoxColumn1
        '
        Me.PERMEABILITADataGridViewTextBoxColumn1.DataPropertyName = "PERMEABILITA"
        DataGridViewCellStyle14.Format = "N1"
        Me.PERMEABILITADataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle14
        Me.PERMEABILITADataGridViewTextBoxColumn1.HeaderText = "Permeabilità"
        Me.PERMEABILITADataGridViewTextBoxColumn1.Name = "PERMEABILITADataGridViewTextBoxColumn1"
        Me.PERMEABILITADataGridViewTextBoxColumn1.ReadOnly = True
        Me.PERMEABILITADataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PERMEABILITADataGridViewTextBoxColumn1.Width = 110
        '
        'TcParetiMaterialiBindingSource
        '
        Me.TcParetiMaterialiBindingSource.DataMember = "tcParetiMateriali"
        Me.TcParetiMaterialiBindingSource.DataSource = Me.BdsMateriali
        '
        'BdsMateriali
        '
        Me.BdsMateriali.DataSetName = "bdsMateriali"
        Me.BdsMateriali.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'dgvPorteFinestre
        '
        Me.dgvPorteFinestre.AllowUserToAddRows = False
        Me.dgvPorteFinestre.AllowUserToDeleteRows = False
        Me.dgvPorteFinestre.AutoGenerateColumns = False
        Me.dgvPorteFinestre.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPorteFinestre.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.POSIZIONEDataGridViewTextBoxColumn, Me.NOMEDataGridViewTextBoxColumn, Me.CODICEUNIDataGridViewTextBoxColumn, Me.DESCRDataGridViewTextBoxColumn, Me.LAMBDADataGridViewTextBoxColumn, Me.SPESSOREDataGridViewTextBoxColumn, Me.RESISTENZADataGridViewTextBoxColumn, Me.DENSITADataGridViewTextBoxColumn, Me.CALORESPECIFICODataGridViewTextBoxColumn, Me.PERMEABILITADataGridViewTextBoxColumn})
        Me.dgvPorteFinestre.DataSource = Me.TcPorteMaterialiBindingSource
        Me.dgvPorteFinestre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvPorteFinestre.Location = New System.Drawing.Point(0, 0)
        Me.dgvPorteFinestre.Name = "dgvPorteFinestre"
        Me.dgvPorteFinestre.Size = New System.Drawing.Size(490, 176)
        Me.dgvPorteFinestre.TabIndex = 0
        Me.dgvPorteFinestre.TabStop = False
        '
        'POSIZIONEDataGridViewTextBoxColumn
        '
        Me.POSIZIONEDataGridViewTextBoxColumn.DataPropertyName = "POSIZIONE"
        DataGridViewCellStyle13.Format = "N0"
        Me.POSIZIONEDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle13
        Me.POSIZIONEDataGridViewTextBoxColumn.HeaderText = "Posizione"
        Me.POSIZIONEDataGridViewTextBoxColumn.Name = "POSIZIONEDataGridViewTextBoxColumn"
        Me.POSIZIONEDataGridViewTextBoxColumn.ReadOnly = True
        Me.POSIZIONEDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.POSIZIONEDataGridViewTextBoxColumn.Width = 58
        '
        'NOMEDataGridViewTextBoxColumn
        '
        Me.NOMEDataGridViewTextBoxColumn.DataPropertyName = "NOME"
        Me.NOMEDataGridViewTextBoxColumn.HeaderText = "Nome"
        Me.NOMEDataGridViewTextBoxColumn.Name = "NOMEDataGridViewTextBoxColumn"
        Me.NOMEDataGridViewTextBoxColumn.ReadOnly = True
        Me.NOMEDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.NOMEDataGridViewTextBoxColumn.Width = 41
        '
        'CODICEUNIDataGridViewTextBoxColumn
        '
        Me.CODICEUNIDataGridViewTextBoxColumn.DataPropertyName = "CODICE_UNI"
        Me.CODICEUNIDataGridViewTextBoxColumn.HeaderText = "Codice UNI"
        Me.CODICEUNIDataGridViewTextBoxColumn.Name = "CODICEUNIDataGridViewTextBoxColumn"
        Me.CODICEUNIDataGridViewTextBoxColumn.ReadOnly = True
        Me.CODICEUNIDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CODICEUNIDataGridViewTextBoxColumn.Width = 68
        '
        'DESCRDataGridViewTextBoxColumn
        '
        Me.DESCRDataGridViewTextBoxColumn.DataPropertyName = "DESCR"
        Me.DESCRDataGridViewTextBoxColumn.HeaderText = "Descrizione"
        Me.DESCRDataGridViewTextBoxColumn.Name = "DESCRDataGridViewTextBoxColumn"
        Me.DESCRDataGridViewTextBoxColumn.ReadOnly = True
        Me.DESCRDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DESCRDataGridViewTextBoxColumn.Width = 68
        '
        'LAMBDADataGridViewTextBoxColumn
        '
        Me.LAMBDADataGridViewTextBoxColumn.DataPropertyName = "LAMBDA"
        DataGridViewCellStyle12.Format = "N3"
        Me.LAMBDADataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle12
        Me.LAMBDADataGridViewTextBoxColumn.HeaderText = "Lambda [W/m*K]"
        Me.LAMBDADataGridViewTextBoxColumn.Name = "LAMBDADataGridViewTextBoxColumn"
        Me.LAMBDADataGridViewTextBoxColumn.ReadOnly = True
        Me.LAMBDADataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LAMBDADataGridViewTextBoxColumn.Width = 86
        '
        'SPESSOREDataGridViewTextBoxColumn
        '
        Me.SPESSOREDataGridViewTextBoxColumn.DataPropertyName = "SPESSORE"
        DataGridViewCellStyle16.Format = "N1"
        Me.SPESSOREDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle16
        Me.SPESSOREDataGridViewTextBoxColumn.HeaderText = "Spessore [mm]"
        Me.SPESSOREDataGridViewTextBoxColumn.Name = "SPESSOREDataGridViewTextBoxColumn"
        Me.SPESSOREDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SPESSOREDataGridViewTextBoxColumn.Width = 74
        '
        'RESISTENZADataGridViewTextBoxColumn
        '
        Me.RESISTENZADataGridViewTextBoxColumn.DataPropertyName = "RESISTENZA"
        DataGridViewCellStyle15.Format = "N3"
        Me.RESISTENZADataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle15
        Me.RESISTENZADataGridViewTextBoxColumn.HeaderText = "Resistenza [Kg*m^2/W]"
        Me.RESISTENZADataGridViewTextBoxColumn.Name = "RESISTENZADataGridViewTextBoxColumn"
        Me.RESISTENZADataGridViewTextBoxColumn.ReadOnly = True
        Me.RESISTENZADataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.RESISTENZADataGridViewTextBoxColumn.Width = 114
        '
        'DENSITADataGridViewTextBoxColumn
        '
        Me.DENSITADataGridViewTextBoxColumn.DataPropertyName = "DENSITA"
        DataGridViewCellStyle3.Format = "N0"
        Me.DENSITADataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.DENSITADataGridViewTextBoxColumn.HeaderText = "Densita [Kg/m^3]"
        Me.DENSITADataGridViewTextBoxColumn.Name = "DENSITADataGridViewTextBoxColumn"
        Me.DENSITADataGridViewTextBoxColumn.ReadOnly = True
        Me.DENSITADataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DENSITADataGridViewTextBoxColumn.Width = 87
        '
        'CALORESPECIFICODataGridViewTextBoxColumn
        '
        Me.CALORESPECIFICODataGridViewTextBoxColumn.DataPropertyName = "CALORE_SPECIFICO"
        DataGridViewCellStyle10.Format = "N3"
        Me.CALORESPECIFICODataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle10
        Me.CALORESPECIFICODataGridViewTextBoxColumn.HeaderText = "Calore specifico [J/Kg*K]"
        Me.CALORESPECIFICODataGridViewTextBoxColumn.Name = "CALORESPECIFICODataGridViewTextBoxColumn"
        Me.CALORESPECIFICODataGridViewTextBoxColumn.ReadOnly = True
        Me.CALORESPECIFICODataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CALORESPECIFICODataGridViewTextBoxColumn.Width = 118
        '
        'PERMEABILITADataGridViewTextBoxColumn
        '
        Me.PERMEABILITADataGridViewTextBoxColumn.DataPropertyName = "PERMEABILITA"
        DataGridViewCellStyle11.Format = "N1"
        Me.PERMEABILITADataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle11
        Me.PERMEABILITADataGridViewTextBoxColumn.HeaderText = "Permeabilità [Kg/m*s*Pa]"
        Me.PERMEABILITADataGridViewTextBoxColumn.Name = "PERMEABILITADataGridViewTextBoxColumn"
        Me.PERMEABILITADataGridViewTextBoxColumn.ReadOnly = True
        Me.PERMEABILITADataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PERMEABILITADataGridViewTextBoxColumn.Width = 118
        '
        'TcPorteMaterialiBindingSource
        '
        Me.TcPorteMaterialiBindingSource.DataMember = "tcPorteMateriali"
        Me.TcPorteMaterialiBindingSource.DataSource = Me.BdsMateriali
        '
        'spcArchivioAndItem
        '
        Me.spcArchivioAndItem.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.spcArchivioAndItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spcArchivioAndItem.Location = New System.Drawing.Point(0, 49)
        Me.spcArchivioAndItem.Name = "spcArchivioAndItem"
        '
        'spcArchivioAndItem.Panel1
        '
        Me.spcArchivioAndItem.Panel1.AutoScroll = True
        Me.spcArchivioAndItem.Panel1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.spcArchivioAndItem.Panel1.Controls.Add(Me.spContCategorieItem)
        '
        'spcArchivioAndItem.Panel2
        '
        Me.spcArchivioAndItem.Panel2.AutoScroll = True
        Me.spcArchivioAndItem.Panel2.Controls.Add(Me.spContViewDatiMateriali)
        Me.spcArchivioAndItem.Size = New System.Drawing.Size(737, 496)
        Me.spcArchivioAndItem.SplitterDistance = 239
        Me.spcArchivioAndItem.TabIndex = 20
        '
        'spContCategorieItem
        '
        Me.spContCategorieItem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spContCategorieItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spContCategorieItem.IsSplitterFixed = True
        Me.spContCategorieItem.Location = New System.Drawing.Point(0, 0)
        Me.spContCategorieItem.Name = "spContCategorieItem"
        Me.spContCategorieItem.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'spContCategorieItem.Panel1
        '
        Me.spContCategorieItem.Panel1.AutoScroll = True
        Me.spContCategorieItem.Panel1.Controls.Add(Me.lbCategorie)
        '
        'spContCategorieItem.Panel2
        '
        Me.spContCategorieItem.Panel2.AutoScroll = True
        Me.spContCategorieItem.Panel2.Controls.Add(Me.spContItemDettagli)
        Me.spContCategorieItem.Size = New System.Drawing.Size(235, 492)
        Me.spContCategorieItem.SplitterDistance = 110
        Me.spContCategorieItem.TabIndex = 0
        '
        'lbCategorie
        '
        Me.lbCategorie.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbCategorie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbCategorie.FormattingEnabled = True
        Me.lbCategorie.Location = New System.Drawing.Point(0, 0)
        Me.lbCategorie.Name = "lbCategorie"
        Me.lbCategorie.Size = New System.Drawing.Size(233, 104)
        Me.lbCategorie.TabIndex = 0
        Me.lbCategorie.TabStop = False
        '
        'spContItemDettagli
        '
        Me.spContItemDettagli.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spContItemDettagli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spContItemDettagli.Location = New System.Drawing.Point(0, 0)
        Me.spContItemDettagli.Name = "spContItemDettagli"
        Me.spContItemDettagli.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'spContItemDettagli.Panel1
        '
        Me.spContItemDettagli.Panel1.Controls.Add(Me.lbArchivioPareti)
        Me.spContItemDettagli.Panel1.Controls.Add(Me.lbArchivioPorteFinestre)
        Me.spContItemDettagli.Panel1.Controls.Add(Me.lbArchivioPontiTermici)
        '
        'spContItemDettagli.Panel2
        '
        Me.spContItemDettagli.Panel2.AutoScroll = True
        Me.spContItemDettagli.Panel2.Controls.Add(Me.panDettagliPareti)
        Me.spContItemDettagli.Panel2.Controls.Add(Me.panDettagliPontiTermici)
        Me.spContItemDettagli.Panel2.Controls.Add(Me.panDettagliPorteFinestre)
        Me.spContItemDettagli.Size = New System.Drawing.Size(235, 378)
        Me.spContItemDettagli.SplitterDistance = 186
        Me.spContItemDettagli.TabIndex = 0
        '
        'lbArchivioPareti
        '
        Me.lbArchivioPareti.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbArchivioPareti.DataSource = Me.TbParetiBindingSource
        Me.lbArchivioPareti.DisplayMember = "NOME"
        Me.lbArchivioPareti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbArchivioPareti.FormattingEnabled = True
        Me.lbArchivioPareti.Location = New System.Drawing.Point(0, 0)
        Me.lbArchivioPareti.Name = "lbArchivioPareti"
        Me.lbArchivioPareti.Size = New System.Drawing.Size(233, 182)
        Me.lbArchivioPareti.TabIndex = 1
        Me.lbArchivioPareti.TabStop = False
        Me.lbArchivioPareti.ValueMember = "ID"
        '
        'lbArchivioPorteFinestre
        '
        Me.lbArchivioPorteFinestre.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbArchivioPorteFinestre.DataSource = Me.TbPorteFinestreBindingSource
        Me.lbArchivioPorteFinestre.DisplayMember = "NOME"
        Me.lbArchivioPorteFinestre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbArchivioPorteFinestre.FormattingEnabled = True
        Me.lbArchivioPorteFinestre.Location = New System.Drawing.Point(0, 0)
        Me.lbArchivioPorteFinestre.Name = "lbArchivioPorteFinestre"
        Me.lbArchivioPorteFinestre.Size = New System.Drawing.Size(233, 182)
        Me.lbArchivioPorteFinestre.TabIndex = 2
        Me.lbArchivioPorteFinestre.ValueMember = "ID"
        '
        'lbArchivioPontiTermici
        '
        Me.lbArchivioPontiTermici.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbArchivioPontiTermici.DataSource = Me.TbPontiTermiciBindingSource
        Me.lbArchivioPontiTermici.DisplayMember = "NOME"
        Me.lbArchivioPontiTermici.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbArchivioPontiTermici.FormattingEnabled = True
        Me.lbArchivioPontiTermici.Location = New System.Drawing.Point(0, 0)
        Me.lbArchivioPontiTermici.Name = "lbArchivioPontiTermici"
        Me.lbArchivioPontiTermici.Size = New System.Drawing.Size(233, 182)
        Me.lbArchivioPontiTermici.TabIndex = 0
        Me.lbArchivioPontiTermici.ValueMember = "ID"
        '
        'panDettagliPareti
        '
        Me.panDettagliPareti.AutoScroll = True
        Me.panDettagliPareti.Controls.Add(Me.lUnMisDResistenzaParete)
        Me.panDettagliPareti.Controls.Add(Me.lUnMisDTrasmittanzaParete)
        Me.panDettagliPareti.Controls.Add(RESISTENZALabel2)
        Me.panDettagliPareti.Controls.Add(Me.RESISTENZALabel3)
        Me.panDettagliPareti.Controls.Add(TRASMITTANZALabel2)
        Me.panDettagliPareti.Controls.Add(Me.TRASMITTANZALabel3)
        Me.panDettagliPareti.Controls.Add(NUM_ELEMSLabel2)
        Me.panDettagliPareti.Controls.Add(Me.NUM_ELEMSLabel3)
        Me.panDettagliPareti.Controls.Add(Me.NOMELabel6)
        Me.panDettagliPareti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panDettagliPareti.Location = New System.Drawing.Point(0, 0)
        Me.panDettagliPareti.Name = "panDettagliPareti"
        Me.panDettagliPareti.Size = New System.Drawing.Size(233, 186)
        Me.panDettagliPareti.TabIndex = 0
        '
        'lUnMisDResistenzaParete
        '
        Me.lUnMisDResistenzaParete.AutoSize = True
        Me.lUnMisDResistenzaParete.Location = New System.Drawing.Point(180, 70)
        Me.lUnMisDResistenzaParete.Name = "lUnMisDResistenzaParete"
        Me.lUnMisDResistenzaParete.Size = New System.Drawing.Size(0, 13)
        Me.lUnMisDResistenzaParete.TabIndex = 8
        '
        'lUnMisDTrasmittanzaParete
        '
        Me.lUnMisDTrasmittanzaParete.AutoSize = True
        Me.lUnMisDTrasmittanzaParete.Location = New System.Drawing.Point(180, 48)
        Me.lUnMisDTrasmittanzaParete.Name = "lUnMisDTrasmittanzaParete"
        Me.lUnMisDTrasmittanzaParete.Size = New System.Drawing.Size(0, 13)
        Me.lUnMisDTrasmittanzaParete.TabIndex = 7
        '
        'RESISTENZALabel3
        '
        Me.RESISTENZALabel3.AutoSize = True
        Me.RESISTENZALabel3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbParetiBindingSource, "RESISTENZA", True))
        Me.RESISTENZALabel3.Location = New System.Drawing.Point(125, 70)
        Me.RESISTENZALabel3.Name = "RESISTENZALabel3"
        Me.RESISTENZALabel3.Size = New System.Drawing.Size(0, 13)
        Me.RESISTENZALabel3.TabIndex = 6
        '
        'TRASMITTANZALabel3
        '
        Me.TRASMITTANZALabel3.AutoSize = True
        Me.TRASMITTANZALabel3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbParetiBindingSource, "TRASMITTANZA", True))
        Me.TRASMITTANZALabel3.Location = New System.Drawing.Point(125, 48)
        Me.TRASMITTANZALabel3.Name = "TRASMITTANZALabel3"
        Me.TRASMITTANZALabel3.Size = New System.Drawing.Size(0, 13)
        Me.TRASMITTANZALabel3.TabIndex = 4
        '
        'NUM_ELEMSLabel3
        '
        Me.NUM_ELEMSLabel3.AutoSize = True
        Me.NUM_ELEMSLabel3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbParetiBindingSource, "NUM_ELEMS", True))
        Me.NUM_ELEMSLabel3.Location = New System.Drawing.Point(125, 25)
        Me.NUM_ELEMSLabel3.Name = "NUM_ELEMSLabel3"
        Me.NUM_ELEMSLabel3.Size = New System.Drawing.Size(0, 13)
        Me.NUM_ELEMSLabel3.TabIndex = 2
        '
        'NOMELabel6
        '
        Me.NOMELabel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NOMELabel6.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbParetiBindingSource, "NOME", True))
        Me.NOMELabel6.Location = New System.Drawing.Point(0, 0)
        Me.NOMELabel6.Name = "NOMELabel6"
        Me.NOMELabel6.Size = New System.Drawing.Size(233, 13)
        Me.NOMELabel6.TabIndex = 1
        '
        'panDettagliPontiTermici
        '
        Me.panDettagliPontiTermici.AutoScroll = True
        Me.panDettagliPontiTermici.Controls.Add(Me.lUnMisDTrasmittanzaPonte)
        Me.panDettagliPontiTermici.Controls.Add(RES_PONTELabel1)
        Me.panDettagliPontiTermici.Controls.Add(Me.RES_PONTELabel2)
        Me.panDettagliPontiTermici.Controls.Add(Me.NOMELabel4)
        Me.panDettagliPontiTermici.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panDettagliPontiTermici.Location = New System.Drawing.Point(0, 0)
        Me.panDettagliPontiTermici.Name = "panDettagliPontiTermici"
        Me.panDettagliPontiTermici.Size = New System.Drawing.Size(233, 186)
        Me.panDettagliPontiTermici.TabIndex = 0
        '
        'lUnMisDTrasmittanzaPonte
        '
        Me.lUnMisDTrasmittanzaPonte.AutoSize = True
        Me.lUnMisDTrasmittanzaPonte.Location = New System.Drawing.Point(181, 26)
        Me.lUnMisDTrasmittanzaPonte.Name = "lUnMisDTrasmittanzaPonte"
        Me.lUnMisDTrasmittanzaPonte.Size = New System.Drawing.Size(0, 13)
        Me.lUnMisDTrasmittanzaPonte.TabIndex = 3
        '
        'RES_PONTELabel2
        '
        Me.RES_PONTELabel2.AutoSize = True
        Me.RES_PONTELabel2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbPontiTermiciBindingSource, "TRASMITTANZA", True))
        Me.RES_PONTELabel2.Location = New System.Drawing.Point(125, 25)
        Me.RES_PONTELabel2.Name = "RES_PONTELabel2"
        Me.RES_PONTELabel2.Size = New System.Drawing.Size(0, 13)
        Me.RES_PONTELabel2.TabIndex = 2
        '
        'NOMELabel4
        '
        Me.NOMELabel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NOMELabel4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbPontiTermiciBindingSource, "NOME", True))
        Me.NOMELabel4.Location = New System.Drawing.Point(0, 0)
        Me.NOMELabel4.Name = "NOMELabel4"
        Me.NOMELabel4.Size = New System.Drawing.Size(233, 13)
        Me.NOMELabel4.TabIndex = 1
        '
        'panDettagliPorteFinestre
        '
        Me.panDettagliPorteFinestre.AutoScroll = True
        Me.panDettagliPorteFinestre.Controls.Add(Me.lUnMisDTrasmGiunto)
        Me.panDettagliPorteFinestre.Controls.Add(Me.lUnMisDTrasmVetro)
        Me.panDettagliPorteFinestre.Controls.Add(Me.lUnMisDTrasmTelaio)
        Me.panDettagliPorteFinestre.Controls.Add(TRASM_PONTELabel1)
        Me.panDettagliPorteFinestre.Controls.Add(Me.TRASM_PONTELabel2)
        Me.panDettagliPorteFinestre.Controls.Add(TRASM_VETROLabel1)
        Me.panDettagliPorteFinestre.Controls.Add(Me.TRASM_VETROLabel2)
        Me.panDettagliPorteFinestre.Controls.Add(TRASM_TELAIOLabel1)
        Me.panDettagliPorteFinestre.Controls.Add(Me.TRASM_TELAIOLabel2)
        Me.panDettagliPorteFinestre.Controls.Add(NUM_ELEMSLabel4)
        Me.panDettagliPorteFinestre.Controls.Add(Me.NUM_ELEMSLabel5)
        Me.panDettagliPorteFinestre.Controls.Add(Me.NOMELabel5)
        Me.panDettagliPorteFinestre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panDettagliPorteFinestre.Location = New System.Drawing.Point(0, 0)
        Me.panDettagliPorteFinestre.Name = "panDettagliPorteFinestre"
        Me.panDettagliPorteFinestre.Size = New System.Drawing.Size(233, 186)
        Me.panDettagliPorteFinestre.TabIndex = 0
        '
        'lUnMisDTrasmGiunto
        '
        Me.lUnMisDTrasmGiunto.AutoSize = True
        Me.lUnMisDTrasmGiunto.Location = New System.Drawing.Point(180, 92)
        Me.lUnMisDTrasmGiunto.Name = "lUnMisDTrasmGiunto"
        Me.lUnMisDTrasmGiunto.Size = New System.Drawing.Size(0, 13)
        Me.lUnMisDTrasmGiunto.TabIndex = 11
        '
        'lUnMisDTrasmVetro
        '
        Me.lUnMisDTrasmVetro.AutoSize = True
        Me.lUnMisDTrasmVetro.Location = New System.Drawing.Point(180, 70)
        Me.lUnMisDTrasmVetro.Name = "lUnMisDTrasmVetro"
        Me.lUnMisDTrasmVetro.Size = New System.Drawing.Size(0, 13)
        Me.lUnMisDTrasmVetro.TabIndex = 10
        '
        'lUnMisDTrasmTelaio
        '
        Me.lUnMisDTrasmTelaio.AutoSize = True
        Me.lUnMisDTrasmTelaio.Location = New System.Drawing.Point(180, 48)
        Me.lUnMisDTrasmTelaio.Name = "lUnMisDTrasmTelaio"
        Me.lUnMisDTrasmTelaio.Size = New System.Drawing.Size(0, 13)
        Me.lUnMisDTrasmTelaio.TabIndex = 9
        '
        'TRASM_PONTELabel2
        '
        Me.TRASM_PONTELabel2.AutoSize = True
        Me.TRASM_PONTELabel2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbPorteFinestreBindingSource, "TRASM_PONTE", True))
        Me.TRASM_PONTELabel2.Location = New System.Drawing.Point(125, 92)
        Me.TRASM_PONTELabel2.Name = "TRASM_PONTELabel2"
        Me.TRASM_PONTELabel2.Size = New System.Drawing.Size(0, 13)
        Me.TRASM_PONTELabel2.TabIndex = 8
        '
        'TRASM_VETROLabel2
        '
        Me.TRASM_VETROLabel2.AutoSize = True
        Me.TRASM_VETROLabel2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbPorteFinestreBindingSource, "TRASM_VETRO", True))
        Me.TRASM_VETROLabel2.Location = New System.Drawing.Point(125, 70)
        Me.TRASM_VETROLabel2.Name = "TRASM_VETROLabel2"
        Me.TRASM_VETROLabel2.Size = New System.Drawing.Size(0, 13)
        Me.TRASM_VETROLabel2.TabIndex = 6
        '
        'TRASM_TELAIOLabel2
        '
        Me.TRASM_TELAIOLabel2.AutoSize = True
        Me.TRASM_TELAIOLabel2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbPorteFinestreBindingSource, "TRASM_TELAIO", True))
        Me.TRASM_TELAIOLabel2.Location = New System.Drawing.Point(125, 48)
        Me.TRASM_TELAIOLabel2.Name = "TRASM_TELAIOLabel2"
        Me.TRASM_TELAIOLabel2.Size = New System.Drawing.Size(0, 13)
        Me.TRASM_TELAIOLabel2.TabIndex = 4
        '
        'NUM_ELEMSLabel5
        '
        Me.NUM_ELEMSLabel5.AutoSize = True
        Me.NUM_ELEMSLabel5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbPorteFinestreBindingSource, "NUM_ELEMS", True))
        Me.NUM_ELEMSLabel5.Location = New System.Drawing.Point(125, 26)
        Me.NUM_ELEMSLabel5.Name = "NUM_ELEMSLabel5"
        Me.NUM_ELEMSLabel5.Size = New System.Drawing.Size(0, 13)
        Me.NUM_ELEMSLabel5.TabIndex = 2
        '
        'NOMELabel5
        '
        Me.NOMELabel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NOMELabel5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TbPorteFinestreBindingSource, "NOME", True))
        Me.NOMELabel5.Location = New System.Drawing.Point(0, 0)
        Me.NOMELabel5.Name = "NOMELabel5"
        Me.NOMELabel5.Size = New System.Drawing.Size(233, 13)
        Me.NOMELabel5.TabIndex = 1
        '
        'TbPontiTermiciTableAdapter
        '
        Me.TbPontiTermiciTableAdapter.ClearBeforeFill = True
        '
        'TbParetiTableAdapter
        '
        Me.TbParetiTableAdapter.ClearBeforeFill = True
        '
        'TbPorteFinestreTableAdapter
        '
        Me.TbPorteFinestreTableAdapter.ClearBeforeFill = True
        '
        'TcParetiMaterialiTableAdapter
        '
        Me.TcParetiMaterialiTableAdapter.ClearBeforeFill = True
        '
        'TcPorteMaterialiTableAdapter
        '
        Me.TcPorteMaterialiTableAdapter.ClearBeforeFill = True
        '
        'frmViewArchiveComponenti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(737, 567)
        Me.Controls.Add(Me.spcArchivioAndItem)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "frmViewArchiveComponenti"
        Me.Text = "Archivio Componenti"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.spContViewDatiMateriali.Panel1.ResumeLayout(False)
        Me.spContViewDatiMateriali.Panel2.ResumeLayout(False)
        Me.spContViewDatiMateriali.ResumeLayout(False)
        Me.panItemPareti.ResumeLayout(False)
        Me.panItemPareti.PerformLayout()
        CType(Me.TbParetiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BdsPareti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panItemPorteFinestre.ResumeLayout(False)
        Me.spContPorteFinestreLabelDettagli.Panel1.ResumeLayout(False)
        Me.spContPorteFinestreLabelDettagli.Panel2.ResumeLayout(False)
        Me.spContPorteFinestreLabelDettagli.ResumeLayout(False)
        Me.tcPorteFinestreDettagli.ResumeLayout(False)
        Me.tpPorteFinestreGenerale.ResumeLayout(False)
        Me.tpPorteFinestreGenerale.PerformLayout()
        CType(Me.TbPorteFinestreBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BdsPorteFinestre, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpPorteFinestreInfisso.ResumeLayout(False)
        Me.tpPorteFinestreInfisso.PerformLayout()
        Me.tpPorteFinestreVetro.ResumeLayout(False)
        Me.tpPorteFinestreVetro.PerformLayout()
        Me.panItemPontiTermici.ResumeLayout(False)
        Me.panItemPontiTermici.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbPontiTermiciBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BdsPontiTermici, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spContViewDettagli.Panel1.ResumeLayout(False)
        Me.spContViewDettagli.Panel1.PerformLayout()
        Me.spContViewDettagli.Panel2.ResumeLayout(False)
        Me.spContViewDettagli.ResumeLayout(False)
        Me.tsModificaMateriali.ResumeLayout(False)
        Me.tsModificaMateriali.PerformLayout()
        CType(Me.dgvPareti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TcParetiMaterialiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BdsMateriali, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvPorteFinestre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TcPorteMaterialiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcArchivioAndItem.Panel1.ResumeLayout(False)
        Me.spcArchivioAndItem.Panel2.ResumeLayout(False)
        Me.spcArchivioAndItem.ResumeLayout(False)
        Me.spContCategorieItem.Panel1.ResumeLayout(False)
        Me.spContCategorieItem.Panel2.ResumeLayout(False)
        Me.spContCategorieItem.ResumeLayout(False)
        Me.spContItemDettagli.Panel1.ResumeLayout(False)
        Me.spContItemDettagli.Panel2.ResumeLayout(False)
        Me.spContItemDettagli.ResumeLayout(False)
        Me.panDettagliPareti.ResumeLayout(False)
        Me.panDettagliPareti.PerformLayout()
        Me.panDettagliPontiTermici.ResumeLayout(False)
        Me.panDettagliPontiTermici.PerformLayout()
        Me.panDettagliPorteFinestre.ResumeLayout(False)
        Me.panDettagliPorteFinestre.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
