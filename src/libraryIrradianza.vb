''' <summary>
''' Keeps a twelve-row table of irradiance figures in step between a DataGridView and the
''' ProgettoTemporaneo.IProgetto arrays Irr_Hdh through Irr_Hv_S, through one module-level
''' DataTable. INIT builds the table with zeros and sizes the grid. Set copies the project arrays
''' into the table, Get copies the cells back, and Correggi refreshes one cell. In each direction
''' the table row index is the array index, and table columns 1 to 7 map to the seven arrays in a
''' fixed order.
''' </summary>
Module libraryIrradianza

    Private DataTableDispayRadianza As DataTable = New DataTable
    ''' <summary>
    ''' Eight headers: Mes(339) for the label column, then Mes(378) to Mes(384), each followed by a
    ''' space and Mes(1012). A non-Nothing vect only skips the rebuild.
    ''' </summary>
    Sub Compila_Grilgia_Irradainza_INIT(ByRef gri As DataGridView, Optional ByVal vect As Double(,) = Nothing)
        Dim arrayOfString(7) As String
        Dim index As Integer

        'imposto il vettore delle intestazioni delle colonne
        arrayOfString(0) = Mes(339)
        For index = 0 To 6
            arrayOfString(index + 1) = Mes(378 + index) & " " & Mes(1012)
        Next
        If vect Is Nothing Then
            Compila_Irradianza_Riga(DataTableDispayRadianza, arrayOfString)
        End If

        gri.DataSource = DataTableDispayRadianza

        For index = 0 To 7
            gri.Columns(index).SortMode = DataGridViewColumnSortMode.NotSortable
            gri.Columns(index).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            gri.Columns(index).Width = 70
        Next

        Dim X As Integer = 0
        'aggiunto in quanto solo qui riesco a vedere le colonne
        X = gri.Rows(0).Height * 14 + 3
        gri.Height = X

        X = 0
        X = gri.Columns(0).Width * 9
        gri.Width = X

        gri.Columns(0).ReadOnly = True
        gri.Columns(0).Frozen = True

    End Sub
    ''' <summary>
    ''' Column 0 is a string label and every other column is Double; twelve rows labelled Mes(340)
    ''' to Mes(351) start at 0. Returns False on any exception.
    ''' </summary>
    Private Function Compila_Irradianza_Riga(ByRef LoadDT As DataTable, ByRef Campi() As String) As Boolean
        Dim RowDT As DataRow

        Dim ndx_R As Integer
        Dim ndx_C As Integer

        Try

            LoadDT.Rows.Clear()
            LoadDT.Columns.Clear()
            LoadDT.Columns.Add(Campi(0), Type.GetType("System.String"))

            For ndx_C = 1 To UBound(Campi)
                LoadDT.Columns.Add(Campi(ndx_C), Type.GetType("System.Double"))
            Next

            'carico i dati di default
            For ndx_R = 0 To 11
                RowDT = LoadDT.NewRow
                RowDT(0) = Mes(340 + ndx_R)
                For ndx_C = 1 To UBound(Campi)
                    'Qui inserir i dati vettore
                    RowDT(Campi(ndx_C)) = 0
                Next
                LoadDT.Rows.Add(RowDT)
            Next

            Return True
        Catch
            Return False
        End Try

    End Function
    ''' <summary>
    ''' COlonna holds the row index and serves as the index into all seven arrays. A cell that
    ''' cannot convert to Double, such as DBNull, throws; copying stops there with earlier rows
    ''' already stored, and False is returned.
    ''' </summary>
    Function Get_Dati_GrigliaIrradianza(ByRef gri As DataGridView) As Boolean
        Dim Row As DataRow
        Dim COlonna As Integer

        Try

            For COlonna = 0 To DataTableDispayRadianza.Rows.Count - 1

                Row = DataTableDispayRadianza.Rows(COlonna)

                ProgettoTemporaneo.IProgetto.Irr_Hdh(COlonna) = Row(1)
                ProgettoTemporaneo.IProgetto.Irr_Hbh(COlonna) = Row(2)
                ProgettoTemporaneo.IProgetto.Irr_Hv_N(COlonna) = Row(3)
                ProgettoTemporaneo.IProgetto.Irr_Hv_NoNe(COlonna) = Row(4)
                ProgettoTemporaneo.IProgetto.Irr_Hv_OE(COlonna) = Row(5)
                ProgettoTemporaneo.IProgetto.Irr_Hv_SoSe(COlonna) = Row(6)
                ProgettoTemporaneo.IProgetto.Irr_Hv_S(COlonna) = Row(7)

            Next

            Return True
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Fills columns 1 to 7 of each row from the same arrays that Get_Dati_GrigliaIrradianza
    ''' writes, then rebinds the grid.
    ''' </summary>
    Function Set_Dati_GrigliaIrradianza(ByRef gri As DataGridView) As Boolean
        Dim Row As DataRow
        Dim COlonna As Integer

        Try

            For COlonna = 0 To DataTableDispayRadianza.Rows.Count - 1

                Row = DataTableDispayRadianza.Rows(COlonna)

                Row(1) = ProgettoTemporaneo.IProgetto.Irr_Hdh(COlonna)
                Row(2) = ProgettoTemporaneo.IProgetto.Irr_Hbh(COlonna)
                Row(3) = ProgettoTemporaneo.IProgetto.Irr_Hv_N(COlonna)
                Row(4) = ProgettoTemporaneo.IProgetto.Irr_Hv_NoNe(COlonna)
                Row(5) = ProgettoTemporaneo.IProgetto.Irr_Hv_OE(COlonna)
                Row(6) = ProgettoTemporaneo.IProgetto.Irr_Hv_SoSe(COlonna)
                Row(7) = ProgettoTemporaneo.IProgetto.Irr_Hv_S(COlonna)


            Next

            gri.DataSource = DataTableDispayRadianza
            Return True
        Catch
            Return False
        End Try
    End Function
    Function Correggi_Valore_GrigliaIrradianza(ByRef gri As DataGridView, ByVal Riga As Integer, ByVal Colonna As Integer) As Boolean
        Dim Row As DataRow

        Try

            'prendo la ligna da cambiare
            Row = DataTableDispayRadianza.Rows(Riga)
            ' Colonna 1 to 7 refreshes that one cell from the array at index Riga; any other value
            ' changes nothing, yet the grid is still rebound and True returned.
            Select Case Colonna
                Case 1
                    Row(1) = ProgettoTemporaneo.IProgetto.Irr_Hdh(Riga)
                Case 2
                    Row(2) = ProgettoTemporaneo.IProgetto.Irr_Hbh(Riga)
                Case 3
                    Row(3) = ProgettoTemporaneo.IProgetto.Irr_Hv_N(Riga)
                Case 4
                    Row(4) = ProgettoTemporaneo.IProgetto.Irr_Hv_NoNe(Riga)
                Case 5
                    Row(5) = ProgettoTemporaneo.IProgetto.Irr_Hv_OE(Riga)
                Case 6
                    Row(6) = ProgettoTemporaneo.IProgetto.Irr_Hv_SoSe(Riga)
                Case 7
                    Row(7) = ProgettoTemporaneo.IProgetto.Irr_Hv_S(Riga)
            End Select
            gri.DataSource = DataTableDispayRadianza

            Return True
        Catch
            Return False

        End Try
    End Function


End Module
