''' <summary>
''' Resets the shared project, operator data and building data by replacing each with a newly
''' constructed value.
''' </summary>
Module LibraryGestSTRU
    Public Sub Clear_ProgettoTemporaneo()
        ProgettoTemporaneo = Nothing
        Dim NuovoProgetto As New Eprogetto(1)
        ProgettoTemporaneo = NuovoProgetto
    End Sub

    Public Sub Clear_STR_DatiO()
        Dim NuoviDatiO As New STR_Dati_Operatore
        STR_DatiO = NuoviDatiO
    End Sub

    Public Sub Clear_STR_DatiE()
        Dim NuoviDatiE As New STR_Dati_Edificio(1)
        STR_DatiE = NuoviDatiE
    End Sub

End Module
