''' <summary>
''' Shows the building's energy results in a DataGridView backed by one module-level DataTable that
''' every routine here reads or rewrites. The INIT routine rebuilds that table with fourteen
''' labelled rows of defaults and sets the column layout. It must run before the fill routine, which
''' addresses rows 0 to 13 by position. The fill routine copies values from
''' ProgettoTemporaneo.IProgetto into the rows, resets some invalid project values to zero and
''' styles rows. The correction routine refreshes a single conversion-factor row or else repeats the
''' whole fill.
''' </summary>
Module LibraryEdificioRisulatati

    ''' <summary>
    ''' Shared by every routine in the module; rows and columns are replaced in place, so a grid
    ''' bound to it keeps the same object.
    ''' </summary>
    Private DataTableDispayRisultati As DataTable = New DataTable
    ''' <summary>
    ''' Headers come from Mes(729) to Mes(732), giving four columns, which the settings below
    ''' address as indices 0 to 3. The vect argument is only tested for Nothing: passing any array
    ''' skips the rebuild and binds the table as it stands, so it must already hold four columns.
    ''' </summary>
    Sub Compila_Grilgia_Risultati_INIT(ByRef gri As DataGridView, Optional ByVal vect As Double(,) = Nothing)
        Dim arrayOfString(3) As String
        Dim index As Integer

        'imposto il vettore delle intestazioni delle colonne
        For index = 0 To 3
            arrayOfString(index) = Mes(729 + index)
        Next
        If vect Is Nothing Then
            Compila_Risultati_Riga(DataTableDispayRisultati, arrayOfString)
        End If

        ' Binding generates the grid columns from the table, so the layout settings that follow
        ' depend on this line running first.
        gri.DataSource = DataTableDispayRisultati

        gri.Columns(0).Width = 240
        gri.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        gri.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.None

        gri.Columns(1).Width = 60
        gri.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        gri.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        For index = 2 To 3
            gri.Columns(index).SortMode = DataGridViewColumnSortMode.NotSortable
            gri.Columns(index).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            gri.Columns(index).Width = 145
        Next
        gri.Columns(2).DefaultCellStyle.BackColor = Color.LightBlue

        ' With every column read-only, cell values change only through code such as the routines
        ' below.
        gri.Columns(0).ReadOnly = True
        gri.Columns(1).ReadOnly = True
        gri.Columns(2).ReadOnly = True
        gri.Columns(3).ReadOnly = True

        ' Freezing column 0 keeps the row labels visible when the grid scrolls horizontally.
        gri.Columns(0).Frozen = True

    End Sub

    ''' <summary>
    ''' Columns 0, 1 and the last are strings, every column in between is Double; with INIT's four
    ''' headers only column 2 is Double. Returns False if anything throws, for example a duplicate
    ''' header name rejected by Columns.Add; INIT ignores the result.
    ''' </summary>
    Private Function Compila_Risultati_Riga(ByRef LoadDT As DataTable, ByRef Campi() As String) As Boolean
        Dim RowDT As DataRow

        ' One default text per result row, indexed like the rows; entries 6, 7, 9 and 11 stay
        ' empty.
        Dim R_DefaultStr(13) As String
        'Primo risultato riferito al fatto che in prima battuta non sono calolati
        'Il fabbisogno di energia elettrica
        R_DefaultStr(0) = Mes(120)
        R_DefaultStr(1) = Mes(120)
        R_DefaultStr(2) = Mes(120)
        R_DefaultStr(3) = Mes(120)
        R_DefaultStr(4) = Mes(120)
        R_DefaultStr(5) = Mes(120)
        R_DefaultStr(6) = ""
        R_DefaultStr(7) = ""
        R_DefaultStr(8) = Mes(120)
        R_DefaultStr(9) = ""
        R_DefaultStr(10) = Mes(133)
        R_DefaultStr(11) = ""
        R_DefaultStr(12) = Mes(120)
        R_DefaultStr(13) = Mes(120)

        Dim ndx_R As Integer
        Dim ndx_C As Integer

        Try

            ' Rows and columns are both cleared so the table can take a fresh schema on every INIT
            ' call.
            LoadDT.Rows.Clear()
            LoadDT.Columns.Clear()
            LoadDT.Columns.Add(Campi(0), Type.GetType("System.String"))
            LoadDT.Columns.Add(Campi(1), Type.GetType("System.String"))


            For ndx_C = 2 To UBound(Campi) - 1
                LoadDT.Columns.Add(Campi(ndx_C), Type.GetType("System.Double"))
            Next
            LoadDT.Columns.Add(Campi(UBound(Campi)), Type.GetType("System.String"))

            'carico i dati di default
            For ndx_R = 0 To 13
                ' Fourteen rows, matching R_DefaultStr, with labels Mes(733) to Mes(746).
                RowDT = LoadDT.NewRow
                RowDT(0) = Mes(733 + ndx_R)
                RowDT(1) = R_DefaultStr(ndx_R)
                ' Numeric cells are addressed by column name, so headers must be distinct; each
                ' starts at 0.
                For ndx_C = 2 To UBound(Campi) - 1
                    'Qui inserir i dati vettore
                    RowDT(Campi(ndx_C)) = 0
                Next
                ' Formats Mes(412) with 0 and Mes(411) as its arguments.
                RowDT(Campi(UBound(Campi))) = String.Format(Mes(412), 0, Mes(411))
                LoadDT.Rows.Add(RowDT)
            Next

            Return True
        Catch
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Assumes INIT has built the table; otherwise Rows(0) throws and False is returned. For rows 0
    ''' to 5, column 2 takes element 0 of the project array and column 3 shows element 1 through the
    ''' Mes(412) format. An exception stops the fill part way, leaving earlier rows already changed.
    ''' </summary>
    Function Set_Dati_GrigliaRisultatiEdificio(ByRef gri As DataGridView) As Boolean
        Dim Row As DataRow
        Dim Font1 As Font
        Dim i As Integer
        Try

            Row = DataTableDispayRisultati.Rows(0)
            Row(2) = ProgettoTemporaneo.IProgetto.Q_trasmesso_edificio(0)
            Row(3) = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Q_trasmesso_edificio(1))
            'H_tra_ve
            Row = DataTableDispayRisultati.Rows(1)
            Row(2) = ProgettoTemporaneo.IProgetto.Q_ventilazione(0)
            Row(3) = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Q_ventilazione(1))
            'Q_invsp
            Row = DataTableDispayRisultati.Rows(2)
            Row(2) = ProgettoTemporaneo.IProgetto.Q_Solare_Opaco(0)
            Row(3) = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Q_Solare_Opaco(1))
            'G_sol
            Row = DataTableDispayRisultati.Rows(3)
            Row(2) = ProgettoTemporaneo.IProgetto.Q_Solare_Finestra(0)
            Row(3) = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Q_Solare_Finestra(1))
            'Q_int
            Row = DataTableDispayRisultati.Rows(4)
            Row(2) = ProgettoTemporaneo.IProgetto.Q_Interno(0)
            Row(3) = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Q_Interno(1))
            'F_Term
            Row = DataTableDispayRisultati.Rows(5)
            Row(2) = ProgettoTemporaneo.IProgetto.Fabbisogno_termico(0)
            Row(3) = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Fabbisogno_termico(1))
            'F_Term_conv
            Row = DataTableDispayRisultati.Rows(6)
            ' For rows 6, 7, 8, 10 and 12, NaN or a non-positive value is shown as 0 and also
            ' written back to the project as 0. Example: Rend_Tot_Sistema(0) = -0.2 becomes 0 in
            ' both places. Here the test is < 0, which gives the same result since 0 already shows
            ' as 0.
            If Double.IsNaN(ProgettoTemporaneo.IProgetto.Rend_Tot_Generatore(0)) Then
                Row(2) = 0
                ProgettoTemporaneo.IProgetto.Rend_Tot_Generatore(0) = 0
            ElseIf ProgettoTemporaneo.IProgetto.Rend_Tot_Generatore(0) < 0 Then
                ProgettoTemporaneo.IProgetto.Rend_Tot_Generatore(0) = 0
                Row(2) = 0
            Else
                Row(2) = ProgettoTemporaneo.IProgetto.Rend_Tot_Generatore(0)
            End If
            Row(3) = ""


            Row = DataTableDispayRisultati.Rows(7)
            If Double.IsNaN(ProgettoTemporaneo.IProgetto.Rend_Tot_Sistema(0)) Then
                Row(2) = 0
                ProgettoTemporaneo.IProgetto.Rend_Tot_Sistema(0) = 0
            ElseIf ProgettoTemporaneo.IProgetto.Rend_Tot_Sistema(0) <= 0 Then
                Row(2) = 0
                ProgettoTemporaneo.IProgetto.Rend_Tot_Sistema(0) = 0
            Else
                Row(2) = ProgettoTemporaneo.IProgetto.Rend_Tot_Sistema(0)
            End If
            Row(3) = ""


            Row = DataTableDispayRisultati.Rows(8)
            If Double.IsNaN(ProgettoTemporaneo.IProgetto.Fabbisogno_Totale_Termico(0)) Then
                Row(2) = 0
                ProgettoTemporaneo.IProgetto.Fabbisogno_Totale_Termico(0) = 0
            ElseIf ProgettoTemporaneo.IProgetto.Fabbisogno_Totale_Termico(0) <= 0 Then
                Row(2) = 0
                ProgettoTemporaneo.IProgetto.Fabbisogno_Totale_Termico(0) = 0
            Else
                Row(2) = ProgettoTemporaneo.IProgetto.Fabbisogno_Totale_Termico(0)
            End If
            Row(3) = ""

            Row = DataTableDispayRisultati.Rows(9)
            ' Conversion factors in rows 9 and 11 are shown unchecked.
            Row(2) = ProgettoTemporaneo.IProgetto.FattoreConversioneTermico
            Row(3) = ""

            'F_Elett_conv
            Row = DataTableDispayRisultati.Rows(10)
            If Double.IsNaN(ProgettoTemporaneo.IProgetto.Fabbisogno_Totale_Elettrico(0)) Then
                Row(2) = 0
                ProgettoTemporaneo.IProgetto.Fabbisogno_Totale_Elettrico(0) = 0
            ElseIf ProgettoTemporaneo.IProgetto.Fabbisogno_Totale_Elettrico(0) <= 0 Then
                Row(2) = 0
                ProgettoTemporaneo.IProgetto.Fabbisogno_Totale_Elettrico(0) = 0
            Else
                Row(2) = ProgettoTemporaneo.IProgetto.Fabbisogno_Totale_Elettrico(0)
            End If
            Row(3) = ""
            Row = DataTableDispayRisultati.Rows(11)
            Row(2) = ProgettoTemporaneo.IProgetto.FattoreConversioneElettrico
            Row(3) = ""


            Row = DataTableDispayRisultati.Rows(12)
            If Double.IsNaN(ProgettoTemporaneo.IProgetto.Energia_Primaria(0)) Then
                Row(2) = 0
                ProgettoTemporaneo.IProgetto.Energia_Primaria(0) = 0
            ElseIf ProgettoTemporaneo.IProgetto.Energia_Primaria(0) <= 0 Then
                Row(2) = 0
                ProgettoTemporaneo.IProgetto.Energia_Primaria(0) = 0
            Else
                Row(2) = ProgettoTemporaneo.IProgetto.Energia_Primaria(0)
            End If
            Row(3) = ""

            'qacqsan
            Row = DataTableDispayRisultati.Rows(13)

            ' Only NaN is replaced here; a negative value such as -5 is shown and kept.
            If Double.IsNaN(ProgettoTemporaneo.IProgetto.Q_acqua_san(0)) Then
                ProgettoTemporaneo.IProgetto.Q_acqua_san(0) = 0
            End If

            Row(2) = ProgettoTemporaneo.IProgetto.Q_acqua_san(0)
            Row(3) = ""
            ' The per-row styles below act on gri.Rows, which exist only once the grid is bound.
            gri.DataSource = DataTableDispayRisultati

            ' The bold Font1 instance is shared by rows 5, 6, 12 and 13; row 5's previous font is
            ' disposed once it has been replaced.
            Dim OldFont As Font = gri.Rows(5).DefaultCellStyle.Font
            Font1 = New Font(gri.DefaultCellStyle.Font, FontStyle.Bold)

            gri.Rows(5).DefaultCellStyle.Font = Font1
            gri.Rows(5).Cells(2).Style.BackColor = Color.LightSteelBlue
            gri.Rows(5).Cells(3).Style.BackColor = Color.Beige

            gri.Rows(10).Cells(2).Style.BackColor = Color.LightSteelBlue

            gri.Rows(12).DefaultCellStyle.Font = Font1
            gri.Rows(13).DefaultCellStyle.Font = Font1

            gri.Rows(6).DefaultCellStyle.Font = Font1
            If OldFont IsNot Nothing AndAlso OldFont IsNot Font1 Then OldFont.Dispose()


            ' Column 3 is left empty for rows 6 to 13, so those cells are greyed.
            For i = 6 To 13
                gri.Rows(i).Cells(3).Style.BackColor = Color.Gray
            Next


            ' Flag_Verifica 10 or 11 colours the row 6 value tomato; any other value sets steel
            ' blue, clearing an earlier warning.
            Select Case ProgettoTemporaneo.IProgetto.Flag_Verifica
                Case 10, 11
                    gri.Rows(6).Cells(2).Style.BackColor = Color.Tomato
                Case Else
                    gri.Rows(6).Cells(2).Style.BackColor = Color.LightSteelBlue
            End Select

            Return True

        Catch
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Row 9 or 11 refreshes only that factor and rebinds; any other Riga repeats the full fill and
    ''' returns its result. A Riga outside the table throws and gives False.
    ''' </summary>
    Function Correggi_Valore_GrigliaRisulati(ByRef gri As DataGridView, ByVal Riga As Integer, ByVal colonna As Integer) As Boolean
        Dim Row As DataRow
        Try

            'prendo le righe 
            Row = DataTableDispayRisultati.Rows(Riga)

            'SOLO PER LE RIGHE coefficente di conversione
            If Riga = 9 Then

                Row(2) = ProgettoTemporaneo.IProgetto.FattoreConversioneTermico
                Row(3) = ""


                gri.DataSource = DataTableDispayRisultati

            ElseIf Riga = 11 Then
                Row(2) = ProgettoTemporaneo.IProgetto.FattoreConversioneElettrico
                Row(3) = ""
                gri.DataSource = DataTableDispayRisultati
            Else
                Return Set_Dati_GrigliaRisultatiEdificio(gri)
            End If
            Return True

        Catch
            Return False
        End Try

    End Function


End Module
