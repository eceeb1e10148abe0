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

    Public Sub New()
        Directory.CreateDirectory(Cartella)
        Environment.SetEnvironmentVariable("BEES_WORD_DIR", Cartella)
        Load_Tabelle()
        Load_Tabelle_report()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("BEES_WORD_DIR", CartellaWordPrima)
        Directory.Delete(Cartella, True)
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

    Private Shared Function Stile(ByVal blocco As String, ByVal proprieta As String) As String
        Return Regex.Match(blocco, proprieta & ":([^;""]*)").Groups(1).Value
    End Function

    ' Left indent in pt: last value of "margin:0 0 <after>pt <left>pt".
    Private Shared Function Rientro(ByVal blocco As String) As String
        Return Regex.Match(Stile(blocco, "margin"), "(\S+)pt$").Groups(1).Value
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
    End Sub

    <Fact>
    Public Sub Titoli_e_righe_non_ereditano_il_formato_del_paragrafo_precedente()
        Dim app As New Word.Application
        Dim doc As Word.Document = app.Documents.Add
        ' Cover paragraph as ButtonReportUfficiale writes it: bold, italic, capitals, centred.
        Dim p As Word.Paragraph = doc.Content.Paragraphs.Add()
        p.Range.Text = "Copertina"
        p.Range.Font.Bold = 1
        p.Range.Font.Italic = 1
        p.Range.Font.AllCaps = 1
        p.Format.Alignment = Word.WdParagraphAlignment.wdAlignParagraphCenter
        p.Range.InsertParagraphAfter()

        Report_Ufficiale.Inserisci_Riga1(doc, "Riga uno")
        Report_Ufficiale.Inserisci_Titolo2(doc, "Titolo due")
        Report_Ufficiale.Inserisci_Riga2(doc, "Riga due")
        Report_Ufficiale.Inserisci_Interruzione_pagina(doc)
        Dim b As List(Of String) = Blocchi(app)

        Dim formato = Function(testoBlocco As String)
                          Dim x As String = b.Single(Function(y) Testo(y) = testoBlocco)
                          Return String.Join(" ", {"font-weight", "font-style", "text-transform", "text-align"}.Select(Function(s) Stile(x, s)))
                      End Function
        Assert.Equal("normal normal none left", formato("Riga uno"))
        Assert.Equal("bold normal none left", formato("Titolo due"))
        Assert.Equal("normal normal none left", formato("Riga due"))
        Assert.StartsWith("<hr", b.Last())
        Assert.Equal(1, b.Where(Function(x) x.StartsWith("<hr")).Count())
    End Sub

    <Fact>
    Public Sub Livelli_Word_seguono_i_gemelli_testo()
        Dim nomeFile As String = Path.Combine(Cartella, "livelli.txt")
        Dim sw As New StreamWriter(nomeFile)
        Report_Ufficiale_Text.Inserisci_Titolo1(sw, "Sezione")
        Report_Ufficiale_Text.Inserisci_Titolo2(sw, "Titolo due")
        Report_Ufficiale_Text.Inserisci_Titolo3(sw, "Titolo tre")
        Report_Ufficiale_Text.Inserisci_Riga1(sw, "Riga uno")
        Report_Ufficiale_Text.Inserisci_Riga2(sw, "Riga due")
        ' Report_Dettaglio_Text writes its section headings (Word: Inserisci_Paragrafo) with Titolo1.
        Report_Ufficiale_Text.Inserisci_Titolo1(sw, "Zone")
        sw.Close()
        Assert.Equal({"SEZIONE", "", "  Titolo due", "", "    Titolo tre", "", "      Riga uno", "",
                      "        Riga due", "", "ZONE", ""}, File.ReadAllLines(nomeFile))

        Dim app As New Word.Application
        Dim doc As Word.Document = app.Documents.Add
        Report_Ufficiale.Inserisci_Titolo1(doc, "Sezione")
        Report_Ufficiale.Inserisci_Titolo2(doc, "Titolo due")
        Report_Ufficiale.Inserisci_Titolo3(doc, "Titolo tre")
        Report_Ufficiale.Inserisci_Riga1(doc, "Riga uno")
        Report_Ufficiale.Inserisci_Riga2(doc, "Riga due")
        Report_Ufficiale.Inserisci_Paragrafo(doc, "Zone")
        Dim b As List(Of String) = Blocchi(app)

        ' Same order, each followed by an empty paragraph as the text has an empty line.
        Assert.Equal({"Sezione", "&nbsp;", "Titolo due", "&nbsp;", "Titolo tre", "&nbsp;", "Riga uno", "&nbsp;",
                      "Riga due", "&nbsp;", "Zone", "&nbsp;"}, b.Select(Function(x) Testo(x)).ToArray())
        Dim pieni As List(Of String) = b.Where(Function(x, i) i Mod 2 = 0).ToList()
        ' Indent 6 pt per space of the text twin; capitals only where the text is upper-cased.
        Assert.Equal({"0", "12", "24", "36", "48", "0"}, pieni.Select(Function(x) Rientro(x)).ToArray())
        Assert.Equal({"uppercase", "none", "none", "none", "none", "uppercase"}, pieni.Select(Function(x) Stile(x, "text-transform")).ToArray())
        Assert.Equal({"bold", "bold", "bold", "normal", "normal", "bold"}, pieni.Select(Function(x) Stile(x, "font-weight")).ToArray())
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

End Class
