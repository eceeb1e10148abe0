Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' Program start: the INI options through the kernel32 stand-in, the combos filled from the towns
''' database and the main menu.
''' Under the test host Application.StartupPath is the SDK's TestHostNetFramework folder, not the
''' folder of BEES.exe: StartIniFile and StartDbComuni (so Init_Bees too) would create BEES_INI and
''' Archivi there, and find no database. So the two private paths they set (NomeFileIni,
''' pathComuni) are pointed, without changing the program, at a temp INI and at the
''' Archivi\BeesComGen.mdb the build copies beside the tests; the real INI is never touched.
''' </summary>
Public Class AvvioTests

    Private Shared Function CampoModulo(ByVal Modulo As String, ByVal Nome As String) As FieldInfo
        Return GetType(FormMain).Assembly.GetType("BEES." & Modulo).GetField(Nome, BindingFlags.NonPublic Or BindingFlags.Static)
    End Function

    Private Shared Function CartellaTest() As String
        Return IO.Path.GetDirectoryName(New Uri(GetType(AvvioTests).Assembly.CodeBase).LocalPath)
    End Function

    <Fact>
    Public Sub OpzioneContratto_IniNuovoOValoreFuoriScala_NonAccettato()
        Dim Campo As FieldInfo = CampoModulo("LibraryFileINI", "NomeFileIni")
        Dim Originale As Object = Campo.GetValue(Nothing)
        Dim Ini As String = IO.Path.Combine(IO.Path.GetTempPath(), "avvio_" & Guid.NewGuid().ToString("N") & ".ini")
        Dim Letto As String = ""
        ' An existing file keeps StartIniFile (the INI beside the program) out of the way.
        IO.File.WriteAllText(Ini, "")
        Campo.SetValue(Nothing, Ini)
        Try
            ' Fresh INI: not accepted, and "0" is stored.
            Assert.False(Leggi_Opzione_Contratto())
            LeggiFileIni("OPZIONI_START", "OPZIONE_CONTRATTO", "", Letto, Ini)
            Assert.Equal("0", Letto)

            ' An out-of-range value is not an acceptance, and is rewritten as "0".
            ScriviFileIni("OPZIONI_START", "OPZIONE_CONTRATTO", "2", Ini)
            Assert.False(Leggi_Opzione_Contratto())
            LeggiFileIni("OPZIONI_START", "OPZIONE_CONTRATTO", "", Letto, Ini)
            Assert.Equal("0", Letto)

            Scrivi_Opzione_Contratto(False)
            Assert.False(Leggi_Opzione_Contratto())
            Assert.Equal(Ini, Campo.GetValue(Nothing))
        Finally
            Campo.SetValue(Nothing, Originale)
            IO.File.Delete(Ini)
        End Try
    End Sub

    <Fact>
    Public Sub ComboDaDbComuni_CategorieEProvince_DbSenzaTabelleLasciaVuoto()
        Dim Campo As FieldInfo = CampoModulo("DataBaseComuni", "pathComuni")
        Dim Originale As Object = Campo.GetValue(Nothing)
        Dim DbVuoto As String = IO.Path.Combine(IO.Path.GetTempPath(), "avvio_" & Guid.NewGuid().ToString("N") & ".mdb")
        Load_Tabelle()
        Try
            ' An empty SQLite file opens but has no tables: the queries fail and are reported.
            IO.File.WriteAllText(DbVuoto, "")
            Campo.SetValue(Nothing, DbVuoto)
            Using F As New FormMain
                Assert.False(PrepraCategorie(F.ComboBox5))
                Assert.Equal(0, F.ComboBox5.Items.Count)
                Dim Prov() As String = Nothing
                Assert.True(Dammi_Elenco_provincie(Prov) < 0)
                PrepraCombustibili(F.ComboBox21)
                Load_In_Name_Panel4(F)
                Assert.Equal(1, F.ComboBox9.Items.Count)
            End Using

            ' What StartDbComuni sets when StartupPath is the folder of BEES.exe.
            Campo.SetValue(Nothing, IO.Path.Combine(CartellaTest(), "Archivi", "BeesComGen.mdb"))
            Using F As New FormMain
                ' Form1_Load's step for the building category combo.
                PrepraCategorie(F.ComboBox5)
                Assert.Equal(14, F.ComboBox5.Items.Count)
                Dim Prima As DataRowView = F.ComboBox5.Items(0)
                Assert.Equal("E.1(1)", Prima("Mkey"))
                Assert.StartsWith("Abitazioni", CStr(Prima("Riga1")))

                ' Panel 4 loads the provinces after a caption item, so index = tLrif.id. Form1_Load
                ' fills the fuel combo first; the generator page selects in it.
                PrepraCombustibili(F.ComboBox21)
                Load_In_Name_Panel4(F)
                For Each C As ComboBox In {F.ComboBox9, F.ComboBox17}
                    Assert.Equal(24, C.Items.Count)
                    Assert.Equal("Ancona", C.Items(1))
                    Assert.Equal("Roma", C.Items(18))
                    Assert.Equal("Venezia", C.Items(23))
                Next
                Assert.Equal(Mes(564), F.ComboBox9.Items(0))
                Assert.Equal(Mes(565), F.ComboBox17.Items(0))
            End Using
        Finally
            Campo.SetValue(Nothing, Originale)
            IO.File.Delete(DbVuoto)
        End Try
    End Sub

    <Fact>
    Public Sub TabelleAvvio_MenuPrincipale_StatoSenzaProgettoEConLocale()
        Load_Tabelle()

        VettoreZone.Clear()
        GestorePRG.Progetto_Chiuso()
        Using F As New FormMain
            Try
                Init_MainMenu(F.MenuStrip1)
                Dim Voci As ToolStripItemCollection = F.MenuStrip1.Items
                Assert.Equal({Mes(0), Mes(1), Mes(2), Mes(3), Mes(4)}, {Voci(0).Text, Voci(1).Text, Voci(2).Text, Voci(3).Text, Voci(4).Text})
                Dim File As ToolStripItemCollection = CType(Voci(0), ToolStripMenuItem).DropDownItems
                Dim Costruisci As ToolStripItemCollection = CType(Voci(1), ToolStripMenuItem).DropDownItems
                Dim Calcolo As ToolStripItemCollection = CType(Voci(2), ToolStripMenuItem).DropDownItems
                Dim Locale As ToolStripMenuItem = Costruisci(0)
                Dim Partizione As ToolStripMenuItem = Costruisci(1)
                Dim Componente As ToolStripMenuItem = Costruisci(2)

                ' The indexes Aggiorna_MainMenu reads.
                Assert.Equal(Mes(10), File(0).Text)
                Assert.Equal(Mes(12), File(2).Text)
                Assert.IsType(Of ToolStripSeparator)(File(3))
                Assert.Equal(Mes(13), File(4).Text)
                Assert.Equal(Mes(14), File(5).Text)
                Assert.IsType(Of ToolStripSeparator)(File(6))
                Assert.Equal(Mes(15), File(7).Text)
                Assert.Equal({Mes(20), Mes(21), Mes(22)}, {Locale.Text, Partizione.Text, Componente.Text})
                Assert.Equal({Mes(25), Mes(26), Mes(27), Mes(28), Mes(30)}, {Locale.DropDownItems(0).Text, Locale.DropDownItems(1).Text, Locale.DropDownItems(2).Text, Locale.DropDownItems(3).Text, Locale.DropDownItems(4).Text})
                Assert.Equal(Mes(46), Componente.DropDownItems(0).Text)
                Assert.Equal(Mes(30), Componente.DropDownItems(6).Text)
                Assert.Equal(Mes(35), Calcolo(0).Text)
                Assert.IsType(Of ToolStripSeparator)(Calcolo(1))
                Assert.Equal(Mes(37), Calcolo(2).Text)
                Assert.Equal(Mes(38), Calcolo(3).Text)

                ' No project: only New/Open/Exit act.
                Assert.True(File(0).Enabled)
                Assert.True(File(1).Enabled)
                Assert.False(File(2).Enabled)
                Assert.False(File(4).Enabled)
                Assert.False(File(5).Enabled)
                Assert.False(Locale.Enabled)
                Assert.False(Partizione.Enabled)
                Assert.False(Componente.Enabled)
                Assert.False(Calcolo(0).Enabled)

                ' A project with one zone (the state NuovoProgetto and NuovaZONA leave).
                GestorePRG.Progetto_Nuovo()
                LibraryZona.NuovaZONA(0, Mes(34))
                Assert.True(LibraryStato.EsisteZONA())
                Assert.False(LibraryStato.EsisteDIVISORIO())
                Aggiorna_MainMenu(F.MenuStrip1)
                Assert.True(File(2).Enabled)
                Assert.True(File(4).Enabled)
                Assert.True(Calcolo(0).Enabled)
                Assert.True(Locale.Enabled)
                Assert.True(Locale.DropDownItems(1).Enabled)
                Assert.True(Locale.DropDownItems(2).Enabled)
                Assert.True(Partizione.DropDownItems(0).Enabled)
                Assert.False(Componente.DropDownItems(0).Enabled)
            Finally
                VettoreZone.Clear()
                GestorePRG.Progetto_Chiuso()
                GSave.resetEventi()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' A project path with spaces given on the command line: under Mono Command() keeps the quotes
    ''' around it, and Form1_Load opens what ApriProgetto_da_Command finds there.
    ''' </summary>
    <Fact>
    Public Sub ProgettoDaRigaDiComando_PercorsoConSpaziTraVirgolette_SiApre()
        Dim Campo As FieldInfo = CampoModulo("LibraryLSProgetto", "NomeFileProgetto")
        Dim Cartella As String = IO.Path.Combine(IO.Path.GetTempPath(), "avvio " & Guid.NewGuid().ToString("N"))
        Dim FileBes As String = IO.Path.Combine(Cartella, "casa prova.bes")
        Dim Albero As LibraryAlbero.GestoreAlbero = GTree
        IO.Directory.CreateDirectory(Cartella)
        Load_Tabelle()
        GTree = New LibraryAlbero.GestoreAlbero(New TreeView)
        Try
            ' A project of one room saved there, then emptied.
            VettoreZone.Clear()
            Clear_STR_DatiE()
            STR_DatiE.NomeEdificio = "Casa Prova"
            GestorePRG.Progetto_Nuovo()
            NuovaZONA(0, Mes(34))
            Campo.SetValue(Nothing, FileBes)
            SalvaProgetto()
            GSave.resetEventi()
            Campo.SetValue(Nothing, "")
            VettoreZone.Clear()
            Clear_STR_DatiE()

            Command_Valore = """" & FileBes & """"
            Assert.Equal(1, ApriProgetto_da_Command())
            Assert.Equal(FileBes, Get_NomeFileProgetto())
            Assert.Equal("Casa Prova", STR_DatiE.NomeEdificio)
            Assert.Equal(1, VettoreZone.Count)
        Finally
            GTree = Albero
            Command_Valore = Nothing
            Campo.SetValue(Nothing, "")
            VettoreZone.Clear()
            GestorePRG.Progetto_Chiuso()
            GSave.resetEventi()
            IO.Directory.Delete(Cartella, True)
        End Try
    End Sub

End Class
