' Declares the designer-side half of a Windows Forms window for browsing a materials archive. The
' window is built from split containers, list boxes, detail panels, text boxes and unit labels. It
' holds two sets of typed dataset, binding source and table adapter: one for material types and
' one for materials. Dispose releases the designer's component container before the base form.
' Private fields keep state shared across the form's handlers: a free-text search string, the last
' selected control, a copied item, references to two other forms, a previous category name and a
' Boolean flag.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmViewArchiveMateriali
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is only disposed on an explicit Dispose call, when disposing is True, and
        ' only if it was created; skipping the Nothing check would throw a NullReferenceException.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form and its child controls are released even
        ' when no container exists.
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tsbModificaElimina As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsTextBoxModificaTrova As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tsbModificaTrova As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Each SplitContainer has a splitter the user can drag at runtime, so pane sizes are not
    ''' fixed.
    ''' </summary>
    Friend WithEvents spcArchivioAndItem As System.Windows.Forms.SplitContainer
    Friend WithEvents spcArchivioAndDettagli As System.Windows.Forms.SplitContainer
    Friend WithEvents spcCategorieAndMateriali As System.Windows.Forms.SplitContainer
    Friend WithEvents lbViewArchivioCategorie As System.Windows.Forms.ListBox
    Friend WithEvents lbViewArchivioMateriali As System.Windows.Forms.ListBox
    ''' <summary>
    ''' Typed DataSet, BindingSource and TableAdapter follow the usual pattern: the adapter fills a
    ''' dataset table, and the binding source exposes its current row to any bound controls.
    ''' </summary>
    Friend WithEvents BdsTipiMateriali As BEES.bdsTipiMateriali
    Friend WithEvents TbTipoMaterialiBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TbTipoMaterialiTableAdapter As BEES.bdsTipiMaterialiTableAdapters.tbTipoMaterialiTableAdapter
    Friend WithEvents BdsMateriali As BEES.bdsMateriali
    Friend WithEvents TbMaterialiBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TbMaterialiTableAdapter As BEES.bdsMaterialiTableAdapters.tbMaterialiTableAdapter
    Friend WithEvents panelDettagliItem As System.Windows.Forms.Panel
    Friend WithEvents CODICE_UNITextBox As System.Windows.Forms.TextBox
    Friend WithEvents DESCRIZIONE_AGGRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents PERMEABILITATextBox As System.Windows.Forms.TextBox
    Friend WithEvents CALORE_SPECIFICOTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DENSITATextBox As System.Windows.Forms.TextBox
    Friend WithEvents LAMBDATextBox As System.Windows.Forms.TextBox
    Friend WithEvents STATO_AGGREGAZIONETextBox As System.Windows.Forms.TextBox
    Friend WithEvents NOMETextBox As System.Windows.Forms.TextBox
    Friend WithEvents panelDettagliCategoria As System.Windows.Forms.Panel
    Friend WithEvents labelPanelCategoria As System.Windows.Forms.Label
    Friend WithEvents CATEGORIATextBox As System.Windows.Forms.TextBox
    Friend WithEvents labelPanelItem As System.Windows.Forms.Label
    Friend WithEvents panDettagliCategoria As System.Windows.Forms.Panel
    Friend WithEvents panDettagliItem As System.Windows.Forms.Panel
    Friend WithEvents CATEGORIALabel2 As System.Windows.Forms.Label
    Friend WithEvents NOMELabel2 As System.Windows.Forms.Label
    Friend WithEvents LAMBDALabel2 As System.Windows.Forms.Label
    Friend WithEvents DENSITALabel2 As System.Windows.Forms.Label
    Friend WithEvents PERMEABILITALabel2 As System.Windows.Forms.Label
    Friend WithEvents CALORE_SPECIFICOLabel2 As System.Windows.Forms.Label
    Friend WithEvents DESCRTextBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Four properties each have two unit labels, one from the "lUnMisD" group and one from the
    ''' "lUnMisMateriali" group.
    ''' </summary>
    Friend WithEvents lUnMisDMaterialiPermeabilita As System.Windows.Forms.Label
    Friend WithEvents lUnMisDMaterialiCalSpec As System.Windows.Forms.Label
    Friend WithEvents lUnMisDMaterialiDensita As System.Windows.Forms.Label
    Friend WithEvents lUnMisDMaterialiLambda As System.Windows.Forms.Label
    Friend WithEvents lUnMisMaterialiLambda As System.Windows.Forms.Label
    Friend WithEvents lUnMisMaterialiDensita As System.Windows.Forms.Label
    Friend WithEvents lUnMisMaterialiCalSpec As System.Windows.Forms.Label
    Friend WithEvents lUnMisMaterialiPermeabilita As System.Windows.Forms.Label

    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so string calls on it before the first search
    ''' do not throw.
    ''' </summary>
    Private gStringaRicercaFreeText As String = ""
    Private gUltimoControlloSelezionato As ENUM_UltimoControlloSelezionato
    Private gItemCopiato As STR_DatiArchivioMateriali_New = Nothing
    Private formComponenti As frmViewArchiveComponenti
    Private formPrincipaleIn As FormMain
    Private gNomeCategoriaPrecedente As String
    ''' <summary>
    ''' A Boolean field defaults to False until some handler sets it.
    ''' </summary>
    Private gCancellaCond As Boolean

    ''' <summary>
    ''' InitializeComponent must run first so the WithEvents fields hold live controls before any
    ''' handler touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
