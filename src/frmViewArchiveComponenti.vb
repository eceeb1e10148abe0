' Declares the state of a Windows Forms form that shows a component archive: text-box grid
' columns, three category labels, the selected category, a free-text search string, record copies,
' references to other archive forms and the main form, a glass-type flag and a selected component
' name. The class is Partial, so these declarations merge with its other parts into one class at
' compile time.
#Region " Imports "

Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.ComponentModel

#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmViewArchiveComponenti
    Inherits System.Windows.Forms.Form

    'Requise da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The six columns with suffix 1 repeat the last six names of the group below. WithEvents lets
    ''' methods handle their events through Handles clauses.
    ''' </summary>
    Friend WithEvents LAMBDADataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SPESSOREDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RESISTENZADataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DENSITADataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CALORESPECIFICODataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PERMEABILITADataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents POSIZIONEDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NOMEDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CODICEUNIDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DESCRDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LAMBDADataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SPESSOREDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RESISTENZADataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DENSITADataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CALORESPECIFICODataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PERMEABILITADataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn

#Region " Strutture private "

    ''' <summary>
    ''' Const makes these labels fixed at compile time and shared by every instance. Being Public,
    ''' other code reads them as frmViewArchiveComponenti.CAT_PORTE and so on.
    ''' </summary>
    Public Const CAT_PORTE As String = "Porte/finestre"
    Public Const CAT_PONTI As String = "Ponti termici"
    Public Const CAT_PARETI As String = "Pareti"

#End Region


#Region " Variabili private "

    ''' <summary>
    ''' Public, so code outside the form can read or set the selected category on an instance.
    ''' </summary>
    Public gSelCatComp As ENUM_SelCatComp
    ''' <summary>
    ''' Holds Nothing until assigned.
    ''' </summary>
    Private gStringaRicercaFreeText As String

    'Variabili private per le strutture dati da aggiornare prima della cancellazione
    Private gCopiaStrPareti As STR_DatiArchivioPareti
    Private gCopiaStrPontiTermici As STR_DatiArchivioPontiTermici_New
    Private gCopiaStrPorteFinestre As STR_DatiArchivioPorteFinestre

    ' Variabili form visualizzazione archivi secondari (materiali, legni, ponteTelaio, fattoreG, pontiTermici)
    Private formMateriali As frmViewArchiveMateriali
    ''' <summary>
    ''' Declared without WithEvents, so Handles clauses can't handle these forms' events. Each
    ''' reference stays Nothing until assigned.
    ''' </summary>
    Private formTelai As frmViewArchiveLegni
    Private formFattoreG As frmViewArchiveFattoreG
    Private formPonteTelaio As frmViewArchivePonteTelaio
    Private formPrincipale As FormMain

    'Varabile privata per memorizzare il FLAG di incoerenza del tipo di vetro
    Private gFlagIncoerenza As STR_FlagIncoerenzaVetro
    ''' <summary>
    ''' Holds Nothing until a component name is assigned.
    ''' </summary>
    Private gNomeComponenteSel As String

#End Region
End Class
