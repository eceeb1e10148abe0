Imports System.Data
Imports System.IO
Imports System.Linq
Imports System.Text.RegularExpressions
Imports Word = Microsoft.Office.Interop.Word

''' <summary>
''' Report helpers of the Word reports (end of Report_Ufficiale, GET_Opaco_Igrometria) and the text
''' twins they are modelled on. The Word stand-in writes the document as HTML into BEES_WORD_DIR when
''' it is shown; the tests read that file back, one block (paragraph, table, page break) a line.
''' </summary>
Public Class ReportTests
    Implements IDisposable

    Private ReadOnly Cartella As String = Path.Combine(Path.GetTempPath(), "bees_treport_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly CartellaWordPrima As String = Environment.GetEnvironmentVariable("BEES_WORD_DIR")
    Private ReadOnly PathPrima As String = Environment.GetEnvironmentVariable("PATH")

    Public Sub New()
        Directory.CreateDirectory(Cartella)
        Environment.SetEnvironmentVariable("BEES_WORD_DIR", Cartella)
        Load_Tabelle()
        Load_Tabelle_report()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("BEES_WORD_DIR", CartellaWordPrima)
        Environment.SetEnvironmentVariable("PATH", PathPrima)
        Directory.Delete(Cartella, True)
        ' The text reports write into the program folder (here the test host's).
        File.Delete(Path.Combine(System.Windows.Forms.Application.StartupPath, "temp.txt"))
        File.Delete(Path.Combine(System.Windows.Forms.Application.StartupPath, "Report_Temp.txt"))
    End Sub

    ' Shows the document (the report's last step) and returns the blocks of the written file.
    Private Function Blocchi(ByVal app As Word.Application) As List(Of String)
        app.Visible = True
        Dim righe() As String = File.ReadAllLines(Directory.GetFiles(Cartella, "*.html").Single())
        Return righe.Skip(1).Take(righe.Length - 2).ToList()
    End Function

    Private Shared Function Testo(ByVal blocco As String) As String
        Dim m As Match = Regex.Match(blocco, "^<p style=""[^""]*"">(.*)</p>$")
        Return If(m.Success, m.Groups(1).Value, Nothing)
    End Function

    Private Shared Function Tabella(ByVal righe As Integer) As DataTable
        Dim dt As New DataTable
        For Each nome As String In {"NOME", "VALORE", "UNITA"}
            dt.Columns.Add(nome, GetType(String))
        Next
        For r As Integer = 1 To righe
            dt.Rows.Add("r" & r & "c1", "r" & r & "c2", "r" & r & "c3")
        Next
        Return dt
    End Function

    <Fact>
    Public Sub Tabella_nulla_o_vuota_non_scrive_nulla_piena_titolo_e_celle_senza_intestazione()
        ' Word
        Dim app As New Word.Application
        Dim doc As Word.Document = app.Documents.Add
        Report_Ufficiale.Inserisci_Tabella(doc, Nothing, "Titolo nullo")
        Report_Ufficiale.Inserisci_Tabella(doc, Tabella(0), "Titolo vuoto")
        Report_Ufficiale.Inserisci_Tabella(doc, Tabella(2), "Trasmittanze")
        Dim b As List(Of String) = Blocchi(app)

        Assert.Equal("Trasmittanze", Testo(b(0)))
        Dim t As String = b.Single(Function(x) x.StartsWith("<table"))
        Dim righe = Regex.Matches(t, "<tr>(.*?)</tr>").Cast(Of Match)() _
            .Select(Function(r) String.Join("|", Regex.Matches(r.Value, "<td>(.*?)</td>").Cast(Of Match)().Select(Function(c) c.Groups(1).Value)))
        Assert.Equal({"r1c1|r1c2|r1c3", "r2c1|r2c2|r2c3"}, righe.ToArray())
        Assert.True(b.IndexOf(t) > 0)

        ' Text twin
        Dim nomeFile As String = Path.Combine(Cartella, "tabella.txt")
        Dim sw As New StreamWriter(nomeFile)
        Report_Dettaglio_Text.Inserisci_Tabella_Testo(sw, Nothing, "Titolo nullo")
        Report_Dettaglio_Text.Inserisci_Tabella_Testo(sw, Tabella(0), "Titolo vuoto")
        Report_Dettaglio_Text.Inserisci_Tabella_Testo(sw, Tabella(2), "Trasmittanze")
        sw.Close()
        Dim linee() As String = File.ReadAllLines(nomeFile).Where(Function(l) l.Trim() <> "").ToArray()

        Assert.Equal(3, linee.Length)
        Assert.Equal("TRASMITTANZE", linee(0))
        Assert.Matches("^r1c1\s+r1c2\s+r1c3\s*$", linee(1))
        Assert.Matches("^r2c1\s+r2c2\s+r2c3\s*$", linee(2))

        ' A cell of one long word goes on over as many lines as it needs, losing no character.
        Dim lunga As DataTable = Tabella(1)
        lunga.Rows(0)(0) = String.Concat(Enumerable.Repeat("0123456789", 15))
        sw = New StreamWriter(nomeFile)
        Report_Dettaglio_Text.Inserisci_Tabella_Testo(sw, lunga, "Lunga")
        sw.Close()
        Dim pezzi = File.ReadAllLines(nomeFile).Where(Function(l) l.Trim() <> "").Skip(1).Select(Function(l) l.Substring(0, 60).Trim())
        Assert.Equal(lunga.Rows(0)(0), String.Concat(pezzi))
    End Sub

    <Fact>
    Public Sub Tabella_igrometrica_12_mesi_da_Indice_mese_per_opaco_riga_unica_per_finestra()
        Dim zonePrima As ArrayList = VettoreZone
        Try
            Dim parete As New EComponente(1)
            parete.NomeComponente = "Parete nord"
            parete.IComponente.tipo = COMPONENTE_TIPO_DLL.PARETE
            With parete.Igrometria
                .Indice_mese = 10                 ' October first
                .IndiceStratoNF = 2               ' values of interface 2 sit at 24 + month
                For m As Integer = 0 To 11
                    .g_strato(24 + m) = m + 0.25
                    .gtot_strato(24 + m) = 100 + m
                    .g_strato(12 + m) = -1        ' another interface: must not be shown
                Next
                .flagcondensa = 1
                .flagverifica = 1
            End With
            Dim finestra As New EComponente(1)
            finestra.NomeComponente = "Finestra sud"
            finestra.IComponente.tipo = COMPONENTE_TIPO_DLL.FINESTRA

            Dim divisorio As New EDivisorio(1)
            divisorio.VettoreComponenti.Add(parete)
            divisorio.VettoreComponenti.Add(finestra)
            Dim zona As New EZona(20, 26)
            zona.VettoreDivisori.Add(divisorio)
            VettoreZone = New ArrayList From {zona}

            ' As ButtonReportUfficiale does before the hygrometric section.
            Dim ListaTabelle(0) As DataTable
            Dim TitoliTabelle(0) As String
            Dammi_Componenti_Verifica_IGRo_Per_Report(ListaTabelle, TitoliTabelle)

            Assert.Equal({"Parete nord", "Finestra sud"}, TitoliTabelle)
            Dim igro As DataTable = ListaTabelle(0)
            Dim attese As New List(Of String) From {Mes(1033) & "|" & Mes(1034) & " " & Mes(1010) & "|" & Mes(1035) & " " & Mes(1010)}
            For Each m As Integer In {9, 10, 11, 0, 1, 2, 3, 4, 5, 6, 7, 8}
                attese.Add(Mes(340 + m) & "|" & String.Format(Mes(412), m + 0.25) & "|" & String.Format(Mes(412), 100.0 + m))
            Next
            ' Condensation that stays: structure not verified.
            attese.AddRange({Mes(1026) & "||", Mes(1045) & "||", Mes(1030) & "||", Mes(1028) & "||"})
            Assert.Equal(attese, igro.Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray)).ToList())

            Dim vetro As DataTable = ListaTabelle(1)
            Assert.Equal(1, vetro.Rows.Count)
            Assert.Equal("Verifica Igrometria non Necessaria", vetro.Rows(0)(0))
        Finally
            VettoreZone = zonePrima
        End Try
    End Sub

    ' ---- The four reports of Calcolo e Stampe on a project typed in and calculated ----

    ''' <summary>
    ''' Villa Rossi with the rooms Soggiorno and Camera (or the first Locali of them), each with an
    ''' outside wall "Parete room" holding one layered component "Muratura room" (insulation inside
    ''' in the Soggiorno, so that vapour condenses), added as the tree adds them; then
    ''' Calcolo e Stampe ▸ Calcolo. Returns the calculation's code.
    ''' </summary>
    Private Function Progetto_Calcolato(Optional ByVal Locali As Integer = 2) As Integer
        Clear_ProgettoTemporaneo()
        Clear_STR_DatiE()
        VettoreZone.Clear()
        ZOnaEsterna = New EZona
        STR_DatiE.NomeEdificio = "Villa Rossi"
        Dim P As Parametri_Generali = ProgettoTemporaneo.IProgetto
        P.gradi_giorno = 2404
        P.Durata_riscaldamento = 183
        P.T_Max_Inv = -5
        P.Umid_Esterna = 80
        For m As Integer = 0 To 11
            P.T_media_mese(m) = 12 - 10 * Math.Cos(m * Math.PI / 6)
        Next
        ProgettoTemporaneo.IProgetto = P
        For iz As Integer = 0 To Locali - 1
            Dim Nome As String = {"Soggiorno", "Camera"}(iz)
            NuovaZONA(iz, Nome)
            Dim Z As EZona = VettoreZone(iz)
            Z.IZona.sup_calpestabile = 30 / (iz + 1)
            Z.IZona.AltezzaMedia = 2.7
            Z.IZona.Volume = 2.7 * Z.IZona.sup_calpestabile
            Z.IZona.RicAriaN = 0.5 + iz / 10
            VettoreZone(iz) = Z
            NuovoDIVISORIO(iz, 0, "Parete " & Nome)
            Dim D As EDivisorio = CType(VettoreZone(iz), EZona).VettoreDivisori(0)
            D.CoordinateDivisorioB.Indice_ZONA_Albero = -5
            CType(VettoreZone(iz), EZona).VettoreDivisori(0) = D
            Dim C As StrAlb_Gestore
            C.Indice_ZONA_Albero = iz
            NuovoCOMPONENTE(C, "Muratura " & Nome, COMPONENTE_TIPO_DLL.PARETE)
            Dim K As EComponente = D.VettoreComponenti(0)
            K.IComponente.ResistenzaSuperficialeA = 0.13
            K.IComponente.ResistenzaSuperficialeB = 0.04
            K.IComponente.sup_totale = 13.5
            K.VettoreElementi = New ArrayList
            ' Layers: thickness [cm], lambda, vapour permeability.
            For Each S() As Double In If(iz = 0, {({10, 0.04, 150}), ({20, 2.0, 3})}, {({30, 0.25, 10})})
                Dim E As EElemento
                E.IElemento.spessore = S(0)
                E.IElemento.lambda = S(1)
                E.IElemento.Fatt_Permab_Vap = S(2)
                K.VettoreElementi.Add(E)
            Next
            D.VettoreComponenti(0) = K
        Next
        Return Calcolo_Generale()
    End Function

    Private Shared Function Zona(ByVal iz As Integer) As EZona
        Return VettoreZone(iz)
    End Function

    Private Shared Function Muro(ByVal iz As Integer) As EComponente
        Return CType(Zona(iz).VettoreDivisori(0), EDivisorio).VettoreComponenti(0)
    End Function

    Private Shared Function N2(ByVal Valore As Double) As String
        Return String.Format(Mes(412), Valore)
    End Function

    ' The Word file as lines: a paragraph's text (empty ones left out), a table row's cells joined by
    ' "|", "----" for a break.
    Private Shared Function Righe_Word(ByVal NomeFile As String) As List(Of String)
        Return File.ReadAllLines(NomeFile).SelectMany(
            Function(l) As IEnumerable(Of String)
                If l.StartsWith("<hr") Then Return {"----"}
                If Not l.StartsWith("<table") Then Return {Net.WebUtility.HtmlDecode(If(Testo(l), ""))}
                Return Regex.Matches(l, "<tr>(.*?)</tr>").Cast(Of Match)().Select(
                    Function(r) Net.WebUtility.HtmlDecode(String.Join("|", Regex.Matches(r.Value, "<td>(.*?)</td>").Cast(Of Match)().Select(Function(c) c.Groups(1).Value))))
            End Function).Where(Function(x) x.Trim() <> "").ToList()
    End Function

    ' Text as the text reports write it, without indents and with each run of blanks made one.
    Private Shared Function SpaziUnici(ByVal Riga As String) As String
        Return Regex.Replace(Riga.Trim(), "\s+", " ")
    End Function

    ' The text report's file in the program folder, as its non-empty lines made with SpaziUnici.
    Private Shared Function Righe_Testo(ByVal Nome As String) As List(Of String)
        Dim NomeFile As String = Path.Combine(System.Windows.Forms.Application.StartupPath, Nome)
        Return File.ReadAllLines(NomeFile).Select(Function(l) SpaziUnici(l)).Where(Function(l) l <> "").ToList()
    End Function

    ''' <summary>
    ''' Puts first on PATH a desktop opener that only notes the file it is given, so that no viewer
    ''' starts and the text reports' hand-over (xdg-open where Mono has no shell opener) is seen.
    ''' Returns a function giving what it was last handed (Nothing if nothing within 5 s).
    ''' </summary>
    Private Function Apritore() As Func(Of String)
        Dim Nota As String = Path.Combine(Cartella, "aperto.txt")
        Dim Script As String = Path.Combine(Cartella, "xdg-open")
        File.WriteAllText(Script, "#!/bin/sh" & vbLf & "echo ""$1"" > """ & Nota & """.tmp && mv """ & Nota & """.tmp """ & Nota & """" & vbLf)
        Process.Start("chmod", "+x " & Script).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", Cartella & Path.PathSeparator & PathPrima)
        Return Function()
                   For i As Integer = 1 To 50
                       If File.Exists(Nota) Then
                           Dim Dato As String = File.ReadAllText(Nota).Trim()
                           File.Delete(Nota)
                           Return Dato
                       End If
                       Threading.Thread.Sleep(100)
                   Next
                   Return Nothing
               End Function
    End Function

    ' Runs a text report; its file's lines, once the file was handed to the desktop's opener.
    Private Function Report_Testo(ByVal Genera As Action, ByVal Nome As String) As List(Of String)
        Dim Aperto As Func(Of String) = Apritore()
        Genera()
        Assert.Equal(Path.Combine(System.Windows.Forms.Application.StartupPath, Nome), Aperto())
        Return Righe_Testo(Nome)
    End Function

    <Fact>
    Public Sub Allegato_E_Word_dati_verifiche_igrometria_e_ricambi_del_progetto()
        Assert.Equal(0, Progetto_Calcolato())
        Assert.Equal(1, Muro(0).Igrometria.flagcondensa)

        ButtonReportUfficiale()
        Dim r As List(Of String) = Righe_Word(Directory.GetFiles(Cartella, "*.html").Single())

        Assert.Contains(MsR(205) & "Villa Rossi", r)
        Assert.Contains(MsR(210) & "1", r)
        Assert.Contains(MsR(252) & N2(ProgettoTemporaneo.IProgetto.Volume_Int_Edificio) & MsR(253), r)
        Assert.Contains(MsR(262) & N2(65) & MsR(263), r)
        For iz As Integer = 0 To 1
            Dim K As EComponente = Muro(iz)
            Assert.Contains(r, Function(x) x.StartsWith(K.NomeComponente & "|" & Mes(200) & "|" & N2(K.IComponente.trasmittanza) & "|"))
            ' Hygrometric table under the component's name: header, 12 months, verdicts.
            Dim t As Integer = r.IndexOf(K.NomeComponente)
            Assert.Equal(Mes(1033) & "|" & Mes(1034) & " " & Mes(1010) & "|" & Mes(1035) & " " & Mes(1010), r(t + 1))
            Assert.Equal(Mes(1025 + K.Igrometria.flagcondensa) & "||", r(t + 14))
            Assert.Contains(Zona(iz).NomeZona & "|" & Mes(149) & "|" & N2(Zona(iz).IZona.RicAriaN) & "|" & Mes(105), r)
        Next
        Assert.Contains("Tabella Ricambi Aria Naturale per Locale", r)
        Assert.Contains(r, Function(x) x.StartsWith(MsR(312)))
    End Sub

    <Fact>
    Public Sub Allegato_E_testo_nel_file_del_programma_e_passato_all_apertura()
        Assert.Equal(0, Progetto_Calcolato())
        Dim r As List(Of String) = Report_Testo(AddressOf ButtonReportUfficiale_Text, "temp.txt")

        Assert.Contains(SpaziUnici(MsR(205) & "Villa Rossi"), r)
        Assert.Contains(SpaziUnici(MsR(210) & "1"), r)
        ' The minimum temperature after the sentence about the norm, as in the Word report.
        Assert.Contains(SpaziUnici(MsR(245) & String.Format(Mes(411), -5.0) & MsR(246)), r)
        Assert.Contains(r, Function(x) x.StartsWith(SpaziUnici(MsR(312))))
        For iz As Integer = 0 To 1
            Dim K As EComponente = Muro(iz)
            Assert.Contains(r, Function(x) x.StartsWith(SpaziUnici(K.NomeComponente & " " & Mes(200) & " " & N2(K.IComponente.trasmittanza) & " ")))
            Assert.Contains(SpaziUnici(Mes(1025 + K.Igrometria.flagcondensa)), r)
            Assert.Contains(SpaziUnici(Zona(iz).NomeZona & " " & Mes(149) & " " & N2(Zona(iz).IZona.RicAriaN) & " " & Mes(105)), r)
        Next
    End Sub

    <Fact>
    Public Sub Dettaglio_Word_tabelle_per_locale_partizione_componente()
        Assert.Equal(0, Progetto_Calcolato())

        ButtonReport()
        ' Word is not registered here, so the report is saved as C:\Report_Defualt.doc.
        Dim r As List(Of String) = Righe_Word(Path.Combine(Cartella, "Report_Defualt.doc"))

        Assert.Contains(Mes(74) & "||Villa Rossi|", r)
        For iz As Integer = 0 To 1
            Dim Z As EZona = Zona(iz)
            Dim t As Integer = r.IndexOf("ID_Z" & (iz + 1) & " - " & Z.NomeZona)
            Assert.Contains(r.Skip(t), Function(x) x.StartsWith(Mes(157) & "|" & N2(Z.IZona.Q_trasmessoI) & "|" & N2(Z.IZona.Q_trasmessoE) & "|"))
            ' The partition's table names its own room.
            t = r.IndexOf("ID_D" & (iz + 1) & " - Parete " & Z.NomeZona)
            Assert.Equal(Mes(174) & "||" & Z.NomeZona & "|", r.Skip(t).First(Function(x) x.StartsWith(Mes(174) & "|")))
            Assert.Contains(r, Function(x) x.StartsWith("ID_C") AndAlso x.EndsWith(" Muratura " & Z.NomeZona))
        Next
    End Sub

    <Fact>
    Public Sub Dettaglio_testo_nel_file_del_programma_e_passato_all_apertura()
        Assert.Equal(0, Progetto_Calcolato())
        Dim r As List(Of String) = Report_Testo(AddressOf Genera_Report_Dettaglio_Text, "Report_Temp.txt")

        Assert.Contains(SpaziUnici(Mes(74) & " Villa Rossi"), r)
        For iz As Integer = 0 To 1
            Dim Z As EZona = Zona(iz)
            Dim t As Integer = r.IndexOf(("ID_Z" & (iz + 1) & " - " & Z.NomeZona).ToUpper)
            Assert.Contains(r.Skip(t), Function(x) x.StartsWith(SpaziUnici(Mes(157) & " " & N2(Z.IZona.Q_trasmessoI) & " " & N2(Z.IZona.Q_trasmessoE) & " ")))
            t = r.IndexOf(("ID_D" & (iz + 1) & " - Parete " & Z.NomeZona).ToUpper)
            Assert.Equal(SpaziUnici(Mes(174) & " " & Z.NomeZona), r.Skip(t).First(Function(x) x.StartsWith(Mes(174))))
        Next
    End Sub

    <Fact>
    Public Sub Senza_locali_i_quattro_report_escono_senza_tabelle_di_locali()
        ' The calculation's own answer to a project without rooms.
        Assert.Equal(-1, Progetto_Calcolato(0))

        ButtonReportUfficiale()
        Dim r As List(Of String) = Righe_Word(Directory.GetFiles(Cartella, "*.html").Single())
        Assert.Contains(MsR(384), r)
        Assert.Contains(MsR(399), r)
        Assert.DoesNotContain(r, Function(x) x.Contains("|"))

        r = Report_Testo(AddressOf ButtonReportUfficiale_Text, "temp.txt")
        Assert.Contains(SpaziUnici(MsR(399)), r)
        Assert.DoesNotContain(SpaziUnici(MsR(42)).ToUpper, r)

        ButtonReport()
        r = Righe_Word(Path.Combine(Cartella, "Report_Defualt.doc"))
        Assert.Contains(Mes(74) & "||Villa Rossi|", r)
        Assert.DoesNotContain(r, Function(x) x.StartsWith("ID_"))

        r = Report_Testo(AddressOf Genera_Report_Dettaglio_Text, "Report_Temp.txt")
        Assert.Contains(SpaziUnici(Mes(74) & " Villa Rossi"), r)
        Assert.DoesNotContain(r, Function(x) x.StartsWith("ID_"))
    End Sub

    ''' <summary>
    ''' The Soggiorno's wall replaced from the components archive (panel 3 ▸ archive ▸ Esporta):
    ''' the detailed report names and numbers its layers, in the structure table and in the
    ''' component's table. Exporting writes to the archive, so it is a copy of the one beside the
    ''' tests.
    ''' </summary>
    <Fact>
    Public Sub Dettaglio_strati_di_una_parete_presa_dall_archivio_con_nome_e_numero()
        Dim Db As String = Path.Combine(Cartella, "bees.mdb")
        Dim Connessione As Object = Global.BEES.My.MySettings.Default("beesConnectionString")
        File.Copy(Path.Combine(Path.GetDirectoryName(New Uri(GetType(ReportTests).Assembly.CodeBase).LocalPath), "GestoreArchivio", "bees.mdb"), Db)
        Global.BEES.My.MySettings.Default("beesConnectionString") = "Driver=SQLite3;Database=" & Db & ";NoCreat=1"
        Dim F As FormMain = Global.BEES.My.MyProject.Forms.FormMain
        Dim Archivio As New frmViewArchiveComponenti
        Try
            Progetto_Calcolato()
            ' What selecting the component in the tree does, then the archive opened from panel 3.
            PrepraColore_Com(F.ComboBox47)
            Load_In_Name_Panel3(F)
            ComponenteTemporaneo = Muro(0)
            Set_Data_To_Panel3(F, ComponenteTemporaneo, 0)
            Archivio.connettiFormEsterni(F, 0, "Muratura a cassa vuota isolata", False)
            Archivio.Show()
            System.Windows.Forms.Application.DoEvents()
            Archivio.GetType().GetMethod("archivioEsportaItem", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Archivio, Nothing)
            ' Componente ▸ Salva puts the panel's component back in its place.
            CType(Zona(0).VettoreDivisori(0), EDivisorio).VettoreComponenti(0) = ComponenteTemporaneo
            Assert.Equal(0, Calcolo_Generale())

            ButtonReport()
            Dim r As List(Of String) = Righe_Word(Path.Combine(Cartella, "Report_Defualt.doc"))
            Dim Nomi() As String = {"Intonaco di calce e gesso", "Mattone forato", "Polistirene espanso EPS", "Mattone forato", "Intonaco di calce e cemento"}
            For i As Integer = 1 To 5
                Assert.Contains(r, Function(x) x.EndsWith("|ID_E" & N2(i) & "|" & Nomi(i - 1)))
                Dim t As Integer = r.IndexOf(i & " " & Mes(970) & "|||")
                Assert.Equal({Mes(960) & "||" & Nomi(i - 1) & "|", Mes(961) & "|" & i & "||"}, {r(t + 1), r(t + 2)})
            Next
        Finally
            Archivio.Dispose()
            Global.BEES.My.MySettings.Default("beesConnectionString") = Connessione
        End Try
    End Sub

End Class
