' Event handlers and helpers for a materials archive form, which has a list of categories and a
' list of material items, both backed by binding sources. The field gUltimoControlloSelezionato
' records which list was clicked last, and each save, cut or delete command uses it to act on
' either a category or an item. Text-box handlers check numeric input and commit edits with
' EndEdit. The category name box renames a category and updates every item that carries the old
' name. The view helpers show or hide panels and commands, and the creation helpers add rows with
' unique placeholder names and a temporary save state.
#Region "libs"
Imports System.Windows.Forms.Control
#End Region

Partial Public Class frmViewArchiveMateriali
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves either the selected category or the selected item, depending on which list was clicked
    ''' last.
    ''' </summary>
    Private Sub tsbArchivioSalvaOggetto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbArchivioSalvaOggetto.Click
        If Me.gUltimoControlloSelezionato = ENUM_UltimoControlloSelezionato.UCS_Categoria Then
            archivioSaveSingleTipo()
        Else
            archivioSaveSingleItem()
        End If
    End Sub
    ''' <summary>
    ''' The menu item and the toolbar button both call the same routine, so a change there applies
    ''' to both.
    ''' </summary>
    Private Sub tsmiArchivioSalvaTutto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiArchivioSalvaTutto.Click
        archivioSalvaTutto()
    End Sub
    Private Sub tsbArchivioSalvaTutto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbArchivioSalvaTutto.Click
        archivioSalvaTutto()
    End Sub

    ''' <summary>
    ''' The menu and toolbar export commands both go to archivioEsportaItem.
    ''' </summary>
    Private Sub tsmiArchivioEsporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiArchivioEsporta.Click
        archivioEsportaItem()
    End Sub
    Private Sub tsbArchivioEsporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbArchivioEsporta.Click
        archivioEsportaItem()
    End Sub

    ''' <summary>
    ''' Pressing Enter in a free-text field commits the pending edit to the materials binding source
    ''' without checking the text, so the change reaches the row before the user leaves the box.
    ''' </summary>
    Private Sub inputSenzaValidazione_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CODICE_UNITextBox.KeyPress, NOMETextBox.KeyPress, DESCRTextBox.KeyPress
        If (e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return)) Then
            TbMaterialiBindingSource.EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Leaving a free-text field, including the rich text description, also commits the edit, so
    ''' changes are stored whether the user presses Enter or moves away.
    ''' </summary>
    Private Sub inputSenzaValidazione_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CODICE_UNITextBox.LostFocus, NOMETextBox.LostFocus, DESCRTextBox.LostFocus, DESCRIZIONE_AGGRichTextBox.LostFocus
        Me.TbMaterialiBindingSource.EndEdit()
    End Sub

    ''' <summary>
    ''' On Enter, the text is assigned to an Integer through late binding, which forces a Visual
    ''' Basic conversion. If the conversion throws, for example on letters or an empty box, the text
    ''' is replaced with "0" before the edit is committed. The converted value itself is discarded.
    ''' </summary>
    Private Sub inputValidazioneIntero_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If (e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return)) Then
            Try
                Dim dummy As Integer = sender.text
            Catch ex As Exception
                sender.text = "0"
            End Try
            TbMaterialiBindingSource.EndEdit()
        End If
    End Sub
    ''' <summary>
    ''' Same integer check as the KeyPress version, but it runs whenever the box loses focus, so a
    ''' bad value becomes "0" before EndEdit pushes it to the row.
    ''' </summary>
    Private Sub inputValidazioneIntero_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        'ATTENZIONE : durante l'esecuzione della procedura sender.text cambia valore
        Try
            Dim dummy As Integer = sender.text
        Catch ex As Exception
            sender.text = "0"
        End Try
        TbMaterialiBindingSource.EndEdit()
    End Sub

    ''' <summary>
    ''' Enum-like fields are stored as integers, so the same integer conversion test is used here:
    ''' non-numeric text becomes "0" before the commit.
    ''' </summary>
    Private Sub inputValidazioneEnum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles STATO_AGGREGAZIONETextBox.KeyPress
        If (e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return)) Then
            Try
                Dim dummy As Integer = sender.text
            Catch ex As Exception
                sender.text = "0"
            End Try
            TbMaterialiBindingSource.EndEdit()
        End If
    End Sub
    ''' <summary>
    ''' Handles both Validating and LostFocus, so it can run twice when the user leaves the box.
    ''' Running it twice has the same result, because text that has already been replaced with "0"
    ''' converts cleanly the second time.
    ''' </summary>
    Private Sub inputValidazioneEnum_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles STATO_AGGREGAZIONETextBox.LostFocus, STATO_AGGREGAZIONETextBox.Validating
        'ATTENZIONE : durante l'esecuzione della procedura sender.text cambia valore
        Try
            Dim dummy As Integer = sender.text
        Catch ex As Exception
            sender.text = "0"
        End Try
        TbMaterialiBindingSource.EndEdit()
    End Sub

    ''' <summary>
    ''' The Double conversion uses the Visual Basic string rules for the current culture, so text
    ''' that is not a valid number in that culture becomes "0" before the edit is committed.
    ''' </summary>
    Private Sub inputValidazioneDouble_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PERMEABILITATextBox.KeyPress, CALORE_SPECIFICOTextBox.KeyPress, DENSITATextBox.KeyPress, LAMBDATextBox.KeyPress
        If (e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return)) Then
            Try
                Dim dummy As Double = sender.text
            Catch ex As Exception
                sender.text = "0"
            End Try
            TbMaterialiBindingSource.EndEdit()
        End If
    End Sub
    ''' <summary>
    ''' Wired to both LostFocus and Validating for the four physical-property boxes. Each event runs
    ''' the same Double check and commit, so a value that has already been fixed is left as it is.
    ''' </summary>
    Private Sub inputValidazioneDouble_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles PERMEABILITATextBox.LostFocus, CALORE_SPECIFICOTextBox.LostFocus, DENSITATextBox.LostFocus, LAMBDATextBox.LostFocus, PERMEABILITATextBox.Validating, CALORE_SPECIFICOTextBox.Validating, DENSITATextBox.Validating, LAMBDATextBox.Validating
        'ATTENZIONE : durante l'esecuzione della procedura sender.text cambia valore
        Try
            Dim dummy As Double = sender.text
        Catch ex As Exception
            sender.text = "0"
        End Try
        TbMaterialiBindingSource.EndEdit()
    End Sub

    ''' <summary>
    ''' Stores the category name as it was when the box gained focus. The rename handlers compare
    ''' against this value and use it to find the items that still carry the old name.
    ''' </summary>
    Private Sub CATEGORIATextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CATEGORIATextBox.GotFocus
        Dim control As TextBox = CType(sender, TextBox)
        gNomeCategoriaPrecedente = control.Text
    End Sub

    Private Sub CATEGORIATextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CATEGORIATextBox.KeyPress
        If (e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return)) Then

            Dim i As Integer
            Dim control As TextBox = CType(sender, TextBox)
            Dim intIndiceDummyVariation As Integer = 0
            Dim strNomeNuovaCategoria As String = control.Text

            If gNomeCategoriaPrecedente = strNomeNuovaCategoria Then Exit Sub
            ' Find returns -1 when no category has this name, so the loop runs only if the name is
            ' already taken.
            Dim pos As Integer = TbTipoMaterialiBindingSource.Find("CATEGORIA", strNomeNuovaCategoria)
            Do Until pos < 0
                intIndiceDummyVariation = intIndiceDummyVariation + 1
                ' The suffix is appended to the previous candidate rather than to the original
                ' name. If "Legno" and "Legno_1" both exist, the tries are "Legno", "Legno_1" and
                ' then "Legno_1_2", and the last one is accepted.
                strNomeNuovaCategoria = strNomeNuovaCategoria + "_" + CStr(intIndiceDummyVariation)
                pos = TbTipoMaterialiBindingSource.Find("CATEGORIA", strNomeNuovaCategoria)
            Loop

            ' Puts the final unique name back in the box so the user sees any suffix that was
            ' added.
            control.Text = strNomeNuovaCategoria

            ' Writes the name into the category row at the current position, which is the category
            ' being edited.
            TbTipoMaterialiBindingSource.List(TbTipoMaterialiBindingSource.Position).Row.Item("CATEGORIA") = strNomeNuovaCategoria

            'Cambio Nome Categoria in tutti i campi Item:
            'dobbiamo eliminare i filtri dal source materiali per avere tutti gli oggetti della categoria

            TbMaterialiBindingSource.RemoveFilter()
            ' Goes through every material row. Each row whose category still equals the name saved
            ' on focus is moved to the new name, so items stay linked to their renamed category.
            For i = 0 To TbMaterialiBindingSource.List.Count - 1
                If TbMaterialiBindingSource.List(i).Row.Item("CATEGORIA") = gNomeCategoriaPrecedente Then
                    TbMaterialiBindingSource.List(i).Row.Item("CATEGORIA") = control.Text
                End If
            Next

            ' Commits both binding sources so the item and category changes are ended as pending
            ' edits before the view is filtered again.
            TbMaterialiBindingSource.EndEdit()
            TbTipoMaterialiBindingSource.EndEdit()
            ' Makes the new name the reference for later edits in the same focus session.
            gNomeCategoriaPrecedente = control.Text

            'Si riattivano i filtri in modo che il source dei materiali sia nuovamente vincolato alla categoria
            '(i filtri vengono riattivati con il sub gestionedettagli e per una motivazione storica viene richiamata questa funzione se si opera
            'sull'item oppure si riattiva il filtro del binding source fatto sul lato tabella degli oggetti (sul lato contenitore).
            'Il metodo richiamato (filtraVisualizzazioneItem) non serve in questo punto del codice, in ogni caso non fa nulla negativo alle visualizzazioni, quindi preferisco
            'non toccare quello che funziona e soprattutto prevenire piccole modifiche che possono fare danni enormi all'interfaccia grafica.
            filtraVisualizzazioneItem()
        End If
    End Sub
    ''' <summary>
    ''' Same rename logic as the Enter handler, run when the box loses focus. Unlike that handler,
    ''' it does not update the stored previous name afterwards.
    ''' </summary>
    Private Sub CATEGORIATextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CATEGORIATextBox.LostFocus
        Dim i As Integer
        Dim control As TextBox = CType(sender, TextBox)
        Dim intIndiceDummyVariation As Integer = 0
        Dim strNomeNuovaCategoria As String = control.Text

        ' Also fires after an Enter rename. In that case the stored name already equals the text,
        ' so the handler returns here.
        If gNomeCategoriaPrecedente = strNomeNuovaCategoria Then Exit Sub
        Dim pos As Integer = TbTipoMaterialiBindingSource.Find("CATEGORIA", strNomeNuovaCategoria)
        ' Builds a unique name the same way as the Enter path, stacking "_n" suffixes onto the
        ' previous candidate.
        Do Until pos < 0
            intIndiceDummyVariation = intIndiceDummyVariation + 1
            strNomeNuovaCategoria = strNomeNuovaCategoria + "_" + CStr(intIndiceDummyVariation)
            pos = TbTipoMaterialiBindingSource.Find("CATEGORIA", strNomeNuovaCategoria)
        Loop

        control.Text = strNomeNuovaCategoria

        TbTipoMaterialiBindingSource.List(TbTipoMaterialiBindingSource.Position).Row.Item("CATEGORIA") = strNomeNuovaCategoria

        'Cambio Nome Categoria in tutti i campi Item:
        'dobbiamo eliminare i filtri dal source materiali per avere tutti gli oggetti della categoria

        TbMaterialiBindingSource.RemoveFilter()
        ' Without the filter, this loop reaches items that are not currently shown and moves each
        ' one from the old category name to the new one.
        For i = 0 To TbMaterialiBindingSource.List.Count - 1
            If TbMaterialiBindingSource.List(i).Row.Item("CATEGORIA") = gNomeCategoriaPrecedente Then
                TbMaterialiBindingSource.List(i).Row.Item("CATEGORIA") = control.Text
            End If
        Next

        ' Commits both sources. The previous-name field still holds the old name until the box
        ' gains focus again.
        TbMaterialiBindingSource.EndEdit()
        TbTipoMaterialiBindingSource.EndEdit()

        'Si riattivano i filtri in modo che il source dei materiali sia nuovamente vincolato alla categoria
        '(i filtri vengono riattivati con il sub gestionedettagli e per una motivazione storica viene richiamata questa funzione se si opera
        'sull'item oppure si riattiva il filtro del binding source fatto sul lato tabella degli oggetti (sul lato contenitore).
        'Il metodo richiamato (filtraVisualizzazioneItem) non serve in questo punto del codice, in ogni caso non fa nulla negativo alle visualizzazioni, quindi preferisco
        'non toccare quello che funziona e soprattutto prevenire piccole modifiche che possono fare danni enormi all'interfaccia grafica.
        filtraVisualizzazioneItem()
    End Sub

    ''' <summary>
    ''' Clicking a list records which kind of object later commands act on, then refreshes the
    ''' detail panel for it.
    ''' </summary>
    Private Sub lbViewArchivioCategorie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbViewArchivioCategorie.Click
        gUltimoControlloSelezionato = ENUM_UltimoControlloSelezionato.UCS_Categoria
        gestioneDettagli()
    End Sub
    ''' <summary>
    ''' Marks items as the target of later save, cut and delete commands.
    ''' </summary>
    Private Sub lbViewArchivioMateriali_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbViewArchivioMateriali.Click
        gUltimoControlloSelezionato = ENUM_UltimoControlloSelezionato.UCS_Item
        gestioneDettagli()
    End Sub

    ''' <summary>
    ''' Copy works only on items. When a category was selected last, the command does nothing.
    ''' </summary>
    Private Sub tsmiModificaCopia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiModificaCopia.Click
        If Not Me.gUltimoControlloSelezionato = ENUM_UltimoControlloSelezionato.UCS_Categoria Then modificaCopiaItem()
    End Sub
    Private Sub tsbModificaCopia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbModificaCopia.Click
        If Not Me.gUltimoControlloSelezionato = ENUM_UltimoControlloSelezionato.UCS_Categoria Then modificaCopiaItem()
    End Sub

    ''' <summary>
    ''' Cut on a category deletes the category instead.
    ''' </summary>
    Private Sub tsmiModificaTaglia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiModificaTaglia.Click
        If Me.gUltimoControlloSelezionato = ENUM_UltimoControlloSelezionato.UCS_Categoria Then
            modificaEliminaTipo()
        Else
            modificaTagliaItem()
        End If
    End Sub
    Private Sub tsbModificaTaglia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbModificaTaglia.Click
        If Me.gUltimoControlloSelezionato = ENUM_UltimoControlloSelezionato.UCS_Categoria Then
            modificaEliminaTipo()
        Else
            modificaTagliaItem()
        End If
    End Sub

    ''' <summary>
    ''' Paste is ignored when a category was selected last.
    ''' </summary>
    Private Sub tsmiModificaIncolla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiModificaIncolla.Click
        If Not Me.gUltimoControlloSelezionato = ENUM_UltimoControlloSelezionato.UCS_Categoria Then modificaIncollaItem()
    End Sub
    Private Sub tsbModificaIncolla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbModificaIncolla.Click
        If Not Me.gUltimoControlloSelezionato = ENUM_UltimoControlloSelezionato.UCS_Categoria Then modificaIncollaItem()
    End Sub

    ''' <summary>
    ''' Delete goes to the category or the item routine, depending on the last list clicked.
    ''' </summary>
    Private Sub tsmiModificaElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiModificaElimina.Click
        If Me.gUltimoControlloSelezionato = ENUM_UltimoControlloSelezionato.UCS_Categoria Then
            modificaEliminaTipo()
        Else
            modificaEliminaItem()
        End If
    End Sub
    Private Sub tsbModificaElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbModificaElimina.Click
        If Me.gUltimoControlloSelezionato = ENUM_UltimoControlloSelezionato.UCS_Categoria Then
            modificaEliminaTipo()
        Else
            modificaEliminaItem()
        End If
    End Sub

    ''' <summary>
    ''' The find button, leaving the search box, and Enter in it all store the search text in
    ''' gStringaRicercaFreeText and then reapply the item filter that uses it.
    ''' </summary>
    Private Sub tsbModificaTrova_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbModificaTrova.Click
        gStringaRicercaFreeText = tsTextBoxModificaTrova.Text
        filtraVisualizzazioneItem()
    End Sub

    Private Sub tsTextBoxModificaTrova_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsTextBoxModificaTrova.LostFocus
        gStringaRicercaFreeText = tsTextBoxModificaTrova.Text
        filtraVisualizzazioneItem()
    End Sub

    Private Sub tsTextBoxModificaTrova_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tsTextBoxModificaTrova.KeyPress
        If (e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return)) Then
            gStringaRicercaFreeText = tsTextBoxModificaTrova.Text
            filtraVisualizzazioneItem()
        End If
    End Sub

    ''' <summary>
    ''' Compact view: it collapses the item panel and hides every editing command in the menu and
    ''' the toolbar. visualizzaStandard must show exactly the same controls, so any command added
    ''' here must also be added there.
    ''' </summary>
    Public Sub visualizzaMinima()
        tsmiVisualizzaMinima.Checked = True
        tsmiVisualizzaStandard.Checked = False
        ' Collapsing Panel2 of spcArchivioAndItem hides the second panel. Panel 1 stays visible.
        spcArchivioAndItem.Panel2Collapsed = True
        'Menu strip
        tsmiArchivioNuovoTipo.Visible = False
        tsmiArchivioNuovoOggetto.Visible = False
        tsmiArchivioSalvaOggetto.Visible = False
        tsmiArchivioSalvaTutto.Visible = False
        ToolStripSeparator5.Visible = False 'barra che separa i menù
        ToolStripSeparator1.Visible = False 'barra che separa i menù
        tsmiModificaCopia.Visible = False
        tsmiModificaTaglia.Visible = False
        tsmiModificaIncolla.Visible = False
        tsmiModificaElimina.Visible = False
        ToolStripSeparator2.Visible = False 'barra che separa i menù
        'toolbar
        tsbArchivioNuovoTipo.Visible = False
        tsbArchivioNuovoOggetto.Visible = False
        tsbArchivioSalvaOggetto.Visible = False
        tsbArchivioSalvaTutto.Visible = False
        ToolStripSeparator7.Visible = False 'barra che separa i menù
        ToolStripSeparator10.Visible = False 'barra che separa i menù
        tsbModificaCopia.Visible = False
        tsbModificaTaglia.Visible = False
        tsbModificaIncolla.Visible = False
        tsbModificaElimina.Visible = False
    End Sub
    Private Sub tsmiVisualizzaMinima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiVisualizzaMinima.Click
        visualizzaMinima()
    End Sub

    ''' <summary>
    ''' Restores the full view, the reverse of visualizzaMinima. It shows the same set of menu
    ''' items, toolbar buttons and separators, and updates the check marks to match.
    ''' </summary>
    Public Sub visualizzaStandard()
        tsmiVisualizzaMinima.Checked = False
        tsmiVisualizzaStandard.Checked = True
        spcArchivioAndItem.Panel2Collapsed = False
        'Menu strip
        tsmiArchivioNuovoTipo.Visible = True
        tsmiArchivioNuovoOggetto.Visible = True
        tsmiArchivioSalvaOggetto.Visible = True
        tsmiArchivioSalvaTutto.Visible = True
        ToolStripSeparator5.Visible = True 'barra che separa i menù
        ToolStripSeparator1.Visible = True 'barra che separa i menù
        tsmiModificaCopia.Visible = True
        tsmiModificaTaglia.Visible = True
        tsmiModificaIncolla.Visible = True
        tsmiModificaElimina.Visible = True
        ToolStripSeparator2.Visible = True 'barra che separa i menù
        'toolbar
        tsbArchivioNuovoTipo.Visible = True
        tsbArchivioNuovoOggetto.Visible = True
        tsbArchivioSalvaOggetto.Visible = True
        tsbArchivioSalvaTutto.Visible = True
        ToolStripSeparator7.Visible = True 'barra che separa i menù
        ToolStripSeparator10.Visible = True 'barra che separa i menù
        tsbModificaCopia.Visible = True
        tsbModificaTaglia.Visible = True
        tsbModificaIncolla.Visible = True
        tsbModificaElimina.Visible = True
    End Sub
    Private Sub tsmiVisualizzaStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiVisualizzaStandard.Click
        visualizzaStandard()
    End Sub

    ''' <summary>
    ''' Switches the details panel on or off. The check mark and the collapsed state are always set
    ''' to opposite values, so the check shows whether the details are visible.
    ''' </summary>
    Private Sub tsmiVisualizzaDettagli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiVisualizzaDettagli.Click
        If tsmiVisualizzaDettagli.Checked = False Then
            tsmiVisualizzaDettagli.Checked = True
            spcArchivioAndDettagli.Panel2Collapsed = False
        Else
            tsmiVisualizzaDettagli.Checked = False
            spcArchivioAndDettagli.Panel2Collapsed = True
        End If
    End Sub

    ''' <summary>
    ''' When the category changes, the handler first selects the first item. Setting the index
    ''' throws when the item list has no entries, and that error is ignored on purpose. It then
    ''' reapplies the item filter and refreshes the details.
    ''' </summary>
    Private Sub lbViewArchivioCategorie_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbViewArchivioCategorie.SelectedIndexChanged
        Try
            lbViewArchivioMateriali.SelectedIndex = 0
        Catch ex As Exception
            'c'è stato un errore? non lo faccio notare e non faccio nulla
        End Try
        filtraVisualizzazioneItem()
        gestioneDettagli()
    End Sub
    Private Sub lbViewArchivioMateriali_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbViewArchivioMateriali.SelectedIndexChanged
        ' Refreshes the details when the selected item changes.
        gestioneDettagli()
    End Sub

    ''' <summary>
    ''' Fills the unit labels with localized texts from LibraryMessaggi. Each pair of labels for the
    ''' same property gets the same message number, so the two always show the same unit.
    ''' </summary>
    Public Sub settaNomiInterfaccia()
        Me.lUnMisMaterialiLambda.Text = LibraryMessaggi.Mes(127)
        Me.lUnMisDMaterialiLambda.Text = LibraryMessaggi.Mes(127)
        Me.lUnMisMaterialiDensita.Text = LibraryMessaggi.Mes(1000)
        Me.lUnMisDMaterialiDensita.Text = LibraryMessaggi.Mes(1000)
        Me.lUnMisMaterialiCalSpec.Text = LibraryMessaggi.Mes(1002)
        Me.lUnMisDMaterialiCalSpec.Text = LibraryMessaggi.Mes(1002)
        Me.lUnMisMaterialiPermeabilita.Text = LibraryMessaggi.Mes(1014)
        Me.lUnMisDMaterialiPermeabilita.Text = LibraryMessaggi.Mes(1014)
    End Sub

    ''' <summary>
    ''' Creates a new category row with a unique placeholder name. It then creates a first item
    ''' inside it, and finally makes the category the selected target again.
    ''' </summary>
    Private Sub archivioNuovoTipo()

        ' AddNew makes the new row the current position, which is where the name and save state
        ' are written below.
        TbTipoMaterialiBindingSource.AddNew()

        'cerco il nome di categoria giusto
        Dim intIndiceDummyVariation As Integer = 0
        ' Here each candidate is rebuilt from the fixed prefix, so the tries are "_0", "_1", "_2"
        ' and so on, without stacked suffixes.
        Dim strNomeNuovaCategoria As String = "Nuova Categoria _" & CStr(intIndiceDummyVariation)


        Dim pos As Integer = TbTipoMaterialiBindingSource.Find("CATEGORIA", strNomeNuovaCategoria)
        Do Until pos < 0
            intIndiceDummyVariation = intIndiceDummyVariation + 1
            strNomeNuovaCategoria = "Nuova Categoria _" & CStr(intIndiceDummyVariation)
            pos = TbTipoMaterialiBindingSource.Find("CATEGORIA", strNomeNuovaCategoria)
        Loop

        'trovato lo inserisco
        TbTipoMaterialiBindingSource.List(TbTipoMaterialiBindingSource.Position).Row.Item("CATEGORIA") = strNomeNuovaCategoria

        'Faccio il controllo di sicurezza: se è una categoria nuova non posso avere trovato i suoi item!
        TbTipoMaterialiBindingSource.List(TbTipoMaterialiBindingSource.Position).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Temp_Save


        ' The category row is committed before archivioNuovoItem runs, because that routine reads
        ' the current category to fill the new item's CATEGORIA.
        TbTipoMaterialiBindingSource.EndEdit()

        archivioNuovoItem()

        ' archivioNuovoItem has just set the selection to the item, so it is set back to the
        ' category here, and the view is refreshed again.
        Me.gUltimoControlloSelezionato = ENUM_UltimoControlloSelezionato.UCS_Categoria
        gestioneDettagli()
        filtraVisualizzazioneItem()
    End Sub
    ''' <summary>
    ''' Adds a material row, fills it with a unique placeholder name, the current category and
    ''' zeroed properties, marks it as a temporary save, and then selects it.
    ''' </summary>
    Private Sub archivioNuovoItem()

        TbMaterialiBindingSource.AddNew()

        'cerco il nome di categoria giusto
        Dim intIndiceDummyVariation As Integer = 0
        ' Names are tried from "XX000 _0" upward until Find on NOME returns -1. The same name is
        ' also used as the description.
        Dim strNomeNuovaCategoria As String = "XX000 _" & CStr(intIndiceDummyVariation)


        Dim pos As Integer = TbMaterialiBindingSource.Find("NOME", strNomeNuovaCategoria)
        Do Until pos < 0
            intIndiceDummyVariation = intIndiceDummyVariation + 1
            strNomeNuovaCategoria = "XX000 _" & CStr(intIndiceDummyVariation)
            pos = TbMaterialiBindingSource.Find("NOME", strNomeNuovaCategoria)
        Loop

        ' The values are collected in a structure first and then copied into the new row in one
        ' step by itemStructure2bindigSource.
        Dim newItem As STR_DatiArchivioMateriali_New

        'trovato lo inserisco
        newItem.NOME = strNomeNuovaCategoria
        newItem.DESCR = strNomeNuovaCategoria
        'Faccio il controllo di sicurezza: è un nuovo Item, ha risorse disabilitate
        'deve avere salvataggio temp!
        newItem.CODICE_UNI = "0.0.0"

        ' If there is no current category, the first category row is given an error placeholder
        ' name and a temporary save state, so that CATEGORIA can still be read below.
        Dim row As DataRowView = CType(TbTipoMaterialiBindingSource.Current, DataRowView)
        If row Is Nothing Then 'Realmente non succede mai, un item esiste sempre x forza!
            TbTipoMaterialiBindingSource.List(0).Row.Item("CATEGORIA") = "Nuova Categoria _ERROR"
            TbTipoMaterialiBindingSource.List(0).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Temp_Save
        End If

        ' The current category is read again, so the new item takes that category's name.
        row = CType(TbTipoMaterialiBindingSource.Current, DataRowView)
        newItem.CATEGORIA = CStr(row("CATEGORIA"))

        newItem.STATO_AGGREGAZIONE = 0
        newItem.LAMBDA = 0
        newItem.DENSITA = 0
        newItem.CALORE_SPECIFICO = 0
        newItem.PERMEABILITA = 0
        newItem.MAGGIOR = 0
        newItem.PVA = 0
        newItem.PVU = 0
        newItem.RESISTENZA_NC = 0
        newItem.SPESSORE_NC = 0
        newItem.DESCRIZIONE_AGG = ""

        ' New items start in the temporary save state. The save routines later decide whether they
        ' become user archive entries.
        newItem.SALVATAGGIO = ENUM_TipoSalvataggioItem.TSI_Temp_Save

        ' Copies the structure into the row that AddNew made current, and then commits it.
        itemStructure2bindigSource(newItem, TbMaterialiBindingSource.Position)
        TbMaterialiBindingSource.EndEdit()
        Me.gUltimoControlloSelezionato = ENUM_UltimoControlloSelezionato.UCS_Item
        gestioneDettagli()
        filtraVisualizzazioneItem()
    End Sub

    ''' <summary>
    ''' Saves the selected category by changing its save state. Rows marked TSI_Arch_Default are
    ''' left untouched, and any other state becomes TSI_Arch_User.
    ''' </summary>
    Private Sub archivioSaveSingleTipo()

        Dim Position As Integer = Me.TbTipoMaterialiBindingSource.Position
        ' The SALVATAGGIO column holds the enum as an integer, so it is converted with CInt before
        ' the comparison.
        Dim modificationStyle As ENUM_TipoSalvataggioItem = CInt(TbTipoMaterialiBindingSource.List(Position).Row.Item("SALVATAGGIO"))

        ' Default archive categories return before any change, so their flag and data are never
        ' edited by this command.
        If modificationStyle = ENUM_TipoSalvataggioItem.TSI_Arch_Default Then Exit Sub

        ' Marks the category as a user entry and then commits the binding source. Apart from the
        ' flag and this commit, nothing else is written here.
        TbTipoMaterialiBindingSource.List(Position).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_User

        'finito metto in moto il salvataggio
        'Si salva tutto il Binding Source dello schermo corrente
        TbTipoMaterialiBindingSource.EndEdit()

    End Sub

End Class
