Imports BEES.LibraryStrutture


Module LibraryZona_Report

    ''' <summary>
    ''' Shared by every method in this module and replaced by a new table on each public call, so
    ''' tables already handed to a caller are not overwritten by a later call.
    ''' </summary>
    Private Case_Record_Zona_Input As DataTable
    Private Case_Record_Zona_Output As DataTable

    ''' <summary>
    ''' Defines both schemas; it must run before the GET methods because they fill cells by column
    ''' position (0 to 3 in the input table, 0 to 7 in the output table).
    ''' </summary>
    Private Sub init_Case_Record_Zona()

        Dim I As Integer

        Case_Record_Zona_Input.Rows.Clear()
        Case_Record_Zona_Input.Columns.Clear()

        ' All four columns are strings, and each row fills either the numeric column or the text
        ' column while leaving the other empty.
        Case_Record_Zona_Input.Columns.Add("NOME_VARIABILE", System.Type.GetType("System.String"))
        Case_Record_Zona_Input.Columns.Add("VALORE_NUMERICO", System.Type.GetType("System.String"))
        Case_Record_Zona_Input.Columns.Add("VALORE_STRINGA", System.Type.GetType("System.String"))
        Case_Record_Zona_Input.Columns.Add("UNITA_DI_MISURA", System.Type.GetType("System.String"))

        Case_Record_Zona_Output.Rows.Clear()
        Case_Record_Zona_Output.Columns.Clear()

        ' Output headers come from Mes(715) to Mes(720), with a fixed unit column after each group
        ' of three, giving eight columns. DataTable rejects duplicate column names, so those six
        ' texts must differ from each other and from the two fixed names.
        For I = 0 To 2
            Case_Record_Zona_Output.Columns.Add(Mes(715 + I), System.Type.GetType("System.String"))
        Next

        Case_Record_Zona_Output.Columns.Add("UNITA_DI_MISURA_1", System.Type.GetType("System.String"))

        For I = 3 To 5
            Case_Record_Zona_Output.Columns.Add(Mes(715 + I), System.Type.GetType("System.String"))
        Next

        Case_Record_Zona_Output.Columns.Add("UNITA_DI_MISURA_2", System.Type.GetType("System.String"))

    End Sub

    ''' <summary>
    ''' Appends eleven descriptive rows in report order; enumerated settings are shown as text
    ''' picked by adding the stored value to a base index.
    ''' </summary>
    Private Sub GET_Dati_Zona(ByVal myZona As EZona)

        Dim DR1 As DataRow

        DR1 = Case_Record_Zona_Input.NewRow
        DR1.Item(0) = Mes(142)
        ' The division count uses the Mes(410) pattern, while every measured quantity below uses
        ' Mes(412).
        DR1.Item(1) = String.Format(Mes(410), myZona.IZona.n_div)
        DR1.Item(2) = ""
        DR1.Item(3) = ""
        Case_Record_Zona_Input.Rows.Add(DR1)

        DR1 = Case_Record_Zona_Input.NewRow
        DR1.Item(0) = Mes(143)
        DR1.Item(1) = ""
        DR1.Item(2) = myZona.NomeZona
        DR1.Item(3) = ""
        Case_Record_Zona_Input.Rows.Add(DR1)

        DR1 = Case_Record_Zona_Input.NewRow
        DR1.Item(0) = Mes(153) & " " & Mes(154)
        DR1.Item(1) = ""
        ' tipo selects one of a run of consecutive texts, e.g. tipo 2 reads Mes(1023).
        DR1.Item(2) = Mes(1021 + myZona.IZona.tipo)
        DR1.Item(3) = ""
        Case_Record_Zona_Input.Rows.Add(DR1)

        DR1 = Case_Record_Zona_Input.NewRow
        DR1.Item(0) = Mes(951)
        DR1.Item(1) = ""
        ' Same offset scheme: Indice_Capacita_Termica 0 reads Mes(952), 1 reads Mes(953).
        DR1.Item(2) = Mes(952 + myZona.Indice_Capacita_Termica)
        DR1.Item(3) = ""
        Case_Record_Zona_Input.Rows.Add(DR1)

        DR1 = Case_Record_Zona_Input.NewRow
        DR1.Item(0) = Mes(156)
        DR1.Item(1) = String.Format(Mes(412), myZona.IZona.Capacita_Termica)
        DR1.Item(2) = ""
        DR1.Item(3) = Mes(900)
        Case_Record_Zona_Input.Rows.Add(DR1)

        DR1 = Case_Record_Zona_Input.NewRow
        DR1.Item(0) = Mes(147)
        DR1.Item(1) = String.Format(Mes(412), myZona.IZona.sup_calpestabile)
        DR1.Item(2) = ""
        DR1.Item(3) = Mes(134)
        Case_Record_Zona_Input.Rows.Add(DR1)

        DR1 = Case_Record_Zona_Input.NewRow
        DR1.Item(0) = Mes(146)
        DR1.Item(1) = String.Format(Mes(412), myZona.IZona.AltezzaMedia)
        DR1.Item(2) = ""
        DR1.Item(3) = Mes(136)
        Case_Record_Zona_Input.Rows.Add(DR1)

        DR1 = Case_Record_Zona_Input.NewRow
        DR1.Item(0) = Mes(721)
        DR1.Item(1) = String.Format(Mes(412), myZona.IZona.Volume)
        DR1.Item(2) = ""
        DR1.Item(3) = Mes(112)
        Case_Record_Zona_Input.Rows.Add(DR1)

        DR1 = Case_Record_Zona_Input.NewRow
        DR1.Item(0) = Mes(155)
        DR1.Item(1) = ""
        ' Tipoclima_LocalePredefinito is offset from Mes(859) in the same way.
        DR1.Item(2) = Mes(859 + myZona.IZona.Tipoclima_LocalePredefinito)
        DR1.Item(3) = ""
        Case_Record_Zona_Input.Rows.Add(DR1)

        DR1 = Case_Record_Zona_Input.NewRow
        DR1.Item(0) = Mes(144)
        DR1.Item(1) = String.Format(Mes(412), myZona.IZona.temp_progettoI)
        DR1.Item(2) = ""
        DR1.Item(3) = Mes(135)
        Case_Record_Zona_Input.Rows.Add(DR1)

        DR1 = Case_Record_Zona_Input.NewRow
        DR1.Item(0) = Mes(145)
        DR1.Item(1) = String.Format(Mes(412), myZona.IZona.temp_progettoE)
        DR1.Item(2) = ""
        DR1.Item(3) = Mes(135)
        Case_Record_Zona_Input.Rows.Add(DR1)

    End Sub

    ''' <summary>
    ''' Appends its rows after the zone rows, so it must be called after GET_Dati_Zona to keep the
    ''' report order.
    ''' </summary>
    Private Sub GET_Ventilazione_Zona(ByVal myZona As EZona)

        Dim DR1 As DataRow

        DR1 = Case_Record_Zona_Input.NewRow
        DR1.Item(0) = Mes(879)
        DR1.Item(1) = ""
        ' Permeabilita picks its text from the run starting at Mes(880).
        DR1.Item(2) = Mes(880 + myZona.Permeabilita)
        DR1.Item(3) = ""
        Case_Record_Zona_Input.Rows.Add(DR1)

        DR1 = Case_Record_Zona_Input.NewRow
        DR1.Item(0) = Mes(149)
        DR1.Item(1) = String.Format(Mes(412), myZona.IZona.RicAriaN)
        DR1.Item(2) = ""
        DR1.Item(3) = Mes(105)
        Case_Record_Zona_Input.Rows.Add(DR1)

        DR1 = Case_Record_Zona_Input.NewRow
        DR1.Item(0) = Mes(150)
        DR1.Item(1) = String.Format(Mes(412), myZona.IZona.RicAriaF)
        DR1.Item(2) = ""
        DR1.Item(3) = Mes(109)
        Case_Record_Zona_Input.Rows.Add(DR1)

        DR1 = Case_Record_Zona_Input.NewRow
        DR1.Item(0) = Mes(151)
        DR1.Item(1) = String.Format(Mes(412), myZona.IZona.DurataGionaliera)
        DR1.Item(2) = ""
        DR1.Item(3) = Mes(114)
        Case_Record_Zona_Input.Rows.Add(DR1)

        DR1 = Case_Record_Zona_Input.NewRow
        DR1.Item(0) = Mes(152)
        DR1.Item(1) = String.Format(Mes(412), myZona.IZona.Temperatura_Rec_Q)
        DR1.Item(2) = ""
        DR1.Item(3) = Mes(135)
        Case_Record_Zona_Input.Rows.Add(DR1)

        ' Exactly 1 lists six itemized internal-gain rows; any other value lists only the single
        ' Q_tot_Interno row, so the input table's length depends on this flag.
        If myZona.IZona.Check_dettagli_App_Int = 1 Then
            DR1 = Case_Record_Zona_Input.NewRow
            DR1.Item(0) = Mes(481)
            DR1.Item(1) = String.Format(Mes(412), myZona.IZona.Q_Occupanti)
            DR1.Item(2) = ""
            DR1.Item(3) = Mes(130)
            Case_Record_Zona_Input.Rows.Add(DR1)

            DR1 = Case_Record_Zona_Input.NewRow
            DR1.Item(0) = Mes(482)
            DR1.Item(1) = String.Format(Mes(412), myZona.IZona.Q_Apparati)
            DR1.Item(2) = ""
            DR1.Item(3) = Mes(130)
            Case_Record_Zona_Input.Rows.Add(DR1)

            DR1 = Case_Record_Zona_Input.NewRow
            DR1.Item(0) = Mes(483)
            DR1.Item(1) = String.Format(Mes(412), myZona.IZona.Q_Illuminazione)
            DR1.Item(2) = ""
            DR1.Item(3) = Mes(130)
            Case_Record_Zona_Input.Rows.Add(DR1)

            DR1 = Case_Record_Zona_Input.NewRow
            DR1.Item(0) = Mes(486)
            DR1.Item(1) = String.Format(Mes(412), myZona.IZona.Q_SistemiInterni)
            DR1.Item(2) = ""
            DR1.Item(3) = Mes(130)
            Case_Record_Zona_Input.Rows.Add(DR1)

            DR1 = Case_Record_Zona_Input.NewRow
            DR1.Item(0) = Mes(484)
            DR1.Item(1) = String.Format(Mes(412), myZona.IZona.Q_Condutture)
            DR1.Item(2) = ""
            DR1.Item(3) = Mes(108)
            Case_Record_Zona_Input.Rows.Add(DR1)

            DR1 = Case_Record_Zona_Input.NewRow
            DR1.Item(0) = Mes(485)
            DR1.Item(1) = String.Format(Mes(412), myZona.IZona.Lunghezza_Condutture)
            DR1.Item(2) = ""
            DR1.Item(3) = Mes(136)
            Case_Record_Zona_Input.Rows.Add(DR1)
        Else
            DR1 = Case_Record_Zona_Input.NewRow
            DR1.Item(0) = Mes(489)
            DR1.Item(1) = String.Format(Mes(412), myZona.IZona.Q_tot_Interno)
            DR1.Item(2) = ""
            DR1.Item(3) = Mes(130)
            Case_Record_Zona_Input.Rows.Add(DR1)
        End If

    End Sub

    Private Sub Get_Output_Dati_Zona(ByVal myZona As EZona)

        Dim P_Riscaldamento As Double, P_EstateAttiva As Double
        Dim DR1 As DataRow

        Dim P_int As Double = 0


        DR1 = Case_Record_Zona_Output.NewRow
        DR1.Item(0) = Mes(157)
        DR1.Item(1) = String.Format(Mes(412), myZona.IZona.Q_trasmessoI)
        DR1.Item(2) = String.Format(Mes(412), myZona.IZona.Q_trasmessoE)
        DR1.Item(3) = Mes(120)
        DR1.Item(4) = Mes(158)
        DR1.Item(5) = String.Format(Mes(412), myZona.IZona.P_trasmessoI)
        DR1.Item(6) = ""
        DR1.Item(7) = Mes(121)
        Case_Record_Zona_Output.Rows.Add(DR1)

        DR1 = Case_Record_Zona_Output.NewRow
        DR1.Item(0) = Mes(159)
        DR1.Item(1) = String.Format(Mes(412), myZona.IZona.Q_PerditeVentilazioneI)
        DR1.Item(2) = String.Format(Mes(412), myZona.IZona.Q_PerditeVentilazioneE)
        DR1.Item(3) = Mes(120)
        DR1.Item(4) = Mes(160)
        DR1.Item(5) = String.Format(Mes(412), myZona.IZona.P_PerditeVentilazioneI)
        DR1.Item(6) = ""
        DR1.Item(7) = Mes(121)
        Case_Record_Zona_Output.Rows.Add(DR1)

        DR1 = Case_Record_Zona_Output.NewRow
        DR1.Item(0) = Mes(161)
        DR1.Item(1) = String.Format(Mes(412), myZona.IZona.Q_ApportiSolari_OpacoI)
        DR1.Item(2) = String.Format(Mes(412), myZona.IZona.Q_ApportiSolari_OpacoE)
        DR1.Item(3) = Mes(120)
        DR1.Item(4) = Mes(162)
        DR1.Item(5) = String.Format(Mes(412), myZona.IZona.P_ApportiSolari_OpacoI)
        DR1.Item(6) = ""
        DR1.Item(7) = Mes(121)
        Case_Record_Zona_Output.Rows.Add(DR1)

        DR1 = Case_Record_Zona_Output.NewRow
        DR1.Item(0) = Mes(163)
        DR1.Item(1) = String.Format(Mes(412), myZona.IZona.Q_ApportiSolari_FinestraI)
        DR1.Item(2) = String.Format(Mes(412), myZona.IZona.Q_ApportiSolari_FinestraE)
        DR1.Item(3) = Mes(120)
        DR1.Item(4) = Mes(164)
        DR1.Item(5) = String.Format(Mes(412), myZona.IZona.P_ApportiSolari_FinestraI)
        DR1.Item(6) = ""
        DR1.Item(7) = Mes(121)
        Case_Record_Zona_Output.Rows.Add(DR1)

        DR1 = Case_Record_Zona_Output.NewRow
        DR1.Item(0) = Mes(165)
        DR1.Item(1) = String.Format(Mes(412), myZona.IZona.Q_ApportiInterniI)
        DR1.Item(2) = String.Format(Mes(412), myZona.IZona.Q_ApportiInterniE)
        DR1.Item(3) = Mes(120)
        DR1.Item(4) = Mes(166)
        DR1.Item(5) = String.Format(Mes(412), myZona.IZona.P_ApportiInterniI)
        DR1.Item(6) = ""
        DR1.Item(7) = Mes(121)
        Case_Record_Zona_Output.Rows.Add(DR1)

        DR1 = Case_Record_Zona_Output.NewRow
        DR1.Item(0) = Mes(167)
        DR1.Item(1) = String.Format(Mes(412), myZona.IZona.FabbisognoI)
        DR1.Item(2) = String.Format(Mes(412), myZona.IZona.FabbisognoE)
        DR1.Item(3) = Mes(120)
        DR1.Item(4) = Mes(168)

        ' This row has no stored P value, so one is derived by negating the sum of the
        ' transmission and ventilation terms and flooring it at zero: P_trasmessoI = -3 and
        ' P_PerditeVentilazioneI = -1.5 give 4.5, while 2 and -0.5 give -1.5, shown as 0.
        P_int = -myZona.IZona.P_trasmessoI - myZona.IZona.P_PerditeVentilazioneI
        If P_int < 0 Then
            P_int = 0
        End If

        DR1.Item(5) = String.Format(Mes(412), P_int)
        DR1.Item(6) = ""
        DR1.Item(7) = Mes(121)
        Case_Record_Zona_Output.Rows.Add(DR1)

        'SPAZIO
        DR1 = Case_Record_Zona_Output.NewRow
        ' Header row for the per-area figures; it puts labels in the first four columns and leaves
        ' the rest empty.
        DR1.Item(0) = Mes(846)
        DR1.Item(1) = Mes(848)
        DR1.Item(2) = Mes(849)
        DR1.Item(3) = Mes(847)
        DR1.Item(4) = ""
        DR1.Item(5) = ""
        DR1.Item(6) = ""
        DR1.Item(7) = ""
        Case_Record_Zona_Output.Rows.Add(DR1)

        P_Riscaldamento = 0
        P_EstateAttiva = 0

        ' A zero or negative floor area leaves both values at 0 instead of dividing by zero, and
        ' non-positive requirements also stay 0. Example: FabbisognoI = 7200 and sup_calpestabile
        ' = 100 give 7200 / 360 = 20.
        If myZona.IZona.sup_calpestabile > 0 Then
            If myZona.IZona.FabbisognoI > 0 Then P_Riscaldamento = myZona.IZona.FabbisognoI / (3.6 * myZona.IZona.sup_calpestabile)
            If myZona.IZona.FabbisognoE > 0 Then P_EstateAttiva = myZona.IZona.FabbisognoE / (3.6 * myZona.IZona.sup_calpestabile)
        End If

        DR1 = Case_Record_Zona_Output.NewRow
        DR1.Item(0) = Mes(846) & " " & Mes(845)
        DR1.Item(1) = String.Format(Mes(412), P_Riscaldamento)
        DR1.Item(2) = String.Format(Mes(412), P_EstateAttiva)
        DR1.Item(3) = Mes(110)
        DR1.Item(4) = ""
        DR1.Item(5) = ""
        DR1.Item(6) = ""
        DR1.Item(7) = ""
        Case_Record_Zona_Output.Rows.Add(DR1)

    End Sub

    ''' <summary>
    ''' Rebuilds both tables for zone zz and appends them to DT_C, input table first, so a caller
    ''' walking the array reads them as a pair at indices k and k + 1.
    ''' </summary>
    Public Sub Dammi_risultati_per_Report(ByRef DT_C() As DataTable, ByVal zz As EZona)

        Case_Record_Zona_Input = New DataTable
        Case_Record_Zona_Output = New DataTable

        init_Case_Record_Zona()

        GET_Dati_Zona(zz)

        GET_Ventilazione_Zona(zz)

        Get_Output_Dati_Zona(zz)


        ' Nothing or a one-element array becomes two fresh slots (0 and 1), and any single
        ' existing entry is not kept. A longer array keeps its contents and gains two slots; e.g.
        ' UBound 1 becomes UBound 3, and the new pair lands at 2 and 3.
        If DT_C Is Nothing Then
            ReDim DT_C(1)
        ElseIf DT_C.Length = 1 Then
            ReDim DT_C(1)
        Else
            ReDim Preserve DT_C(UBound(DT_C) + 2)
        End If

        ' The last two slots receive the new pair whichever branch ran.
        DT_C(UBound(DT_C) - 1) = Case_Record_Zona_Input
        DT_C(UBound(DT_C)) = Case_Record_Zona_Output

    End Sub

End Module
