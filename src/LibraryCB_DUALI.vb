''' <summary>
''' Builds the small fixed lookup tables behind the program's two-column combo boxes (categories,
''' terrain type, climate zones, heating duration, wind zone, shading coefficient, occupants,
''' appliances, colour and fuels) and wraps each in a ComboDuale.Combo_Duale bound to FormMain. Each
''' region follows one pattern: an Isert function clears a DataTable, adds string columns and fills
''' rows from the Mes text table. A Prepra function then passes that table and the column names to a
''' new Combo_Duale stored in the region's public field. Where present, a Dammi_Valore function
''' reads a row back from the same private table as one joined string. So a Prepra call must come
''' before Dammi_Valore can return anything but an empty string.
''' </summary>
Module LibraryCB_DUALI

#Region "Categorie"
    ''' <summary>
    ''' Replaced by a new wrapper on every successful PrepraCategorie call; it stays Nothing, or
    ''' keeps the previous wrapper, when filling the table fails.
    ''' </summary>
    Public CBCategorie As ComboDuale.Combo_Duale
    ''' <summary>
    ''' Shared by PrepraCategorie, which refills it, and Dammi_Valore_Categoria, which reads it, so
    ''' the text returned always reflects the most recent fill.
    ''' </summary>
    Private DataTableCategorie As New DataTable
    ''' <summary>
    ''' Returns the cells of row addre joined in column order, each followed by " - ", so a row
    ''' holding "X" and "Y" gives "X - Y - " with the trailing separator kept.
    ''' </summary>
    Public Function Dammi_Valore_Categoria(ByVal addre As Integer) As String
        Dim i As Integer
        Dim riga As DataRow
        Dammi_Valore_Categoria = ""
        Try
            ' A negative or too-large addre, or a table not yet filled, throws here; the empty
            ' Catch turns that into the empty string set above.
            riga = DataTableCategorie.Rows(addre)
            For i = 0 To DataTableCategorie.Columns.Count - 1
                Dammi_Valore_Categoria = Dammi_Valore_Categoria & riga(i).ToString & " - "
            Next
        Catch
        End Try
    End Function
    ''' <summary>
    ''' Returns False without building a wrapper when the table cannot be filled; on success the
    ''' caller's combo is tied to a freshly built Combo_Duale.
    ''' </summary>
    Public Function PrepraCategorie(ByRef Combo As ComboBox) As Boolean
        Dim Campi() As String = Nothing
        ' Campi starts as Nothing and comes back ByRef holding the column names the fill function
        ' chose, which the wrapper needs to find its columns.
        If IsertTipologie(DataTableCategorie, Campi) = False Then
            Return False
        End If
        CBCategorie = New ComboDuale.Combo_Duale(DataTableCategorie, FormMain, Combo, Campi)
        Return True
    End Function
#End Region

#Region "TipoTErreno"
    Public CBTipoTerreno As ComboDuale.Combo_Duale
    Private DataTableTipoTErreno As New DataTable
    ''' <summary>
    ''' Same row-to-text scheme as Dammi_Valore_Categoria, applied to the terrain-type table.
    ''' </summary>
    Public Function Dammi_Valore_TipoTErreno(ByVal addre As Integer) As String
        Dim i As Integer
        Dim riga As DataRow
        Dammi_Valore_TipoTErreno = ""
        Try
            riga = DataTableTipoTErreno.Rows(addre)
            For i = 0 To DataTableTipoTErreno.Columns.Count - 1
                Dammi_Valore_TipoTErreno = Dammi_Valore_TipoTErreno & riga(i).ToString & " - "
            Next
        Catch
        End Try
    End Function
    ''' <summary>
    ''' The only Prepra function that also chooses an initial selection, after the wrapper has been
    ''' built.
    ''' </summary>
    Public Function PrepraTipoTErreno(ByRef Combo As ComboBox) As Boolean
        Dim Campi() As String = Nothing
        If IsertTipoTerreno(DataTableTipoTErreno, Campi) = False Then
            Return False
        End If
        CBTipoTerreno = New ComboDuale.Combo_Duale(DataTableTipoTErreno, FormMain, Combo, Campi)
        ' If the combo holds no items at this point, setting index 0 raises
        ' ArgumentOutOfRangeException, and it is not caught in this function.
        Combo.SelectedIndex = 0
        Return True
    End Function
    ''' <summary>
    ''' LoadDT is changed in place and Campi is replaced ByRef; any exception, such as two equal
    ''' column names or a Mes index out of range, makes it return False with the table possibly half
    ''' built.
    ''' </summary>
    Public Function IsertTipoTerreno(ByRef LoadDT As DataTable, ByRef Campi() As String) As Boolean
        'MESSAGGIO 96 97 90,91,92 93,94,95
        Try
            ' Clearing rows before columns empties the table completely, so repeated calls rebuild
            ' it rather than appending duplicate rows or columns.
            LoadDT.Rows.Clear()
            LoadDT.Columns.Clear()
            Dim key(1) As DataColumn
            ' ReDim gives the caller a new two-element array, whatever Campi held before.
            ReDim Campi(1)
            Campi(0) = Mes(96)
            Campi(1) = Mes(97)
            ' The column names are the localized Mes texts themselves, so a DataTable rejects them
            ' with an exception if both texts are equal.
            LoadDT.Columns.Add(Campi(0), Type.GetType("System.String"))
            LoadDT.Columns.Add(Campi(1), Type.GetType("System.String"))
            Dim i As Integer
            Dim Riga As DataRow
            ' Three rows; row i pairs Mes(90 + i) with Mes(93 + i), so the last row, i = 2, holds
            ' Mes(92) and Mes(95).
            For i = 0 To 2
                Riga = LoadDT.NewRow()
                Riga(Campi(0)) = Mes(90 + i)
                Riga(Campi(1)) = Mes(93 + i)
                LoadDT.Rows.Add(Riga)
            Next
            Return True
        Catch
            Return False
        End Try
    End Function
