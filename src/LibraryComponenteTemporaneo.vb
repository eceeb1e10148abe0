Module LibraryComponenteTemporaneo

    ''' <summary>
    ''' Component tipo codes passed to the library for the window passes: the whole window (the
    ''' value a window keeps), 11 the glass only, 12 the roller-shutter box.
    ''' </summary>
    Public Enum TipoComponenti
        NullaOSconosciuto = COMPONENTE_TIPO_DLL.FINESTRA
        Vetro_Componente_Opaco = 11
        Cassonetto_Avvolgibile_Serramento_Opaco = 12
    End Enum

    ''' <summary>
    ''' Puts a new component of type Tipo at the tree position in Coord, with the orientation and
    ''' location of its partition.
    ''' </summary>
    Public Sub NuovoCOMPONENTE(ByVal Coord As StrAlb_Gestore, ByVal Nome As String, ByVal Tipo As COMPONENTE_TIPO_DLL)
        Dim TempZona As EZona = VettoreZone(Coord.Indice_ZONA_Albero)
        Dim TempDivi As EDivisorio = TempZona.VettoreDivisori(Coord.Indice_DIVISORIO_Albero)
        Dim NewComp As New EComponente(1)
        NewComp.NomeComponente = Nome
        NewComp.IComponente.tipo = Tipo
        NewComp.Orientazione = TempDivi.IDivisorio.Id_orientazione
        NewComp.Localizzazione = TempDivi.IDivisorio.localizz
        If TempDivi.VettoreComponenti Is Nothing Then TempDivi.VettoreComponenti = New ArrayList
        TempDivi.VettoreComponenti.Insert(Coord.Indice_COMPONENTE_Albero, NewComp)
        TempZona.VettoreDivisori(Coord.Indice_DIVISORIO_Albero) = TempDivi
        Adegua_Indici()
        GSave.Creato_Componente_Nuovo()
    End Sub

    ''' <summary>
    ''' Reads the component from Panel3 into ComponenteTemporaneo and stores it at its position.
    ''' </summary>
    Public Sub Salva_Componente_IN_strutture(ByVal IndiceZona As Integer, ByVal IndiceDivisorio As Integer, ByVal IndiceComponente As Integer)
        Dim TempZona As EZona = VettoreZone(IndiceZona)
        Dim TempDivi As EDivisorio = TempZona.VettoreDivisori(IndiceDivisorio)
        Get_data_from_Panel3(FormMain, ComponenteTemporaneo)
        TempDivi.VettoreComponenti(IndiceComponente) = ComponenteTemporaneo
        GSave.Componente_Salvato()
    End Sub

    Public Sub Elimia_Componente_da_strutture(ByVal IndiceZona As Integer, ByVal IndiceDivisorio As Integer, ByVal IndiceComponente As Integer)
        Dim TempZona As EZona = VettoreZone(IndiceZona)
        Dim TempDivi As EDivisorio = TempZona.VettoreDivisori(IndiceDivisorio)
        TempDivi.VettoreComponenti.RemoveAt(IndiceComponente)
        Adegua_Indici()
        GestorePRG.Progetto_Modificato()
    End Sub

End Module
