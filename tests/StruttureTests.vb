Imports System.Linq
Imports System.Windows.Forms
Imports BEES.LibraryStrutture
Imports BEES.LibraryGestioneSalvataggio
Imports BEES.LibraryGestioneFileProgetto

''' <summary>
''' Per-element save manager (GSave) and the routines that keep VettoreZone in step with the tree.
''' Nothing here calls SalvaProgetto (it writes a file or opens a Save dialog).
''' </summary>
Public Class StruttureTests
    Inherits GlobaliDiProva

    Public Sub New()
        GTree.InserisciProgetto("Edificio")
        GestorePRG.Progetto_Libero()
    End Sub

    Private Shared Function Divi(ByVal z As Integer, ByVal d As Integer) As EDivisorio
        Dim TempZona As EZona = VettoreZone(z)
        Return TempZona.VettoreDivisori(d)
    End Function

    Private Shared Function Comp(ByVal z As Integer, ByVal d As Integer, ByVal c As Integer) As EComponente
        Return Divi(z, d).VettoreComponenti(c)
    End Function

    Private Shared Function NuovoComp(ByVal Nome As String) As EComponente
        Dim C As New EComponente(1)
        C.NomeComponente = Nome
        C.CoordinateComponente.Indice_ZONA_Albero = -1
        C.CoordinateComponente.Indice_DIVISORIO_Albero = -1
        C.CoordinateComponente.Indice_COMPONENTE_Albero = -1
        Return C
    End Function

    ''' <summary>Zones named Z0.., each with one partition whose zone B is given.</summary>
    Private Shared Sub CreaZone(ParamArray ZoneB() As Integer)
        For I As Integer = 0 To ZoneB.Length - 1
            Dim Z As New EZona(20, 27)
            Z.NomeZona = "Z" & I
            Dim D As New EDivisorio(1)
            D.NomeDivisorio = "D" & I
            D.CoordinateDivisorioB.Indice_ZONA_Albero = ZoneB(I)
            Z.VettoreDivisori.Add(D)
            VettoreZone.Add(Z)
        Next
        Adegua_Indici()
    End Sub

    ''' <summary>Every stored coordinate must equal the element's position in the lists.</summary>
    Private Shared Sub CoordinateUgualiPosizioni()
        For IZ As Integer = 0 To VettoreZone.Count - 1
            Dim Z As EZona = VettoreZone(IZ)
            Assert.Equal(IZ, Z.CoorinateZona.Indice_ZONA_Albero)
            For ID As Integer = 0 To Z.VettoreDivisori.Count - 1
                Dim D As EDivisorio = Z.VettoreDivisori(ID)
                Assert.Equal({IZ, ID}, {D.CoordinateDivisorioA.Indice_ZONA_Albero, D.CoordinateDivisorioA.Indice_DIVISORIO_Albero})
                For IC As Integer = 0 To D.VettoreComponenti.Count - 1
                    Dim C As EComponente = D.VettoreComponenti(IC)
                    Assert.Equal({IZ, ID, IC}, {C.CoordinateComponente.Indice_ZONA_Albero, C.CoordinateComponente.Indice_DIVISORIO_Albero, C.CoordinateComponente.Indice_COMPONENTE_Albero})
                Next
            Next
        Next
    End Sub

    <Fact>
    Public Sub GSave_NuovoInAttesa_LivelloProprio_e_FileScritto()
        ' Nothing open in the panel: flags raised while FormMain loads never lead to a question.
        GSave.Zona_Modificata()
        Assert.True(GSave.PossoAgire(-1))
        Assert.False(GSave.DevoSalvare(False))

        ' New zone as NuovaZONA_Click makes it: "new" only pending until its node is shown, but
        ' the project file is already out of date.
        GSave.resetEventi()
        GTree.InserisciElementoAlbero(1)
        Assert.Equal(1, GSave.Stato(EnumTipo.zona))
        Assert.Equal(2, GestorePRG.Stato_Progetto())

        ' Showing it (Selezione): the flags raised while filling Panel1 are dropped, "new" stays.
        GSave.Zona_Modificata()
        GSave.resetEventiDOPOSelezione()
        Assert.Equal(3, GSave.Stato(EnumTipo.zona))
        GSave.Zona_Modificata()
        Assert.Equal(0, GSave.Stato(EnumTipo.zona))

        ' Save or delete of the open zone acts on that zone itself: no question.
        Assert.True(GSave.PossoAgire(1))

        ' The project file was written: no longer new, still modified, still not asked about.
        Assert.False(GSave.DevoSalvare(True))
        Assert.Equal(2, GSave.Stato(EnumTipo.zona))
        Assert.True(GSave.PossoAgire(1))
    End Sub

    <Fact>
    Public Sub NuoviElementi_DaAlbero_PosizioniEValoriIniziali()
        ProgettoTemporaneo = New Eprogetto(1)
        CodiceAssolutoDivisori = 7

        GTree.InserisciElementoAlbero(1)
        GTree.InserisciElementoAlbero(1)
        GTree.InserisciElementoAlbero(2)
        Dim TempZona As EZona = VettoreZone(1)
        Dim D As EDivisorio = TempZona.VettoreDivisori(0)
        D.IDivisorio.Id_orientazione = 3
        D.IDivisorio.localizz = DIVISORIO_INTERNO_VERSO.INTERNO_INTERNO
        TempZona.VettoreDivisori(0) = D
        GTree.InserisciElementoAlbero(3, COMPONENTE_TIPO_DLL.FINESTRA)
        GTree.InserisciElementoAlbero(3, COMPONENTE_TIPO_DLL.PONTETERMICO)

        Assert.Equal(2, VettoreZone.Count)
        Dim Z As EZona = VettoreZone(1)
        Assert.Equal(Mes(310), Z.NomeZona)
        Assert.Equal(1, Z.CoorinateZona.Indice_ZONA_Albero)

        D = Divi(1, 0)
        Assert.Equal(Mes(311), D.NomeDivisorio)
        Assert.Equal(8.0, D.CodiceAssoluto)
        Assert.Equal(8.0, CodiceAssolutoDivisori)
        Assert.Equal({1, 0}, {D.CoordinateDivisorioA.Indice_ZONA_Albero, D.CoordinateDivisorioA.Indice_DIVISORIO_Albero})

        Assert.Equal(2, D.VettoreComponenti.Count)
        Dim C0 As EComponente = Comp(1, 0, 0)
        Dim C1 As EComponente = Comp(1, 0, 1)
        Assert.Equal({Mes(313), Mes(314)}, {C0.NomeComponente, C1.NomeComponente})
        Assert.Equal({10, 20}, {C0.IComponente.tipo, C1.IComponente.tipo})
        Assert.Equal({3, 2}, {C1.Orientazione, C1.Localizzazione})
        Assert.Equal({1, 0, 1}, {C1.CoordinateComponente.Indice_ZONA_Albero, C1.CoordinateComponente.Indice_DIVISORIO_Albero, C1.CoordinateComponente.Indice_COMPONENTE_Albero})

        ' Tree position is list position.
        Assert.Equal(2, Albero.Nodes(0).Nodes.Count)
        Assert.Equal(2, Albero.Nodes(0).Nodes(1).Nodes(0).Nodes.Count)
    End Sub

    <Fact>
    Public Sub EliminaComponente_RinumeraEScriveNelleListe()
        CreaZone(-5)
        Dim Lista As ArrayList = Divi(0, 0).VettoreComponenti
        Lista.Add(NuovoComp("A")) : Lista.Add(NuovoComp("B")) : Lista.Add(NuovoComp("C"))
        Adegua_Indici()

        Elimia_Componente_da_strutture(0, 0, 0)

        Assert.Equal(2, Divi(0, 0).VettoreComponenti.Count)
        Assert.Equal({"B", "C"}, {Comp(0, 0, 0).NomeComponente, Comp(0, 0, 1).NomeComponente})
        Assert.Equal({0, 1}, {Comp(0, 0, 0).CoordinateComponente.Indice_COMPONENTE_Albero, Comp(0, 0, 1).CoordinateComponente.Indice_COMPONENTE_Albero})
        Assert.Equal(2, GestorePRG.Stato_Progetto())
    End Sub

    <Fact>
    Public Sub EliminaZona_LatoBDiventaEsternoOScala()
        ' Z0 faces Z1 (deleted), Z2 faces Z3 (after it), Z3 faces Z0 (before it), Z1 is outside.
        CreaZone(1, -5, 3, 0)

        Elimia_Zona_da_strutture(1)

        Assert.Equal({"Z0", "Z2", "Z3"}, (From Z As EZona In VettoreZone Select Z.NomeZona).ToArray())
        Assert.Equal({-5, 2, 0}, {Divi(0, 0).CoordinateDivisorioB.Indice_ZONA_Albero, Divi(1, 0).CoordinateDivisorioB.Indice_ZONA_Albero, Divi(2, 0).CoordinateDivisorioB.Indice_ZONA_Albero})
        CoordinateUgualiPosizioni()
        Assert.Equal(2, GestorePRG.Stato_Progetto())
    End Sub

    <Fact>
    Public Sub Incolla_DivisorioEZona_CoordinateUgualiAllePosizioni()
        CreaZone(-5, -5)
        Dim Lista As ArrayList = Divi(0, 0).VettoreComponenti
        Lista.Add(NuovoComp("A")) : Lista.Add(NuovoComp("B"))
        Adegua_Indici()
        Dim Nome As String = ""

        ' Paste partition Z0/D0 into Z1, as IncollaElementoAlbero(2) does after CopiaElementoAlbero(2).
        Dim Sorgente As New StrAlb_Gestore
        Sorgente.Indice_ZONA_Albero = 0 : Sorgente.Indice_DIVISORIO_Albero = 0
        Sorgente.Indice_COMPONENTE_Albero = -1 : Sorgente.LivelloAzione = 2
        CreaCopia(Sorgente)
        Assert.Equal(0, InsertDIVISORIO(1, 1, Nome))
        Assert.Equal(Mes(49) & "D0", Divi(1, 1).NomeDivisorio)
        Assert.Equal({"A", "B"}, (From C As EComponente In Divi(1, 1).VettoreComponenti Select C.NomeComponente).ToArray())

        ' Paste zone Z1 as a third zone, as IncollaElementoAlbero(1) does.
        Sorgente.Indice_ZONA_Albero = 1 : Sorgente.Indice_DIVISORIO_Albero = -1 : Sorgente.LivelloAzione = 1
        CreaCopia(Sorgente)
        Assert.Equal(0, InsertZONA(2, Nome))
        Assert.Equal(3, VettoreZone.Count)
        ' The pasted zone must own its partitions, or editing one would change the other.
        Dim Z1 As EZona = VettoreZone(1)
        Dim Z2 As EZona = VettoreZone(2)
        Assert.NotSame(Z1.VettoreDivisori, Z2.VettoreDivisori)

        CoordinateUgualiPosizioni()
    End Sub

    ''' <summary>
    ''' Copy, delete the copied element, paste (CopiaElementoAlbero, EliminaElementoAlbero,
    ''' IncollaElementoAlbero): the paste holds what was copied, not what took its place.
    ''' </summary>
    <Fact>
    Public Sub Incolla_DopoEliminazioneDellaSorgente_IncollaCioCheFuCopiato()
        CreaZone(-5, -5)
        Dim Lista As ArrayList = Divi(0, 0).VettoreComponenti
        Lista.Add(NuovoComp("A")) : Lista.Add(NuovoComp("B"))
        Dim A As EComponente = Lista(0)
        A.IComponente.sup_totale = 7
        Lista(0) = A
        Adegua_Indici()
        Dim Nome As String = ""

        Dim Sorgente As New StrAlb_Gestore
        Sorgente.Indice_ZONA_Albero = 0 : Sorgente.Indice_DIVISORIO_Albero = 0
        Sorgente.Indice_COMPONENTE_Albero = 0 : Sorgente.LivelloAzione = 3
        CreaCopia(Sorgente)
        Elimia_Componente_da_strutture(0, 0, 0)
        Assert.Equal(0, InsertCOMPONENTE(1, 0, 0, Nome))
        Assert.Equal(Mes(49) & "A", Comp(1, 0, 0).NomeComponente)
        Assert.Equal(7.0, Comp(1, 0, 0).IComponente.sup_totale)

        Sorgente.Indice_ZONA_Albero = 1 : Sorgente.Indice_DIVISORIO_Albero = -1
        Sorgente.Indice_COMPONENTE_Albero = -1 : Sorgente.LivelloAzione = 1
        CreaCopia(Sorgente)
        Elimia_Zona_da_strutture(1)
        Assert.Equal(0, InsertZONA(1, Nome))
        Assert.Equal({"Z0", Mes(49) & "Z1"}, (From Z As EZona In VettoreZone Select Z.NomeZona).ToArray())
        Assert.Equal(Mes(49) & "A", Comp(1, 0, 0).NomeComponente)
        CoordinateUgualiPosizioni()
    End Sub

End Class
