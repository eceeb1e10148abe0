Partial Public Class frmViewArchiveComponenti
    Inherits System.Windows.Forms.Form

#Region "Enumerazioni e strutture private dati"

    Public Enum ENUM_SelCatComp
        SCC_Parete
        SCC_PorteFinestre
        SCC_PontiTermici
    End Enum

    Private Enum ENUM_TipoSalvataggioItem
        TSI_Arch_Default = 1        'Archivio DB, item predef del sistema
        TSI_Arch_User = 2           'Archivio DB, modificabile dall'utente
        TSI_Temp_No_Save = 3        'Temporaneo di progetto non salvato su archivio
        TSI_Temp_Save = 4           'Temporaneo di progetto salvato su archivio
    End Enum

    '-------------------------------------------------------
    'Strutture dati per il salvataggio su database ACCESS
    '(Da non utilizzare più)
    '-------------------------------------------------------
    Private Enum ENUM_CoerenzaDatiMateriali
        ''' <summary>
        ''' These explicit values are what gets written to the COERENZA_MAT column.
        ''' </summary>
        CDM_Coerenti = 1
        CDM_NonCoerenti = 2
    End Enum

    Private Structure STR_DatiArchivioPareti
        Public NOME As String
        Public NUM_ELEMS As Integer
        Public TRASMITTANZA As Double
        Public RESISTENZA As Double
        Public SALVATAGGIO As ENUM_TipoSalvataggioItem
        Public COERENZA_MAT As ENUM_CoerenzaDatiMateriali
    End Structure

    Private Structure STR_DatiArchivioPorteFinestre
        Public NOME As String
        Public NUM_ELEMS As Integer
        Public NUM_ANTE As Integer
        Public LARG_LEGNO As Double
        Public SPESSORE As Double
        Public TIPO_LEGNO As String
        Public TRASM_TELAIO As Double
        Public TRASM_VETRO As Double
        Public TRASM_PONTE As Double
        Public FATT_SOLARE_G As Double
        Public PERM_ARIA As Double
        Public TRASMITTANZA As Double
        Public RESISTENZA As Double
        Public SALVATAGGIO As ENUM_TipoSalvataggioItem
        Public COERENZA_MAT As ENUM_CoerenzaDatiMateriali
    End Structure

    Private Structure STR_DatiArchivioPontiTermici_New
        Public NOME As String
        Public DESCR As String
        Public TRASMITTANZA As Double
        Public DESCR_AGG As String
        Public SALVATAGGIO As ENUM_TipoSalvataggioItem
    End Structure

#End Region

    Private Structure STR_FlagIncoerenzaVetro
        Public TRASM_VETRO As Integer
        Public TRASMITTANZA As Integer
        Public RESISTENZA As Integer
    End Structure

    ''' <summary>
    ''' indComponente indexes the current list of TbParetiBindingSource, so it must refer to that
    ''' view as it is now.
    ''' </summary>
    Private Sub coerenzaPareti(ByVal indComponente As Integer)
        'Rimuove un eventuale filtro messo nei materiali
        TcParetiMaterialiBindingSource.RemoveFilter()

        'Aggiorna la coerenza tra materiali e componenti di archivio
        'e ricalcola i parametri trasmittanza e resistenza

        'Imposta il filtro sui materiali della parete scelta
        Dim idComp As Integer = TbParetiBindingSource.List.Item(indComponente).Row.Item("ID")
        Dim resistMat As Double
        Dim indMat, contaMatItem As Integer
        resistMat = 0
        contaMatItem = 0

        ' The filter on the materials was removed just above, so this loop sees every material row
        ' and keeps only those whose ID_COMPONENTI matches the wall.
        For indMat = 0 To TcParetiMaterialiBindingSource.List.Count - 1
            ' A row whose ID_COMPONENTI or RESISTENZA cannot be converted is skipped, so it is
            ' neither summed nor counted.
            Try
                If CInt(TcParetiMaterialiBindingSource.List.Item(indMat).Row.Item("ID_COMPONENTI")) = idComp Then
                    ' Layer resistances add in series, e.g. 0.5 + 1.5 = 2.0, so the transmittance
                    ' below becomes 1 / 2.0 = 0.5.
                    resistMat += CDbl(TcParetiMaterialiBindingSource.List.Item(indMat).Row.Item("RESISTENZA"))
                    contaMatItem += 1
                End If
            Catch ex As Exception

            End Try
        Next

        'Associa la resistenza ricavata alla parete e calcola la trasmittanza
        TbParetiBindingSource.List.Item(indComponente).Row.Item("RESISTENZA") = Math.Round(resistMat, 3)
        ' With no matching materials, or a sum of zero, RESISTENZA and TRASMITTANZA both become 0.
        If resistMat <> 0 Then
            TbParetiBindingSource.List.Item(indComponente).Row.Item("TRASMITTANZA") = Math.Round(1 / resistMat, 3)
        Else
            TbParetiBindingSource.List.Item(indComponente).Row.Item("TRASMITTANZA") = 0
        End If
        ' The wall is marked consistent even when no material matched.
        TbParetiBindingSource.List.Item(indComponente).Row.Item("COERENZA_MAT") = ENUM_CoerenzaDatiMateriali.CDM_Coerenti
        TbParetiBindingSource.List.Item(indComponente).Row.Item("NUM_ELEMS") = contaMatItem

        'Aggiorna i dati
        TbParetiBindingSource.EndEdit()

        'Aggiorna i materiali da visualizzare
        filtraVisualizzaMateriali()
    End Sub

    Private Sub coerenzaPorteFinestre(ByVal indComponente As Integer)
        'Rimuove un eventuale filtro messo nei materiali
        TcPorteMaterialiBindingSource.RemoveFilter()

        'Aggiorna la coerenza tra materiali e componenti di archivio
        'e ricalcola i parametri trasmittanza e resistenza

        'Imposta il filtro sui materiali della porta/finestra scelta
        Dim idComp As Integer = TbPorteFinestreBindingSource.List.Item(indComponente).Row.Item("ID")
        Dim resistMat, trasmVetro As Double
        ' contaMatItem starts at 0 because Visual Basic initialises Integer locals to 0.
        Dim indMat, contaMatItem As Integer
        resistMat = 0

        For indMat = 0 To TcPorteMaterialiBindingSource.List.Count - 1
            Try
                If CInt(TcPorteMaterialiBindingSource.List.Item(indMat).Row.Item("ID_COMPONENTI")) = idComp Then
                    resistMat += CDbl(TcPorteMaterialiBindingSource.List.Item(indMat).Row.Item("RESISTENZA"))
                    contaMatItem += 1
                End If
            Catch ex As Exception
            End Try
        Next

        'Associa la resistenza ricavata alla porta/finestra e calcola la trasmittanza del vetro
        If resistMat <> 0 Then
            trasmVetro = Math.Round(1 / resistMat, 3)
            TbPorteFinestreBindingSource.List.Item(indComponente).Row.Item("TRASM_VETRO") = Math.Round(1 / resistMat, 3)
        Else
            ' As for walls, a zero sum resets the glass transmittance to 0 instead of keeping the
            ' old value.
            TbPorteFinestreBindingSource.List.Item(indComponente).Row.Item("TRASM_VETRO") = 0
            trasmVetro = 0

        End If
        TbPorteFinestreBindingSource.List.Item(indComponente).Row.Item("COERENZA_MAT") = ENUM_CoerenzaDatiMateriali.CDM_Coerenti
        TbPorteFinestreBindingSource.List.Item(indComponente).Row.Item("NUM_ELEMS") = contaMatItem

        'Aggiorna i dati
        TbPorteFinestreBindingSource.EndEdit()

        'Aggiorna i materiali da visualizzare
        filtraVisualizzaMateriali()

    End Sub

    Private Sub ControllaVerificaLegge(ByVal trasmittanzaVetro As Double)
    End Sub

End Class