#End Region

#Region "ZoneClimatiche"
    Public CB_ZoneClimatiche As ComboDuale.Combo_Duale
    Private DataTableZoneClimatiche As New DataTable
    ''' <summary>
    ''' Joins the cells of one climate-zone row with " - "; gives an empty string for a bad index.
    ''' </summary>
    Public Function Dammi_Valore_ZoneClimatiche(ByVal addre As Integer) As String
        Dim i As Integer
        Dim riga As DataRow
        Dammi_Valore_ZoneClimatiche = ""
        Try
            riga = DataTableZoneClimatiche.Rows(addre)
            For i = 0 To DataTableZoneClimatiche.Columns.Count - 1
                Dammi_Valore_ZoneClimatiche = Dammi_Valore_ZoneClimatiche & riga(i).ToString & " - "
            Next
        Catch
        End Try
    End Function
    Public Function PrepraZoneClimatiche(ByRef Combo As ComboBox) As Boolean
        Dim Campi() As String = Nothing
        If IsertZoneClimatiche(DataTableZoneClimatiche, Campi) = False Then
            Return False
        End If
        CB_ZoneClimatiche = New ComboDuale.Combo_Duale(DataTableZoneClimatiche, FormMain, Combo, Campi)

        Return True
    End Function
    ''' <summary>
    ''' Two columns named after Mes(375) and Mes(376), filled with six rows.
    ''' </summary>
    Public Function IsertZoneClimatiche(ByRef LoadDT As DataTable, ByRef Campi() As String) As Boolean
        'MESSAGGI 375,376 363..368 - 369..374

        Try
            LoadDT.Rows.Clear()
            LoadDT.Columns.Clear()
            Dim key(1) As DataColumn
            ReDim Campi(1)
            Campi(0) = Mes(375)
            Campi(1) = Mes(376)
            LoadDT.Columns.Add(Campi(0), Type.GetType("System.String"))
            LoadDT.Columns.Add(Campi(1), Type.GetType("System.String"))
            Dim i As Integer
            Dim Riga As DataRow
            ' Row i pairs Mes(363 + i) with Mes(369 + i); for i = 5 that is Mes(368) and Mes(374),
            ' the ends of both ranges in the note above.
            For i = 0 To 5
                Riga = LoadDT.NewRow()
                Riga(Campi(0)) = Mes(363 + i)
                Riga(Campi(1)) = Mes(369 + i)
                LoadDT.Rows.Add(Riga)
            Next
            Return True
        Catch
            Return False
        End Try

    End Function
#End Region

