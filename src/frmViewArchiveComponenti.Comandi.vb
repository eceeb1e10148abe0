Option Explicit On
Option Infer On
Imports System.Data.OleDb

Imports System.Math

Partial Public Class frmViewArchiveComponenti
    Inherits System.Windows.Forms.Form

    Private Sub frmViewArchiveComponenti_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '*** GESITIONE COMBOBOX *** OKKIO è previsto solo il salvataggio sulla riga 0
        archivioSalvaDefault()
    End Sub


    ''' <summary>
    ''' Tables are filled and pending edits committed before archivioRendiCoerente runs. The panels,
    ''' the filter and the field names are set after it, so they work on the aligned archive.
    ''' </summary>
    Private Sub frmViewArchiveComponenti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '
        ' per ricostruire gli oggetti esposti in questo modulo c'è una variabile LibraryMessaggi.Mes visibile in tutti i form che agiscono sull'interfaccia del E.N.etc.
        ' reperisce tutti i parametri dall'interfaccia (file XML)
        Label2.Text = LibraryMessaggi.Mes(972)
        Label3.Text = LibraryMessaggi.Mes(972)
        ' Mono lays a ToolStripTextBox out 0 pixels wide (.NET keeps the designer's width): the
        ' search box keeps the designer's 100 pixels through the minimum size of the box it hosts.
        tsTextBoxModificaTrova.TextBox.MinimumSize = New Size(100, 0)
        '****************** parametri materiali isolanti
        Me.TcPorteMaterialiTableAdapter.Fill(Me.BdsMateriali.tcPorteMateriali)
        Me.TcParetiMaterialiTableAdapter.Fill(Me.BdsMateriali.tcParetiMateriali)
        '********
        Me.TbPorteFinestreTableAdapter.Fill(BdsPorteFinestre.tbPorteFinestre)
        '****************** reference tbPareti
        Me.TbParetiTableAdapter.Fill(Me.BdsPareti.tbPareti)
        '****************** tbPontiTermici
        Me.TbPontiTermiciTableAdapter.Fill(Me.BdsPontiTermici.tbPontiTermici)
        '*******
        Me.TcParetiMaterialiBindingSource.EndEdit()
        Me.TcPorteMaterialiBindingSource.EndEdit()
        Me.TbParetiBindingSource.EndEdit()
        Me.TbPorteFinestreBindingSource.EndEdit()
        Me.TbPontiTermiciBindingSource.EndEdit()
        ' richiamiamo il default per avere posizionamento associazione PF / Materiale componenti
        archivioRendiCoerente()
        ' setta la configurazione di default x i pannelli del form archivio e coordinamento
        gestioneVisualizzaPannelliItem()
        ' gestisce la selezione della tipologia
        filtraVisualizzaMateriali()
        ' gestisce l'impostazione dei nomi dei campi del form
        settaNomiInterfaccia()

        ' if tsmiArchivioEsporta.enabled then: se sono in modalità lettura ed è noto il nome del componente, lo seleziono tra quelli visualizzati
        ' se sto ricercando un componente, non è noto il nome e questa funzione fallisce
        If tsbArchivioEsporta.Enabled Then selezionaComponenteScelto(gNomeComponenteSel)
    End Sub
    ''' <summary>
    ''' Reloads the same five tables as Load and aligns them again. It skips Load's panel, filter,
    ''' field name and selection steps.
    ''' </summary>
    Public Sub loadArchiviComponenti()
        Me.TcPorteMaterialiTableAdapter.Fill(Me.BdsMateriali.tcPorteMateriali)
        Me.TcParetiMaterialiTableAdapter.Fill(Me.BdsMateriali.tcParetiMateriali)
        '********
        Me.TbPorteFinestreTableAdapter.Fill(BdsPorteFinestre.tbPorteFinestre)
        '****************** reference tbPareti
        Me.TbParetiTableAdapter.Fill(Me.BdsPareti.tbPareti)
        '****************** tbPontiTermici
        Me.TbPontiTermiciTableAdapter.Fill(Me.BdsPontiTermici.tbPontiTermici)
        '*******
        Me.TcParetiMaterialiBindingSource.EndEdit()
        Me.TcPorteMaterialiBindingSource.EndEdit()
        Me.TbParetiBindingSource.EndEdit()
        Me.TbPorteFinestreBindingSource.EndEdit()
        Me.TbPontiTermiciBindingSource.EndEdit()
        ' richiamiamo il default per avere posizionamento associazione PF / Materiale componenti
        archivioRendiCoerente()
    End Sub

    ' questa connessione consente di raggiungere le variabili senza specificare un riferimento ad una instanza del form connesso, approach funzionale
    Public Sub connettiFormEsterni(ByRef formPrincIn As FormMain, ByVal tipoComponente As Integer, Optional ByVal nomeComponente As String = "Nuovo componente", Optional ByVal changeVis As Boolean = False)
        ' Load selects the component named here only when tsbArchivioEsporta is enabled, so this
        ' must run before Load for the selection to use it.
        formPrincipale = formPrincIn
        gNomeComponenteSel = nomeComponente
        inizializzaListaTipiComponenti(tipoComponente)
    End Sub
    Private Sub tsmiArchivioEsci_Click(sender As Object, e As EventArgs) Handles tsmiArchivioEsci.Click
        '--------------------------------------------------------------------------
        ' esegue delle operazioni per la chiusura appropriata e del salvataggio
        '--------------------------------------------------------------------------
        Me.Close()
    End Sub

    Private Sub tsmiArchivioNuovoOggetto_Click(sender As Object, e As EventArgs) Handles tsmiArchivioNuovoOggetto.Click
        archivioNuovoItem()
    End Sub

    Private Sub tsbArchivioNuovoOggetto_Click(sender As Object, e As EventArgs) Handles tsbArchivioNuovoOggetto.Click
        archivioNuovoItem()
    End Sub

    Private Sub tsmiArchivioSalvaOggetto_Click(sender As Object, e As EventArgs) Handles tsmiArchivioSalvaOggetto.Click
        archivioSaveSingleItem()
    End Sub

    Private Sub tsbArchivioSalvaOggetto_Click(sender As Object, e As EventArgs) Handles tsbArchivioSalvaOggetto.Click
        archivioSaveSingleItem()
    End Sub

    Private Sub tsmiArchivioSalvaTutto_Click(sender As Object, e As EventArgs) Handles tsmiArchivioSalvaTutto.Click
        archivioSalvaTutto()
    End Sub

    Private Sub tsbArchivioSalvaTutto_Click(sender As Object, e As EventArgs) Handles tsbArchivioSalvaTutto.Click
        archivioSalvaTutto()
    End Sub

    Private Sub tsmiArchivioEsporta_Click(sender As Object, e As EventArgs) Handles tsmiArchivioEsporta.Click
        archivioEsportaItem()
    End Sub

    Private Sub tsbArchivioEsporta_Click(sender As Object, e As EventArgs) Handles tsbArchivioEsporta.Click
        archivioEsportaItem()
    End Sub

    Private Sub tsmiModificaCopia_Click(sender As Object, e As EventArgs) Handles tsmiModificaCopia.Click
        modificaCopiaItem()
    End Sub

    Private Sub tsbModificaCopia_Click(sender As Object, e As EventArgs) Handles tsbModificaCopia.Click
        modificaCopiaItem()
    End Sub

    Private Sub tsmiModificaTaglia_Click(sender As Object, e As EventArgs) Handles tsmiModificaTaglia.Click
        modificaTagliaItem()
    End Sub

    Private Sub tsbModificaTaglia_Click(sender As Object, e As EventArgs) Handles tsbModificaTaglia.Click
        modificaTagliaItem()
    End Sub

    Private Sub tsmiModificaIncolla_Click(sender As Object, e As EventArgs) Handles tsmiModificaIncolla.Click
        modificaIncollaItem()
    End Sub

    Private Sub tsbModificaIncolla_Click(sender As Object, e As EventArgs) Handles tsbModificaIncolla.Click
        modificaIncollaItem()
    End Sub

    Private Sub tsmiModificaElimina_Click(sender As Object, e As EventArgs) Handles tsmiModificaElimina.Click
        modificaEliminaItem()
    End Sub

    Private Sub tsbModificaElimina_Click(sender As Object, e As EventArgs) Handles tsbModificaElimina.Click
        modificaEliminaItem()
    End Sub

    Private Sub tsbModificaTrova_Click(sender As Object, e As EventArgs) Handles tsbModificaTrova.Click
        ' Search runs from the button, from Enter and when the box loses focus. Each path copies
        ' the text into gStringaRicercaFreeText first, because filtraVisualizzazioneItem takes no
        ' argument.
        gStringaRicercaFreeText = tsTextBoxModificaTrova.Text
        filtraVisualizzazioneItem()
        gestioneVisualizzaPannelliItem()
    End Sub

    Private Sub tsTextBoxModificaTrova_LostFocus(sender As Object, e As EventArgs) Handles tsTextBoxModificaTrova.LostFocus
        gStringaRicercaFreeText = tsTextBoxModificaTrova.Text
        filtraVisualizzazioneItem()
        gestioneVisualizzaPannelliItem()
    End Sub

    Private Sub tsTextBoxModificaTrova_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tsTextBoxModificaTrova.KeyPress
        If e.KeyChar = vbCr Then
            gStringaRicercaFreeText = tsTextBoxModificaTrova.Text
            filtraVisualizzazioneItem()
            gestioneVisualizzaPannelliItem()
        End If
    End Sub

    Private Sub tsmiVisualizzaMinima_Click(sender As Object, e As EventArgs) Handles tsmiVisualizzaMinima.Click
        '----------------------------------------------------------------------
        ' gestisce la visualizzazione degli elementi di menu (AVANZATE) per la configurazione minima
        '----------------------------------------------------------------------
        ' si potrebbe hidare tutto il menu tsmiArchivio e TsmiVisualizza ???????
        tsmiVisualizzaMinima.Checked = True
        tsmiVisualizzaStandard.Checked = False
        tsmiVisualizzaCompleta.Checked = False
        ' in questo caso nascondiamo panel2
        spcArchivioAndItem.Panel2Collapsed = True
        tsmiArchivioNuovoOggetto.Visible = False
        tsmiArchivioSalvaOggetto.Visible = False
        tsmiArchivioSalvaTutto.Visible = False
        ToolStripSeparator5.Visible = False
        ToolStripSeparator1.Visible = False
        tsmiModificaCopia.Visible = False
        tsmiModificaTaglia.Visible = False
        tsmiModificaIncolla.Visible = False
        tsmiModificaElimina.Visible = False
        ToolStripSeparator2.Visible = False
        tsbArchivioNuovoOggetto.Visible = False
        tsbArchivioSalvaOggetto.Visible = False
        tsbArchivioSalvaTutto.Visible = False
        ToolStripSeparator7.Visible = False
        ToolStripSeparator9.Visible = False
        ToolStripSeparator10.Visible = False
        tsbModificaCopia.Visible = False
        tsbModificaTaglia.Visible = False
        tsbModificaIncolla.Visible = False
        tsbModificaElimina.Visible = False
    End Sub

    Private Sub tsmiVisualizzaStandard_Click(sender As Object, e As EventArgs) Handles tsmiVisualizzaStandard.Click
        '----------------------------------------------------------------------
        ' gestisce la visualizzazione degli elementi di menu (AVANZATE) per la configurazione standard
        '----------------------------------------------------------------------
        ' si potrebbe hidare tutto il menu tsmiArchivio e TsmiVisualizza ???????
        tsmiVisualizzaMinima.Checked = False
        tsmiVisualizzaStandard.Checked = True
        tsmiVisualizzaCompleta.Checked = False
        ' Standard and Completa set the same visibility. They differ only in which menu item is
        ' checked.
        spcArchivioAndItem.Panel2Collapsed = False
        ' The panels are refreshed after Panel2 is shown again, because Minimal collapses it
        ' without refreshing it.
        gestioneVisualizzaPannelliItem()
        ToolStripSeparator9.Visible = True
        tsmiArchivioNuovoOggetto.Visible = True
        tsmiArchivioSalvaOggetto.Visible = True
        tsmiArchivioSalvaTutto.Visible = True
        ToolStripSeparator5.Visible = True
        ToolStripSeparator1.Visible = True
        tsmiModificaCopia.Visible = True
        tsmiModificaTaglia.Visible = True
        tsmiModificaIncolla.Visible = True
        tsmiModificaElimina.Visible = True
        ToolStripSeparator2.Visible = True
        tsbArchivioNuovoOggetto.Visible = True
        tsbArchivioSalvaOggetto.Visible = True
        tsbArchivioSalvaTutto.Visible = True
        ToolStripSeparator7.Visible = True
        ToolStripSeparator10.Visible = True
        tsbModificaCopia.Visible = True
        tsbModificaTaglia.Visible = True
        tsbModificaIncolla.Visible = True
        tsbModificaElimina.Visible = True
    End Sub

    Private Sub tsmiVisualizzaCompleta_Click(sender As Object, e As EventArgs) Handles tsmiVisualizzaCompleta.Click
        '----------------------------------------------------------------------
        ' gestisce la visualizzazione degli elementi di menu (AVANZATE) per la configurazione completa
        '----------------------------------------------------------------------
        ' si potrebbe hidare tutto il menu tsmiArchivio e TsmiVisualizza ???????
        tsmiVisualizzaMinima.Checked = False
        tsmiVisualizzaStandard.Checked = False
        tsmiVisualizzaCompleta.Checked = True
        spcArchivioAndItem.Panel2Collapsed = False
        ToolStripSeparator9.Visible = True
        gestioneVisualizzaPannelliItem()
        tsmiArchivioNuovoOggetto.Visible = True
        tsmiArchivioSalvaOggetto.Visible = True
        tsmiArchivioSalvaTutto.Visible = True
        ToolStripSeparator5.Visible = True
        ToolStripSeparator1.Visible = True
        tsmiModificaCopia.Visible = True
        tsmiModificaTaglia.Visible = True
        tsmiModificaIncolla.Visible = True
        tsmiModificaElimina.Visible = True
        ToolStripSeparator2.Visible = True
        tsbArchivioNuovoOggetto.Visible = True
        tsbArchivioSalvaOggetto.Visible = True
        tsbArchivioSalvaTutto.Visible = True
        ToolStripSeparator7.Visible = True
        ToolStripSeparator10.Visible = True
        tsbModificaCopia.Visible = True
        tsbModificaTaglia.Visible = True
        tsbModificaIncolla.Visible = True
        tsbModificaElimina.Visible = True
    End Sub

    Private Sub tsmiVisualizzaDettagli_Click(sender As Object, e As EventArgs) Handles tsmiVisualizzaDettagli.Click
        ' The check mark and the collapse state are always set together, so they stay in step.
        If tsmiVisualizzaDettagli.Checked = False Then
            tsmiVisualizzaDettagli.Checked = True
            spContItemDettagli.Panel2Collapsed = False
        Else
            tsmiVisualizzaDettagli.Checked = False
            spContItemDettagli.Panel2Collapsed = True
        End If
    End Sub
    ''' <summary>
    ''' Materials can be edited only on tab index 2. Index -1 (no tab) and tabs 0 and 1 disable
    ''' them. lbArchivioItem_SelectedIndexChanged repeats the same rule, so change both together.
    ''' </summary>
    Private Sub tcPorteFinestreDettagli_Click(sender As Object, e As EventArgs) Handles tcPorteFinestreDettagli.Click
        '-------------------------------------------------------------------------------
        'abilita o disabilita l'uso dei materiali in base alla tipologia
        '-------------------------------------------------------------------------------
        Dim tcPorteFinestre As System.Windows.Forms.TabControl = sender
        Select Case tcPorteFinestre.SelectedIndex
            Case Is = -1
                tsModificaMateriali.Enabled = False
            Case Is = 0
                tsModificaMateriali.Enabled = False
            Case Is = 1
                tsModificaMateriali.Enabled = False

            Case Is = 2
                tsModificaMateriali.Enabled = True

        End Select
    End Sub
    Private Sub lbCategorie_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbCategorie.SelectedIndexChanged
        ' gestisce il cambiamento di selezione in lbCategorie
        ' trasforma la scelta in variabile ENUM_SelCatComp
        If lbCategorie.Text = CAT_PARETI Then
            gSelCatComp = ENUM_SelCatComp.SCC_Parete
        ElseIf lbCategorie.Text = CAT_PORTE Then
            gSelCatComp = ENUM_SelCatComp.SCC_PorteFinestre
        Else
            gSelCatComp = ENUM_SelCatComp.SCC_PontiTermici
        End If
        filtraVisualizzaMateriali()
        gestioneVisualizzaPannelliItem()
    End Sub
    Private Sub lbArchivioItem_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbArchivioPontiTermici.SelectedIndexChanged, lbArchivioPorteFinestre.SelectedIndexChanged, lbArchivioPareti.SelectedIndexChanged
        ' in ogni caso gestisce la filtratura dei pulsanti abilitati alla modifica
        filtraVisualizzaMateriali()
        gestioneVisualizzaPannelliItem()
        '--------------------------------------------------------------------------------------------------------------------------------------
        ' questo aggiorna il viewFiltered corrispondente agli elementi selezionati (Porte Finestre)
        '--------------------------------------------------------------------------------------------------------------------------------------
        Dim lb As System.Windows.Forms.ListBox = sender
        ' sto agendo su porte finestre. serve il test che lb sia quello giusto
        If lb.Name = "lbArchivioPorteFinestre" Then
            Dim tcPorteFinestre As System.Windows.Forms.TabControl = tcPorteFinestreDettagli
            Select Case tcPorteFinestre.SelectedIndex

                Case Is = -1
                    tsModificaMateriali.Enabled = False
                Case Is = 0
                    tsModificaMateriali.Enabled = False
                Case Is = 1
                    tsModificaMateriali.Enabled = False

                Case Is = 2
                    tsModificaMateriali.Enabled = True

            End Select
            ' alla selezione è necessario risettare il valore del descrpancy 
            ' su TRASM_VETRO perchè il figlio potrebbe non essere coerente con la scelta +
            Try
                Dim trasmVetro As Double = Me.TbPorteFinestreBindingSource.List(TbPorteFinestreBindingSource.Position).Row.Item("TRASM_VETRO")
            Catch ex As Exception
                ' gestione errore
            End Try
        End If
    End Sub

    Private Sub tsbNuovoStrato_Click(sender As Object, e As EventArgs) Handles tsbNuovoStrato.Click
        '------------------------------------------------------------------------------------------
        ' bottone che deve aprire il form dei materiali per poter aggiungere un isolante
        '------------------------------------------------------------------------------------------
        ' 17/03/2018 prima di invocare la form formMateriali è necessario salvare lo stato corrente dell'archivio
        ' fix hot a caldo per la versione in produzione
        ' di ulteriore abbiamo evidenziato un problema di coerenza dell'archivio materiali (la Poron è sia in tb_MATERIALI che in TC_MATERIALI) 
        ' da approfondire

        ' OK cerco l'item scelto nell'archivio informandomi l'archivio corrente, filtro 
        Select Case gSelCatComp
            Case ENUM_SelCatComp.SCC_Parete
                ' Only the position of the current category's source is checked. The other two
                ' categories may have no row.
                Dim posCorrente As Integer = Me.TbParetiBindingSource.Position
                If posCorrente < 0 Then
                    Exit Sub
                End If
            Case ENUM_SelCatComp.SCC_PorteFinestre
                Dim posCorrente As Integer = Me.TbPorteFinestreBindingSource.Position
                If posCorrente < 0 Then
                    Exit Sub
                End If
            Case ENUM_SelCatComp.SCC_PontiTermici
                Dim posCorrente As Integer = Me.TbPontiTermiciBindingSource.Position
                If posCorrente < 0 Then
                    Exit Sub
                End If
        End Select

        ' settaggio del nome della tabella da utilizzare
        archivioSalvaDefault()
        ' A new dialog is created on every click, and ShowDialog blocks here until it closes.
        formMateriali = New frmViewArchiveMateriali
        formMateriali.connettiFormEsterni(formPrincipale, Me, False)
        formMateriali.ShowDialog()

    End Sub

    Private Sub tsbSpostaStratoGiu_Click(sender As Object, e As EventArgs) Handles tsbSpostaStratoInterno.Click
        spostaMaterialeVersoInterno()
    End Sub

    Private Sub tsbSpostaStratoSu_Click(sender As Object, e As EventArgs) Handles tsbSpostaStratoEsterno.Click
        spostaMaterialeVersoEsterno()
    End Sub

    Private Sub tsbCoerenza_Click(sender As Object, e As EventArgs) Handles tsbCoerenza.Click
        ' The component is recalculated before the filter and panel refresh, so the refresh shows
        ' the new values.
        calcolaDatiComponente()
        filtraVisualizzaMateriali()
        gestioneVisualizzaPannelliItem()
    End Sub
    Private Sub tsbEliminaStrato_Click(sender As Object, e As EventArgs) Handles tsbEliminaStrato.Click
        ' ho cliccato sul bottone elimina
        eliminaMaterialeComponente()
        filtraVisualizzaMateriali()
        gestioneVisualizzaPannelliItem()
    End Sub
    '********************************TELAI
    Private Sub bArchivioTelai_Click(sender As Object, e As EventArgs) Handles bArchivioTelai.Click
        ' settaggio del nome della tabella da utilizzare
        archivioSalvaDefault()
        ' Each click creates a new frames dialog after the save above, and execution waits until
        ' the user closes it.
        formTelai = New frmViewArchiveLegni
        formTelai.connettiFormEsterni(Me)
        formTelai.ShowDialog()
    End Sub
    ' ********************************PONTE TELAIO ******
    Private Sub bArchivioPonteTelaio_Click(sender As Object, e As EventArgs) Handles bArchivioPonteTelaio.Click
        ' settaggio del nome della tabella da utilizzare
        archivioSalvaDefault()
        formPonteTelaio = New frmViewArchivePonteTelaio
        formPonteTelaio.connettiFormEsterni(Me)
        formPonteTelaio.ShowDialog()
    End Sub
    ' ********************************FATTORE G **********
    Private Sub bArchivioFattoreG_Click(sender As Object, e As EventArgs) Handles bArchivioFattoreG.Click
        archivioSalvaDefault()
        formFattoreG = New frmViewArchiveFattoreG
        formFattoreG.connettiFormEsterni(Me)
        formFattoreG.ShowDialog()
    End Sub

    ' gestione tasto INVIO per pareti da rivedere
    Private Sub inputSenzaValidazionePareti_KeyPress(sender As Object, e As KeyPressEventArgs) Handles NOMETextBox1.KeyPress
        If e.KeyChar = vbCr Then
            ' NOMETextBox1 has no numeric check. Enter or leaving the box commits the name to the
            ' current wall row.
            TbParetiBindingSource.EndEdit()
        End If
    End Sub
    Private Sub inputSenzaValidazionePareti_LostFocus(sender As Object, e As EventArgs) Handles NOMETextBox1.LostFocus
        TbParetiBindingSource.EndEdit()
    End Sub

    Private Sub inputValidazioneNumeroPareti_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RESISTENZATextBox.KeyPress, TRASMITTANZATextBox.KeyPress
        Dim txt As System.Windows.Forms.TextBox = sender
        Dim newValue As String
        Dim newVal As Double
        If e.KeyChar = vbCr Then
            ' test numerico
            Try
                ' Text that does not convert to Double throws here. The box is reset to "0" and
                ' newVal keeps its value of 0, so the other box is also set to 0.
                newVal = txt.Text
            Catch ex As Exception
                txt.Text = "0"
            End Try
            ' se pervenuto a zero non divide
            If newVal <> 0 Then
                ' Resistance and transmittance are reciprocals, rounded to three decimals: typing
                ' 0.25 in one box writes 1 / 0.25 = 4 into the other, and typing 0.3 writes 3.333.
                newValue = Math.Round(1 / newVal, 3)
            Else
                newValue = 0
            End If
            ' chi ha cambiato? trasmittanza o resistenza?
            ' The computed box is written into the row here: Mono's EndEdit leaves out a text set
            ' by code (.NET's writes every bound box into the row), so the save kept R = 0.
            If txt.Name = "TRASMITTANZATextBox" Then
                ' cambiata prima
                RESISTENZATextBox.Text = newValue
                RESISTENZATextBox.DataBindings("Text").WriteValue()
            Else
                TRASMITTANZATextBox.Text = newValue
                TRASMITTANZATextBox.DataBindings("Text").WriteValue()
            End If
            TbParetiBindingSource.EndEdit()
            setIncoerenzaPareti()
        End If
    End Sub
    ''' <summary>
    ''' This repeats the Enter handler, so leaving either box has the same effect as pressing Enter
    ''' in it.
    ''' </summary>
    Private Sub inputValidazioneNumeroPareti_LostFocus(sender As Object, e As EventArgs) Handles RESISTENZATextBox.LostFocus, TRASMITTANZATextBox.LostFocus
        Dim txt As System.Windows.Forms.TextBox = sender
        Dim newValue As String
        Dim newVal As Double
        ' test numerico
        Try
            newVal = txt.Text
        Catch ex As Exception
            txt.Text = "0"
        End Try
        ' se pervenuto a zero non divide
        If newVal <> 0 Then
            newValue = Math.Round(1 / newVal, 3)
        Else
            newValue = 0
        End If
        ' chi ha cambiato? trasmittanza o resistenza?
        If txt.Name = "TRASMITTANZATextBox" Then
            ' cambiata prima
            RESISTENZATextBox.Text = newValue
            RESISTENZATextBox.DataBindings("Text").WriteValue()
        Else
            TRASMITTANZATextBox.Text = newValue
            TRASMITTANZATextBox.DataBindings("Text").WriteValue()
        End If
        TbParetiBindingSource.EndEdit()
        setIncoerenzaPareti()
    End Sub

    '*********************+PORTE FINESTRE - TbPF
    ' gestione tasto INVIO per pareti da rivedere
    Private Sub inputSenzaValidazionePorteFinestre_KeyPress(sender As Object, e As KeyPressEventArgs) Handles NOMETextBox2.KeyPress
        If e.KeyChar = vbCr Then
            ' The name is committed to the current door or window row, with no validation.
            TbPorteFinestreBindingSource.EndEdit()
        End If
    End Sub
    Private Sub inputSenzaValidazionePorteFinestre_LostFocus(sender As Object, e As EventArgs) Handles NOMETextBox2.LostFocus
        TbPorteFinestreBindingSource.EndEdit()
    End Sub

    Private Sub inputValidazioneNumeroPorteFinestre_KeyPress(sender As Object, e As KeyPressEventArgs) Handles NUM_ANTETextBox.KeyPress, _
        TRASM_TELAIOTextBox.KeyPress, TIPO_LEGNOTextBox.KeyPress, SPESSORETextBox.KeyPress
        Dim txt As System.Windows.Forms.TextBox = sender
        Dim newVal As Double
        If e.KeyChar = vbCr Then
            ' test numerico
            Try
                ' Text that is not numeric is replaced with "0" before EndEdit commits the door or
                ' window row.
                newVal = txt.Text
            Catch ex As Exception
                txt.Text = "0"
            End Try
            ' è il caso di debuggare se ci fossero stati errori di indexChanged ???
            TbPorteFinestreBindingSource.EndEdit()
        End If
    End Sub
    Private Sub inputValidazioneNumeroPorteFinestre_LostFocus(sender As Object, e As EventArgs) Handles NUM_ANTETextBox.LostFocus, _
        TRASM_TELAIOTextBox.LostFocus, TIPO_LEGNOTextBox.LostFocus, SPESSORETextBox.LostFocus, NUM_ANTETextBox.Validating, TRASM_TELAIOTextBox.Validating, SPESSORETextBox.Validating
        Dim txt As System.Windows.Forms.TextBox = sender
        Dim newVal As Double
        ' test numerico
        Try
            ' Same reset to "0" as on Enter, so leaving the box commits the row the same way.
            newVal = txt.Text
        Catch ex As Exception
            txt.Text = "0"
        End Try
        ' è il caso di debuggare se ci fossero stati errori di indexChanged ???
        TbPorteFinestreBindingSource.EndEdit()
    End Sub
    Private Sub inputValidazioneCoerenzaPorteFinestre_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TRASM_VETROTextBox.KeyPress
        ' e qui metterci in mezzo la verifica di coerenza con la referenziata PORTE_VETRO e PORTE_VETRO_MATERIALE
        Dim txt As System.Windows.Forms.TextBox = sender
        Dim newVal As Double
        If e.KeyChar = vbCr Then
            ' test numerico
            Try
                ' Text that is not numeric becomes "0" before the row is committed and the flags
                ' are cleared.
                newVal = txt.Text
            Catch ex As Exception
                txt.Text = "0"
            End Try
            TbPorteFinestreBindingSource.EndEdit()
            ' qui uso una variabile globale per gestire gli errore
            gFlagIncoerenza.RESISTENZA = 0
            gFlagIncoerenza.TRASM_VETRO = 0
            gFlagIncoerenza.TRASMITTANZA = 0
            setIncoerenzaPorteFinestre()
        End If
    End Sub
    '' BARBATRUCCO per evitare segnalazioni inutili ma che si ripete
    Private Sub inputValidazioneCoerenzaPorteFinestre_TextChanged(sender As Object, e As EventArgs) Handles TRASM_VETROTextBox.TextChanged
        Dim txt As System.Windows.Forms.TextBox = sender
        ' Only TRASM_VETROTextBox is listed in the Handles clauses of these handlers. The other
        ' two Case branches match only if their boxes are added to those clauses.
        Select Case txt.Name
            Case Is = "TRASMITTANZATextBox1"
                If gFlagIncoerenza.TRASMITTANZA = 1 Then
                    ' è 1 se deriva da eventi della griglia
                    gFlagIncoerenza.TRASMITTANZA = 2
                End If
            Case Is = "RESISTENZATextBox1"
                If gFlagIncoerenza.RESISTENZA = 1 Then
                    gFlagIncoerenza.RESISTENZA = 2
                End If
            Case Is = "TRASM_VETROTextBox"
                If gFlagIncoerenza.TRASM_VETRO = 1 Then
                    gFlagIncoerenza.TRASM_VETRO = 2
                End If
        End Select

    End Sub
    ''' <summary>
    ''' GotFocus marks the field with 1. TextChanged raises it to 2 only from 1, and pressing Enter
    ''' resets all three flags to 0. So 2 means the text changed after the box got focus.
    ''' </summary>
    Private Sub inputValidazioneCoerenzaPorteFinestre_GotFocus(sender As Object, e As EventArgs) Handles TRASM_VETROTextBox.GotFocus
        Dim txt As System.Windows.Forms.TextBox = sender
        Select Case txt.Name
            Case Is = "TRASMITTANZATextBox1"
                gFlagIncoerenza.TRASMITTANZA = 1
            Case Is = "RESISTENZATextBox1"
                gFlagIncoerenza.RESISTENZA = 1
            Case Is = "TRASM_VETROTextBox"
                gFlagIncoerenza.TRASM_VETRO = 1
        End Select
    End Sub

End Class
