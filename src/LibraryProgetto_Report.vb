' Turns the current project's inputs and computed results into nine report tables, each row
' holding a label, a numeric text, a string and a unit, all as text. The public entry point
' creates the nine module-level DataTables, gives them their columns, then runs one filler routine
' per table, in a fixed order, and hands the tables back in an array indexed by the IND_RECORD_*
' constants. Every filler writes only through the add_riga overloads, which pick the target table
' from the same constants. The tables are shared module state, so the fillers and add_riga only
' work after the entry point has created and initialised them. Most labels and many values are
' texts taken from Mes by index, often a base index plus a project id.
Imports System.Windows.Forms
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports System.io


Module LibraryProgetto_Report
    ''' <summary>
    ''' One table per report section, shared by the fillers and add_riga; each is replaced by a new
    ''' DataTable on every call of Dammi_Risultati_Per_Report_Edificio.
    ''' </summary>
    Private Case_Record_DatiGenerali_Input As DataTable
    Private Case_Record_DatiClimatici_Input As DataTable
    Private Case_Record_DatiIrradianza_Input As DataTable
    Private Case_Record_DatiVariabili_Input As DataTable
    Private Case_Record_DatiAcquaSanitaria_Input As DataTable
    Private Case_Record_DatiSolareTermico_Input As DataTable
    Private Case_Record_DatiOpzioni_Input As DataTable
    Private Case_Record_DatiCaldaia_Input As DataTable
    Private Case_Record_Progetto_Output As DataTable


    ''' <summary>
    ''' These values are both the table selector T passed to add_riga and the slot in the array
    ''' returned to the caller, so they must stay the distinct integers 0 to 8 to fit ReDim
    ''' DT_in(8).
    ''' </summary>
    Private Const IND_RECORD_DATI_GENERALI_IN As Integer = 0
    Private Const IND_RECORD_DATI_CLIMATI_IN As Integer = 1
    Private Const IND_RECORD_DATI_IRRADIANZA_IN As Integer = 2
    Private Const IND_RECORD_DATI_VARIABILI_IN As Integer = 3
    Private Const IND_RECORD_DATI_ACQUASANITARIA As Integer = 4

    Private Const IND_RECORD_SOLARE_TERMICO As Integer = 5
    Private Const IND_RECORD_DATI_CALDAIA_IN As Integer = 6
    Private Const IND_RECORD_DATI_OPZIONI_IN As Integer = 7
    Private Const IND_RECORD_DATI_PROGETTO_OUT As Integer = 8


    ''' <summary>
    ''' Gives every table the same four String columns in the same order; add_riga writes by
    ''' position 0 to 3, so a column's position matters more than its name. The tables must already
    ''' exist, because Rows.Clear on a table that was never created fails.
    ''' </summary>
    Private Sub init_Case_Record_Progetto()

        'Nome edificio + Dati generali 
        Case_Record_DatiGenerali_Input.Rows.Clear()
        Case_Record_DatiGenerali_Input.Columns.Clear()
        Case_Record_DatiGenerali_Input.Columns.Add("NOME_VARIABILE", System.Type.GetType("System.String"))
        Case_Record_DatiGenerali_Input.Columns.Add("VALORE_NUMERICO", System.Type.GetType("System.String"))
        Case_Record_DatiGenerali_Input.Columns.Add("VALORE_STRINGA", System.Type.GetType("System.String"))
        Case_Record_DatiGenerali_Input.Columns.Add("UNITA_DI_MISURA", System.Type.GetType("System.String"))

        '-- Dati di zona e climatici
        Case_Record_DatiClimatici_Input.Rows.Clear()
        Case_Record_DatiClimatici_Input.Columns.Clear()
        Case_Record_DatiClimatici_Input.Columns.Add("NOME_VARIABILE", System.Type.GetType("System.String"))
        Case_Record_DatiClimatici_Input.Columns.Add("VALORE_NUMERICO", System.Type.GetType("System.String"))
        Case_Record_DatiClimatici_Input.Columns.Add("VALORE_STRINGA", System.Type.GetType("System.String"))
        Case_Record_DatiClimatici_Input.Columns.Add("UNITA_DI_MISURA", System.Type.GetType("System.String"))

        '-- Dati irradianza
        Case_Record_DatiIrradianza_Input.Rows.Clear()
        Case_Record_DatiIrradianza_Input.Columns.Clear()
        Case_Record_DatiIrradianza_Input.Columns.Add("NOME_VARIABILE", System.Type.GetType("System.String"))
        Case_Record_DatiIrradianza_Input.Columns.Add("VALORE_NUMERICO", System.Type.GetType("System.String"))
        Case_Record_DatiIrradianza_Input.Columns.Add("VALORE_STRINGA", System.Type.GetType("System.String"))
        Case_Record_DatiIrradianza_Input.Columns.Add("UNITA_DI_MISURA", System.Type.GetType("System.String"))


        '-- Dati variabili
        Case_Record_DatiVariabili_Input.Rows.Clear()
        Case_Record_DatiVariabili_Input.Columns.Clear()
        Case_Record_DatiVariabili_Input.Columns.Add("NOME_VARIABILE", System.Type.GetType("System.String"))
        Case_Record_DatiVariabili_Input.Columns.Add("VALORE_NUMERICO", System.Type.GetType("System.String"))
        Case_Record_DatiVariabili_Input.Columns.Add("VALORE_STRINGA", System.Type.GetType("System.String"))
        Case_Record_DatiVariabili_Input.Columns.Add("UNITA_DI_MISURA", System.Type.GetType("System.String"))


        '-- Dati Acqua Sanitaria
        Case_Record_DatiAcquaSanitaria_Input.Rows.Clear()
        Case_Record_DatiAcquaSanitaria_Input.Columns.Clear()
        Case_Record_DatiAcquaSanitaria_Input.Columns.Add("NOME_VARIABILE", System.Type.GetType("System.String"))
        Case_Record_DatiAcquaSanitaria_Input.Columns.Add("VALORE_NUMERICO", System.Type.GetType("System.String"))
        Case_Record_DatiAcquaSanitaria_Input.Columns.Add("VALORE_STRINGA", System.Type.GetType("System.String"))
        Case_Record_DatiAcquaSanitaria_Input.Columns.Add("UNITA_DI_MISURA", System.Type.GetType("System.String"))

        '-- Dati caldaia
        Case_Record_DatiCaldaia_Input.Rows.Clear()
        Case_Record_DatiCaldaia_Input.Columns.Clear()
        Case_Record_DatiCaldaia_Input.Columns.Add("NOME_VARIABILE", System.Type.GetType("System.String"))
        Case_Record_DatiCaldaia_Input.Columns.Add("VALORE_NUMERICO", System.Type.GetType("System.String"))
        Case_Record_DatiCaldaia_Input.Columns.Add("VALORE_STRINGA", System.Type.GetType("System.String"))
        Case_Record_DatiCaldaia_Input.Columns.Add("UNITA_DI_MISURA", System.Type.GetType("System.String"))

        Case_Record_DatiCaldaia_Input.Rows.Clear()
        Case_Record_DatiCaldaia_Input.Columns.Clear()
        Case_Record_DatiCaldaia_Input.Columns.Add("NOME_VARIABILE", System.Type.GetType("System.String"))
        Case_Record_DatiCaldaia_Input.Columns.Add("VALORE_NUMERICO", System.Type.GetType("System.String"))
        Case_Record_DatiCaldaia_Input.Columns.Add("VALORE_STRINGA", System.Type.GetType("System.String"))
        Case_Record_DatiCaldaia_Input.Columns.Add("UNITA_DI_MISURA", System.Type.GetType("System.String"))


        '-- Dati Opzioni
        Case_Record_DatiOpzioni_Input.Rows.Clear()
        Case_Record_DatiOpzioni_Input.Columns.Clear()
        Case_Record_DatiOpzioni_Input.Columns.Add("NOME_VARIABILE", System.Type.GetType("System.String"))
        Case_Record_DatiOpzioni_Input.Columns.Add("VALORE_NUMERICO", System.Type.GetType("System.String"))
        Case_Record_DatiOpzioni_Input.Columns.Add("VALORE_STRINGA", System.Type.GetType("System.String"))
        Case_Record_DatiOpzioni_Input.Columns.Add("UNITA_DI_MISURA", System.Type.GetType("System.String"))

        '-- Output Progetto
        Case_Record_Progetto_Output.Rows.Clear()
        Case_Record_Progetto_Output.Columns.Clear()
        Case_Record_Progetto_Output.Columns.Add("NOME_VARIABILE", System.Type.GetType("System.String"))
        Case_Record_Progetto_Output.Columns.Add("VALORE_NUMERICO", System.Type.GetType("System.String"))
        Case_Record_Progetto_Output.Columns.Add("VALORE_STRINGA", System.Type.GetType("System.String"))
        Case_Record_Progetto_Output.Columns.Add("UNITA_DI_MISURA", System.Type.GetType("System.String"))

        '-- Dati Solare
        Case_Record_DatiSolareTermico_Input.Rows.Clear()
        Case_Record_DatiSolareTermico_Input.Columns.Clear()
        Case_Record_DatiSolareTermico_Input.Columns.Add("NOME_VARIABILE", System.Type.GetType("System.String"))
        Case_Record_DatiSolareTermico_Input.Columns.Add("VALORE_NUMERICO", System.Type.GetType("System.String"))
        Case_Record_DatiSolareTermico_Input.Columns.Add("VALORE_STRINGA", System.Type.GetType("System.String"))
        Case_Record_DatiSolareTermico_Input.Columns.Add("UNITA_DI_MISURA", System.Type.GetType("System.String"))

    End Sub

    ' ********************************************************************************

    ' ********************************************************************************
    ' DATI GENERALI
    ' ********************************************************************************
    Private Sub GET_DatiGenerali()
        ' Text fields go in the string column; passing Double.NaN keeps the numeric column empty.
        Dim IndiceRec As Integer = IND_RECORD_DATI_GENERALI_IN

        'NOME_VARIABILE
        'VALORE_NUMERICO
        'VALORE_STRINGA
        'UNITA_DI_MISURA

        add_riga(IndiceRec, Mes(74), Double.NaN, STR_DatiE.NomeEdificio, "")
        add_riga(IndiceRec, Mes(75), Double.NaN, STR_DatiE.ViaPiazza, "")
        add_riga(IndiceRec, Mes(76), Double.NaN, STR_DatiE.Numero_Civico, "")
        add_riga(IndiceRec, Mes(77), Double.NaN, STR_DatiE.Cap, "")
        add_riga(IndiceRec, Mes(78), Double.NaN, STR_DatiE.Localita, "")
        add_riga(IndiceRec, Mes(79), Double.NaN, STR_DatiE.Comune, "")
        add_riga(IndiceRec, Mes(80), Double.NaN, STR_DatiE.Provincia, "")
        add_riga(IndiceRec, Mes(86), Double.NaN, STR_DatiE.ConessioneDIA, "")

        ' Val returns 0 for empty or non-numeric text, so a missing or unreadable year gives an
        ' empty string column rather than a 0.
        If Val(STR_DatiE.Anno_di_Costruzione) = 0.0 Then
            add_riga(IndiceRec, Mes(81), Double.NaN, "", "")
        Else
            add_riga(IndiceRec, Mes(81), Double.NaN, STR_DatiE.Anno_di_Costruzione, "")
        End If

        add_riga(IndiceRec, Mes(85), Double.NaN, Dammi_Valore_Categoria(STR_DatiE.TipologiaEdilizia), "")

        ' The value goes in through ValInt, so add_riga writes it as an integer using the Mes(410)
        ' pattern; Nabitative 0 puts 1 in the numeric column.
        add_riga(IndiceRec, Mes(102), Double.NaN, "", "", ProgettoTemporaneo.IProgetto.Nabitative + 1)

        ' The text is chosen by adding the project id to a base index into Mes; IdDataLimiti 2
        ' selects Mes(544). The id must stay within the messages that follow the base.
        add_riga(IndiceRec, Mes(541), Double.NaN, Mes(542 + ProgettoTemporaneo.IProgetto.IdDataLimiti), "")

        add_riga(IndiceRec, Mes(88), Double.NaN, STR_DatiE.nomeCommitente, "")
        add_riga(IndiceRec, Mes(89), Double.NaN, STR_DatiE.nomeProgettista, "")
        add_riga(IndiceRec, Mes(98), Double.NaN, STR_DatiE.nomeDirettoreLav, "")
        add_riga(IndiceRec, Mes(54), Double.NaN, STR_DatiE.nomeProgettista_Termico, "")
        add_riga(IndiceRec, Mes(55), Double.NaN, STR_DatiE.nomeDirettoreLav_Termico, "")


        add_riga(IndiceRec, Mes(87), Double.NaN, STR_DatiE.Note, "")


    End Sub
    ' ********************************************************************************
    ' DATI CLIMATICI
    ' ********************************************************************************
    Private Sub GET_DatiClimatici()
        Dim IndiceRec As Integer = IND_RECORD_DATI_CLIMATI_IN
        Dim DurataRiscaldamento As Integer
        Dim A_int As Integer
        Dim A_str As String = ""
        Dim Trim_tmp As String = ""

        ' The number-to-text helpers such as Dammi_Valore_ZoneClimatiche fill the string column;
        ' the numeric column stays empty.
        add_riga(IndiceRec, Mes(82), Double.NaN, Dammi_Valore_ZoneClimatiche(ProgettoTemporaneo.IProgetto.zona_clima), "")

        add_riga(IndiceRec, Mes(421), Double.NaN, Mes(595 + ProgettoTemporaneo.IProgetto.IdZonaGeo), "")
        ' A Double argument selects the numeric overload of add_riga, which formats the value with
        ' the Mes(412) pattern.
        add_riga(IndiceRec, Mes(422), ProgettoTemporaneo.IProgetto.altezza_slm, "", Mes(136))

        A_str = ""
        ' Degrees and minutes are formatted separately, joined with a degree sign and a double
        ' quote, and passed as one string, which selects the all-string overload.
        A_str = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.lat_gradi, Mes(410)) + "°" + String.Format(Mes(412), ProgettoTemporaneo.IProgetto.lat_primi, Mes(410)) + """"
        add_riga(IndiceRec, Mes(423), A_str, "", "")

        A_str = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.lon_gradi, Mes(410)) + "°" + String.Format(Mes(412), ProgettoTemporaneo.IProgetto.lon_primi, Mes(410)) + """"
        add_riga(IndiceRec, Mes(426), A_str, "", "")

        ' The "- 1" means IdZonaVento starts at 1 here: id 1 reads Mes(468), id 3 reads Mes(470).
        add_riga(IndiceRec, Mes(429), Double.NaN, Mes(468 + ProgettoTemporaneo.IProgetto.IdZonaVento - 1), "")
        add_riga(IndiceRec, Mes(430), ProgettoTemporaneo.IProgetto.vel_vento, "", Mes(117))
        add_riga(IndiceRec, Mes(441), Double.NaN, Dammi_Valore_CoeffSchermatura(ProgettoTemporaneo.IProgetto.Id_vento_Schermo), "")
        add_riga(IndiceRec, Mes(431), Double.NaN, Mes(613 + ProgettoTemporaneo.IProgetto.dir_vento), "")

        add_riga(IndiceRec, Mes(432), Double.NaN, Dammi_Valore_TipoTErreno(ProgettoTemporaneo.IProgetto.IdCatTerreno), "")
        add_riga(IndiceRec, Mes(433), ProgettoTemporaneo.IProgetto.cond_terreno, "", Mes(129))
        add_riga(IndiceRec, Mes(434), ProgettoTemporaneo.IProgetto.temp_terreno, "", Mes(135))
        add_riga(IndiceRec, Mes(437), ProgettoTemporaneo.IProgetto.gradi_giorno, "", Mes(135))

        ' The duration is formatted with the Mes(410) pattern and trimmed, so the checks below
        ' compare plain digit text.
        Trim_tmp = Trim(String.Format(Mes(410), ProgettoTemporaneo.IProgetto.Durata_riscaldamento))

        ' Maps the six accepted durations to positions 0 to 5 for
        ' Dammi_Valore_DurataRiscaldamento; "137" gives 2. Any other value, including one written
        ' with a different format, gives -1.
        If Trim_tmp = "105" Then
            A_int = 0
        ElseIf Trim_tmp = "121" Then
            A_int = 1
        ElseIf Trim_tmp = "137" Then
            A_int = 2
        ElseIf Trim_tmp = "166" Then
            A_int = 3
        ElseIf Trim_tmp = "183" Then
            A_int = 4
        ElseIf Trim_tmp = "200" Then
            A_int = 5
        Else
            A_int = -1
        End If

        DurataRiscaldamento = A_int
        add_riga(IndiceRec, Mes(439), Double.NaN, Dammi_Valore_DurataRiscaldamento(DurataRiscaldamento), Mes(138))

        ' This header row carries the literal "TABELLA" in the numeric column, ahead of the paired
        ' rows added by the loop.
        add_riga(IndiceRec, Mes(438) + " " + Mes(135), "TABELLA", "", "")

        ' Twelve values are laid out two per row: i = 0 writes entries 0 and 1 under Mes(340) and
        ' Mes(341); i = 5 writes entries 10 and 11 under Mes(350) and Mes(351). All four cells are
        ' strings, so the all-string overload is used.
        For i As Integer = 0 To 5
            add_riga(IndiceRec, Mes(340 + i * 2), String.Format(Mes(412), ProgettoTemporaneo.IProgetto.T_media_mese(i * 2)), Mes(341 + i * 2), String.Format(Mes(412), ProgettoTemporaneo.IProgetto.T_media_mese(i * 2 + 1)))
        Next

        add_riga(IndiceRec, Mes(436), ProgettoTemporaneo.IProgetto.T_Max_Inv, "", Mes(135))
        add_riga(IndiceRec, Mes(419), ProgettoTemporaneo.IProgetto.T_Max_Est, "", Mes(135))

    End Sub
    ' ********************************************************************************
    ' IRRADIANZA
    ' ********************************************************************************
    Private Sub GET_DatiIrradianza()

        Dim IndiceRec As Integer = IND_RECORD_DATI_IRRADIANZA_IN

        ' When the flag is 1, a heading row is followed by four rows, each pairing two of the
        ' eight correction values 0 to 7 with their labels Mes(385) to Mes(392).
        If ProgettoTemporaneo.IProgetto.Usa_Correzione_ESP = 1 Then

            add_riga(IndiceRec, Mes(395), Double.NaN, "", "")
            add_riga(IndiceRec, Mes(385), String.Format(Mes(412), ProgettoTemporaneo.IProgetto.correz_esposizione(0)), Mes(386), String.Format(Mes(412), ProgettoTemporaneo.IProgetto.correz_esposizione(1)))
            add_riga(IndiceRec, Mes(387), String.Format(Mes(412), ProgettoTemporaneo.IProgetto.correz_esposizione(2)), Mes(388), String.Format(Mes(412), ProgettoTemporaneo.IProgetto.correz_esposizione(3)))
            add_riga(IndiceRec, Mes(389), String.Format(Mes(412), ProgettoTemporaneo.IProgetto.correz_esposizione(4)), Mes(390), String.Format(Mes(412), ProgettoTemporaneo.IProgetto.correz_esposizione(5)))
            add_riga(IndiceRec, Mes(391), String.Format(Mes(412), ProgettoTemporaneo.IProgetto.correz_esposizione(6)), Mes(392), String.Format(Mes(412), ProgettoTemporaneo.IProgetto.correz_esposizione(7)))

        End If

        ' The province rows appear only when the irradiance state equals 1. The count returned by
        ' Dammi_Elenco_provincie decides whether the array is read at all.
        If ProgettoTemporaneo.Stato_Calcolo_Irradianza = 1 Then

            add_riga(IndiceRec, Mes(377), Double.NaN, "", "")

            Dim Prov_Short(0) As String
            Dim NumeroProvincie As Integer = DataBaseComuni.Dammi_Elenco_provincie(Prov_Short)

            ' The province rows are added only when the list is not empty. IdProv1 and IdProv2
            ' must be valid indices into the returned list.
            If NumeroProvincie > 0 Then
                add_riga(IndiceRec, Mes(393), Prov_Short(ProgettoTemporaneo.IProgetto.IdProv1), "", "")
                add_riga(IndiceRec, Mes(394), Prov_Short(ProgettoTemporaneo.IProgetto.IdProv2), "", "")
            End If



        End If

    End Sub
    ' ********************************************************************************
    ' DATI VARIABILI
    ' ********************************************************************************
    Private Sub GET_DatiVariabili()
        Dim IndiceRec As Integer = IND_RECORD_DATI_VARIABILI_IN

        ' Numeric rows share the Mes(135) unit; the formatted number goes in column 1.
        add_riga(IndiceRec, Mes(418), ProgettoTemporaneo.IProgetto.T_Int_Def_Inv, "", Mes(135))
        add_riga(IndiceRec, Mes(417), ProgettoTemporaneo.IProgetto.T_Int_Def_Est, "", Mes(135))

        ' Calculation type 12 writes Mes(266) with an empty third column. Any other type writes
        ' Mes(267) plus a label found by offset: type 3 gives Mes(343).
        If (STR_DatiE.TipoCalcolo_Progetto = 12) Then

            add_riga(IndiceRec, Mes(268), Mes(266), "", "")
        Else
            add_riga(IndiceRec, Mes(268), Mes(267), Mes(340 + STR_DatiE.TipoCalcolo_Progetto), "")
        End If


    End Sub
    ' ********************************************************************************
    ' DATI Acqua Sanitaria
    ' ********************************************************************************
    Private Sub GET_DatiAcquaSanitaria()

        Dim IndiceRec As Integer = IND_RECORD_DATI_ACQUASANITARIA

        add_riga(IndiceRec, Mes(602), Double.NaN, "", "")
        ' Every argument is a string, so the all-string overload places the Mes(1050 +
        ' TipoVolumiAcqua) text, the formatted Alfa_Volumi value and the Mes(1011) unit in columns
        ' 1 to 3.
        add_riga(IndiceRec, Mes(570), Mes(1050 + ProgettoTemporaneo.TipoVolumiAcqua), String.Format(Mes(412), ProgettoTemporaneo.Alfa_Volumi), Mes(1011))
        add_riga(IndiceRec, Mes(579), String.Format(Mes(412), ProgettoTemporaneo.Nu_Volumi), "", Mes(134))
        add_riga(IndiceRec, Mes(571), ProgettoTemporaneo.IProgetto.Vol_H20Sani, "", Mes(115))

        add_riga(IndiceRec, Mes(572), ProgettoTemporaneo.IProgetto.T_IN_H2OSani, "", Mes(135))
        add_riga(IndiceRec, Mes(573), ProgettoTemporaneo.IProgetto.T_Out_H2OSani, "", Mes(135))
        add_riga(IndiceRec, Mes(574), ProgettoTemporaneo.IProgetto.Q_Giorno_H20Sani(0), "", Mes(120))

        ' A row with only a label, Mes(603), separates the water-volume rows from the collector
        ' rows that follow.
        add_riga(IndiceRec, Mes(603), Double.NaN, "", "")

        add_riga(IndiceRec, Mes(575), ProgettoTemporaneo.IProgetto.Sup_collettore, "", Mes(134))
        add_riga(IndiceRec, Mes(576), ProgettoTemporaneo.IProgetto.Inclin_collettore, "", Mes(1007))
        add_riga(IndiceRec, Mes(577), ProgettoTemporaneo.IProgetto.Azimuth_collettore, "", Mes(1007))

        add_riga(IndiceRec, Mes(580), ProgettoTemporaneo.IProgetto.Coeff_rimozione, "", "")
        ' The panel type text is found by offset; index 0 reads Mes(591).
        add_riga(IndiceRec, Mes(590), Mes(591 + ProgettoTemporaneo.TipologiaPanelloIndice), "", "")

        add_riga(IndiceRec, Mes(583), String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Coeff_dispersione), "", Mes(129))
        add_riga(IndiceRec, Mes(584), String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Tau_alfa), "", "")
        add_riga(IndiceRec, Mes(582), String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Volume_accumulo), "", Mes(1009))

        ' Column 1 holds the formatted albedo number and column 2 the text of the selected albedo
        ' choice, Mes(980 + Albedo_Select).
        add_riga(IndiceRec, Mes(578), String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Albedo), Mes(980 + ProgettoTemporaneo.Albedo_Select), "")

    End Sub
    ' ********************************************************************************
    ' DATI Sistema Solare Termico
    ' ********************************************************************************
    Private Sub GET_Risultati_Solare()

        Dim IndiceRec As Integer = IND_RECORD_SOLARE_TERMICO

        add_riga(IndiceRec, Mes(605), Double.NaN, "", "")

        ' Header row for the table below: each of the four cells holds a column title.
        add_riga(IndiceRec, Mes(585), Mes(586) + " " + Mes(120), Mes(587) + " " + Mes(120), Mes(588))

        ' One row per index 0 to 11, with the label Mes(340 + i) and three formatted values: water
        ' energy, panel energy and solar fraction for that entry.
        For i As Integer = 0 To 11

            add_riga(IndiceRec, Mes(340 + i), String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Q_mensile_acqua(i)), String.Format(Mes(412), ProgettoTemporaneo.IProgetto.energia_pannello_solare(i)), String.Format(Mes(412), ProgettoTemporaneo.IProgetto.fraz_solare_acqua(i)))

        Next

        Dim SommaQacqua As Double = 0.0
        Dim SommaSole As Double = 0.0

        Dim SommaSoleFrazione As Double = 0.0

        ' The solar total takes, for each entry, the smaller of panel energy and water demand, so
        ' a surplus never counts. With demand 100 and panel 130 it adds 100; with demand 100 and
        ' panel 60 it adds 60.
        For j As Integer = 0 To 11
            SommaQacqua = SommaQacqua + ProgettoTemporaneo.IProgetto.Q_mensile_acqua(j)
            If ProgettoTemporaneo.IProgetto.energia_pannello_solare(j) > ProgettoTemporaneo.IProgetto.Q_mensile_acqua(j) Then
                SommaSole = SommaSole + ProgettoTemporaneo.IProgetto.Q_mensile_acqua(j)
            Else
                SommaSole = SommaSole + ProgettoTemporaneo.IProgetto.energia_pannello_solare(j)
            End If


        Next

        ' The overall fraction is solar total over demand total; totals 1000 and 600 give 0.6. A
        ' zero or negative demand total gives 0 instead of dividing.
        If SommaQacqua > 0 Then
            SommaSoleFrazione = SommaSole / SommaQacqua
        Else
            SommaSoleFrazione = 0.0
        End If

        ' The totals row reuses the column layout of the per-entry rows: demand total, capped
        ' solar total, overall fraction.
        add_riga(IndiceRec, Mes(589), String.Format(Mes(412), CDbl(SommaQacqua)), String.Format(Mes(412), SommaSole), String.Format(Mes(412), SommaSoleFrazione))

    End Sub
    ' ********************************************************************************
    ' DATI Caldaia
    ' ********************************************************************************
    Private Sub GET_DatiCaldaia()
        Dim IndiceRec As Integer = IND_RECORD_DATI_CALDAIA_IN

        add_riga(IndiceRec, Mes(660), Double.NaN, STR_DatiE.DizioneGeneratore, "")
        add_riga(IndiceRec, Mes(661), Double.NaN, STR_DatiE.DizioneMarcaGeneratore, "")
        add_riga(IndiceRec, Mes(662), Double.NaN, STR_DatiE.DizioneModelloGeneratore, "")
        ' Each text below is taken by adding an id to a base index into Mes; idTipoGeneratore 2
        ' reads Mes(752). The ids must stay within the messages that follow each base.
        add_riga(IndiceRec, Mes(663), Double.NaN, Mes(750 + ProgettoTemporaneo.IProgetto.idTipoGeneratore), "")
        add_riga(IndiceRec, Mes(664), Double.NaN, Mes(770 + ProgettoTemporaneo.IProgetto.idCombustibile), "")
        add_riga(IndiceRec, Mes(665), Double.NaN, Mes(780 + ProgettoTemporaneo.IProgetto.idUbicazioneGeneratore), "")
        add_riga(IndiceRec, Mes(666), Double.NaN, Mes(760 + ProgettoTemporaneo.IProgetto.IdTermoVettore), "")
        add_riga(IndiceRec, Mes(667), ProgettoTemporaneo.IProgetto.T_Eserc_TermV, "", Mes(135))
        add_riga(IndiceRec, Mes(668), ProgettoTemporaneo.IProgetto.T_Nomi_TermV, "", Mes(135))
        add_riga(IndiceRec, Mes(669), ProgettoTemporaneo.IProgetto.P_Generatore, "", Mes(118))
        add_riga(IndiceRec, Mes(670), ProgettoTemporaneo.IProgetto.Ren30Gen, "", Mes(137))
        add_riga(IndiceRec, Mes(671), ProgettoTemporaneo.IProgetto.Ren100Gen, "", Mes(137))

        add_riga(IndiceRec, Mes(672), ProgettoTemporaneo.IProgetto.PotPompeImpanto, "", Mes(121))
        add_riga(IndiceRec, Mes(673), ProgettoTemporaneo.IProgetto.PotMotoriBrucia, "", Mes(121))

        add_riga(IndiceRec, Mes(689), ProgettoTemporaneo.IProgetto.tempo_accensione, "", Mes(113))


        add_riga(IndiceRec, Mes(674), ProgettoTemporaneo.IProgetto.Temp_Locale_Caldaia, "", Mes(135))
        add_riga(IndiceRec, Mes(675), ProgettoTemporaneo.IProgetto.Rendimento_Generatore, "", Mes(137))
        add_riga(IndiceRec, Mes(813), ProgettoTemporaneo.IProgetto.Rendimento_Regolazione, "", Mes(137))
        add_riga(IndiceRec, Mes(811), ProgettoTemporaneo.IProgetto.Rendimento_Distribuzione, "", Mes(137))
        add_riga(IndiceRec, Mes(812), ProgettoTemporaneo.IProgetto.Rendimento_Emissione, "", Mes(137))
        ' The Read and Write values are written as two separate rows, both with the Mes(118) unit.
        add_riga(IndiceRec, Mes(810), ProgettoTemporaneo.IProgetto.Potenza_Utile_Efficace_Read, "", Mes(118))
        add_riga(IndiceRec, Mes(814), ProgettoTemporaneo.IProgetto.Potenza_Utile_Efficace_Write, "", Mes(118))

        add_riga(IndiceRec, Mes(677), Double.NaN, Mes(790 + ProgettoTemporaneo.IProgetto.idSistemaReg), "")
        add_riga(IndiceRec, Mes(678), Double.NaN, Mes(800 + ProgettoTemporaneo.IProgetto.idTipologiaReg), "")
        add_riga(IndiceRec, Mes(679), Double.NaN, Mes(695 + ProgettoTemporaneo.IProgetto.idTerminaleErog), "")
        add_riga(IndiceRec, Mes(680), Double.NaN, Mes(830 + ProgettoTemporaneo.IProgetto.idDistribuzione), "")
        add_riga(IndiceRec, Mes(681), Double.NaN, Mes(820 + ProgettoTemporaneo.IProgetto.idTipoTerminali), "")
        add_riga(IndiceRec, Mes(769), ProgettoTemporaneo.IProgetto.Indice_COP, "", "")
        add_riga(IndiceRec, Mes(690), ProgettoTemporaneo.IProgetto.Pot_Emissione_Terminali, "", Mes(121))

    End Sub

    ' ********************************************************************************
    ' DATI OPZIONI
    ' ********************************************************************************
    Private Sub GET_DatiOpzioni()
        Dim IndiceRec As Integer = IND_RECORD_DATI_OPZIONI_IN

        ' Only EdificioNuovo = 0 adds a row; every other value adds nothing here.
        Select Case ProgettoTemporaneo.IProgetto.EdificioNuovo
            Case 0
                add_riga(IndiceRec, Mes(545), Mes(546), "", "")

        End Select

        ' Each enabled option adds its own row under the same label Mes(550), so up to four rows
        ' can share that label. vbLf keeps several texts in one cell on separate lines.
        If STR_DatiE.OpzioniTipologia(0) = True Then

            add_riga(IndiceRec, Mes(550), Mes(551) & vbLf & Mes(552) & vbLf & Mes(553), "", "")

        End If

        If STR_DatiE.OpzioniTipologia(1) = True Then

            add_riga(IndiceRec, Mes(550), Mes(554), "", "")

        End If

        If STR_DatiE.OpzioniTipologia(2) = True Then

            add_riga(IndiceRec, Mes(550), Mes(555), "", "")

        End If


        If STR_DatiE.OpzioniTipologia(3) = True Then

            add_riga(IndiceRec, Mes(550), Mes(556) + vbLf + Mes(557), "", "")

        End If


    End Sub

    ' ********************************************************************************
    ' OUT DI PROGETTO
    ' ********************************************************************************

    Private Sub Get_Output_Dati_Progetto()
        Dim IndiceRec As Integer = IND_RECORD_DATI_PROGETTO_OUT

        ' Units for the fourteen result rows below, read by position 0 to 13; empty entries leave
        ' the unit column blank. The order must match the order of the rows that use it.
        Dim Sigla() As String = {Mes(120), Mes(120), Mes(120), Mes(120), Mes(120), Mes(120), "", "", Mes(120), "", Mes(133), "", Mes(120), Mes(120)}
        Dim LIMITE_str As String = ""
        Dim Termini_Unita As String = ""
        Dim Ok_rend As String = ""

        add_riga(IndiceRec, Mes(562), Double.NaN, Mes(1021 + ProgettoTemporaneo.IProgetto.Flag_Calcolo_Automatico), "")
        add_riga(IndiceRec, Mes(749), ProgettoTemporaneo.IProgetto.Superficie_Ext_Edificio, "", Mes(134))
        add_riga(IndiceRec, Mes(747), ProgettoTemporaneo.IProgetto.Volume_Int_Edificio, "", Mes(112))
        add_riga(IndiceRec, Mes(748), ProgettoTemporaneo.IProgetto.Rapporto_S_V, "", Mes(131))


        ' Flag_Verifica 1 or 11 sets the text shown next to the FEP value to Mes(1023); any other
        ' value gives Mes(1024).
        Select Case ProgettoTemporaneo.IProgetto.Flag_Verifica
            Case 1, 11
                Ok_rend = Mes(1023)

            Case Else
                Ok_rend = Mes(1024)

        End Select


        ' This check is separate from the one above: 10 or 11 sets the generator-efficiency text
        ' to Mes(1023). So 11 sets both texts to Mes(1023), 10 only this one and 1 only the other.
        Select Case ProgettoTemporaneo.IProgetto.Flag_Verifica
            Case 10, 11
                Termini_Unita = Mes(1023)

            Case Else
                Termini_Unita = Mes(1024)

        End Select


        ' An empty row works as a spacer before the result table.
        add_riga(IndiceRec, "", Double.NaN, "", "")

        ' Header row; the result rows below put the values at index 0 and 1 of each array in
        ' columns 1 and 2, and the unit in column 3.
        add_riga(IndiceRec, Mes(729), Mes(731), Mes(732), Mes(730))

        'riscaldamento
        add_riga(IndiceRec, Mes(733), String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Q_trasmesso_edificio(0)), String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Q_trasmesso_edificio(1)), Sigla(0))


        add_riga(IndiceRec, Mes(734), String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Q_ventilazione(0)), String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Q_ventilazione(1)), Sigla(1))
        add_riga(IndiceRec, Mes(735), String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Q_Solare_Opaco(0)), String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Q_Solare_Opaco(1)), Sigla(2))
        add_riga(IndiceRec, Mes(736), String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Q_Solare_Finestra(0)), String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Q_Solare_Finestra(1)), Sigla(3))
        add_riga(IndiceRec, Mes(737), String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Q_Interno(0)), String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Q_Interno(1)), Sigla(4))
        add_riga(IndiceRec, Mes(738), String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Fabbisogno_termico(0)), String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Fabbisogno_termico(1)), Sigla(5))
        ' Uses the numeric overload: the efficiency goes in column 1 and the Termini_Unita text
        ' goes in column 2.
        add_riga(IndiceRec, Mes(739), ProgettoTemporaneo.IProgetto.Rend_Tot_Generatore(0), Termini_Unita, Sigla(6))
        add_riga(IndiceRec, Mes(740), ProgettoTemporaneo.IProgetto.Rend_Tot_Sistema(0), "", Sigla(7))

        add_riga(IndiceRec, Mes(741), ProgettoTemporaneo.IProgetto.Fabbisogno_Totale_Termico(0), "", Sigla(8))
        add_riga(IndiceRec, Mes(742), ProgettoTemporaneo.IProgetto.FattoreConversioneTermico, "", Sigla(9))

        add_riga(IndiceRec, Mes(743), ProgettoTemporaneo.IProgetto.Fabbisogno_Totale_Elettrico(0), "", Sigla(10))
        add_riga(IndiceRec, Mes(744), ProgettoTemporaneo.IProgetto.FattoreConversioneElettrico, "", Sigla(11))

        add_riga(IndiceRec, Mes(745), ProgettoTemporaneo.IProgetto.Energia_Primaria(0), "", Sigla(12))

        add_riga(IndiceRec, Mes(746), ProgettoTemporaneo.IProgetto.Q_acqua_san(0), "", Sigla(13))


        ' Two empty spacer rows come before the final indicator rows.
        add_riga(IndiceRec, "", Double.NaN, "", "")

        add_riga(IndiceRec, "", Double.NaN, "", "")
        ' A non-zero value is divided by 3.6 (36 gives 10); zero writes 0.0 directly.
        If ProgettoTemporaneo.IProgetto.Q_acqua_san(0) <> 0 Then
            add_riga(IndiceRec, Mes(709), ProgettoTemporaneo.IProgetto.Q_acqua_san(0) / 3.6, "", Mes(133))
        Else
            add_riga(IndiceRec, Mes(709), 0.0, "", Mes(133))
        End If

        LIMITE_str = ""
        ' The unit text for the two rows below depends on the class id: ids below 3 use Mes(110),
        ' others Mes(107).
        If ProgettoTemporaneo.IProgetto.IdClasse < 3 Then
            LIMITE_str = Mes(110)
        Else
            LIMITE_str = Mes(107)
        End If


        ' The computed FEP value is followed by the pass or fail text chosen from Flag_Verifica,
        ' and the legal limit row uses the same unit.
        add_riga(IndiceRec, Mes(710), ProgettoTemporaneo.IProgetto.FEP_KwhM2Anno(0), Ok_rend, LIMITE_str)
        add_riga(IndiceRec, Mes(711), ProgettoTemporaneo.IProgetto.Limite_Legge_KWhM2Anno(0), "", LIMITE_str)

    End Sub


    ''' <summary>
    ''' Rebuilds all nine tables from the current project state on every call and replaces the
    ''' caller's array through ByRef. Tables returned by an earlier call are not touched, because
    ''' fresh DataTables are created each time.
    ''' </summary>
    Public Sub Dammi_Risultati_Per_Report_Edificio(ByRef DT_in() As DataTable)

        '-- Dati Generali
        Case_Record_DatiGenerali_Input = New DataTable
        '-- Dati di zona e climatici
        Case_Record_DatiClimatici_Input = New DataTable

        '-- Dati irradianza
        Case_Record_DatiIrradianza_Input = New DataTable

        '-- Dati variabili
        Case_Record_DatiVariabili_Input = New DataTable
        Case_Record_DatiAcquaSanitaria_Input = New DataTable


        '-- Dati Solare
        'stampato in solare
        Case_Record_DatiSolareTermico_Input = New DataTable


        '-- Dati Caldaia
        Case_Record_DatiCaldaia_Input = New DataTable
        '-- Dati Opzioni
        Case_Record_DatiOpzioni_Input = New DataTable
        '-- Dati Progetto
        Case_Record_Progetto_Output = New DataTable


        ' Order matters: the tables must exist before init gives them columns, and the columns
        ' must exist before any filler adds rows. The fillers do not depend on each other, since
        ' each writes to its own table.
        init_Case_Record_Progetto()
        GET_DatiGenerali()
        GET_DatiClimatici()
        GET_DatiIrradianza()
        GET_DatiVariabili()
        GET_DatiAcquaSanitaria()
        GET_Risultati_Solare()
        GET_DatiCaldaia()

        GET_DatiOpzioni()
        Get_Output_Dati_Progetto()


        '*********************************
        ReDim DT_in(8)
        DT_in(IND_RECORD_DATI_GENERALI_IN) = Case_Record_DatiGenerali_Input
        DT_in(IND_RECORD_DATI_CLIMATI_IN) = Case_Record_DatiClimatici_Input
        DT_in(IND_RECORD_DATI_IRRADIANZA_IN) = Case_Record_DatiIrradianza_Input
        DT_in(IND_RECORD_DATI_VARIABILI_IN) = Case_Record_DatiVariabili_Input
        DT_in(IND_RECORD_DATI_ACQUASANITARIA) = Case_Record_DatiAcquaSanitaria_Input

        DT_in(IND_RECORD_SOLARE_TERMICO) = Case_Record_DatiSolareTermico_Input

        DT_in(IND_RECORD_DATI_CALDAIA_IN) = Case_Record_DatiCaldaia_Input
        DT_in(IND_RECORD_DATI_OPZIONI_IN) = Case_Record_DatiOpzioni_Input

        DT_in(IND_RECORD_DATI_PROGETTO_OUT) = Case_Record_Progetto_Output


    End Sub
    '*******************************************************************************************
    '*******************************************************************************************
    '*******************************************************************************************
    '
    '  Routine di servizio
    '
    '*******************************************************************************************
    Private Sub add_riga(ByVal T As Integer, ByVal Titolo As String, Optional ByVal ValN As Double = Double.NaN, Optional ByVal ValS As String = "", Optional ByVal Unit As String = "", Optional ValInt As Integer = -1)

        ' The row is first created from the general table only to give the variable a value. For a
        ' T outside 0 to 8, that row is never added anywhere, so the call writes nothing.
        Dim new_rec1 As DataRow = Case_Record_DatiGenerali_Input.NewRow() 'creo record vuoto


        ' The row must come from the table it will be added to: DataRowCollection.Add throws when
        ' given a row created by a different table.
        Select Case T

            Case IND_RECORD_DATI_GENERALI_IN
                new_rec1 = Case_Record_DatiGenerali_Input.NewRow()

            Case IND_RECORD_DATI_CLIMATI_IN
                new_rec1 = Case_Record_DatiClimatici_Input.NewRow()

            Case IND_RECORD_DATI_IRRADIANZA_IN
                new_rec1 = Case_Record_DatiIrradianza_Input.NewRow()

            Case IND_RECORD_DATI_VARIABILI_IN
                new_rec1 = Case_Record_DatiVariabili_Input.NewRow()

            Case IND_RECORD_DATI_ACQUASANITARIA
                new_rec1 = Case_Record_DatiAcquaSanitaria_Input.NewRow()

            Case IND_RECORD_SOLARE_TERMICO
                new_rec1 = Case_Record_DatiSolareTermico_Input.NewRow()


            Case IND_RECORD_DATI_CALDAIA_IN
                new_rec1 = Case_Record_DatiCaldaia_Input.NewRow()

            Case IND_RECORD_DATI_OPZIONI_IN
                new_rec1 = Case_Record_DatiOpzioni_Input.NewRow()

            Case IND_RECORD_DATI_PROGETTO_OUT
                new_rec1 = Case_Record_Progetto_Output.NewRow()

        End Select


        new_rec1.Item(0) = Titolo

        ' NaN means "no number". The numeric column stays empty unless ValInt is 0 or more, in
        ' which case the integer is formatted with the Mes(410) pattern. Any other Double is
        ' formatted with Mes(412), so the value NaN itself can never be shown.
        If Double.IsNaN(ValN) Then
            new_rec1.Item(1) = ""
            If ValInt > -1 Then
                new_rec1.Item(1) = String.Format(Mes(410), ValInt)
            End If
        Else
            new_rec1.Item(1) = String.Format(Mes(412), CDbl(ValN))
        End If

        new_rec1.Item(2) = ValS
        new_rec1.Item(3) = Unit

        ' The same T picks the table to add to as picked the table that made the row, which keeps
        ' the row and its table matched.
        Select Case T
            Case IND_RECORD_DATI_GENERALI_IN
                Case_Record_DatiGenerali_Input.Rows.Add(new_rec1)
            Case IND_RECORD_DATI_CLIMATI_IN
                Case_Record_DatiClimatici_Input.Rows.Add(new_rec1)
            Case IND_RECORD_DATI_IRRADIANZA_IN
                Case_Record_DatiIrradianza_Input.Rows.Add(new_rec1)
            Case IND_RECORD_DATI_VARIABILI_IN
                Case_Record_DatiVariabili_Input.Rows.Add(new_rec1)
            Case IND_RECORD_DATI_ACQUASANITARIA
                Case_Record_DatiAcquaSanitaria_Input.Rows.Add(new_rec1)
            Case IND_RECORD_SOLARE_TERMICO
                Case_Record_DatiSolareTermico_Input.Rows.Add(new_rec1)


            Case IND_RECORD_DATI_CALDAIA_IN
                Case_Record_DatiCaldaia_Input.Rows.Add(new_rec1)
            Case IND_RECORD_DATI_OPZIONI_IN
                Case_Record_DatiOpzioni_Input.Rows.Add(new_rec1)
            Case IND_RECORD_DATI_PROGETTO_OUT
                Case_Record_Progetto_Output.Rows.Add(new_rec1)
        End Select


    End Sub
    ''' <summary>
    ''' Overload for rows whose four cells are already text: headers, paired values and rows that
    ''' hold formatted numbers. The strings are stored as given, with no formatting.
    ''' </summary>
    Private Sub add_riga(ByVal T As Integer, ByVal Titolo1 As String, ByVal Titolo2 As String, ByVal Titolo3 As String, ByVal Titolo4 As String)

        ' As in the other overload, this default row is replaced for every T from 0 to 8. Any
        ' other T adds nothing.
        Dim new_rec1 As DataRow = Case_Record_DatiGenerali_Input.NewRow() 'creo record vuoto

        Select Case T
            Case IND_RECORD_DATI_GENERALI_IN
                new_rec1 = Case_Record_DatiGenerali_Input.NewRow()

            Case IND_RECORD_DATI_CLIMATI_IN
                new_rec1 = Case_Record_DatiClimatici_Input.NewRow()

            Case IND_RECORD_DATI_IRRADIANZA_IN
                new_rec1 = Case_Record_DatiIrradianza_Input.NewRow()

            Case IND_RECORD_DATI_VARIABILI_IN
                new_rec1 = Case_Record_DatiVariabili_Input.NewRow()

            Case IND_RECORD_DATI_ACQUASANITARIA
                new_rec1 = Case_Record_DatiAcquaSanitaria_Input.NewRow()

            Case IND_RECORD_SOLARE_TERMICO
                new_rec1 = Case_Record_DatiSolareTermico_Input.NewRow()


            Case IND_RECORD_DATI_CALDAIA_IN
                new_rec1 = Case_Record_DatiCaldaia_Input.NewRow()
            Case IND_RECORD_DATI_OPZIONI_IN
                new_rec1 = Case_Record_DatiOpzioni_Input.NewRow()
            Case IND_RECORD_DATI_PROGETTO_OUT
                new_rec1 = Case_Record_Progetto_Output.NewRow()

        End Select

        new_rec1.Item(0) = Titolo1
        new_rec1.Item(1) = Titolo2
        new_rec1.Item(2) = Titolo3
        new_rec1.Item(3) = Titolo4

        ' Must choose the same table as the Select above, or Rows.Add rejects the row because it
        ' belongs to a different table.
        Select Case T
            Case IND_RECORD_DATI_GENERALI_IN
                Case_Record_DatiGenerali_Input.Rows.Add(new_rec1)
            Case IND_RECORD_DATI_CLIMATI_IN
                Case_Record_DatiClimatici_Input.Rows.Add(new_rec1)
            Case IND_RECORD_DATI_IRRADIANZA_IN
                Case_Record_DatiIrradianza_Input.Rows.Add(new_rec1)
            Case IND_RECORD_DATI_VARIABILI_IN
                Case_Record_DatiVariabili_Input.Rows.Add(new_rec1)
            Case IND_RECORD_DATI_ACQUASANITARIA
                Case_Record_DatiAcquaSanitaria_Input.Rows.Add(new_rec1)
            Case IND_RECORD_SOLARE_TERMICO
                Case_Record_DatiSolareTermico_Input.Rows.Add(new_rec1)

            Case IND_RECORD_DATI_CALDAIA_IN
                Case_Record_DatiCaldaia_Input.Rows.Add(new_rec1)
            Case IND_RECORD_DATI_OPZIONI_IN
                Case_Record_DatiOpzioni_Input.Rows.Add(new_rec1)
            Case IND_RECORD_DATI_PROGETTO_OUT
                Case_Record_Progetto_Output.Rows.Add(new_rec1)
        End Select

    End Sub

End Module
