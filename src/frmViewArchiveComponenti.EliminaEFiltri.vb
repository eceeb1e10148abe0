' Deletes the selected wall, door/window or thermal-bridge record together with its linked
' material rows. It also filters the three component lists by the free-text search and switches
' the form's grids, panels and editable fields to the category held in gSelCatComp. After a
' deletion, modificaEliminaItem reruns the name filter, then filtraVisualizzaMateriali, then
' gestioneVisualizzaPannelliItem. That order matters because the panel logic reads the count of a
' material binding source, which is right only once that source is filtered on the new current
' component. Records whose SALVATAGGIO equals TSI_Arch_Default are never removed here, and their
' fields are set read-only.
Imports System.Data.Common
Imports System.Data.OleDb
Imports System.IO
Imports Microsoft.Office.Interop
Imports System.ComponentModel

Partial Public Class frmViewArchiveComponenti
    Inherits System.Windows.Forms.Form

#Region "ENUM"


#End Region

    ''' <summary>
    ''' Removes the current record of the selected category unless it is a default archive item. For
    ''' walls and doors, the material rows whose ID_COMPONENTI equals the record's ID are removed
    ''' first, one at a time, so no layer is left pointing at a deleted component. With an empty
    ''' list or no selection (Position below zero) the sub leaves at once, without refreshing any
    ''' view.
    ''' </summary>
    Private Sub modificaEliminaItem()

        Dim Idx As Integer
        Dim Idy As Integer

        Select Case gSelCatComp

            Case ENUM_SelCatComp.SCC_Parete

                If (Me.TbParetiBindingSource.Position < 0) Then Exit Sub
                ' Items read through List(Position).Row are DataRowView rows, and the comparison
                ' with the enum relies on late binding of the column value. Default items skip the
                ' removal but still reach EndEdit.
                If TbParetiBindingSource.List(TbParetiBindingSource.Position).Row.Item("SALVATAGGIO") <> ENUM_TipoSalvataggioItem.TSI_Arch_Default Then

                    Idx = TbParetiBindingSource.List(TbParetiBindingSource.Position).Row.Item("ID")

                    ' Find can reach every material row only with the filter removed, since
                    ' filtraVisualizzaMateriali normally limits the list to one component.
                    TcParetiMaterialiBindingSource.RemoveFilter()
                    Idy = TcParetiMaterialiBindingSource.Find("ID_COMPONENTI", Idx)
                    ' Each RemoveAt shifts the later indexes, so the search starts again after
                    ' every removal instead of stepping forward; Find returns -1 once no matching
                    ' row is left. For a wall with ID 7 and three layers, the loop runs three
                    ' times and the fourth Find ends it.
                    Do While Idy >= 0
                        TcParetiMaterialiBindingSource.RemoveAt(Idy)
                        TcParetiMaterialiBindingSource.EndEdit()
                        ' The filter is cleared again before each new Find so the next search
                        ' still covers every row.
                        TcParetiMaterialiBindingSource.RemoveFilter()
                        Idy = TcParetiMaterialiBindingSource.Find("ID_COMPONENTI", Idx)
                    Loop

                    ' The component row is removed only after all its layers are gone.
                    TbParetiBindingSource.RemoveCurrent()

                End If

                ' Commits the pending change to the underlying table, whether or not a row was
                ' removed.
                TbParetiBindingSource.EndEdit()

            Case ENUM_SelCatComp.SCC_PorteFinestre

                If (Me.TbPorteFinestreBindingSource.Position < 0) Then Exit Sub

                If TbPorteFinestreBindingSource.List(TbPorteFinestreBindingSource.Position).Row.Item("SALVATAGGIO") <> ENUM_TipoSalvataggioItem.TSI_Arch_Default Then

                    Idx = TbPorteFinestreBindingSource.List(TbPorteFinestreBindingSource.Position).Row.Item("ID")

                    ' The material filter is cleared so Find sees every door/window material row.
                    ' filtraVisualizzaMateriali sets it again at the end.
                    TcPorteMaterialiBindingSource.RemoveFilter()
                    Idy = TcPorteMaterialiBindingSource.Find("ID_COMPONENTI", Idx)
                    ' Same remove-and-search-again loop as for walls, here on the door/window
                    ' material rows.
                    Do While Idy >= 0
                        TcPorteMaterialiBindingSource.RemoveAt(Idy)
                        TcPorteMaterialiBindingSource.EndEdit()
                        TcPorteMaterialiBindingSource.RemoveFilter()
                        Idy = TcPorteMaterialiBindingSource.Find("ID_COMPONENTI", Idx)
                    Loop

                    TbPorteFinestreBindingSource.RemoveCurrent()

                End If

                TbPorteFinestreBindingSource.EndEdit()


            ' Thermal bridges have no material list, so only the record itself is removed.
            Case ENUM_SelCatComp.SCC_PontiTermici

                If (Me.TbPontiTermiciBindingSource.Position < 0) Then Exit Sub
                If TbPontiTermiciBindingSource.List(TbPontiTermiciBindingSource.Position).Row.Item("SALVATAGGIO") <> ENUM_TipoSalvataggioItem.TSI_Arch_Default Then
                    TbPontiTermiciBindingSource.RemoveCurrent()
                End If

                TbPontiTermiciBindingSource.EndEdit()

        End Select

        ' Reapplies the name filter to all three lists after the removal, and the layer grid's
        ' filter on the component now current.
        filtraVisualizzazioneItem()
        filtraVisualizzaMateriali()
        ' Runs after the layer filter, so the read-only state of the fields follows the layer
        ' count of the component now current.
        gestioneVisualizzaPannelliItem()

    End Sub

    ''' <summary>
    ''' Applies one LIKE filter on NOME to the wall, door/window and thermal-bridge lists, so
    ''' switching category keeps the same search.
    ''' </summary>
    Private Sub filtraVisualizzazioneItem()

        'Visualizza record che contengono la stringa di ricerca nel LISTBOX

        Dim Str As String

        ' Single quotes are doubled so they stay inside the string literal, then wildcard
        ' characters are bracketed so they match themselves. A search for d'angolo 50% gives NOME
        ' like '%d''angolo 50[%]%', which matches any name containing that text.
        Str = " NOME like '%" & racchiudiCaratteriJolly(Replace(gStringaRicercaFreeText, "'", "''")) & "%'"

        TbParetiBindingSource.Filter = Str
        TbPorteFinestreBindingSource.Filter = Str
        TbPontiTermiciBindingSource.Filter = Str


    End Sub

    ''' <summary>
    ''' Wraps each *, %, [ and ] in square brackets, which is how a DataColumn LIKE expression takes
    ''' a wildcard or bracket literally; for example, a*b becomes a[*]b and ] becomes []]. Every
    ''' other character passes through in order, and Nothing is returned as Nothing.
    ''' </summary>
    Private Function racchiudiCaratteriJolly(ByVal s As String) As String
        If s Is Nothing Then Return s
        Dim sb As New System.Text.StringBuilder()
        For Each c As Char In s
            Select Case c
                Case "*"c, "%"c, "["c, "]"c
                    sb.Append("[").Append(c).Append("]")
                Case Else
                    sb.Append(c)
            End Select
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Shows the grid, detail panel, item panel and archive list of the selected category and hides
    ''' the others. It then sets the coherence label and decides which fields can be edited, based
    ''' on the current record.
    ''' </summary>
    Private Sub gestioneVisualizzaPannelliItem()

        ' The layer panel opens only when the minimal view is off and the category has layers, so
        ' thermal bridges always collapse it.
        If tsmiVisualizzaMinima.Checked = False And Me.gSelCatComp <> ENUM_SelCatComp.SCC_PontiTermici Then
            spContViewDatiMateriali.Panel2Collapsed = False
        Else
            spContViewDatiMateriali.Panel2Collapsed = True
        End If
        Select Case Me.gSelCatComp
            Case ENUM_SelCatComp.SCC_Parete
                dgvPareti.Visible = True
                dgvPorteFinestre.Visible = False
                panDettagliPareti.Visible = True
                panDettagliPorteFinestre.Visible = False
                panDettagliPontiTermici.Visible = False
                panItemPareti.Visible = True
                panItemPorteFinestre.Visible = False
                panItemPontiTermici.Visible = False
                lbArchivioPareti.Visible = True
                lbArchivioPorteFinestre.Visible = False
                lbArchivioPontiTermici.Visible = False
            Case ENUM_SelCatComp.SCC_PorteFinestre
                dgvPareti.Visible = False
                dgvPorteFinestre.Visible = True
                panDettagliPareti.Visible = False
                panDettagliPorteFinestre.Visible = True
                panDettagliPontiTermici.Visible = False
                panItemPareti.Visible = False
                panItemPorteFinestre.Visible = True
                panItemPontiTermici.Visible = False
                lbArchivioPareti.Visible = False
                lbArchivioPorteFinestre.Visible = True
                lbArchivioPontiTermici.Visible = False
            ' This case leaves the visibility of dgvPareti and dgvPorteFinestre as it was.
            Case ENUM_SelCatComp.SCC_PontiTermici
                panDettagliPareti.Visible = False
                panDettagliPorteFinestre.Visible = False
                panDettagliPontiTermici.Visible = True
                panItemPareti.Visible = False
                panItemPorteFinestre.Visible = False
                panItemPontiTermici.Visible = True
                lbArchivioPareti.Visible = False
                lbArchivioPorteFinestre.Visible = False
                lbArchivioPontiTermici.Visible = True
        End Select


        ' The With block supplies only the SelectedIndex read in the door/window case.
        With Me.tcPorteFinestreDettagli
            Select Case Me.gSelCatComp
                Case ENUM_SelCatComp.SCC_Parete
                    ' With an empty list, Position is -1 and List(-1) throws. The Catch branch is
                    ' therefore the state for no wall: every field read-only and coherence shown
                    ' as absent.
                    Try
                        tsbCoerenza.Enabled = True
                        If TbParetiBindingSource.List(TbParetiBindingSource.Position).Row.Item("COERENZA_MAT") = ENUM_CoerenzaDatiMateriali.CDM_Coerenti Then
                            tslCoerenza.Text = "Coerente"
                            tslCoerenza.ForeColor = Color.Green
                        Else
                            tslCoerenza.Text = "Incoerente"
                            tslCoerenza.ForeColor = Color.Red
                        End If
                        If TbParetiBindingSource.List(TbParetiBindingSource.Position).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_Default Then
                            Me.tsModificaMateriali.Enabled = False
                            lbNomePareti.Text = "Parete di default"
                            NOMETextBox1.ReadOnly = True
                            TRASMITTANZATextBox.ReadOnly = True
                            RESISTENZATextBox.ReadOnly = True
                        Else
                            Me.tsModificaMateriali.Enabled = True
                            lbNomePareti.Text = "Parete utente"
                            NOMETextBox1.ReadOnly = False
                            ' A user wall with layers keeps transmittance and resistance
                            ' read-only. Only a wall with no layers lets them be typed, and in
                            ' that case the coherence button is disabled.
                            If Me.TcParetiMaterialiBindingSource.Count > 0 Then
                                TRASMITTANZATextBox.ReadOnly = True
                                RESISTENZATextBox.ReadOnly = True
                            Else
                                tsbCoerenza.Enabled = False
                                TRASMITTANZATextBox.ReadOnly = False
                                RESISTENZATextBox.ReadOnly = False
                            End If
                        End If
                    Catch ex As Exception
                        tsModificaMateriali.Enabled = False
                        tslCoerenza.Text = "Assente"
                        tslCoerenza.ForeColor = Color.Black

                        lbNomePareti.Text = "Nessuna parete definita"
                        NOMETextBox1.ReadOnly = True
                        TRASMITTANZATextBox.ReadOnly = True
                        RESISTENZATextBox.ReadOnly = True
                    End Try
                Case ENUM_SelCatComp.SCC_PorteFinestre
                    Try
                        tsbCoerenza.Enabled = True
                        If TbPorteFinestreBindingSource.List(TbPorteFinestreBindingSource.Position).Row.Item("COERENZA_MAT") = ENUM_CoerenzaDatiMateriali.CDM_Coerenti Then
                            tslCoerenza.Text = "Coerente"
                            tslCoerenza.ForeColor = Color.Green
                        Else
                            tslCoerenza.Text = "Incoerente"
                            tslCoerenza.ForeColor = Color.Red
                        End If
                        If TbPorteFinestreBindingSource.List(TbPorteFinestreBindingSource.Position).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_Default Then
                            Me.tsModificaMateriali.Enabled = False
                            lbNomePorteFinestre.Text = "Porta/finestra di default"
                            NOMETextBox2.ReadOnly = True
                            NUM_ANTETextBox.ReadOnly = True
                            bArchivioPonteTelaio.Enabled = False
                            bArchivioTelai.Enabled = False
                            bArchivioFattoreG.Enabled = False

                            SPESSORETextBox.ReadOnly = True
                            TIPO_LEGNOTextBox.ReadOnly = True
                            TRASM_TELAIOTextBox.ReadOnly = True
                            TRASM_VETROTextBox.ReadOnly = True
                            TRASM_PONTETextBox.ReadOnly = True
                            FATT_SOLARE_GTextBox.ReadOnly = True
                        Else
                            ' Editing materials is offered only while the tab at index 2 of
                            ' tcPorteFinestreDettagli is selected.
                            If .SelectedIndex = 2 Then
                                Me.tsModificaMateriali.Enabled = True
                            Else
                                Me.tsModificaMateriali.Enabled = False
                            End If
                            lbNomePorteFinestre.Text = "Porta/finestra utente"
                            NOMETextBox2.ReadOnly = False
                            bArchivioPonteTelaio.Enabled = True
                            bArchivioTelai.Enabled = True
                            bArchivioFattoreG.Enabled = True
                            NUM_ANTETextBox.ReadOnly = False
                            SPESSORETextBox.ReadOnly = False
                            TIPO_LEGNOTextBox.ReadOnly = False
                            TRASM_TELAIOTextBox.ReadOnly = False
                            TRASM_VETROTextBox.ReadOnly = False
                            TRASM_PONTETextBox.ReadOnly = False
                            FATT_SOLARE_GTextBox.ReadOnly = False
                            ' Glass transmittance is editable only when the door/window has no
                            ' layer rows; the other fields stay editable either way.
                            If Me.TcPorteMaterialiBindingSource.Count > 0 Then
                                TRASM_VETROTextBox.ReadOnly = True
                            Else
                                tsbCoerenza.Enabled = False
                                TRASM_VETROTextBox.ReadOnly = False
                            End If
                        End If
                    Catch ex As Exception
                        tsModificaMateriali.Enabled = False
                        tslCoerenza.Text = "Assente"
                        tslCoerenza.ForeColor = Color.Black

                        lbNomePorteFinestre.Text = "Nessuna porta/finestra definita"
                        NOMETextBox2.ReadOnly = True
                        bArchivioPonteTelaio.Enabled = False
                        bArchivioTelai.Enabled = False
                        bArchivioFattoreG.Enabled = False
                        NUM_ANTETextBox.ReadOnly = True
                        SPESSORETextBox.ReadOnly = True
                        TIPO_LEGNOTextBox.ReadOnly = True
                        TRASM_TELAIOTextBox.ReadOnly = True
                        TRASM_VETROTextBox.ReadOnly = True
                        TRASM_PONTETextBox.ReadOnly = True
                        FATT_SOLARE_GTextBox.ReadOnly = True
                    End Try
                Case ENUM_SelCatComp.SCC_PontiTermici
                    Dim NomeFile As String
                    Dim path As String
                    Dim Fullpath As String

                    ' The folder is relative to the executable. The picture is cleared first, so a
                    ' missing file never leaves the previous bridge's image on screen.
                    path = Application.StartupPath & "\Icone\PONTI\"
                    PictureBox1.Image = Nothing

                    Try
                        If TbPontiTermiciBindingSource.List(TbPontiTermiciBindingSource.Position).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_Default Then
                            Me.tsModificaMateriali.Enabled = False
                            lbNomePontiTermici.Text = "Ponte termico di default"
                            NOMETextBox.ReadOnly = True
                            RES_PONTETextBox.ReadOnly = True
                        Else
                            Me.tsModificaMateriali.Enabled = True
                            lbNomePontiTermici.Text = "Ponte termico utente"
                            NOMETextBox.ReadOnly = False
                            RES_PONTETextBox.ReadOnly = False
                        End If
                    Catch ex As Exception
                        ' Thermal bridges show no coherence, but an unreadable current row still
                        ' resets the coherence label to absent.
                        tsModificaMateriali.Enabled = False
                        tslCoerenza.Text = "Assente"
                        tslCoerenza.ForeColor = Color.Black
                        lbNomePontiTermici.Text = "Nessun ponte termico definito"
                        NOMETextBox.ReadOnly = True
                        RES_PONTETextBox.ReadOnly = True

                    End Try

                    ' The image name is the trimmed text of NOMELabel4 plus an extension: .bmp is
                    ' tried first, then .jpg.
                    NomeFile = Trim(NOMELabel4.Text) & ".bmp"

                    Try
                        If File.Exists(path & NomeFile) Then
                            Fullpath = path & NomeFile
                            PictureBox1.Load(Fullpath)
                            Me.PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
                        Else
                            ' Throwing here sends a missing bitmap into the same Catch as a failed
                            ' load, where the .jpg is tried.
                            Throw New FileNotFoundException(path & NomeFile)
                        End If
                    Catch ex As Exception
                        PictureBox1.Image = Nothing
                        NomeFile = Trim(NOMELabel4.Text) & ".jpg"
                        Try
                            If File.Exists(path & NomeFile) Then
                                Fullpath = path & NomeFile
                                PictureBox1.Load(Fullpath)
                                Me.PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
                            End If
                        Catch ex2 As Exception
                            ' If neither file exists or loads, the picture stays empty and no
                            ' error reaches the user.
                            PictureBox1.Image = Nothing
                        End Try
                    End Try

            End Select
        End With

    End Sub

    ''' <summary>
    ''' Restricts the wall or door/window material grid to the rows of the current component,
    ''' ordered by POSIZIONE. Thermal bridges match no case, so nothing is filtered for them.
    ''' </summary>
    Private Sub filtraVisualizzaMateriali()

        Dim Idx As Integer
        Dim PosItem As Integer

        Select Case Me.gSelCatComp
            Case ENUM_SelCatComp.SCC_Parete
                PosItem = TbParetiBindingSource.Position
                Try
                    ' Without a current row the lookup throws, and -1 goes into the filter in
                    ' place of an ID.
                    Idx = TbParetiBindingSource.List(PosItem).Row.Item("ID")
                Catch ex As Exception
                    Idx = -1    'valore puramente indicativo per semplificare routine sicura
                End Try
                Try
                    TcParetiMaterialiBindingSource.Filter = "ID_COMPONENTI = " & Idx
                    TcParetiMaterialiBindingSource.Sort = "POSIZIONE"
                    ' Errors while setting the filter or sort are swallowed, which leaves the grid
                    ' as it was.
                    TcParetiMaterialiBindingSource.EndEdit()
                Catch ex As Exception

                End Try

            Case ENUM_SelCatComp.SCC_PorteFinestre
                PosItem = TbPorteFinestreBindingSource.Position
                Try
                    Idx = TbPorteFinestreBindingSource.List(PosItem).Row.Item("ID")
                Catch ex As Exception
                    Idx = -1    'valore puramente indicativo per semplificare routine sicura
                End Try
                Try
                    TcPorteMaterialiBindingSource.Filter = "ID_COMPONENTI = " & Idx
                    TcPorteMaterialiBindingSource.Sort = "POSIZIONE"
                    TcPorteMaterialiBindingSource.EndEdit()
                Catch ex As Exception

                End Try
                ' Runs after the door filter so the layer count used for TRASM_VETRO belongs to
                ' the current door; the wall case does not call it here.
                gestioneVisualizzaPannelliItem()

        End Select


    End Sub


End Class