#Region "DurataRisc"
    Public CB_DurataRiscaldamento As ComboDuale.Combo_Duale
    Private DataTableDurataRiscaldamento As New DataTable
    ''' <summary>
    ''' Joins all three cells of one heating-duration row, so a valid row yields three " -
    ''' "-terminated parts.
    ''' </summary>
    Public Function Dammi_Valore_DurataRiscaldamento(ByVal addre As Integer) As String
        Dim i As Integer
        Dim riga As DataRow
        Dammi_Valore_DurataRiscaldamento = ""
        Try
            riga = DataTableDurataRiscaldamento.Rows(addre)
            For i = 0 To DataTableDurataRiscaldamento.Columns.Count - 1
                Dammi_Valore_DurataRiscaldamento = Dammi_Valore_DurataRiscaldamento & riga(i).ToString & " - "
            Next
        Catch
        End Try
    End Function
    Public Function PrepraDurataRiscaldamento(ByRef Combo As ComboBox) As Boolean
        Dim Campi() As String = Nothing
        If IsertDurataRiscaldamento(DataTableDurataRiscaldamento, Campi) = False Then
            Return False
        End If
        CB_DurataRiscaldamento = New ComboDuale.Combo_Duale(DataTableDurataRiscaldamento, FormMain, Combo, Campi)

        Return True
    End Function
    ''' <summary>
    ''' Unlike the other fill functions this one builds three columns, so Campi comes back with
    ''' three names and Dammi_Valore_DurataRiscaldamento joins three cells.
    ''' </summary>
    Public Function IsertDurataRiscaldamento(ByRef LoadDT As DataTable, ByRef Campi() As String) As Boolean
        'MESSAGGI 633,634,635 - 653..658 - 646..651 - 636..641
        Try
            LoadDT.Rows.Clear()
            LoadDT.Columns.Clear()
            Dim key(2) As DataColumn
            ' Campi becomes a three-element array, one name per column added below.
            ReDim Campi(2)
            Campi(0) = Mes(633)
            Campi(1) = Mes(634)
            Campi(2) = Mes(635)
            LoadDT.Columns.Add(Campi(0), Type.GetType("System.String"))
            LoadDT.Columns.Add(Campi(1), Type.GetType("System.String"))
            LoadDT.Columns.Add(Campi(2), Type.GetType("System.String"))
            Dim i As Integer
            Dim Riga As DataRow
            ' Six rows, each drawing on three parallel Mes ranges at the same offset; for i = 2
            ' the row is Mes(655), Mes(648), Mes(638).
            For i = 0 To 5
                Riga = LoadDT.NewRow()
                Riga(Campi(0)) = Mes(653 + i)
                Riga(Campi(1)) = Mes(646 + i)
                Riga(Campi(2)) = Mes(636 + i)
                LoadDT.Rows.Add(Riga)
            Next
            Return True
        Catch
            Return False
        End Try

    End Function
#End Region

