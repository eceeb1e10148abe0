' Keeps the component archive form's bound records in step with typed input for walls,
' doors/windows and thermal bridges. Text box handlers replace non-numeric text with "0" and call
' EndEdit on the matching binding source. Some of them then mark the current door/window record's
' material data as incoherent, which also updates the status label. Grid cell edits on wall and
' door/window layers are parsed and passed, with the layer and component positions, to the
' thickness update through BeginInvoke, so it runs after the grid's own edit ends. The remaining
' methods fill the category list for the chosen mode and select, or create, a component by name.
Partial Public Class frmViewArchiveComponenti
    Inherits System.Windows.Forms.Form

#Region "input control"
    ''' <summary>
    ''' Runs on both LostFocus and Validating, so it can fire twice when focus leaves. The field's
    ''' flag is reset to 0 after marking, so the second pass does not mark again. Only a flag value
    ''' of 2 triggers the mark, and the branch is chosen by the sender's control name.
    ''' </summary>
    Private Sub inputValidazioneCoerenzaPorteFinestre_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TRASM_VETROTextBox.LostFocus, TRASM_VETROTextBox.Validating
        Dim input As TextBox
        Dim inputValue As Double

        input = sender

        ' CDbl throws on text that is not a number, including empty text, so "abc" or "" becomes
        ' "0". The parsed value itself is not used.
        Try
            inputValue = CDbl(input.Text)
        Catch ex As Exception
            input.Text = "0"
        End Try

        ' Commits the text box value to the current door/window row before any incoherence mark is
        ' written to that row.
        TbPorteFinestreBindingSource.EndEdit()

        Select Case input.Name
            Case "TRASMITTANZATextBox1"
                If gFlagIncoerenza.TRASMITTANZA = 2 Then
                    Me.setIncoerenzaPorteFinestre()
                    gFlagIncoerenza.TRASMITTANZA = 0
                End If
            Case "RESISTENZATextBox1"
                If gFlagIncoerenza.RESISTENZA = 2 Then
                    Me.setIncoerenzaPorteFinestre()
                    gFlagIncoerenza.RESISTENZA = 0
                End If
            Case "TRASM_VETROTextBox"
                If gFlagIncoerenza.TRASM_VETRO = 2 Then
                    Me.setIncoerenzaPorteFinestre()
                    gFlagIncoerenza.TRASM_VETRO = 0
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Commits only when Enter (character 13) is pressed, and other keys reach the text box
    ''' unchanged. No incoherence mark is set here, unlike the LostFocus handler below.
    ''' </summary>
    Private Sub inputValidazioneNoCoerenzaPorteFinestre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles FATT_SOLARE_GTextBox.KeyPress, TRASM_PONTETextBox.KeyPress
        Dim input As TextBox
        Dim inputValue As Double

        input = sender
        If (e.KeyChar = Chr(13)) Then
            Try
                inputValue = CDbl(input.Text)
            Catch ex As Exception
                input.Text = "0"
            End Try

            TbPorteFinestreBindingSource.EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the glass transmittance handler, this marks the record incoherent on every exit with
    ''' no flag check, so leaving either field, even unchanged, sets the mark.
    ''' </summary>
    Private Sub inputValidazioneNoCoerenzaPorteFinestre_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles FATT_SOLARE_GTextBox.LostFocus, TRASM_PONTETextBox.LostFocus, FATT_SOLARE_GTextBox.Validating, TRASM_PONTETextBox.Validating
        Dim input As TextBox
        Dim inputValue As Double

        input = sender
        Try
            inputValue = CDbl(input.Text)
        Catch ex As Exception
            input.Text = "0"
        End Try

        TbPorteFinestreBindingSource.EndEdit()
        Me.setIncoerenzaPorteFinestre()
    End Sub

    ''' <summary>
    ''' The name field is committed on Enter with no numeric check, so any text is accepted.
    ''' </summary>
    Private Sub inputSenzaValidazionePontiTermici_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles NOMETextBox.KeyPress
        If (e.KeyChar = Chr(13)) Then
            TbPontiTermiciBindingSource.EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Commits the name when focus leaves, so an edit is stored even without Enter.
    ''' </summary>
    Private Sub inputSenzaValidazionePontiTermici_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NOMETextBox.LostFocus
        TbPontiTermiciBindingSource.EndEdit()
    End Sub

    ''' <summary>
    ''' Same Enter-only pattern as for doors/windows, but it commits to the thermal bridge binding
    ''' source and touches no coherence state.
    ''' </summary>
    Private Sub inputValidazioneDoublePontiTermici_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RES_PONTETextBox.KeyPress
        Dim input As TextBox
        Dim inputValue As Double

        input = sender
        If (e.KeyChar = Chr(13)) Then
            Try
                inputValue = CDbl(input.Text)
            Catch ex As Exception
                input.Text = "0"
            End Try

            TbPontiTermiciBindingSource.EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Runs on LostFocus and Validating, and a non-numeric value is reset to "0" before committing.
    ''' </summary>
    Private Sub inputValidazioneDoublePontiTermici_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RES_PONTETextBox.LostFocus, RES_PONTETextBox.Validating
        Dim input As TextBox
        Dim inputValue As Double

        input = sender
        Try
            inputValue = CDbl(input.Text)
        Catch ex As Exception
            input.Text = "0"
        End Try

        TbPontiTermiciBindingSource.EndEdit()
    End Sub

    ''' <summary>
    ''' Writes the non-coherent value into COERENZA_MAT of the row at the binding source's current
    ''' position and shows the label in red. If that fails, for instance with no current row
    ''' (Position -1), the label falls back to "Assente" in black and nothing is written.
    ''' </summary>
    Private Sub setIncoerenzaPareti()
        Try
            TbParetiBindingSource.List(TbParetiBindingSource.Position).Row.Item("COERENZA_MAT") = ENUM_CoerenzaDatiMateriali.CDM_NonCoerenti
            Me.tslCoerenza.Text = "Incoerente"
            Me.tslCoerenza.ForeColor = Color.Red
        Catch ex As Exception
            Me.tslCoerenza.Text = "Assente"
            Me.tslCoerenza.ForeColor = Color.Black
        End Try
    End Sub

    ''' <summary>
    ''' Door/window counterpart of setIncoerenzaPareti, with the same fallback when the current row
    ''' cannot be reached.
    ''' </summary>
    Private Sub setIncoerenzaPorteFinestre()
        Try
            TbPorteFinestreBindingSource.List(TbPorteFinestreBindingSource.Position).Row.Item("COERENZA_MAT") = ENUM_CoerenzaDatiMateriali.CDM_NonCoerenti
            Me.tslCoerenza.Text = "Incoerente"
            Me.tslCoerenza.ForeColor = Color.Red
        Catch ex As Exception
            Me.tslCoerenza.Text = "Assente"
            Me.tslCoerenza.ForeColor = Color.Black
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Signature shared by the wall and door/window thickness updates, so either can be queued
    ''' through BeginInvoke.
    ''' </summary>
    Private Delegate Sub AggiornaSpessoreStrato(ByVal indStrato As Integer, ByVal indComponente As Integer, ByVal nuovoSpessore As Double)

    Private Sub dgvPareti_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPareti.CellEndEdit
        Dim dataGrid As DataGridView

        dataGrid = sender
        ' Read-only cells are skipped, so only editable cells queue a thickness update.
        If Not dataGrid.CurrentCell.ReadOnly Then
            Dim value As Double
            Try
                ' A value that does not parse leaves value at 0, and that 0 is still passed on as
                ' the new thickness.
                value = CDbl(dataGrid.CurrentCell.EditedFormattedValue)
            Catch ex As Exception

            End Try

            ' Arguments are the current material layer position, then the current wall position.
            ' The update refilters the layers the grid shows; run inside Enter, Mono's grid then
            ' moves to a row it has dropped and the program ends. It runs once the key is handled.
            Me.BeginInvoke(New AggiornaSpessoreStrato(AddressOf aggiornaSpessoreStratoPareti), TcParetiMaterialiBindingSource.Position, TbParetiBindingSource.Position, value)
        End If

    End Sub

    ''' <summary>
    ''' Door/window version of the wall handler, with the same parse and read-only check. Positions
    ''' and value are evaluated when BeginInvoke is called, so the queued update uses the rows that
    ''' were current when the edit ended.
    ''' </summary>
    Private Sub dgvPorteFinestre_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPorteFinestre.CellEndEdit
        Dim dataGrid As DataGridView

        dataGrid = sender
        If Not dataGrid.CurrentCell.ReadOnly Then
            Dim value As Double
            Try
                value = CDbl(dataGrid.CurrentCell.EditedFormattedValue)
            Catch ex As Exception

            End Try

            ' Deferred as for walls above.
            Me.BeginInvoke(New AggiornaSpessoreStrato(AddressOf aggiornaSpessoreStratoPorteFinestre), TcPorteMaterialiBindingSource.Position, TbPorteFinestreBindingSource.Position, value)
        End If
    End Sub

    ''' <summary>
    ''' Each single category shows one entry and enables export, while value 3 lists all three
    ''' categories and disables export. A value matching no case leaves the list as it was. The
    ''' first entry is then selected.
    ''' </summary>
    Private Sub inizializzaListaTipiComponenti(ByVal indCategoria As Integer)
        Select Case indCategoria
            Case ENUM_SelCatComp.SCC_Parete
                tsbArchivioEsporta.Enabled = True

                lbCategorie.Items.Clear()
                lbCategorie.Items.AddRange(New Object() {CAT_PARETI})

                tsbArchivioEsporta.Enabled = True
            Case ENUM_SelCatComp.SCC_PorteFinestre
                tsbArchivioEsporta.Enabled = True

                lbCategorie.Items.Clear()
                lbCategorie.Items.AddRange(New Object() {CAT_PORTE})

                tsbArchivioEsporta.Enabled = True
            Case ENUM_SelCatComp.SCC_PontiTermici
                tsbArchivioEsporta.Enabled = True

                lbCategorie.Items.Clear()
                lbCategorie.Items.AddRange(New Object() {CAT_PONTI})

                tsbArchivioEsporta.Enabled = True
            Case 3
                tsbArchivioEsporta.Enabled = False

                lbCategorie.Items.Clear()
                lbCategorie.Items.AddRange(New Object() {CAT_PARETI, CAT_PORTE, CAT_PONTI})
                tsbArchivioEsporta.Enabled = False
        End Select

        lbCategorie.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Acts on the category in gSelCatComp, and other values do nothing. For walls, "Nuovo
    ''' componente", Nothing or "" all become "Nuova parete". With rows of that name at indices 1
    ''' and 4, index 4 is selected in the list box. With no match, a new item is created through
    ''' archivioNuovoItem instead.
    ''' </summary>
    Private Sub selezionaComponenteScelto(ByVal nomeComponente As String)
        Dim counterItem As Integer
        Dim itemCorrente As Integer

        Select Case gSelCatComp
            Case ENUM_SelCatComp.SCC_Parete
                If nomeComponente = "Nuovo componente" Then nomeComponente = "Nuova parete"
                ' In VB string comparison, Nothing equals "", so this line and the next cover the
                ' same inputs.
                If nomeComponente = Nothing Then nomeComponente = "Nuova parete"
                If nomeComponente = "" Then nomeComponente = "Nuova parete"

                itemCorrente = -1
                ' Linear scan over all rows with no early exit, so among duplicate names the last
                ' one wins.
                For counterItem = 0 To TbParetiBindingSource.List.Count - 1
                    If CStr(TbParetiBindingSource.List(counterItem).Row.Item("NOME")) = nomeComponente Then
                        itemCorrente = counterItem
                    End If
                Next

                If itemCorrente < 0 Then
                    Me.archivioNuovoItem()
                Else
                    ' The binding-source index is used directly as the list box index.
                    lbArchivioPareti.SelectedIndex = itemCorrente
                End If
            ' Same mapping and search as for walls, with "Nuova porta/finestra" as the default
            ' name.
            Case ENUM_SelCatComp.SCC_PorteFinestre
                If nomeComponente = "Nuovo componente" Then nomeComponente = "Nuova porta/finestra"
                If nomeComponente = Nothing Then nomeComponente = "Nuova porta/finestra"
                If nomeComponente = "" Then nomeComponente = "Nuova porta/finestra"

                itemCorrente = -1
                For counterItem = 0 To TbPorteFinestreBindingSource.List.Count - 1
                    If CStr(TbPorteFinestreBindingSource.List(counterItem).Row.Item("NOME")) = nomeComponente Then
                        itemCorrente = counterItem
                    End If
                Next

                If itemCorrente < 0 Then
                    Me.archivioNuovoItem()
                Else
                    lbArchivioPorteFinestre.SelectedIndex = itemCorrente
                End If
            ' Same again for thermal bridges, with "Nuovo ponte termico" as the default name.
            Case ENUM_SelCatComp.SCC_PontiTermici
                If nomeComponente = "Nuovo componente" Then nomeComponente = "Nuovo ponte termico"
                If nomeComponente = Nothing Then nomeComponente = "Nuovo ponte termico"
                If nomeComponente = "" Then nomeComponente = "Nuovo ponte termico"

                itemCorrente = -1
                For counterItem = 0 To TbPontiTermiciBindingSource.List.Count - 1
                    If CStr(TbPontiTermiciBindingSource.List(counterItem).Row.Item("NOME")) = nomeComponente Then
                        itemCorrente = counterItem
                    End If
                Next

                If itemCorrente < 0 Then
                    Me.archivioNuovoItem()
                Else
                    lbArchivioPontiTermici.SelectedIndex = itemCorrente
                End If
        End Select
    End Sub
End Class
