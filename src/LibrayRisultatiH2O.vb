''' <summary>
''' Shows the monthly hot-water energy balance: for each month the demand, the solar panel energy
''' and the solar fraction, followed by a thirteenth row of yearly totals.
''' Compila_Grilgia_Risultati_H2O_INIT builds the module-level DataTable with zeroed rows and sizes
''' the grid. Set_Dati_GrigliaRisultati_H2O then reads the twelve-entry arrays of
''' ProgettoTemporaneo.IProgetto, fills every row and bolds the totals, so it must run after INIT.
''' </summary>
Module LibrayRisultatiH2O
    'Questa Libreria serve a gestire la pagina di output H2O.

#Region "--- Variabil private ---"

    Private DataTableDispayRisultatiH2O As New DataTable

#End Region

#Region "--- Procedure e Funzioni ---"

    Sub Compila_Grilgia_Risultati_H2O_INIT(ByRef gri As DataGridView, Optional ByVal vect(,) As Double = Nothing)

        Call Compila_Grilgia_Risultati_H2O_DW(gri)

    End Sub

    Private Sub Compila_Grilgia_Risultati_H2O_DW(ByRef gri As DataGridView, Optional ByVal vect(,) As Double = Nothing)
        '12 mesi
        'Qh2o - Qsolare - Frazione Solare
        Dim Campi(3) As String
        Dim Xj As Integer

        For Xj = 0 To 3
            Campi(Xj) = Mes(585 + Xj)
        Next Xj
        ' Columns 1 and 2 get the Mes(120) suffix; column 3, the fraction, does not.
        Campi(1) = Campi(1) + " " + Mes(120)
        Campi(2) = Campi(2) + " " + Mes(120)

        If vect Is Nothing Then
            Call Compila_Risultati_H2O_Riga(DataTableDispayRisultatiH2O, Campi)
        End If


        gri.DataSource = DataTableDispayRisultatiH2O
        For Xj = 1 To 3
            gri.Columns(Xj).SortMode = DataGridViewColumnSortMode.NotSortable
            gri.Columns(Xj).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            gri.Columns(Xj).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            gri.Columns(Xj).ReadOnly = True
        Next Xj
        gri.Columns(0).Width = 75
        gri.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        gri.Columns(1).Width = 112
        gri.Columns(2).Width = 112
        gri.Columns(3).Width = 75


        Dim Xh As Integer = 0
        ' Height is fourteen times the first row's height plus 3 pixels, which covers the 13 data
        ' rows plus one more row's worth for the header.
        Xh = gri.Rows(0).Height * 14 + 3
        gri.Height = Xh

        Xh = 0
        For Xj = 0 To 3
            Xh = Xh + gri.Columns(Xj).Width
        Next Xj
        ' 75 + 112 + 112 + 75 = 374 pixels.
        gri.Width = Xh

        gri.Columns(0).ReadOnly = True
        gri.Columns(0).Frozen = True

    End Sub

    Private Function Compila_Risultati_H2O_Riga(ByRef LoadDT As DataTable, ByRef Campi() As String) As Boolean
        '12 mesi
        'Qh2o - Qsolare - Frazione Solare
        Dim r As DataRow
        Dim i As Integer

        LoadDT.Rows.Clear()
        LoadDT.Columns.Clear()

        LoadDT.Columns.Add(Campi(0), Type.GetType("System.String"))

        For i = 1 To 3
            LoadDT.Columns.Add(Campi(i), Type.GetType("System.Double"))
        Next

        ' Month rows 0 to 11 take Mes(340) to Mes(351); row 12, added next and labelled Mes(589),
        ' holds the yearly totals.
        For i = 0 To 11
            r = LoadDT.NewRow
            r(0) = Mes(340 + i)
            r(1) = 0.0
            r(2) = 0.0
            r(3) = 0.0
            LoadDT.Rows.Add(r)
        Next

        r = LoadDT.NewRow
        r(0) = Mes(589)
        r(1) = 0.0
        r(2) = 0.0
        r(3) = 0.0
        LoadDT.Rows.Add(r)

        Return True

    End Function

    Function Set_Dati_GrigliaRisultati_H2O(ByRef gri As DataGridView) As Boolean
        'parm gri - griglia da compilare
        '12 mesi
        Dim r As DataRow
        Dim Qtot As Double
        Dim Qsol_tot As Double
        Dim fraz0 As Double
        Dim Xj As Integer

        Try
            For Xj = 0 To 11
                r = DataTableDispayRisultatiH2O.Rows(Xj)
                ' Each value passes through the Mes(412) format string and is stored in a Double
                ' column, which converts that text back to a number.
                r(1) = String.Format(Mes(412), (ProgettoTemporaneo.IProgetto.Q_mensile_acqua(Xj)))
                r(2) = String.Format(Mes(412), (ProgettoTemporaneo.IProgetto.energia_pannello_solare(Xj)))
                r(3) = String.Format(Mes(412), (ProgettoTemporaneo.IProgetto.fraz_solare_acqua(Xj)))
            Next

            Qsol_tot = 0.0
            Qtot = 0.0
            fraz0 = 0.0

            For Xj = 0 To 11
                Qtot += ProgettoTemporaneo.IProgetto.Q_mensile_acqua(Xj)
                ' A month counts only the solar energy it can use, that is the smaller of solar
                ' and demand. With demand 100 and solar 130 it adds 100; with solar 40 it adds 40.
                If ProgettoTemporaneo.IProgetto.energia_pannello_solare(Xj) > ProgettoTemporaneo.IProgetto.Q_mensile_acqua(Xj) Then
                    Qsol_tot += ProgettoTemporaneo.IProgetto.Q_mensile_acqua(Xj)
                Else
                    Qsol_tot += ProgettoTemporaneo.IProgetto.energia_pannello_solare(Xj)
                End If
            Next

            ' The yearly fraction is recomputed from the capped totals, for example 450 / 1000 =
            ' 0.45, rather than from the monthly fractions; a total of zero or less gives 0.
            If Qtot > 0.0 Then fraz0 = Qsol_tot / Qtot Else fraz0 = 0.0

            r = DataTableDispayRisultatiH2O.Rows(12)
            r(1) = String.Format(Mes(412), (Qtot))
            r(2) = String.Format(Mes(412), (Qsol_tot))
            r(3) = String.Format(Mes(412), (fraz0))

            gri.DataSource = DataTableDispayRisultatiH2O

            Dim drawFont As New Font(gri.DefaultCellStyle.Font, FontStyle.Bold)
            ' Row 12 is the totals row; a new bold font is derived from the grid default on each
            ' call.
            gri.Rows(12).DefaultCellStyle.Font = drawFont

            Return True
        Catch ex As Exception
            ' Returns False when INIT has not built the 13 rows, or when any array lookup or
            ' conversion fails.
            Return False
        End Try
    End Function

#End Region

End Module
