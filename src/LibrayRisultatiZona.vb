''' <summary>
''' Builds and fills a fixed results grid for one zone. Compila_Grilgia_Risultati_Zona_UP, reached
''' directly or through the INIT entry, rebuilds a module-level table of six columns and seven rows,
''' binds it to the grid and styles the columns, rows and cells by position.
''' Set_Dati_GrigliaRisultati_zona then overwrites cells of that same table with the zone's values
''' and binds it again. The build must run first, because the setter addresses rows 0 to 6 and
''' columns 1 to 5, which exist only after it.
''' </summary>
Module LibrayRisultatiZona

    ''' <summary>
    ''' Shared state: the builder clears and recreates it, and the setter edits its existing rows in
    ''' place.
    ''' </summary>
    Private DataTableDispayRisultatiZona_UP As DataTable = New DataTable

    Private DataTableDispayRisultatiZona_DW As DataTable = New DataTable
    Public Sub Compila_Grilgia_Risultati_ZONA_INIT(ByRef griUP As DataGridView, _
                                                   Optional ByVal vectUP(,) As Double = Nothing)

        ' Only the grid is passed on, so vect is Nothing inside and the table is always rebuilt.
        Call Compila_Grilgia_Risultati_Zona_UP(griUP)

    End Sub

    Public Sub Compila_Grilgia_Risultati_Zona_UP(ByRef gri As DataGridView, Optional ByVal vect(,) As Double = Nothing)

        Dim Risultatitypariete(5) As String
        Dim i As Integer

        ' -------------------------------
        ' Init Elenco Unita
        ' -------------------------------
        For i = 0 To 5
            ' Headers come from messages 715 to 720. Columns 0 and 3 also get an extra message
            ' appended.
            Risultatitypariete(i) = Mes(715 + i)
        Next
        Risultatitypariete(0) = Risultatitypariete(0) & " " & Mes(120)
        Risultatitypariete(3) = Risultatitypariete(3) & " " & Mes(121)
        '
        ' Compila Grilgia elenco zone
        ' 
        If vect Is Nothing Then
            ' The table is rebuilt only when no array is given. Otherwise the current table is
            ' rebound and restyled as it stands.
            Compila_Risultati_Zona_Riga(DataTableDispayRisultatiZona_UP, Risultatitypariete)
        End If

        gri.DataSource = DataTableDispayRisultatiZona_UP

        For i = 0 To 5
            gri.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            gri.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            gri.Columns(i).Width = 80
            gri.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            gri.Columns(i).ReadOnly = True
        Next
        ' Columns 0 and 3 hold text, so they are wider and left-aligned. The numeric columns stay
        ' right-aligned.
        gri.Columns(0).Width = 200
        gri.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        gri.Columns(3).Width = 180
        gri.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

        ' -----------------------------------------------
        ' Set Design Dim griglia
        ' ------------------------------------------------
        gri.Columns(0).ReadOnly = True
        gri.Columns(0).Frozen = True

        ' Colore background
        gri.Columns(1).DefaultCellStyle.BackColor = Color.LightBlue
        gri.Columns(2).DefaultCellStyle.BackColor = Color.LightYellow
        gri.Columns(4).DefaultCellStyle.BackColor = Color.LightBlue
        gri.Columns(5).DefaultCellStyle.BackColor = Color.Gray

        'Set il font
        Dim unafont As Font

        unafont = New Font(gri.DefaultCellStyle.Font, FontStyle.Regular)
        For i = 0 To 4
            ' Only rows 0 to 4 get the regular font. Rows 5 and 6 keep the grid's default style.
            gri.Rows(i).DefaultCellStyle.Font = unafont
        Next

        Dim w As Integer = 0

        For i = 0 To 5
            w = w + gri.Columns(i).Width
        Next
        ' With the widths set above, the total is 200+80+80+180+80+80 = 700 pixels.
        gri.Width = w
        ' The height is 8.8 times the first row's height, which leaves room for the seven rows and
        ' a header of similar height.
        gri.Height = gri.Rows(0).Height * 8.8


        ' Riga Identificativi 
        gri.Rows(0).Cells(4).Style.BackColor = Color.GreenYellow
        gri.Rows(1).Cells(4).Style.BackColor = Color.GreenYellow
        ' Riga FAbbisogni
        gri.Rows(5).Cells(1).Style.BackColor = Color.LightSteelBlue
        gri.Rows(5).Cells(2).Style.BackColor = Color.Beige
        gri.Rows(5).Cells(4).Style.BackColor = Color.GreenYellow
        ' Riga Trasmissione    
        gri.Rows(6).Cells(3).Style.BackColor = Color.Gray
        ' Row 6 shows only the two per-area values, so its remaining columns are greyed out.
        gri.Rows(6).Cells(4).Style.BackColor = Color.Gray
        gri.Rows(6).Cells(5).Style.BackColor = Color.Gray


    End Sub

    ' ------------------------------------------------------------
    ' -----------------------------------------------------------
    Private Function Compila_Risultati_Zona_Riga(ByRef LoadDT As DataTable, ByRef Campi() As String) As Boolean

        Dim r As DataRow
        Dim objSetRow As DataRow
        Dim i As Integer
        Dim uni_r As String

        ' The rows are cleared before the columns, so the table is empty when its schema is
        ' replaced.
        LoadDT.Rows.Clear()
        LoadDT.Columns.Clear()

        ' The header texts become column names, so two equal texts would make Columns.Add throw.
        ' Columns 0, 3 and 5 are strings, and columns 1, 2 and 4 are doubles.
        LoadDT.Columns.Add(Campi(0), System.Type.GetType("System.String"))
        For i = 1 To 2
            LoadDT.Columns.Add(Campi(i), System.Type.GetType("System.Double"))
        Next
        LoadDT.Columns.Add(Campi(3), System.Type.GetType("System.String"))
        LoadDT.Columns.Add(Campi(4), System.Type.GetType("System.Double"))
        LoadDT.Columns.Add(Campi(5), System.Type.GetType("System.String"))


        For i = 0 To 5
            r = LoadDT.NewRow

            ' Each row takes a pair of messages. For example, i = 2 gives label Mes(161) and unit
            ' Mes(162).
            uni_r = Mes(157 + i * 2) 
            r(0) = uni_r 
            r(1) = 0# ' Q_TRNS 
            r(2) = 0# ' Q_TRNS 
            r(3) = Mes(158 + i * 2) 
            r(4) = 0#  'FAB
            r(5) = "" 

            LoadDT.Rows.Add(r)

        Next

        'Ultima RIGA DELLA TABELLA
        r = LoadDT.NewRow
        objSetRow = r
        objSetRow(0) = Mes(846) & " " & Mes(845) & " " & Mes(1004)
        r(1) = 0# ' Q_TRNS 
        r(2) = 0# ' Q_TRNS 
        r(3) = "" ' TX Intermittenza
        r(5) = ""  ' Asuergrato se 1 
        ' The seventh row is the per-area one. Its column 4 is left unset, so it holds DBNull.
        LoadDT.Rows.Add(r)

        Return True

    End Function

    Public Function Set_Dati_GrigliaRisultati_zona(ByRef griUP As DataGridView, ByVal myZona As EZona) As Boolean

        Dim priorita As Double
        Dim fabb_vol_i As Double
        Dim fabb_vol_e As Double
        Dim nriga As DataRow
        Dim P_Ventila_puro As Double

        P_Ventila_puro = 0.0F


        ' ---------------------------------
        '     objRiga(0) = "Unita " | "Trasmissione"
        ' ---------------------------------

        ' TRASMISSIONE
        nriga = DataTableDispayRisultatiZona_UP.Rows(0)  '
        nriga(1) = myZona.IZona.Q_trasmessoI
        nriga(2) = myZona.IZona.Q_trasmessoE
        nriga(4) = myZona.IZona.P_trasmessoI
        nriga(5) = ""

        ' VENTILAZIONE
        nriga = DataTableDispayRisultatiZona_UP.Rows(1)
        nriga(1) = myZona.IZona.Q_PerditeVentilazioneI
        nriga(2) = myZona.IZona.Q_PerditeVentilazioneE
        nriga(4) = myZona.IZona.P_PerditeVentilazioneI
        nriga(5) = ""

        ' APPORTI SOLARI + INTERNI
        nriga = DataTableDispayRisultatiZona_UP.Rows(2)
        nriga(1) = myZona.IZona.Q_ApportiSolari_OpacoI
        nriga(2) = myZona.IZona.Q_ApportiSolari_OpacoE
        nriga(4) = myZona.IZona.P_ApportiSolari_OpacoI
        nriga(5) = ""

        nriga = DataTableDispayRisultatiZona_UP.Rows(3)
        nriga(1) = myZona.IZona.Q_ApportiSolari_FinestraI
        nriga(2) = myZona.IZona.Q_ApportiSolari_FinestraE
        nriga(4) = myZona.IZona.P_ApportiSolari_FinestraI
        nriga(5) = ""

        nriga = DataTableDispayRisultatiZona_UP.Rows(4)
        nriga(1) = myZona.IZona.Q_ApportiInterniI
        nriga(2) = myZona.IZona.Q_ApportiInterniE
        nriga(4) = myZona.IZona.P_ApportiInterniI
        nriga(5) = ""

        ' FABBISOGNO IMPIANTO
        nriga = DataTableDispayRisultatiZona_UP.Rows(5)
        nriga(1) = myZona.IZona.FabbisognoI
        nriga(2) = myZona.IZona.FabbisognoE

        ' Fab Teroico Neto senza rend 2009
        P_Ventila_puro = -myZona.IZona.P_trasmessoI - myZona.IZona.P_PerditeVentilazioneI
        If P_Ventila_puro < 0.0F Then P_Ventila_puro = 0.0F

        nriga(4) = P_Ventila_puro
        nriga(5) = ""

        priorita = 0.0F
        fabb_vol_i = 0.0F
        fabb_vol_e = 0.0F

        ' The demand is divided by 3.6 times the floor area. For example, 7200 over 100 m² gives
        ' 7200 / 360 = 20. A zero area or a non-positive demand leaves 0.
        If myZona.IZona.sup_calpestabile > 0 Then
            If (myZona.IZona.FabbisognoI > 0) Then
                fabb_vol_i = myZona.IZona.FabbisognoI / (3.6 * myZona.IZona.sup_calpestabile)
            End If
            If myZona.IZona.FabbisognoE > 0 Then
                fabb_vol_e = myZona.IZona.FabbisognoE / (3.6 * myZona.IZona.sup_calpestabile)
            End If
        End If

        ' FABBIOGNI RELATIVI
        nriga = DataTableDispayRisultatiZona_UP.Rows(6)
        ' The value is formatted with message 412 and parsed back by CDbl under the current
        ' culture, which rounds it to that format.
        nriga(1) = CDbl(String.Format(Mes(412), fabb_vol_i))
        nriga(2) = CDbl(String.Format(Mes(412), fabb_vol_e))

        ' ------------------------
        ' SEt
        ' -------------------------
        griUP.DataSource = DataTableDispayRisultatiZona_UP

        Return True


    End Function


End Module
