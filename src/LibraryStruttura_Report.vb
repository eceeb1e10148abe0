' Builds the tables and title lists a report reads from the project's zones, walking each zone's
' divisori, each divisorio's componenti and each componente's elementi in list order.
' Dammi_Struttura_Per_Report rebuilds the shared structure table, and GET_Struttura_Progetto fills
' it one row per node through add_riga. The other public methods return their results through two
' ByRef arrays: a DataTable array dti, which they either fill themselves or hand on to per-item
' result routines, and a string array Vett of titles or names. Module-level tables are recreated
' on each call, so their contents always belong to the latest call.
Option Explicit On
Imports Microsoft.Office.Interop


Module LibraryStruttura_Report
    ''' <summary>
    ''' Structure table returned by Dammi_Struttura_Per_Report; it is recreated there on each call,
    ''' so a table handed out earlier is not cleared by the next call.
    ''' </summary>
    Private Case_Record_Struttura_Input As DataTable
    Private Tabella_Ricambi_Aria_naturale As DataTable
    Private Tabella_Ricambi_Aria_Forzata As DataTable
    ''' <summary>
    ''' Verification tables filled by Dammi_Componenti_Verifica_Per_Report, indexed the same way as
    ''' the dti and Vett arrays it returns.
    ''' </summary>
    Private Tabella() As DataTable

    ''' <summary>
    ''' Code prefixes for the four levels, indexed by the Tipo passed to add_riga: 0 zone, 1
    ''' divisorio, 2 componente, 3 elemento.
    ''' </summary>
    Private Desinenze() As String = {"ID_Z", "ID_D", "ID_C", "ID_E"}

    ''' <summary>
    ''' Defines four column pairs in level order, a code column followed by a name column; add_riga
    ''' addresses them by position (Tipo * 2 and Tipo * 2 + 1), so this order must match Desinenze.
    ''' </summary>
    Private Sub init_Case_Record_Progetto()
        Case_Record_Struttura_Input.Rows.Clear()
        Case_Record_Struttura_Input.Columns.Clear()
        Case_Record_Struttura_Input.Columns.Add("PROG_Z ", Type.GetType("System.String"))
        Case_Record_Struttura_Input.Columns.Add("ZONA", Type.GetType("System.String"))
        Case_Record_Struttura_Input.Columns.Add("PROG_D ", Type.GetType("System.String"))
        Case_Record_Struttura_Input.Columns.Add("DIVISORIO", Type.GetType("System.String"))
        Case_Record_Struttura_Input.Columns.Add("PROG_C ", Type.GetType("System.String"))
        Case_Record_Struttura_Input.Columns.Add("COMPO", Type.GetType("System.String"))
        Case_Record_Struttura_Input.Columns.Add("PROG_E ", Type.GetType("System.String"))
        Case_Record_Struttura_Input.Columns.Add("ELEMENT", Type.GetType("System.String"))
    End Sub

    ''' <summary>
    ''' Calling init before GET_Struttura_Progetto is required, since add_riga writes by column
    ''' index and needs the eight columns to exist; DT_in is replaced by the new table, not filled.
    ''' </summary>
    Public Sub Dammi_Struttura_Per_Report(ByRef DT_in As DataTable)
        Case_Record_Struttura_Input = New DataTable
        init_Case_Record_Progetto()
        GET_Struttura_Progetto()
        DT_in = Case_Record_Struttura_Input
    End Sub

    ''' <summary>
    ''' Adds one row that fills only the column pair of its level and leaves the other six columns
    ''' empty, so a row's level is told by which pair is set. Example: Tipo 2 with Indice 5 writes
    ''' Desinenze(2) followed by 5 formatted through Mes(412) into column 4, and Titolo into column
    ''' 5.
    ''' </summary>
    Private Sub add_riga(ByVal Tipo As Integer, ByVal Indice As Integer, ByVal Titolo As String)

        Dim R As DataRow = Case_Record_Struttura_Input.NewRow
        R.Item(Tipo * 2) = Desinenze(Tipo) & String.Format(Mes(412), Indice, "000")
        R.Item(Tipo * 2 + 1) = Titolo
        Case_Record_Struttura_Input.Rows.Add(R)

    End Sub

    ''' <summary>
    ''' Emits rows depth first: a zone, then each of its divisori, each followed by its componenti
    ''' and each of those by its elementi. The four counters start at 1 and run over the whole
    ''' project instead of restarting under each parent, so the third componente overall is numbered
    ''' 3 even when it is the first of its divisorio.
    ''' </summary>
    Private Sub GET_Struttura_Progetto()
        Dim IndiciAlberi As StrAlb_Gestore
        Dim myComponente As EComponente
        Dim myDivisorio As EDivisorio
        Dim myElemento As EElemento
        Dim myZona As EZona
        Dim Ic As Integer, Id As Integer, Ie As Integer, Iz As Integer
        Dim Nz As Integer, Nd As Integer, Nc As Integer, Ne As Integer
        Nz = 1
        Nd = 1
        Nc = 1
        Ne = 1
        IndiciAlberi.Indice_PROGETTO_Albero = 0
        IndiciAlberi.Indice_ZONA_Albero = 0
        IndiciAlberi.Indice_DIVISORIO_Albero = 0
        IndiciAlberi.Indice_COMPONENTE_Albero = 0
        ' With no zones the table keeps its columns but gets no rows.
        If VettoreZone.Count < 1 Then Exit Sub

        For Iz = 0 To VettoreZone.Count - 1
            IndiciAlberi.Indice_ZONA_Albero = Iz
            myZona = CType(VettoreZone(Iz), EZona)

            ' Only zones with tipo 1 are expanded; any other zone gets a single row with an
            ' asterisk after its name, and its children are neither listed nor counted.
            If myZona.IZona.tipo = 1 Then
                add_riga(0, Nz, myZona.NomeZona)
                If myZona.VettoreDivisori IsNot Nothing Then
                    For Id = 0 To myZona.VettoreDivisori.Count - 1
                        IndiciAlberi.Indice_DIVISORIO_Albero = Id
                        myDivisorio = CType(myZona.VettoreDivisori(Id), EDivisorio)
                        add_riga(1, Nd, myDivisorio.NomeDivisorio)

                        If myDivisorio.VettoreComponenti IsNot Nothing Then
                            For Ic = 0 To myDivisorio.VettoreComponenti.Count - 1
                                IndiciAlberi.Indice_COMPONENTE_Albero = Ic
                                myComponente = CType(myDivisorio.VettoreComponenti(Ic), EComponente)
                                add_riga(2, Nc, myComponente.NomeComponente)

                                If myComponente.VettoreElementi IsNot Nothing Then
                                    For Ie = 0 To myComponente.VettoreElementi.Count - 1
                                        myElemento = CType(myComponente.VettoreElementi(Ie), EElemento)
                                        add_riga(3, Ne, myElemento.NomeElemento)
                                        ' Ne, and likewise Nc and Nd below, advance after each
                                        ' child is written, so numbering carries on from one
                                        ' parent to the next.
                                        Ne = Ne + 1
                                    Next Ie
                                End If

                                Nc = Nc + 1
                            Next Ic
                        End If

                        Nd = Nd + 1
                    Next Id
                End If
            Else
                add_riga(0, Nz, myZona.NomeZona & "*")
            End If
            ' Nz advances for every zone, expanded or not, so a zone's number is its position in
            ' VettoreZone plus one.
            Nz = Nz + 1
        Next Iz
    End Sub

    ''' <summary>
    ''' Fills Vett with one title per zone, numbered by position plus one and marked with an
    ''' asterisk when tipo is not 1, and passes dti with each zone to Dammi_risultati_per_Report.
    ''' Vett is expected to arrive as Nothing so that the list starts at index 0.
    ''' </summary>
    Public Sub Dammi_Zone_Per_Report(ByRef dti() As DataTable, ByRef Vett() As String)
        Dim myZona As EZona
        Dim Iz As Integer

        ' With no zones the list of names is empty, so the report writes no zone.
        If VettoreZone.Count < 1 Then ReDim Vett(-1) : Exit Sub


        For Iz = 0 To VettoreZone.Count - 1
            myZona = CType(VettoreZone(Iz), EZona)
            Call Dammi_risultati_per_Report(dti, myZona)
            ' Growth pattern used by every list method here: write into the current last slot,
            ' then add an empty one, and drop the trailing empty slot after the loop. With two
            ' zones the slots grow to 0, then 0..1, then 0..2, and the final ReDim trims them to
            ' 0..1.
            If Vett Is Nothing Then ReDim Vett(0)
            If myZona.IZona.tipo = 1 Then
                Vett(UBound(Vett)) = Desinenze(0) & String.Format(Mes(410), Iz + 1, "000") & " - " & myZona.NomeZona
            Else
                Vett(UBound(Vett)) = Desinenze(0) & String.Format(Mes(410), Iz + 1, "000") & " - " & myZona.NomeZona & "*"
            End If
            ReDim Preserve Vett(UBound(Vett) + 1)

        Next Iz
        ReDim Preserve Vett(UBound(Vett) - 1)

    End Sub

    ''' <summary>
    ''' Lists every divisorio of every zone, whatever the zone tipo, and passes dti with each one to
    ''' Dammi_risultati_per_Report_Divisorio.
    ''' </summary>
    Public Sub Dammi_divisori_Per_Report(ByRef dti() As DataTable, ByRef Vett() As String)

        Dim myDivisorio As EDivisorio
        Dim myZona As EZona
        Dim Id As Integer, Iz As Integer, zz1 As Integer
        If VettoreZone.Count < 1 Then ReDim Vett(-1) : Exit Sub


        For Iz = 0 To VettoreZone.Count - 1
            myZona = CType(VettoreZone(Iz), EZona)

            ' A zone without a divisori list adds no titles and does not move the numbering.
            If myZona.VettoreDivisori IsNot Nothing Then
                For Id = 0 To myZona.VettoreDivisori.Count - 1
                    myDivisorio = myZona.VettoreDivisori(Id)
                    Call Dammi_risultati_per_Report_Divisorio(dti, myDivisorio)

                    ' zz1 starts at 0 and is increased before use, so numbering runs across zones
                    ' beginning at 1.
                    zz1 = zz1 + 1
                    If Vett Is Nothing Then ReDim Vett(0)
                    ' Only zz1 is passed to the Mes(410) format here, without the extra argument
                    ' the zone titles pass.
                    Vett(UBound(Vett)) = Desinenze(1) & String.Format(Mes(410), zz1) & " - " & myDivisorio.NomeDivisorio

                    ReDim Preserve Vett(UBound(Vett) + 1)

                Next Id

            End If


        Next Iz
        ReDim Preserve Vett(UBound(Vett) - 1)

    End Sub

    ''' <summary>
    ''' Same walk down to componenti, passing dti with each one to Dammi_risultati_per_Report_Comp
    ''' and titling it with the prefix, its running number and its name separated by a space rather
    ''' than a dash.
    ''' </summary>
    Public Sub Dammi_Componenti_Per_Report(ByRef dti() As DataTable, ByRef Vett() As String)
        Dim myComponente As EComponente
        Dim myDivisorio As EDivisorio
        Dim myZona As EZona
        Dim Ic As Integer, Id As Integer, Iz As Integer, zz1 As Integer
        ' Starts at 1 and is increased after use, giving the same first number as the divisori
        ' list.
        zz1 = 1
        If VettoreZone.Count < 1 Then ReDim Vett(-1) : Exit Sub


        For Iz = 0 To VettoreZone.Count - 1
            myZona = CType(VettoreZone(Iz), EZona)

            If myZona.VettoreDivisori IsNot Nothing Then
                For Id = 0 To myZona.VettoreDivisori.Count - 1
                    myDivisorio = myZona.VettoreDivisori(Id)

                    If myDivisorio.VettoreComponenti IsNot Nothing Then
                        For Ic = 0 To myDivisorio.VettoreComponenti.Count - 1
                            myComponente = myDivisorio.VettoreComponenti(Ic)
                            Call Dammi_risultati_per_Report_Comp(dti, myComponente)
                            If Vett Is Nothing Then ReDim Vett(0)
                            Vett(UBound(Vett)) = Desinenze(2) & String.Format(Mes(412), zz1, "000") & " " & myComponente.NomeComponente
                            ReDim Preserve Vett(UBound(Vett) + 1)
                            zz1 = zz1 + 1

                        Next Ic

                    End If


                Next Id

            End If


        Next Iz
        ReDim Preserve Vett(UBound(Vett) - 1)


    End Sub

    ''' <summary>
    ''' Builds two tables with one row per zone in each, the first for RicAriaN and the second for
    ''' RicAriaF, and returns them in dti with titles MsR(42) and MsR(43) at the same indexes in
    ''' Vett. Both arrays are replaced outright, so anything the caller passed in is discarded.
    ''' </summary>
    Public Sub Dammi_Tabella_Zone_ARIA_Report(ByRef dti() As DataTable, ByRef Vett() As String)
        Dim myZona As BEES.EZona
        Dim Iz As Integer
        Dim R As DataRow
        Tabella_Ricambi_Aria_naturale = New DataTable
        Tabella_Ricambi_Aria_Forzata = New DataTable

        Tabella_Ricambi_Aria_naturale.Rows.Clear()
        Tabella_Ricambi_Aria_naturale.Columns.Clear()
        ' Rows are filled by position, not by these names: zone name, the Mes(149) or Mes(150)
        ' label, the formatted value, then the Mes(105) or Mes(109) label.
        Tabella_Ricambi_Aria_naturale.Columns.Add("NOME_VARIABILE", Type.GetType("System.String"))
        Tabella_Ricambi_Aria_naturale.Columns.Add("VALORE_NUMERICO", Type.GetType("System.String"))
        Tabella_Ricambi_Aria_naturale.Columns.Add("VALORE_STRINGA", Type.GetType("System.String"))
        Tabella_Ricambi_Aria_naturale.Columns.Add("UNITA_DI_MISURA", Type.GetType("System.String"))

        Tabella_Ricambi_Aria_Forzata.Rows.Clear()
        Tabella_Ricambi_Aria_Forzata.Columns.Clear()
        Tabella_Ricambi_Aria_Forzata.Columns.Add("NOME_VARIABILE", Type.GetType("System.String"))
        Tabella_Ricambi_Aria_Forzata.Columns.Add("VALORE_NUMERICO", Type.GetType("System.String"))
        Tabella_Ricambi_Aria_Forzata.Columns.Add("VALORE_STRINGA", Type.GetType("System.String"))
        Tabella_Ricambi_Aria_Forzata.Columns.Add("UNITA_DI_MISURA", Type.GetType("System.String"))

        ' With no zones the method returns two empty slots in dti and Vett, so the caller
        ' writes neither table.
        If VettoreZone.Count < 1 Then ReDim dti(1), Vett(1) : Exit Sub


        For Iz = 0 To VettoreZone.Count - 1

            myZona = VettoreZone(Iz)
            'costruzione riga per Tabella ricambi Aria_naturale
            R = Tabella_Ricambi_Aria_naturale.NewRow
            R.Item(0) = myZona.NomeZona
            R.Item(1) = Mes(149)
            ' Both tables format their value through Mes(412), so natural and forced figures are
            ' shown the same way.
            R.Item(2) = String.Format(Mes(412), myZona.IZona.RicAriaN)
            R.Item(3) = Mes(105)
            Tabella_Ricambi_Aria_naturale.Rows.Add(R)
            'costruzione riga per Tabella ricambi Aria_Forzata
            R = Tabella_Ricambi_Aria_Forzata.NewRow
            R.Item(0) = myZona.NomeZona
            R.Item(1) = Mes(150)
            R.Item(2) = String.Format(Mes(412), myZona.IZona.RicAriaF)
            R.Item(3) = Mes(109)
            Tabella_Ricambi_Aria_Forzata.Rows.Add(R)

        Next Iz

        ReDim Vett(1)
        Vett(0) = MsR(42)
        Vett(1) = MsR(43)
        ReDim dti(1)
        dti(0) = Tabella_Ricambi_Aria_naturale
        dti(1) = Tabella_Ricambi_Aria_Forzata

    End Sub

    ''' <summary>
    ''' Sorts componenti into three tables by IComponente.tipo and Localizzazione: tipo 10 goes to
    ''' table 1, tipo 0 with Localizzazione other than 2 to table 0, tipo 0 with Localizzazione 2 to
    ''' table 2, and any other tipo is left out. Each row holds the name, a localization label,
    ''' formatted trasmittanza and Limite_Trasm, the Mes(129) label and a verification text.
    ''' </summary>
    Public Sub Dammi_Componenti_Verifica_Per_Report(ByRef dti() As DataTable, ByRef Vett() As String)
        Dim myComponente As EComponente
        Dim myDivisorio As EDivisorio
        Dim myZona As EZona
        Dim Ic As Integer, Id As Integer, Iz As Integer, Sc As Integer, zz1 As Integer
        Dim R As DataRow

        zz1 = 1
        ' With no zones the three slots stay empty, so the caller writes none of the tables.
        If VettoreZone.Count < 1 Then ReDim dti(2), Vett(2) : Exit Sub
        ' Four slots are made but only 0 to 2 are built and returned.
        ReDim Tabella(3)

        For Sc = 0 To 2

            Tabella(Sc) = New DataTable
            Tabella(Sc).Rows.Clear()
            Tabella(Sc).Columns.Clear()
            Tabella(Sc).Columns.Add("NOME_Componete", Type.GetType("System.String"))
            Tabella(Sc).Columns.Add("Tipo_Localizz", Type.GetType("System.String"))
            Tabella(Sc).Columns.Add("Trasm", Type.GetType("System.String"))
            Tabella(Sc).Columns.Add("Legge", Type.GetType("System.String"))
            Tabella(Sc).Columns.Add("Verifica", Type.GetType("System.String"))
            Tabella(Sc).Columns.Add("unita", Type.GetType("System.String"))
        Next Sc

        For Iz = 0 To VettoreZone.Count - 1
            myZona = CType(VettoreZone(Iz), EZona)

            If myZona.VettoreDivisori IsNot Nothing Then
                For Id = 0 To myZona.VettoreDivisori.Count - 1
                    myDivisorio = myZona.VettoreDivisori(Id)

                    If myDivisorio.VettoreComponenti IsNot Nothing Then
                        For Ic = 0 To myDivisorio.VettoreComponenti.Count - 1
                            myComponente = myDivisorio.VettoreComponenti(Ic)

                            'qui dentro scegliamo tra trasparenti , opache non opache e non opache su terreno
                            If myComponente.IComponente.tipo = 10 Then
                                R = Tabella(1).NewRow
                                R.Item(0) = myComponente.NomeComponente
                                ' The label index is 200 plus Localizzazione, so Localizzazione 1
                                ' reads Mes(201).
                                R.Item(1) = Mes(200 + myComponente.Localizzazione)
                                R.Item(2) = String.Format(Mes(412), myComponente.IComponente.trasmittanza)
                                R.Item(3) = String.Format(Mes(412), myComponente.IComponente.Limite_Trasm)
                                R.Item(4) = Mes(129)
                                ' Verifica_TRASM equal to 1 selects MsR(19); any other value,
                                ' including 0, selects MsR(18). The other two tables use the same
                                ' rule.
                                If myComponente.IComponente.Verifica_TRASM = 1 Then
                                    R.Item(5) = MsR(19)
                                Else
                                    R.Item(5) = MsR(18)
                                End If
                                Tabella(1).Rows.Add(R)
                            ElseIf myComponente.IComponente.tipo = 0 Then
                                If myComponente.Localizzazione <> 2 Then
                                    R = Tabella(0).NewRow
                                    R.Item(0) = myComponente.NomeComponente
                                    R.Item(1) = Mes(200 + myComponente.Localizzazione)
                                    R.Item(2) = String.Format(Mes(412), myComponente.IComponente.trasmittanza)
                                    R.Item(3) = String.Format(Mes(412), myComponente.IComponente.Limite_Trasm)
                                    R.Item(4) = Mes(129)
                                    If myComponente.IComponente.Verifica_TRASM = 1 Then
                                        R.Item(5) = MsR(19)
                                    Else
                                        R.Item(5) = MsR(18)
                                    End If
                                    Tabella(0).Rows.Add(R)
                                Else  ' qui dentro trattiamo quelli appogiati su terreno
                                    R = Tabella(2).NewRow
                                    R.Item(0) = myComponente.NomeComponente
                                    ' Components on Localizzazione 2 get the fixed label Mes(203),
                                    ' not the Mes(202) that the offset would give.
                                    R.Item(1) = Mes(203)
                                    R.Item(2) = String.Format(Mes(412), myComponente.IComponente.trasmittanza)
                                    R.Item(3) = String.Format(Mes(412), myComponente.IComponente.Limite_Trasm)
                                    R.Item(4) = Mes(129)
                                    If myComponente.IComponente.Verifica_TRASM = 1 Then
                                        R.Item(5) = MsR(19)
                                    Else
                                        R.Item(5) = MsR(18)
                                    End If
                                    Tabella(2).Rows.Add(R)
                                End If
                            End If
                        Next Ic
                    End If
                Next Id
            End If
        Next Iz

        ' Tables and titles share indexes: dti(0) goes with MsR(21), dti(1) with MsR(22) and
        ' dti(2) with MsR(23).
        ReDim dti(2)
        ReDim Vett(2)
        For Sc = 0 To 2
            dti(Sc) = Tabella(Sc)
            Vett(Sc) = MsR(Sc + 21)
        Next Sc

    End Sub

    ''' <summary>
    ''' Lists plain component names, without prefix or number, and passes dti with each component to
    ''' Dammi_Risultati_Igro_per_Report_Comp. With no zones it returns leaving Vett as the caller
    ''' passed it, where the zone, divisori and componenti lists empty it.
    ''' </summary>
    Public Sub Dammi_Componenti_Verifica_IGRo_Per_Report(ByRef dti() As DataTable, ByRef Vett() As String)
        Dim myComponente As EComponente
        Dim myDivisorio As EDivisorio
        Dim myZona As EZona
        Dim Ic As Integer, Id As Integer, Iz As Integer, zz1 As Integer

        zz1 = 1
        If VettoreZone.Count < 1 Then Exit Sub

        For Iz = 0 To VettoreZone.Count - 1
            myZona = CType(VettoreZone(Iz), EZona)

            If myZona.VettoreDivisori IsNot Nothing Then
                For Id = 0 To myZona.VettoreDivisori.Count - 1
                    myDivisorio = myZona.VettoreDivisori(Id)

                    If myDivisorio.VettoreComponenti IsNot Nothing Then
                        For Ic = 0 To myDivisorio.VettoreComponenti.Count - 1

                            myComponente = myDivisorio.VettoreComponenti(Ic)

                            Call Dammi_Risultati_Igro_per_Report_Comp(dti, myComponente)
                            If Vett Is Nothing Then ReDim Vett(0)
                            ' Every component is listed regardless of its tipo or Localizzazione,
                            ' unlike the verification tables above.
                            Vett(UBound(Vett)) = myComponente.NomeComponente
                            ReDim Preserve Vett(UBound(Vett) + 1)
                            zz1 = zz1 + 1


                        Next Ic

                    End If


                Next Id

            End If


        Next Iz
        ReDim Preserve Vett(UBound(Vett) - 1)


    End Sub

End Module
