Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports BEES.LibraryStrutture
Imports BEES.LibraryGestioneSalvataggio
Imports BEES.LibraryGestioneFileProgetto

''' <summary>
''' Project file (.bes) and company data file, through LibraryLSProgetto and Library_FileDitta.
''' Saving goes to a temp file named in the module's private NomeFileProgetto, as after an Open,
''' so no Save dialog is shown.
''' </summary>
Public Class ProgettoTests
    Inherits GlobaliDiProva

    Private Shared ReadOnly CampoNomeFile As FieldInfo = GetType(FormMain).Assembly.GetType("BEES.LibraryLSProgetto").GetField("NomeFileProgetto", BindingFlags.NonPublic Or BindingFlags.Static)
    Private ReadOnly OldNomeFile As Object = CampoNomeFile.GetValue(Nothing)
    Private ReadOnly FileBes As String = IO.Path.Combine(IO.Path.GetTempPath(), "progetto_" & Guid.NewGuid().ToString("N") & ".bes")

    Public Sub New()
        Clear_ProgettoTemporaneo()
        Clear_STR_DatiE()
        Clear_STR_DatiO()
    End Sub

    Public Overrides Sub Dispose()
        CampoNomeFile.SetValue(Nothing, OldNomeFile)
        IO.File.Delete(FileBes)
        MyBase.Dispose()
    End Sub

    Private Shared Function Comp(ByVal z As Integer, ByVal d As Integer, ByVal c As Integer) As EComponente
        Dim TempZona As EZona = VettoreZone(z)
        Dim TempDivi As EDivisorio = TempZona.VettoreDivisori(d)
        Return TempDivi.VettoreComponenti(c)
    End Function

    Private Shared Function Strato(ByVal Nome As String, ByVal Spessore As Double, ByVal Lambda As Double) As EElemento
        Dim E As New EElemento
        E.NomeElemento = Nome
        E.IElemento.spessore = Spessore
        E.IElemento.lambda = Lambda
        Return E
    End Function

    ''' <summary>A building entered as in the window: one zone, one partition, a layered wall.</summary>
    Private Shared Sub ProgettoAMano()
        STR_DatiE.NomeEdificio = "Casa Rossi"
        STR_DatiE.ViaPiazza = "Via Roma"
        STR_DatiE.Comune = "BOLZANO"
        STR_DatiE.TipologiaEdilizia = 3
        STR_DatiE.OpzioniIntervento(1) = True
        STR_DatiE.DizioneMarcaGeneratore = "Acme"
        STR_DatiO.Cognome = "Rossi"
        ProgettoTemporaneo.IProgetto.T_Int_Def_Inv = 21
        ProgettoTemporaneo.IProgetto.P_Generatore = 24
        ProgettoTemporaneo.IProgetto.Ren100Gen = 92
        GTree.CaricaAlbero()
        GTree.InserisciElementoAlbero(1)
        GTree.InserisciElementoAlbero(2)
        GTree.InserisciElementoAlbero(3, COMPONENTE_TIPO_DLL.PARETE)
        Dim C As EComponente = Comp(0, 0, 0)
        C.NomeComponente = "Muro esterno"
        C.IComponente.sup_totale = 10
        C.VettoreElementi.Add(Strato("Intonaco", 1.5, 0.7))
        C.VettoreElementi.Add(Strato("Laterizio", 30, 0.25))
        Dim TempZona As EZona = VettoreZone(0)
        Dim TempDivi As EDivisorio = TempZona.VettoreDivisori(0)
        TempDivi.VettoreComponenti(0) = C
    End Sub

    <Fact>
    Public Sub Progetto_SalvaChiudiApriDaComando_StessiDatiEAlbero()
        ProgettoAMano()
        CampoNomeFile.SetValue(Nothing, FileBes)

        SalvaProgetto()
        Assert.True(IO.File.Exists(FileBes))
        Assert.Equal(0, GestorePRG.Stato_Progetto())

        ' Modified, with its file read-only: the save fails (ME31, closed here as the user's OK)
        ' and the project stays open.
        GestorePRG.Progetto_Modificato()
        IO.File.SetAttributes(FileBes, IO.FileAttributes.ReadOnly)
        Using T As New Timer
            AddHandler T.Tick, AddressOf ChiudiMessaggio
            T.Interval = 300
            T.Start()
            Assert.False(ChiudiProgetto())
        End Using
        IO.File.SetAttributes(FileBes, IO.FileAttributes.Normal)
        Assert.Equal(1, VettoreZone.Count)

        ChiudiProgetto()
        Assert.Equal(0, VettoreZone.Count)
        Assert.Equal(0, Albero.Nodes.Count)
        Assert.Equal("", Get_NomeFileProgetto())
        Assert.Equal(-1, GestorePRG.Stato_Progetto())
        Assert.Null(STR_DatiE.Comune)

        ' As Form1_Load does for a .bes given on the command line.
        Command_Valore = " " & FileBes & " "
        Assert.Equal(1, ApriProgetto_da_Command())
        Assert.Equal(FileBes, Get_NomeFileProgetto())
        Assert.Equal(0, GestorePRG.Stato_Progetto())

        Assert.Equal({"Casa Rossi", "Via Roma", "BOLZANO", "Acme"}, {STR_DatiE.NomeEdificio, STR_DatiE.ViaPiazza, STR_DatiE.Comune, STR_DatiE.DizioneMarcaGeneratore})
        Assert.Equal(3, STR_DatiE.TipologiaEdilizia)
        Assert.Equal({False, True, False}, STR_DatiE.OpzioniIntervento)
        Assert.Equal("Rossi", STR_DatiO.Cognome)
        Assert.Equal({21.0, 24.0, 92.0}, {ProgettoTemporaneo.IProgetto.T_Int_Def_Inv, ProgettoTemporaneo.IProgetto.P_Generatore, ProgettoTemporaneo.IProgetto.Ren100Gen})

        Assert.Equal(1, VettoreZone.Count)
        Dim Z As EZona = VettoreZone(0)
        Assert.Equal(Mes(310), Z.NomeZona)
        Assert.Equal(21.0, Z.IZona.temp_progettoI)
        Dim D As EDivisorio = Z.VettoreDivisori(0)
        Assert.Equal(Mes(311), D.NomeDivisorio)
        Dim C As EComponente = Comp(0, 0, 0)
        Assert.Equal("Muro esterno", C.NomeComponente)
        Assert.Equal(10.0, C.IComponente.sup_totale)
        Assert.Equal(2, C.VettoreElementi.Count)
        Dim S1 As EElemento = C.VettoreElementi(1)
        Assert.Equal("Laterizio", S1.NomeElemento)
        Assert.Equal({30.0, 0.25}, {S1.IElemento.spessore, S1.IElemento.lambda})

        ' The tree is rebuilt from the file, names included.
        Assert.Equal("Casa Rossi", Albero.Nodes(0).Text)
        Assert.Equal("Muro esterno", Albero.Nodes(0).Nodes(0).Nodes(0).Nodes(0).Text)
    End Sub

    <Fact>
    Public Sub ApriDaComando_FileMancante_ProgettoApertoResta()
        ProgettoAMano()
        Command_Valore = FileBes
        Assert.Equal(0, ApriProgetto_da_Command())
        Assert.Equal(1, VettoreZone.Count)
        Assert.Equal("Casa Rossi", Albero.Nodes(0).Text)
        Assert.Equal("", Get_NomeFileProgetto())
    End Sub

    ''' <summary>
    ''' Panel 3, double-click on the archive reference (Disconetti_Componente_da_Archivio) of the
    ''' component picked in the tree: the panel's copy loses its layers, the stored component keeps
    ''' them until the panel is saved (a No on leaving must not lose them).
    ''' </summary>
    <Fact>
    Public Sub Panel3_ScollegaDaArchivio_StratiDelComponenteRestano()
        ProgettoAMano()
        Dim F As FormMain = Global.BEES.My.MyProject.Forms.FormMain
        Dim H As IntPtr = F.Handle
        PrepraColore_Com(F.ComboBox47)
        Load_In_Name_Panel3(F)
        ' What selecting the component in the tree does (GestoreAlbero, Load_PerCorso).
        ComponenteTemporaneo = Comp(0, 0, 0)
        ComponenteTemporaneo.ConnessoAdArchivio = 1

        Disconetti_Componente_da_Archivio(F, 0)
        Assert.Equal(0, ComponenteTemporaneo.VettoreElementi.Count)
        Assert.Equal("0", F.TextBox121.Text)
        Assert.Equal(2, Comp(0, 0, 0).VettoreElementi.Count)
    End Sub

    ''' <summary>
    ''' BeesSet.bee is kept beside the program (here the test host's folder); whatever was there is
    ''' put back.
    ''' </summary>
    <Fact>
    Public Sub DatiDitta_SalvaRilegge_CampiOltre80Tagliati()
        Dim Nome As String = IO.Path.Combine(Application.StartupPath, "BeesSet.bee")
        Dim Prima() As Byte = If(IO.File.Exists(Nome), IO.File.ReadAllBytes(Nome), Nothing)
        Try
            Dim Dati As New STR_Dati_Ditta
            Dati.Dizione = "Studio Termico Srl"
            Dati.Via_Piazza = "Via Roma"
            Dati.Numero_Civico = "12"
            Dati.Cap = "39100"
            Dati.Localita = "Centro"
            Dati.Comune = "Bolzano"
            Dati.Provincia = "BZ"
            Dati.PIva_CF = "01234567890"
            Dati.Numero_Telefono = "0471 000000"
            Dati.Numero_Fax = ""
            Dati.e_Mail = New String("m"c, 85)
            Assert.Equal(0, SalvaDatiDitta(Dati))
            Assert.Equal(11, IO.File.ReadAllLines(Nome).Count(Function(R) R <> ""))

            Dim Letti As New STR_Dati_Ditta
            Assert.Equal(0, LeggiDatiDitta(Letti))
            Assert.Equal({"Studio Termico Srl", "Via Roma", "12", "39100", "Centro", "Bolzano", "BZ", "01234567890", "0471 000000", ""},
                         {Letti.Dizione, Letti.Via_Piazza, Letti.Numero_Civico, Letti.Cap, Letti.Localita, Letti.Comune, Letti.Provincia, Letti.PIva_CF, Letti.Numero_Telefono, Letti.Numero_Fax})
            Assert.Equal(New String("m"c, 80), Letti.e_Mail)
        Finally
            If Prima Is Nothing Then IO.File.Delete(Nome) Else IO.File.WriteAllBytes(Nome, Prima)
        End Try
    End Sub

    ''' <summary>
    ''' A file that is not a project, given on the command line: after the ME13 message (closed here
    ''' by a timer, as the user's OK) the open project stays with its tree and its file name.
    ''' </summary>
    <Fact>
    Public Sub ApriDaComando_FileRotto_ProgettoApertoResta()
        ProgettoAMano()
        CampoNomeFile.SetValue(Nothing, FileBes)
        SalvaProgetto()
        Dim Rotto As String = FileBes & ".bes"
        Try
            IO.File.WriteAllText(Rotto, "non è un progetto")
            Command_Valore = Rotto
            Using T As New Timer
                AddHandler T.Tick, AddressOf ChiudiMessaggio
                T.Interval = 300
                T.Start()
                ApriProgetto_da_Command()
            End Using
        Finally
            IO.File.Delete(Rotto)
        End Try
        Assert.Equal(FileBes, Get_NomeFileProgetto())
        Assert.Equal(1, VettoreZone.Count)
        Assert.Equal("Casa Rossi", Albero.Nodes(0).Text)
        Assert.Equal(Mes(310), Albero.Nodes(0).Nodes(0).Text)
    End Sub

    Private Shared Sub ChiudiMessaggio(ByVal sender As Object, ByVal e As EventArgs)
        For Each F As Form In Application.OpenForms
            If F.Modal Then
                F.Close()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Panel 4, "Opzioni Report": Piante and Elaborati grafici ticked, the page shown again (a tab
    ''' change runs Get_Tutti_Dati_Edificio then Set_Tutti_Dati_Edificio, which call these two), the
    ''' file written, closed and opened: still ticked. The climate page of the opened file shows
    ''' its ground category.
    ''' </summary>
    <Fact>
    Public Sub Panel4_SpuntePianteProspettiElaborati_SalvaRiapri()
        Dim Modulo As Type = GetType(FormMain).Assembly.GetType("BEES.LibraryPanel4")
        Dim SetOpz As MethodInfo = Modulo.GetMethod("Set_Opzioni_Report", BindingFlags.NonPublic Or BindingFlags.Static)
        Dim GetOpz As MethodInfo = Modulo.GetMethod("Get_Opzioni_Report", BindingFlags.NonPublic Or BindingFlags.Static)
        Dim Fm As FormMain = Global.BEES.My.MyProject.Forms.FormMain
        Dim F() As Object = {Fm}
        ProgettoAMano()
        ProgettoTemporaneo.IProgetto.IdCatTerreno = 2
        SetOpz.Invoke(Nothing, F)
        Fm.CheckBox5.Checked = True
        Fm.CheckBox7.Checked = True
        GetOpz.Invoke(Nothing, F)
        SetOpz.Invoke(Nothing, F)
        GetOpz.Invoke(Nothing, F)
        CampoNomeFile.SetValue(Nothing, FileBes)
        SalvaProgetto()
        ChiudiProgetto()

        Command_Valore = FileBes
        Assert.Equal(1, ApriProgetto_da_Command())
        Assert.Equal({True, False, True}, {STR_DatiE.OpzioniTipologia(1), STR_DatiE.OpzioniTipologia(2), STR_DatiE.OpzioniTipologia(3)})
        SetOpz.Invoke(Nothing, F)
        Assert.Equal({True, False, True}, {Fm.CheckBox5.Checked, Fm.CheckBox6.Checked, Fm.CheckBox7.Checked})
        ' The window's Load fills the ground categories; showing the page selects the file's one.
        PrepraTipoTErreno(Fm.ComboBox6)
        PrepraZoneClimatiche(Fm.ComboBox14)
        PrepraCoeffSchermatura(Fm.ComboBox34)
        Modulo.GetMethod("Load_Dati_Climatici", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, F)
        Set_Dati_Climatici(Fm)
        Assert.Equal(2, Fm.ComboBox6.SelectedIndex)
    End Sub

End Class
