''' <summary>
''' Turns one EDivisorio into two string-only DataTables for a report, then hands them back as a
''' pair. The input table has four columns: label, numeric value, text value and unit. The output
''' table has eight columns in two groups of four, headed by Mes(207..212) and two fixed unit names.
''' Dammi_risultati_per_Report_Divisorio drives the work: it creates both tables, defines their
''' columns, fills the rows and appends the tables to the caller's array. The columns must exist
''' before any row is filled, because rows are written by column index. Each call overwrites the
''' module-level table fields, so only the caller's array keeps earlier results.
''' </summary>
Module LibraryDivisorio_Report
    ''' <summary>
    ''' Holds one row per property of the divider. A formatted number goes in column 1, a text value
    ''' in column 2, and a unit label, if any, in column 3.
    ''' </summary>
    Private Case_Record_Divisorio_Input As DataTable
    ''' <summary>
    ''' Holds one row per result, with two side-by-side label/value/value/unit groups across columns
    ''' 0-3 and 4-7.
    ''' </summary>
    Private Case_Record_Divisorio_Output As DataTable

    ''' <summary>
    ''' Clearing rows and columns first lets this run on a table that already has a schema. The six
    ''' Mes headers must differ from each other and from the fixed unit names, because adding a
    ''' duplicate column name throws.
    ''' </summary>
    Private Sub init_Case_Record_DIVISORIO()
        Dim casella_txt, casella_t2, casella_t3, casella_t4 As String
        'colonne Input dati
        Case_Record_Divisorio_Input.Rows.Clear()
        Case_Record_Divisorio_Input.Columns.Clear()
        casella_txt = "NOME_VARIABILE"
        casella_t2 = "VALORE_NUMERICO"
        casella_t3 = "VALORE_STRINGA"
        casella_t4 = "UNITA_DI_MISURA"

        ' Every column is String, so each numeric value is formatted to text before it is stored.
        Case_Record_Divisorio_Input.Columns.Add(casella_txt, Type.GetType("System.String"))
        Case_Record_Divisorio_Input.Columns.Add(casella_t2, Type.GetType("System.String"))
        Case_Record_Divisorio_Input.Columns.Add(casella_t3, Type.GetType("System.String"))
        Case_Record_Divisorio_Input.Columns.Add(casella_t4, Type.GetType("System.String"))

        '''''''''''''''''''''''''''''''''''''''''''''''''' colonne Output dati
        Case_Record_Divisorio_Output.Rows.Clear()
        Case_Record_Divisorio_Output.Columns.Clear()

        'Interna
        casella_txt = Mes(207 + 0)
        casella_t2 = Mes(207 + 1)
        casella_t3 = Mes(207 + 2)
        casella_t4 = "UNITA_DI_MISURA_1"


        Case_Record_Divisorio_Output.Columns.Add(casella_txt, Type.GetType("System.String"))
        Case_Record_Divisorio_Output.Columns.Add(casella_t2, Type.GetType("System.String"))
        Case_Record_Divisorio_Output.Columns.Add(casella_t3, Type.GetType("System.String"))
        Case_Record_Divisorio_Output.Columns.Add(casella_t4, Type.GetType("System.String"))


        'esterna
        casella_txt = Mes(207 + 3)
        casella_t2 = Mes(207 + 4)
        casella_t3 = Mes(207 + 5)
        casella_t4 = "UNITA_DI_MISURA_2"


        Case_Record_Divisorio_Output.Columns.Add(casella_txt, Type.GetType("System.String"))
        Case_Record_Divisorio_Output.Columns.Add(casella_t2, Type.GetType("System.String"))
        Case_Record_Divisorio_Output.Columns.Add(casella_t3, Type.GetType("System.String"))
        Case_Record_Divisorio_Output.Columns.Add(casella_t4, Type.GetType("System.String"))
    End Sub
    ''' <summary>
    ''' Appends input rows in a fixed order, with labels drawn from Mes. Integers are formatted with
    ''' Mes(410) and decimals with Mes(412). Needs init_Case_Record_DIVISORIO to have run, or
    ''' Item(0..3) has no columns to address.
    ''' </summary>
    Private Sub GET_Dati_DIVISORIO(ByVal myDivi As EDivisorio)
        Dim R_NEW As DataRow
        R_NEW = Case_Record_Divisorio_Input.NewRow
        R_NEW.Item(0) = Mes(219)
        R_NEW.Item(1) = String.Format(Mes(410), myDivi.NumeroDivisorio)
        R_NEW.Item(2) = ""
        R_NEW.Item(3) = ""
        Case_Record_Divisorio_Input.Rows.Add(R_NEW)

        R_NEW = Case_Record_Divisorio_Input.NewRow
        R_NEW.Item(0) = Mes(170)
        R_NEW.Item(1) = ""
        R_NEW.Item(2) = myDivi.NomeDivisorio
        R_NEW.Item(3) = ""
        Case_Record_Divisorio_Input.Rows.Add(R_NEW)

        R_NEW = Case_Record_Divisorio_Input.NewRow
        R_NEW.Item(0) = Mes(171)
        R_NEW.Item(1) = ""
        ' The type text is read at an offset from Tipo: for example, Tipo = 1 reads Mes(196). Tipo
        ' must keep the index inside the Mes range.
        R_NEW.Item(2) = Mes(195 + myDivi.IDivisorio.Tipo)
        R_NEW.Item(3) = ""
        Case_Record_Divisorio_Input.Rows.Add(R_NEW)

        R_NEW = Case_Record_Divisorio_Input.NewRow
        R_NEW.Item(0) = Mes(172)
        R_NEW.Item(1) = ""
        R_NEW.Item(2) = Mes(200 + myDivi.IDivisorio.localizz)
        R_NEW.Item(3) = ""
        Case_Record_Divisorio_Input.Rows.Add(R_NEW)


        R_NEW = Case_Record_Divisorio_Input.NewRow
        R_NEW.Item(0) = Mes(174)
        R_NEW.Item(1) = ""
        ' Both ends, A and B, are resolved to zone names through their zone-tree index. A negative
        ' index gives Mes(18) instead of a name.
        R_NEW.Item(2) = Dammi_Nome_zona(myDivi.CoordinateDivisorioA.Indice_Zona_Albero)
        R_NEW.Item(3) = ""
        Case_Record_Divisorio_Input.Rows.Add(R_NEW)

        R_NEW = Case_Record_Divisorio_Input.NewRow
        R_NEW.Item(0) = Mes(175)
        R_NEW.Item(1) = ""
        R_NEW.Item(2) = Dammi_Nome_zona(myDivi.CoordinateDivisorioB.Indice_Zona_Albero)
        R_NEW.Item(3) = ""
        Case_Record_Divisorio_Input.Rows.Add(R_NEW)

        ' The thickness row is added only when Tipo is 1, so the input table has one row more or
        ' fewer depending on type. Readers cannot rely on fixed row positions after this point.
        If myDivi.IDivisorio.Tipo = 1 Then
            R_NEW = Case_Record_Divisorio_Input.NewRow
            R_NEW.Item(0) = Mes(205)
            R_NEW.Item(1) = String.Format(Mes(412), myDivi.IDivisorio.Spess_Med_Pareti_Perim)
            R_NEW.Item(2) = ""
            R_NEW.Item(3) = Mes(136)
            Case_Record_Divisorio_Input.Rows.Add(R_NEW)
        End If
        R_NEW = Case_Record_Divisorio_Input.NewRow
        R_NEW.Item(0) = Mes(621)
        R_NEW.Item(1) = ""
        ' The orientation text uses the same offset pattern: Id_orientazione = 2 reads Mes(615).
        R_NEW.Item(2) = Mes(613 + myDivi.IDivisorio.Id_orientazione)
        R_NEW.Item(3) = ""
        Case_Record_Divisorio_Input.Rows.Add(R_NEW)


        R_NEW = Case_Record_Divisorio_Input.NewRow
        R_NEW.Item(0) = Mes(183)
        R_NEW.Item(1) = String.Format(Mes(410), myDivi.IDivisorio.n_comp)
        R_NEW.Item(2) = ""
        R_NEW.Item(3) = ""
        Case_Record_Divisorio_Input.Rows.Add(R_NEW)

        R_NEW = Case_Record_Divisorio_Input.NewRow
        R_NEW.Item(0) = Mes(179)
        R_NEW.Item(1) = String.Format(Mes(412), myDivi.Altezza)
        R_NEW.Item(2) = ""
        R_NEW.Item(3) = Mes(136)
        Case_Record_Divisorio_Input.Rows.Add(R_NEW)

        R_NEW = Case_Record_Divisorio_Input.NewRow
        R_NEW.Item(0) = Mes(180)
        R_NEW.Item(1) = String.Format(Mes(412), myDivi.Larghezza)
        R_NEW.Item(2) = ""
        R_NEW.Item(3) = Mes(136)
        Case_Record_Divisorio_Input.Rows.Add(R_NEW)

        R_NEW = Case_Record_Divisorio_Input.NewRow
        R_NEW.Item(0) = Mes(178)
        R_NEW.Item(1) = String.Format(Mes(412), myDivi.IDivisorio.Sup_totale)
        R_NEW.Item(2) = ""
        R_NEW.Item(3) = Mes(134)
        Case_Record_Divisorio_Input.Rows.Add(R_NEW)

        R_NEW = Case_Record_Divisorio_Input.NewRow
        R_NEW.Item(0) = Mes(181)
        R_NEW.Item(1) = String.Format(Mes(412), myDivi.IDivisorio.trasmittanza)
        R_NEW.Item(2) = ""
        R_NEW.Item(3) = Mes(129)
        Case_Record_Divisorio_Input.Rows.Add(R_NEW)

        R_NEW = Case_Record_Divisorio_Input.NewRow
        R_NEW.Item(0) = Mes(182)
        R_NEW.Item(1) = String.Format(Mes(412), myDivi.IDivisorio.resistenza)
        R_NEW.Item(2) = ""
        R_NEW.Item(3) = Mes(128)
        Case_Record_Divisorio_Input.Rows.Add(R_NEW)
    End Sub
    Private Sub Get_Output_Dati_DIVISORIO(ByVal mydivi As EDivisorio)
        Dim R_NEW As DataRow

        R_NEW = Case_Record_Divisorio_Output.NewRow
        R_NEW.Item(0) = Mes(184)
        R_NEW.Item(1) = String.Format(Mes(412), mydivi.IDivisorio.Q_trasmessoI)
        R_NEW.Item(2) = String.Format(Mes(412), mydivi.IDivisorio.Q_trasmessoE)
        R_NEW.Item(3) = Mes(120)
        R_NEW.Item(4) = Mes(185)
        R_NEW.Item(5) = String.Format(Mes(412), mydivi.IDivisorio.P_trasmessoI)
        R_NEW.Item(6) = ""
        R_NEW.Item(7) = Mes(121)
        Case_Record_Divisorio_Output.Rows.Add(R_NEW)

        R_NEW = Case_Record_Divisorio_Output.NewRow
        R_NEW.Item(0) = Mes(186)
        R_NEW.Item(1) = String.Format(Mes(412), mydivi.IDivisorio.Q_ApportiSolari_OpacoI)
        R_NEW.Item(2) = String.Format(Mes(412), mydivi.IDivisorio.Q_ApportiSolari_OpacoE)
        R_NEW.Item(3) = Mes(120)
        R_NEW.Item(4) = Mes(187)
        R_NEW.Item(5) = String.Format(Mes(412), mydivi.IDivisorio.P_ApportiSolari_OpacoI)
        R_NEW.Item(6) = ""
        R_NEW.Item(7) = Mes(121)
        Case_Record_Divisorio_Output.Rows.Add(R_NEW)

        R_NEW = Case_Record_Divisorio_Output.NewRow
        R_NEW.Item(0) = Mes(188)
        R_NEW.Item(1) = String.Format(Mes(412), mydivi.IDivisorio.Q_ApportiSolari_FinestraI)
        R_NEW.Item(2) = String.Format(Mes(412), mydivi.IDivisorio.Q_ApportiSolari_FinestraE)
        R_NEW.Item(3) = Mes(120)
        R_NEW.Item(4) = Mes(189)
        R_NEW.Item(5) = String.Format(Mes(412), mydivi.IDivisorio.P_ApportiSolari_FinestraI)
        R_NEW.Item(6) = ""
        R_NEW.Item(7) = Mes(121)
        Case_Record_Divisorio_Output.Rows.Add(R_NEW)

        ' A row made only of the labels Mes(214..217) in the left group, with the right group
        ' empty. It sits just before the two loss rows.
        R_NEW = Case_Record_Divisorio_Output.NewRow
        R_NEW.Item(0) = Mes(214)
        R_NEW.Item(1) = Mes(216)
        R_NEW.Item(2) = Mes(217)
        R_NEW.Item(3) = Mes(215)
        R_NEW.Item(4) = ""
        R_NEW.Item(5) = ""
        R_NEW.Item(6) = ""
        R_NEW.Item(7) = ""
        Case_Record_Divisorio_Output.Rows.Add(R_NEW)


        R_NEW = Case_Record_Divisorio_Output.NewRow
        R_NEW.Item(0) = Mes(190)
        R_NEW.Item(1) = String.Format(Mes(412), mydivi.IDivisorio.PerditaZonaI)
        R_NEW.Item(2) = String.Format(Mes(412), mydivi.IDivisorio.PerditaZonaE)
        R_NEW.Item(3) = Mes(137)
        R_NEW.Item(4) = ""
        R_NEW.Item(5) = ""
        R_NEW.Item(6) = ""
        R_NEW.Item(7) = ""
        Case_Record_Divisorio_Output.Rows.Add(R_NEW)

        R_NEW = Case_Record_Divisorio_Output.NewRow
        R_NEW.Item(0) = Mes(191)
        R_NEW.Item(1) = String.Format(Mes(412), mydivi.IDivisorio.PerditaEdificioI)
        R_NEW.Item(2) = String.Format(Mes(412), mydivi.IDivisorio.PerditaEdificioE)
        R_NEW.Item(3) = Mes(137)
        R_NEW.Item(4) = ""
        R_NEW.Item(5) = ""
        R_NEW.Item(6) = ""
        R_NEW.Item(7) = ""
        Case_Record_Divisorio_Output.Rows.Add(R_NEW)
    End Sub
    ''' <summary>
    ''' Appends the input and output tables as the last two slots of DT_c. The caller's array is
    ''' resized in place.
    ''' </summary>
    Public Sub Dammi_risultati_per_Report_Divisorio(ByRef DT_c() As DataTable, ByVal dd As EDivisorio)
        ' New instances are needed because init clears rows and columns. Reusing the old objects
        ' would empty tables handed out by an earlier call.
        Case_Record_Divisorio_Input = New DataTable
        Case_Record_Divisorio_Output = New DataTable
        init_Case_Record_DIVISORIO()
        GET_Dati_DIVISORIO(dd)
        Get_Output_Dati_DIVISORIO(dd)
        If DT_c Is Nothing Then
            ' Nothing becomes a two-slot array, indices 0 and 1.
            ReDim DT_c(1)
        Else
            If DT_c.Length = 1 Then
                ' A one-element array is replaced by a new two-slot array. Without Preserve, its
                ' existing element is not kept.
                ReDim DT_c(1)
            Else
                ' Otherwise the array grows by two and keeps its contents. For example, length 4
                ' (UBound 3) becomes UBound 5, and the new tables land at 4 and 5. An empty array
                ' (UBound -1) becomes UBound 1.
                ReDim Preserve DT_c(UBound(DT_c) + 2)
            End If
        End If
        ' The input table always goes in the second-to-last slot and the output table in the last.
        DT_c(UBound(DT_c) - 1) = Case_Record_Divisorio_Input
        DT_c(UBound(DT_c)) = Case_Record_Divisorio_Output

    End Sub
    ''' <summary>
    ''' Maps a zone index to a name. It returns an empty string when VettoreZone is Nothing or the
    ''' index is at or past Count, and returns Mes(18) for any negative index.
    ''' </summary>
    Private Function Dammi_Nome_zona(ByVal i As Integer) As String
        Dim myZona As EZona
        Dammi_Nome_zona = ""
        If VettoreZone Is Nothing Then Exit Function
        If i >= 0 And i < VettoreZone.Count Then
            ' VettoreZone items are cast to EZona here, so a non-EZona item at this index would
            ' throw.
            myZona = CType(VettoreZone(i), EZona)
            Return myZona.NomeZona
        End If
        If i < 0 Then
            Return Mes(18)
        End If
        Return ""
    End Function
End Module
