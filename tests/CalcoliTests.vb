Imports System.Data
Imports System.Linq
Imports System.Windows.Forms
Imports BEES.LibraryStrutture

''' <summary>
''' Calculation jobs through LibraryDllConn with the Beesmath stand-in: component U, Glaser check
''' and its results grid, the whole-building run and its sums.
''' Stored components are computed by CalcoloCOMP_Progetto, the routine Calcolo_Generale runs; the
''' panel jobs (Button14/8, Button3, Button4/7) run on the panels of the main window, at the end.
''' </summary>
Public Class CalcoliTests

    Private Const RSI As Double = 0.13
    Private Const RSE As Double = 0.04
    Private Const TOLL As Double = 0.000001

    ''' <summary>
    ''' New project as NuovoProgetto clears it, with a cold-winter climate typed in (12 = seasonal).
    ''' </summary>
    Private Sub Progetto_Di_Prova()
        Dim TMese() As Double = {1, 3, 7, 11, 15, 20, 23, 22, 18, 13, 7, 3}
        Dim ParamG As Parametri_Generali
        Dim m As Integer

        Load_Tabelle()
        Clear_ProgettoTemporaneo()
        Clear_STR_DatiE()
        VettoreZone.Clear()
        ZOnaEsterna = New EZona
        ParamG = ProgettoTemporaneo.IProgetto
        ParamG.gradi_giorno = 2400
        ParamG.Durata_riscaldamento = 183
        ParamG.T_Max_Inv = -5
        ParamG.T_Max_Est = 32
        ParamG.Umid_Esterna = 80
        For m = 0 To 11
            ParamG.T_media_mese(m) = TMese(m)
            ParamG.Irr_Hv_S(m) = 10
            ParamG.Irr_Hbh(m) = 8
            ParamG.Irr_Hdh(m) = 4
        Next
        ParamG.Rendimento_Generatore = 90
        ParamG.Rendimento_Regolazione = 95
        ParamG.Rendimento_Distribuzione = 95
        ParamG.Rendimento_Emissione = 95
        ProgettoTemporaneo.IProgetto = ParamG
    End Sub

    Private Function Strato(ByVal Spessore_cm As Double, ByVal Lambda As Double, Optional ByVal Permeab As Double = 0) As EElemento
        Dim E As EElemento
        E.IElemento.spessore = Spessore_cm
        E.IElemento.lambda = Lambda
        E.IElemento.Fatt_Permab_Vap = Permeab
        Return E
    End Function

    Private Function Coord(ByVal IZ As Integer, ByVal ID As Integer, ByVal IC As Integer) As StrAlb_Gestore
        Dim C As StrAlb_Gestore
        C.Indice_ZONA_Albero = IZ
        C.Indice_DIVISORIO_Albero = ID
        C.Indice_COMPONENTE_Albero = IC
        Return C
    End Function

    ''' <summary>
    ''' Adds a partition to zone IZ as the tree does, and types in its kind, location, orientation.
    ''' </summary>
    Private Sub Nuova_Parete(ByVal IZ As Integer, ByVal ID As Integer, ByVal Localizz As DIVISORIO_INTERNO_VERSO, Optional ByVal ZonaB As Integer = -5)
        NuovoDIVISORIO(IZ, ID, "Parete " & ID)
        Dim Z As EZona = VettoreZone(IZ)
        Dim D As EDivisorio = Z.VettoreDivisori(ID)
        D.IDivisorio.tipo = DIVISORIO_VERTICALE_SOLAIO_TETTO.VERTICALE
        D.IDivisorio.localizz = Localizz
        D.IDivisorio.Id_orientazione = 4
        D.CoordinateDivisorioB.Indice_ZONA_Albero = ZonaB
        Z.VettoreDivisori(ID) = D
    End Sub

    ''' <summary>
    ''' Adds a component as the tree does, lets Imposta type in its data (as panel 3 would), and
    ''' stores it back at its place.
    ''' </summary>
    Private Sub Nuovo_Comp(ByVal C As StrAlb_Gestore, ByVal Tipo As COMPONENTE_TIPO_DLL, ByVal Imposta As Func(Of EComponente, EComponente))
        NuovoCOMPONENTE(C, "Comp", Tipo)
        Dim Z As EZona = VettoreZone(C.Indice_ZONA_Albero)
        Dim D As EDivisorio = Z.VettoreDivisori(C.Indice_DIVISORIO_Albero)
        Dim Comp As EComponente = D.VettoreComponenti(C.Indice_COMPONENTE_Albero)
        Comp.IComponente.ResistenzaSuperficialeA = RSI
        Comp.IComponente.ResistenzaSuperficialeB = RSE
        D.VettoreComponenti(C.Indice_COMPONENTE_Albero) = Imposta(Comp)
    End Sub

    Private Function Comp_Muro(ByVal Comp As EComponente, ByVal ParamArray Strati() As EElemento) As EComponente
        Comp.IComponente.sup_totale = 10
        Comp.VettoreElementi = New ArrayList(Strati)
        Return Comp
    End Function

    ''' <summary>A window of 2 m²: 1.6 m² of glass of the given U, 0.4 m² of frame (U 2), g 60 %.</summary>
    Private Function Comp_Finestra(ByVal Comp As EComponente, ByVal UVetro As Double) As EComponente
        Comp.IComponente.sup_totale = 2
        Comp.IComponente.sup_trasparente = 1.6
        Comp.IComponente.sup_telaio = 0.4
        Comp.IComponente.Trasmittanza_Vetro = UVetro
        Comp.IComponente.Trasmittanza_Telaio = 2
        Comp.IComponente.Fattore_Solare_G = 60
        Return Comp
    End Function

    Private Function Leggi_Comp(ByVal C As StrAlb_Gestore) As EComponente
        Dim Z As EZona = VettoreZone(C.Indice_ZONA_Albero)
        Dim D As EDivisorio = Z.VettoreDivisori(C.Indice_DIVISORIO_Albero)
        Return D.VettoreComponenti(C.Indice_COMPONENTE_Albero)
    End Function

    <Fact>
    Public Sub CalcoloComponente_U_Segue_Strati_O_ResistenzaArchivio()
        Progetto_Di_Prova()
        NuovaZONA(0, "Locale")
        Nuova_Parete(0, 0, DIVISORIO_INTERNO_VERSO.INTERNO_ESTERNO)
        Dim C As StrAlb_Gestore = Coord(0, 0, 0)
        Nuovo_Comp(C, COMPONENTE_TIPO_DLL.PARETE,
                   Function(K) Comp_Muro(K, Strato(1.5, 0.7), Strato(30, 0.25), Strato(8, 0.04)))
        Set_Up_Calcolo_ZonaE()

        Assert.Equal(0, CalcoloCOMP_Progetto(C))
        Assert.Equal(1 / (RSI + 0.015 / 0.7 + 0.3 / 0.25 + 0.08 / 0.04 + RSE), Leggi_Comp(C).IComponente.trasmittanza, TOLL)

        ' No layer list at all: the archive resistance of the structure is used (n_el = 0).
        Nuovo_Comp(C, COMPONENTE_TIPO_DLL.PARETE,
                   Function(K)
                       K.IComponente.sup_totale = 10
                       K.IComponente.Resistenza_Struttura = 1.5
                       K.VettoreElementi = Nothing
                       Return K
                   End Function)
        Assert.Equal(0, CalcoloCOMP_Progetto(C))
        Assert.Equal(1 / (RSI + 1.5 + RSE), Leggi_Comp(C).IComponente.trasmittanza, TOLL)
    End Sub

    ''' <summary>
    ''' A window's solar gain under the shading angles (UNI EN ISO 13790 Annex G, south, 45° and
    ''' 55° of latitude): horizon, overhang and fins multiply, linear between the table's angles and
    ''' latitudes; the shaded fraction typed in replaces them once chosen. Unshaded, the gain is g,
    ''' typed in per cent as panel 3 shows it, of the sun on the glass over the heating season.
    ''' </summary>
    <Fact>
    Public Sub CalcoloComponente_Finestra_AngoliOmbreggiamento()
        Progetto_Di_Prova()
        ProgettoTemporaneo.IProgetto.lat_gradi = 45
        NuovaZONA(0, "Locale")
        Nuova_Parete(0, 0, DIVISORIO_INTERNO_VERSO.INTERNO_ESTERNO)
        Dim C As StrAlb_Gestore = Coord(0, 0, 0)
        Set_Up_Calcolo_ZonaE()
        Dim Qsol As Func(Of Double, Double, Double, Double, Double) =
            Function(Orizzonte, Aggetto, Alette, Frazione)
                Nuovo_Comp(C, COMPONENTE_TIPO_DLL.FINESTRA,
                           Function(K)
                               K = Comp_Finestra(K, 1.4)
                               K.IComponente.Angolo_Ombra_Esterni = Orizzonte
                               K.IComponente.Angolo_Ombra_Agg_Oriz = Aggetto
                               K.IComponente.Angolo_Ombra_Agg_Verti = Alette
                               K.IComponente.Fraz_ombra = Frazione
                               If Frazione > 0 Then K.IComponente.Sceta_Ombra = 1
                               Return K
                           End Function)
                Assert.Equal(0, CalcoloCOMP_Progetto(C))
                Return Leggi_Comp(C).IComponente.Q_SolareI
            End Function
        Dim Q0 As Double = Qsol(0, 0, 0, 0)
        Assert.Equal(0.6 * 1.6 * 183 * 10, Q0, TOLL)
        Assert.Equal(Q0 * 0.85 * 0.74 * 0.94, Qsol(20, 45, 30, 0), TOLL)
        Assert.Equal(Q0 * (0.85 + 0.62) / 2, Qsol(25, 0, 0, 0), TOLL)
        Assert.Equal(Q0 * 0.6, Qsol(20, 45, 30, 40), TOLL)
        ProgettoTemporaneo.IProgetto.lat_gradi = 50
        Assert.Equal(Q0 * (0.9 + 0.93) / 2, Qsol(0, 30, 0, 0), TOLL)
    End Sub

    <Fact>
    Public Sub Glaser_LanaInternaCondensa_Invertita_No_E_GrigliaMesi()
        Progetto_Di_Prova()
        NuovaZONA(0, "Locale")
        Nuova_Parete(0, 0, DIVISORIO_INTERNO_VERSO.INTERNO_ESTERNO)
        Dim Lana As EElemento = Strato(10, 0.04, 150)
        Dim Cls As EElemento = Strato(20, 2.0, 3)
        Dim CIn As StrAlb_Gestore = Coord(0, 0, 0)
        Dim CRev As StrAlb_Gestore = Coord(0, 0, 1)
        Nuovo_Comp(CIn, COMPONENTE_TIPO_DLL.PARETE, Function(K) Comp_Muro(K, Lana, Cls))
        Nuovo_Comp(CRev, COMPONENTE_TIPO_DLL.PARETE, Function(K) Comp_Muro(K, Cls, Lana))
        Set_Up_Calcolo_ZonaE()
        Assert.Equal(0, CalcoloCOMP_Progetto(CIn))
        Assert.Equal(0, CalcoloCOMP_Progetto(CRev))

        Dim Igro As Componente_Igrometria = Leggi_Comp(CIn).Igrometria
        Assert.Equal(1, Igro.flagcondensa)
        Assert.Contains(Igro.gtot_strato.Skip(12).Take(12), Function(g) g > 0)   ' interface 1, the 12 months
        Dim IgroRev As Componente_Igrometria = Leggi_Comp(CRev).Igrometria
        Assert.Equal(0, IgroRev.flagcondensa)
        Assert.All(IgroRev.gtot_strato, Sub(g) Assert.Equal(0.0, g))

        ' ComboBox49 item 1 (interface layer 1 / layer 2) and item 0 (pressures) of that component.
        Using Frm As New Form
            Dim Gri As New DataGridView
            Frm.Controls.Add(Gri)
            Dim Mesi() As Integer = DammiVettore_mesi(Igro.Indice_mese)
            Assert.True(Set_Dati_GrigliaRisultati_Igro(Gri, 1, Leggi_Comp(CIn)))
            Assert.Equal(12, Gri.Rows.Cast(Of DataGridViewRow).Count(Function(R) Not R.IsNewRow))
            Assert.Equal(Mes(340 + Igro.Indice_mese - 1), Gri.Rows(0).Cells(0).Value)
            Dim Tot As Double = 0
            For X As Integer = 0 To 11
                Assert.Equal(Mes(340 + Mesi(X)), Gri.Rows(X).Cells(0).Value)
                Assert.Equal(Igro.g_strato(12 + Mesi(X)), CDbl(Gri.Rows(X).Cells(1).Value))
                Assert.Equal(Igro.gtot_strato(12 + Mesi(X)), CDbl(Gri.Rows(X).Cells(2).Value))
                Tot += CDbl(Gri.Rows(X).Cells(2).Value)
            Next
            Assert.True(Tot > 0)

            Assert.True(Set_Dati_GrigliaRisultati_Igro(Gri, 0, Leggi_Comp(CIn)))
            For X As Integer = 0 To 11
                Assert.Equal(Igro.Pvap_strato(Mesi(X)), CDbl(Gri.Rows(X).Cells(1).Value))
                Assert.Equal(Igro.Pvap_strato(2 * 12 + Mesi(X)), CDbl(Gri.Rows(X).Cells(2).Value))
            Next
            Assert.True(CDbl(Gri.Rows(0).Cells(1).Value) > CDbl(Gri.Rows(0).Cells(2).Value))
        End Using
    End Sub

    ''' <summary>
    ''' A wall of 11 layers (10 cm of wool in ten layers, then concrete) in a damp room: U over all
    ''' of them, the Glaser check within the 11 interfaces the hygrometric arrays hold, condensing
    ''' at the tenth and on the inner surface, a full pressures table, and the building run goes on.
    ''' </summary>
    <Fact>
    Public Sub Glaser_Parete11Strati_EntroGliArray()
        Progetto_Di_Prova()
        ProgettoTemporaneo.IProgetto.Umid_Interna = 98
        NuovaZONA(0, "Locale")
        Nuova_Parete(0, 0, DIVISORIO_INTERNO_VERSO.INTERNO_ESTERNO)
        Dim Strati(10) As EElemento
        For i As Integer = 0 To 9
            Strati(i) = Strato(1, 0.04, 150)
        Next
        Strati(10) = Strato(20, 2.0, 3)
        Dim C As StrAlb_Gestore = Coord(0, 0, 0)
        Nuovo_Comp(C, COMPONENTE_TIPO_DLL.PARETE, Function(K) Comp_Muro(K, Strati))
        Assert.Equal(0, Calcolo_Generale())
        Dim K11 As EComponente = Leggi_Comp(C)
        Assert.Equal(1 / (RSI + 2.5 + 0.1 + RSE), K11.IComponente.trasmittanza, TOLL)
        Dim Igro As Componente_Igrometria = K11.Igrometria
        Assert.Equal(132, Igro.gtot_strato.Length)
        Assert.Equal({1, 1}, {Igro.flagcondensa, Igro.flagcondensa_SUP})
        Assert.Equal(10, Igro.IndiceStratoNF)
        Assert.Contains(Igro.gtot_strato.Skip(120), Function(x) x > 0)
        ' The pressures table: each month its inside and, from the last interface held, outside pressure.
        Using Frm As New Form
            Dim Gri As New DataGridView
            Frm.Controls.Add(Gri)
            Assert.True(Set_Dati_GrigliaRisultati_Igro(Gri, 0, K11))
            For X As Integer = 0 To 11
                Assert.True(CDbl(Gri.Rows(X).Cells(1).Value) >= CDbl(Gri.Rows(X).Cells(2).Value))
                Assert.True(CDbl(Gri.Rows(X).Cells(2).Value) > 0)
            Next
        End Using
        Assert.Equal(0, Calcolo_Generale())
    End Sub

    <Fact>
    Public Sub CalcoloGenerale_Somme_Componenti_Pareti_Locali_Edificio()
        Progetto_Di_Prova()
        NuovaZONA(0, "Locale A")
        NuovaZONA(1, "Locale B")
        Dim ZB As EZona = VettoreZone(1)
        ZB.IZona.temp_progettoI = 16
        VettoreZone(1) = ZB

        ' Zone A: outside wall with a wall, a window and a thermal bridge.
        Nuova_Parete(0, 0, DIVISORIO_INTERNO_VERSO.INTERNO_ESTERNO)
        Nuovo_Comp(Coord(0, 0, 0), COMPONENTE_TIPO_DLL.PARETE,
                   Function(K) Comp_Muro(K, Strato(1.5, 0.7), Strato(30, 0.25), Strato(8, 0.04)))
        Nuovo_Comp(Coord(0, 0, 1), COMPONENTE_TIPO_DLL.FINESTRA, Function(K) Comp_Finestra(K, 1.4))
        Nuovo_Comp(Coord(0, 0, 2), COMPONENTE_TIPO_DLL.PONTE,
                   Function(K)
                       K.IComponente.sup_totale = 5
                       K.IComponente.Trasm_ponte = 0.3
                       Return K
                   End Function)
        ' Zone B: an outside wall, and a wall towards zone A (warmer, so it gains heat).
        Nuova_Parete(1, 0, DIVISORIO_INTERNO_VERSO.INTERNO_ESTERNO)
        Nuovo_Comp(Coord(1, 0, 0), COMPONENTE_TIPO_DLL.PARETE, Function(K) Comp_Muro(K, Strato(30, 0.25)))
        Nuova_Parete(1, 1, DIVISORIO_INTERNO_VERSO.INTERNO_INTERNO, 0)
        Nuovo_Comp(Coord(1, 1, 0), COMPONENTE_TIPO_DLL.PARETE, Function(K) Comp_Muro(K, Strato(12, 0.5)))

        Assert.Equal(0, Calcolo_Generale())

        Dim SommaZone As Double = 0
        For Each Z As EZona In VettoreZone
            Dim SommaPareti As Double = 0
            For Each D As EDivisorio In Z.VettoreDivisori
                Dim Somma As Double = 0, Fin As Double = 0, Opa As Double = 0
                For Each K As EComponente In D.VettoreComponenti
                    Assert.NotEqual(0.0, K.IComponente.Q_trasmessoI)
                    Somma += K.IComponente.Q_trasmessoI
                    If K.IComponente.tipo = COMPONENTE_TIPO_DLL.FINESTRA Then Fin += K.IComponente.Q_SolareI Else Opa += K.IComponente.Q_SolareI
                Next
                Assert.Equal(Somma, D.IDivisorio.Q_trasmessoI, TOLL)
                Assert.Equal(Fin, D.IDivisorio.Q_ApportiSolari_FinestraI, TOLL)
                Assert.Equal(Opa, D.IDivisorio.Q_ApportiSolari_OpacoI, TOLL)
                SommaPareti += D.IDivisorio.Q_trasmessoI
            Next
            Assert.Equal(SommaPareti, Z.IZona.Q_trasmessoI, TOLL)
            SommaZone += Z.IZona.Q_trasmessoI
        Next
        Assert.True(SommaZone < 0)
        Assert.Equal(SommaZone, ProgettoTemporaneo.IProgetto.Q_trasmesso_edificio(0), TOLL)
        Dim Fin0 As EComponente = Leggi_Comp(Coord(0, 0, 1))
        Assert.True(Fin0.IComponente.Q_SolareI > 0)
        ' The partition towards zone A is computed against zone A (20 °C), not the outside.
        Assert.True(Leggi_Comp(Coord(1, 1, 0)).IComponente.Q_trasmessoI > 0)
    End Sub

    <Fact>
    Public Sub CalcoloGenerale_ProgettoVuoto_O_LocaleSenzaPareti()
        Progetto_Di_Prova()
        Assert.Equal(-1, Calcolo_Generale())

        NuovaZONA(0, "Locale")
        Dim Z As EZona = VettoreZone(0)
        Z.VettoreDivisori = Nothing
        VettoreZone(0) = Z
        Assert.Equal(0, Calcolo_Generale())
        Assert.Equal(0.0, ProgettoTemporaneo.IProgetto.Q_trasmesso_edificio(0))
    End Sub

    ''' <summary>
    ''' Generator (Button6/tab 6) and solar hot water (Button2) on the project the building run
    ''' leaves.
    ''' </summary>
    <Fact>
    Public Sub Generatore_SolareAcquaSanitaria()
        Progetto_Di_Prova()
        NuovaZONA(0, "Locale")
        Nuova_Parete(0, 0, DIVISORIO_INTERNO_VERSO.INTERNO_ESTERNO)
        Nuovo_Comp(Coord(0, 0, 0), COMPONENTE_TIPO_DLL.PARETE, Function(K) Comp_Muro(K, Strato(30, 0.25)))
        Assert.Equal(0, Calcolo_Generale())
        Dim P As Parametri_Generali = ProgettoTemporaneo.IProgetto
        Assert.Equal(P.Fabbisogno_termico(0) * 100 / P.Rend_Tot_Generatore(0), P.Fabbisogno_Totale_Termico(0), TOLL)

        ' 70 l/day from 15 to 40 °C on 4 m² of collector: a solar share in every month, never above 1.
        P.lat_gradi = 45
        P.Vol_H20Sani = 70
        P.T_IN_H2OSani = 15
        P.T_Out_H2OSani = 40
        P.Inclin_collettore = 45
        P.Tau_alfa = 0.82
        P.Coeff_dispersione = 8
        P.Sup_collettore = 4
        ProgettoTemporaneo.IProgetto = P
        Assert.Equal(0, Calcolo_Solare_AcquaSanitaria())
        P = ProgettoTemporaneo.IProgetto
        Assert.Equal(70 * 0.004186 * 25, P.Q_Giorno_H20Sani(0), TOLL)
        Assert.Equal(P.Q_Giorno_H20Sani(0) * 28, P.Q_mensile_acqua(1), TOLL)
        Assert.All(P.fraz_solare_acqua.Take(12), Sub(f) Assert.InRange(f, 0.0, 1.0))
        Assert.True(P.fraz_solare_acqua.Take(12).Sum() > 0)
    End Sub

    ''' <summary>
    ''' Solar hot water (Button2): a collector turned 45° away from south gets less, alike towards
    ''' east and west.
    ''' </summary>
    <Fact>
    Public Sub SolareAcquaSanitaria_AzimuthCollettore()
        Progetto_Di_Prova()
        Dim Energia As New List(Of Double)
        For Each Az As Double In {0, 45, -45}
            Dim P As Parametri_Generali = ProgettoTemporaneo.IProgetto
            P.lat_gradi = 45
            P.Vol_H20Sani = 70
            P.T_IN_H2OSani = 15
            P.T_Out_H2OSani = 40
            P.Sup_collettore = 2
            P.Inclin_collettore = 45
            P.Azimuth_collettore = Az
            P.Tau_alfa = 0.82
            P.Coeff_dispersione = 8
            ProgettoTemporaneo.IProgetto = P
            Assert.Equal(0, Calcolo_Solare_AcquaSanitaria())
            Energia.Add(ProgettoTemporaneo.IProgetto.energia_pannello_solare.Take(12).Sum())
        Next
        Assert.True(Energia(0) > Energia(1) AndAlso Energia(1) > 0)
        Assert.Equal(Energia(1), Energia(2), TOLL)
    End Sub

    ''' <summary>
    ''' Generator efficiencies as the whole-building run leaves them: emission, regulation and
    ''' distribution from the UNI/TS 11300-2 items chosen (the typed one for "Definito dall'utente"),
    ''' generation at the mean load between the 30 % and full-load efficiencies, a heat pump's COP,
    ''' and the limit 75 + 3 log10 Pn.
    ''' </summary>
    <Fact>
    Public Sub Generatore_Rendimenti_DaiProspetti_O_DallUtente()
        Progetto_Di_Prova()
        ProgettoTemporaneo.IProgetto.tempo_accensione = 12
        NuovaZONA(0, "Locale")
        Nuova_Parete(0, 0, DIVISORIO_INTERNO_VERSO.INTERNO_ESTERNO)
        Nuovo_Comp(Coord(0, 0, 0), COMPONENTE_TIPO_DLL.PARETE, Function(K) Comp_Muro(K, Strato(30, 0.25)))
        Assert.Equal(0, Calcolo_Generale())
        Dim P As Parametri_Generali = ProgettoTemporaneo.IProgetto
        Dim Qn As Double = P.Fabbisogno_termico(0)
        ' Radiators on an inside wall, room controller on/off, risers over one floor; a volume
        ' that gives a mean load of 7 W/m3 over the 183 days.
        P.Flag_Calcolo_Automatico = 0
        P.Volume_Int_Edificio = Qn * 1000000.0 / (183 * 86400) / 7
        P.idTerminaleErog = 1
        P.idSistemaReg = 1
        P.idTipologiaReg = 0
        P.idTipoTerminali = 0
        P.idDistribuzione = 3
        ' 96 % at 30 % load, 90 % at full load; 12 h a day at 65 % of the nominal power.
        P.Ren30Gen = 96
        P.Ren100Gen = 90
        P.P_Generatore = Qn * 1000000.0 / (0.95 * 0.94 * 0.936) / (183 * 12 * 3600.0) / 1000 / 0.65
        ProgettoTemporaneo.IProgetto = P
        Assert.Equal(0, Calcolo_Generale())
        P = ProgettoTemporaneo.IProgetto
        Assert.Equal({95.0, 94.0, 93.6, 93.0}, {P.Rendimento_Emissione, P.Rendimento_Regolazione, P.Rendimento_Distribuzione, P.Rendimento_Generatore}.Select(Function(X) Math.Round(X, 6)))
        Assert.Equal(93 * 0.95 * 0.94 * 0.936, P.Rend_Tot_Generatore(0), TOLL)
        Assert.Equal(75 + 3 * Math.Log10(P.P_Generatore), P.Rend_Tot_Sistema(0), TOLL)

        ' User's emission efficiency; outside-only control with panels insulated from the structure:
        ' 0.98 less 0.6 times the share of the losses the gains cover. A heat pump gives its COP.
        P.idTerminaleErog = 9
        P.Rendimento_Emissione = 88
        P.idSistemaReg = 0
        P.idTipoTerminali = 1
        P.idTipoGeneratore = 6
        P.Indice_COP = 3.2
        ProgettoTemporaneo.IProgetto = P
        Assert.Equal(0, Calcolo_Generale())
        P = ProgettoTemporaneo.IProgetto
        Dim Qls As Double = -(P.Q_trasmesso_edificio(0) + P.Q_ventilazione(0))
        Assert.Equal(88.0, P.Rendimento_Emissione)
        Assert.Equal(100 * (0.98 - 0.6 * (Qls - P.Fabbisogno_termico(0)) / Qls), P.Rendimento_Regolazione, TOLL)
        Assert.Equal(320.0, P.Rendimento_Generatore, TOLL)
    End Sub

    ''' <summary>
    ''' Primary energy of the whole-building run: the heat drawn times the fuel's factor, the pumps,
    ''' burner and fans over the hours the system runs; EP per m2 (E.1) or per m3 against the
    ''' D.Lgs 311/06 Allegato C limit at its degree-days and S/V, and the check flag.
    ''' </summary>
    <Fact>
    Public Sub EnergiaPrimaria_IndiceEP_LimiteDLgs311_Verifica()
        Progetto_Di_Prova()
        NuovaZONA(0, "Locale")
        Nuova_Parete(0, 0, DIVISORIO_INTERNO_VERSO.INTERNO_ESTERNO)
        Nuovo_Comp(Coord(0, 0, 0), COMPONENTE_TIPO_DLL.PARETE, Function(K) Comp_Muro(K, Strato(30, 0.25)))
        Dim P As Parametri_Generali = ProgettoTemporaneo.IProgetto
        P.Flag_Calcolo_Automatico = 0
        P.SuperficieUtile = 10
        P.Superficie_Ext_Edificio = 300
        P.Volume_Int_Edificio = 600
        P.IdDataLimiti = 2
        P.idCombustibile = 0
        P.PotPompeImpanto = 60
        P.PotMotoriBrucia = 40
        P.Pot_Emissione_Terminali = 20
        P.tempo_accensione = 10
        P.P_Generatore = 100
        ProgettoTemporaneo.IProgetto = P
        Assert.Equal(0, Calcolo_Generale())
        P = ProgettoTemporaneo.IProgetto
        Dim Elettrico As Double = 120 * 183 * 10 / 1000.0
        Assert.Equal(Elettrico, P.Fabbisogno_Totale_Elettrico(0), TOLL)
        Assert.Equal({1.36, 2.77}, {P.FattoreConversioneTermico, P.FattoreConversioneElettrico})
        Assert.Equal(P.Fabbisogno_Totale_Termico(0) * 1.36 + Elettrico * 3.6 * 2.77, P.Energia_Primaria(0), TOLL)
        Dim Qpl As Double = P.Fabbisogno_Totale_Termico(0) + Elettrico * 3.6 * 0.187 * 11.63
        Assert.Equal(Qpl, P.Q_acqua_san(0), TOLL)
        Assert.Equal(Qpl / 3.6 / 10, P.FEP_KwhM2Anno(0), TOLL)
        ' 2010 table 1.3 at 2400 degree-days (a third of the way from 2100 to 3000) and S/V 0.5.
        Dim Basso As Double = 34 + (46.8 - 34) / 3, Alto As Double = 88 + (116 - 88) / 3
        Assert.Equal(Basso + (Alto - Basso) * 0.3 / 0.7, P.Limite_Legge_KWhM2Anno(0), TOLL)
        ' EP above its limit, and the overall efficiency below 75 + 3 log10(100) = 81 %.
        Assert.True(P.Rend_Tot_Generatore(0) < 81)
        Assert.Equal(11, P.Flag_Verifica)

        ' Offices: EP per m3 against table 2.3, 50 % more for a new heating system.
        P.IdClasse = 3
        P.EdificioNuovo = 2
        ProgettoTemporaneo.IProgetto = P
        Assert.Equal(0, Calcolo_Generale())
        P = ProgettoTemporaneo.IProgetto
        Assert.Equal(Qpl / 3.6 / 600, P.FEP_KwhM2Anno(0), TOLL)
        Basso = 9.6 + (12.7 - 9.6) / 3
        Alto = 22.5 + (31 - 22.5) / 3
        Assert.Equal((Basso + (Alto - Basso) * 0.3 / 0.7) * 1.5, P.Limite_Legge_KWhM2Anno(0), TOLL)
        Assert.Equal(10, P.Flag_Verifica)
    End Sub

    ''' <summary>
    ''' D.Lgs 311/06 limits in zone E (degree-days 2404) from the date chosen, run by
    ''' Calcolo_Generale: one wall (U 0.348) checked against the wall, roof and floor tables by its
    ''' partition's kind, towards the outside or another zone alike; a window against the window
    ''' and glass tables. From 2010 the lower limits fail the wall and the glass.
    ''' </summary>
    <Fact>
    Public Sub CalcoloGenerale_Limiti311_ZonaDataTipoParete()
        Progetto_Di_Prova()
        Dim P As Parametri_Generali = ProgettoTemporaneo.IProgetto
        P.gradi_giorno = 2404
        Assert.Equal(0, Dammi_DatiClimatici(P))
        P.IdDataLimiti = 1
        ProgettoTemporaneo.IProgetto = P
        NuovaZONA(0, "Locale")
        NuovaZONA(1, "Vicino")
        Nuova_Parete(0, 0, DIVISORIO_INTERNO_VERSO.INTERNO_ESTERNO)
        Nuova_Parete(0, 1, DIVISORIO_INTERNO_VERSO.INTERNO_ESTERNO)
        Nuova_Parete(0, 2, DIVISORIO_INTERNO_VERSO.INTERNO_TERRENO)
        Nuova_Parete(0, 3, DIVISORIO_INTERNO_VERSO.INTERNO_INTERNO, 1)
        Dim Z As EZona = VettoreZone(0)
        For ID As Integer = 1 To 2
            Dim D As EDivisorio = Z.VettoreDivisori(ID)
            D.IDivisorio.tipo = 3 - ID
            Z.VettoreDivisori(ID) = D
        Next
        For ID As Integer = 0 To 3
            Nuovo_Comp(Coord(0, ID, 0), COMPONENTE_TIPO_DLL.PARETE, Function(K) Comp_Muro(K, Strato(30, 0.25), Strato(6, 0.04)))
        Next
        Nuovo_Comp(Coord(0, 0, 1), COMPONENTE_TIPO_DLL.FINESTRA, Function(K) Comp_Finestra(K, 2.5))
        Assert.Equal(0, Calcolo_Generale())

        ' Vertical 0.37, roof 0.32, floor 0.38 (2008, zone E); vertical towards the other zone.
        Dim Limiti() As Double = {0.37, 0.32, 0.38, 0.37}
        Dim Esiti() As Integer = {0, 1, 0, 0}
        For ID As Integer = 0 To 3
            Dim K As Componente = Leggi_Comp(Coord(0, ID, 0)).IComponente
            Assert.Equal(1 / (RSI + 1.2 + 1.5 + RSE), K.trasmittanza, TOLL)
            Assert.Equal(Limiti(ID), K.Limite_Trasm)
            Assert.Equal(Esiti(ID), K.Verifica_TRASM)
        Next
        ' Uw (1.6 x 1.754 + 0.4 x 2) / 2 = 1.80 under 2.4; Ug 1 / (1/2.5 + 0.17) = 1.754 under 1.9.
        Dim Fin As Componente = Leggi_Comp(Coord(0, 0, 1)).IComponente
        Assert.Equal({2.4, 1.9}, {Fin.Limite_Trasm, Fin.Limite_Trasm_Trasparente})
        Assert.Equal({0, 0}, {Fin.Verifica_TRASM, Fin.Verifica_Vetro})

        ' From 1 January 2010: wall 0.34, window 2.2, glass 1.7.
        ProgettoTemporaneo.IProgetto.IdDataLimiti = 2
        Assert.Equal(0, Calcolo_Generale())
        Dim Muro As Componente = Leggi_Comp(Coord(0, 0, 0)).IComponente
        Assert.Equal(0.34, Muro.Limite_Trasm)
        Assert.Equal(1, Muro.Verifica_TRASM)
        Fin = Leggi_Comp(Coord(0, 0, 1)).IComponente
        Assert.Equal({2.2, 1.7}, {Fin.Limite_Trasm, Fin.Limite_Trasm_Trasparente})
        Assert.Equal({0, 1}, {Fin.Verifica_TRASM, Fin.Verifica_Vetro})
    End Sub

    ''' <summary>
    ''' Monthly climatic data after a town (what Button13 and Button5 call): from Milano's
    ''' latitude, altitude and degree-days the heating season gives back its degree-days; more
    ''' degree-days lower every month by their difference over the heating days; the same latitude
    ''' higher up gets more sun by the clear-sky fraction; a temperature typed in afterwards is
    ''' kept and used by the calculation.
    ''' </summary>
    <Fact>
    Public Sub DatiClimatici_DaLatitudineAltitudineGradiGiorno_PoiUtente()
        Progetto_Di_Prova()
        Dim P As Parametri_Generali = ProgettoTemporaneo.IProgetto
        P.lat_gradi = 45
        P.lat_primi = 28
        P.altezza_slm = 122
        P.gradi_giorno = 2404
        Assert.Equal(0, Dammi_DatiClimatici(P))
        ' Heating days 16 October - 17 April (183 centred on mid-January).
        Dim Giorni() As Double = {31, 28, 31, 16.5, 0, 0, 0, 0, 0, 15.5, 30, 31}
        Dim GG As Double = 0
        For m As Integer = 0 To 11
            GG += Giorni(m) * (20 - P.T_media_mese(m))
        Next
        Assert.InRange(GG, 2404 * 0.97, 2404 * 1.03)
        Assert.Equal(P.T_media_mese.Min(), P.T_media_mese(0))
        Assert.Equal(P.T_media_mese.Max(), P.T_media_mese(6))
        Assert.True(P.Irr_Hv_S(0) > P.Irr_Hv_OE(0) AndAlso P.Irr_Hv_OE(0) > P.Irr_Hv_N(0))
        Assert.True(P.Irr_Hbh(6) + P.Irr_Hdh(6) > P.Irr_Hbh(0) + P.Irr_Hdh(0))
        Dim T() As Double = CType(P.T_media_mese.Clone(), Double())
        Dim H As Double = P.Irr_Hbh(0) + P.Irr_Hdh(0)

        P.gradi_giorno = 2604
        P.altezza_slm = 1122
        Dammi_DatiClimatici(P)
        For m As Integer = 0 To 11
            Assert.Equal(T(m) - 200 / 183, P.T_media_mese(m), TOLL)
        Next
        Assert.Equal(H * (0.75 + 0.00002 * 1122) / (0.75 + 0.00002 * 122), P.Irr_Hbh(0) + P.Irr_Hdh(0), TOLL)

        ' -3 °C typed for January, a January calculation of a wall (U 1/(0.17 + 1.2), 10 m²).
        P.T_media_mese(0) = -3
        ProgettoTemporaneo.IProgetto = P
        STR_DatiE.TipoCalcolo_Progetto = 0
        NuovaZONA(0, "Locale")
        Nuova_Parete(0, 0, DIVISORIO_INTERNO_VERSO.INTERNO_ESTERNO)
        Nuovo_Comp(Coord(0, 0, 0), COMPONENTE_TIPO_DLL.PARETE, Function(K) Comp_Muro(K, Strato(30, 0.25)))
        Assert.Equal(0, Calcolo_Generale())
        Assert.Equal(-3.0, ProgettoTemporaneo.IProgetto.T_media_mese(0))
        Assert.Equal(-10 / (RSI + 1.2 + RSE) * 23 * 31 * 86400 / 1000000.0, Leggi_Comp(Coord(0, 0, 0)).IComponente.Q_trasmessoI, TOLL)
    End Sub

    ''' <summary>
    ''' The zone's need by Calcolo_Generale: the mechanical air supplied at the heat recovery's
    ''' 15 °C; the gains used by the factor of UNI EN 832 with the heat capacity of the inner 10 cm
    ''' of the walls, or typed per volume (more capacity, less need); heating 8 hours a day reduces
    ''' it by 1 - 3 (15 h / tau) g (1 - 1/3).
    ''' </summary>
    <Fact>
    Public Sub CalcoloGenerale_Locale_Recupero_CapacitaTermica_Intermittenza()
        Progetto_Di_Prova()
        ProgettoTemporaneo.IProgetto.tempo_accensione = 24
        NuovaZONA(0, "Locale")
        Dim Z As EZona = VettoreZone(0)
        Z.IZona.Volume = 60
        Z.IZona.sup_calpestabile = 20
        Z.IZona.RicAriaF = 100
        Z.IZona.DurataGionaliera = 24
        Z.IZona.Temperatura_Rec_Q = 15
        Z.IZona.Q_tot_Interno = 5
        VettoreZone(0) = Z
        Nuova_Parete(0, 0, DIVISORIO_INTERNO_VERSO.INTERNO_ESTERNO)
        Dim Cls As EElemento = Strato(20, 2.0)
        Cls.IElemento.densita = 2400
        Cls.IElemento.Cal_specifico = 1000
        Nuovo_Comp(Coord(0, 0, 0), COMPONENTE_TIPO_DLL.PARETE, Function(K) Comp_Muro(K, Cls, Strato(10, 0.04)))
        Assert.Equal(0, Calcolo_Generale())
        Z = VettoreZone(0)
        Assert.Equal(-34.0 * (20 - 15), Z.IZona.P_PerditeVentilazioneI, TOLL)
        Assert.Equal(-34.0 * (20 - 15) * 183 * 86400 / 1000000.0, Z.IZona.Q_PerditeVentilazioneI, TOLL)
        ' 2400 kg/m³ x 1000 J/kgK x 0.1 m x 10 m² over 60 m³, in kJ/m³K.
        Assert.Equal(40.0, Z.IZona.Capacita_Termica, TOLL)

        Dim H As Double = 10 / (RSI + 0.1 + 2.5 + RSE) + 34
        Dim L As Double = -(Z.IZona.Q_trasmessoI + Z.IZona.Q_PerditeVentilazioneI)
        Dim g As Double = (Z.IZona.Q_ApportiSolari_OpacoI + Z.IZona.Q_ApportiSolari_FinestraI + Z.IZona.Q_ApportiInterniI) / L
        Dim Fabb As Func(Of Double, Double) =
            Function(Tau)
                Dim a As Double = 1 + Tau / 16
                Return L - g * L * (1 - g ^ a) / (1 - g ^ (a + 1))
            End Function
        Dim F1 As Double = Fabb(2400000.0 / H / 3600)
        Assert.Equal(F1, Z.IZona.FabbisognoI, TOLL)

        Z.IZona.Capacita_Termica = -130
        VettoreZone(0) = Z
        Assert.Equal(0, Calcolo_Generale())
        Dim Tau2 As Double = 130000.0 * 60 / H / 3600
        Dim F2 As Double = Fabb(Tau2)
        Assert.Equal(F2, VettoreZone(0).IZona.FabbisognoI, TOLL)
        Assert.True(F2 < F1)

        ProgettoTemporaneo.IProgetto.tempo_accensione = 8
        Assert.Equal(0, Calcolo_Generale())
        Assert.Equal(F2 * Math.Max(1 / 3, 1 - 3 * 15 / Tau2 * g * 2 / 3), VettoreZone(0).IZona.FabbisognoI, TOLL)
    End Sub

    ' ---------------------------------------------------------------------------------------------
    ' Panel jobs: the buttons of the main window (default instance of FormMain), reading their input
    ' from the panel boxes and writing the results back into them.
    ' ---------------------------------------------------------------------------------------------

    Private Shared Pronta As FormMain

    ''' <summary>
    ''' The main window as Form1_Load leaves panels 1-3, without showing it: once per instance (filled
    ''' again, the bound combos lose their selection), the owner-drawn combos they read and their
    ''' Load_In_Name_Panel steps. No handle is needed: the form gives the combos a BindingContext.
    ''' GTree only fills the zone combos here.
    ''' </summary>
    Private Shared Function Finestra() As FormMain
        Dim F As FormMain = Global.BEES.My.MyProject.Forms.FormMain
        If F Is Pronta Then Return F
        If GTree Is Nothing Then GTree = New LibraryAlbero.GestoreAlbero(New TreeView)
        PrepraCoeffOccupanti(F.ComboBox7)
        PrepraCoeffApparati(F.ComboBox43)
        PrepraColore_Com(F.ComboBox47)
        Load_In_Name_Panel1(F)
        Load_In_Name_Panel2(F)
        Load_In_Name_Panel3(F)
        Pronta = F
        Return F
    End Function

    ''' <summary>The test project with one zone and one outside partition, and the main window.</summary>
    Private Function Finestra_Con_Parete() As FormMain
        Progetto_Di_Prova()
        Dim F As FormMain = Finestra()
        NuovaZONA(0, "Locale")
        Nuova_Parete(0, 0, DIVISORIO_INTERNO_VERSO.INTERNO_ESTERNO)
        Return F
    End Function

    ''' <summary>A click on the button as the window raises it, through its Handles clause.</summary>
    Private Shared Sub Premi(ByVal B As Button)
        GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(B, {EventArgs.Empty})
    End Sub

    Private Shared Function N2(ByVal V As Double) As String
        Return String.Format(Mes(412), V)
    End Function

    Private Shared Function Cella(ByVal Gri As DataGridView, ByVal Riga As Integer, ByVal Col As Integer) As Double
        Return CDbl(CType(Gri.DataSource, DataTable).Rows(Riga)(Col))
    End Function

    ''' <summary>
    ''' Button14 (panel 3) on a wall typed as R struttura: U, R and the heat shown; a new R or area
    ''' typed in the boxes changes them; the limit (zone E from 2010: 0.34) colours U. A thermal
    ''' bridge takes its psi.
    ''' </summary>
    <Fact>
    Public Sub Panel3_Button14_ComponenteDaiCampi()
        Dim F As FormMain = Finestra_Con_Parete()
        ProgettoTemporaneo.IProgetto.zona_clima = 4
        ProgettoTemporaneo.IProgetto.IdDataLimiti = 2
        Dim C As StrAlb_Gestore = Coord(0, 0, 0)
        Nuovo_Comp(C, COMPONENTE_TIPO_DLL.PARETE,
                   Function(K)
                       K.IComponente.sup_totale = 10
                       K.IComponente.Resistenza_Struttura = 1.5
                       K.VettoreElementi = Nothing
                       Return K
                   End Function)
        ' What selecting the component in the tree does (Load_PerCorso, Set_Data_To_Panel3).
        ComponenteTemporaneo = Leggi_Comp(C)
        Set_Data_To_Panel3(F, ComponenteTemporaneo, 0)
        Assert.Equal(N2(1.5), F.TextBox27.Text)

        Premi(F.Button14)
        Dim U1 As Double = 1 / (RSI + 1.5 + RSE)
        Assert.Equal(N2(U1), F.TextBox45.Text)
        Assert.Equal(N2(1 / U1), F.TextBox46.Text)
        Assert.Equal(Drawing.Color.Tomato, F.TextBox45.BackColor)
        Assert.Equal(N2(0.34), F.TextBox101.Text)
        Dim Q1 As Double = Cella(F.DataGridView6, 0, 1)
        Assert.True(Q1 < 0)
        Assert.Equal(ComponenteTemporaneo.IComponente.Q_trasmessoI, Q1)

        ' R 3 and 20 m² typed in: lower U, under the limit, and the loss follows U x A.
        F.TextBox27.Text = N2(3)
        F.TextBox11.Text = N2(20)
        Premi(F.Button14)
        Dim U2 As Double = 1 / (RSI + 3 + RSE)
        Assert.Equal(N2(U2), F.TextBox45.Text)
        Assert.Equal(Drawing.Color.LightGreen, F.TextBox45.BackColor)
        Assert.Equal(Q1 * U2 * 20 / (U1 * 10), Cella(F.DataGridView6, 0, 1), TOLL)

        ' A thermal bridge: psi over the length typed in panel 3.
        Nuovo_Comp(Coord(0, 0, 1), COMPONENTE_TIPO_DLL.PONTE, Function(K) K)
        ComponenteTemporaneo = Leggi_Comp(Coord(0, 0, 1))
        Set_Data_To_Panel3(F, ComponenteTemporaneo, 0)
        F.TextBox116.Text = N2(5)
        F.TextBox134.Text = N2(0.3)
        Premi(F.Button14)
        Assert.Equal(N2(0.3), F.TextBox45.Text)
        Assert.Equal(5.0, ComponenteTemporaneo.IComponente.sup_totale)
        Assert.Equal(Q1 * 0.3 * 5 / (U1 * 10), Cella(F.DataGridView6, 0, 1), TOLL)
    End Sub

    ''' <summary>
    ''' Button8 (window detail, panel 3): frame and glass areas and frame perimeter from H x W,
    ''' frame width and sashes, then U and Ug. A frame wider than half the height (bad input)
    ''' leaves no glass: all frame, no perimeter, U of the frame. With the areas typed in instead,
    ''' an emptied glass area counts as 0.
    ''' </summary>
    <Fact>
    Public Sub Panel3_Button8_FinestraDettaglio_TelaioTroppoLargo()
        Dim F As FormMain = Finestra_Con_Parete()
        Dim C As StrAlb_Gestore = Coord(0, 0, 0)
        Nuovo_Comp(C, COMPONENTE_TIPO_DLL.FINESTRA,
                   Function(K)
                       K.FLag_Calcolo_Aree_finestra = 1
                       K.Altezza = 1.5
                       K.Larghezza = 1.2
                       K.Larghezza_Legno = 10
                       K.Numero_Ante = 2
                       K.IComponente.Trasmittanza_Vetro = 1.4
                       K.IComponente.Trasmittanza_Telaio = 2
                       K.IComponente.Fattore_Solare_G = 60
                       K.IComponente.Fattore_Tenda = 1
                       Return K
                   End Function)
        ComponenteTemporaneo = Leggi_Comp(C)
        Set_Data_To_Panel3(F, ComponenteTemporaneo, 0)
        Assert.Equal(CheckState.Checked, F.CheckBox11.CheckState)

        Premi(F.Button8)
        ' Frame: 2 x 0.1 x 1.2 + 3 x 0.1 x (1.5 - 0.2); perimeter 2 x (1.2 - 0.3) + 2 x 2 x 1.3.
        Assert.Equal(N2(1.8), F.TextBox11.Text)
        Assert.Equal(N2(0.63), F.TextBox102.Text)
        Assert.Equal(N2(1.17), F.TextBox122.Text)
        Assert.Equal(N2(7), F.TextBox123.Text)
        Dim Ug As Double = 1 / (1 / 1.4 + RSI + RSE)
        Assert.Equal(N2(Ug), F.TextBox6.Text)
        Assert.Equal(N2((1.17 * Ug + 0.63 * 2) / 1.8), F.TextBox45.Text)
        Assert.Equal(COMPONENTE_TIPO_DLL.FINESTRA, CType(ComponenteTemporaneo.IComponente.tipo, COMPONENTE_TIPO_DLL))
        Assert.True(Cella(F.DataGridView6, 1, 1) > 0)

        ' 80 cm of frame on a 1.5 m window.
        F.TextBox141.Text = N2(80)
        Premi(F.Button8)
        Assert.Equal(N2(1.8), F.TextBox102.Text)
        Assert.Equal(N2(0), F.TextBox122.Text)
        Assert.Equal(N2(0), F.TextBox123.Text)
        Assert.Equal(N2(2), F.TextBox45.Text)
        Assert.Equal(0.0, Cella(F.DataGridView6, 1, 1))

        F.CheckBox11.Checked = False
        F.TextBox102.Text = N2(1.5)
        F.TextBox122.Text = ""
        Premi(F.Button8)
        Assert.Equal(N2(1.5), F.TextBox11.Text)
    End Sub

    ''' <summary>
    ''' Panel 3, a window: shown again, the shutter combo selects its item and the resistance
    ''' stays the one stored; Button8 shows the glass limit of zone E from 2010 (1.7) and colours
    ''' Ug by it.
    ''' </summary>
    <Fact>
    Public Sub Panel3_Finestra_ImposteRiaperta_LimiteVetro()
        Dim F As FormMain = Finestra_Con_Parete()
        ProgettoTemporaneo.IProgetto.zona_clima = 4
        ProgettoTemporaneo.IProgetto.IdDataLimiti = 2
        Dim C As StrAlb_Gestore = Coord(0, 0, 0)
        Nuovo_Comp(C, COMPONENTE_TIPO_DLL.FINESTRA,
                   Function(K)
                       K = Comp_Finestra(K, 2.5)
                       K.Indice_Fattore_Imposte = 3
                       K.IComponente.Res_Addizionale_Imposte = 0.2
                       Return K
                   End Function)
        ComponenteTemporaneo = Leggi_Comp(C)
        Set_Data_To_Panel3(F, ComponenteTemporaneo, 0)
        Assert.Equal(3, F.ComboBox30.SelectedIndex)
        Assert.Equal(String.Format(Mes(414), 0.2), F.TextBox135.Text)

        ' Ug 1 / (1/2.5 + 0.17) = 1.75 above 1.7; with glass of 1.4, 1.13 within it.
        Premi(F.Button8)
        Assert.Equal(N2(1.7), F.TextBox146.Text)
        Assert.Equal(N2(2.2), F.TextBox101.Text)
        Assert.Equal(Drawing.Color.Tomato, F.TextBox6.BackColor)
        F.TextBox132.Text = N2(1.4)
        Premi(F.Button8)
        Assert.Equal(Drawing.Color.LightGreen, F.TextBox6.BackColor)
    End Sub

    ''' <summary>
    ''' Button3 (panel 2): a partition without components from its U (or R) and area; one with
    ''' components from theirs, the U/R boxes locked and H x W not matching their area flagged.
    ''' </summary>
    <Fact>
    Public Sub Panel2_Button3_ParteDaiCampi_O_DaiComponenti()
        Dim F As FormMain = Finestra_Con_Parete()
        Nuova_Parete(0, 1, DIVISORIO_INTERNO_VERSO.INTERNO_ESTERNO)
        Nuovo_Comp(Coord(0, 1, 0), COMPONENTE_TIPO_DLL.PARETE, Function(K) Comp_Muro(K, Strato(30, 0.25)))
        Nuovo_Comp(Coord(0, 1, 1), COMPONENTE_TIPO_DLL.PARETE,
                   Function(K)
                       K.IComponente.sup_totale = 2
                       K.IComponente.Resistenza_Struttura = 0.5
                       K.VettoreElementi = Nothing
                       Return K
                   End Function)
        Assert.Equal(0, Calcolo_Generale())

        Dim Z As EZona = VettoreZone(0)
        DivisorioTemporaneo = Z.VettoreDivisori(0)
        Set_Data_To_Panel2(F, DivisorioTemporaneo)
        F.TextBox9.Text = N2(12)
        F.TextBox33.Text = N2(0.5)
        Premi(F.Button3)
        Assert.Equal(N2(0.5), F.TextBox33.Text)
        Assert.Equal(N2(2), F.TextBox43.Text)
        Assert.False(F.TextBox33.ReadOnly)
        ' Design power: U A (Ti - Te,design) = 0.5 x 12 x (20 - -5), a loss.
        Assert.Equal(-150.0, Cella(F.DataGridView3, 0, 4), TOLL)
        ' Twice the area, and U from R 4 with no U typed.
        F.TextBox9.Text = N2(24)
        F.TextBox33.Text = N2(0)
        F.TextBox43.Text = N2(4)
        Premi(F.Button3)
        Assert.Equal(N2(0.25), F.TextBox33.Text)
        Assert.Equal(-150.0, Cella(F.DataGridView3, 0, 4), TOLL)
        ' Enter on a lone minus in the signed U box counts it as 0.
        F.TextBox33.Text = "-"
        ArchiviTests.Invio(F.TextBox33)
        Assert.Equal(N2(0), F.TextBox33.Text)

        ' With components: area and U are theirs, H x W (3 x 4) checked against their 12 m².
        DivisorioTemporaneo = Z.VettoreDivisori(1)
        Set_Data_To_Panel2(F, DivisorioTemporaneo)
        F.TextBox8.Text = N2(3)
        F.TextBox65.Text = N2(4)
        Premi(F.Button3)
        Dim U As Double = (10 / (RSI + 1.2 + RSE) + 2 / (RSI + 0.5 + RSE)) / 12
        Assert.Equal(N2(12), F.TextBox9.Text)
        Assert.Equal(N2(U), F.TextBox33.Text)
        Assert.True(F.TextBox33.ReadOnly AndAlso F.TextBox43.ReadOnly)
        Assert.Equal(Drawing.Color.LightGreen, F.TextBox8.BackColor)
        F.TextBox65.Text = N2(5)
        Premi(F.Button3)
        Assert.Equal(Drawing.Color.Tomato, F.TextBox8.BackColor)
        Assert.Equal(Drawing.Color.Tomato, F.TextBox65.BackColor)
    End Sub

    ''' <summary>
    ''' Button4 (panel 1; Button7 runs the same handler): ventilation from the air changes and
    ''' volume typed in, internal gains from the total per m², the partitions' transmission, and the
    ''' need (continuous heating, no heat capacity); itemised gains kept when the zone is shown again.
    ''' </summary>
    <Fact>
    Public Sub Panel1_Button4_Button7_LocaleDaiCampi()
        Dim F As FormMain = Finestra_Con_Parete()
        ProgettoTemporaneo.IProgetto.tempo_accensione = 24
        Nuovo_Comp(Coord(0, 0, 0), COMPONENTE_TIPO_DLL.PARETE, Function(K) Comp_Muro(K, Strato(30, 0.25)))
        Assert.Equal(0, Calcolo_Generale())
        Dim Z As EZona = VettoreZone(0)
        Dim Qtr As Double = Z.IZona.Q_trasmessoI

        ZonaTemporanea = Z
        Set_Data_To_Panel1(F, ZonaTemporanea)
        F.TextBox3.Text = N2(20)
        F.TextBox117.Text = N2(60)
        F.TextBox55.Text = N2(0.5)
        F.TextBox99.Text = N2(4)
        Premi(F.Button4)
        Dim Gri As DataGridView = F.DataGridView2
        Assert.Equal(Qtr, Cella(Gri, 0, 1), TOLL)
        Assert.Equal(-0.34 * 0.5 * 60 * (20 - -5), Cella(Gri, 1, 4), TOLL)
        Assert.Equal(4.0 * 20, Cella(Gri, 4, 4), TOLL)
        ' Tau 0, a = 1: the gains G are used by (1 - g) / (1 - g²) = 1 / (1 + G/L) of the losses L.
        Dim L As Double = -(Cella(Gri, 0, 1) + Cella(Gri, 1, 1)), G As Double = Cella(Gri, 2, 1) + Cella(Gri, 3, 1) + Cella(Gri, 4, 1)
        Dim Fabb As Double = L - G / (1 + G / L)
        Assert.True(Fabb > 0)
        Assert.Equal(Fabb, Cella(Gri, 5, 1), TOLL)
        Assert.Equal(CDbl(N2(Fabb / (3.6 * 20))), Cella(Gri, 6, 1), TOLL)
        Assert.Equal(60.0, ZonaTemporanea.IZona.Volume)

        ' A zone with itemised gains (CheckBox9), occupants and apparatus of item 1: shown and
        ' computed again, it keeps them (0.9 + 0.74 W/m² over 20 m²).
        Dim Zd As EZona = ZonaTemporanea
        Zd.IZona.Check_dettagli_App_Int = 1
        Zd.IZona.Q_Occupanti = Vett_Occupanti(1)
        Zd.IZona.Q_Apparati = Vett_Apparati(1)
        ZonaTemporanea = Zd
        Set_Data_To_Panel1(F, ZonaTemporanea)
        Assert.Equal(CheckState.Checked, F.CheckBox9.CheckState)
        Premi(F.Button4)
        Assert.Equal((0.9 + 0.74) * 20, Cella(Gri, 4, 4), TOLL)
        Assert.Equal({1, 1}, {F.ComboBox7.SelectedIndex, F.ComboBox43.SelectedIndex})
    End Sub

End Class