#Region "ZonaVento"
    Public CB_ZonaVento As ComboDuale.Combo_Duale
    Private DataTableZonaVento As New DataTable
    ''' <summary>
    ''' Joins the cells of one wind-zone row; since the second column is filled with "", a valid row
    ''' gives its first text followed by " - " and then " - " again.
    ''' </summary>
    Public Function Dammi_Valore_ZonaVento(ByVal addre As Integer) As String
        Dim i As Integer
        Dim riga As DataRow
        Dammi_Valore_ZonaVento = ""
        Try
            riga = DataTableZonaVento.Rows(addre)
            For i = 0 To DataTableZonaVento.Columns.Count - 1
                Dammi_Valore_ZonaVento = Dammi_Valore_ZonaVento & riga(i).ToString & " - "
            Next
        Catch
        End Try
    End Function
    Public Function PrepraZonaVento(ByRef Combo As ComboBox) As Boolean
        Dim Campi() As String = Nothing
        If IsertZonaVento(DataTableZonaVento, Campi) = False Then
            Return False
        End If
        CB_ZonaVento = New ComboDuale.Combo_Duale(DataTableZonaVento, FormMain, Combo, Campi)

        Return True
    End Function

    ''' <summary>
    ''' Builds two columns, but only the first carries text; the second is filled with empty strings
    ''' for each of the five rows.
    ''' </summary>
    Public Function IsertZonaVento(ByRef LoadDT As DataTable, ByRef Campi() As String) As Boolean
        'MESSAGGI 477,478 - 468..472

        Try
            LoadDT.Rows.Clear()
            LoadDT.Columns.Clear()
            Dim key(1) As DataColumn
            ReDim Campi(1)
            Campi(0) = Mes(477)
            Campi(1) = Mes(478)
            LoadDT.Columns.Add(Campi(0), Type.GetType("System.String"))
            LoadDT.Columns.Add(Campi(1), Type.GetType("System.String"))
            Dim i As Integer
            Dim Riga As DataRow
            ' Row i takes Mes(468 + i), covering Mes(468) to Mes(472).
            For i = 0 To 4
                Riga = LoadDT.NewRow()
                Riga(Campi(0)) = Mes(468 + i)
                Riga(Campi(1)) = ""
                LoadDT.Rows.Add(Riga)
            Next
            Return True
        Catch
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Builds 25 rows in five groups, where several consecutive rows share one left-hand text and
    ''' differ only in the right-hand text; no code shown here calls it.
    ''' </summary>
    Public Function IsertZonaVento_old(ByRef LoadDT As DataTable, ByRef Campi() As String) As Boolean
        'MESSAGGI 477,478 ,468 Cluster 443..448 "Superiore a 1200 m s.l.m"   + 469 (449..458) + (460,461) + 462,463,464,465 + 466,467

        Try
            LoadDT.Rows.Clear()
            LoadDT.Columns.Clear()
            Dim key(1) As DataColumn
            ReDim Campi(1)
            Campi(0) = Mes(477)
            Campi(1) = Mes(478)
            LoadDT.Columns.Add(Campi(0), Type.GetType("System.String"))
            LoadDT.Columns.Add(Campi(1), Type.GetType("System.String"))
            Dim i As Integer
            Dim Riga As DataRow
            ' Rows 1 to 6: the same left text Mes(468) paired with Mes(443) to Mes(448).
            For i = 0 To 5
                Riga = LoadDT.NewRow()
                Riga(Campi(0)) = Mes(468)
                Riga(Campi(1)) = Mes(443 + i)
                LoadDT.Rows.Add(Riga)
            Next
            ' Row 7 is a single pair, Mes(469) and Mes(449).
            Riga = LoadDT.NewRow()
            Riga(Campi(0)) = Mes(469)
            Riga(Campi(1)) = Mes(449)
            LoadDT.Rows.Add(Riga)
            ' Rows 8 to 17 repeat Mes(470) on the left with Mes(450) to Mes(459) on the right.
            For i = 0 To 9
                Riga = LoadDT.NewRow()
                Riga(Campi(0)) = Mes(470)
                Riga(Campi(1)) = Mes(450 + i)
                LoadDT.Rows.Add(Riga)
            Next
            For i = 0 To 1
                Riga = LoadDT.NewRow()
                Riga(Campi(0)) = Mes(471)
                Riga(Campi(1)) = Mes(460 + i)
                LoadDT.Rows.Add(Riga)
            Next
            ' Rows 20 to 23 step both sides together, from Mes(472)/Mes(462) up to
            ' Mes(475)/Mes(465).
            For i = 0 To 3
                Riga = LoadDT.NewRow()
                Riga(Campi(0)) = Mes(472 + i)
                Riga(Campi(1)) = Mes(462 + i)
                LoadDT.Rows.Add(Riga)
            Next
            ' Rows 24 and 25 repeat Mes(476) with Mes(466) and Mes(467).
            For i = 0 To 1
                Riga = LoadDT.NewRow()
                Riga(Campi(0)) = Mes(476)
                Riga(Campi(1)) = Mes(466 + i)
                LoadDT.Rows.Add(Riga)
            Next
            Return True
        Catch
            Return False
        End Try

    End Function
#End Region

