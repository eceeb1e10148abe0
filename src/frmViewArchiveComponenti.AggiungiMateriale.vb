' Adds a chosen material as a new layer of the currently selected wall or door/window component.
' It looks the material up by ID in the materials form's list, appends a row to the layer list of
' the selected component type, gives it the next free position, copies the material's data into
' it, and then calls the matching layer-thickness update with the new row's index. It shares state
' through the global gSelCatComp selection, the current positions of the component binding sources
' and the materials form's binding source. The material lookup runs before any row is added, so a
' failed lookup leaves every list untouched.
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports Word = Microsoft.Office.Interop.Word

Partial Public Class frmViewArchiveComponenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' IDmateriale is a value of the materials table's ID column, not a list index; the selected
    ''' component is taken from the current Position of its binding source, so that row must be
    ''' selected before the call.
    ''' </summary>
    Public Sub aggiungiMaterialeComponente(ByVal IDmateriale As Integer)
        Dim RecInd As Integer
        Dim RecMaterialeProg As Integer

        Dim IDcomponente As Integer
        Dim PositizioneProg As Integer
        Dim TipoSalvataggio As Integer

        ' Holds the list index that Find returns for the material, not its ID; every later read of
        ' material fields uses this index.
        Dim IDmaterialeTemp As Integer

        Try
            ' Find returns -1 when no row has that ID, and the method then leaves before adding
            ' any layer row and without refreshing the panels.
            IDmaterialeTemp = formMateriali.TbMaterialiBindingSource.Find("ID", IDmateriale)
            If IDmaterialeTemp < 0 Then
                'non è stato trovato l'ID del materiale nel database dei materiali non prosegue
                Exit Sub
            End If
        Catch ex As Exception
            ' Any exception during the lookup is swallowed the same way: nothing is added and the
            ' panel refresh at the end is skipped.
            Exit Sub
        End Try

        ' Only the wall and door/window selections add a layer; any other value goes straight to
        ' the panel refresh below.
        Select Case gSelCatComp

            Case ENUM_SelCatComp.SCC_Parete


                'memorizza la riga corrente
                RecInd = TbParetiBindingSource.Position
                'ricerca l'indice della parete corrente
                IDcomponente = TbParetiBindingSource.List.Item(RecInd).Row.Item("ID")


                'inizializza il database dei materiali di parete per permettere
                'il percorso della lista delle posizioni
                TcParetiMaterialiBindingSource.AddNew()
                ' AddNew moves the binding source's current position onto the new row, so the
                ' Position read here is the index used for every write that follows.
                RecMaterialeProg = TcParetiMaterialiBindingSource.Position


                'preleva la posizione
                PositizioneProg = 0
                ' RecInd is reused as the loop counter after the component ID has already been
                ' read from it; the bound Count - 2 leaves out the last list entry, where the row
                ' just added sits when it is appended at the end, so its empty POSIZIONE is never
                ' compared.
                For RecInd = 0 To TcParetiMaterialiBindingSource.List.Count - 2
                    'confronta il numero dell'item
                    If PositizioneProg <= TcParetiMaterialiBindingSource.List.Item(RecInd).Row.Item("POSIZIONE") Then
                        ' The loop yields the highest existing position plus one whatever the row
                        ' order: positions 3, 0, 1 give 4 after the first row and stay 4, and with
                        ' no other rows the new layer gets position 0.
                        PositizioneProg = CInt(TcParetiMaterialiBindingSource.List.Item(RecInd).Row.Item("POSIZIONE")) + 1
                    End If
                Next

                'Item selezionato nelle riche precedenti
                'attribuisce l'ID del componeto e inizializza alcuni campi
                TcParetiMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("ID_COMPONENTI") = IDcomponente
                ' The material's ID is stored alongside the list index used for the copies below,
                ' which can differ from it.
                TcParetiMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("ID_MATERIALI") = IDmateriale

                TcParetiMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("POSIZIONE") = PositizioneProg
                ' The new layer is flagged with the temporary-save value of
                ' ENUM_TipoSalvataggioItem rather than a permanent state.
                TcParetiMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Temp_Save


                ' Descriptive and physical fields are read from the material row at the index
                ' found by Find at the start.
                TcParetiMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("NOME") = formMateriali.TbMaterialiBindingSource.List.Item(IDmaterialeTemp).Row.Item("NOME")
                TcParetiMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("CODICE_UNI") = formMateriali.TbMaterialiBindingSource.List.Item(IDmaterialeTemp).Row.Item("CODICE_UNI")
                TcParetiMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("DESCR") = formMateriali.TbMaterialiBindingSource.List.Item(IDmaterialeTemp).Row.Item("DESCR")
                TcParetiMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("DENSITA") = formMateriali.TbMaterialiBindingSource.List.Item(IDmaterialeTemp).Row.Item("DENSITA")
                TcParetiMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("CALORE_SPECIFICO") = formMateriali.TbMaterialiBindingSource.List.Item(IDmaterialeTemp).Row.Item("CALORE_SPECIFICO")
                TcParetiMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("PERMEABILITA") = formMateriali.TbMaterialiBindingSource.List.Item(IDmaterialeTemp).Row.Item("PERMEABILITA")
                TcParetiMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("STATO_AGGREGAZIONE") = formMateriali.TbMaterialiBindingSource.List.Item(IDmaterialeTemp).Row.Item("STATO_AGGREGAZIONE")

                ' The NC resistance and thickness are copied for every material, whatever its
                ' aggregation state.
                TcParetiMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("RESISTENZA_NC") = formMateriali.TbMaterialiBindingSource.List.Item(IDmaterialeTemp).Row.Item("RESISTENZA_NC")
                TcParetiMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("SPESSORE_NC") = formMateriali.TbMaterialiBindingSource.List.Item(IDmaterialeTemp).Row.Item("SPESSORE_NC")

                'verifica se lo stato di aggregazione 
                If CInt(formMateriali.TbMaterialiBindingSource.List.Item(IDmaterialeTemp).Row.Item("STATO_AGGREGAZIONE")) > 100 Then
                    ' A STATO_AGGREGAZIONE above 100 (for example 101) takes the thickness from
                    ' PVA and the resistance from PVU; a value of 100 or less goes to the solid
                    ' branch, which copies LAMBDA and sets the minimum thickness.
                    TcParetiMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("SPESSORE") = formMateriali.TbMaterialiBindingSource.List.Item(IDmaterialeTemp).Row.Item("PVA")

                    TcParetiMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("RESISTENZA") = formMateriali.TbMaterialiBindingSource.List.Item(IDmaterialeTemp).Row.Item("PVU")
                    ' LAMBDA is zeroed here, so this layer carries no conductivity and its
                    ' resistance comes only from PVU.
                    TcParetiMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("LAMBDA") = 0.0
                Else
                    TcParetiMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("LAMBDA") = formMateriali.TbMaterialiBindingSource.List.Item(IDmaterialeTemp).Row.Item("LAMBDA")
                    'imposta la tipologia solida di spessore minimo
                    TcParetiMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("SPESSORE") = 0.001
                End If

                ' EndEdit commits the new row before the thickness routine receives its index; the
                ' 0.001 passed to that routine equals the minimum thickness set for solid layers.
                TcParetiMaterialiBindingSource.EndEdit()
                'aggionra lo spessore della parete
                Call aggiornaSpessoreStratoPareti(RecMaterialeProg, TbParetiBindingSource.Position, 0.001)


            ' Doors and windows follow the same steps as walls, using their own component and
            ' layer binding sources.
            Case ENUM_SelCatComp.SCC_PorteFinestre

                'memorizza la riga corrente
                RecInd = TbPorteFinestreBindingSource.Position
                'ricerca l'indice della parete corrente
                IDcomponente = TbPorteFinestreBindingSource.List.Item(RecInd).Row.Item("ID")

                'inizializza il database dei materiali di parete per permettere
                'il percorso della lista delle posizioni
                TcPorteMaterialiBindingSource.AddNew()
                ' As for walls, Position right after AddNew is the new layer row's index.
                RecMaterialeProg = TcPorteMaterialiBindingSource.Position


                'preleva la posizione
                PositizioneProg = 0
                ' Same highest-position-plus-one search as for walls, over the door/window layer
                ' list and again leaving out its last entry.
                For RecInd = 0 To TcPorteMaterialiBindingSource.List.Count - 2
                    'confronta il numero dell'item
                    If PositizioneProg <= TcPorteMaterialiBindingSource.List.Item(RecInd).Row.Item("POSIZIONE") Then
                        PositizioneProg = CInt(TcPorteMaterialiBindingSource.List.Item(RecInd).Row.Item("POSIZIONE")) + 1
                    End If
                Next

                'Item selezionato nelle riche precedenti
                'attribuisce l'ID del componeto e inizializza alcuni campi

                TcPorteMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("ID_COMPONENTI") = IDcomponente
                ' The material ID goes into the layer row, while the copies below read the
                ' materials list at the index found by Find.
                TcPorteMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("ID_MATERIALI") = IDmateriale

                TcPorteMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("POSIZIONE") = PositizioneProg
                TcPorteMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Temp_Save


                TcPorteMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("NOME") = formMateriali.TbMaterialiBindingSource.List.Item(IDmaterialeTemp).Row.Item("NOME")
                TcPorteMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("CODICE_UNI") = formMateriali.TbMaterialiBindingSource.List.Item(IDmaterialeTemp).Row.Item("CODICE_UNI")
                TcPorteMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("DESCR") = formMateriali.TbMaterialiBindingSource.List.Item(IDmaterialeTemp).Row.Item("DESCR")
                TcPorteMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("DENSITA") = formMateriali.TbMaterialiBindingSource.List.Item(IDmaterialeTemp).Row.Item("DENSITA")
                TcPorteMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("CALORE_SPECIFICO") = formMateriali.TbMaterialiBindingSource.List.Item(IDmaterialeTemp).Row.Item("CALORE_SPECIFICO")
                TcPorteMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("PERMEABILITA") = formMateriali.TbMaterialiBindingSource.List.Item(IDmaterialeTemp).Row.Item("PERMEABILITA")
                TcPorteMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("STATO_AGGREGAZIONE") = formMateriali.TbMaterialiBindingSource.List.Item(IDmaterialeTemp).Row.Item("STATO_AGGREGAZIONE")

                ' The NC values are copied for doors and windows whatever the aggregation state,
                ' as for walls.
                TcPorteMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("RESISTENZA_NC") = formMateriali.TbMaterialiBindingSource.List.Item(IDmaterialeTemp).Row.Item("RESISTENZA_NC")
                TcPorteMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("SPESSORE_NC") = formMateriali.TbMaterialiBindingSource.List.Item(IDmaterialeTemp).Row.Item("SPESSORE_NC")

                'verifica se lo stato di aggregazione 
                If CInt(formMateriali.TbMaterialiBindingSource.List.Item(IDmaterialeTemp).Row.Item("STATO_AGGREGAZIONE")) > 100 Then
                    ' The same threshold of 100 on STATO_AGGREGAZIONE chooses between PVA/PVU
                    ' values and the solid LAMBDA with minimum thickness.
                    TcPorteMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("SPESSORE") = formMateriali.TbMaterialiBindingSource.List.Item(IDmaterialeTemp).Row.Item("PVA")

                    TcPorteMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("RESISTENZA") = formMateriali.TbMaterialiBindingSource.List.Item(IDmaterialeTemp).Row.Item("PVU")
                    TcPorteMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("LAMBDA") = 0.0
                Else
                    ' Only solid layers, with an aggregation state of 100 or less, take the
                    ' material's LAMBDA; their thickness starts at the 0.001 minimum.
                    TcPorteMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("LAMBDA") = formMateriali.TbMaterialiBindingSource.List.Item(IDmaterialeTemp).Row.Item("LAMBDA")
                    'imposta la tipologia solida di spessore minimo
                    TcPorteMaterialiBindingSource.List.Item(RecMaterialeProg).Row.Item("SPESSORE") = 0.001
                End If
                ' As for walls, the door or window is updated whatever the state of aggregation.
                Call aggiornaSpessoreStratoPorteFinestre(RecMaterialeProg, TbPorteFinestreBindingSource.Position, 0.001)


        End Select
        'gestione visualizzazione dei pannelli
        gestioneVisualizzaPannelliItem()
    End Sub
End Class
