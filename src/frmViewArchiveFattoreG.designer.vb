<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmViewArchiveFattoreG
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmViewArchiveFattoreG))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbArchivioNuovoOggetto = New System.Windows.Forms.ToolStripButton()
        Me.tsbArchivioSalvaOggetto = New System.Windows.Forms.ToolStripButton()
        Me.tsbArchivioSalvaTutto = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbArchivioEsporta = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbArchivioImpostaPagina = New System.Windows.Forms.ToolStripButton()
        Me.tsbArchivioAnteprima = New System.Windows.Forms.ToolStripButton()
        Me.tsbArchivioStampa = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbModificaAnnulla = New System.Windows.Forms.ToolStripButton()
        Me.tsbModificaRipeti = New System.Windows.Forms.ToolStripButton()
        Me.tsbModificaCopia = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbModificaTaglia = New System.Windows.Forms.ToolStripButton()
        Me.tsbModificaIncolla = New System.Windows.Forms.ToolStripButton()
        Me.tsbModificaElimina = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsTextBoxModificaTrova = New System.Windows.Forms.ToolStripTextBox()
        Me.tsbModificaTrova = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.TbFattoreGDataGridView = New System.Windows.Forms.DataGridView()
        Me.NOMEDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FATTOREGDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TbFattoreGBindingSource = New ArchivioBindingSource(Me.components)
        Me.BdsFattoreG = New BEES.bdsFattoreG()
        Me.TbFattoreGTableAdapter = New BEES.bdsFattoreGTableAdapters.tbFattoreGTableAdapter()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.TbFattoreGDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbFattoreGBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BdsFattoreG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbArchivioNuovoOggetto, Me.tsbArchivioSalvaOggetto, Me.tsbArchivioSalvaTutto, Me.ToolStripSeparator7, Me.tsbArchivioEsporta, Me.ToolStripSeparator9, Me.tsbArchivioImpostaPagina, Me.tsbArchivioAnteprima, Me.tsbArchivioStampa, Me.ToolStripSeparator8, Me.tsbModificaAnnulla, Me.tsbModificaRipeti, Me.tsbModificaCopia, Me.ToolStripSeparator10, Me.tsbModificaTaglia, Me.tsbModificaIncolla, Me.tsbModificaElimina, Me.ToolStripSeparator11, Me.tsTextBoxModificaTrova, Me.tsbModificaTrova, Me.ToolStripSeparator12})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(499, 25)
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
        Me.tsbArchivioNuovoOggetto.Text = "Nuovo elemento"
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
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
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
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator8.Visible = False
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
        'tsbModificaCopia
        '
        Me.tsbModificaCopia.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbModificaCopia.Image = CType(resources.GetObject("tsbModificaCopia.Image"), System.Drawing.Image)
        Me.tsbModificaCopia.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbModificaCopia.Name = "tsbModificaCopia"
        Me.tsbModificaCopia.Size = New System.Drawing.Size(23, 22)
        Me.tsbModificaCopia.Text = "Copia"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator10.Visible = False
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
        'TbFattoreGDataGridView
        '
        Me.TbFattoreGDataGridView.AllowUserToAddRows = False
        Me.TbFattoreGDataGridView.AllowUserToDeleteRows = False
        Me.TbFattoreGDataGridView.AutoGenerateColumns = False
        Me.TbFattoreGDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NOMEDataGridViewTextBoxColumn, Me.FATTOREGDataGridViewTextBoxColumn})
        Me.TbFattoreGDataGridView.DataSource = Me.TbFattoreGBindingSource
        Me.TbFattoreGDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TbFattoreGDataGridView.Location = New System.Drawing.Point(0, 25)
        Me.TbFattoreGDataGridView.Name = "TbFattoreGDataGridView"
        Me.TbFattoreGDataGridView.Size = New System.Drawing.Size(499, 381)
        Me.TbFattoreGDataGridView.TabIndex = 22
        Me.TbFattoreGDataGridView.TabStop = False
        '
        'NOMEDataGridViewTextBoxColumn
        '
        Me.NOMEDataGridViewTextBoxColumn.DataPropertyName = "NOME"
        Me.NOMEDataGridViewTextBoxColumn.HeaderText = "NOME"
        Me.NOMEDataGridViewTextBoxColumn.Name = "NOMEDataGridViewTextBoxColumn"
        Me.NOMEDataGridViewTextBoxColumn.Width = 228
        '
        'FATTOREGDataGridViewTextBoxColumn
        '
        Me.FATTOREGDataGridViewTextBoxColumn.DataPropertyName = "FATTOREG"
        Me.FATTOREGDataGridViewTextBoxColumn.HeaderText = "FATTOREG"
        Me.FATTOREGDataGridViewTextBoxColumn.Name = "FATTOREGDataGridViewTextBoxColumn"
        Me.FATTOREGDataGridViewTextBoxColumn.Width = 228
        '
        'TbFattoreGBindingSource
        '
        Me.TbFattoreGBindingSource.DataMember = "tbFattoreG"
        Me.TbFattoreGBindingSource.DataSource = Me.BdsFattoreG
        '
        'BdsFattoreG
        '
        Me.BdsFattoreG.DataSetName = "bdsFattoreG"
        Me.BdsFattoreG.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TbFattoreGTableAdapter
        '
        Me.TbFattoreGTableAdapter.ClearBeforeFill = True
        '
        'frmViewArchiveFattoreG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(499, 406)
        Me.Controls.Add(Me.TbFattoreGDataGridView)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "frmViewArchiveFattoreG"
        Me.Text = "Archivio Fattore G"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.TbFattoreGDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbFattoreGBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BdsFattoreG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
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
    Friend WithEvents TbFattoreGDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents BdsFattoreG As BEES.bdsFattoreG
    Friend WithEvents TbFattoreGBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TbFattoreGTableAdapter As BEES.bdsFattoreGTableAdapters.tbFattoreGTableAdapter
    Friend WithEvents NOMEDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FATTOREGDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tsbArchivioNuovoOggetto As System.Windows.Forms.ToolStripButton
End Class
