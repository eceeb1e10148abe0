' Keeps the materials archive shown by the form in step with the database. Two binding sources,
' one over material categories and one over materials, are edited in memory, and each row's
' SALVATAGGIO value decides how it is treated when saving. The save routines promote rows to
' TSI_Arch_User and then call archivioSalvaDefault, which writes categories before materials and
' reloads both tables. Import, paste and cut add or remove rows in the binding sources, and new
' names get a numeric suffix so they do not clash. Cut and export save first and then read the
' row's ID to act on the components form, while copy, cut and paste share the copied item through
' gItemCopiato.
Partial Public Class frmViewArchiveMateriali
    Inherits System.Windows.Forms.Form

    '***************
    '*  GESTIONE   *
    '*    DEGLI    *
    '*  ELEMENTI   *
    '*  INSERITI   *
    '***************

#Region "GESTIONE MATERIALI"

#Region "FUNZIONI PER SALVATAGGIO DEL DB"
    ''' <summary>
    ''' Saves the current material only when neither it nor its category is marked TSI_Arch_Default.
    ''' The material row and then its category row are promoted to TSI_Arch_User, and
    ''' archivioSalvaDefault runs only after both checks pass. If the category is TSI_Arch_Default,
    ''' the material keeps its new TSI_Arch_User mark in memory but nothing is written here.
    ''' </summary>
    Private Sub archivioSaveSingleItem()

        Dim indexTipoMateriali As Integer, indexMateriali As Integer, gTipoSalvataggio As ENUM_TipoSalvataggioItem

        ' Both EndEdit calls commit any open edit, so the SALVATAGGIO values read below are
        ' current.
        Me.TbTipoMaterialiBindingSource.EndEdit()
        Me.TbMaterialiBindingSource.EndEdit()

        indexMateriali = Me.TbMaterialiBindingSource.Position
        ' A position of -1 means the materials list has no current row, so there is nothing to
        ' save.
        If indexMateriali < 0 Then
            Exit Sub
        End If

        gTipoSalvataggio = Me.TbMaterialiBindingSource.List(indexMateriali).Row.Item("SALVATAGGIO")

        ' A material marked TSI_Arch_Default is left unchanged and no save happens.
        If gTipoSalvataggio = ENUM_TipoSalvataggioItem.TSI_Arch_Default Then
            Exit Sub
        Else
            Me.TbMaterialiBindingSource.List(indexMateriali).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_User
            Me.TbMaterialiBindingSource.EndEdit()
            ' The category row is located by matching the material's CATEGORIA text against the
            ' category list.
            indexTipoMateriali = Me.TbTipoMaterialiBindingSource.Find("CATEGORIA", CStr(Me.TbMaterialiBindingSource.List(indexMateriali).Row.Item("CATEGORIA")))
            gTipoSalvataggio = Me.TbTipoMaterialiBindingSource.List(indexTipoMateriali).Row.Item("SALVATAGGIO")
            If gTipoSalvataggio = ENUM_TipoSalvataggioItem.TSI_Arch_Default Then
                Exit Sub
            Else
                Me.TbTipoMaterialiBindingSource.List(indexTipoMateriali).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_User
                Me.TbTipoMaterialiBindingSource.EndEdit()
            End If
        End If
        archivioSalvaDefault()

    End Sub

    ''' <summary>
    ''' Promotes every row in both tables whose SALVATAGGIO is not TSI_Arch_Default to
    ''' TSI_Arch_User, categories first and materials second. It then writes everything in a single
    ''' archivioSalvaDefault call, and rows marked TSI_Arch_Default keep their mark.
    ''' </summary>
    Private Sub archivioSalvaTutto()
        Dim indexTipoMateriali As Integer, indexMateriali As Integer, gTipoSalvataggio As ENUM_TipoSalvataggioItem
        Dim i As Integer

        Me.TbTipoMaterialiBindingSource.EndEdit()
        Me.TbMaterialiBindingSource.EndEdit()

        ' The positions are captured before the loops and set back at the end, so the user stays
        ' on the same category and material indexes after the save.
        indexTipoMateriali = Me.TbTipoMaterialiBindingSource.Position
        indexMateriali = Me.TbMaterialiBindingSource.Position

        For i = 0 To Me.TbTipoMaterialiBindingSource.List.Count - 1
            gTipoSalvataggio = Me.TbTipoMaterialiBindingSource.List.Item(i).Row.Item("SALVATAGGIO")
            If gTipoSalvataggio <> ENUM_TipoSalvataggioItem.TSI_Arch_Default Then
                Me.TbTipoMaterialiBindingSource.List(i).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_User
                Me.TbTipoMaterialiBindingSource.EndEdit()
            End If
        Next

        For i = 0 To Me.TbMaterialiBindingSource.List.Count - 1
            gTipoSalvataggio = Me.TbMaterialiBindingSource.List.Item(i).Row.Item("SALVATAGGIO")
            If gTipoSalvataggio <> ENUM_TipoSalvataggioItem.TSI_Arch_Default Then
                Me.TbMaterialiBindingSource.List(i).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_User
                Me.TbMaterialiBindingSource.EndEdit()
            End If
        Next
        archivioSalvaDefault()

        Me.TbTipoMaterialiBindingSource.Position = indexTipoMateriali
        Me.TbMaterialiBindingSource.Position = indexMateriali

    End Sub

    ''' <summary>
    ''' Returns False when the database could not be written; the tables are then left as they are.
    ''' </summary>
    Private Function archivioSalvaDefault() As Boolean
        Dim indexTipoMateriali As Integer, indexMateriali As Integer, gRetMat As Integer, gRetTipoMat As Integer
        Dim noerror As Boolean

        ' ValidaCampoAttivo receives the form before the edits are committed; the two EndEdit
        ' calls then close any open row edits so that Update sees them.
        ArchivioBindingSource.ValidaCampoAttivo(Me)
        Me.TbTipoMaterialiBindingSource.EndEdit()
        Me.TbMaterialiBindingSource.EndEdit()

        indexTipoMateriali = Me.TbTipoMaterialiBindingSource.Position
        indexMateriali = Me.TbMaterialiBindingSource.Position
        noerror = True

        Try
            ' Categories are written before materials, and each Update returns the number of rows
            ' it changed.
            gRetTipoMat = Me.TbTipoMaterialiTableAdapter.Update(Me.BdsTipiMateriali.tbTipoMateriali)
            gRetMat = Me.TbMaterialiTableAdapter.Update(Me.BdsMateriali.tbMateriali)
        Catch ex As Exception
            noerror = False
            MsgBox("Impossibile salvare l'archivio: " & ex.Message, MsgBoxStyle.OkOnly, "Attenzione")
        End Try
        If Not noerror Then
            Return False
        End If

        ' The tables are reloaded only if at least one Update changed rows. For example, 0
        ' category rows and 2 material rows gives gRetMat = 2, so both tables are refilled. With 0
        ' and 0, nothing is reloaded and the positions are left alone.
        If gRetMat = 0 And gRetTipoMat = 0 Then
        Else
            Me.TbTipoMaterialiTableAdapter.Fill(Me.BdsTipiMateriali.tbTipoMateriali)
            Me.TbMaterialiTableAdapter.Fill(Me.BdsMateriali.tbMateriali)
            ' Fill reloads the rows, so the saved positions are set back, which restores the
            ' selection by index rather than by row.
            Me.TbTipoMaterialiBindingSource.Position = indexTipoMateriali
            Me.TbMaterialiBindingSource.Position = indexMateriali
        End If
        Return True
    End Function
