' Keeps a WinForms TreeView in step with the project data: the project is the single root at index
' 0, zones sit at level 1, divisori at level 2 and components at level 3, and the code treats each
' node's index as its position in VettoreZone, VettoreDivisori or VettoreComponenti. Selezione
' turns a click into tree coordinates in Sel_Utente, copies them to Sel_Corrente, loads the
' matching temporaries and shows one of four panels. The insert, delete, save, copy and paste
' methods act on Sel_Corrente at its LivelloAzione or at a level passed in, and change the data
' through helpers such as NuovaZONA and Elimia_Zona_da_strutture. Most of them also change the
' tree and write into AftarCanc the node that Selezione_Nodo selects afterwards. CaricaAlbero and
' RicaricaVettoreZoneINAlbero rebuild the whole tree from VettoreZone, and the index-based calls
' need that root to exist, since they read TreeCl.Nodes(0).
Imports System.Windows.Forms

Module LibraryAlbero


    ''' <summary>
    ''' Owns the TreeView passed to New and three sets of tree coordinates: the user's last click,
    ''' the current working selection and the node to reselect after an operation.
    ''' </summary>
    Public Class GestoreAlbero
        'Definizione delle costanti
        'Dimensione stringhe: 
        Private Const DIMENSIONE_LUNGHEZZA_NOME_PROGETTO As Integer = 30 'Sono 3 cifre che identificano l'indice del progetto
        ''' <summary>
        ''' Like the project limit above, every limit here is 30 characters, the same count
        ''' SalvaElementoAlbero keeps when it renames a node with Mid(..., 1, 30).
        ''' </summary>
        Private Const DIMENSIONE_LUNGHEZZA_NOME_LOCALE As Integer = 30 'Sono 2 cifre che identificano l'indice della Zona + il nome della zona
        Private Const DIMENSIONE_LUNGHEZZA_NOME_PARETE As Integer = 30     'Sono 3 cifre che identificano l'indice della Parete + il nome della Parete
        Private Const DIMENSIONE_LUNGHEZZA_NOME_COMPONENTE As Integer = 30 'Un BYTE che identifica il tipo di COMPONENTE + il NOME del COMPONENTE
        'Definizione delle strutture e variabili
        Private AftarCanc As LibraryStrutture.StrAlb_Gestore = Nothing
        ''' <summary>
        ''' Coordinates the editing commands work on: LivelloAzione picks the level and each
        ''' Indice_* is a child index in TreeCl, with -1 meaning no node at that level. AftarCanc,
        ''' declared above, holds the same kind of coordinates for the node Selezione_Nodo selects
        ''' after an operation.
        ''' </summary>
        Private Sel_Corrente As LibraryStrutture.StrAlb_Gestore = Nothing
        ''' <summary>
        ''' Filled by Selezione from the clicked node and its ancestors before it is copied into
        ''' Sel_Corrente; forced deletions reuse it to choose the node to reselect.
        ''' </summary>
        Private Sel_Utente As LibraryStrutture.StrAlb_Gestore = Nothing
        '
        'INSTRUZIONE RISERVATA---------------------------------------
        Private Const DEFINE_INDICE_PROGETTO As Integer = 0
        'INSTRUZIONE RISERVATA---------------------------------------
        Private TreeCl As TreeView

        'ISTRUZIONI NEW: eseguite all'atto della creazione dell'oggetto
        Public Sub New(ByRef TreeForm As TreeView)
            ' TreeCl keeps the reference to the caller's TreeView, so every later change here
            ' shows in that control; the tree stays empty until CaricaAlbero or InserisciProgetto
            ' adds the root.
            TreeCl = TreeForm
            TreeCl.Nodes.Clear()
        End Sub
        'ISTRUZIONI NEW: eseguite all'atto della creazione dell'oggetto


        'Inizilizzazzione al valore iniziale dell'albero
        Public Sub ClearAlbero()
            ' Removes every node, root included, so the index-based methods fail on
            ' TreeCl.Nodes(0) until a project node is inserted again.
            TreeCl.Nodes.Clear()
        End Sub

        'Operazione di inserimento nell'albero -> InserisciProgetto -> InserisciNodoAlbero (SUB) -LO PUò FARE SOLO IL PROGETTO p1()-
        Public Sub InserisciProgetto(ByVal NomeProgetto As String)
            ' Inserting at position 0 makes the new node the root that DEFINE_INDICE_PROGETTO
            ' addresses; an existing root would be pushed to index 1.
            TreeCl.Nodes.Insert(0, New TreeNode(NomeProgetto))
        End Sub

        'Operazione di inserimento nell'albero -> InserisciZona
        Public Function InserisciZona(ByVal NomeZona As String) As Integer
            ' Appends a zone under the root: the current child count is the index the new node
            ' gets, so with 3 zones present the new one lands at index 3 and 3 is returned. No
            ' count limit is checked here, unlike InserisciElementoAlbero.
            Dim Indice As Integer = TreeCl.Nodes(DEFINE_INDICE_PROGETTO).GetNodeCount(False)
            TreeCl.Nodes(DEFINE_INDICE_PROGETTO).Nodes.Insert(Indice, New TreeNode(NomeZona))
            Return Indice
        End Function

        'Operazione di inserimento nell'albero -> InserisciDivisorio
        Public Function InserisciDivisorio(ByVal NomeDivisorio As String, ByVal NumeroZona As Integer) As Integer
            ' Same append rule one level down: NumeroZona must be an existing zone index under the
            ' root, and the return value is the new divisorio's index inside that zone.
            Dim Indice As Integer = TreeCl.Nodes(DEFINE_INDICE_PROGETTO).Nodes(NumeroZona).GetNodeCount(False)
            TreeCl.Nodes(DEFINE_INDICE_PROGETTO).Nodes(NumeroZona).Nodes.Insert(Indice, New TreeNode(NomeDivisorio))
            Return Indice
        End Function

        'Operazione di inserimento nell'albero -> InserisciComponente
        Public Function InserisciComponente(ByVal NomeComponente As String, ByVal NumeroZona As Integer, ByVal Numerodivisorio As Integer) As Integer
            ' Appends a component under divisorio Numerodivisorio of zone NumeroZona and returns
            ' its index; both parent indices must already exist in the tree.
            Dim Indice As Integer = TreeCl.Nodes(DEFINE_INDICE_PROGETTO).Nodes(NumeroZona).Nodes(Numerodivisorio).GetNodeCount(False)
            TreeCl.Nodes(DEFINE_INDICE_PROGETTO).Nodes(NumeroZona).Nodes(Numerodivisorio).Nodes.Insert(Indice, New TreeNode(NomeComponente))
            Return Indice
        End Function

        'Operazione di inserimento nell'albero -> InserimentoGenerico rispetto al contesto
        Public Function InserisciElementoAlbero(Optional ByVal Livello As Integer = -1, Optional ByVal TipoCoMP As COMPONENTE_TIPO_DLL = COMPONENTE_TIPO_DLL.PARETE) As Boolean
            ' Adds a node after the last existing sibling at the level in Livello, or at
            ' Sel_Corrente.LivelloAzione when Livello is negative. The parent indices in
            ' Sel_Corrente must already be set; the new index is written back into Sel_Corrente,
            ' the tree node is created before the data helper gets the same index and text, and
            ' AftarCanc receives the coordinates to select. A rejected case shows a message and
            ' returns False without refreshing or reselecting.
            Dim NumeroNODO As Integer
            Dim Ritornare As Boolean = False 'Variablie di Ritorno
            ' A Livello of 0 or more overwrites the stored level, so it also applies to later
            ' calls that pass no level.
            If Livello > -1 Then
                Sel_Corrente.LivelloAzione = Livello
            End If
            Select Case Sel_Corrente.LivelloAzione
                Case 3 'Componente attivo
                    ' A component needs project, zone and divisorio indices; its own index is
                    ' replaced below by the append position.
                    If Sel_Corrente.Indice_PROGETTO_Albero > -1 And Sel_Corrente.Indice_ZONA_Albero > -1 And Sel_Corrente.Indice_DIVISORIO_Albero > -1 Then
                        NumeroNODO = TreeCl.Nodes(Sel_Corrente.Indice_PROGETTO_Albero).Nodes(Sel_Corrente.Indice_ZONA_Albero).Nodes(Sel_Corrente.Indice_DIVISORIO_Albero).GetNodeCount(False)
                        ' At most 10 components per divisorio: with indices 0 to 9 taken the count
                        ' is 10 and the insert is refused.
                        If NumeroNODO < 10 Then
                            Sel_Corrente.Indice_COMPONENTE_Albero = NumeroNODO
                            ' The default text is the message found by offsetting 312 by
                            ' ConvTipoC_Form of the component type; NuovoCOMPONENTE gets the same
                            ' text, so tree and data start with one name.
                            TreeCl.Nodes(Sel_Corrente.Indice_PROGETTO_Albero).Nodes(Sel_Corrente.Indice_ZONA_Albero).Nodes(Sel_Corrente.Indice_DIVISORIO_Albero).Nodes.Insert(Sel_Corrente.Indice_COMPONENTE_Albero, New TreeNode(Mes(312 + ConvTipoC_Form(TipoCoMP))))
                            'Globale Necessità: INIZIALMENTE CI SERVIVANO IL PROGETTO, LA ZONA, IL DIVISORIO e il COMPONENTE. Questi sono contenuti sia nella 
                            'variabili AftarCanc sia nella Sel_Corrente
                            AftarCanc = Sel_Corrente
                            NuovoCOMPONENTE(Sel_Corrente, Mes(312 + ConvTipoC_Form(TipoCoMP)), TipoCoMP)
                            Ritornare = True
                        Else
                            MsgBox(Mes(308), vbOKOnly, Mes(50))
                            Exit Function 'EXIT 13
                        End If
                    Else
                        ' Reached when a parent index is unset; the function returns False and
                        ' skips the refresh and reselection.
                        MsgBox(Mes(300), vbOKOnly, Mes(50))
                        Exit Function 'EXIT 10
                    End If

                Case 2 'Divisorio attivo
                    If Sel_Corrente.Indice_PROGETTO_Albero > -1 And Sel_Corrente.Indice_ZONA_Albero > -1 Then
                        NumeroNODO = TreeCl.Nodes(Sel_Corrente.Indice_PROGETTO_Albero).Nodes(Sel_Corrente.Indice_ZONA_Albero).GetNodeCount(False)
                        ' Divisori are limited to 10 per zone, checked the same way as components.
                        If NumeroNODO < 10 Then
                            Sel_Corrente.Indice_DIVISORIO_Albero = NumeroNODO
                            TreeCl.Nodes(Sel_Corrente.Indice_PROGETTO_Albero).Nodes(Sel_Corrente.Indice_ZONA_Albero).Nodes.Insert(Sel_Corrente.Indice_DIVISORIO_Albero, New TreeNode(Mes(311)))
                            'Globale Necessità: INIZIALMENTE CI SERVIVANO IL PROGETTO, LA ZONA, IL DIVISORIO e il COMPONENTE. Questi sono contenuti sia nella 
                            'variabili AftarCanc sia nella Sel_Corrente
                            AftarCanc = Sel_Corrente
                            ' Clearing the component index makes Selezione_Nodo stop at the new
                            ' divisorio instead of descending to a component.
                            AftarCanc.Indice_COMPONENTE_Albero = -1
                            NuovoDIVISORIO(Sel_Corrente.Indice_ZONA_Albero, Sel_Corrente.Indice_DIVISORIO_Albero, Mes(311))
                            Ritornare = True
                        Else
                            MsgBox(Mes(307), vbOKOnly, Mes(50))
                            Exit Function 'EXIT 8
                        End If
                    Else
                        MsgBox(Mes(301), vbOKOnly, Mes(50))
                        Exit Function 'EXIT 9
                    End If

                Case 1 'Zona attiva o dati Edificio Attivo
                    If Sel_Corrente.Indice_PROGETTO_Albero > -1 Then
                        NumeroNODO = TreeCl.Nodes(Sel_Corrente.Indice_PROGETTO_Albero).GetNodeCount(False)
                        ' Zones allow up to 15 under the project, indices 0 to 14.
                        If NumeroNODO < 15 Then
                            Sel_Corrente.Indice_ZONA_Albero = NumeroNODO
                            TreeCl.Nodes(Sel_Corrente.Indice_PROGETTO_Albero).Nodes.Insert(Sel_Corrente.Indice_ZONA_Albero, New TreeNode(Mes(310)))
                            'Globale Necessità: INIZIALMENTE CI SERVIVANO IL PROGETTO, LA ZONA, IL DIVISORIO e il COMPONENTE. Questi sono contenuti sia nella 
                            'variabili AftarCanc sia nella Sel_Corrente
                            AftarCanc = Sel_Corrente
                            ' Both lower indices are cleared so the new zone itself gets selected.
                            AftarCanc.Indice_DIVISORIO_Albero = -1
                            AftarCanc.Indice_COMPONENTE_Albero = -1
                            NuovaZONA(Sel_Corrente.Indice_ZONA_Albero, Mes(310))
                            Ritornare = True
                        Else
                            MsgBox(Mes(306), vbOKOnly, Mes(50))
                            Exit Function 'EXIT 6
                        End If
                    Else
                        MsgBox(Mes(302), vbOKOnly, Mes(50))
                        Exit Function 'EXIT 7
                    End If
                ' Level 0 lands here too, so this method never adds a project node;
                ' InserisciProgetto and CaricaAlbero create it.
                Case Else
                    MsgBox(Mes(303), vbOKOnly, Mes(50)) 'CASO DI ERRORE
                    Exit Function 'EXIT 5
            End Select
            '
            '
            TreeCl.Refresh()
            ' Selects the node recorded in AftarCanc, the one just inserted.
            Selezione_Nodo()
            '
            Return Ritornare
        End Function

        'Operazione di rimozione nell'albero -> EliminaNodoAlbero -> RimuoviNodoAlbero
        Public Sub EliminaElementoAlbero(ByVal ForzaCancellazione As Boolean, Optional ByVal Livello As Integer = -1)
            ' Deletes the node at the chosen level from data and tree. Unless ForzaCancellazione
            ' is True the user must confirm with text Mes(923 + (3 - level)): 923 for a component,
            ' 924 for a divisorio, 925 for a zone. The checks need every index down to the level
            ' set and every index below it negative, so a zone is only deleted while Sel_Corrente
            ' points at the zone itself.
            Dim Ritorno As MsgBoxResult 'Variabile che contiene il valore di ritorno del dialogo
            ' AftarComp keeps the unmodified coordinates for the Remove call and the sibling
            ' count, while AftarCanc is the copy that may move to a neighbour.
            Dim AftarComp As New LibraryStrutture.StrAlb_Gestore
            If Livello > -1 Then
                Sel_Corrente.LivelloAzione = Livello
            End If
            Select Case Sel_Corrente.LivelloAzione
                Case 3 'Componente attivo --OK
                    If Sel_Corrente.Indice_PROGETTO_Albero > -1 And Sel_Corrente.Indice_ZONA_Albero > -1 And Sel_Corrente.Indice_DIVISORIO_Albero > -1 And Sel_Corrente.Indice_COMPONENTE_Albero > -1 Then
                        If ForzaCancellazione = False Then
                            Ritorno = MsgBox(Mes(923 + (3 - Sel_Corrente.LivelloAzione)), MsgBoxStyle.YesNo, Mes(50))
                            If Ritorno <> MsgBoxResult.Yes Then
                                Exit Sub
                            End If
                        End If

                        ' AftarCanc starts as the deleted node's coordinates; the count check
                        ' after the removal may move it to a neighbour.
                        AftarCanc = Sel_Corrente
                        AftarComp = Sel_Corrente
                        ' The data entry is removed before the tree node at the same position, so
                        ' both lists shift the later siblings down by one and their indices stay
                        ' aligned.
                        GSave.Componente_Salvato()
                        Elimia_Componente_da_strutture(AftarCanc.Indice_ZONA_Albero, AftarCanc.Indice_DIVISORIO_Albero, AftarCanc.Indice_COMPONENTE_Albero)
                        GSave.resetEventi()
                        TreeCl.Nodes(AftarComp.Indice_PROGETTO_Albero).Nodes(AftarComp.Indice_ZONA_Albero).Nodes(AftarComp.Indice_DIVISORIO_Albero).Nodes(AftarComp.Indice_COMPONENTE_Albero).Remove()
                        ' The next sibling takes the removed one's place; after the last child the
                        ' one before it is selected, or the parent when none is left.
                        If AftarCanc.Indice_COMPONENTE_Albero = TreeCl.Nodes(AftarComp.Indice_PROGETTO_Albero).Nodes(AftarComp.Indice_ZONA_Albero).Nodes(AftarComp.Indice_DIVISORIO_Albero).GetNodeCount(False) Then AftarCanc.Indice_COMPONENTE_Albero -= 1
                        GSave.resetEventi()
                    Else
                        ' The OkCancel answer is ignored; the Sub exits either way.
                        MsgBox(Mes(304), MsgBoxStyle.OkCancel, Mes(50))
                        Exit Sub 'EXIT 1
                    End If

                Case 2 'Divisorio attivo --OK
                    ' Accepted only while a divisorio, not one of its components, is current,
                    ' shown by a negative component index.
                    If Sel_Corrente.Indice_PROGETTO_Albero > -1 And Sel_Corrente.Indice_ZONA_Albero > -1 And Sel_Corrente.Indice_DIVISORIO_Albero > -1 And Sel_Corrente.Indice_COMPONENTE_Albero < 0 Then
                        If ForzaCancellazione = False Then
                            Ritorno = MsgBox(Mes(923 + (3 - Sel_Corrente.LivelloAzione)), MsgBoxStyle.YesNo, Mes(50))
                            If Ritorno <> MsgBoxResult.Yes Then
                                Exit Sub
                            End If
                        End If
                        AftarCanc = Sel_Corrente
                        AftarComp = Sel_Corrente
                        GSave.Divisorio_Salvato()
                        Elimia_Divisorio_da_strutture(AftarCanc.Indice_ZONA_Albero, AftarCanc.Indice_DIVISORIO_Albero)
                        GSave.resetEventi()
                        TreeCl.Nodes(AftarComp.Indice_PROGETTO_Albero).Nodes(AftarComp.Indice_ZONA_Albero).Nodes(AftarComp.Indice_DIVISORIO_Albero).Remove()
                        ' Deleting the last divisorio moves the selection to the previous one;
                        ' example: divisori 0 to 2, delete 2, the count becomes 2 and the index 1.
                        ' With none left the index is -1 and Selezione_Nodo falls back to the
                        ' zone.
                        If AftarCanc.Indice_DIVISORIO_Albero = TreeCl.Nodes(AftarComp.Indice_PROGETTO_Albero).Nodes(AftarComp.Indice_ZONA_Albero).GetNodeCount(False) Then AftarCanc.Indice_DIVISORIO_Albero -= 1
                    Else
                        MsgBox(Mes(300), MsgBoxStyle.OkCancel, Mes(50))
                        Exit Sub 'EXIT 3
                    End If
                Case 1 'Zona attiva-dato edificio attivo  --OK
                    If Sel_Corrente.Indice_PROGETTO_Albero > -1 And Sel_Corrente.Indice_ZONA_Albero > -1 And Sel_Corrente.Indice_DIVISORIO_Albero < 0 And Sel_Corrente.Indice_COMPONENTE_Albero < 0 Then
                        If ForzaCancellazione = False Then
                            Ritorno = MsgBox(Mes(923 + (3 - Sel_Corrente.LivelloAzione)), MsgBoxStyle.YesNo, Mes(50))
                            If Ritorno <> MsgBoxResult.Yes Then
                                Exit Sub
                            End If
                        End If
                        AftarCanc = Sel_Corrente
                        AftarComp = Sel_Corrente
                        GSave.Zona_Salvata()
                        Elimia_Zona_da_strutture(AftarCanc.Indice_ZONA_Albero)
                        GSave.resetEventi()
                        TreeCl.Nodes(AftarComp.Indice_PROGETTO_Albero).Nodes(AftarComp.Indice_ZONA_Albero).Remove()
                        ' Same neighbour rule for zones; deleting the only zone leaves -1 and the
                        ' project root is selected.
                        If AftarCanc.Indice_ZONA_Albero = TreeCl.Nodes(AftarComp.Indice_PROGETTO_Albero).GetNodeCount(False) Then AftarCanc.Indice_ZONA_Albero -= 1
                    Else
                        MsgBox(Mes(301), MsgBoxStyle.OkCancel, Mes(50))
                        Exit Sub 'EXIT 4
                    End If
                ' The project is removed without a confirmation, and neither the data helpers nor
                ' AftarCanc are touched.
                Case 0 'PROGETTO attivo
                    If Sel_Corrente.Indice_PROGETTO_Albero > -1 Then
                        GSave.resetEventi()
                        TreeCl.Nodes(Sel_Corrente.Indice_PROGETTO_Albero).Remove()
                    Else
                        MsgBox(Mes(302), MsgBoxStyle.OkCancel, Mes(50))
                        Exit Sub 'EXIT 5
                    End If
                Case Else
                    MsgBox(Mes(303), MsgBoxStyle.OkCancel, Mes(50))
                    Exit Sub 'EXIT 6
            End Select
            ' SalvaProgetto runs only on paths that reached a removal; every rejected or cancelled
            ' path has already left the Sub.
            SalvaProgetto()
            If ForzaCancellazione Then
                ' A forced deletion reselects the coordinates of the user's last click instead of
                ' the neighbour worked out above.
                AftarCanc = Sel_Utente
            End If
            '
            TreeCl.Refresh()
            Selezione_Nodo()
            '
        End Sub

        'Operazione di salvataggio nell'albero -> SalvaNodoAlbero
        Public Sub SalvaElementoAlbero(Optional ByVal Livello As Integer = -1)
            ' Calls the matching Salva_*_IN_strutture helper for Sel_Corrente's indices, then
            ' renames the tree node to the first 30 characters of the saved name, so a
            ' 42-character name shows only its first 30. The level checks match those of deletion.
            ' At the project level the form is read through Get_Tutti_Dati_Edificio and the name
            ' comes from STR_DatiE.NomeEdificio.
            Dim Testo As String = ""
            If Livello > -1 Then
                Sel_Corrente.LivelloAzione = Livello
            End If
            Select Case Sel_Corrente.LivelloAzione
                Case 3 'Componente attivo--OK
                    If Sel_Corrente.Indice_PROGETTO_Albero > -1 And Sel_Corrente.Indice_ZONA_Albero > -1 And Sel_Corrente.Indice_DIVISORIO_Albero > -1 And Sel_Corrente.Indice_COMPONENTE_Albero > -1 Then
                        Salva_Componente_IN_strutture(Sel_Corrente.Indice_ZONA_Albero, Sel_Corrente.Indice_DIVISORIO_Albero, Sel_Corrente.Indice_COMPONENTE_Albero)
                        AftarCanc = Sel_Corrente
                        ' The text is read from ComponenteTemporaneo after
                        ' Salva_Componente_IN_strutture has run.
                        TreeCl.Nodes(Sel_Corrente.Indice_PROGETTO_Albero).Nodes(Sel_Corrente.Indice_ZONA_Albero).Nodes(Sel_Corrente.Indice_DIVISORIO_Albero).Nodes(Sel_Corrente.Indice_COMPONENTE_Albero).Text = Mid(ComponenteTemporaneo.NomeComponente, 1, 30)
                    Else
                        MsgBox(Mes(304), MsgBoxStyle.OkCancel, Mes(50))
                        Exit Sub
                    End If
                Case 2 'Divisorio attivo--OK
                    If Sel_Corrente.Indice_PROGETTO_Albero > -1 And Sel_Corrente.Indice_ZONA_Albero > -1 And Sel_Corrente.Indice_DIVISORIO_Albero > -1 And Sel_Corrente.Indice_COMPONENTE_Albero < 0 Then
                        Salva_Divisorio_IN_strutture(Sel_Corrente.Indice_ZONA_Albero, Sel_Corrente.Indice_DIVISORIO_Albero)
                        TreeCl.Nodes(Sel_Corrente.Indice_PROGETTO_Albero).Nodes(Sel_Corrente.Indice_ZONA_Albero).Nodes(Sel_Corrente.Indice_DIVISORIO_Albero).Text = Mid(DivisorioTemporaneo.NomeDivisorio, 1, 30)
                        '
                        AftarCanc = Sel_Corrente
                        ' Lower index cleared so the reselection lands on the divisorio.
                        AftarCanc.Indice_COMPONENTE_Albero = -1
                    Else
                        MsgBox(Mes(300), MsgBoxStyle.OkCancel, Mes(50))
                        Exit Sub
                    End If
                Case 1 'Zona attiva-Dato Edificio attivo--OK
                    If Sel_Corrente.Indice_PROGETTO_Albero > -1 And Sel_Corrente.Indice_ZONA_Albero > -1 And Sel_Corrente.Indice_DIVISORIO_Albero < 0 And Sel_Corrente.Indice_COMPONENTE_Albero < 0 Then
                        Salva_Zona_IN_strutture(Sel_Corrente.Indice_ZONA_Albero)
                        TreeCl.Nodes(Sel_Corrente.Indice_PROGETTO_Albero).Nodes(Sel_Corrente.Indice_ZONA_Albero).Text = Mid(ZonaTemporanea.NomeZona, 1, 30)
                        AftarCanc = Sel_Corrente
                        AftarCanc.Indice_DIVISORIO_Albero = -1
                        AftarCanc.Indice_COMPONENTE_Albero = -1
                    Else
                        MsgBox(Mes(301), MsgBoxStyle.OkCancel, Mes(50))
                        Exit Sub
                    End If
                ' AftarCanc is left unchanged on this path, so the reselection goes to whatever
                ' node it last held.
                Case 0 'Progetto iconico attivo--OK   
                    If Sel_Corrente.Indice_PROGETTO_Albero > -1 Then
                        Get_Tutti_Dati_Edificio(FormMain)
                        GSave.Progetto_Salvato()
                        TreeCl.Nodes(Sel_Corrente.Indice_PROGETTO_Albero).Text = Mid(STR_DatiE.NomeEdificio, 1, 30) 'Dal Momento che il progetto è unico e sempre primo in lista quindi molto probabilmente sarà 0
                    Else
                        MsgBox(Mes(302), MsgBoxStyle.OkCancel, Mes(50))
                        Exit Sub
                    End If
                Case Else 'CASO DI ERRORE
                    MsgBox(Mes(303), MsgBoxStyle.OkCancel, Mes(50))
                    Exit Sub
            End Select
            SalvaProgetto()

            ' Selezione raises NoSelezioneAutomatica on the outgoing Sel_Corrente before calling
            ' GSave.DevoSalvare, so a save made during that call does not reselect the old node.
            If Sel_Corrente.NoSelezioneAutomatica = False Then
                Selezione_Nodo()
            End If
            TreeCl.Refresh()
        End Sub

        'Funzione che copia o dati: per ora solo il nome dello stesso livello 3 e 2 di appartenenza
        Public Function CopiaElementoAlbero(Optional ByVal Livello As Integer = -1) As Boolean
            '-----------------------------------------------------------------------------------------------
            Dim ritornare As Boolean = False

            ' Hands the current coordinates to CreaCopia for a component, divisorio or zone,
            ' leaving the tree unchanged. Index checks match deletion, the project level is
            ' rejected, and the result is True only when CreaCopia was called. AftarCanc is also
            ' set, though nothing is reselected here.
            If Livello > -1 Then
                Sel_Corrente.LivelloAzione = Livello
            End If
            Select Case Sel_Corrente.LivelloAzione
                Case 3 'Componente attivo--OK
                    If Sel_Corrente.Indice_PROGETTO_Albero > -1 And Sel_Corrente.Indice_ZONA_Albero > -1 And Sel_Corrente.Indice_DIVISORIO_Albero > -1 And Sel_Corrente.Indice_COMPONENTE_Albero > -1 Then
                        AftarCanc = Sel_Corrente
                        CreaCopia(AftarCanc)
                        ritornare = True
                    Else
                        MsgBox(Mes(299), MsgBoxStyle.OkCancel, Mes(50))
                    End If
                Case 2 'Divisorio attivo--OK
                    If Sel_Corrente.Indice_PROGETTO_Albero > -1 And Sel_Corrente.Indice_ZONA_Albero > -1 And Sel_Corrente.Indice_DIVISORIO_Albero > -1 And Sel_Corrente.Indice_COMPONENTE_Albero < 0 Then
                        AftarCanc = Sel_Corrente
                        CreaCopia(AftarCanc)
                        ritornare = True
                    Else
                        MsgBox(Mes(300), MsgBoxStyle.OkCancel, Mes(50))
                    End If
                Case 1 'Zona attiva-Dato Edificio attivo--OK
                    If Sel_Corrente.Indice_PROGETTO_Albero > -1 And Sel_Corrente.Indice_ZONA_Albero > -1 And Sel_Corrente.Indice_DIVISORIO_Albero < 0 And Sel_Corrente.Indice_COMPONENTE_Albero < 0 Then
                        AftarCanc = Sel_Corrente
                        CreaCopia(AftarCanc)
                        ritornare = True
                    Else
                        MsgBox(Mes(301), MsgBoxStyle.OkCancel, Mes(50))
                    End If
                Case Else
                    MsgBox(Mes(303), MsgBoxStyle.OkCancel, Mes(50))
            End Select
            Return ritornare
        End Function

        'Funzione che incolla e salva/carica i dati: per ora solo il nome dello stesso livello 3 e 2 di appartenenza
        Public Function IncollaElementoAlbero(Optional ByVal Livello As Integer = -1) As Boolean
            ' Appends a pasted element after the last sibling, with the parent checks and the 10,
            ' 10 and 15 limits of InserisciElementoAlbero. A True result from DammyNomeZDCE stops
            ' the paste with a message before any index changes. After InsertCOMPONENTE,
            ' InsertDIVISORIO or InsertZONA the whole tree is rebuilt from VettoreZone and
            ' AftarCanc's node is selected.
            Dim NumeroNODO As Integer
            Dim Ritornare As Boolean = False 'Variabili di Ritorno
            Dim NomeDammy As String = ""
            Dim TestoNodo As String = ""
            If Livello > -1 Then
                Sel_Corrente.LivelloAzione = Livello
            End If
            Select Case Sel_Corrente.LivelloAzione
                Case 3 'Componente attivo
                    If Sel_Corrente.Indice_PROGETTO_Albero > -1 And Sel_Corrente.Indice_ZONA_Albero > -1 And Sel_Corrente.Indice_DIVISORIO_Albero > -1 Then
                        If DammyNomeZDCE(NomeDammy, Sel_Corrente.LivelloAzione) Then
                            MsgBox(Mes(299) & Mes(315), vbOKOnly, Mes(50))
                            Exit Function 'EXIT 14
                        End If
                        NumeroNODO = TreeCl.Nodes(Sel_Corrente.Indice_PROGETTO_Albero).Nodes(Sel_Corrente.Indice_ZONA_Albero).Nodes(Sel_Corrente.Indice_DIVISORIO_Albero).GetNodeCount(False)
                        If NumeroNODO < 10 Then
                            ' The new index goes into Sel_Corrente and AftarCanc before the
                            ' insert, so the data call and the later reselection both use it.
                            Sel_Corrente.Indice_COMPONENTE_Albero = NumeroNODO
                            AftarCanc = Sel_Corrente
                            ' A node is added with the text in TestoNodo only when the insert
                            ' returns 0; Ritornare becomes True either way.
                            If InsertCOMPONENTE(Sel_Corrente.Indice_ZONA_Albero, Sel_Corrente.Indice_DIVISORIO_Albero, Sel_Corrente.Indice_COMPONENTE_Albero, TestoNodo) = 0 Then
                                TreeCl.Nodes(Sel_Corrente.Indice_PROGETTO_Albero).Nodes(Sel_Corrente.Indice_ZONA_Albero).Nodes(Sel_Corrente.Indice_DIVISORIO_Albero).Nodes.Insert(Sel_Corrente.Indice_COMPONENTE_Albero, New TreeNode(TestoNodo))
                            End If
                            Ritornare = True
                        Else
                            MsgBox(Mes(308), vbOKOnly, Mes(50))
                            Exit Function 'EXIT 13
                        End If
                    Else
                        MsgBox(Mes(300), vbOKOnly, Mes(50))
                        Exit Function 'EXIT 10
                    End If

                Case 2 'Divisorio attivo
                    If Sel_Corrente.Indice_PROGETTO_Albero > -1 And Sel_Corrente.Indice_ZONA_Albero > -1 Then
                        If DammyNomeZDCE(NomeDammy, Sel_Corrente.LivelloAzione) Then
                            MsgBox(Mes(300) & Mes(315), vbOKOnly, Mes(50))
                            Exit Function 'EXIT 14
                        End If
                        NumeroNODO = TreeCl.Nodes(Sel_Corrente.Indice_PROGETTO_Albero).Nodes(Sel_Corrente.Indice_ZONA_Albero).GetNodeCount(False)
                        If NumeroNODO < 10 Then
                            Sel_Corrente.Indice_DIVISORIO_Albero = NumeroNODO
                            AftarCanc = Sel_Corrente
                            AftarCanc.Indice_COMPONENTE_Albero = -1
                            If InsertDIVISORIO(Sel_Corrente.Indice_ZONA_Albero, Sel_Corrente.Indice_DIVISORIO_Albero, TestoNodo) = 0 Then
                                TreeCl.Nodes(Sel_Corrente.Indice_PROGETTO_Albero).Nodes(Sel_Corrente.Indice_ZONA_Albero).Nodes.Insert(Sel_Corrente.Indice_DIVISORIO_Albero, New TreeNode(TestoNodo))
                            End If
                            Ritornare = True
                        Else
                            MsgBox(Mes(307), vbOKOnly, Mes(50))
                            Exit Function 'EXIT 8
                        End If
                    Else
                        MsgBox(Mes(301), vbOKCancel, Mes(50))

                        Exit Function 'EXIT 9
                    End If

                Case 1 'Zona attiva-dato edificio attivo
                    If Sel_Corrente.Indice_PROGETTO_Albero > -1 Then
                        If DammyNomeZDCE(NomeDammy, Sel_Corrente.LivelloAzione) Then
                            MsgBox(Mes(301) & Mes(315), vbOKOnly, Mes(50))
                            Exit Function 'EXIT 14
                        End If
                        NumeroNODO = TreeCl.Nodes(Sel_Corrente.Indice_PROGETTO_Albero).GetNodeCount(False)
                        If NumeroNODO < 15 Then
                            Sel_Corrente.Indice_ZONA_Albero = NumeroNODO
                            AftarCanc = Sel_Corrente
                            AftarCanc.Indice_DIVISORIO_Albero = -1
                            AftarCanc.Indice_COMPONENTE_Albero = -1
                            If InsertZONA(Sel_Corrente.Indice_ZONA_Albero, TestoNodo) = 0 Then
                                TreeCl.Nodes(Sel_Corrente.Indice_PROGETTO_Albero).Nodes.Insert(Sel_Corrente.Indice_ZONA_Albero, New TreeNode(TestoNodo))
                            End If
                            Ritornare = True
                        Else
                            MsgBox(Mes(306), vbOKOnly, Mes(50))
                            Exit Function 'EXIT 6
                        End If
                    Else
                        MsgBox(Mes(302), vbOKCancel, Mes(50))
                        Exit Function 'EXIT 7
                    End If
                Case Else
                    MsgBox(Mes(303), vbOKCancel, Mes(50))
                    Exit Function 'EXIT 5
            End Select
            '
            RicaricaVettoreZoneINAlbero()
            Selezione_Nodo()
            '
            TreeCl.Refresh()
            Return Ritornare
        End Function
        'Operazione di inserimento nell'albero -> CaricaAlbero
        Public Sub CaricaAlbero()
            ' Rebuilds the tree from scratch: the root from STR_DatiE.NomeEdificio, then every
            ' zone, divisorio and component in vector order, so tree indices equal vector
            ' positions. Vectors that are Nothing are skipped and no count limit is applied.
            TreeCl.Nodes.Clear()
            InserisciProgetto(STR_DatiE.NomeEdificio)
            Dim DammyCOMPONENTE As EComponente
            Dim DammyDivisorio As EDivisorio
            Dim DammyZona As EZona
            Dim DammyNumeroComponente As Integer
            Dim DammyNumeroDivisorio As Integer
            Dim DammyNumeroZona As Integer
            Dim indice As Integer
            Dim indice2 As Integer
            Dim indice3 As Integer

            For indice3 = 0 To VettoreZone.Count - 1
                DammyZona = VettoreZone(indice3)
                DammyNumeroZona = InserisciZona(DammyZona.NomeZona)
                If DammyZona.VettoreDivisori IsNot Nothing Then
                    For indice = 0 To DammyZona.VettoreDivisori.Count - 1
                        DammyDivisorio = DammyZona.VettoreDivisori(indice)
                        ' Raises CodiceAssolutoDivisori to the largest CodiceAssoluto seen and
                        ' never lowers it: starting at 5 with divisori coded 4, 9 and 7, it ends
                        ' at 9.
                        If CodiceAssolutoDivisori < DammyDivisorio.CodiceAssoluto Then
                            CodiceAssolutoDivisori = DammyDivisorio.CodiceAssoluto 'Eliminabile col passare del tempo
                        End If
                        DammyNumeroDivisorio = InserisciDivisorio(DammyDivisorio.NomeDivisorio, DammyNumeroZona)
                        If DammyDivisorio.VettoreComponenti IsNot Nothing Then
                            For indice2 = 0 To DammyDivisorio.VettoreComponenti.Count - 1
                                DammyCOMPONENTE = DammyDivisorio.VettoreComponenti(indice2)
                                DammyNumeroComponente = InserisciComponente(DammyCOMPONENTE.NomeComponente, DammyNumeroZona, DammyNumeroDivisorio)
                            Next
                        End If
                    Next
                End If
            Next
            'Settatggio delle variabili che si usano interactive al livello 3 quindi COMPONENTE, essendo che quella è la funzione e posisizone dove
            'Viene caricato l'Albero'
            AftarCanc.LivelloAzione = 0
            ' AftarCanc points at the root with every lower index -1, so Selezione_Nodo selects
            ' the project once loading ends.
            AftarCanc.Indice_PROGETTO_Albero = 0
            AftarCanc.Indice_ZONA_Albero = -1
            AftarCanc.Indice_DIVISORIO_Albero = -1
            AftarCanc.Indice_COMPONENTE_Albero = -1
            '
            TreeCl.ExpandAll()
            Selezione_Nodo()
        End Sub
        ''' <summary>
        ''' Same rebuild as CaricaAlbero but without the CodiceAssoluto update, the AftarCanc reset
        ''' or a selection; the caller selects a node itself, as IncollaElementoAlbero does.
        ''' </summary>
        Public Sub RicaricaVettoreZoneINAlbero()
            TreeCl.Nodes.Clear()
            InserisciProgetto(STR_DatiE.NomeEdificio)
            Dim DammyCOMPONENTE As EComponente
            Dim DammyDivisorio As EDivisorio
            Dim DammyZona As EZona
            Dim DammyNumeroComponente As Integer
            Dim DammyNumeroDivisorio As Integer
            Dim DammyNumeroZona As Integer
            Dim indice As Integer
            Dim indice2 As Integer
            Dim indice3 As Integer

            For indice3 = 0 To VettoreZone.Count - 1
                DammyZona = VettoreZone(indice3)
                DammyNumeroZona = InserisciZona(DammyZona.NomeZona)
                If DammyZona.VettoreDivisori IsNot Nothing Then
                    For indice = 0 To DammyZona.VettoreDivisori.Count - 1
                        DammyDivisorio = DammyZona.VettoreDivisori(indice)
                        DammyNumeroDivisorio = InserisciDivisorio(DammyDivisorio.NomeDivisorio, DammyNumeroZona)
                        If DammyDivisorio.VettoreComponenti IsNot Nothing Then
                            For indice2 = 0 To DammyDivisorio.VettoreComponenti.Count - 1
                                DammyCOMPONENTE = DammyDivisorio.VettoreComponenti(indice2)
                                DammyNumeroComponente = InserisciComponente(DammyCOMPONENTE.NomeComponente, DammyNumeroZona, DammyNumeroDivisorio)
                            Next
                        End If
                    Next
                End If
            Next

            TreeCl.ExpandAll()
        End Sub

        'Funzione che viene eseguita ogni qualmolte si seleziona un nodo
        Public Sub Selezione(ByVal e As TreeViewEventArgs)
            ' e.Node.Level gives the depth and each Parent step gives an ancestor's Index, so the
            ' third component of divisorio 1 in zone 4 yields project 0, zone 4, divisorio 1,
            ' component 2. An exception inside the Try sets Sel_Utente's level to -1 and leaves
            ' Sel_Corrente untouched.
            Sel_Utente.LivelloAzione = e.Node.Level

            Try
                Select Case Sel_Utente.LivelloAzione
                    Case 3
                        Sel_Utente.Indice_COMPONENTE_Albero = e.Node.Index
                        Sel_Utente.Indice_DIVISORIO_Albero = e.Node.Parent.Index
                        Sel_Utente.Indice_ZONA_Albero = e.Node.Parent.Parent.Index
                        Sel_Utente.Indice_PROGETTO_Albero = e.Node.Parent.Parent.Parent.Index
                    Case 2
                        Sel_Utente.Indice_COMPONENTE_Albero = -1
                        Sel_Utente.Indice_DIVISORIO_Albero = e.Node.Index
                        Sel_Utente.Indice_ZONA_Albero = e.Node.Parent.Index
                        Sel_Utente.Indice_PROGETTO_Albero = e.Node.Parent.Parent.Index
                    Case 1
                        Sel_Utente.Indice_COMPONENTE_Albero = -1
                        Sel_Utente.Indice_DIVISORIO_Albero = -1
                        Sel_Utente.Indice_ZONA_Albero = e.Node.Index
                        Sel_Utente.Indice_PROGETTO_Albero = e.Node.Parent.Index
                    Case 0
                        Sel_Utente.Indice_COMPONENTE_Albero = -1
                        Sel_Utente.Indice_DIVISORIO_Albero = -1
                        Sel_Utente.Indice_ZONA_Albero = -1
                        Sel_Utente.Indice_PROGETTO_Albero = e.Node.Index
                    Case -1
                        Exit Sub
                End Select
            Catch
                Sel_Utente.LivelloAzione = -1
                Exit Sub
            End Try
            ' The outgoing selection is flagged first, GSave.DevoSalvare runs while Sel_Corrente
            ' still holds the old coordinates, and only then is the new selection installed with
            ' its flag cleared.
            Sel_Corrente.NoSelezioneAutomatica = True
            GSave.DevoSalvare(False)
            Sel_Utente.NoSelezioneAutomatica = False
            Sel_Corrente = Sel_Utente

            ' The temporaries are loaded for the new coordinates before a panel is filled from
            ' them.
            Load_PerCorso()
            Select Case Sel_Corrente.LivelloAzione
                ' One panel per level is shown: Panel3 for components, Panel2 for divisori, Panel1
                ' for zones and Panel4 for the project, each filled before
                ' GSave.resetEventiDOPOSelezione.
                Case 3
                    FormMain.Panel1.Visible = False
                    FormMain.Panel2.Visible = False
                    FormMain.Panel3.Visible = True
                    FormMain.Panel4.Visible = False
                    Set_Data_To_Panel3(FormMain, ComponenteTemporaneo, 0)
                    GSave.resetEventiDOPOSelezione()
                Case 2
                    FormMain.Panel1.Visible = False
                    FormMain.Panel2.Visible = True
                    FormMain.Panel3.Visible = False
                    FormMain.Panel4.Visible = False
                    Set_Data_To_Panel2(FormMain, DivisorioTemporaneo)
                    GSave.resetEventiDOPOSelezione()
                Case 1
                    FormMain.Panel1.Visible = True
                    FormMain.Panel2.Visible = False
                    FormMain.Panel3.Visible = False
                    FormMain.Panel4.Visible = False
                    Set_Data_To_Panel1(FormMain, ZonaTemporanea)
                    GSave.resetEventiDOPOSelezione()
                Case 0
                    FormMain.Panel1.Visible = False
                    FormMain.Panel2.Visible = False
                    FormMain.Panel3.Visible = False
                    FormMain.Panel4.Visible = True
                    Set_Tutti_Dati_Edificio(FormMain)
                    GSave.resetEventiDOPOSelezione()
            End Select
        End Sub

        'INSICME CONTRO: QUANDO C'è AL UNA ZONA O DIVISORIO CHE NON SI VORREBBE CARICARE
        'Dalla Selzione dell'albero, carica i dati
        Private Sub Load_PerCorso()
            ' Copies the zone, divisorio and component at Sel_Corrente's indices from VettoreZone
            ' into ZonaTemporanea, DivisorioTemporaneo and ComponenteTemporaneo. Each is read only
            ' when its index is 0 or more, so at a higher level the deeper temporaries keep their
            ' previous contents. The divisorio and component lookups also need a valid zone index.
            Dim DItemp As EDivisorio
            Dim ZTtemp As EZona
            If (Sel_Corrente.Indice_ZONA_Albero > -1) Then
                ZonaTemporanea = VettoreZone(Sel_Corrente.Indice_ZONA_Albero)
            End If
            If (Sel_Corrente.Indice_DIVISORIO_Albero > -1) Then
                ZTtemp = VettoreZone(Sel_Corrente.Indice_ZONA_Albero)
                DivisorioTemporaneo = ZTtemp.VettoreDivisori(Sel_Corrente.Indice_DIVISORIO_Albero)
            End If
            If (Sel_Corrente.Indice_COMPONENTE_Albero > -1) Then
                ZTtemp = VettoreZone(Sel_Corrente.Indice_ZONA_Albero)
                DItemp = ZTtemp.VettoreDivisori(Sel_Corrente.Indice_DIVISORIO_Albero)
                ComponenteTemporaneo = DItemp.VettoreComponenti(Sel_Corrente.Indice_COMPONENTE_Albero)
            End If
        End Sub

        ''' <summary>
        ''' Selects the deepest node AftarCanc names, checking zone, then divisorio, then component;
        ''' the first negative index stops the descent, so project 0, zone 2, divisorio -1,
        ''' component 5 selects zone 2. LivelloAzione is not consulted, and every index used must
        ''' exist in the tree.
        ''' </summary>
        Public Sub Selezione_Nodo()
            If AftarCanc.Indice_ZONA_Albero > -1 Then
                If AftarCanc.Indice_DIVISORIO_Albero > -1 Then
                    If AftarCanc.Indice_COMPONENTE_Albero > -1 Then
                        TreeCl.SelectedNode = TreeCl.Nodes(AftarCanc.Indice_PROGETTO_Albero).Nodes(AftarCanc.Indice_ZONA_Albero).Nodes(AftarCanc.Indice_DIVISORIO_Albero).Nodes(AftarCanc.Indice_COMPONENTE_Albero)
                    Else
                        TreeCl.SelectedNode = TreeCl.Nodes(AftarCanc.Indice_PROGETTO_Albero).Nodes(AftarCanc.Indice_ZONA_Albero).Nodes(AftarCanc.Indice_DIVISORIO_Albero)
                    End If
                Else
                    TreeCl.SelectedNode = TreeCl.Nodes(AftarCanc.Indice_PROGETTO_Albero).Nodes(AftarCanc.Indice_ZONA_Albero)
                End If
            Else
                TreeCl.SelectedNode = TreeCl.Nodes(AftarCanc.Indice_PROGETTO_Albero)
            End If
        End Sub

        ''' <summary>
        ''' Lists zone names in VettoreZone order, so a combo index equals a zone index;
        ''' SelectedIndex -1 leaves nothing chosen.
        ''' </summary>
        Public Sub LoadCB_Zone(ByVal CBX As ComboBox)
            CBX.Items.Clear()
            Dim DItemp As EZona
            For IndiceZona As Integer = 0 To VettoreZone.Count - 1
                DItemp = VettoreZone(IndiceZona)
                CBX.Items.Add(DItemp.NomeZona)
            Next
            CBX.SelectedIndex = -1
        End Sub

        ''' <summary>
        ''' Fills the combo by Tipo: INTERNO_INTERNO lists every zone, INTERNO_ESTERNO and
        ''' INTERNO_TERRENO a single Mes(18) entry, and other values leave it empty. A negative
        ''' indice is replaced by the current zone index.
        ''' </summary>
        Public Sub LoadCB_ZoneMenoME(ByRef CBX As ComboBox, ByVal Tipo As DIVISORIO_INTERNO_VERSO, Optional ByVal indice As Integer = -1)
            Dim ZT As EZona
            CBX.Items.Clear()
            If indice = -1 Then
                indice = Sel_Corrente.Indice_ZONA_Albero
            End If
            Select Case Tipo
                Case DIVISORIO_INTERNO_VERSO.INTERNO_INTERNO
                    For IndiceZona As Integer = 0 To VettoreZone.Count - 1
                        ZT = VettoreZone(IndiceZona)
                        CBX.Items.Add(ZT.NomeZona)
                    Next
                Case DIVISORIO_INTERNO_VERSO.INTERNO_ESTERNO
                    CBX.Items.Add(Mes(18))
                Case DIVISORIO_INTERNO_VERSO.INTERNO_TERRENO
                    CBX.Items.Add(Mes(18))
                Case Else
            End Select
            ' Selecting index 0 throws on an empty combo; the exception is swallowed and the combo
            ' keeps no selection.
            Try
                CBX.SelectedIndex = 0
            Catch
            End Try
        End Sub
        'Funzione dammi Indice, Zona da catalogo. Utilizzata quando si deve selezionare un componente per la Modifica/Creazione 
        Public Function DammyIndiceZonab(ByVal CBX As ComboBox, ByVal Tipo As DIVISORIO_INTERNO_VERSO) As Integer
            ' Turns the combo choice back into an index: for INTERNO_INTERNO the first zone whose
            ' name equals the selected text, so of two zones with one name the earlier is
            ' returned. The other two types return 0, and a missing match or any other Tipo
            ' returns -1.
            Dim ZT As EZona
            Dim DammyString As String = CBX.SelectedItem
            Select Case Tipo
                Case DIVISORIO_INTERNO_VERSO.INTERNO_INTERNO
                    For IndiceZona As Integer = 0 To VettoreZone.Count - 1
                        ZT = VettoreZone(IndiceZona)
                        If DammyString = ZT.NomeZona Then
                            Return IndiceZona
                        End If
                    Next
                Case DIVISORIO_INTERNO_VERSO.INTERNO_ESTERNO
                    Return 0
                Case DIVISORIO_INTERNO_VERSO.INTERNO_TERRENO
                    Return 0
                Case Else
            End Select
            Return -1
        End Function


        ''' <summary>
        ''' Shows the zone at Indice for INTERNO_INTERNO, falling back to zone 0 when Indice is
        ''' negative, which needs at least one zone; the other two types show the Mes(18) text that
        ''' LoadCB_ZoneMenoME lists.
        ''' </summary>
        Public Sub SetZonaCBZB(ByRef CBX As ComboBox, ByVal Indice As Integer, ByVal Tipo As DIVISORIO_INTERNO_VERSO)
            Dim ZT As EZona
            Select Case Tipo
                Case DIVISORIO_INTERNO_VERSO.INTERNO_INTERNO
                    If Indice > -1 Then
                        ZT = VettoreZone(Indice)
                        CBX.Text = ZT.NomeZona
                    Else
                        Indice = 0
                        ZT = VettoreZone(Indice)
                        CBX.Text = ZT.NomeZona
                    End If
                Case DIVISORIO_INTERNO_VERSO.INTERNO_ESTERNO
                    CBX.Text = Mes(18)
                Case DIVISORIO_INTERNO_VERSO.INTERNO_TERRENO
                    CBX.Text = Mes(18)
                Case Else
            End Select
        End Sub

        'Funzione dammi Coordinate Albero
        Public Sub DammyCoordinate(ByRef Coord As LibraryStrutture.StrAlb_Gestore)
            ' Passes out the coordinates the editing commands currently act on.
            Coord = Sel_Corrente
        End Sub

    End Class

End Module
