Imports System.Windows.Forms
Imports BEES.LibraryGestioneSalvataggio
Imports BEES.LibraryGestioneFileProgetto

''' <summary>
''' The program's globals a test of the project and its structures works on: each test gets a new
''' tree manager over a TreeView of its own with no AfterSelect handler (so GTree never reaches
''' FormMain), new save managers and an empty zone list; the old ones are put back after it.
''' </summary>
Public MustInherit Class GlobaliDiProva
    Implements IDisposable

    Private ReadOnly OldTree As LibraryAlbero.GestoreAlbero = GTree
    Private ReadOnly OldSave As GestoreSalvataggio = GSave
    Private ReadOnly OldPRG As GestoreSalvataggioFileprogetto = GestorePRG
    Private ReadOnly OldZone As ArrayList = VettoreZone
    Private ReadOnly OldProgetto As Eprogetto = ProgettoTemporaneo
    Private ReadOnly OldCodice As Double = CodiceAssolutoDivisori
    Private ReadOnly OldDatiE As STR_Dati_Edificio = STR_DatiE
    Private ReadOnly OldDatiO As STR_Dati_Operatore = STR_DatiO
    Private ReadOnly OldCommand As String = Command_Valore
    Protected ReadOnly Albero As New TreeView

    Protected Sub New()
        Load_Tabelle()
        GTree = New LibraryAlbero.GestoreAlbero(Albero)
        GSave = New GestoreSalvataggio
        GestorePRG = New GestoreSalvataggioFileprogetto
        VettoreZone = New ArrayList
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        GTree = OldTree : GSave = OldSave : GestorePRG = OldPRG : VettoreZone = OldZone
        ProgettoTemporaneo = OldProgetto : CodiceAssolutoDivisori = OldCodice
        STR_DatiE = OldDatiE : STR_DatiO = OldDatiO : Command_Valore = OldCommand
        Albero.Dispose()
    End Sub
End Class
