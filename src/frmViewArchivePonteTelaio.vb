Public Class frmViewArchivePonteTelaio

#Region "---------------------------VARIABILI---------------------------------"

    'Riferimenti per collegare form esterni in modo da poter 
    'spostare dati tra le maschere (esempio: elementi utilizzati...)
    Private formComponenti As frmViewArchiveComponenti

    'Struttura che gestisce il singolo oggetto della gestione componenti con la possibilità
    'di salvataggio come preimpostato o valore utente
    Private Enum ENUM_TipoSalvataggioItem
        'Preimpostato nel database
        TSI_Arch_Default = 1
        'Dati inseriti dall'utente in modalità archivio
        TSI_Arch_User = 2
        'Dato temporaneo non ancora salvato su database
        TSI_Temp_No_Save = 3
        'Dato temporaneo deve essere salvato su database
        TSI_Temp_Save = 4
    End Enum

    Private Structure STR_DatiPonteTelaio
        'Identificativo del ponte telaio, nome che deve essere unico per ogni elemento
        Public NOME As String
        'Trasmittanza del ponte telaio
        Public TRASMITTANZA As Double

        'Variabile per la gestione del salvataggio
        Public SALVATAGGIO As ENUM_TipoSalvataggioItem
    End Structure

    'Variabile temporanea che serve a tenere memorizzato quanto fatto copia-incolla
    Private gItemCopiato As STR_DatiPonteTelaio

#End Region


#Region "-------------------------- FORM --------------------------------------"

    'Gestione eventi di Form
    Private Sub frmViewArchivePonteTelaio_FormClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosed
        ' Closing the form writes any pending grid changes to the database, so an unsaved edit is
        ' not lost when the window is closed (a window shown with ShowDialog is not disposed then).
        archivioSalvaDefault()
    End Sub

    Private Sub frmViewArchivePonteTelaio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'caricamento gridview
        Me.TbPonteVetroTelaioTableAdapter.Fill(Me.BdsPonteTelaio.tbPonteVetroTelaio)
    End Sub

    Public Sub connettiFormEsterni(ByRef formComponentiIn As frmViewArchiveComponenti)
        formComponenti = formComponentiIn
    End Sub

#End Region

#Region "--------------------PULSANTI-------------------------------------------"


    Private Sub tsbArchivioNuovoOggetto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbArchivioNuovoOggetto.Click
        archivioNuovoItem()
    End Sub

    Private Sub tsbArchivioSalvaOggetto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbArchivioSalvaOggetto.Click
        archivioSalvaSingleItem()
    End Sub

    Private Sub tsbArchivioSalvaTutto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbArchivioSalvaTutto.Click
        archivioSalvaTutto()
    End Sub

    Private Sub tsbArchivioEsporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbArchivioEsporta.Click
        'esporta selezione in un altro form
        archivioEsportaItem()
    End Sub

    Private Sub tsbModificaCopia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbModificaCopia.Click
        modificaCopiaItem()
    End Sub

    Private Sub tsbModificaTaglia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbModificaTaglia.Click
        modificaCopiaItem()
        ' A cut is a copy followed by a delete. On a default entry the delete does nothing, so a
        ' cut acts as a copy only.
        modificaEliminaItem()
    End Sub

    Private Sub tsbModificaIncolla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbModificaIncolla.Click
        modificaIncollaItem()
    End Sub

    Private Sub tsbModificaElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbModificaElimina.Click
        modificaEliminaItem()
    End Sub

    Private Sub TbLegniDataGridView_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TbPonteTelaioDataGridView.CellEndEdit
        'setto variabile per indicare salvataggio non effettuato
        Try
            ' Any edited cell marks its row as pending. If there is no valid current row, the
            ' exception is ignored and no row is flagged.
            Me.TbPonteVetroTelaioBindingSource.List(Me.TbPonteVetroTelaioBindingSource.Position).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Temp_Save
        Catch ex As Exception
        End Try
    End Sub


    Private Sub tsTextBoxModificaTrova_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsTextBoxModificaTrova.Click
    End Sub

    Private Sub tsTextBoxModificaTrova_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsTextBoxModificaTrova.LostFocus
    End Sub


    Private Sub tsbModificaTrova_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbModificaTrova.Click

    End Sub

#End Region

