Partial Public Class frmViewArchiveComponenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sub che aggiorna i nomi e unità di misura dell'interfaccia grafica nella lingua corrente
    ''' </summary>
    Private Sub settaNomiInterfaccia()
        'unità di misura
        lUnMisDTrasmittanzaParete.Text = Mes(126)
        ' Only the unit parts come from Mes. The column names stay as fixed Italian text whatever
        ' the current language is.
        lUnMisDResistenzaParete.Text = Mes(128)
        lUnMinTrasmittanzaPareti.Text = Mes(126)
        lUnMisResistenzaPareti.Text = Mes(128)
        'Nomi delle colonne del grid sulla pareti
        dgvPareti.Columns(0).HeaderText = "Posizione"
        ' Columns are addressed by index 0 to 9, so the grid must have at least ten columns in
        ' this order. Reordering columns gives them the wrong headers, and having fewer than ten
        ' raises ArgumentOutOfRangeException.
        dgvPareti.Columns(1).HeaderText = "Nome"
        dgvPareti.Columns(2).HeaderText = "Codice UNI"
        dgvPareti.Columns(3).HeaderText = "Descrizione"
        dgvPareti.Columns(4).HeaderText = "Lambda " & Mes(127)
        dgvPareti.Columns(5).HeaderText = "Spessore " & Mes(1003)
        dgvPareti.Columns(6).HeaderText = "Resistenza " & Mes(128)
        dgvPareti.Columns(7).HeaderText = "Densità " & Mes(1000)
        dgvPareti.Columns(8).HeaderText = "Calore specifico " & Mes(1002)
        dgvPareti.Columns(9).HeaderText = "Perm. Vap. 10^12" & "  " & Mes(1001)

        'unità di misura
        lUnMisDTrasmGiunto.Text = Mes(127)
        lUnMisDTrasmVetro.Text = Mes(126)
        lUnMisDTrasmTelaio.Text = Mes(126)
        lUnMisTrasmittanzaGiunto.Text = Mes(127)
        lUnMisVerificaLegge.Text = Mes(126)
        lUnMisTrasmittanzaTelaio.Text = Mes(126)
        lUnMisTrasmittanzaTelaio1.Text = Mes(126)
        lUnMisTrasmittanzaVetro_N.Text = Mes(126)
        lUnMisTrasmittanzaVetro_N1.Text = Mes(126)
        ' The solar factor label is cleared, so no unit is shown next to it.
        lUnMisFattoreG.Text = ""
        'Nomi delle colonne nel grid sulle porte/finestre
        dgvPorteFinestre.Columns(0).HeaderText = "Posizione"
        dgvPorteFinestre.Columns(1).HeaderText = "Nome"
        dgvPorteFinestre.Columns(2).HeaderText = "Codice UNI"
        dgvPorteFinestre.Columns(3).HeaderText = "Descrizione"
        dgvPorteFinestre.Columns(4).HeaderText = "Lambda " & Mes(127)
        ' Thickness here uses Mes(1006), not Mes(1003) as in the wall grid, so the two grids can
        ' show different units.
        dgvPorteFinestre.Columns(5).HeaderText = "Spessore " & Mes(1006)
        dgvPorteFinestre.Columns(6).HeaderText = "Resistenza " & Mes(128)
        dgvPorteFinestre.Columns(7).HeaderText = "Densità " & Mes(1000)
        dgvPorteFinestre.Columns(8).HeaderText = "Calore specifico " & Mes(1002)
        dgvPorteFinestre.Columns(9).HeaderText = "Perm. Vap. 10^12" & "  " & Mes(1001)

        'unità di misura delle caratteristiche dei ponti termici
        lUnMisDTrasmittanzaPonte.Text = Mes(127)
        lUnMisTrasmittanzaPonte.Text = Mes(127)
    End Sub


    '''<summary>
    '''Sub che converte la BindingSource relativa alle PARETI nella struttura per singola parete
    '''</summary>
    '''<param name="indSource">indice della Source da cui far partire la sincronizzazione </param>
    '''<param name="outStruct">struttura di uscita da riempire</param>
    '''<remarks>La routine riempie i campi della struttura in base alla riga indSource della BindingSource</remarks>
    Private Sub bSource2StructurePareti(ByVal indSource As Integer, ByRef outStruct As STR_DatiArchivioPareti)

        ' Each field is read in its own Try so that a missing column, a DBNull value or a failed
        ' conversion only sets that field to its default, and the other fields are still copied.
        ' If indSource is outside the list, every read fails and the whole structure gets defaults
        ' without any exception reaching the caller.
        Try
            'dati generali parete
            outStruct.NOME = CStr(TbParetiBindingSource.List(indSource).Row("NOME"))
        Catch ex As Exception
            outStruct.NOME = "Nuova parete"
        End Try
        Try
            outStruct.NUM_ELEMS = CInt(TbParetiBindingSource.List(indSource).Row("NUM_ELEMS"))
        Catch ex As Exception
            outStruct.NUM_ELEMS = 0
        End Try
        Try
            outStruct.TRASMITTANZA = CDbl(TbParetiBindingSource.List(indSource).Row("TRASMITTANZA"))
        Catch ex As Exception
            outStruct.TRASMITTANZA = 0
        End Try
        Try
            outStruct.RESISTENZA = CDbl(TbParetiBindingSource.List(indSource).Row("RESISTENZA"))
        Catch ex As Exception
            outStruct.RESISTENZA = 0
        End Try
        Try
            ' CType to the enum does not reject a number that is not defined in the enum, so such
            ' a value is copied as is.
            outStruct.SALVATAGGIO = CType(TbParetiBindingSource.List(indSource).Row("SALVATAGGIO"), ENUM_TipoSalvataggioItem)
        Catch ex As Exception
            ' A row without a readable save type is treated as a temporary save.
            outStruct.SALVATAGGIO = ENUM_TipoSalvataggioItem.TSI_Temp_Save
        End Try
        Try
            outStruct.COERENZA_MAT = CType(TbParetiBindingSource.List(indSource).Row("COERENZA_MAT"), ENUM_CoerenzaDatiMateriali)
        Catch ex As Exception
            ' Missing consistency data is marked as not consistent.
            outStruct.COERENZA_MAT = ENUM_CoerenzaDatiMateriali.CDM_NonCoerenti
        End Try

    End Sub

    '''<summary>
    '''Sub che converte la struttura per singola parete nella BindingSource relativa alle pareti
    '''</summary>
    '''<param name="inStruct">struttura da copiare nella BindingSource</param>    
    '''<param name="indDest">indice della riga della BindingSource in cui copiare i valori</param>
    Private Sub Structure2BSourcePareti(ByVal inStruct As STR_DatiArchivioPareti, ByVal indDest As Integer)
        ' Unlike the reading routines, nothing here is caught, so an indDest outside the list or a
        ' missing column raises an exception to the caller. Only these six fields are written
        ' back.
        TbParetiBindingSource.List(indDest).Row("NOME") = inStruct.NOME
        TbParetiBindingSource.List(indDest).Row("NUM_ELEMS") = inStruct.NUM_ELEMS
        TbParetiBindingSource.List(indDest).Row("TRASMITTANZA") = inStruct.TRASMITTANZA
        TbParetiBindingSource.List(indDest).Row("RESISTENZA") = inStruct.RESISTENZA
        TbParetiBindingSource.List(indDest).Row("SALVATAGGIO") = inStruct.SALVATAGGIO
        TbParetiBindingSource.List(indDest).Row("COERENZA_MAT") = inStruct.COERENZA_MAT
    End Sub


    ''' <summary>
    ''' Sub che converte la BindingSource relativa alle PORTE/FINESTRE nella struttura per singolo oggetto
    ''' </summary>
    ''' <param name="indSource">indice della Source da cui far partire la sincronizzazione </param>
    ''' <param name="outStruct">struttura di uscita da riempire</param>
    ''' <remarks>la routine riempe la struttura in base ai valori delle relative colonne della BindingSource</remarks>
    Private Sub bSource2StructurePorteFinestre(ByVal indSource As Integer, ByRef outStruct As STR_DatiArchivioPorteFinestre)
        ' This uses the same per-field pattern as for walls. Any read failure, including an
        ' out-of-range indSource, only sets that field to its default.
        Try
            outStruct.NOME = CStr(TbPorteFinestreBindingSource.List(indSource).Row("NOME"))
        Catch ex As Exception
            outStruct.NOME = "Nuova porta/finestra"
        End Try
        Try
            outStruct.NUM_ELEMS = CInt(TbPorteFinestreBindingSource.List(indSource).Row("NUM_ELEMS"))
        Catch ex As Exception
            outStruct.NUM_ELEMS = 0
        End Try
        Try
            outStruct.NUM_ANTE = CInt(TbPorteFinestreBindingSource.List(indSource).Row("NUM_ANTE"))
        Catch ex As Exception
            ' The number of sashes defaults to 1, not 0 like the other numeric fields.
            outStruct.NUM_ANTE = 1
        End Try
        Try
            outStruct.LARG_LEGNO = CDbl(TbPorteFinestreBindingSource.List(indSource).Row("LARG_LEGNO"))
        Catch ex As Exception
            outStruct.LARG_LEGNO = 0
        End Try
        Try
            outStruct.SPESSORE = CDbl(TbPorteFinestreBindingSource.List(indSource).Row("SPESSORE"))
        Catch ex As Exception
            outStruct.SPESSORE = 0
        End Try
        Try
            outStruct.TIPO_LEGNO = CStr(TbPorteFinestreBindingSource.List(indSource).Row("TIPO_LEGNO"))
        Catch ex As Exception
            ' The wood type defaults to a single space, not to an empty string.
            outStruct.TIPO_LEGNO = " "
        End Try
        Try
            outStruct.TRASM_TELAIO = CDbl(TbPorteFinestreBindingSource.List(indSource).Row("TRASM_TELAIO"))
        Catch ex As Exception
            outStruct.TRASM_TELAIO = 0
        End Try
        Try
            outStruct.TRASM_VETRO = CDbl(TbPorteFinestreBindingSource.List(indSource).Row("TRASM_VETRO"))
        Catch ex As Exception
            outStruct.TRASM_VETRO = 0
        End Try
        Try
            outStruct.TRASM_PONTE = CDbl(TbPorteFinestreBindingSource.List(indSource).Row("TRASM_PONTE"))
        Catch ex As Exception
            outStruct.TRASM_PONTE = 0
        End Try

        Try
            outStruct.FATT_SOLARE_G = CDbl(TbPorteFinestreBindingSource.List(indSource).Row("FATT_SOLARE_G"))
        Catch ex As Exception
            outStruct.FATT_SOLARE_G = 0
        End Try
        Try
            outStruct.PERM_ARIA = CDbl(TbPorteFinestreBindingSource.List(indSource).Row("PERM_ARIA"))
        Catch ex As Exception
            outStruct.PERM_ARIA = 0
        End Try

        Try
            outStruct.TRASMITTANZA = CDbl(TbPorteFinestreBindingSource.List(indSource).Row("TRASMITTANZA"))
        Catch ex As Exception
            outStruct.TRASMITTANZA = 0
        End Try
        Try
            outStruct.RESISTENZA = CDbl(TbPorteFinestreBindingSource.List(indSource).Row("RESISTENZA"))
        Catch ex As Exception
            outStruct.RESISTENZA = 0
        End Try
        Try
            outStruct.SALVATAGGIO = CType(TbPorteFinestreBindingSource.List(indSource).Row("SALVATAGGIO"), ENUM_TipoSalvataggioItem)
        Catch ex As Exception
            outStruct.SALVATAGGIO = ENUM_TipoSalvataggioItem.TSI_Temp_Save
        End Try
        Try
            outStruct.COERENZA_MAT = CType(TbPorteFinestreBindingSource.List(indSource).Row("COERENZA_MAT"), ENUM_CoerenzaDatiMateriali)
        Catch ex As Exception
            outStruct.COERENZA_MAT = ENUM_CoerenzaDatiMateriali.CDM_NonCoerenti
        End Try

    End Sub

End Class
