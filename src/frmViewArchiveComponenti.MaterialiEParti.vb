' Deletes or looks up layers that use a given material across the wall and door/window layer
' tables, and edits or reorders the layers of the selected component. eliminaMaterialeComponenti
' and presenzaMaterialeComponenti remove the material-source filters so that Find searches every
' row, then call filtraVisualizzaMateriali at the end. The gSelCatComp category decides whether
' the wall or the door/window binding sources are used. After its layer data changes, a component
' is passed to coerenzaPareti or coerenzaPorteFinestre, or its COERENZA_MAT is set to
' CDM_NonCoerenti.
Imports BEES.FormUtil
Imports BEES.CalcoloBEES
Imports System.Exception

Partial Public Class frmViewArchiveComponenti
    Inherits System.Windows.Forms.Form


    Public Sub eliminaMaterialeComponenti(ByVal IDmateriale As Integer)
        'Verifico se il record materiale è usato in qualche strato parete/porta
        Dim idComponente As Integer
        Dim idComponentePrec As Integer
        ' Holds the IDs of the layers that sit after the deleted one in the same component; it
        ' stores IDs rather than list indexes because RemoveAt shifts the indexes.
        Dim listaIDmatConsecutivo() As Integer
        Dim posRecMat As Integer
        Dim idRecord As Integer
        Dim nextRowIndex As Integer
        Dim rowIndex As Integer
        Dim nextposrecmat As Integer
        Dim posRecComp As Integer

        ' Without a filter, Find searches every wall layer and not only the rows currently shown.
        TcParetiMaterialiBindingSource.RemoveFilter()

        posRecMat = TcParetiMaterialiBindingSource.Find("ID_MATERIALI", IDmateriale)
        ' Each pass deletes one matching row and searches again, so the loop ends when no wall
        ' layer references the material.
        While posRecMat >= 0
            ' Position of the layer about to be deleted; only layers of the same component above
            ' this position are renumbered.
            nextposrecmat = CType(TcParetiMaterialiBindingSource.List(posRecMat).Row.Item("POSIZIONE"), Integer)

            ' The owning wall is located before the delete, so coerenzaPareti later receives its
            ' row even after the layer is gone.
            posRecComp = TbParetiBindingSource.Find("ID", TcParetiMaterialiBindingSource.List(posRecMat).Row.Item("ID_COMPONENTI"))
            idComponente = CInt(TcParetiMaterialiBindingSource.List(posRecMat).Row.Item("ID_COMPONENTI"))

            nextRowIndex = 0
            ReDim listaIDmatConsecutivo(0)
            ' Scans all rows for layers of the same component that lie deeper than the deleted
            ' layer. Example: layers at positions 1, 2, 3 and 4, deleting 2, collects the IDs of
            ' the rows at 3 and 4.
            For rowIndex = 0 To TcParetiMaterialiBindingSource.List.Count - 1
                If CInt(TcParetiMaterialiBindingSource.List(rowIndex).Row.Item("ID_COMPONENTI")) = idComponente Then
                    If CInt(TcParetiMaterialiBindingSource.List(rowIndex).Row.Item("POSIZIONE")) > nextposrecmat Then
                        If nextRowIndex = 0 Then
                            ReDim listaIDmatConsecutivo(nextRowIndex)
                        Else
                            ReDim Preserve listaIDmatConsecutivo(nextRowIndex)
                        End If
                        listaIDmatConsecutivo(nextRowIndex) = CInt(TcParetiMaterialiBindingSource.List(rowIndex).Row.Item("ID"))
                        nextRowIndex = nextRowIndex + 1
                    End If
                End If
            Next
            TcParetiMaterialiBindingSource.RemoveAt(posRecMat)
            TcParetiMaterialiBindingSource.EndEdit()

            ' Each collected layer moves up by one, so positions stay contiguous: 3 and 4 become 2
            ' and 3. Each row is found again by ID because earlier edits and the removal can
            ' change its index.
            For rowIndex = 0 To nextRowIndex - 1
                TcParetiMaterialiBindingSource.RemoveFilter()
                posRecMat = TcParetiMaterialiBindingSource.Find("ID", listaIDmatConsecutivo(rowIndex))
                TcParetiMaterialiBindingSource.List(posRecMat).Row.Item("POSIZIONE") = TcParetiMaterialiBindingSource.List(posRecMat).Row.Item("POSIZIONE") - 1
                TcParetiMaterialiBindingSource.EndEdit()
            Next

            coerenzaPareti(posRecComp)
            ' The filter is removed again and the search repeated, since the previous index is no
            ' longer valid after RemoveAt.
            TcParetiMaterialiBindingSource.RemoveFilter()
            posRecMat = TcParetiMaterialiBindingSource.Find("ID_MATERIALI", IDmateriale)
        End While

        ' Repeats the same delete-and-renumber procedure for door/window layers, with
        ' coerenzaPorteFinestre on the owning component.
        TcPorteMaterialiBindingSource.RemoveFilter()
        posRecMat = TcPorteMaterialiBindingSource.Find("ID_MATERIALI", IDmateriale)
        While posRecMat >= 0
            nextposrecmat = CType(TcPorteMaterialiBindingSource.List(posRecMat).Row.Item("POSIZIONE"), Integer)

            posRecComp = TbPorteFinestreBindingSource.Find("ID", TcPorteMaterialiBindingSource.List(posRecMat).Row.Item("ID_COMPONENTI"))
            idComponente = CInt(TcPorteMaterialiBindingSource.List(posRecMat).Row.Item("ID_COMPONENTI"))

            nextRowIndex = 0
            ReDim listaIDmatConsecutivo(0)
            For rowIndex = 0 To TcPorteMaterialiBindingSource.List.Count - 1
                If CInt(TcPorteMaterialiBindingSource.List(rowIndex).Row.Item("ID_COMPONENTI")) = idComponente Then
                    If CInt(TcPorteMaterialiBindingSource.List(rowIndex).Row.Item("POSIZIONE")) > nextposrecmat Then
                        If nextRowIndex = 0 Then
                            ReDim listaIDmatConsecutivo(nextRowIndex)
                        Else
                            ReDim Preserve listaIDmatConsecutivo(nextRowIndex)
                        End If
                        listaIDmatConsecutivo(nextRowIndex) = CInt(TcPorteMaterialiBindingSource.List(rowIndex).Row.Item("ID"))
                        nextRowIndex = nextRowIndex + 1
                    End If
                End If
            Next
            TcPorteMaterialiBindingSource.RemoveAt(posRecMat)
            TcPorteMaterialiBindingSource.EndEdit()

            For rowIndex = 0 To nextRowIndex - 1
                TcPorteMaterialiBindingSource.RemoveFilter()
                posRecMat = TcPorteMaterialiBindingSource.Find("ID", listaIDmatConsecutivo(rowIndex))
                TcPorteMaterialiBindingSource.List(posRecMat).Row.Item("POSIZIONE") = TcPorteMaterialiBindingSource.List(posRecMat).Row.Item("POSIZIONE") - 1
                TcPorteMaterialiBindingSource.EndEdit()
            Next

            coerenzaPorteFinestre(posRecComp)
            TcPorteMaterialiBindingSource.RemoveFilter()
            posRecMat = TcPorteMaterialiBindingSource.Find("ID_MATERIALI", IDmateriale)
        End While

        ' Called once both material sources have been searched with their filters removed.
        filtraVisualizzaMateriali()

    End Sub

    ''' <summary>
    ''' Returns True when at least one wall or door/window layer references IDmateriale. Walls are
    ''' checked first, and filtraVisualizzaMateriali runs on every exit path.
    ''' </summary>
    Public Function presenzaMaterialeComponenti(ByVal IDmateriale As Integer) As Boolean
        'Verifico se il record materiale è usato in qualche strato parete/porta

        TcParetiMaterialiBindingSource.RemoveFilter()

        Dim posRecMat As Integer
        posRecMat = TcParetiMaterialiBindingSource.Find("ID_MATERIALI", IDmateriale)
        If posRecMat >= 0 Then
            filtraVisualizzaMateriali()
            Return True
        End If

        ' This point is reached only when no wall layer uses the material.
        TcPorteMaterialiBindingSource.RemoveFilter()
        posRecMat = TcPorteMaterialiBindingSource.Find("ID_MATERIALI", IDmateriale)
        If posRecMat >= 0 Then
            filtraVisualizzaMateriali()
            Return True
        End If

        filtraVisualizzaMateriali()
        Return False
    End Function

    ''' <summary>
    ''' Writes the frame transmittance and frame type onto the current door/window record, but only
    ''' while the door/window category is selected. In any other category it does nothing.
    ''' </summary>
    Public Sub aggiungiTelaioFinestra(ByVal parInTrasmTelaio As Double, _
                                            ByVal parInTipoTelaio As String)
        If gSelCatComp = ENUM_SelCatComp.SCC_PorteFinestre Then
            Dim posRecComp As Integer = TbPorteFinestreBindingSource.Position()
            TbPorteFinestreBindingSource.List(posRecComp).Row.Item("TRASM_TELAIO") = parInTrasmTelaio
            TbPorteFinestreBindingSource.List(posRecComp).Row.Item("TIPO_LEGNO") = parInTipoTelaio
            TbPorteFinestreBindingSource.EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Same category guard as aggiungiTelaioFinestra; stores the thermal-bridge transmittance on
    ''' the current door/window record.
    ''' </summary>
    Public Sub aggiungiPonteTelaioFinestra(ByVal parInTrasmPonte As Double)
        If gSelCatComp = ENUM_SelCatComp.SCC_PorteFinestre Then
            Dim posRecComp As Integer = TbPorteFinestreBindingSource.Position()
            TbPorteFinestreBindingSource.List(posRecComp).Row.Item("TRASM_PONTE") = parInTrasmPonte
            TbPorteFinestreBindingSource.EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Same category guard; stores the solar factor g on the current door/window record.
    ''' </summary>
    Public Sub aggiungiFattoreGFinestra(ByVal parInFattoreG As Double)
        If gSelCatComp = ENUM_SelCatComp.SCC_PorteFinestre Then
            Dim posRecComp As Integer = TbPorteFinestreBindingSource.Position()
            TbPorteFinestreBindingSource.List(posRecComp).Row.Item("FATT_SOLARE_G") = parInFattoreG
            TbPorteFinestreBindingSource.EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Sends the current component of the selected category to its coherence routine. A Position
    ''' below 0 means there is no current record, so nothing is computed.
    ''' </summary>
    Private Sub calcolaDatiComponente()
        Select Case gSelCatComp
            Case ENUM_SelCatComp.SCC_Parete
                Dim posRecComp As Integer = TbParetiBindingSource.Position()
                If posRecComp < 0 Then
                    Exit Sub
                End If
                coerenzaPareti(posRecComp)

            Case ENUM_SelCatComp.SCC_PorteFinestre
                Dim posRecComp As Integer = TbPorteFinestreBindingSource.Position()
                If posRecComp < 0 Then
                    Exit Sub
                End If
                coerenzaPorteFinestre(posRecComp)

        End Select
    End Sub

    ''' <summary>
    ''' Moves the current layer one place toward the inside by swapping its POSIZIONE with the layer
    ''' whose POSIZIONE is one lower. The component is then marked non-coherent so that its data are
    ''' recomputed elsewhere.
    ''' </summary>
    Private Sub spostaMaterialeVersoInterno()
        Dim idRecord As Integer
        Dim posRecMat As Integer
        Dim posRecMatDestr As Integer
        Dim posRecComp As Integer
        Dim posMatSorgente As Integer
        Dim posMatDestinazione As Integer

        Select Case gSelCatComp
            Case ENUM_SelCatComp.SCC_Parete
                posRecComp = TbParetiBindingSource.Position()
                If posRecComp < 0 Then
                    Exit Sub
                End If

                Try
                    posRecMat = TcParetiMaterialiBindingSource.Position
                    posMatSorgente = TcParetiMaterialiBindingSource.List(posRecMat).Row.Item("POSIZIONE")

                    ' No RemoveFilter here, so the search covers only the rows the source
                    ' currently exposes. If the current layer is at position 1 and no layer has
                    ' position 0, nothing is swapped.
                    posRecMatDestr = TcParetiMaterialiBindingSource.Find("POSIZIONE", posMatSorgente - 1)
                    If posRecMatDestr < 0 Then
                        Exit Sub
                    End If

                    posMatDestinazione = TcParetiMaterialiBindingSource.List(posRecMatDestr).Row.Item("POSIZIONE")
                    idRecord = TcParetiMaterialiBindingSource.List(posRecMatDestr).Row.Item("ID")

                    ' Example: the current layer at 3 and the neighbour at 2 end up at 2 and 3
                    ' respectively.
                    TcParetiMaterialiBindingSource.List(posRecMat).Row.Item("POSIZIONE") = posMatDestinazione
                    ' The neighbour is found again by ID instead of reusing posRecMatDestr,
                    ' because changing a POSIZIONE value can reorder a view that is sorted on that
                    ' column.
                    posRecMatDestr = TcParetiMaterialiBindingSource.Find("ID", idRecord)
                    TcParetiMaterialiBindingSource.List(posRecMatDestr).Row.Item("POSIZIONE") = posMatSorgente

                    TcParetiMaterialiBindingSource.EndEdit()

                    ' The swap changes the layer order, so the wall is flagged CDM_NonCoerenti
                    ' instead of being recomputed here.
                    TbParetiBindingSource.List(posRecComp).Row.Item("COERENZA_MAT") = ENUM_CoerenzaDatiMateriali.CDM_NonCoerenti
                    TbParetiBindingSource.EndEdit()

                Catch ex As System.Exception

                End Try

            ' Same swap logic for door/window layers, flagging the door/window record.
            Case ENUM_SelCatComp.SCC_PorteFinestre
                posRecComp = TbPorteFinestreBindingSource.Position()
                If posRecComp < 0 Then
                    Exit Sub
                End If

                Try
                    posRecMat = TcPorteMaterialiBindingSource.Position
                    posMatSorgente = TcPorteMaterialiBindingSource.List(posRecMat).Row.Item("POSIZIONE")

                    ' If no door/window layer has a position one lower than the current layer, the
                    ' method returns without changes.
                    posRecMatDestr = TcPorteMaterialiBindingSource.Find("POSIZIONE", posMatSorgente - 1)
                    If posRecMatDestr < 0 Then
                        Exit Sub
                    End If
                    posMatDestinazione = TcPorteMaterialiBindingSource.List(posRecMatDestr).Row.Item("POSIZIONE")
                    idRecord = TcPorteMaterialiBindingSource.List(posRecMatDestr).Row.Item("ID")

                    TcPorteMaterialiBindingSource.List(posRecMat).Row.Item("POSIZIONE") = posMatDestinazione
                    posRecMatDestr = TcPorteMaterialiBindingSource.Find("ID", idRecord)
                    TcPorteMaterialiBindingSource.List(posRecMatDestr).Row.Item("POSIZIONE") = posMatSorgente
                    TcPorteMaterialiBindingSource.EndEdit()

                    ' Reordering the layers flags the door/window record as non-coherent, as for
                    ' walls.
                    TbPorteFinestreBindingSource.List(posRecComp).Row.Item("COERENZA_MAT") = ENUM_CoerenzaDatiMateriali.CDM_NonCoerenti
                    TbPorteFinestreBindingSource.EndEdit()

                Catch ex As System.Exception

                End Try
        End Select
    End Sub

End Class