#Region "----------------------- SUBROUTINE ESEGUITE IN SEGUITO AL PULSANTE -----"

    'ARCHIVIO GESTIONE ITEM
    Private Sub archivioNuovoItem()

        ' AddNew moves Position onto the appended row, and the lines below write into whatever row
        ' Position points to. Keep this call first.
        Me.TbPonteVetroTelaioBindingSource.AddNew()

        Dim tempItem As New STR_DatiPonteTelaio
        ' These values match the fallbacks used in bindigSource2ItemStructure.
        tempItem.NOME = "Nuovo Ponte Telaio"
        tempItem.TRASMITTANZA = 0
        'lo gestisco come archivio perchè con nuovo ponte termico
        'lo posso recuperare tra gli elementi memorizzati sul database
        'In caso di modifiche lo cancelliamo e lo riportiamo temporaneo
        tempItem.SALVATAGGIO = ENUM_TipoSalvataggioItem.TSI_Temp_Save

        'Non posso fare binding sul dataGrid se prima non salvo l'iem sul database
        'quindi inserisco un elemento statico
        itemStructure2bindingSource(tempItem, Me.TbPonteVetroTelaioBindingSource.Position)
        TbPonteVetroTelaioBindingSource.EndEdit()


    End Sub

    Private Sub archivioSalvaSingleItem()

        'Rimuove eventuali filtri per visualizzazione dati e permette di salvare
        'eventuali variazioni del record
        TbPonteVetroTelaioBindingSource.RemoveFilter()
        TbPonteVetroTelaioBindingSource.EndEdit()

        Dim temppos As Integer = TbPonteVetroTelaioBindingSource.Position
        If temppos < 0 Then Exit Sub

        Dim SALVATAGGIO As ENUM_TipoSalvataggioItem = Me.TbPonteVetroTelaioBindingSource.List(temppos).Row.Item("SALVATAGGIO")

        ' Default entries keep their flag. Every other state is promoted to a user archive entry.
        If SALVATAGGIO <> ENUM_TipoSalvataggioItem.TSI_Arch_Default Then
            'Posso salvare solo se si tratta di ponte termico utente
            'oppure se torniamo all'archivio ed effetuiamo una modifica 

            'Se l'elemento è nuovo, lo impostiamo come archivio utente
            'All'arrivo dell'update andiamo ad aggiornare le tabelle
            Me.TbPonteVetroTelaioBindingSource.List(temppos).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_User
            TbPonteVetroTelaioBindingSource.EndEdit()

        End If

        ' Update sends every pending change in the table, not only the current row.
        archivioSalvaDefault()

    End Sub

    Private Sub archivioSalvaTutto()

        'Rimuove eventuali filtri per visualizzazione dati e permette di salvare
        'eventuali variazioni del record
        TbPonteVetroTelaioBindingSource.RemoveFilter()
        TbPonteVetroTelaioBindingSource.EndEdit()

        Dim SALVATAGGIO As ENUM_TipoSalvataggioItem

        ' The filter was removed above, so this loop also reaches rows that were hidden.
        For i = 0 To Me.TbPonteVetroTelaioBindingSource.List.Count - 1

            SALVATAGGIO = Me.TbPonteVetroTelaioBindingSource.List(i).Row.Item("SALVATAGGIO")
            If Not SALVATAGGIO = ENUM_TipoSalvataggioItem.TSI_Arch_Default Then
                Me.TbPonteVetroTelaioBindingSource.List(i).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_User
                TbPonteVetroTelaioBindingSource.EndEdit()
            End If

        Next

        archivioSalvaDefault()
    End Sub


    Private Sub archivioSalvaDefault()

        ArchivioBindingSource.ValidaCampoAttivo(Me)
        TbPonteVetroTelaioBindingSource.EndEdit()

        ' Fill clears the table first because ClearBeforeFill is True, which loses the position.
        ' It is captured here so it can be restored.
        Dim tempCurrenPos As Integer = TbPonteVetroTelaioBindingSource.Position

        Dim tempOk As Boolean = True
        Dim tempret As Integer
        Try
            tempret = TbPonteVetroTelaioTableAdapter.Update(BdsPonteTelaio.tbPonteVetroTelaio)
        Catch ex As Exception
            tempOk = False
            MsgBox("Impossibile salvare l'archivio: " & ex.Message, MsgBoxStyle.OkOnly, "Attenzione")
        End Try
        ' The row count is tested as a Boolean. For example, 3 rows written gives a reload, but 0
        ' rows, or a failed Update that leaves tempret at 0, leaves the grid as it is.
        If tempret Then
            TbPonteVetroTelaioTableAdapter.Fill(BdsPonteTelaio.tbPonteVetroTelaio)
            'Procedura che riposiziona nel medesimo punto la tabella
            TbPonteVetroTelaioBindingSource.Position = tempCurrenPos

        End If

    End Sub


    Private Sub archivioEsportaItem()

        'devo prima salvare per passare gli ultimi valoir inseriti nella griglia
        archivioSalvaDefault()
        If TbPonteVetroTelaioBindingSource.Position < 0 Then Exit Sub

        ' This is read after the save, so the value includes the last grid edit and comes from the
        ' restored position.
        Dim itemRemove As Double = TbPonteVetroTelaioBindingSource.List(TbPonteVetroTelaioBindingSource.Position).Row.Item("TRASMITTANZA")

        ' connettiFormEsterni must be called before exporting. Otherwise formComponenti is Nothing
        ' and this call throws.
        formComponenti.aggiungiPonteTelaioFinestra(itemRemove)


    End Sub

    'MODIFICA GESTIONE ITEM
    Private Sub modificaCopiaItem()

        'Copio in locale i dati da gestire nella gridview
        bindigSource2ItemStructure(TbPonteVetroTelaioBindingSource.Position, gItemCopiato)

    End Sub


    Private Sub modificaIncollaItem()

        If gItemCopiato.NOME Is Nothing Then Exit Sub

        'Inserisco un nuovo elemento per poter effettuare il binding e 
        'inserisco i dati copiati
        TbPonteVetroTelaioBindingSource.AddNew()

        Dim tempItem As STR_DatiPonteTelaio
        tempItem = New STR_DatiPonteTelaio()
        tempItem = gItemCopiato
        ' A pasted copy is always marked pending, whatever the flag of its source. A copy of a
        ' default entry therefore becomes a user entry that can be deleted.
        tempItem.SALVATAGGIO = ENUM_TipoSalvataggioItem.TSI_Temp_Save

        itemStructure2bindingSource(tempItem, TbPonteVetroTelaioBindingSource.Position)
        TbPonteVetroTelaioBindingSource.EndEdit()


    End Sub


    Private Sub modificaEliminaItem()

        ' Position is -1 when the list is empty.
        If Me.TbPonteVetroTelaioBindingSource.Position < 0 Then Exit Sub

        ' Default entries are left in place without a message, and EndEdit still runs.
        If Not Me.TbPonteVetroTelaioBindingSource.List(Me.TbPonteVetroTelaioBindingSource.Position).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_Default Then

            ' RemoveCurrent only marks the row deleted in the DataSet. The database row goes away
            ' on the next archivioSalvaDefault, from a save button or when the form is disposed.
            archivioSalvaDefault()
            'Mi trovo in un elemento aggiunto da utente allora lo cancello
            Me.TbPonteVetroTelaioBindingSource.RemoveCurrent()

        End If

        TbPonteVetroTelaioBindingSource.EndEdit()

    End Sub

    'ALTRE FUNZIONI INTERNE
    Private Sub itemStructure2bindingSource(ByVal inStruct As STR_DatiPonteTelaio, ByVal indSource As Integer)

        Me.TbPonteVetroTelaioBindingSource.List(indSource).Row.Item("NOME") = inStruct.NOME
        Me.TbPonteVetroTelaioBindingSource.List(indSource).Row.Item("TRASMITTANZA") = inStruct.TRASMITTANZA
        Me.TbPonteVetroTelaioBindingSource.List(indSource).Row.Item("SALVATAGGIO") = inStruct.SALVATAGGIO

    End Sub

    ''' <summary>
    ''' Each field falls back on its own if reading it throws, for example on a null cell. The
    ''' fallbacks are "Nuovo Ponte Telaio", 0 and TSI_Temp_Save, so a partly empty row still gives a
    ''' complete structure.
    ''' </summary>
    Private Sub bindigSource2ItemStructure(ByVal indSource As Integer, ByRef outStruct As STR_DatiPonteTelaio)

        Try
            outStruct.NOME = Me.TbPonteVetroTelaioBindingSource.List(indSource).Row.Item("NOME")
        Catch ex As Exception
            outStruct.NOME = "Nuovo Ponte Telaio"
        End Try

        Try
            outStruct.TRASMITTANZA = Me.TbPonteVetroTelaioBindingSource.List(indSource).Row.Item("TRASMITTANZA")
        Catch ex As Exception
            outStruct.TRASMITTANZA = 0
        End Try

        Try
            outStruct.SALVATAGGIO = Me.TbPonteVetroTelaioBindingSource.List(indSource).Row.Item("SALVATAGGIO")
        Catch ex As Exception
            outStruct.SALVATAGGIO = ENUM_TipoSalvataggioItem.TSI_Temp_Save
        End Try


    End Sub

    'FUNZIONI 
    Private Sub filtraVisualizzazioneRecord()


    End Sub


#End Region

End Class
