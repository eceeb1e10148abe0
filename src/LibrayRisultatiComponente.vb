''' <summary>
''' Builds and fills the two result grids for a component. The upper table holds transmitted and
''' solar heat rows, and the lower table holds losses toward the partition, zone and building.
''' Compila_Grilgia_Risultati_Componente_INIT must run first: it clears and rebuilds the two
''' module-level DataTables with zeroed rows and styles the grids bound to them.
''' Set_Dati_GrigliaRisultati_Componente then overwrites cells in those same tables by fixed row and
''' column index and rebinds them. Every header and row label is looked up in Mes by number.
''' </summary>
Module LibrayRisultatiComponente
    'Questa Libreria serve a gestire la pagina di output del componente.

#Region "--- Variabil private ---"

    ''' <summary>
    ''' Shared by INIT, which rebuilds its schema and two rows, and by Set_Dati, which writes into
    ''' Rows(0) and Rows(1); the table persists between calls, so the grid keeps showing the last
    ''' values written.
    ''' </summary>
    Private DataTableDispayRisultatiComponente_UP As New DataTable
    Private DataTableDispayRisultatiComponente_DW As New DataTable

#End Region

#Region "--- Procedure e Funzioni ---"

    ''' <summary>
    ''' vectUP and vectDW are not passed on, so both helpers take their rebuild path, and each INIT
    ''' call resets every value to zero.
    ''' </summary>
    Sub Compila_Grilgia_Risultati_Componente_INIT(ByRef griUP As DataGridView, ByRef griDW As DataGridView, Optional ByVal vectUP(,) As Double = Nothing, Optional ByVal vectDW(,) As Double = Nothing)

        Call Compila_Grilgia_Risultati_Componente_UP(griUP)
        Call Compila_Grilgia_Risultati_Componente_DW(griDW)

    End Sub

    Private Sub Compila_Grilgia_Risultati_Componente_UP(ByRef gri As DataGridView, Optional ByVal vect(,) As Double = Nothing)
        'Comprende il bilancio totale solare + opaco + trasmesso

        Dim Campi(5) As String
        Dim Xj As Integer

        For Xj = 0 To 5
            ' Headers use Mes(245) to Mes(250), upper row labels Mes(251) to Mes(254), lower row
            ' labels Mes(255) to Mes(257) and lower headers Mes(258) to Mes(261), so the index
            ' ranges run back to back.
            Campi(Xj) = Mes(245 + Xj)
        Next Xj

        ' Columns 0 and 3 are the two text columns of the table, and each gets its own suffix.
        Campi(0) = Campi(0) + " " + Mes(120)
        Campi(3) = Campi(3) + " " + Mes(121)

        ' With no vect, the table's columns and rows are dropped and recreated before binding, so
        ' the grid below always sees six columns.
        If vect Is Nothing Then
            Call Compila_Risultati_Componente_Riga_UP(DataTableDispayRisultatiComponente_UP, Campi)
        End If

        ' gri.Columns is generated from the bound table, so the index-based styling that follows
        ' depends on this binding and on the six-column schema.
        gri.DataSource = DataTableDispayRisultatiComponente_UP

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
        ' Grid width is the sum of the column widths: 200 + 80 + 80 + 180 + 80 + 80 = 700 pixels.
        For Xj = 0 To 5
            Xh = Xh + gri.Columns(Xj).Width
        Next Xj
        gri.Width = Xh

        Dim drawFont As New Font(gri.DefaultCellStyle.Font, FontStyle.Regular)
        ' The bound 0 To 1 matches the two rows the upper table has; a larger bound would throw.
        For Xj = 0 To 1
            gri.Rows(Xj).DefaultCellStyle.Font = drawFont
        Next


    End Sub

    Private Sub Compila_Grilgia_Risultati_Componente_DW(ByRef gri As DataGridView, Optional ByVal vect(,) As Double = Nothing)
        'Opache e Vetri
        Dim Campi(3) As String
        Dim Xj As Integer

        For Xj = 0 To 3
            Campi(Xj) = Mes(258 + Xj)
        Next Xj

        If vect Is Nothing Then
            Call Compila_Risultati_Componente_Riga_DW(DataTableDispayRisultatiComponente_DW, Campi)
        End If

        gri.DataSource = DataTableDispayRisultatiComponente_DW

        ' Only columns 0 and 1 receive the sort, sizing and alignment settings here; columns 2 and
        ' 3 keep the grid defaults for these.
        For Xj = 0 To 1
            gri.Columns(Xj).SortMode = DataGridViewColumnSortMode.NotSortable
            gri.Columns(Xj).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            gri.Columns(Xj).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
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
        ' 280 + 80 + 180 + 160 = 700, the same width as the upper grid.
        For Xj = 0 To 3
            Xh = Xh + gri.Columns(Xj).Width
        Next Xj
        gri.Width = Xh

        Dim drawFont As New Font(gri.DefaultCellStyle.Font, FontStyle.Regular)
        For Xj = 0 To 2
            gri.Rows(Xj).DefaultCellStyle.Font = drawFont
        Next

        For Xj = 0 To 3
            gri.Columns(Xj).ReadOnly = True
        Next

    End Sub


    ''' <summary>
    ''' Clears the passed table, rebuilds six columns typed String, Double, Double, String, Double,
    ''' String, and adds two zeroed rows; Set_Dati relies on this exact layout. The function always
    ''' returns True.
    ''' </summary>
    Private Function Compila_Risultati_Componente_Riga_UP(ByRef LoadDT As DataTable, ByRef Campi() As String) As Boolean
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

        For i = 0 To 1
            r = LoadDT.NewRow
            ' Labels step by two per row: row 0 uses Mes(251) and Mes(252), and row 1 uses
            ' Mes(253) and Mes(254).
            r(0) = Mes(251 + (i * 2))
            r(1) = 0.0
            r(2) = 0.0
            r(3) = Mes(252 + (i * 2))
            r(4) = 0.0
            r(5) = ""
            LoadDT.Rows.Add(r)
        Next

        Return True
    End Function


    ''' <summary>
    ''' Builds two text columns, then two Double columns, and three rows: column 0 gets Mes(255),
    ''' Mes(256) and Mes(257), and column 1 always gets Mes(137).
    ''' </summary>
    Private Function Compila_Risultati_Componente_Riga_DW(ByRef LoadDT As DataTable, ByRef Campi() As String) As Boolean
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

        For i = 0 To 2
            r = LoadDT.NewRow
            r(0) = Mes(255 + (i))
            r(1) = Mes(137)
            r(2) = 0.0
            r(3) = 0.0
            LoadDT.Rows.Add(r)
        Next

        Return True
    End Function

    Function Set_Dati_GrigliaRisultati_Componente(ByRef griUP As DataGridView, ByRef griDW As DataGridView, ByVal myComponente As EComponente) As Boolean
        Dim r As DataRow

        Try
            '-----------------------
            r = DataTableDispayRisultatiComponente_UP.Rows(0)
            r(1) = myComponente.IComponente.Q_trasmessoI
            r(2) = myComponente.IComponente.Q_trasmessoE
            r(4) = myComponente.IComponente.P_trasmessoI
            r(5) = ""

            r = DataTableDispayRisultatiComponente_UP.Rows(1)
            r(1) = myComponente.IComponente.Q_SolareI
            r(2) = myComponente.IComponente.Q_SolareE
            r(4) = myComponente.IComponente.P_SolareI
            r(5) = ""

            griUP.DataSource = DataTableDispayRisultatiComponente_UP

            '-----------------
            r = DataTableDispayRisultatiComponente_DW.Rows(0)
            r(2) = myComponente.IComponente.PerditaDivisorioI
            r(3) = myComponente.IComponente.PerditaDivisorioE

            r = DataTableDispayRisultatiComponente_DW.Rows(1)
            r(2) = myComponente.IComponente.PerditaZonaI
            r(3) = myComponente.IComponente.PerditaZonaE

            r = DataTableDispayRisultatiComponente_DW.Rows(2)
            r(2) = myComponente.IComponente.PerditaEdificioI
            r(3) = myComponente.IComponente.PerditaEdificioE

            griDW.DataSource = DataTableDispayRisultatiComponente_DW

            Return True
        Catch ex As Exception
            ' A call before INIT, or any exception, ends here with False; cells written before the
            ' failure keep their new values.
            Return False
        End Try
    End Function


#End Region


End Module