#End Region

#Region "FUNZIONI PER MODIFICARE I DATI DEL DB"
    ''' <summary>
    ''' Adds each element of listaIn, read as STR_PubDatiArchivioMateriali_New, to the in-memory
    ''' tables only; nothing is written to the database here. If one item throws, the function
    ''' returns -1 at once and leaves the earlier items in place. Otherwise the return value is
    ''' never assigned and stays 0.
    ''' </summary>
    Public Function archivioAggiungiLista(ByVal listaIn As ArrayList) As Integer

        Dim i As Integer, nrOccurrence As Integer, indTipMateriali As Integer, indMateriali As Integer
        Dim tmp_itemStructure As STR_DatiArchivioMateriali_New
        Dim itemStructure As STR_PubDatiArchivioMateriali_New

        ' A single working structure is reused for every item, and each field copied below is
        ' overwritten on every pass.
        tmp_itemStructure = New STR_DatiArchivioMateriali_New
        For i = 0 To listaIn.Count - 1
            Try
                itemStructure = listaIn(i)

                tmp_itemStructure.NOME = itemStructure.NOME
                tmp_itemStructure.DESCR = itemStructure.DESCR
                tmp_itemStructure.CODICE_UNI = itemStructure.CODICE_UNI
                tmp_itemStructure.CATEGORIA = itemStructure.CATEGORIA
                tmp_itemStructure.STATO_AGGREGAZIONE = itemStructure.STATO_AGGREGAZIONE
                tmp_itemStructure.LAMBDA = itemStructure.LAMBDA
                tmp_itemStructure.DENSITA = itemStructure.DENSITA
                tmp_itemStructure.CALORE_SPECIFICO = itemStructure.CALORE_SPECIFICO
                tmp_itemStructure.PERMEABILITA = itemStructure.PERMEABILITA
                tmp_itemStructure.MAGGIOR = itemStructure.MAGGIOR
                tmp_itemStructure.PVA = itemStructure.PVA
                tmp_itemStructure.PVU = itemStructure.PVU
                tmp_itemStructure.RESISTENZA_NC = itemStructure.RESISTENZA_NC
                tmp_itemStructure.SPESSORE_NC = itemStructure.SPESSORE_NC
                tmp_itemStructure.DESCRIZIONE_AGG = itemStructure.DESCRIZIONE_AGG

                ' Imported materials are marked TSI_Temp_No_Save, while categories created for
                ' them below are marked TSI_Temp_Save.
                tmp_itemStructure.SALVATAGGIO = ENUM_TipoSalvataggioItem.TSI_Temp_No_Save

                ' The category is looked up among the categories, so a category row is added only
                ' when the category list does not hold it yet.
                indTipMateriali = Me.TbTipoMaterialiBindingSource.Find("CATEGORIA", itemStructure.CATEGORIA)
                If indTipMateriali < 0 Then
                    Me.TbTipoMaterialiBindingSource.AddNew()
                    Me.TbTipoMaterialiBindingSource.List(Me.TbTipoMaterialiBindingSource.Position).Row.Item("CATEGORIA") = itemStructure.CATEGORIA
                    Me.TbTipoMaterialiBindingSource.List(Me.TbTipoMaterialiBindingSource.Position).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Temp_Save
                    Me.TbTipoMaterialiBindingSource.EndEdit()
                End If

                indMateriali = Me.TbMaterialiBindingSource.Find("NOME", itemStructure.NOME)
                ' When a material with the same name exists and isEqStr2BindingSource finds every
                ' compared field equal, the item is treated as already present and is skipped.
                If indMateriali >= 0 Then
                    nrOccurrence = 0
                    If Me.isEqStr2BindingSource(indMateriali, itemStructure) Then
                    Else
                        ' Otherwise the first free suffix is searched for. With "Mattone" and
                        ' "Mattone_1" taken, the loop tries _1 (found), then _2 (not found), so
                        ' the item is added as "Mattone_2".
                        While indMateriali >= 0
                            nrOccurrence = nrOccurrence + 1
                            indMateriali = Me.TbMaterialiBindingSource.Find("NOME", itemStructure.NOME & "_" & nrOccurrence)
                        End While
                        itemStructure.NOME = itemStructure.NOME & "_" & nrOccurrence
                        tmp_itemStructure.NOME = itemStructure.NOME
                        Me.TbMaterialiBindingSource.AddNew()
                        itemStructure2bindigSource(tmp_itemStructure, Me.TbMaterialiBindingSource.Position)
                        Me.TbMaterialiBindingSource.EndEdit()
                    End If
                Else
                    ' A name not yet in the list is added exactly as given.
                    Me.TbMaterialiBindingSource.AddNew()
                    itemStructure2bindigSource(tmp_itemStructure, Me.TbMaterialiBindingSource.Position)
                    Me.TbMaterialiBindingSource.EndEdit()
                End If
            Catch ex As Exception
                archivioAggiungiLista = -1
                Exit Function
            End Try
        Next

    End Function

    ''' <summary>
    ''' Compares the row at indMateriali with the external item field by field, leaving out NOME and
    ''' DESCRIZIONE_AGG. Any exception during the comparison yields False, so archivioAggiungiLista
    ''' then adds the item under a suffixed name.
    ''' </summary>
    Private Function isEqStr2BindingSource(ByVal indMateriali As Integer, ByVal extStructure As STR_PubDatiArchivioMateriali_New) As Boolean

        Try
            If (Me.TbMaterialiBindingSource.List(indMateriali).Row.Item("DESCR") = extStructure.DESCR) And _
                 (Me.TbMaterialiBindingSource.List(indMateriali).Row.Item("CODICE_UNI") = extStructure.CODICE_UNI) And _
                 (Me.TbMaterialiBindingSource.List(indMateriali).Row.Item("CATEGORIA") = extStructure.CATEGORIA) And _
                 (Me.TbMaterialiBindingSource.List(indMateriali).Row.Item("STATO_AGGREGAZIONE") = extStructure.STATO_AGGREGAZIONE) And _
                 (Me.TbMaterialiBindingSource.List(indMateriali).Row.Item("LAMBDA") = extStructure.LAMBDA) And _
                 (Me.TbMaterialiBindingSource.List(indMateriali).Row.Item("DENSITA") = extStructure.DENSITA) And _
                 (Me.TbMaterialiBindingSource.List(indMateriali).Row.Item("CALORE_SPECIFICO") = extStructure.CALORE_SPECIFICO) And _
                 (Me.TbMaterialiBindingSource.List(indMateriali).Row.Item("PERMEABILITA") = extStructure.PERMEABILITA) And _
                 (Me.TbMaterialiBindingSource.List(indMateriali).Row.Item("MAGGIOR") = extStructure.MAGGIOR) And _
                 (Me.TbMaterialiBindingSource.List(indMateriali).Row.Item("PVA") = extStructure.PVA) And _
                 (Me.TbMaterialiBindingSource.List(indMateriali).Row.Item("PVU") = extStructure.PVU) And _
                 (Me.TbMaterialiBindingSource.List(indMateriali).Row.Item("RESISTENZA_NC") = extStructure.RESISTENZA_NC) And _
                 (Me.TbMaterialiBindingSource.List(indMateriali).Row.Item("SPESSORE_NC") = extStructure.SPESSORE_NC) Then
                isEqStr2BindingSource = True
                Exit Function
            End If

        Catch ex As Exception
            isEqStr2BindingSource = False
            Exit Function
        End Try
        isEqStr2BindingSource = False

    End Function
#End Region

#Region "MODIFICA DIRETTA DEL DB"
    ''' <summary>
    ''' Saves pending edits first and then hands the current material's ID to the components form.
    ''' It stops if the save fails or no material is current.
    ''' </summary>
    Private Sub archivioEsportaItem()
        Dim tmpIDitem As Integer

        If Not archivioSalvaDefault() OrElse Me.TbMaterialiBindingSource.Position < 0 Then
            Exit Sub
        End If
        ' The ID is read after the save and reload, so it is the value the table holds once the
        ' row has been written.
        tmpIDitem = Me.TbMaterialiBindingSource.List(Me.TbMaterialiBindingSource.Position).Row.Item("ID")

        Me.formComponenti.aggiungiMaterialeComponente(tmpIDitem)
        Exit Sub

    End Sub

#End Region

#Region "MODIFICA DELLE LISTE DATA SOURCE"
    ''' <summary>
    ''' Copies the current material row into gItemCopiato, which modificaIncollaItem later reads.
    ''' </summary>
    Private Sub modificaCopiaItem()
        bindigSource2ItemStructure(Me.TbMaterialiBindingSource.Position, gItemCopiato)
    End Sub
    ''' <summary>
    ''' Copies the current material into gItemCopiato, as modificaCopiaItem does, then removes it
    ''' unless it is marked TSI_Arch_Default; such rows are copied but stay in the list.
    ''' gCancellaCond picks the behaviour. When True, the removal is refused with a message if any
    ''' component uses the material. When False, the material's links in the components form are
    ''' removed without a check.
    ''' </summary>
    Private Sub modificaTagliaItem()
        Dim tmpMaterialeID As Integer, tmpMateriale As Integer

        If gCancellaCond = True Then
            bindigSource2ItemStructure(Me.TbMaterialiBindingSource.Position, gItemCopiato)
            If Not Me.TbMaterialiBindingSource.List(Me.TbMaterialiBindingSource.Position).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_Default Then
                ' Pending edits are saved before the ID is read. A failed save ends the cut with
                ' the item already copied.
                If Not Me.archivioSalvaDefault() Then
                    Exit Sub
                End If
                tmpMaterialeID = Me.TbMaterialiBindingSource.List(Me.TbMaterialiBindingSource.Position).Row.Item("ID")
                If Me.formComponenti.presenzaMaterialeComponenti(tmpMaterialeID) = True Then
                    MsgBox("Non è possibile cancellare il materiale, in quanto usato da uno o più componenti. Cancellare prima i componenti.", MsgBoxStyle.OkOnly, "Attenzione")
                Else
                    Me.formComponenti.eliminaMaterialeComponenti(tmpMaterialeID)
                    ' RemoveCurrent removes the row only from the binding list; the deletion
                    ' reaches the database on a later archivioSalvaDefault.
                    Me.TbMaterialiBindingSource.RemoveCurrent()
                End If
            End If
            Me.TbTipoMaterialiBindingSource.EndEdit()

        Else
            bindigSource2ItemStructure(Me.TbMaterialiBindingSource.Position, gItemCopiato)
            If Not Me.TbMaterialiBindingSource.List(Me.TbMaterialiBindingSource.Position).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_Default Then
                If Not archivioSalvaDefault() Then
                    Exit Sub
                End If
                tmpMateriale = Me.TbMaterialiBindingSource.List(Me.TbMaterialiBindingSource.Position).Row.Item("ID")
                Me.formComponenti.eliminaMaterialeComponenti(tmpMateriale)
                Me.TbMaterialiBindingSource.RemoveCurrent()
            End If

            Me.TbTipoMaterialiBindingSource.EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Adds a new material row and fills it from gItemCopiato, using the current category and
    ''' TSI_Temp_Save. AddNew runs first, so the new row becomes current and its position is where
    ''' the pasted data is written.
    ''' </summary>
    Private Sub modificaIncollaItem()
        Dim tmpcntr As Integer, tmpItemName As String, tmpIndex As Integer
        Dim itemStr As STR_DatiArchivioMateriali_New
        itemStr = New STR_DatiArchivioMateriali_New

        Me.TbMaterialiBindingSource.AddNew()

        itemStr = gItemCopiato
        ' With no current category, a new category row is added so the paste has a category
        ' to take.
        If CType(Me.TbTipoMaterialiBindingSource.Current, DataRowView) Is Nothing Then
            Me.TbTipoMaterialiBindingSource.AddNew()
            Me.TbTipoMaterialiBindingSource.List(Me.TbTipoMaterialiBindingSource.Position).Row.Item("CATEGORIA") = "Nuovo tipo"
            Me.TbTipoMaterialiBindingSource.List(Me.TbTipoMaterialiBindingSource.Position).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Temp_Save
            Me.TbTipoMaterialiBindingSource.EndEdit()
        End If
        ' The pasted item takes the category that is currently selected, not the one it was copied
        ' from.
        itemStr.CATEGORIA = CType(Me.TbTipoMaterialiBindingSource.Current, DataRowView).Item("CATEGORIA")
        itemStr.SALVATAGGIO = ENUM_TipoSalvataggioItem.TSI_Temp_Save

        ' The pasted name gets a counter appended with no separator, starting at 0. Pasting
        ' "Mattone" when "Mattone0" already exists gives "Mattone1", unlike the "_n" suffix used
        ' by archivioAggiungiLista.
        tmpcntr = 0
        tmpItemName = gItemCopiato.NOME & CStr(tmpcntr)

        tmpIndex = Me.TbMaterialiBindingSource.Find("NOME", tmpItemName)
        While tmpIndex >= 0
            tmpcntr = tmpcntr + 1
            tmpItemName = gItemCopiato.NOME & CStr(tmpcntr)
            tmpIndex = Me.TbMaterialiBindingSource.Find("NOME", tmpItemName)
        End While
        itemStr.NOME = tmpItemName
        itemStructure2bindigSource(itemStr, Me.TbMaterialiBindingSource.Position)

        Me.TbMaterialiBindingSource.EndEdit()

        ' The last selected control is set to the item before gestioneDettagli and
        ' filtraVisualizzazioneItem run.
        gUltimoControlloSelezionato = ENUM_UltimoControlloSelezionato.UCS_Item
        Me.gestioneDettagli()

        Me.filtraVisualizzazioneItem()
    End Sub

#End Region

#End Region


End Class
