''' <summary>
''' Builds and fills the two result grids for a partition. The upper table has three heat rows
''' (transmitted, solar through opaque parts and solar through windows), and the lower table has two
''' loss rows, toward the zone and the building. Compila_Grilgia_Risultati_Divisorio_INIT rebuilds
''' the two module-level DataTables with zeroed values and styles the grids bound to them.
''' Set_Dati_GrigliaRisultati_Divisorio later writes into those same rows by fixed index, so it
''' relies on INIT having run first.
''' </summary>
Module LibrayRisultatiDivisorio
    'Questa Libreria serve a gestire la pagina di output del divisorio.
#Region "--- Variabil private ---"

    ''' <summary>
    ''' Six columns and three rows; the row and column positions are hard-coded both in the builder
    ''' and in Set_Dati, so a change to one needs the matching change in the other.
    ''' </summary>
    Private DataTableDispayRisultatiDivisorio_UP As New DataTable
    Private DataTableDispayRisultatiDivisorio_DW As New DataTable

#End Region

#Region "--- Procedure e Funzioni ---"

    ''' <summary>
    ''' The optional arrays are not passed on, so every INIT call returns both tables to their
    ''' zeroed state.
    ''' </summary>
    Sub Compila_Grilgia_Risultati_Divisorio_INIT(ByRef griUP As DataGridView, ByRef griDW As DataGridView, Optional ByVal vectUP(,) As Double = Nothing, Optional ByVal vectDW(,) As Double = Nothing)

        Call Compila_Grilgia_Risultati_Divisorio_UP(griUP)
        Call Compila_Grilgia_Risultati_Divisorio_DW(griDW)

    End Sub

    Private Sub Compila_Grilgia_Risultati_Divisorio_UP(ByRef gri As DataGridView, Optional ByVal vect(,) As Double = Nothing)
        'Comprende il bilancio totale solare + opaco + trasmesso

        Dim Campi(5) As String
        Dim Xj As Integer

        For Xj = 0 To 5
            ' Upper headers come from Mes(207) to Mes(212), upper row labels from Mes(184) to
            ' Mes(189), lower row labels from Mes(190) and Mes(191), and lower headers from
            ' Mes(214) to Mes(217).
            Campi(Xj) = Mes(207 + Xj)
        Next Xj

        Campi(0) = Campi(0) + " " + Mes(120)
        Campi(3) = Campi(3) + " " + Mes(121)

        If vect Is Nothing Then
            Call Compila_Risultati_Divisorio_Riga_UP(DataTableDispayRisultatiDivisorio_UP, Campi)
        End If

        ' The grid's columns are generated from this table, so the index-based styling below needs
        ' the six-column schema just built.
        gri.DataSource = DataTableDispayRisultatiDivisorio_UP

        For Xj = 0 To 5
            gri.Columns(Xj).SortMode = DataGridViewColumnSortMode.NotSortable
            gri.Columns(Xj).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            gri.Columns(Xj).Width = 80
            gri.Columns(Xj).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            gri.Columns(Xj).ReadOnly = True
        Next Xj
        gri.Columns(0).Width = 200
        gri.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        gri.Columns(3).Width = 180
        gri.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

        gri.Columns(0).ReadOnly = True
        gri.Columns(0).Frozen = True

        gri.Columns(1).DefaultCellStyle.BackColor = Color.LightBlue
        gri.Columns(2).DefaultCellStyle.BackColor = Color.LightYellow
        gri.Columns(4).DefaultCellStyle.BackColor = Color.LightBlue
        gri.Columns(5).DefaultCellStyle.BackColor = Color.Gray

        Dim Xh As Integer = 0
        ' 200 + 80 + 80 + 180 + 80 + 80 = 700 pixels.
        For Xj = 0 To 5
            Xh = Xh + gri.Columns(Xj).Width
        Next Xj
        gri.Width = Xh

        Dim drawFont As New Font(gri.DefaultCellStyle.Font, FontStyle.Regular)
        ' The bound 0 To 2 matches the three rows of this table, where the component grid has two;
        ' indexing past the last row would throw.
        For Xj = 0 To 2
            gri.Rows(Xj).DefaultCellStyle.Font = drawFont
        Next


    End Sub

    Private Sub Compila_Grilgia_Risultati_Divisorio_DW(ByRef gri As DataGridView, Optional ByVal vect(,) As Double = Nothing)
        'Opache e Vetri
        Dim Campi(3) As String
        Dim Xj As Integer

        For Xj = 0 To 3
            Campi(Xj) = Mes(214 + Xj)
        Next Xj

        If vect Is Nothing Then
            Call Compila_Risultati_Divisorio_Riga_DW(DataTableDispayRisultatiDivisorio_DW, Campi)
        End If

        gri.DataSource = DataTableDispayRisultatiDivisorio_DW
        ' This fixed width is replaced below by the sum of the column widths, which also comes to
        ' 700.
        gri.Width = 700
        For Xj = 0 To 3
            gri.Columns(Xj).SortMode = DataGridViewColumnSortMode.NotSortable
            gri.Columns(Xj).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            gri.Columns(Xj).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            gri.Columns(Xj).ReadOnly = True
        Next Xj
        gri.Columns(0).Width = 280
        gri.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        gri.Columns(1).Width = 80
        gri.Columns(2).Width = 180
        gri.Columns(3).Width = 160

        gri.Columns(0).ReadOnly = True
        gri.Columns(0).Frozen = True

        gri.Columns(2).DefaultCellStyle.BackColor = Color.LightBlue
        gri.Columns(3).DefaultCellStyle.BackColor = Color.LightYellow

        Dim Xh As Integer = 0
        ' 280 + 80 + 180 + 160 = 700.
        For Xj = 0 To 3
            Xh = Xh + gri.Columns(Xj).Width
        Next Xj
        gri.Width = Xh

        Dim drawFont As New Font(gri.DefaultCellStyle.Font, FontStyle.Regular)
        ' Rows 0 and 1 are the only two loss rows.
        For Xj = 0 To 1
            gri.Rows(Xj).DefaultCellStyle.Font = drawFont
        Next

    End Sub


    ''' <summary>
    ''' Rebuilds the passed table from scratch with six columns typed String, Double, Double,
    ''' String, Double, String and three zeroed rows. The function always returns True.
    ''' </summary>
    Private Function Compila_Risultati_Divisorio_Riga_UP(ByRef LoadDT As DataTable, ByRef Campi() As String) As Boolean
        'Questa procedura compila la grilgia di riepilogo
        'param Campi - testi delle intestazioni
        Dim r As DataRow
        Dim i As Integer

        LoadDT.Rows.Clear()

        LoadDT.Columns.Clear()

        LoadDT.Columns.Add(Campi(0), Type.GetType("System.String"))

        For i = 1 To 2
            LoadDT.Columns.Add(Campi(i), Type.GetType("System.Double"))
        Next

        LoadDT.Columns.Add(Campi(3), Type.GetType("System.String"))
        LoadDT.Columns.Add(Campi(4), Type.GetType("System.Double"))
        LoadDT.Columns.Add(Campi(5), Type.GetType("System.String"))

        For i = 0 To 2
            r = LoadDT.NewRow
            ' Labels step by two per row: row 0 uses Mes(184) and Mes(185), row 1 uses Mes(186)
            ' and Mes(187), and row 2 uses Mes(188) and Mes(189).
            r(0) = Mes(184 + (i * 2))
            r(1) = 0.0
            r(2) = 0.0
            r(3) = Mes(185 + (i * 2))
            r(4) = 0.0
            r(5) = ""
            LoadDT.Rows.Add(r)
        Next

        Return True
    End Function


    ''' <summary>
    ''' Two text columns, then two Double columns, and two rows labelled Mes(190) and Mes(191), each
    ''' with Mes(137) in column 1.
    ''' </summary>
    Private Function Compila_Risultati_Divisorio_Riga_DW(ByRef LoadDT As DataTable, ByRef Campi() As String) As Boolean
        'Questa procedura compila la grilgia di riepilogo
        'param Campi - testi delle intestazioni
        Dim r As DataRow
        Dim i As Integer

        LoadDT.Rows.Clear()

        LoadDT.Columns.Clear()

        LoadDT.Columns.Add(Campi(0), Type.GetType("System.String"))
        LoadDT.Columns.Add(Campi(1), Type.GetType("System.String"))

        For i = 2 To 3
            LoadDT.Columns.Add(Campi(i), Type.GetType("System.Double"))
        Next

        For i = 0 To 1
            r = LoadDT.NewRow
            r(0) = Mes(190 + (i))
            r(1) = Mes(137)
            r(2) = 0.0
            r(3) = 0.0
            LoadDT.Rows.Add(r)
        Next

        Return True
    End Function

    Function Set_Dati_GrigliaRisultati_Divisorio(ByRef griUP As DataGridView, ByRef griDW As DataGridView, ByVal myDivisorio As EDivisorio) As Boolean
        Dim r As DataRow

        Try
            '-----------------------
            r = DataTableDispayRisultatiDivisorio_UP.Rows(0)
            r(1) = myDivisorio.IDivisorio.Q_trasmessoI
            r(2) = myDivisorio.IDivisorio.Q_trasmessoE
            r(4) = myDivisorio.IDivisorio.P_trasmessoI
            r(5) = ""

            r = DataTableDispayRisultatiDivisorio_UP.Rows(1)
            r(1) = myDivisorio.IDivisorio.Q_ApportiSolari_OpacoI
            r(2) = myDivisorio.IDivisorio.Q_ApportiSolari_OpacoE
            r(4) = myDivisorio.IDivisorio.P_ApportiSolari_OpacoI
            r(5) = ""

            r = DataTableDispayRisultatiDivisorio_UP.Rows(2)
            r(1) = myDivisorio.IDivisorio.Q_ApportiSolari_FinestraI
            r(2) = myDivisorio.IDivisorio.Q_ApportiSolari_FinestraE
            r(4) = myDivisorio.IDivisorio.P_ApportiSolari_FinestraI
            r(5) = ""

            griUP.DataSource = DataTableDispayRisultatiDivisorio_UP

            '-----------------
            r = DataTableDispayRisultatiDivisorio_DW.Rows(0)
            r(2) = myDivisorio.IDivisorio.PerditaZonaI
            r(3) = myDivisorio.IDivisorio.PerditaZonaE

            r = DataTableDispayRisultatiDivisorio_DW.Rows(1)
            r(2) = myDivisorio.IDivisorio.PerditaEdificioI
            r(3) = myDivisorio.IDivisorio.PerditaEdificioE

            griDW.DataSource = DataTableDispayRisultatiDivisorio_DW

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region

End Module
