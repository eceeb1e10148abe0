Module LibrayRisultatiLibraryRisultatiIgro
    'Questa Libreria serve a gestire la pagina di output dei risultati igrometrici.
#Region "--- Variabil private ---"

    Private DataTableDispayRisultatiIgro As New DataTable

#End Region

#Region "--- Procedure e Funzioni ---"

    Sub Compila_Grilgia_Risultati_Igro_INIT(ByRef gri As DataGridView, Optional ByVal vect(,) As Double = Nothing)

        Call Compila_Grilgia_Risultati_Igro(gri)

    End Sub

    ''' <summary>
    ''' Pressione selects the alternate headers Mes(1038) and Mes(1039) with the suffix Mes(1013).
    ''' INIT never passes it; Set_Dati_GrigliaRisultati_Igro passes it for the vapour pressures.
    ''' </summary>
    Private Sub Compila_Grilgia_Risultati_Igro(ByRef gri As DataGridView, Optional ByVal Pressione As Boolean = False, Optional ByVal vect(,) As Double = Nothing)
        '12 mesi
        Dim Campi(2) As String
        Dim Xj As Integer

        If Pressione = False Then
            For Xj = 0 To 2
                Campi(Xj) = Mes(1033 + Xj)
            Next Xj
            Campi(1) = Campi(1) + " " + Mes(1010)
            Campi(2) = Campi(2) + " " + Mes(1010)
        Else
            Campi(0) = Mes(1033)
            Campi(1) = Mes(1038)
            Campi(2) = Mes(1039)
            Campi(1) = Campi(1) + " " + Mes(1013)
            Campi(2) = Campi(2) + " " + Mes(1013)
        End If

        If vect Is Nothing Then
            Call Compila_Risultati_Igro_Riga(DataTableDispayRisultatiIgro, Campi)
        End If


        gri.DataSource = DataTableDispayRisultatiIgro
        For Xj = 0 To 2
            gri.Columns(Xj).SortMode = DataGridViewColumnSortMode.NotSortable
            gri.Columns(Xj).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            gri.Columns(Xj).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            gri.Columns(Xj).ReadOnly = True
        Next Xj
        gri.Columns(0).Width = 125
        gri.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        gri.Columns(1).Width = 125
        gri.Columns(2).Width = 125


        Dim Xh As Integer = 0
        ' The height allows twelve month rows plus the header at one row height each, plus 3
        ' pixels.
        Xh = gri.Rows(0).Height * 13 + 3
        gri.Height = Xh

        Xh = 0
        ' 3 * 125 = 375 pixels.
        For Xj = 0 To 2
            Xh = Xh + gri.Columns(Xj).Width
        Next Xj
        gri.Width = Xh

        gri.Columns(0).Frozen = True

    End Sub

    Private Function Compila_Risultati_Igro_Riga(ByRef LoadDT As DataTable, ByRef Campi() As String) As Boolean
        '12 mesi
        Dim r As DataRow
        Dim i As Integer

        LoadDT.Rows.Clear()
        LoadDT.Columns.Clear()

        LoadDT.Columns.Add(Campi(0), Type.GetType("System.String"))

        For i = 1 To 2
            LoadDT.Columns.Add(Campi(i), Type.GetType("System.Double"))
        Next

        For i = 0 To 11
            r = LoadDT.NewRow
            r(0) = Mes(340 + i)
            r(1) = 0.0
            r(2) = 0.0
            LoadDT.Rows.Add(r)
        Next

        Return True
    End Function

    ''' <summary>
    ''' Indice 0 shows the interior and exterior vapour pressures, Indice k the condensate Gc and
    ''' Ma at the interface between layers k and k+1. Values sit at interface * 12 + month, where
    ''' interface 0 is the inner surface and interface n (n layers) the outer one, or the last the
    ''' arrays hold when n is more. Rows start at the month Indice_mese.
    ''' </summary>
    Function Set_Dati_GrigliaRisultati_Igro(ByRef gri As DataGridView, ByVal Indice As Integer, ByVal MyComp As EComponente) As Boolean
        Dim r As DataRow
        Dim Mesi() As Integer
        Dim Est As Integer
        Dim Xj As Integer

        ' Unbound first, so the grid takes the new headers of the rebuilt table.
        gri.DataSource = Nothing
        Call Compila_Grilgia_Risultati_Igro(gri, Indice = 0)
        Try
            Mesi = DammiVettore_mesi(MyComp.Igrometria.Indice_mese)
            Est = Math.Min(MyComp.VettoreElementi.Count * 12, MyComp.Igrometria.Pvap_strato.Length - 12)
            For Xj = 0 To 11
                r = DataTableDispayRisultatiIgro.Rows(Xj)
                r(0) = Mes(340 + Mesi(Xj))
                If Indice = 0 Then
                    r(1) = MyComp.Igrometria.Pvap_strato(Mesi(Xj))
                    r(2) = MyComp.Igrometria.Pvap_strato(Est + Mesi(Xj))
                Else
                    r(1) = MyComp.Igrometria.g_strato(Indice * 12 + Mesi(Xj))
                    r(2) = MyComp.Igrometria.gtot_strato(Indice * 12 + Mesi(Xj))
                End If
            Next
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ' stagioni
    Function DammiVettore_mesi(ByVal MStart As Integer) As Integer()
        ' Returns the twelve 0-based month indexes in order, starting from MStart and wrapping
        ' round the year. MStart = 10 gives 9, 10, 11, 0, 1, ... 8, and each index appears exactly
        ' once.
        Dim Vettore_stagioni(11) As Integer
        Dim Xi As Integer
        Dim Xj As Integer
        Dim Xa As Integer
        Dim start As Integer
        ' creo il vettore dei mesi a partire dal mese iniziale
        Xi = 0
        Xj = 0
        start = MStart

        ' Out-of-range starts are clamped: 0 or less behaves as 1 and more than 12 behaves as 12.
        If start < 1 Then start = 1
        If start > 12 Then start = 12

        For Xa = start To 12
            Vettore_stagioni(Xj) = Xa
            Xj += 1
        Next Xa
        For Xa = 1 To start - 1
            Vettore_stagioni(Xj) = Xa
            Xj += 1
        Next Xa
        ' The loops above build 1-based months, and subtracting 1 turns them into array indexes.
        For Xj = 0 To 11
            Vettore_stagioni(Xj) = Vettore_stagioni(Xj) - 1
        Next Xj

        Return Vettore_stagioni
    End Function

#End Region

End Module
