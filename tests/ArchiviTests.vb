Imports System.Data.Odbc
Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' The archive windows over the archive database: each test builds its own copy of
''' GestoreArchivio/bees.sql with sqlite3 in a temp folder and points My.Settings.beesConnectionString
''' at it, so the database beside the program is never written. The windows are shown non-modal
''' (Load runs) and their private commands are called by name, as their menus and buttons do.
''' </summary>
Public Class ArchiviTests
    Implements IDisposable

    Private ReadOnly Cartella As String = IO.Path.Combine(IO.Path.GetTempPath(), "archivi_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Database As String = IO.Path.Combine(Cartella, "bees.mdb")
    Private ReadOnly ConnessioneOriginale As Object = Global.BEES.My.MySettings.Default("beesConnectionString")
    Private ReadOnly Finestre As New List(Of Form)

    Public Sub New()
        Dim Radice As String = IO.Path.GetDirectoryName(New Uri(GetType(ArchiviTests).Assembly.CodeBase).LocalPath)
        Do Until IO.File.Exists(IO.Path.Combine(Radice, "src", "GestoreArchivio", "bees.sql"))
            Radice = IO.Path.GetDirectoryName(Radice)
        Loop
        Dim Sql As String = IO.Path.Combine(Radice, "src", "GestoreArchivio", "bees.sql")
        IO.Directory.CreateDirectory(Cartella)
        Dim Crea As New ProcessStartInfo("sh", "-c ""sqlite3 -bail '" & Database & "' < '" & Sql & "'""") With {.UseShellExecute = False}
        Using P As Process = Process.Start(Crea)
            P.WaitForExit()
            Assert.Equal(0, P.ExitCode)
        End Using
        Global.BEES.My.MySettings.Default("beesConnectionString") = "Driver=SQLite3;Database=" & Database & ";NoCreat=1"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each F As Form In Finestre
            F.Dispose()
        Next
        Global.BEES.My.MySettings.Default("beesConnectionString") = ConnessioneOriginale
        IO.Directory.Delete(Cartella, True)
    End Sub

    Private Function Apri(Of T As {Form, New})(ByVal Prepara As Action(Of T)) As T
        Dim F As New T
        Finestre.Add(F)
        Prepara(F)
        F.Show()
        Application.DoEvents()
        Return F
    End Function

    Private Shared Sub Comando(ByVal F As Object, ByVal Nome As String)
        F.GetType().GetMethod(Nome, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(F, Nothing)
    End Sub

    Private Function Leggi(ByVal Sql As String) As Object
        Using Cn As New OdbcConnection(Global.BEES.My.MySettings.Default.beesConnectionString)
            Cn.Open()
            Return New OdbcCommand(Sql, Cn).ExecuteScalar()
        End Using
    End Function

    ' ---- the jobs --------------------------------------------------------------------------------

    <Fact>
    Public Sub Componenti_Load_RiempieLeTreCategorie_ChiusuraSalva()
        Dim F As frmViewArchiveComponenti = Apri(Of frmViewArchiveComponenti)(Sub(X) X.connettiFormEsterni(Nothing, 3, "Nuovo componente", True))
        Assert.Equal(3, F.BdsPareti.tbPareti.Rows.Count)
        Assert.Equal(2, F.BdsPorteFinestre.tbPorteFinestre.Rows.Count)
        Assert.Equal(5, F.BdsPontiTermici.tbPontiTermici.Count)

        ' New wall, then the window is closed: FormClosed saves it.
        Comando(F, "archivioNuovoItem")
        F.Close()
        Assert.Equal(4L, CLng(Leggi("SELECT COUNT(*) FROM tbPareti")))
    End Sub

    <Fact>
    Public Sub Materiali_NuovoInCategoria_SalvaTutto_NuovaRiga_MaterialeScelto_Intatto()
        Dim F As frmViewArchiveMateriali = Apri(Of frmViewArchiveMateriali)(Sub(X) X.connettiFormEsterni(Nothing, Nothing, True))
        F.TbTipoMaterialiBindingSource.Position = F.TbTipoMaterialiBindingSource.Find("CATEGORIA", "Isolanti")
        Comando(F, "filtraVisualizzazioneItem")
        Comando(F, "archivioNuovoItem")
        Comando(F, "archivioSalvaTutto")

        Assert.Equal("Isolanti", Leggi("SELECT CATEGORIA FROM tbMateriali WHERE NOME = 'XX000 _0'"))
        Assert.Equal(2, CInt(Leggi("SELECT SALVATAGGIO FROM tbMateriali WHERE NOME = 'XX000 _0'")))
        ' The material that was selected before "new" keeps its values and its default state.
        Assert.Equal(1, CInt(Leggi("SELECT SALVATAGGIO FROM tbMateriali WHERE NOME = 'Polistirene espanso EPS'")))
        Assert.Equal(0.035, CDbl(Leggi("SELECT LAMBDA FROM tbMateriali WHERE NOME = 'Polistirene espanso EPS'")))
    End Sub

    <Fact>
    Public Sub Generatori_Nuovo_SalvaSingolo_Utente_DefaultNonSiCancella()
        Dim F As frmViewArchiveGeneratori = Apri(Of frmViewArchiveGeneratori)(Sub(X) X.initVis(False))
        Comando(F, "archivioNuovoItem")
        Comando(F, "archivioSalvaSingleItem")
        Assert.Equal(2, CInt(Leggi("SELECT SALVATAGGIO FROM tbGeneratori WHERE Descrizione = 'Marca generatore Modello generatore'")))

        ' A default generator stays, after delete and save.
        F.TbGeneratoriBindingSource.Position = 0
        Comando(F, "modificaEliminaItem")
        Comando(F, "archivioSalvaTutto")
        Assert.Equal(4L, CLng(Leggi("SELECT COUNT(*) FROM tbGeneratori")))
    End Sub

    <Fact>
    Public Sub Componenti_CopiaIncolla_SalvaTutto_Taglia()
        Dim F As frmViewArchiveComponenti = Apri(Of frmViewArchiveComponenti)(Sub(X) X.connettiFormEsterni(Nothing, 3, "Nuovo componente", True))
        F.TbParetiBindingSource.Position = 0
        Comando(F, "modificaCopiaItem")
        Comando(F, "modificaIncollaItem")
        ' The second pasted wall is cut again before the save: one copy is saved, as a user wall.
        Comando(F, "modificaIncollaItem")
        Comando(F, "modificaTagliaItem")
        Comando(F, "archivioSalvaTutto")
        Assert.Equal(4L, CLng(Leggi("SELECT COUNT(*) FROM tbPareti")))
        Assert.Equal(2, CInt(Leggi("SELECT SALVATAGGIO FROM tbPareti WHERE NOME = 'Muratura in mattoni pieni 28 cm' AND ID = 4")))
    End Sub

    <Fact>
    Public Sub Materiali_EliminaNonUsato_DefaultResta()
        Dim F As frmViewArchiveMateriali = Apri(Of frmViewArchiveMateriali)(Sub(X) X.connettiFormEsterni(Nothing, Nothing, True))
        ' The pasted copy of the first plaster (a user material no layer uses) goes; the plaster
        ' itself, a default, stays.
        Comando(F, "modificaCopiaItem")
        Comando(F, "modificaIncollaItem")
        Comando(F, "modificaEliminaItem")
        F.TbMaterialiBindingSource.Position = 0
        Comando(F, "modificaEliminaItem")
        Comando(F, "archivioSalvaTutto")
        Assert.Equal(1L, CLng(Leggi("SELECT COUNT(*) FROM tbMateriali WHERE NOME = 'Intonaco di calce e gesso'")))
        Assert.Equal(11L, CLng(Leggi("SELECT COUNT(*) FROM tbMateriali")))
    End Sub

    ' ---- the rules they rest on ------------------------------------------------------------------

    <Fact>
    Public Sub Componenti_RicercaCheAccorciaLaLista_RiportaLaPosizioneNellaLista()
        Dim F As frmViewArchiveComponenti = Apri(Of frmViewArchiveComponenti)(Sub(X) X.connettiFormEsterni(Nothing, 3, "Nuovo componente", True))
        F.TbParetiBindingSource.Position = 2
        F.GetType().GetField("gStringaRicercaFreeText", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(F, "cassa")
        Comando(F, "filtraVisualizzazioneItem")
        Assert.Equal(0, F.TbParetiBindingSource.Position)
        Assert.Equal("Muratura a cassa vuota isolata", F.NOMETextBox1.Text)
        F.TbParetiBindingSource.EndEdit()
    End Sub

    <Fact>
    Public Sub Componenti_MaterialeInUso_SoloSeUnoStratoLoUsa()
        Dim F As New frmViewArchiveComponenti
        Finestre.Add(F)
        F.loadArchiviComponenti()
        Assert.True(F.presenzaMaterialeComponenti(1))   ' plaster, in the walls
        Assert.True(F.presenzaMaterialeComponenti(9))   ' glass, only in the windows
        Assert.False(F.presenzaMaterialeComponenti(7))  ' rock wool, in no layer
    End Sub

    <Fact>
    Public Sub Componenti_Ricerca_FiltraPerNome_SuTutteLeCategorie()
        Dim F As frmViewArchiveComponenti = Apri(Of frmViewArchiveComponenti)(Sub(X) X.connettiFormEsterni(Nothing, 3, "Nuovo componente", True))
        F.GetType().GetField("gStringaRicercaFreeText", BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public).SetValue(F, "legno")
        Comando(F, "filtraVisualizzazioneItem")
        Assert.Equal(0, F.TbParetiBindingSource.Count)
        Assert.Equal(2, F.TbPorteFinestreBindingSource.Count)
        Assert.Equal(0, F.TbPontiTermiciBindingSource.Count)

        ' Brackets and wildcards in the text are looked for as they are.
        F.GetType().GetField("gStringaRicercaFreeText", BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public).SetValue(F, "[50%")
        Comando(F, "filtraVisualizzazioneItem")
        Assert.Equal(0, F.TbParetiBindingSource.Count)
    End Sub

    <Fact>
    Public Sub Componenti_SpessoreStrato_RicalcolaStratoEParete()
        Dim F As frmViewArchiveComponenti = Apri(Of frmViewArchiveComponenti)(Sub(X) X.connettiFormEsterni(Nothing, 3, "Nuovo componente", True))
        ' The first wall's inner plaster (lambda 0.70) becomes 3 cm thick: R = 0.03 / 0.70.
        F.GetType().GetMethod("aggiornaSpessoreStratoPareti", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(F, New Object() {0, 0, 3.0})
        Dim Strato As DataRow = F.TcParetiMaterialiBindingSource.List(0).Row
        Assert.Equal(0.043, CDbl(Strato("RESISTENZA")))
        Assert.Equal(23.256, CDbl(Strato("TRASMITTANZA")))
        ' The wall sums its three layers: 0.043 + 0.347 + 0.021.
        Dim Parete As DataRow = F.TbParetiBindingSource.List(0).Row
        Assert.Equal(3, CInt(Parete("NUM_ELEMS")))
        Assert.Equal(0.411, CDbl(Parete("RESISTENZA")))
        Assert.Equal(2.433, CDbl(Parete("TRASMITTANZA")))
    End Sub

    <Fact>
    Public Sub Componenti_TrasmittanzaSenzaStrati_ResistenzaSalvata()
        Dim F As frmViewArchiveComponenti = Apri(Of frmViewArchiveComponenti)(Sub(X) X.connettiFormEsterni(Nothing, 3, "Nuovo componente", True))
        Comando(F, "archivioNuovoItem")
        ' U = 0.5 typed with Enter in a wall without layers: the box computes R = 2, and the save keeps it.
        F.TRASMITTANZATextBox.Text = "0.5"
        F.GetType().GetMethod("inputValidazioneNumeroPareti_KeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(F, New Object() {F.TRASMITTANZATextBox, New KeyPressEventArgs(vbCr)})
        Comando(F, "archivioSalvaTutto")
        Assert.Equal(2.0, CDbl(Leggi("SELECT RESISTENZA FROM tbPareti WHERE ID = 4")))
    End Sub

    ''' <summary>
    ''' A material exported from the materials window into the window being edited, as the layers'
    ''' button opens it: a 12 mm gap (state of aggregation above 100, R from PVU) joins the glass.
    ''' </summary>
    <Fact>
    Public Sub Materiali_EsportaNellaFinestra_IntercapedineRicalcolaIlVetro()
        Dim C As frmViewArchiveComponenti = Apri(Of frmViewArchiveComponenti)(Sub(X) X.connettiFormEsterni(Nothing, 1, "Finestra legno vetro singolo", True))
        Dim M As frmViewArchiveMateriali = Apri(Of frmViewArchiveMateriali)(Sub(X) X.connettiFormEsterni(Nothing, C, False))
        C.GetType().GetField("formMateriali", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(C, M)
        M.TbTipoMaterialiBindingSource.Position = M.TbTipoMaterialiBindingSource.Find("CATEGORIA", "Intercapedini")
        M.TbMaterialiBindingSource.Position = M.TbMaterialiBindingSource.Find("ID", 11)
        Comando(M, "archivioEsportaItem")
        Dim Finestra As DataRow = C.TbPorteFinestreBindingSource.List(C.TbPorteFinestreBindingSource.Position).Row
        Assert.Equal(2, CInt(Finestra("NUM_ELEMS")))
        ' Glass 0.004 and gap 0.17 m²K/W.
        Assert.Equal(Math.Round(1 / 0.174, 3), CDbl(Finestra("TRASM_VETRO")))
    End Sub

    <Fact>
    Public Sub FattoreG_EsportaNellaFinestra_ChiusuraDopoShowDialogSalva()
        Dim C As frmViewArchiveComponenti = Apri(Of frmViewArchiveComponenti)(Sub(X) X.connettiFormEsterni(Nothing, 1, "Finestra legno vetro singolo", True))
        Dim F As frmViewArchiveFattoreG = Apri(Of frmViewArchiveFattoreG)(Sub(X) X.connettiFormEsterni(C))
        F.TbFattoreGBindingSource.Position = 1
        Comando(F, "archivioEsportaItem")
        Assert.Equal(75.0, CDbl(C.TbPorteFinestreBindingSource.List(C.TbPorteFinestreBindingSource.Position).Row("FATT_SOLARE_G")))
        ' ... and shows in the window's field (Mono leaves a bound field as it was).
        Assert.Equal(75.0, CDbl(C.FATT_SOLARE_GTextBox.Text))

        ' A window shown with ShowDialog raises FormClosed and is not disposed: closing saves.
        Comando(F, "archivioNuovoItem")
        F.GetType().GetMethod("OnFormClosed", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(F, New Object() {New FormClosedEventArgs(CloseReason.UserClosing)})
        Assert.Equal(4, CInt(Leggi("SELECT SALVATAGGIO FROM tbFattoreG WHERE NOME = 'Nuovo Fattore G'")))
    End Sub

    <Fact>
    Public Sub Comuni_OgniRicercaMostraIComuniTrovati()
        Dim Cartella As String = IO.Path.GetDirectoryName(New Uri(GetType(ArchiviTests).Assembly.CodeBase).LocalPath)
        Dim F As New Frm_Comuni
        Finestre.Add(F)
        Using Cn As New OdbcConnection(STRINGCONNECT_COMUNI & IO.Path.Combine(Cartella, "Archivi", "BeesComGen.mdb"))
            Cn.Open()
            F.GetType().GetField("Cn", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(F, Cn)
            ' Each search rebuilds the grid's table; the second one must show its own town too.
            For Each Nome As String In {"MIL", "TOR"}
                F.TextBox1.Text = Nome
                F.IsertComune(F.TextBox1, Keys.R)
                Assert.Equal(If(Nome = "MIL", "MILANO", "TORINO"), CStr(F.DataGridView1.Rows(0).Cells(1).FormattedValue))
            Next
        End Using
    End Sub

    ' Leaves a box as the focus change does: Validating, then LostFocus unless the focus is kept.
    ''' <summary>Enter pressed in the box, as its KeyPress handlers get it.</summary>
    Friend Shared Sub Invio(ByVal Casella As Control)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Casella, New Object() {New KeyPressEventArgs(ChrW(Keys.Return))})
    End Sub

    Private Shared Function Lascia(ByVal Casella As Control) As Boolean
        Dim Args As New System.ComponentModel.CancelEventArgs
        GetType(Control).GetMethod("OnValidating", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Casella, New Object() {Args})
        If Not Args.Cancel Then
            GetType(Control).GetMethod("OnLostFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Casella, New Object() {EventArgs.Empty})
        End If
        Return Args.Cancel
    End Function

    <Fact>
    Public Sub Componenti_EliminaComponente_GrigliaStratiDelComponenteCorrente()
        Dim F As frmViewArchiveComponenti = Apri(Of frmViewArchiveComponenti)(Sub(X) X.connettiFormEsterni(Nothing, 3, "Nuovo componente", True))
        ' A pasted copy of the last wall is deleted: the grid lists the layers of the wall now current.
        F.TbParetiBindingSource.Position = 2
        Comando(F, "modificaCopiaItem")
        Comando(F, "modificaIncollaItem")
        Comando(F, "modificaEliminaItem")
        Dim Parete As DataRow = F.TbParetiBindingSource.List(F.TbParetiBindingSource.Position).Row
        Assert.Equal(CInt(Parete("NUM_ELEMS")), F.TcParetiMaterialiBindingSource.Count)
        For Each Strato As DataRowView In F.TcParetiMaterialiBindingSource.List
            Assert.Equal(Parete("ID"), Strato("ID_COMPONENTI"))
        Next
    End Sub

    <Fact>
    Public Sub Materiali_LambdaNonNumerico_DiventaZero_FuocoNonTrattenuto()
        Dim F As frmViewArchiveMateriali = Apri(Of frmViewArchiveMateriali)(Sub(X) X.connettiFormEsterni(Nothing, Nothing, True))
        Comando(F, "archivioNuovoItem")
        F.LAMBDATextBox.Text = "abc"
        Assert.False(Lascia(F.LAMBDATextBox))
        Assert.Equal("0", F.LAMBDATextBox.Text)
    End Sub

    ''' <summary>
    ''' A category renamed with Enter and then left keeps the new name, without a suffix, and its
    ''' materials follow it.
    ''' </summary>
    <Fact>
    Public Sub Materiali_RinominaCategoria_InvioPoiUscita_UnSoloNome()
        Dim F As frmViewArchiveMateriali = Apri(Of frmViewArchiveMateriali)(Sub(X) X.connettiFormEsterni(Nothing, Nothing, True))
        F.TbTipoMaterialiBindingSource.Position = F.TbTipoMaterialiBindingSource.Find("CATEGORIA", "Isolanti")
        GetType(Control).GetMethod("OnGotFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(F.CATEGORIATextBox, New Object() {EventArgs.Empty})
        F.CATEGORIATextBox.Text = "Isolanti termici"
        Invio(F.CATEGORIATextBox)
        Lascia(F.CATEGORIATextBox)
        Comando(F, "archivioSalvaTutto")
        Assert.Equal("Isolanti termici", F.CATEGORIATextBox.Text)
        Assert.Equal(2L, CLng(Leggi("SELECT COUNT(*) FROM tbMateriali WHERE CATEGORIA = 'Isolanti termici'")))
    End Sub

    <Fact>
    Public Sub Generatori_RTU30OltreCento_SalvatoCento()
        Dim F As frmViewArchiveGeneratori = Apri(Of frmViewArchiveGeneratori)(Sub(X) X.initVis(False))
        Comando(F, "archivioNuovoItem")
        F.RTU30TextBox.Text = "150"
        Lascia(F.RTU30TextBox)
        Assert.Equal("100", F.RTU30TextBox.Text)
        Comando(F, "archivioSalvaSingleItem")
        Assert.Equal(100.0, CDbl(Leggi("SELECT RTU30 FROM tbGeneratori WHERE Descrizione = 'Marca generatore Modello generatore'")))
        ' Enter on a value with decimals past the second keeps the bound too.
        F.RTU30TextBox.Text = "150.555"
        Invio(F.RTU30TextBox)
        Assert.Equal("100", F.RTU30TextBox.Text)
    End Sub

End Class
