''' <summary>
''' Keeps the zone tree consistent after edits. One routine copies a partition's orientation and
''' localization onto each of its components. The other rewrites every stored coordinate to match
''' list positions, and the paste functions call it after adding an element.
''' </summary>
Module LibraryFunzioniTraLivelli
    Public Sub Aggiona_Orintazione_Divisorio(ByVal EdiviM As EDivisorio)
        ' A partition with no component list is left as it is; otherwise each component is updated
        ' and stored back at the same index.
        If EdiviM.VettoreComponenti Is Nothing Then Exit Sub

        For I As Integer = 0 To EdiviM.VettoreComponenti.Count - 1 Step 1
            Dim EcompM As EComponente = EdiviM.VettoreComponenti.Item(I)
            EcompM.Orientazione = EdiviM.IDivisorio.Id_orientazione
            EcompM.Localizzazione = EdiviM.IDivisorio.localizz
            EdiviM.VettoreComponenti.Item(I) = EcompM
        Next
    End Sub

    ''' <summary>
    ''' Sets the coordinates stored in every zone, partition (side A) and component to their
    ''' positions in the lists, after a paste or a delete, and writes each record back.
    ''' </summary>
    Public Sub Adegua_Indici()
        ' VettoreZone must exist, as its Count is read. If the first of three zones were removed,
        ' the former second zone would get index 0, and so would all its partitions and
        ' components.
        For IZ As Integer = 0 To VettoreZone.Count - 1
            Dim TempZona As EZona = VettoreZone(IZ)
            TempZona.CoorinateZona.Indice_ZONA_Albero = IZ
            If TempZona.VettoreDivisori IsNot Nothing Then
                For ID As Integer = 0 To TempZona.VettoreDivisori.Count - 1
                    Dim TempDivi As EDivisorio = TempZona.VettoreDivisori(ID)
                    TempDivi.CoordinateDivisorioA.Indice_ZONA_Albero = IZ
                    TempDivi.CoordinateDivisorioA.Indice_DIVISORIO_Albero = ID
                    If TempDivi.VettoreComponenti IsNot Nothing Then
                        For IC As Integer = 0 To TempDivi.VettoreComponenti.Count - 1
                            Dim TempComp As EComponente = TempDivi.VettoreComponenti(IC)
                            TempComp.CoordinateComponente.Indice_ZONA_Albero = IZ
                            TempComp.CoordinateComponente.Indice_DIVISORIO_Albero = ID
                            TempComp.CoordinateComponente.Indice_COMPONENTE_Albero = IC
                            TempDivi.VettoreComponenti(IC) = TempComp
                        Next
                    End If
                    TempZona.VettoreDivisori(ID) = TempDivi
                Next
            End If
            VettoreZone(IZ) = TempZona
        Next
    End Sub
End Module