#Region "coefficientedisschermatura"
    Public CB_CoeffSchermatura As ComboDuale.Combo_Duale
    ''' <summary>
    ''' The three coefficients shown in the left column, indexed in step with the loop in
    ''' IsertCoeffSchermatura.
    ''' </summary>
    Private Coefficente_schermatura() As Double = {0.02, 0.05, 0.1}
    Private DataTableCoeffSchermatura As New DataTable
    Public Function Dammi_Valore_CoeffSchermatura(ByVal addre As Integer) As String
        Dim i As Integer
        Dim riga As DataRow
        Dammi_Valore_CoeffSchermatura = ""
        Try
            riga = DataTableCoeffSchermatura.Rows(addre)
            For i = 0 To DataTableCoeffSchermatura.Columns.Count - 1
                Dammi_Valore_CoeffSchermatura = Dammi_Valore_CoeffSchermatura & riga(i).ToString & " - "
            Next
        Catch
        End Try
    End Function
    Public Function PrepraCoeffSchermatura(ByRef Combo As ComboBox) As Boolean
        Dim Campi() As String = Nothing
        If IsertCoeffSchermatura(DataTableCoeffSchermatura, Campi) = False Then
            Return False
        End If
        CB_CoeffSchermatura = New ComboDuale.Combo_Duale(DataTableCoeffSchermatura, FormMain, Combo, Campi)

        Return True
    End Function

    ''' <summary>
    ''' The left column is a formatted number, the right column a Mes description, three rows in
    ''' all.
    ''' </summary>
    Public Function IsertCoeffSchermatura(ByRef LoadDT As DataTable, ByRef Campi() As String) As Boolean
        'MESSAGGI 353,352  412   357,358,359

        Try
            LoadDT.Rows.Clear()
            LoadDT.Columns.Clear()
            Dim key(1) As DataColumn
            ReDim Campi(1)
            Campi(0) = Mes(353)
            Campi(1) = Mes(352)
            LoadDT.Columns.Add(Campi(0), Type.GetType("System.String"))
            LoadDT.Columns.Add(Campi(1), Type.GetType("System.String"))
            Dim i As Integer
            Dim Riga As DataRow
            For i = 0 To 2
                Riga = LoadDT.NewRow()
                ' Mes(412) is used as a composite format string; for i = 1 it receives 0.05,
                ' formatted with the current culture, so the decimal separator follows regional
                ' settings.
                Riga(Campi(0)) = String.Format(Mes(412), Coefficente_schermatura(i))
                Riga(Campi(1)) = Mes(357 + i)
                LoadDT.Rows.Add(Riga)
            Next
            Return True
        Catch
            Return False
        End Try

    End Function
#End Region

