' Deletes a material category or a single material from the archive, and copies one material row
' into a structure. Both delete routines leave rows whose SALVATAGGIO equals TSI_Arch_Default
' untouched and call archivioSalvaDefault before removing anything. Each then branches on
' gCancellaCond. When it is True, deletion stops if formComponenti reports a material as used.
' Otherwise the user confirms with Yes/No, and formComponenti is asked to remove the material from
' components first. Category deletion lifts the materials filter so every row is visible, collects
' the matching IDs, deletes them by ID, removes the category row and calls
' filtraVisualizzazioneItem to reapply the view.
Partial Public Class frmViewArchiveMateriali
    Inherits System.Windows.Forms.Form

#Region "Procedure/Function di gestione La visualizzazione della riga corrente"
    ''' <summary>
    ''' Removes the current category row together with every material whose CATEGORIA equals the
    ''' category name. All materials are checked or cleaned in components before any row is removed.
    ''' </summary>
    Private Sub modificaEliminaTipo()
        Dim ii, jj, ID_materiale_eliminato As Integer
        Dim indDaCanc() As Integer
        Dim nomeCategoria As String

        ' Current is Nothing when the category list has no current row; in that case nothing
        ' happens.
        Dim Rv As DataRowView = Me.TbTipoMaterialiBindingSource.Current
        If Rv Is Nothing = False Then
            ' The name is taken from the first column of the category row and compared as-is with
            ' each material's CATEGORIA.
            nomeCategoria = Rv.Row.ItemArray(0)

            ' Default archive categories are left alone without any message.
            If TbTipoMaterialiBindingSource.List(TbTipoMaterialiBindingSource.Position).Row.Item("SALVATAGGIO") = frmViewArchiveMateriali.ENUM_TipoSalvataggioItem.TSI_Arch_Default Then
                Exit Sub
            End If

            If gCancellaCond = True Then
                'CANCELLAZIONE CONDIZIONATA
                'rilegge tutti i materiali appartenenti alla categoria. 
                'Se qualcuno materiali è usato da uno o più componenti allora la cancellazione viene bloccata.
                archivioSalvaDefault()


                ' Without lifting the filter, List would hold only the visible materials, and
                ' materials of this category hidden by the filter would escape both the check and
                ' the deletion.
                TbMaterialiBindingSource.RemoveFilter()
                For ii = 0 To TbMaterialiBindingSource.List.Count - 1
                    If TbMaterialiBindingSource.List(ii).Row.Item("CATEGORIA") = nomeCategoria Then
                        ID_materiale_eliminato = CInt(TbMaterialiBindingSource.List(ii).Row.Item("ID"))
                        ' A single used material blocks the whole category before any row is
                        ' removed, so the archive is never left half-deleted.
                        If formComponenti.presenzaMaterialeComponenti(ID_materiale_eliminato) Then
                            MsgBox("Non è possibile cancellare il materiale, in quanto usato da uno o più componenti. Cancellare prima i componenti.", , "Attenzione")
                            ' The filter was lifted above, so the view is refiltered before
                            ' leaving.
                            filtraVisualizzazioneItem()
                            Exit Sub
                        End If
                    End If
                Next

                'ricava la lista degli indici degli item da eliminare 
                'in un vettore in modo da poi cancellarli senza dovere poi essere vincolati da un filtro.
                'che impedirebbe il calcolo dell'indice partendo dall'ID
                ReDim indDaCanc(0)

                ' The array always keeps one spare slot at its end: each match writes into the
                ' last slot and then grows the array by one. Two matches with IDs 7 and 9 give {7,
                ' 9, 0}.
                For ii = 0 To TbMaterialiBindingSource.List.Count - 1
                    If TbMaterialiBindingSource.List(ii).Row.Item("CATEGORIA") = nomeCategoria Then
                        indDaCanc(indDaCanc.Length - 1) = CInt(TbMaterialiBindingSource.List(ii).Row.Item("ID"))
                        ReDim Preserve indDaCanc(indDaCanc.Length)
                    End If
                Next

                ' The upper bound Length - 2 skips the spare slot. With no matching materials
                ' Length is 1, and the loop body never runs.
                For ii = 0 To indDaCanc.Length - 2
                    TbMaterialiBindingSource.RemoveFilter()
                    ' The position is looked up by ID on every pass because each RemoveAt shifts
                    ' the positions of the later rows, so indexes stored in advance would go
                    ' stale.
                    jj = Me.TbMaterialiBindingSource.Find("ID", indDaCanc(ii))
                    Me.TbMaterialiBindingSource.RemoveAt(jj)
                    Me.TbMaterialiBindingSource.EndEdit()
                Next

                'elimina la categoria dalla tabella tipi
                Me.TbTipoMaterialiBindingSource.RemoveCurrent()
                ' Commits the removal of the category row to the bound data.
                Me.TbTipoMaterialiBindingSource.EndEdit()
                ' Reapplies the view filter after the materials filter was lifted.
                filtraVisualizzazioneItem()
            Else
                'CANCELLAZIONE NON CONDIZIONATA
                'ELIMINA TUTTI I MATERIALI E COMPONENTI CHE LI UTILIZZANO
                'rilegge tutti gli item delle categorie di materiali da eliminare'
                Dim result As MsgBoxResult = MsgBox("L'eliminazione influenzerà i componenti" & ControlChars.Cr &
                   " che usano i materiali di questo tipo. " & ControlChars.Cr & " Continuare?", MsgBoxStyle.YesNo)

                ' Answering No leaves everything untouched, because archivioSalvaDefault runs only
                ' after confirmation.
                If result = MsgBoxResult.No Then
                    Exit Sub
                End If

                archivioSalvaDefault()

                TbMaterialiBindingSource.RemoveFilter()
                For ii = 0 To TbMaterialiBindingSource.List.Count - 1
                    If TbMaterialiBindingSource.List(ii).Row.Item("CATEGORIA") = nomeCategoria Then
                        'elimina i componenti che usano il materiale (trovati nella cartella archivio_componenti)
                        ID_materiale_eliminato = CInt(TbMaterialiBindingSource.List(ii).Row.Item("ID"))
                        ' Components are updated while the material rows still exist, so each ID
                        ' can still be read from the list.
                        formComponenti.eliminaMaterialeComponenti(ID_materiale_eliminato)

                    End If
                Next

                'ricava la lista degli indici degli item da eliminare 
                'in un vettore in modo da poi cancellarli senza dovere poi essere vincolati da un filtro.
                'che impedirebbe il calcolo dell'indice partendo dall'ID
                ReDim indDaCanc(0)

                ' Same ID collection as the conditional branch, with one spare slot at the end.
                For ii = 0 To TbMaterialiBindingSource.List.Count - 1
                    If TbMaterialiBindingSource.List(ii).Row.Item("CATEGORIA") = nomeCategoria Then
                        indDaCanc(indDaCanc.Length - 1) = CInt(TbMaterialiBindingSource.List(ii).Row.Item("ID"))
                        ReDim Preserve indDaCanc(indDaCanc.Length)
                    End If
                Next

                ' Same delete-by-ID loop as the conditional branch, which keeps positions valid as
                ' rows disappear.
                For ii = 0 To indDaCanc.Length - 2
                    TbMaterialiBindingSource.RemoveFilter()
                    jj = Me.TbMaterialiBindingSource.Find("ID", indDaCanc(ii))
                    Me.TbMaterialiBindingSource.RemoveAt(jj)
                    Me.TbMaterialiBindingSource.EndEdit()
                Next

                'elimina la categoria dalla tabella tipi
                Me.TbTipoMaterialiBindingSource.RemoveCurrent()
                ' Commits the removal of the category row.
                Me.TbTipoMaterialiBindingSource.EndEdit()
                filtraVisualizzazioneItem()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the current material. Default items are skipped, and the user's choice of mode
    ''' decides whether use by components blocks the deletion or is cleaned up.
    ''' </summary>
    Private Sub modificaEliminaItem()
        'modifica (per ora solo elimina) un singolo materiale
        Dim ID_materiale_eliminato As Integer
        ' Position is -1 when the list is empty, so nothing is read or removed.
        If Me.TbMaterialiBindingSource.Position >= 0 Then
            ' Default items fall through without a message, but EndEdit below still runs.
            If TbMaterialiBindingSource.List(TbMaterialiBindingSource.Position).Row.Item("SALVATAGGIO") <> frmViewArchiveMateriali.ENUM_TipoSalvataggioItem.TSI_Arch_Default Then

                If gCancellaCond = True Then
                    'CANCELLAZIONE CONDIZIONATA
                    'controlla se il materiale è usato da uno o più componenti e non permette se è usato
                    archivioSalvaDefault()
                    ' The ID is read from the current row before RemoveCurrent, because after
                    ' removal the current row changes.
                    ID_materiale_eliminato = CInt(TbMaterialiBindingSource.List(TbMaterialiBindingSource.Position).Row.Item("ID"))
                    If Me.formComponenti.presenzaMaterialeComponenti(ID_materiale_eliminato) = False Then
                        ' This runs only after presenzaMaterialeComponenti has returned False for
                        ' the ID.
                        Me.formComponenti.eliminaMaterialeComponenti(ID_materiale_eliminato)
                        TbMaterialiBindingSource.RemoveCurrent()
                    Else
                        MsgBox("Non è possibile cancellare il materiale, in quanto usato da uno o più componenti. Cancellare prima i componenti.", , "Attenzione")
                    End If
                Else
                    'CANCELLAZIONE NON CONDIZIONATA
                    'elimina il materiale in tutti i compoinenti che lo usano

                    Dim result As MsgBoxResult = MsgBox("L'eliminazione influenzerà i componenti" & ControlChars.Cr &
                   " che usano questo materiale. " & ControlChars.Cr & " Continuare?", MsgBoxStyle.YesNo)

                    If result = MsgBoxResult.No Then
                        Exit Sub
                    End If

                    archivioSalvaDefault()

                    ' The ID is captured before the row is removed, for the same reason as in the
                    ' conditional branch.
                    ID_materiale_eliminato = CInt(TbMaterialiBindingSource.List(TbMaterialiBindingSource.Position).Row.Item("ID"))
                    'elimina i componenti che usano il materiale (trovati nella cartella archivio_componenti)
                    Me.formComponenti.eliminaMaterialeComponenti(ID_materiale_eliminato)
                    'elimina il materiale
                    TbMaterialiBindingSource.RemoveCurrent()

                End If
            End If
            ' Commits whatever edit happened above, including the case where nothing was removed.
            Me.TbMaterialiBindingSource.EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Fills outStruct from the material at position indSource of the source's List, which is
    ''' filtered if a filter is active. Each field is read inside its own Try, so a missing column
    ''' or a value that cannot be converted to the field's type affects only that field. Text fields
    ''' fall back to placeholder text or an empty string, numeric fields to Nothing, and SALVATAGGIO
    ''' to TSI_Temp_Save.
    ''' </summary>
    Private Sub bindigSource2ItemStructure(ByVal indSource As Integer, ByRef outStruct As STR_DatiArchivioMateriali_New)

        Try
            ' An indSource outside the list makes every read fail, so the caller gets a structure
            ' made entirely of fallbacks rather than an exception.
            outStruct.NOME = Me.TbMaterialiBindingSource.List(indSource).Row.Item("NOME")
        Catch ex As Exception
            outStruct.NOME = "XX000"
        End Try
        Try
            outStruct.DESCR = Me.TbMaterialiBindingSource.List(indSource).Row.Item("DESCR")
        Catch ex As Exception
            outStruct.DESCR = "Nuovo materiale"
        End Try
        Try
            outStruct.CODICE_UNI = Me.TbMaterialiBindingSource.List(indSource).Row.Item("CODICE_UNI")
        Catch ex As Exception
            outStruct.CODICE_UNI = "Nuovo codice"
        End Try
        Try
            outStruct.CATEGORIA = TbMaterialiBindingSource.List(indSource).Row.Item("CATEGORIA")
        Catch ex As Exception
            outStruct.CATEGORIA = ""
        End Try
        Try
            outStruct.STATO_AGGREGAZIONE = TbMaterialiBindingSource.List(indSource).Row.Item("STATO_AGGREGAZIONE")
        Catch ex As Exception
            outStruct.STATO_AGGREGAZIONE = Nothing
        End Try
        Try
            outStruct.LAMBDA = TbMaterialiBindingSource.List(indSource).Row.Item("LAMBDA")
        Catch ex As Exception
            outStruct.LAMBDA = Nothing
        End Try
        Try
            outStruct.DENSITA = TbMaterialiBindingSource.List(indSource).Row.Item("DENSITA")
        Catch ex As Exception
            outStruct.DENSITA = Nothing
        End Try
        Try
            outStruct.CALORE_SPECIFICO = TbMaterialiBindingSource.List(indSource).Row.Item("CALORE_SPECIFICO")
        Catch ex As Exception
            outStruct.CALORE_SPECIFICO = Nothing
        End Try
        Try
            outStruct.PERMEABILITA = TbMaterialiBindingSource.List(indSource).Row.Item("PERMEABILITA")
        Catch ex As Exception
            outStruct.PERMEABILITA = Nothing
        End Try
        Try
            outStruct.MAGGIOR = TbMaterialiBindingSource.List(indSource).Row.Item("MAGGIOR")
        Catch ex As Exception
            outStruct.MAGGIOR = Nothing
        End Try
        Try
            outStruct.PVA = TbMaterialiBindingSource.List(indSource).Row.Item("PVA")
        Catch ex As Exception
            outStruct.PVA = Nothing
        End Try
        Try
            outStruct.PVU = TbMaterialiBindingSource.List(indSource).Row.Item("PVU")
        Catch ex As Exception
            outStruct.PVU = Nothing
        End Try
        Try
            outStruct.DESCRIZIONE_AGG = TbMaterialiBindingSource.List(indSource).Row.Item("DESCRIZIONE_AGG")
        Catch ex As Exception
            outStruct.DESCRIZIONE_AGG = ""
        End Try
        Try
            ' The fallback TSI_Temp_Save differs from TSI_Arch_Default, so an item with an
            ' unreadable SALVATAGGIO is not treated as a default archive item by the delete
            ' routines.
            outStruct.SALVATAGGIO = TbMaterialiBindingSource.List(indSource).Row.Item("SALVATAGGIO")
        Catch ex As Exception
            outStruct.SALVATAGGIO = ENUM_TipoSalvataggioItem.TSI_Temp_Save
        End Try

        Try
            ' The last two fields are read the same way, with Nothing as their fallback.
            outStruct.RESISTENZA_NC = TbMaterialiBindingSource.List(indSource).Row.Item("RESISTENZA_NC")
        Catch ex As Exception
            outStruct.RESISTENZA_NC = Nothing
        End Try
        Try
            outStruct.SPESSORE_NC = TbMaterialiBindingSource.List(indSource).Row.Item("SPESSORE_NC")
        Catch ex As Exception
            outStruct.SPESSORE_NC = Nothing
        End Try

    End Sub
#End Region

End Class
