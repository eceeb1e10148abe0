' Moves archive components between the binding-source tables of this form and the main form.
' Exporting rebuilds the shared ComponenteTemporaneo from the selected archive record and pushes
' it into the main form's component panel. Copy, cut and paste use global copy structures, one per
' category (walls, doors/windows, thermal bridges), as a clipboard. Every routine branches on
' gSelCatComp, so it must be set to the category whose binding sources are current.
Imports <xmlns:ns="SimResults.xsd">
Imports BEES.ComboItem
Imports Microsoft.Office.Interop

Partial Public Class frmViewArchiveComponenti
    Inherits System.Windows.Forms.Form

#Region " - selezione categoria - "

#End Region

  ''' <summary>
  ''' Runs in a fixed order: save a default copy, read the main panel into the component, rebuild
  ''' its element list from the selected archive rows, then write it back to the panel.
  ''' </summary>
  Private Sub archivioEsportaItem()

    'salvataggio default nella cartella di lavoro
    archivioSalvaDefault()
    Dim nuovoComp As New EComponente(1)

    'azzero il vettore degli elementi del componenteTemporaneo
    nuovoComp = ComponenteTemporaneo
    nuovoComp.VettoreElementi = New ArrayList

    'eseguo il trasferimento dal Form Principale alla struttura "Componente Temporaneo"
    Get_data_from_Panel3(formPrincipale, nuovoComp)
    ' The panel read fills other fields of the component, but its element list is cleared here so
    ' that only the archive's material rows make up the layers.
    nuovoComp.VettoreElementi.Clear()

    Dim indice1 As Integer
    Dim idxBsource As Integer
    Dim lambda_med As Double

    Select Case gSelCatComp

      '-----------------------------------------------------
      ' PARETI
      '-----------------------------------------------------
      Case ENUM_SelCatComp.SCC_Parete
        ' Each material row of the selected wall becomes one element, numbered from 1 in list
        ' order, so row 0 becomes element 1.
        For idxBsource = 0 To TcParetiMaterialiBindingSource.List.Count - 1
          Dim elemento As New EElemento
          With elemento
            .NomeElemento = TcParetiMaterialiBindingSource.List(idxBsource).Row.Item("NOME")
            .NumeroElemento = idxBsource + 1
            .IElemento.lambda = TcParetiMaterialiBindingSource.List(idxBsource).Row.Item("LAMBDA")
            .IElemento.tipo = TcParetiMaterialiBindingSource.List(idxBsource).Row.Item("STATO_AGGREGAZIONE")
            .IElemento.spessore = TcParetiMaterialiBindingSource.List(idxBsource).Row.Item("SPESSORE")
            .IElemento.densita = TcParetiMaterialiBindingSource.List(idxBsource).Row.Item("DENSITA")
            .IElemento.Cal_specifico = TcParetiMaterialiBindingSource.List(idxBsource).Row.Item("CALORE_SPECIFICO")
            .IElemento.Fatt_Permab_Vap = TcParetiMaterialiBindingSource.List(idxBsource).Row.Item("PERMEABILITA")
            .IElemento.conduttanza = TcParetiMaterialiBindingSource.List(idxBsource).Row.Item("TRASMITTANZA")
            .IElemento.resistenza = TcParetiMaterialiBindingSource.List(idxBsource).Row.Item("RESISTENZA")
            ' A DBNull in RESISTENZA_NC or SPESSORE_NC is written back into the bound row as 0, so
            ' exporting also changes the archive table in memory.
            If IsDBNull(TcParetiMaterialiBindingSource.List(idxBsource).Row.Item("RESISTENZA_NC")) Then
              TcParetiMaterialiBindingSource.List(idxBsource).Row.Item("RESISTENZA_NC") = 0
              lambda_med = 0
            Else
              lambda_med = TcParetiMaterialiBindingSource.List(idxBsource).Row.Item("RESISTENZA_NC")
            End If
            If IsDBNull(TcParetiMaterialiBindingSource.List(idxBsource).Row.Item("SPESSORE_NC")) Then
              TcParetiMaterialiBindingSource.List(idxBsource).Row.Item("SPESSORE_NC") = 0
              lambda_med = 0
            Else
              lambda_med = TcParetiMaterialiBindingSource.List(idxBsource).Row.Item("SPESSORE_NC")
            End If
          End With
          nuovoComp.VettoreElementi.Add(elemento)
        Next

        ' Name and resistance come from the wall row at the binding source's current Position, the
        ' parent of the material rows read above.
        nuovoComp.TipoNomeComponente = TbParetiBindingSource.List(TbParetiBindingSource.Position).Row.Item("NOME")
        ' Here n_el is the binding-source row count, which matches the elements added because no
        ' row is skipped in this branch.
        nuovoComp.IComponente.n_el = TcParetiMaterialiBindingSource.List.Count
        nuovoComp.IComponente.Resistenza_Struttura = TbParetiBindingSource.List(TbParetiBindingSource.Position).Row.Item("RESISTENZA")

        '-----------------------------------------------------
        ' PORTE E FINESTRE
        '-----------------------------------------------------
      Case ENUM_SelCatComp.SCC_PorteFinestre
        For idxBsource = 0 To TcPorteMaterialiBindingSource.List.Count - 1
          ' Any exception while reading a door/window row is swallowed and that row is left out of
          ' the component.
          Try
            Dim elem_Terreno As New EElemento
            With elem_Terreno
              .NomeElemento = TcPorteMaterialiBindingSource.List(idxBsource).Row.Item("NOME")
              .NumeroElemento = idxBsource + 1
              .IElemento.lambda = TcPorteMaterialiBindingSource.List(idxBsource).Row.Item("LAMBDA")
              .IElemento.tipo = TcPorteMaterialiBindingSource.List(idxBsource).Row.Item("STATO_AGGREGAZIONE")
              .IElemento.spessore = TcPorteMaterialiBindingSource.List(idxBsource).Row.Item("SPESSORE")
              .IElemento.densita = TcPorteMaterialiBindingSource.List(idxBsource).Row.Item("DENSITA")
              .IElemento.Cal_specifico = TcPorteMaterialiBindingSource.List(idxBsource).Row.Item("CALORE_SPECIFICO")
              .IElemento.Fatt_Permab_Vap = TcPorteMaterialiBindingSource.List(idxBsource).Row.Item("PERMEABILITA")
              .IElemento.conduttanza = TcPorteMaterialiBindingSource.List(idxBsource).Row.Item("TRASMITTANZA")
              .IElemento.resistenza = TcPorteMaterialiBindingSource.List(idxBsource).Row.Item("RESISTENZA")
              If IsDBNull(TcPorteMaterialiBindingSource.List(idxBsource).Row.Item("RESISTENZA_NC")) Then
                lambda_med = 0
                TcPorteMaterialiBindingSource.List(idxBsource).Row.Item("RESISTENZA_NC") = 0
              Else
                lambda_med = TcPorteMaterialiBindingSource.List(idxBsource).Row.Item("RESISTENZA_NC")
              End If
              If IsDBNull(TcPorteMaterialiBindingSource.List(idxBsource).Row.Item("SPESSORE_NC")) Then
                lambda_med = 0
                TcPorteMaterialiBindingSource.List(idxBsource).Row.Item("SPESSORE_NC") = 0
              Else
                lambda_med = TcPorteMaterialiBindingSource.List(idxBsource).Row.Item("SPESSORE_NC")
              End If
            End With
            nuovoComp.VettoreElementi.Add(elem_Terreno)
          Catch ex As Exception
          End Try
        Next
        nuovoComp.TipoNomeComponente = TbPorteFinestreBindingSource.List(TbPorteFinestreBindingSource.Position).Row.Item("NOME")
        ' Unlike walls, n_el counts the elements actually added, so 5 material rows with one
        ' failing give n_el = 4.
        nuovoComp.IComponente.n_el = nuovoComp.VettoreElementi.Count
        nuovoComp.IComponente.Trasmittanza_Vetro = TbPorteFinestreBindingSource.List(TbPorteFinestreBindingSource.Position).Row.Item("TRASM_VETRO")
        nuovoComp.IComponente.Trasmittanza_Telaio = TbPorteFinestreBindingSource.List(TbPorteFinestreBindingSource.Position).Row.Item("TRASM_TELAIO")
        nuovoComp.IComponente.Trasmittanza_Ponte = TbPorteFinestreBindingSource.List(TbPorteFinestreBindingSource.Position).Row.Item("TRASM_PONTE")
        nuovoComp.IComponente.Fattore_Solare_G = TbPorteFinestreBindingSource.List(TbPorteFinestreBindingSource.Position).Row.Item("FATT_SOLARE_G")
        ' The SPESSORE column of the door/window row goes into Spessore_Legno, apart from the
        ' layer thicknesses.
        nuovoComp.Spessore_Legno = TbPorteFinestreBindingSource.List(TbPorteFinestreBindingSource.Position).Row.Item("SPESSORE")

        '-----------------------------------------------------
        ' PONTI TERMICI
        '-----------------------------------------------------
      Case ENUM_SelCatComp.SCC_PontiTermici
        ' Thermal bridges get no elements, only a name and a linear transmittance from the current
        ' row.
        nuovoComp.TipoNomeComponente = TbPontiTermiciBindingSource.List(TbPontiTermiciBindingSource.Position).Row.Item("NOME")
        nuovoComp.IComponente.Trasm_ponte = TbPontiTermiciBindingSource.List(TbPontiTermiciBindingSource.Position).Row.Item("TRASMITTANZA")
    End Select

    'eseguo il trasferimento dalla procedura di generazione componente al Form Principale
    ComponenteTemporaneo = nuovoComp
    ' The component is given a fresh list, and the built elements are added to it one by one, each
    ' cast to EElemento.
    ComponenteTemporaneo.VettoreElementi = New System.Collections.ArrayList

    For indice1 = 0 To nuovoComp.VettoreElementi.Count - 1
      ComponenteTemporaneo.VettoreElementi.Add(CType(nuovoComp.VettoreElementi.Item(indice1), EElemento))

    Next
    ' ConnessoAdArchivio is set to 1 before the component reaches the panel.
    ComponenteTemporaneo.ConnessoAdArchivio = 1
    ' Set_Data_To_Panel3 writes the component into the main form's COMPONENTE panel, the reverse
    ' of the read done at the start.
    Set_Data_To_Panel3(formPrincipale, ComponenteTemporaneo, ENUM_NomePannelli.COMPONENTE)

    ' Only for doors/windows does the main form switch TabControl2 to its third tab (index 2).
    If gSelCatComp = ENUM_SelCatComp.SCC_PorteFinestre Then
      FormMain.TabControl2.SelectedIndex = 2
    End If

  End Sub

  ''' <summary>
  ''' Fills the category's global copy structure from the record at the current Position.
  ''' modificaIncollaItem later reads that structure to paste it.
  ''' </summary>
  Private Sub modificaCopiaItem()
    ' Copio le caratteristiche nella struttura del form FormMain global

    Select Case gSelCatComp
      Case ENUM_SelCatComp.SCC_Parete
        ' NUM_ELEMS is set to 0 before filling, for walls and doors/windows. The thermal-bridge
        ' branch has no such reset.
        gCopiaStrPareti.NUM_ELEMS = 0
        bSource2StructurePareti(TbParetiBindingSource.Position, gCopiaStrPareti)
      Case ENUM_SelCatComp.SCC_PorteFinestre
        gCopiaStrPorteFinestre.NUM_ELEMS = 0
        bSource2StructurePorteFinestre(TbPorteFinestreBindingSource.Position, gCopiaStrPorteFinestre)
      Case ENUM_SelCatComp.SCC_PontiTermici
        bSource2StructurePontiTermici(TbPontiTermiciBindingSource.Position, gCopiaStrPontiTermici)
    End Select

  End Sub

  ''' <summary>
  ''' Copy must run before delete, because the copy reads the record at the current Position that
  ''' the delete then removes.
  ''' </summary>
  Private Sub modificaTagliaItem()

    ' Copio le caratteristiche nella struttura del form FormMain global
    modificaCopiaItem()
    ' Succesivamente elimino il materiale
    modificaEliminaItem()

  End Sub

  ''' <summary>
  ''' Appends a new record built from the category's global copy structure and refreshes the views.
  ''' </summary>
  Private Sub modificaIncollaItem()

    Dim strDatiArch As STR_DatiArchivioPareti
    Dim strDatiArchPF As STR_DatiArchivioPorteFinestre
    Dim strDatiArchPT As STR_DatiArchivioPontiTermici_New

    Select Case gSelCatComp
      Case ENUM_SelCatComp.SCC_Parete
        ' AddNew moves Position onto the new row, so Structure2BSourcePareti writes into it and
        ' not into the record that was selected.
        TbParetiBindingSource.AddNew()
        strDatiArch = New STR_DatiArchivioPareti
        strDatiArch = gCopiaStrPareti
        ' The pasted record is marked TSI_Temp_Save before it is written to the row.
        strDatiArch.SALVATAGGIO = ENUM_TipoSalvataggioItem.TSI_Temp_Save
        Structure2BSourcePareti(strDatiArch, TbParetiBindingSource.Position)
        ' EndEdit commits the new row to the table before the views are filtered again.
        TbParetiBindingSource.EndEdit()
      Case ENUM_SelCatComp.SCC_PorteFinestre
        TbPorteFinestreBindingSource.AddNew()
        strDatiArchPF = New STR_DatiArchivioPorteFinestre
        strDatiArchPF = gCopiaStrPorteFinestre
        strDatiArchPF.SALVATAGGIO = ENUM_TipoSalvataggioItem.TSI_Temp_Save
        Structure2BSourcePorteFinestre(strDatiArchPF, TbPorteFinestreBindingSource.Position)
        TbPorteFinestreBindingSource.EndEdit()
      Case ENUM_SelCatComp.SCC_PontiTermici
        TbPontiTermiciBindingSource.AddNew()
        strDatiArchPT = New STR_DatiArchivioPontiTermici_New
        strDatiArchPT = gCopiaStrPontiTermici
        strDatiArchPT.SALVATAGGIO = ENUM_TipoSalvataggioItem.TSI_Temp_Save
        Structure2BSourcePontiTermici(strDatiArchPT, TbPontiTermiciBindingSource.Position)
        TbPontiTermiciBindingSource.EndEdit()
    End Select

    ' uso le procedure dell'abbinamento Dataset - Rich Text Box
    filtraVisualizzazioneItem()
    ' These refresh calls run after the commit so that the filtered lists, panels and material
    ' grid include the pasted record.
    gestioneVisualizzaPannelliItem()
    filtraVisualizzaMateriali()

  End Sub

End Class
