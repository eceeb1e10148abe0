' Lets the component archive form create and save wall, door/window and thermal-bridge items by
' moving values between typed structures and the rows behind the form's binding sources. A new
' item is appended with AddNew, filled from a structure of defaults, committed with EndEdit, and
' then the views are refreshed. Saving commits every pending edit first. It then promotes the
' current item from a temporary save state to a user-archive state, together with its linked
' material rows, and finishes by calling archivioSalvaDefault. gSelCatComp picks which of the
' three tables each step works on.
Partial Public Class frmViewArchiveComponenti
    Inherits System.Windows.Forms.Form

#Region " Database "

    ' interaction with datatables using Struct, id is not necessary (and not correct) => example are not online

    Private Sub Structure2BSourcePorteFinestre(ByVal inStruct As STR_DatiArchivioPorteFinestre, _
                                               ByVal indDest As Integer)
        'this function was generated using sub generator and c#! 
        TbPorteFinestreBindingSource.List.Item(indDest).Row.Item("NOME") = inStruct.NOME
        ' Copies every structure field into the row at list index indDest, one column at a time.
        ' The ID column is never written, so the row keeps the key the table gave it.
        TbPorteFinestreBindingSource.List.Item(indDest).Row.Item("NUM_ELEMS") = inStruct.NUM_ELEMS
        TbPorteFinestreBindingSource.List.Item(indDest).Row.Item("NUM_ANTE") = inStruct.NUM_ANTE
        TbPorteFinestreBindingSource.List.Item(indDest).Row.Item("LARG_LEGNO") = inStruct.LARG_LEGNO
        TbPorteFinestreBindingSource.List.Item(indDest).Row.Item("SPESSORE") = inStruct.SPESSORE
        TbPorteFinestreBindingSource.List.Item(indDest).Row.Item("TIPO_LEGNO") = inStruct.TIPO_LEGNO
        TbPorteFinestreBindingSource.List.Item(indDest).Row.Item("TRASM_TELAIO") = inStruct.TRASM_TELAIO
        TbPorteFinestreBindingSource.List.Item(indDest).Row.Item("TRASM_VETRO") = inStruct.TRASM_VETRO
        TbPorteFinestreBindingSource.List.Item(indDest).Row.Item("TRASM_PONTE") = inStruct.TRASM_PONTE
        TbPorteFinestreBindingSource.List.Item(indDest).Row.Item("FATT_SOLARE_G") = inStruct.FATT_SOLARE_G
        TbPorteFinestreBindingSource.List.Item(indDest).Row.Item("PERM_ARIA") = inStruct.PERM_ARIA
        TbPorteFinestreBindingSource.List.Item(indDest).Row.Item("TRASMITTANZA") = inStruct.TRASMITTANZA
        TbPorteFinestreBindingSource.List.Item(indDest).Row.Item("RESISTENZA") = inStruct.RESISTENZA
        TbPorteFinestreBindingSource.List.Item(indDest).Row.Item("SALVATAGGIO") = inStruct.SALVATAGGIO
        TbPorteFinestreBindingSource.List.Item(indDest).Row.Item("COERENZA_MAT") = inStruct.COERENZA_MAT
    End Sub

    ''' <summary>
    ''' Reads the row at indSource back into outStruct. Each field has its own Try, so a null or
    ''' badly typed column falls back to its default on its own. For example, a row whose DESCR is
    ''' null still loads its NOME and TRASMITTANZA, and only DESCR becomes "Nuovo ponte termico". An
    ''' index out of range makes every Try fail, so all five fields take their defaults.
    ''' </summary>
    Private Sub bSource2StructurePontiTermici(ByVal indSource As Integer, _
                                              ByRef outStruct As STR_DatiArchivioPontiTermici_New)
        'this function was generated using sub generator and c#! 
        'IMPORTANT: unhandled exceptions must be treated one by one on each field!

        Try
            outStruct.NOME = CType(TbPontiTermiciBindingSource.List.Item(indSource).Row.Item("NOME"), String)
        Catch ex As Exception
            ' The read fallback for NOME is "CC000", which is not the name archivioNuovoItem gives
            ' a new thermal bridge.
            outStruct.NOME = "CC000"
        End Try
        Try
            outStruct.DESCR = CType(TbPontiTermiciBindingSource.List.Item(indSource).Row.Item("DESCR"), String)
        Catch ex As Exception
            outStruct.DESCR = "Nuovo ponte termico"
        End Try
        Try
            outStruct.DESCR_AGG = CType(TbPontiTermiciBindingSource.List.Item(indSource).Row.Item("DESCR_AGG"), String)
        Catch ex As Exception
            outStruct.DESCR_AGG = "Nuovo ponte termico"
        End Try
        Try
            outStruct.TRASMITTANZA = CType(TbPontiTermiciBindingSource.List.Item(indSource).Row.Item("TRASMITTANZA"), Double)
        Catch ex As Exception
            outStruct.TRASMITTANZA = 0
        End Try
        Try
            outStruct.SALVATAGGIO = CType(TbPontiTermiciBindingSource.List.Item(indSource).Row.Item("SALVATAGGIO"), ENUM_TipoSalvataggioItem)
        Catch ex As Exception
            outStruct.SALVATAGGIO = ENUM_TipoSalvataggioItem.TSI_Temp_Save
        End Try
    End Sub

    ''' <summary>
    ''' Writes the five thermal-bridge fields into the row at indDest. ID is left untouched, as in
    ''' the door/window version.
    ''' </summary>
    Private Sub Structure2BSourcePontiTermici(ByVal inStruct As STR_DatiArchivioPontiTermici_New, _
                                              ByVal indDest As Integer)
        'this function was generated using sub generator and c#! 
        TbPontiTermiciBindingSource.List.Item(indDest).Row.Item("NOME") = inStruct.NOME
        TbPontiTermiciBindingSource.List.Item(indDest).Row.Item("DESCR") = inStruct.DESCR
        TbPontiTermiciBindingSource.List.Item(indDest).Row.Item("TRASMITTANZA") = inStruct.TRASMITTANZA
        TbPontiTermiciBindingSource.List.Item(indDest).Row.Item("DESCR_AGG") = inStruct.DESCR_AGG
        TbPontiTermiciBindingSource.List.Item(indDest).Row.Item("SALVATAGGIO") = inStruct.SALVATAGGIO
    End Sub

    Private Sub archivioNuovoItem()

        ' A value of gSelCatComp that matches no Case adds nothing, but the three refresh calls
        ' below still run.
        Select Case gSelCatComp
            Case ENUM_SelCatComp.SCC_Parete

                ' AddNew moves Position onto the new row, so AddNew must come before Position is
                ' read in the copy call below.
                TbParetiBindingSource.AddNew()
                Dim newItem As New STR_DatiArchivioPareti
                'default values
                newItem.NOME = "Nuova parete"
                newItem.NUM_ELEMS = 0
                newItem.TRASMITTANZA = 0
                newItem.RESISTENZA = 0
                newItem.SALVATAGGIO = ENUM_TipoSalvataggioItem.TSI_Temp_Save

                ' The copy writes into the freshly added row, and EndEdit then commits it to the
                ' table, so the defaults are stored before the views refresh.
                Structure2BSourcePareti(newItem, TbParetiBindingSource.Position)
                TbParetiBindingSource.EndEdit()

            Case ENUM_SelCatComp.SCC_PorteFinestre

                TbPorteFinestreBindingSource.AddNew()
                Dim newItem As New STR_DatiArchivioPorteFinestre
                'default values
                newItem.NOME = "Nuova porta/finestra"
                newItem.NUM_ELEMS = 0
                ' A new door/window starts with one sash, while every numeric property starts at
                ' zero.
                newItem.NUM_ANTE = 1
                newItem.LARG_LEGNO = 0
                newItem.SPESSORE = 0
                newItem.TIPO_LEGNO = " "
                newItem.TRASM_TELAIO = 0
                newItem.TRASM_VETRO = 0
                newItem.TRASM_PONTE = 0
                newItem.FATT_SOLARE_G = 0
                newItem.PERM_ARIA = 0
                newItem.TRASMITTANZA = 0
                newItem.RESISTENZA = 0
                ' Every new item starts as TSI_Temp_Save, which is the state
                ' archivioSaveSingleItem looks for when it promotes an item.
                newItem.SALVATAGGIO = ENUM_TipoSalvataggioItem.TSI_Temp_Save

                Structure2BSourcePorteFinestre(newItem, TbPorteFinestreBindingSource.Position)
                TbPorteFinestreBindingSource.EndEdit()

            Case ENUM_SelCatComp.SCC_PontiTermici

                TbPontiTermiciBindingSource.AddNew()
                Dim newItem As New STR_DatiArchivioPontiTermici_New
                'default values
                newItem.NOME = "Nuovo ponte termico"
                newItem.DESCR = "Nuovo ponte termico"
                newItem.TRASMITTANZA = 0
                newItem.DESCR_AGG = "Nuovo ponte termico"
                newItem.SALVATAGGIO = ENUM_TipoSalvataggioItem.TSI_Temp_Save

                Structure2BSourcePontiTermici(newItem, TbPontiTermiciBindingSource.Position)
                TbPontiTermiciBindingSource.EndEdit()
        End Select

        ' Refreshes the filtered item list, the panels and the materials view, so the new row
        ' shows up with its related data.
        filtraVisualizzazioneItem()
        gestioneVisualizzaPannelliItem()
        filtraVisualizzaMateriali()
    End Sub

    Private Sub archivioSaveSingleItem()

        '' commit changes
        Me.TcParetiMaterialiBindingSource.EndEdit()
        ' All five sources are committed before anything is read, so a half-finished grid edit is
        ' included in the SALVATAGGIO check and the child-row scan.
        Me.TcPorteMaterialiBindingSource.EndEdit()
        Me.TbParetiBindingSource.EndEdit()
        Me.TbPorteFinestreBindingSource.EndEdit()
        Me.TbPontiTermiciBindingSource.EndEdit()

        Dim pos, curId, i As Integer
        Select Case gSelCatComp
            Case ENUM_SelCatComp.SCC_Parete
                pos = TbParetiBindingSource.Position
                ' Only an item still in TSI_Temp_Save is promoted. An item in any other state is
                ' left alone, so saving the same item twice changes nothing.
                If (TbParetiBindingSource.List.Item(pos).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Temp_Save) Then
                    TbParetiBindingSource.List.Item(pos).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_User ' ENUM key
                    ' The parent's ID is read after the promotion and then used to find its
                    ' material rows through ID_COMPONENTI.
                    curId = CType(TbParetiBindingSource.List.Item(pos).Row.Item("ID"), Integer)
                    'salva item corrente e items componenti
                    For i = 0 To TcParetiMaterialiBindingSource.List.Count - 1
                        ' This loop goes through the binding source's List, so it sees only the
                        ' material rows the current filter lets through.
                        If TcParetiMaterialiBindingSource.List.Item(i).Row.Item("ID_COMPONENTI") = curId Then
                            TcParetiMaterialiBindingSource.List.Item(i).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_User ' ENUM key
                        End If
                    Next
                    ' A second commit is needed because the promotion above edited rows after the
                    ' first round of EndEdit calls.
                    Me.TcParetiMaterialiBindingSource.EndEdit()
                    Me.TbParetiBindingSource.EndEdit()
                End If

            Case ENUM_SelCatComp.SCC_PorteFinestre
                pos = TbPorteFinestreBindingSource.Position
                If (TbPorteFinestreBindingSource.List.Item(pos).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Temp_Save) Then
                    TbPorteFinestreBindingSource.List.Item(pos).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_User ' ENUM key
                    curId = CType(TbPorteFinestreBindingSource.List.Item(pos).Row.Item("ID"), Integer)
                    'salva item corrente e items componenti
                    For i = 0 To TcPorteMaterialiBindingSource.List.Count - 1
                        ' Marks each door/window material row linked to the current item, the same
                        ' way as for walls.
                        If TcPorteMaterialiBindingSource.List.Item(i).Row.Item("ID_COMPONENTI") = curId Then
                            TcPorteMaterialiBindingSource.List.Item(i).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_User ' ENUM key
                        End If
                    Next
                    Me.TcPorteMaterialiBindingSource.EndEdit()
                    Me.TbPorteFinestreBindingSource.EndEdit()
                End If

            ' Thermal bridges have no material child table here, so only the item's own row is
            ' promoted.
            Case ENUM_SelCatComp.SCC_PontiTermici
                pos = TbPontiTermiciBindingSource.Position
                If (TbPontiTermiciBindingSource.List.Item(pos).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Temp_Save) Then
                    TbPontiTermiciBindingSource.List.Item(pos).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_User ' ENUM key
                    'salva item corrente
                    Me.TbPontiTermiciBindingSource.EndEdit()
                End If
        End Select

        ' Runs whichever branch was taken, and also when no promotion happened.
        archivioSalvaDefault()
    End Sub


#End Region

End Class
