' Form that shows the archive of material types and specific materials. On load it fills the types
' and materials tables through their table adapters, then runs the interface-naming,
' item-filtering and detail routines in that order. Callers are expected to call
' connettiFormEsterni to attach the main form and a components form, and to choose the view mode,
' export availability and gCancellaCond. Menu items and toolbar buttons route to shared routines
' for new types, new items and saving. On closing, the form calls archivioSalvaDefault.
Partial Public Class frmViewArchiveMateriali
    Inherits System.Windows.Forms.Form

    '----------------------------------------------------------
    '----------- CONSTRUCTOR AND PUBLIC FUNCTIONS -------------
    '----------------------------------------------------------

    Private Sub frmViewArchiveMateriali_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Me.archivioSalvaDefault()

    End Sub


    '~~~~~~~~~~~~~~~~~~ OPENING NEW FORM ~~~~~~~~~~~~~~~~~~~~~~

    Private Sub frmViewArchiveMateriali_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.TbTipoMaterialiTableAdapter.Fill(Me.BdsTipiMateriali.tbTipoMateriali)
        Me.TbMaterialiTableAdapter.Fill(Me.BdsMateriali.tbMateriali)

        ' The three setup routines run only after both tables have been filled.
        Call Me.settaNomiInterfaccia()
        Call Me.filtraVisualizzazioneItem()
        Call Me.gestioneDettagli()

    End Sub


    Public Sub connettiFormEsterni(ByRef formPrincipalePar As FormMain, ByRef formCompIn As frmViewArchiveComponenti, Optional ByVal changeVis As Boolean = False)

        Me.formPrincipaleIn = formPrincipalePar

        ' When no components form is supplied, a new one is created and its archives loaded here.
        ' The ByRef argument itself is not reassigned, so the caller's variable stays Nothing.
        If formCompIn IsNot Nothing Then
            Me.formComponenti = formCompIn
        Else
            Me.formComponenti = New frmViewArchiveComponenti
            Me.formComponenti.loadArchiviComponenti()
        End If


        ' SETTA LA VISUALIZZAZIONE MINIMALE DEL FORM SE VIENE APERTO DA AEC
        ' SE VIENE APERTO DAL PANNELLO DI CONTROLLO UTENTI MOSTRA LA VISUALIZZAZIONE COMPLETA
        If changeVis = True Then
            Me.visualizzaStandard()
            Me.tsbArchivioEsporta.Enabled = False
            Me.gCancellaCond = True
        Else
            Me.visualizzaMinima()
            Me.tsbArchivioEsporta.Enabled = True
            Me.gCancellaCond = False
        End If

    End Sub


    '----------------------------------------------------------
    '------------- EVENTI USER INTERFACE DEL FORM -------------
    '----------------------------------------------------------

    '~~~~~~~~~~~~~~~~~~ MENU' ESCI/CHIUDI ~~~~~~~~~~~~~~~~~~~~~
    Private Sub tsmiArchivioEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiArchivioEsci.Click
        Me.Close()
    End Sub

    '~~~~~~~~~~~~~~~~~~ MENU' NUOVO TIPO ~~~~~~~~~~~~~~~~~~~~~~
    Private Sub tsmiArchivioNuovoTipo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiArchivioNuovoTipo.Click

        ' The menu item and its toolbar button both call the same routine, so behaviour changes
        ' belong in archivioNuovoTipo.
        Me.archivioNuovoTipo()

    End Sub

    Private Sub tsbArchivioNuovoTipo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbArchivioNuovoTipo.Click

        Me.archivioNuovoTipo()

    End Sub

    '~~~~~~~~~~ MENU' NUOVO SPECIFICO MATERIALE ~~~~~~~~~~~~~~~~

    Private Sub tsmiArchivioNuovoOggetto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiArchivioNuovoOggetto.Click

        ' The menu item and its toolbar button share archivioNuovoItem.
        Me.archivioNuovoItem()

    End Sub

    Private Sub tsbArchivioNuovoOggetto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbArchivioNuovoOggetto.Click

        Me.archivioNuovoItem()

    End Sub

    '~~~~~~~~~~~~~~~~~~~ MENU' SALVA TIPO ~~~~~~~~~~~~~~~~~~~~~
    Private Sub tsmiArchivioSalvaOggetto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiArchivioSalvaOggetto.Click

        ' Save acts on whichever list was last selected. Only UCS_Categoria saves a type, and
        ' every other value saves an item.
        If gUltimoControlloSelezionato = ENUM_UltimoControlloSelezionato.UCS_Categoria Then
            Me.archivioSaveSingleTipo()
        Else
            Me.archivioSaveSingleItem()
        End If

    End Sub


End Class
