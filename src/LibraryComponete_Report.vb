''' <summary>
''' Builds report tables for one building component. A public entry point creates three fresh
''' DataTables held in module fields and defines their columns. A fixed sequence of private readers
''' then appends rows from the EComponente, its IComponente data, its element list and its
''' Igrometria results. The input table is filled through the two add_riga4 overloads, the
''' hygrometric table through add_rigaIgro, and the output table by positional row filling. Because
''' every row helper writes to the module fields, init_Case_Record_Componente must run before any of
''' them, and the finished tables are appended to the caller's DataTable array.
''' </summary>
Module LibraryComponete_Report
    ''' <summary>
    ''' Shared by all helpers below; each public entry point replaces the three tables with new
    ''' instances, so tables already handed out in DT_C are not altered by later calls.
    ''' </summary>
    Dim Case_Record_Componente_Input As DataTable
    Dim Case_Record_Componente_Output As DataTable
    Dim Case_Record_Componente_Igro As DataTable

    ''' <summary>
    ''' Defines the column layout: Input has four string columns (title, number, text, unit) and
    ''' Igro has three. The tables are fresh when called from the public methods, so the Clear calls
    ''' only matter on a reused table.
    ''' </summary>
    Private Sub init_Case_Record_Componente()
        Case_Record_Componente_Input.Rows.Clear()
        Case_Record_Componente_Input.Columns.Clear()

        Case_Record_Componente_Igro.Rows.Clear()
        Case_Record_Componente_Igro.Columns.Clear()


        Case_Record_Componente_Input.Columns.Add("NOME_VARIABILE", Type.GetType("System.String"))
        Case_Record_Componente_Input.Columns.Add("VALORE_NUMERICO", Type.GetType("System.String"))
        Case_Record_Componente_Input.Columns.Add("VALORE_STRINGA", Type.GetType("System.String"))
        Case_Record_Componente_Input.Columns.Add("UNITA_DI_MISURA", Type.GetType("System.String"))


        Case_Record_Componente_Igro.Columns.Add("MESE", Type.GetType("System.String"))
        Case_Record_Componente_Igro.Columns.Add("A1", Type.GetType("System.String"))
        Case_Record_Componente_Igro.Columns.Add("A2", Type.GetType("System.String"))


        Case_Record_Componente_Output.Rows.Clear()
        Case_Record_Componente_Output.Columns.Clear()

        ' Output has eight columns: three captioned Mes(245) to Mes(247), a unit column, three
        ' captioned Mes(248) to Mes(250), then a second unit column. Captions come from Mes text,
        ' so they must be distinct, since DataTable rejects duplicate column names.
        For k As Integer = 0 To 2
            Case_Record_Componente_Output.Columns.Add(Mes(245 + k), Type.GetType("System.String"))
        Next


        Case_Record_Componente_Output.Columns.Add("UNITA_DI_MISURA_1", Type.GetType("System.String"))

        For k As Integer = 3 To 5
            Case_Record_Componente_Output.Columns.Add(Mes(245 + k), Type.GetType("System.String"))
        Next

        Case_Record_Componente_Output.Columns.Add("UNITA_DI_MISURA_2", Type.GetType("System.String"))
    End Sub


    ''' <summary>
    ''' Appends the general property rows to the input table in the order shown; rows with
    ''' Double.NaN and no integer carry only text in the string column. Tipo 20 gets just length and
    ''' transmittance, while every other tipo gets surface, orientation, resistances and the
    ''' transmittance check.
    ''' </summary>
    Private Sub GET_Dati_Componente(ByVal myC As EComponente)
        add_riga4(Mes(223), Double.NaN, "", "", myC.NumeroComponente)
        add_riga4(Mes(220), Double.NaN, myC.NomeComponente, "")
        ' The description row is picked by offset, Mes(333 + ConvTipoC_Form(tipo)), so the
        ' converted type index must stay within the texts that follow Mes(333).
        add_riga4(Mes(221), Double.NaN, Mes(333 + ConvTipoC_Form(myC.IComponente.tipo)), "")
        add_riga4(Mes(222), Double.NaN, myC.TipoNomeComponente, "")
        If myC.IComponente.tipo = 20 Then
            add_riga4(Mes(278), myC.Lunghezza_Ponte, "", Mes(136))
            add_riga4(Mes(271), myC.IComponente.Trasm_ponte, "", Mes(127))
        Else

            add_riga4(Mes(518), myC.IComponente.sup_totale, "", Mes(134))
            add_riga4(Mes(276), Double.NaN, "", "", myC.IComponente.n_el)
            add_riga4(Mes(275), Double.NaN, Mes(613 + myC.Orientazione), "")
            If myC.IComponente.tipo = 0 Then
                ' Only tipo 0 has a colour row; Id_Colore is added to 840 to pick its text.
                add_riga4(Mes(274), Double.NaN, Mes(840 + myC.IComponente.Id_Colore), "")
            End If
            add_riga4(Mes(273), myC.IComponente.Resistenza_Struttura, "", Mes(128))

            add_riga4(Mes(224), myC.IComponente.ResistenzaSuperficialeA, "", Mes(128))
            add_riga4(Mes(225), myC.IComponente.ResistenzaSuperficialeB, "", Mes(128))

            add_riga4(Mes(236), myC.IComponente.resistenza, "", Mes(128))
            add_riga4(Mes(235), myC.IComponente.trasmittanza, "", Mes(129))

            add_riga4(Mes(237), myC.IComponente.Limite_Trasm, "", Mes(129))

            ' Uses the string overload, so the verdict text goes into the number column: MsR(15)
            ' when Verifica_TRASM is 0, MsR(16) for any other value.
            If myC.IComponente.Verifica_TRASM = 0 Then
                add_riga4(MsR(14), MsR(15), "", "")
            Else
                add_riga4(MsR(14), MsR(16), "", "")
            End If


            add_riga4(Mes(272), myC.IComponente.Correz_Resistenza, "", Mes(128))

        End If
    End Sub

    ''' <summary>
    ''' Writes nothing unless tipo is not 20 and Sceta_Ombra equals 1. In that case three groups
    ''' follow, each opened by a heading row with no value or unit: external obstruction, horizontal
    ''' overhang, vertical overhang.
    ''' </summary>
    Private Sub GET_Ombra_Componente(ByVal myC As EComponente)
        If Not myC.IComponente.tipo = 20 Then

            If myC.IComponente.Sceta_Ombra = 1 Then
                add_riga4(Mes(503), Double.NaN, "", "")
                add_riga4(Mes(504), myC.Altezza_Media_Comp_EXT, "", Mes(136))
                add_riga4(Mes(505), myC.Altezza_Ostruzione_Esterna, "", Mes(136))
                add_riga4(Mes(506), myC.Distanza_Ostruzione_Esterna, "", Mes(136))
                add_riga4(Mes(507), myC.IComponente.Angolo_Ombra_Esterni, "", Mes(124))

                add_riga4(Mes(508), Double.NaN, "", "")

                add_riga4(Mes(509), myC.Estensione_Aggetto_Orizzontale, "", Mes(136))
                add_riga4(Mes(510), myC.Distanza_Centro_Aggetto_Orizzontale, "", Mes(136))
                add_riga4(Mes(511), myC.IComponente.Angolo_Ombra_Agg_Oriz, "", Mes(124))

                add_riga4(Mes(512), Double.NaN, "", "")

                add_riga4(Mes(513), myC.Estensione_Aggetto_Verticale, "", Mes(136))
                add_riga4(Mes(514), myC.Distanza_Centro_Aggetto_Verticale, "", Mes(136))
                add_riga4(Mes(515), myC.IComponente.Angolo_Ombra_Agg_Verti, "", Mes(124))


            End If
        End If

    End Sub

    ''' <summary>
    ''' Window rows, written only when tipo is 10.
    ''' </summary>
    Private Sub GET_Finestra_Componente(ByVal myC As EComponente)
        If Not myC.IComponente.tipo = 10 Then Exit Sub
        add_riga4(Mes(229), myC.Altezza, "", Mes(136))
        add_riga4(Mes(230), myC.Larghezza, "", Mes(136))
        add_riga4(Mes(265), myC.Larghezza_Legno, "", Mes(136))

        add_riga4(Mes(269), Double.NaN, "", "", myC.Numero_Ante)

        add_riga4(Mes(232), myC.IComponente.sup_telaio, "", Mes(134))
        add_riga4(Mes(233), myC.IComponente.sup_trasparente, "", Mes(134))
        add_riga4(Mes(234), myC.IComponente.perimetro_ponte, "", Mes(136))

        add_riga4(Mes(240), myC.IComponente.Trasmittanza_Telaio, "", Mes(129))
        add_riga4(Mes(243), myC.IComponente.Trasmittanza_Ponte, "", Mes(123))
        add_riga4(Mes(242), myC.IComponente.Fattore_Solare_G, "", Mes(137))
        add_riga4(Mes(241), myC.IComponente.Trasmittanza_Vetro, "", Mes(129))

        add_riga4(Mes(560), myC.Trasmittanza_Globale, "", Mes(129))

        add_riga4(Mes(561), myC.IComponente.Limite_Trasm_Trasparente, "", Mes(129))

        ' Indice_Fattore_Imposte is offset from 908 to pick the text shown beside the additional
        ' resistance.
        add_riga4(Mes(262), myC.IComponente.Res_Addizionale_Imposte, Mes(908 + myC.Indice_Fattore_Imposte), Mes(128))
        add_riga4(Mes(264), myC.IComponente.Frazione_Tempo_Imposte, Mes(113), "")
        add_riga4(Mes(516), myC.IComponente.Fattore_Tenda, "", "")

    End Sub

    ''' <summary>
    ''' Each element gets a heading row followed by its own rows; a Nothing list adds nothing, and
    ''' an empty one loops zero times.
    ''' </summary>
    Private Sub GET_All_ELE_Componente(ByVal myC As EComponente)
        If myC.VettoreElementi Is Nothing Then Exit Sub
        Dim myELE As EElemento
        For i As Integer = 0 To myC.VettoreElementi.Count - 1
            myELE = myC.VettoreElementi.Item(i)
            ' Str prefixes positive numbers with a space, which Trim removes: i = 0 gives "1 "
            ' followed by Mes(970), so headings are numbered from 1.
            add_riga4(Trim(Str(i + 1)) + " " + Mes(923 + 47), Double.NaN, "", "")
            GET_One_ELE_Componente(myELE)
        Next
    End Sub

    Private Sub GET_One_ELE_Componente(ByVal myE As EElemento)

        add_riga4(Mes(960), Double.NaN, myE.NomeElemento, "")
        add_riga4(Mes(961), Double.NaN, "", "", myE.NumeroElemento)
        add_riga4(Mes(963), myE.IElemento.lambda, "", Mes(1005))
        add_riga4(Mes(964), myE.IElemento.spessore, "", Mes(1003))
        add_riga4(Mes(965), myE.IElemento.densita, "", Mes(1000))
        add_riga4(Mes(966), myE.IElemento.Cal_specifico, "", Mes(1002))
        add_riga4(Mes(967), myE.IElemento.Fatt_Permab_Vap, "", Mes(1001))
        add_riga4(Mes(969), myE.IElemento.resistenza, "", Mes(128))
    End Sub

    ''' <summary>
    ''' Fills the output table positionally, with indexes 0 to 7 matching the eight columns from
    ''' init_Case_Record_Componente. The first two rows pair two values with the unit Mes(120) and a
    ''' third value with Mes(121). The third row is a sub-heading made only of Mes texts, and the
    ''' last three rows carry two loss values each with Mes(137) and leave the right half empty.
    ''' Every number is formatted with the pattern Mes(412).
    ''' </summary>
    Private Sub Get_Output_Dati_Componente(ByVal myComponente As EComponente)

        Dim Rx As DataRow
        Rx = Case_Record_Componente_Output.NewRow

        Rx(0) = Mes(251)
        Rx(1) = String.Format(Mes(412), myComponente.IComponente.Q_trasmessoI)
        Rx(2) = String.Format(Mes(412), myComponente.IComponente.Q_trasmessoE)
        Rx(3) = Mes(120)
        Rx(4) = Mes(252)
        Rx(5) = String.Format(Mes(412), myComponente.IComponente.P_trasmessoI)
        Rx(6) = ""
        Rx(7) = Mes(121)
        Case_Record_Componente_Output.Rows.Add(Rx)

        Rx = Case_Record_Componente_Output.NewRow
        Rx(0) = Mes(253)
        Rx(1) = String.Format(Mes(412), myComponente.IComponente.Q_SolareI)
        Rx(2) = String.Format(Mes(412), myComponente.IComponente.Q_SolareE)
        Rx(3) = Mes(120)
        Rx(4) = Mes(254)
        Rx(5) = String.Format(Mes(412), myComponente.IComponente.P_SolareI)
        Rx(6) = ""
        Rx(7) = Mes(121)

        Case_Record_Componente_Output.Rows.Add(Rx)

        Rx = Case_Record_Componente_Output.NewRow
        Rx(0) = Mes(258)
        Rx(1) = Mes(260)
        Rx(2) = Mes(261)
        Rx(3) = Mes(259)
        Rx(4) = ""
        Rx(5) = ""
        Rx(6) = ""
        Rx(7) = ""
        Case_Record_Componente_Output.Rows.Add(Rx)

        Rx = Case_Record_Componente_Output.NewRow
        Rx(0) = Mes(255)
        Rx(1) = String.Format(Mes(412), myComponente.IComponente.PerditaDivisorioI)
        Rx(2) = String.Format(Mes(412), myComponente.IComponente.PerditaDivisorioE)
        Rx(3) = Mes(137)
        Rx(4) = ""
        Rx(5) = ""
        Rx(6) = ""
        Rx(7) = ""
        Case_Record_Componente_Output.Rows.Add(Rx)

        Rx = Case_Record_Componente_Output.NewRow
        Rx(0) = Mes(256)
        Rx(1) = String.Format(Mes(412), myComponente.IComponente.PerditaZonaI)
        Rx(2) = String.Format(Mes(412), myComponente.IComponente.PerditaZonaE)
        Rx(3) = Mes(137)

        Rx(4) = ""
        Rx(5) = ""
        Rx(6) = ""
        Rx(7) = ""
        Case_Record_Componente_Output.Rows.Add(Rx)

        Rx = Case_Record_Componente_Output.NewRow
        Rx(0) = Mes(257)

        Rx(1) = String.Format(Mes(412), myComponente.IComponente.PerditaEdificioI)
        Rx(2) = String.Format(Mes(412), myComponente.IComponente.PerditaEdificioE)
        Rx(3) = Mes(137)

        Rx(4) = ""
        Rx(5) = ""
        Rx(6) = ""
        Rx(7) = ""

        Case_Record_Componente_Output.Rows.Add(Rx)

    End Sub

    ''' <summary>
    ''' Rebuilds all three tables for cc and appends them to DT_C. The reader calls must follow
    ''' init_Case_Record_Componente, and their order fixes the row order in the input table.
    ''' </summary>
    Public Sub Dammi_risultati_per_Report_Comp(ByRef DT_C() As DataTable, ByVal cc As EComponente)
        Case_Record_Componente_Input = New DataTable
        Case_Record_Componente_Igro = New DataTable
        Case_Record_Componente_Output = New DataTable

        init_Case_Record_Componente()
        GET_Dati_Componente(cc)
        GET_Ombra_Componente(cc)
        GET_Finestra_Componente(cc)
        GET_All_ELE_Componente(cc)
        Get_Output_Dati_Componente(cc)
        GET_Opaco_Igrometria(cc)

        ' Nothing and a one-slot array both become a new three-slot array, so a single existing
        ' entry is dropped. Otherwise three slots are added: for example, length 3 (UBound 2)
        ' grows to UBound 5, and the tables go to slots 3, 4 and 5.
        If DT_C Is Nothing Then
            ReDim DT_C(2)
        Else
            If DT_C.Length = 1 Then
                ReDim DT_C(2)
            Else
                ReDim Preserve DT_C(UBound(DT_C) + 3)
            End If
        End If


        ' For each component the array therefore holds input, hygrometric and output tables in
        ' that order.
        DT_C(UBound(DT_C) - 2) = Case_Record_Componente_Input
        DT_C(UBound(DT_C) - 1) = Case_Record_Componente_Igro
        DT_C(UBound(DT_C)) = Case_Record_Componente_Output

    End Sub

    ''' <summary>
    ''' NaN marks a row with no number. In that case ValInt, if 0 or more, is shown with format
    ''' Mes(410); with the default -1 the cell stays empty. A real number uses Mes(412), and ValInt
    ''' is then ignored.
    ''' </summary>
    Private Sub add_riga4(ByVal Titolo As String, Optional ByVal ValN As Double = Double.NaN, _
                          Optional ByVal ValS As String = "", _
                          Optional ByVal Unit As String = "", Optional ByVal ValInt As Integer = -1)
        Dim Rx As DataRow
        Rx = Case_Record_Componente_Input.NewRow
        Rx(0) = Titolo
        If Double.IsNaN(ValN) Then
            Rx(1) = ""
            If ValInt > -1 Then
                Rx(1) = String.Format(Mes(410), ValInt)
            End If
        Else
            Rx(1) = String.Format(Mes(412), ValN)
        End If
        Rx(2) = ValS
        Rx(3) = Unit
        Case_Record_Componente_Input.Rows.Add(Rx)

    End Sub
    ''' <summary>
    ''' Overload that takes a ready string for the number column, used for verdict texts that are
    ''' not numbers; it is the exact match when all four arguments are strings.
    ''' </summary>
    Private Sub add_riga4(ByVal Titolo As String, ByVal ValN As String, _
                   ByVal ValS As String, _
                   ByVal Unit As String)
        Dim Rx As DataRow
        Rx = Case_Record_Componente_Input.NewRow
        Rx(0) = Titolo
        Rx(1) = ValN
        Rx(2) = ValS
        Rx(3) = Unit
        Case_Record_Componente_Input.Rows.Add(Rx)

    End Sub

    ''' <summary>
    ''' Adds one row to the hygrometric table; omitted values leave empty cells, as in the
    ''' single-text verdict rows.
    ''' </summary>
    Private Sub add_rigaIgro(ByVal Titolo As String, Optional ByVal ValN As String = "", Optional ByVal ValS As String = "")
        Dim Rx As DataRow
        Rx = Case_Record_Componente_Igro.NewRow
        Rx(0) = Titolo
        Rx(1) = ValN
        Rx(2) = ValS
        Case_Record_Componente_Igro.Rows.Add(Rx)
    End Sub

    ''' <summary>
    ''' Hygrometric table as on screen: for an opaque component, Gc and Ma of the 12 months from
    ''' Indice_mese at the condensing interface IndiceStratoNF (slot interface * 12 + month), then
    ''' the verdicts; otherwise the single row MsR(31).
    ''' </summary>
    Private Sub GET_Opaco_Igrometria(ByVal myC As EComponente)
        Dim Igro As Componente_Igrometria = myC.Igrometria
        Dim idx As Integer

        ' Anything other than a PARETE component, or one without g_strato results, gets just the
        ' row MsR(31).
        If myC.IComponente.tipo <> COMPONENTE_TIPO_DLL.PARETE Or Igro.g_strato Is Nothing Then
            add_rigaIgro(MsR(31))
            Exit Sub
        End If

        add_rigaIgro(Mes(1033), Mes(1034) & " " & Mes(1010), Mes(1035) & " " & Mes(1010))
        For Each m As Integer In DammiVettore_mesi(Igro.Indice_mese)
            ' Example: IndiceStratoNF 2 and month 5 give idx 29, so g_strato and gtot_strato must
            ' hold 12 entries per interface up to the one indexed.
            idx = Igro.IndiceStratoNF * 12 + m
            add_rigaIgro(Mes(340 + m), String.Format(Mes(412), Igro.g_strato(idx)), String.Format(Mes(412), Igro.gtot_strato(idx)))
        Next

        ' The flag values are offsets: flagcondensa picks from 1025, flagcondensa_SUP from 1045
        ' and flagverifica from 1029.
        add_rigaIgro(Mes(1025 + Igro.flagcondensa))
        add_rigaIgro(Mes(1045 + Igro.flagcondensa_SUP))
        add_rigaIgro(Mes(1029 + Igro.flagverifica))
        ' With condensation: Mes(1027) if it evaporates (verified), Mes(1028) if it stays.
        If Igro.flagcondensa = 1 Then add_rigaIgro(Mes(1027 + Igro.flagverifica))
    End Sub

    ''' <summary>
    ''' Builds only the hygrometric table. All three tables are still recreated and given columns,
    ''' because add_rigaIgro needs the Igro columns to exist.
    ''' </summary>
    Public Sub Dammi_Risultati_Igro_per_Report_Comp(ByRef DT_C() As DataTable, ByVal cc As EComponente)
        Case_Record_Componente_Input = New DataTable
        Case_Record_Componente_Igro = New DataTable
        Case_Record_Componente_Output = New DataTable

        init_Case_Record_Componente()

        GET_Opaco_Igrometria(cc)

        If DT_C Is Nothing Then
            ReDim DT_C(0)
        End If

        ' The table is written to the last slot, and the array then grows by one, leaving an empty
        ' last slot for the next call. Nothing becomes one table plus one empty slot, and a second
        ' call fills that slot.
        DT_C(UBound(DT_C)) = Case_Record_Componente_Igro

        ReDim Preserve DT_C(UBound(DT_C) + 1)

    End Sub

End Module