#Region "occupanti"
    Public CB_Occupanti As ComboDuale.Combo_Duale
    Private DataTableOccupanti As New DataTable
    ''' <summary>
    ''' Fills and wraps the occupants table; this region has no Dammi_Valore reader.
    ''' </summary>
    Public Function PrepraCoeffOccupanti(ByRef Combo As ComboBox) As Boolean
        Dim Campi() As String = Nothing
        If IsertOccupanti(DataTableOccupanti, Campi) = False Then
            Return False
        End If
        CB_Occupanti = New ComboDuale.Combo_Duale(DataTableOccupanti, FormMain, Combo, Campi)

        Return True
    End Function
    ''' <summary>
    ''' The first column name comes from Mes(495) and the second from Mes(494), in that reversed
    ''' order.
    ''' </summary>
    Public Function IsertOccupanti(ByRef LoadDT As DataTable, ByRef Campi() As String) As Boolean
        'MESSAGGI 495,494  490,491,492  
        Try
            LoadDT.Rows.Clear()
            LoadDT.Columns.Clear()
            Dim key(1) As DataColumn
            ReDim Campi(1)
            Campi(0) = Mes(495)
            Campi(1) = Mes(494)
            LoadDT.Columns.Add(Campi(0), Type.GetType("System.String"))
            LoadDT.Columns.Add(Campi(1), Type.GetType("System.String"))
            Dim i As Integer
            Dim Riga As DataRow
            For i = 0 To 2
                Riga = LoadDT.NewRow()
                ' Vett_Occupanti must have at least three entries; a shorter array throws, and the
                ' Catch makes the function return False.
                Riga(Campi(0)) = String.Format(Mes(412), Vett_Occupanti(i))
                Riga(Campi(1)) = Mes(490 + i)
                LoadDT.Rows.Add(Riga)
            Next
            Return True
        Catch
            Return False
        End Try
    End Function

#End Region

#Region "apparati"
    Public CB_Apparati As ComboDuale.Combo_Duale
    Private DataTableApparati As New DataTable
    Public Function PrepraCoeffApparati(ByRef Combo As ComboBox) As Boolean
        Dim Campi() As String = Nothing
        If IsertApparati(DataTableApparati, Campi) = False Then
            Return False
        End If
        CB_Apparati = New ComboDuale.Combo_Duale(DataTableApparati, FormMain, Combo, Campi)

        Return True
    End Function
    ''' <summary>
    ''' Same layout as the occupants table, with names from Mes(497) and Mes(496) and descriptions
    ''' Mes(498) to Mes(500).
    ''' </summary>
    Public Function IsertApparati(ByRef LoadDT As DataTable, ByRef Campi() As String) As Boolean
        'MESSAGGI 497,496  498,499,500  
        Try
            LoadDT.Rows.Clear()
            LoadDT.Columns.Clear()
            Dim key(1) As DataColumn
            ReDim Campi(1)
            Campi(0) = Mes(497)
            Campi(1) = Mes(496)
            LoadDT.Columns.Add(Campi(0), Type.GetType("System.String"))
            LoadDT.Columns.Add(Campi(1), Type.GetType("System.String"))
            Dim i As Integer
            Dim Riga As DataRow
            For i = 0 To 2
                Riga = LoadDT.NewRow()
                ' Reuses the Mes(412) format with Vett_Apparati, which likewise needs three
                ' entries for this loop to finish.
                Riga(Campi(0)) = String.Format(Mes(412), Vett_Apparati(i))
                Riga(Campi(1)) = Mes(498 + i)
                LoadDT.Rows.Add(Riga)
            Next
            Return True
        Catch
            Return False
        End Try
    End Function
#End Region

#Region "colore_cta"
    Public CB_Colore_Com As ComboDuale.Combo_Duale
    Private DataTableColore_Com As New DataTable
    Public Function PrepraColore_Com(ByRef Combo As ComboBox) As Boolean
        Dim Campi() As String = Nothing
        If IsertColore_Com(DataTableColore_Com, Campi) = False Then
            Return False
        End If
        CB_Colore_Com = New ComboDuale.Combo_Duale(DataTableColore_Com, FormMain, Combo, Campi)

        Return True
    End Function
    ''' <summary>
    ''' Column names are the fixed strings "A" and "B" rather than Mes texts, so they can never
    ''' clash.
    ''' </summary>
    Public Function IsertColore_Com(ByRef LoadDT As DataTable, ByRef Campi() As String) As Boolean
        'MESSAGGI 840..842 sinistra  

        Try
            LoadDT.Rows.Clear()
            LoadDT.Columns.Clear()
            Dim key(1) As DataColumn
            ReDim Campi(1)
            Campi(0) = "A"
            Campi(1) = "B"
            LoadDT.Columns.Add(Campi(0), Type.GetType("System.String"))
            LoadDT.Columns.Add(Campi(1), Type.GetType("System.String"))
            Dim i As Integer
            Dim Riga As DataRow
            For i = 0 To 2
                Riga = LoadDT.NewRow()
                Riga(Campi(0)) = Mes(840 + i)
                ' The right column reads Mes(895) to Mes(897), alongside Mes(840) to Mes(842) on
                ' the left.
                Riga(Campi(1)) = Mes(895 + i)
                LoadDT.Rows.Add(Riga)
            Next
            Return True
        Catch
            Return False
        End Try
    End Function

#End Region

#Region "combustibili"
    Public CB_Combustibili As ComboDuale.Combo_Duale
    Private DataTableCombustibili As New DataTable
    Public Function PrepraCombustibili(ByRef Combo As ComboBox) As Boolean
        Dim Campi() As String = Nothing
        If IsertCombustibili(DataTableCombustibili, Campi) = False Then
            Return False
        End If
        CB_Combustibili = New ComboDuale.Combo_Duale(DataTableCombustibili, FormMain, Combo, Campi)

        Return True
    End Function
    ''' <summary>
    ''' Same fixed "A"/"B" column names as the colour table, with six rows.
    ''' </summary>
    Public Function IsertCombustibili(ByRef LoadDT As DataTable, ByRef Campi() As String) As Boolean
        'MESSAGGI 770..775 sinistra, 763..768 destra

        Try
            LoadDT.Rows.Clear()
            LoadDT.Columns.Clear()
            Dim key(1) As DataColumn
            ReDim Campi(1)
            Campi(0) = "A"
            Campi(1) = "B"
            LoadDT.Columns.Add(Campi(0), Type.GetType("System.String"))
            LoadDT.Columns.Add(Campi(1), Type.GetType("System.String"))
            Dim i As Integer
            Dim Riga As DataRow
            ' Row i pairs Mes(770 + i) on the left with Mes(763 + i) on the right; for i = 5 that
            ' is Mes(775) and Mes(768).
            For i = 0 To 5
                Riga = LoadDT.NewRow()
                Riga(Campi(0)) = Mes(770 + i)
                Riga(Campi(1)) = Mes(763 + i)
                LoadDT.Rows.Add(Riga)
            Next
            Return True
        Catch
            Return False
        End Try
    End Function

#End Region


End Module
