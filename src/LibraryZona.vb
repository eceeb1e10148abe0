Module LibraryZona

    ''' <summary>
    ''' Shows in Label136 the edit state of the element in the visible panel, from the blocks of
    ''' four texts Mes(520..535). Runs on every timer tick.
    ''' </summary>
    Public Sub Aggiorna_TSS_EDIT()
        If FormMain.Panel1.Visible Then
            FormMain.Label136.Text = Mes(520 + GSave.Stato(EnumTipo.zona))
        ElseIf FormMain.Panel2.Visible Then
            FormMain.Label136.Text = Mes(524 + GSave.Stato(EnumTipo.divisorio))
        ElseIf FormMain.Panel3.Visible Then
            FormMain.Label136.Text = Mes(528 + GSave.Stato(EnumTipo.componente))
        ElseIf FormMain.Panel4.Visible Then
            FormMain.Label136.Text = Mes(532 + GSave.Stato(EnumTipo.progetto))
        End If
    End Sub

    ''' <summary>
    ''' Puts a new zone at the tree position IndiceZona, before the tree selects it.
    ''' </summary>
    Public Sub NuovaZONA(ByVal IndiceZona As Integer, ByVal Nome As String)
        Dim NewZona As New EZona(ProgettoTemporaneo.IProgetto.T_Int_Def_Inv, ProgettoTemporaneo.IProgetto.T_Int_Def_Est)
        NewZona.NomeZona = Nome
        VettoreZone.Insert(IndiceZona, NewZona)
        Adegua_Indici()
        GSave.Creata_Zona_Nuova()
    End Sub

    ''' <summary>
    ''' Puts a new partition, with the next absolute code, at the tree position IndiceDivisorio.
    ''' </summary>
    Public Sub NuovoDIVISORIO(ByVal IndiceZona As Integer, ByVal IndiceDivisorio As Integer, ByVal Nome As String)
        Dim TempZona As EZona = VettoreZone(IndiceZona)
        Dim NewDivi As New EDivisorio(1)
        NewDivi.NomeDivisorio = Nome
        CodiceAssolutoDivisori = CodiceAssolutoDivisori + 1
        NewDivi.CodiceAssoluto = CodiceAssolutoDivisori
        If TempZona.VettoreDivisori Is Nothing Then TempZona.VettoreDivisori = New ArrayList
        TempZona.VettoreDivisori.Insert(IndiceDivisorio, NewDivi)
        VettoreZone(IndiceZona) = TempZona
        Adegua_Indici()
        GSave.Creato_Divisorio_Nuovo()
    End Sub

    ''' <summary>
    ''' Reads the zone from Panel1 into ZonaTemporanea and stores it at position IndiceZona.
    ''' </summary>
    Public Sub Salva_Zona_IN_strutture(ByVal IndiceZona As Integer)
        Get_Data_from_Panel1(FormMain, ZonaTemporanea)
        VettoreZone(IndiceZona) = ZonaTemporanea
        GSave.Zona_Salvata()
    End Sub

    ''' <summary>
    ''' Reads the partition from Panel2, passes its orientation and location to its components and
    ''' stores it. Zone A read from ComboBox3 is set back to the zone that holds it.
    ''' </summary>
    Public Sub Salva_Divisorio_IN_strutture(ByVal IndiceZona As Integer, ByVal IndiceDivisorio As Integer)
        Dim TempZona As EZona = VettoreZone(IndiceZona)
        Get_data_from_Panel2(FormMain, DivisorioTemporaneo)
        Aggiona_Orintazione_Divisorio(DivisorioTemporaneo)
        TempZona.VettoreDivisori(IndiceDivisorio) = DivisorioTemporaneo
        Adegua_Indici()
        DivisorioTemporaneo = TempZona.VettoreDivisori(IndiceDivisorio)
        GSave.Divisorio_Salvato()
    End Sub

    ''' <summary>
    ''' Removes the zone. Partitions of other zones facing it become outside (-5); those facing a
    ''' later zone follow it down by one.
    ''' </summary>
    Public Sub Elimia_Zona_da_strutture(ByVal IndiceZona As Integer)
        VettoreZone.RemoveAt(IndiceZona)
        For Each TempZona As EZona In VettoreZone
            If TempZona.VettoreDivisori Is Nothing Then Continue For
            For I As Integer = 0 To TempZona.VettoreDivisori.Count - 1
                Dim TempDivi As EDivisorio = TempZona.VettoreDivisori(I)
                If TempDivi.CoordinateDivisorioB.Indice_ZONA_Albero = IndiceZona Then
                    TempDivi.CoordinateDivisorioB.Indice_ZONA_Albero = -5
                ElseIf TempDivi.CoordinateDivisorioB.Indice_ZONA_Albero > IndiceZona Then
                    TempDivi.CoordinateDivisorioB.Indice_ZONA_Albero = TempDivi.CoordinateDivisorioB.Indice_ZONA_Albero - 1
                End If
                TempZona.VettoreDivisori(I) = TempDivi
            Next
        Next
        Adegua_Indici()
        GestorePRG.Progetto_Modificato()
    End Sub

    Public Sub Elimia_Divisorio_da_strutture(ByVal IndiceZona As Integer, ByVal IndiceDivisorio As Integer)
        Dim TempZona As EZona = VettoreZone(IndiceZona)
        TempZona.VettoreDivisori.RemoveAt(IndiceDivisorio)
        Adegua_Indici()
        GestorePRG.Progetto_Modificato()
    End Sub

End Module
