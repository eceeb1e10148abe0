Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word


Module Report_Ufficiale

    ' Indicatore del report Ufficiale
    Structure STR_DatiReport
        ' Pag 1
        Public igComune As String
        Public igProvincia As String
        Public igProgetto As String
        Public igSitoIn As String
        Public igConcessioneEdilizia As String
        Public igDataConcessioneEdilizia As String
        Public igClassificazione As String
        Public igNumeroUnitaAbitative As String
        Public igComittente As String
        Public igProgettista As String
        Public igDirettore As String
        Public igCheckPropPubblica As Boolean    ' Scritta "dalla pubblica amministrazione" se vale TRUE

        ' Pag 2
        Dim ftPianteEdifici As Boolean                 ' Controllo che le piante siano state allegate
        Dim ftProspettiEdifici As Boolean              ' Controllo che i prospetti siano stati allegati
        Dim ftElaboratiGrafici As Boolean              ' Controllo che gli schemi grafici siano stati allegati

        ' Pag 3
        Dim pcGradiGiorno As String
        Dim pcTempMinimaProgetto As String

        ' 4.0 - Scheda descrittiva
        ' a-Edificio
        Dim dtVolumePartiAbitabili As String
        Dim dtSupEsterna As String
        Dim dtRapportoSV As String
        Dim dtSuperficieUtile As String
        Dim dtValProgettoTempInterna As String
        Dim dtValProgettoUmiditaInterna As String

        ' b-Impianto
        ' b1-Architettura dell'impianto + schema a blocchi
        Dim diaTipologia As String
        Dim diaSistGenerazione As String
        Dim diaSistTermoRegolazione As String
        Dim diaSistContab As String
        Dim diaSistDistribuzione As String
        Dim diaSistVentForzata As String
        Dim diaSistAccumTermico As String
        Dim diaProdAcquaSanitaria As String
        Dim diaDurezzaAcqua As String
        Dim diaGradiFrancesi As String

        'b2-Generatore di calore
        Dim dibFluido As String
        Dim dibValPotenzaTermica As String       ' Valore impostato da utente
        Dim dibRendTermicoUtile100 As String
        Dim dibValoreProgetto1 As String         ' Valore di calcolo per i Regolamenti Edilizi
        Dim dibValMinRegolamento1 As String      ' Valore minimo da normativa
        Dim dibRendTermicoUtile30 As String
        Dim dibValoreProgetto2 As String
        Dim dibValMinRegolamento2 As String
        Dim dibCombustibile As String

        ' b3-Sistemi di regolazione e termoregolazione
        Dim dicConduzioneContinua As Boolean         ' Valore TRUE o Falso a seconda delle scelte utente
        Dim dicConduzioneIntermittente As Boolean    ' Valore TRUE o Falso a seconda delle scelte utente
        Dim dicDescFunzSistTelegestione As String

        Dim dicCentralinaClimatica As String           ' Può essere "Sì" oppure "No"
        Dim dicDescFunzCentralinaClimatica As String   ' Da compilare se centralina climatica è "Sì"
        Dim dicNumLivelliProgrammazione As String      ' Da compilare se centralina climatica è "Sì"
        Dim dicOrgAttuazione As String                 ' può essere "tramite valvole" oppure "tramite cronotermostati"
        Dim dicDescFunzOrganiAttuazione As String      ' Da compilare a seconda della scelta precedente

        Dim dicNumApparecchi As String                 ' Valore di calcolo per dispositivi di regolazione automatica "Presenti sul corpo scaldante"
        Dim dicDescFunzRegClimatici As String          ' Da compilare solo se sono stati selezionati dispositivi di regolazione automatica "Presenti sul corpo scaldante"
        Dim dicLivProgRegClimatici As String

        Dim dicNumApparecchiRegTemp As String          ' Valore di calcolo per dispositivi di regolazione automatica "Per singole unità"
        Dim dicDescFunzRegTemp As String               ' Da compilare solo se sono stati selezionati dispositivi di regolazione automatica "Per singole unità"

        ' b4-Sistemi di contabilizzazione
        Dim didNumApparecchi As String
        Dim didDescFunz As String

        '  b5-Sistemi di ventilazione forzata

        ' b6-Sistemi di accumulo termico

        ' b7-Sottosistemi di produzione di acqua calda sanitaria

        ' c-Terminali di erogazione
        Dim dieNumApparecchi As String              ' Valore di calcolo per terminali proposti da software 
        Dim dieTipo As String
        Dim diePotenzaTermicaNominale As String

        ' d-Sistema di distribuzione
        Dim difCarattPrincipali As String

        ' e-Generatore di calore
        Dim digGenerale As String

        ' f-Sistema di regolazione
        ' f1-Accumulatori termici
        ' f2-Serbatoi di accumulo di acqua calda sanitaria
        ' f3-Parametri di funzionamento

        ' g-Pompa/e di circolazione
        ' g1-Pompa/e principal/e
        Dim dihTipologia As String
        Dim dihConduttivitaTermica As String
        Dim dihSpessore As String

        ' g2-Pompa/e secondaria/e dell'accumulo solare
        Dim diiPortata As String
        Dim diiPrevalenza As String
        Dim diiVelocita As String
        Dim diiPressione As String
        Dim diiAssorbimento As String

        ' h-Accessori
        Dim dijGenerale As String

        ' 4.3 - Schemi funzionali - # allegati nel paragrafo "schemi"
        Dim dikSchemiFunzionali As String

        ' 4.4 - Elementi fotografici
        Dim diFotDescFunz As String

        ' 4.5 - Altre informazioni e considerazioni
        Dim diAltriDescrFunz As String

        ' 5-Sezione A: stato attuale dell'impianto
        ' 5.1.1- Involucro esterno
        ' a-Elementi opachi

        Dim rcaCompOpachi As String
        Dim rcaConfrontoLimite01 As String

        ' b-Elementi trasparenti

        Dim rcaCompFinestrati As String
        Dim rcaConfrontoLimite02 As String
        Dim rcaClassePermeabilita As String
        Dim rcaSistemiSchermantiVetrate As String
        Dim rcaAttPontiTermici As String

        Dim rcaTrasmittanzaTermicaU As String
        Dim rcaConfrontoLimite03 As String

        Dim rcaVerificaTermoIgrometrica As String
        Dim rcaNumeroRicambiAria As String
        Dim rcaPortataAriaRicambio As String
        Dim rcaPortataAriaCircolante As String

        ' 5.1.2- Generatore di calore
        Dim rcaRendimentoTermico As String

        ' 6 - Sezione B: combustibili e fabbisogni energetici
        ' 6.1 - Rendimenti globali medi stagionali Eta
        Dim rcbRendimentoProduzione As String
        Dim rcbRendimentoRegolazione As String
        Dim rcbRendimentoDistribuzione As String
        Dim rcbRendimentoEmissione As String
        Dim rcbRendimentoGlobale As String
        Dim rcbRendimentoGlobaleValoreLimite As String

        ' 6.2 - Fabbisogno di energia annuo
        Dim rccMetodoCalcolo As String
        Dim rccValoreProgetto As String
        Dim rccConfrontoLimite As String

        Dim rccFabbisognoCombustibile As String
        Dim rccFabbisognoEnergiaElettricaRete As String
        Dim rccFabbisognoEnergiaElettricaLocale As String

        ' Sezione C - Si valuta attraverso una analisi di fattibilità
        Dim rcdValoreProgetto As String

        ' Sezione D - Fabbisogni energetici nelle condizioni di progetto
        Dim rceFabbisognoCombustibile As String
        Dim rceFabbisognoEnergiaRete As String
        Dim rceFabbisognoEnergiaLocale As String

        ' Sezione F - Copertura percentuale
        Dim rcfPercentualeCopertura As String
        Dim rcgPercentualeCopertura As String

        ' Deroghe
        Dim deroghe As String
        ' Fonti rinnovabili
        Dim fontiRinnovabili As String


        ' 11 - Sezione Edifici Esistenti
        ' 11.1 - Allegati
        Dim daNumPiantePiano As Integer
        Dim daNumProspettiSezioni As Integer
        Dim daNumElaboratiGrafici As Integer
        Dim daNumSchemiFunzionali As Integer
        Dim daNumTabelleTermicheOpachi As Integer
        Dim daNumTabelleTermicheFinestre As Integer
        Dim daAltriAllegati As String

        Dim drDescrizioneAlbo As String
        Dim drData As String
        Dim drFirma As String
    End Structure

    ''' <summary>
    ''' This is module-level state shared by the whole program. It is refilled on every report run,
    ''' so any value set elsewhere before ButtonReportUfficiale is overwritten.
    ''' </summary>
    Public gdatiReport As STR_DatiReport

    ''' <summary>
    ''' Copies the project data into gdatiReport and assigns every field. Sections with no source
    ''' data get "", False or 0, so the report still prints their labels with an empty value and
    ''' nothing is carried over from an earlier run.
    ''' </summary>
    Public Sub RiempiDatiReport()
        ' Pag 1
        gdatiReport.igComune = STR_DatiE.Comune
        gdatiReport.igProvincia = STR_DatiE.Provincia
        gdatiReport.igProgetto = STR_DatiE.NomeEdificio
        gdatiReport.igSitoIn = STR_DatiE.ViaPiazza
        gdatiReport.igConcessioneEdilizia = STR_DatiE.ConessioneDIA
        gdatiReport.igDataConcessioneEdilizia = STR_DatiE.Anno_di_Costruzione
        gdatiReport.igClassificazione = Dammi_Valore_Categoria(STR_DatiE.TipologiaEdilizia)
        ' This uses the same format text, Mes(410), as the degree-days value below. Nabitative is
        ' the combo index, so 0 prints 1, as in the detailed report.
        gdatiReport.igNumeroUnitaAbitative = String.Format(Mes(410), ProgettoTemporaneo.IProgetto.Nabitative + 1)

        gdatiReport.igComittente = STR_DatiE.nomeCommitente
        gdatiReport.igProgettista = STR_DatiE.nomeProgettista_Termico
        gdatiReport.igDirettore = STR_DatiE.nomeDirettoreLav_Termico

        ' OpzioniTipologia must have at least four entries. Index 0 selects the
        ' public-administration wording, and indices 1 to 3 say whether floor plans, elevations
        ' and graphic drawings are attached.
        gdatiReport.igCheckPropPubblica = STR_DatiE.OpzioniTipologia(0)

        ' Pag 2
        gdatiReport.ftPianteEdifici = STR_DatiE.OpzioniTipologia(1)
        gdatiReport.ftProspettiEdifici = STR_DatiE.OpzioniTipologia(2)
        gdatiReport.ftElaboratiGrafici = STR_DatiE.OpzioniTipologia(3)

        ' Pag 3
        gdatiReport.pcGradiGiorno = String.Format(Mes(410), ProgettoTemporaneo.IProgetto.gradi_giorno)
        gdatiReport.pcTempMinimaProgetto = String.Format(Mes(411), ProgettoTemporaneo.IProgetto.T_Max_Inv)

        ' 4.0 - Scheda descrittiva
        ' a-Edificio
        gdatiReport.dtVolumePartiAbitabili = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Volume_Int_Edificio)
        gdatiReport.dtSupEsterna = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Superficie_Ext_Edificio)
        gdatiReport.dtRapportoSV = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Rapporto_S_V)
        gdatiReport.dtSuperficieUtile = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.SuperficieUtile)
        gdatiReport.dtValProgettoTempInterna = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.T_Int_Def_Inv)
        gdatiReport.dtValProgettoUmiditaInterna = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Umid_Interna)

        ' b-Impianto
        ' b1-Architettura dell'impianto + schema a blocchi
        gdatiReport.diaTipologia = Mes(820 + ProgettoTemporaneo.IProgetto.idTipoTerminali)
        gdatiReport.diaSistGenerazione = Mes(750 + ProgettoTemporaneo.IProgetto.idTipoGeneratore)
        ' The regulation line joins the system text (790 block) and the typology text (800 block)
        ' with a single space.
        gdatiReport.diaSistTermoRegolazione = Mes(790 + ProgettoTemporaneo.IProgetto.idSistemaReg) + " " + Mes(800 + ProgettoTemporaneo.IProgetto.idTipologiaReg)
        gdatiReport.diaSistContab = ""
        gdatiReport.diaSistDistribuzione = Mes(830 + ProgettoTemporaneo.IProgetto.idDistribuzione)
        gdatiReport.diaSistVentForzata = ""
        gdatiReport.diaSistAccumTermico = ""
        gdatiReport.diaProdAcquaSanitaria = ""
        gdatiReport.diaDurezzaAcqua = ""
        gdatiReport.diaGradiFrancesi = ""

        'b2-Generatore di calore
        gdatiReport.dibFluido = Mes(760 + ProgettoTemporaneo.IProgetto.IdTermoVettore)
        gdatiReport.dibValPotenzaTermica = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.P_Generatore)
        gdatiReport.dibRendTermicoUtile100 = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Ren100Gen)
        gdatiReport.dibValoreProgetto1 = ""
        gdatiReport.dibValMinRegolamento1 = ""
        gdatiReport.dibRendTermicoUtile30 = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Ren30Gen)
        gdatiReport.dibValoreProgetto2 = ""
        gdatiReport.dibValMinRegolamento2 = ""
        gdatiReport.dibCombustibile = Mes(770 + ProgettoTemporaneo.IProgetto.idCombustibile)

        ' b3-Sistemi di regolazione e termoregolazione
        gdatiReport.dicConduzioneContinua = False
        gdatiReport.dicConduzioneIntermittente = False
        gdatiReport.dicDescFunzSistTelegestione = ""

        gdatiReport.dicCentralinaClimatica = ""
        gdatiReport.dicDescFunzCentralinaClimatica = ""
        gdatiReport.dicNumLivelliProgrammazione = ""
        gdatiReport.dicOrgAttuazione = ""
        gdatiReport.dicDescFunzOrganiAttuazione = ""

        gdatiReport.dicNumApparecchi = ""
        gdatiReport.dicDescFunzRegClimatici = ""
        gdatiReport.dicLivProgRegClimatici = ""

        gdatiReport.dicNumApparecchiRegTemp = ""
        gdatiReport.dicDescFunzRegTemp = ""


        ' b4-Sistemi di contabilizzazione
        gdatiReport.didNumApparecchi = ""
        gdatiReport.didDescFunz = ""


        ' c-Terminali di erogazione
        gdatiReport.dieNumApparecchi = ""
        gdatiReport.dieTipo = ""
        gdatiReport.diePotenzaTermicaNominale = ""

        ' d-Sistema di distribuzione
        gdatiReport.difCarattPrincipali = ""

        ' e-Generatore di calore
        gdatiReport.digGenerale = ""

        ' f-Sistema di regolazione
        ' f1-Accumulatori termici
        ' f2-Serbatoi di accumulo di acqua calda sanitaria
        ' f3-Parametri di funzionamento

        ' g-Pompa/e di circolazione
        ' g1-Pompa/e principal/e / secondaria/e dell'accumulo solare
        gdatiReport.dihTipologia = ""
        gdatiReport.dihConduttivitaTermica = ""
        gdatiReport.dihSpessore = ""

        gdatiReport.diiPortata = ""
        gdatiReport.diiPrevalenza = ""
        gdatiReport.diiVelocita = ""
        gdatiReport.diiPressione = ""
        gdatiReport.diiAssorbimento = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.PotPompeImpanto / 1000)

        ' h-Accessori
        gdatiReport.dijGenerale = ""

        ' 4.3 - Schemi funzionali - Gestito nel paragrafo successivo
        gdatiReport.dikSchemiFunzionali = ""

        ' 4.4 - Elementi fotografici
        gdatiReport.diFotDescFunz = ""

        ' 4.5 - Altre informazioni e considerazioni
        gdatiReport.diAltriDescrFunz = ""


        ' 5-Sezione A: stato attuale dell'impianto
        ' 5.1.1- Involucro esterno
        ' a-Elementi opachi
        gdatiReport.rcaCompOpachi = ""
        gdatiReport.rcaConfrontoLimite01 = ""

        ' b-Elementi trasparenti
        gdatiReport.rcaCompFinestrati = ""
        gdatiReport.rcaConfrontoLimite02 = ""
        gdatiReport.rcaClassePermeabilita = ""
        gdatiReport.rcaSistemiSchermantiVetrate = ""
        gdatiReport.rcaAttPontiTermici = ""

        gdatiReport.rcaTrasmittanzaTermicaU = ""
        gdatiReport.rcaConfrontoLimite03 = ""

        gdatiReport.rcaVerificaTermoIgrometrica = ""
        gdatiReport.rcaNumeroRicambiAria = ""
        gdatiReport.rcaPortataAriaRicambio = ""
        gdatiReport.rcaPortataAriaCircolante = ""

        ' 5.1.2- Generatore di calore
        gdatiReport.rcaRendimentoTermico = ""

        ' 6 - Sezione B: combustibili e fabbisogni energetici
        ' 6.1 - Rendimenti globali medi stagionali Eta
        gdatiReport.rcbRendimentoProduzione = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Rendimento_Generatore)
        gdatiReport.rcbRendimentoRegolazione = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Rendimento_Regolazione)
        gdatiReport.rcbRendimentoDistribuzione = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Rendimento_Distribuzione)
        gdatiReport.rcbRendimentoEmissione = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Rendimento_Emissione)
        gdatiReport.rcbRendimentoGlobale = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Rend_Tot_Generatore(0))
        gdatiReport.rcbRendimentoGlobaleValoreLimite = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Rend_Tot_Sistema(0))

        ' 6.2 - Fabbisogno di energia annuo
        gdatiReport.rccMetodoCalcolo = ""
        gdatiReport.rccValoreProgetto = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.FEP_KwhM2Anno(0))
        gdatiReport.rccConfrontoLimite = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Limite_Legge_KWhM2Anno(0))

        gdatiReport.rccFabbisognoCombustibile = ""
        gdatiReport.rccFabbisognoEnergiaElettricaRete = String.Format(Mes(412), ProgettoTemporaneo.IProgetto.Fabbisogno_Totale_Elettrico(0))
        ' This is a fixed literal, not a formatted value, so the local electricity demand always
        ' prints as 0.
        gdatiReport.rccFabbisognoEnergiaElettricaLocale = "0"

        ' Sezione C - Si valuta attraverso una analisi di fattibilità
        gdatiReport.rcdValoreProgetto = ""

        ' Sezione D - Fabbisogni energetici nelle condizioni di progetto
        gdatiReport.rceFabbisognoCombustibile = ""
        gdatiReport.rceFabbisognoEnergiaRete = ""
        gdatiReport.rceFabbisognoEnergiaLocale = ""

        ' Sezione F - Copertura percentuale
        Dim fabbSolare As Double = 0
        Dim enSolare As Double = 0
        Dim percEnSolare As Double = 0
        Dim m As Integer = 0

        ' Solar coverage over twelve months (0 to 11), so Q_mensile_acqua and
        ' energia_pannello_solare need at least 12 elements each. Each month's panel energy is
        ' capped at that month's hot-water demand, so a surplus in summer cannot make up for a
        ' shortfall in winter. Example: demand 100 every month, panel 150 for six months and 50
        ' for the other six, gives enSolare = 6*100 + 6*50 = 900 and fabbSolare = 1200.
        For m = 0 To 11
            fabbSolare += ProgettoTemporaneo.IProgetto.Q_mensile_acqua(m)
            If ProgettoTemporaneo.IProgetto.energia_pannello_solare(m) > ProgettoTemporaneo.IProgetto.Q_mensile_acqua(m) Then
                enSolare += ProgettoTemporaneo.IProgetto.Q_mensile_acqua(m)
            Else
                enSolare += ProgettoTemporaneo.IProgetto.energia_pannello_solare(m)
            End If
        Next

        ' With no hot-water demand the ratio would divide by zero, so coverage is reported as 0.
        ' Otherwise it is a fraction, 900 / 1200 = 0.75 in the example above, not 75. With
        ' non-negative inputs it never exceeds 1 because of the monthly cap.
        If fabbSolare > 0 Then
            percEnSolare = enSolare / fabbSolare
        Else
            percEnSolare = 0
        End If

        gdatiReport.rcfPercentualeCopertura = String.Format(Mes(412), percEnSolare)
        gdatiReport.rcgPercentualeCopertura = ""

        ' Deroghe
        gdatiReport.deroghe = ""

        ' Fonti rinnovabili
        gdatiReport.fontiRinnovabili = ""

        ' 11.1 - Allegati
        gdatiReport.daNumPiantePiano = 0
        gdatiReport.daNumProspettiSezioni = 0
        gdatiReport.daNumElaboratiGrafici = 0
        gdatiReport.daNumSchemiFunzionali = 0
        gdatiReport.daNumTabelleTermicheOpachi = 0
        gdatiReport.daNumTabelleTermicheFinestre = 0

        gdatiReport.daAltriAllegati = ""

        ' Riempire i dati in fondo al report
        gdatiReport.drDescrizioneAlbo = ""
        ' In a .NET custom format "/" stands for the current culture's date separator, so the
        ' printed date follows the user's regional settings, for example dots instead of slashes.
        gdatiReport.drData = Date.Today.ToString("dd/MM/yyyy")
        gdatiReport.drFirma = ""
    End Sub

    ''' <summary>
    ''' Refills gdatiReport, builds the whole report in a new Word instance and only then shows it.
    ''' The document is left open and unsaved for the user, and this method neither saves nor closes
    ''' it.
    ''' </summary>
    Public Sub ButtonReportUfficiale()
        ' *************************************************************************************************************************
        ' Ad indicare la procedura di generazione dell'Indicatore
        ' *************************************************************************************************************************
        RiempiDatiReport()

        Dim oWord As New Word.Application
        Dim oDoc As Word.Document
        Dim oParagraph As Word.Paragraph
        Dim j As Integer
        Dim ListaTabelle() As DataTable
        Dim TitoliTabelle() As String
        Dim i As Integer

        ' ******************************************* Preparazione del file *******************************************
        ' Task: Preparazione dell'applicativo e del documento
        oWord.Visible = False                                 ' Applicazione non-visibile
        Try
        oDoc = oWord.Documents.Add                            ' Creazione del documento

        ' ******************************************* PAGINA - Copertina *******************************************
        ' Task: Titolo e Intestazione documento.
        oParagraph = oDoc.Content.Paragraphs.Add()
        oParagraph.Range.Text = MsR(200)      ' Intestazione documento
        oParagraph.Range.Font.Bold = 1
        oParagraph.Range.Font.AllCaps = 1
        oParagraph.Range.Font.Name = "Times New Roman"
        oParagraph.Range.Font.Size = 11

        oParagraph.Format.Alignment = WdParagraphAlignment.wdAlignParagraphCenter

        ' The two empty paragraphs leave blank space under the heading.
        oParagraph.Range.InsertParagraphAfter()
        oParagraph.Range.InsertParagraphAfter()

        ' A new paragraph takes on the previous paragraph's formatting, so AllCaps is switched off
        ' explicitly and italic is added for the subtitle.
        oParagraph = oDoc.Content.Paragraphs.Add()
        oParagraph.Range.Text = MsR(201) ' "Indicatore di Prestazione Energetica (IP)"
        oParagraph.Range.Font.Bold = 1
        oParagraph.Range.Font.Italic = 1
        oParagraph.Range.Font.AllCaps = 0
        oParagraph.Range.Font.Name = "Times New Roman"
        oParagraph.Range.Font.Size = 11
        oParagraph.Format.Alignment = WdParagraphAlignment.wdAlignParagraphCenter
        oParagraph.Range.InsertParagraphAfter()

        oParagraph.Range.InsertParagraphAfter()

        ' ******************************************* PAGINA - Identificazione impianto *******************************************
        '++++++++++++++++++++++++++++++++  1. STATO ATTUALE +++++++++++++++++++++++++++++
        Inserisci_Titolo1(oDoc, MsR(202) & "") ' I dati identificativi dell'impianto da esaminare sono i seguenti:

        Inserisci_Riga1(oDoc, MsR(203) & gdatiReport.igComune & MsR(204) & gdatiReport.igProvincia)
        Inserisci_Riga1(oDoc, MsR(205) & gdatiReport.igProgetto)
        Inserisci_Riga1(oDoc, MsR(206) & gdatiReport.igSitoIn)
        Inserisci_Riga1(oDoc, MsR(207) & gdatiReport.igConcessioneEdilizia & MsR(208) & gdatiReport.igDataConcessioneEdilizia)
        Inserisci_Riga1(oDoc, MsR(209))
        ' The classification is printed on its own line, prefixed with a dash, under the label
        ' line MsR(209).
        Inserisci_Riga1(oDoc, " - " & gdatiReport.igClassificazione)
        Inserisci_Riga1(oDoc, MsR(210) & gdatiReport.igNumeroUnitaAbitative)
        Inserisci_Riga1(oDoc, MsR(211) & gdatiReport.igComittente)
        Inserisci_Riga1(oDoc, MsR(212) & gdatiReport.igProgettista)
        Inserisci_Riga1(oDoc, MsR(213) & gdatiReport.igDirettore)
        ' The public-administration flag selects between two alternative sentences. Exactly one of
        ' them is always printed.
        If gdatiReport.igCheckPropPubblica Then
            Inserisci_Riga1(oDoc, MsR(214))
        Else
            Inserisci_Riga1(oDoc, MsR(215))
        End If

        ' ******************************************* PAGINA - Sintesi *******************************************
        'Task: Si richiede di inserire parte degli allegati che abbia la funzione di presentazione a livello grafico del progetto
        '++++++++++++++++++++++++++++++++   2. Sintesi - Attenersi - Elaborati grafici +++++++++++++++++++++++++++++
        Inserisci_Titolo1(oDoc, MsR(231))                                          ' Inserire piante, prospetti, sezioni, schemi funzionali
        Inserisci_Riga1(oDoc, MsR(232))
        ' Each attachment flag selects an "attached" text (234 to 236) or a "not attached" text
        ' (237 to 239), so every line appears in both cases.
        If gdatiReport.ftPianteEdifici Then
            Inserisci_Riga1(oDoc, MsR(234))
        Else
            Inserisci_Riga1(oDoc, MsR(237))
        End If
        If gdatiReport.ftProspettiEdifici Then
            Inserisci_Riga1(oDoc, MsR(235))
        Else
            Inserisci_Riga1(oDoc, MsR(238))
        End If
        If gdatiReport.ftElaboratiGrafici Then
            Inserisci_Riga1(oDoc, MsR(236))
        Else
            Inserisci_Riga1(oDoc, MsR(239))
        End If

        '************************************** CALCOLO CATEGORIA ********************************************************

        '++++++++++++++++++++++++++++++++   PAGINA -  2.1 Architettura - Cat. +++++++++++++++++++++++++++++
        Inserisci_Titolo1(oDoc, MsR(241))
        Inserisci_Riga1(oDoc, MsR(242) & gdatiReport.pcGradiGiorno & MsR(243))
        Inserisci_Riga1(oDoc, MsR(244))
        Inserisci_Riga1(oDoc, MsR(245) & gdatiReport.pcTempMinimaProgetto & MsR(246))

        '++++++++++++++++++++++++++++++++   PAGINA -  3. Scheda descrittiva dell'edificio +++++++++++++++++++++++++++++
        Inserisci_Titolo1(oDoc, MsR(251))
        Inserisci_Riga1(oDoc, MsR(252) & gdatiReport.dtVolumePartiAbitabili & MsR(253))
        Inserisci_Riga1(oDoc, MsR(254) & gdatiReport.dtSupEsterna & MsR(255))
        Inserisci_Riga1(oDoc, MsR(256) & gdatiReport.dtRapportoSV & MsR(257))
        Inserisci_Riga1(oDoc, MsR(258) & gdatiReport.dtSuperficieUtile & MsR(259))
        Inserisci_Riga1(oDoc, MsR(260) & gdatiReport.dtValProgettoTempInterna & MsR(261))
        Inserisci_Riga1(oDoc, MsR(262) & gdatiReport.dtValProgettoUmiditaInterna & MsR(263))

        '+++++++++++++++++++++++++++++++++++++++ 4. Scheda descrittiva ++++++++++++++++++++++++++++++++++++++++
        Inserisci_Titolo1(oDoc, MsR(271)) ' a-Architettura dell'impianto - Come lo schema funzionale generale
        Inserisci_Titolo2(oDoc, MsR(272)) ' Tabella istituzionale - Come lo schema funzionale generale

        Inserisci_Titolo3(oDoc, MsR(273)) ' b-Impianto
        Inserisci_Riga1(oDoc, MsR(274) & gdatiReport.diaTipologia)
        Inserisci_Riga1(oDoc, MsR(275) & gdatiReport.diaSistGenerazione)
        Inserisci_Riga1(oDoc, MsR(276) & gdatiReport.diaSistTermoRegolazione)
        Inserisci_Riga1(oDoc, MsR(277) & gdatiReport.diaSistContab)
        Inserisci_Riga1(oDoc, MsR(278) & gdatiReport.diaSistDistribuzione)
        Inserisci_Riga1(oDoc, MsR(279) & gdatiReport.diaSistVentForzata)
        Inserisci_Riga1(oDoc, MsR(280) & gdatiReport.diaSistAccumTermico)
        Inserisci_Riga1(oDoc, MsR(281) & gdatiReport.diaProdAcquaSanitaria)
        Inserisci_Riga1(oDoc, MsR(282))
        Inserisci_Riga1(oDoc, MsR(283) & gdatiReport.diaDurezzaAcqua)
        Inserisci_Riga1(oDoc, MsR(284) & gdatiReport.diaGradiFrancesi)

        Inserisci_Titolo3(oDoc, MsR(290)) ' b2-Generatore di calore
        Inserisci_Riga1(oDoc, MsR(291) & gdatiReport.dibFluido)
        Inserisci_Riga1(oDoc, MsR(292) & gdatiReport.dibValPotenzaTermica)
        Inserisci_Riga1(oDoc, MsR(293) & gdatiReport.dibRendTermicoUtile100)
        Inserisci_Riga1(oDoc, MsR(294) & gdatiReport.dibValoreProgetto1)
        Inserisci_Riga1(oDoc, MsR(295) & gdatiReport.dibValMinRegolamento1)
        Inserisci_Riga1(oDoc, MsR(296) & gdatiReport.dibRendTermicoUtile30)
        Inserisci_Riga1(oDoc, MsR(297) & gdatiReport.dibValoreProgetto2)
        Inserisci_Riga1(oDoc, MsR(298) & gdatiReport.dibValMinRegolamento2)
        Inserisci_Riga1(oDoc, MsR(299) & gdatiReport.dibCombustibile)
        Inserisci_Riga1(oDoc, MsR(301))
        Inserisci_Riga1(oDoc, MsR(302))

        Inserisci_Titolo3(oDoc, MsR(311)) ' b3-Sistemi di regolazione e termoregolazione
        Dim TestoPagina As String
        TestoPagina = MsR(312)
        If gdatiReport.dicConduzioneContinua Then
            TestoPagina = TestoPagina & MsR(313)
        ElseIf gdatiReport.dicConduzioneIntermittente Then
            TestoPagina = TestoPagina & MsR(315)
        Else
            TestoPagina = TestoPagina & MsR(314) & MsR(316)
        End If
        Inserisci_Riga1(oDoc, TestoPagina)
        Inserisci_Riga1(oDoc, MsR(317))
        Inserisci_Riga2(oDoc, MsR(318) & gdatiReport.dicDescFunzSistTelegestione)

        Inserisci_Riga1(oDoc, MsR(319))
        Inserisci_Riga2(oDoc, MsR(320) & gdatiReport.dicCentralinaClimatica)
        Inserisci_Riga2(oDoc, MsR(321) & gdatiReport.dicDescFunzCentralinaClimatica)
        Inserisci_Riga2(oDoc, MsR(322) & gdatiReport.dicNumLivelliProgrammazione)
        Inserisci_Riga2(oDoc, MsR(323) & gdatiReport.dicOrgAttuazione)
        Inserisci_Riga2(oDoc, MsR(324) & gdatiReport.dicDescFunzOrganiAttuazione)

        Inserisci_Riga1(oDoc, MsR(325))
        Inserisci_Riga2(oDoc, MsR(326) & gdatiReport.dicNumApparecchi)
        Inserisci_Riga2(oDoc, MsR(327) & gdatiReport.dicDescFunzRegClimatici)
        Inserisci_Riga2(oDoc, MsR(328) & gdatiReport.dicLivProgRegClimatici)

        Inserisci_Riga1(oDoc, MsR(329))
        Inserisci_Riga2(oDoc, MsR(330) & gdatiReport.dicNumApparecchiRegTemp)
        Inserisci_Riga2(oDoc, MsR(331) & gdatiReport.dicDescFunzRegTemp)

        Inserisci_Titolo3(oDoc, MsR(332)) ' b4-Sistemi di contabilizzazione
        Inserisci_Riga1(oDoc, MsR(333) & gdatiReport.didNumApparecchi)
        Inserisci_Riga1(oDoc, MsR(334) & gdatiReport.didDescFunz)

        Inserisci_Titolo3(oDoc, MsR(335)) ' c-Terminali di erogazione
        Inserisci_Riga1(oDoc, MsR(336) & gdatiReport.dieNumApparecchi)
        Inserisci_Riga1(oDoc, MsR(337) & gdatiReport.dieTipo)
        Inserisci_Riga1(oDoc, MsR(338) & gdatiReport.diePotenzaTermicaNominale)

        Inserisci_Titolo3(oDoc, MsR(339)) ' d-Sistema di distribuzione
        Inserisci_Riga1(oDoc, MsR(340) & gdatiReport.difCarattPrincipali)

        Inserisci_Titolo3(oDoc, MsR(341)) ' e-Generatore di calore
        ' This line and the functional-diagram line have no label text, so with an empty field
        ' they insert an empty line.
        Inserisci_Riga1(oDoc, gdatiReport.digGenerale)

        Inserisci_Titolo3(oDoc, MsR(342)) ' g-Pompa/e di circolazione / g1-Pompa/e principal/e
        Inserisci_Riga1(oDoc, MsR(343) & gdatiReport.dihTipologia)
        Inserisci_Riga1(oDoc, MsR(344) & gdatiReport.dihConduttivitaTermica)
        Inserisci_Riga1(oDoc, MsR(345) & gdatiReport.dihSpessore)

        Inserisci_Titolo3(oDoc, MsR(346)) ' g2-Pompa/e secondaria/e dell'accumulo solare
        Inserisci_Riga1(oDoc, MsR(347) & gdatiReport.diiPortata)
        Inserisci_Riga1(oDoc, MsR(348) & gdatiReport.diiPrevalenza)
        Inserisci_Riga1(oDoc, MsR(349) & gdatiReport.diiVelocita)
        Inserisci_Riga1(oDoc, MsR(350) & gdatiReport.diiPressione)
        Inserisci_Riga1(oDoc, MsR(351) & gdatiReport.diiAssorbimento)

        Inserisci_Titolo3(oDoc, MsR(352)) ' h-Accessori
        Inserisci_Riga1(oDoc, MsR(353) & gdatiReport.dijGenerale)


        '++++++++++++++++++++++++++++++++   PAGINA - Schemi funzionali +++++++++++++++++++++++++++++
        Inserisci_Titolo3(oDoc, MsR(354))
        Inserisci_Riga1(oDoc, gdatiReport.dikSchemiFunzionali)

        '++++++++++++++++++++++++++++++++   PAGINA - Elementi fotografici +++++++++++++++++++++++++++++
        Inserisci_Titolo2(oDoc, MsR(361))
        Inserisci_Riga1(oDoc, MsR(362) & gdatiReport.diFotDescFunz)

        '++++++++++++++++++++++++++++++++   PAGINA - Altre informazioni e considerazioni +++++++++++++++++++++++++++++
        Inserisci_Titolo2(oDoc, MsR(371))
        Inserisci_Riga1(oDoc, MsR(372) & gdatiReport.diAltriDescrFunz)

        '++++++++++++++++++++++++++++++++   PAGINA - Sezione A: stato attuale dell'impianto +++++++++++++++++++++++++++++
        Inserisci_Titolo1(oDoc, MsR(381))

        Inserisci_Titolo2(oDoc, MsR(382))
        Inserisci_Riga1(oDoc, MsR(383) & gdatiReport.rcaCompOpachi)
        Inserisci_Riga1(oDoc, "")
        Inserisci_Riga1(oDoc, MsR(384) & gdatiReport.rcaConfrontoLimite01)
        ' MsR(385) follows every checked item in Section A and is reused unchanged each time. The
        ' empty lines only add spacing between items.
        Inserisci_Riga1(oDoc, MsR(385))
        Inserisci_Riga1(oDoc, "")
        Inserisci_Riga1(oDoc, MsR(387) & gdatiReport.rcaCompFinestrati)
        Inserisci_Riga1(oDoc, MsR(388) & gdatiReport.rcaConfrontoLimite02)
        Inserisci_Riga1(oDoc, MsR(385))
        Inserisci_Riga1(oDoc, "")
        Inserisci_Riga1(oDoc, MsR(390) & gdatiReport.rcaClassePermeabilita)
        Inserisci_Riga1(oDoc, MsR(385))
        Inserisci_Riga1(oDoc, "")
        Inserisci_Riga1(oDoc, MsR(392) & gdatiReport.rcaSistemiSchermantiVetrate)
        Inserisci_Riga1(oDoc, MsR(393) & gdatiReport.rcaAttPontiTermici)
        Inserisci_Riga1(oDoc, "")
        Inserisci_Riga1(oDoc, MsR(394) & gdatiReport.rcaTrasmittanzaTermicaU)
        Inserisci_Riga1(oDoc, MsR(395) & gdatiReport.rcaConfrontoLimite03)
        Inserisci_Riga1(oDoc, MsR(385))
        Inserisci_Riga1(oDoc, "")
        Inserisci_Riga1(oDoc, MsR(396) & gdatiReport.rcaVerificaTermoIgrometrica)
        Inserisci_Riga1(oDoc, MsR(385))
        Inserisci_Riga1(oDoc, "")
        Inserisci_Riga1(oDoc, MsR(398) & gdatiReport.rcaNumeroRicambiAria)
        Inserisci_Riga1(oDoc, MsR(385))
        Inserisci_Riga1(oDoc, "")
        ' Air flow values are wrapped between a label and a closing text, MsR(402), shared by both
        ' flow lines.
        Inserisci_Riga1(oDoc, MsR(399) & gdatiReport.rcaPortataAriaRicambio & MsR(402))
        Inserisci_Riga1(oDoc, MsR(385))
        Inserisci_Riga1(oDoc, "")
        Inserisci_Riga1(oDoc, MsR(400) & gdatiReport.rcaPortataAriaCircolante & MsR(402))
        Inserisci_Riga1(oDoc, "")
        Inserisci_Riga1(oDoc, MsR(401) & gdatiReport.rcaRendimentoTermico)

        ' 6 - Sezione B: combustibili e fabbisogni energetici
        ' 6.1 - Rendimenti globali medi stagionali Eta
        Inserisci_Titolo2(oDoc, MsR(411))
        Inserisci_Riga1(oDoc, MsR(412) & gdatiReport.rcbRendimentoProduzione)
        Inserisci_Riga1(oDoc, MsR(413) & gdatiReport.rcbRendimentoRegolazione)
        Inserisci_Riga1(oDoc, MsR(414) & gdatiReport.rcbRendimentoDistribuzione)
        Inserisci_Riga1(oDoc, MsR(415) & gdatiReport.rcbRendimentoEmissione)
        Inserisci_Riga1(oDoc, MsR(416) & gdatiReport.rcbRendimentoGlobale)
        Inserisci_Riga1(oDoc, MsR(417) & gdatiReport.rcbRendimentoGlobaleValoreLimite)

        ' 6.2 - Fabbisogno di energia annuo
        Inserisci_Titolo2(oDoc, MsR(421))
        Inserisci_Riga1(oDoc, MsR(422) & gdatiReport.rccMetodoCalcolo)
        ' Values in this section are placed between a label and a trailing text, for example
        ' MsR(423) value MsR(424), so an empty field leaves the two texts next to each other.
        Inserisci_Riga1(oDoc, MsR(423) & gdatiReport.rccValoreProgetto & MsR(424))
        Inserisci_Riga1(oDoc, MsR(425) & gdatiReport.rccConfrontoLimite & MsR(426))

        Inserisci_Riga1(oDoc, MsR(432) & gdatiReport.rccFabbisognoCombustibile & MsR(433))
        Inserisci_Riga1(oDoc, MsR(434) & gdatiReport.rccFabbisognoEnergiaElettricaRete & MsR(436))
        Inserisci_Riga1(oDoc, MsR(435) & gdatiReport.rccFabbisognoEnergiaElettricaLocale & MsR(436))

        ' Sezione C - Si valuta attraverso una analisi di fattibilità
        Inserisci_Titolo2(oDoc, MsR(438))
        Inserisci_Riga1(oDoc, MsR(439) & gdatiReport.rcdValoreProgetto & MsR(440))

        ' Sezione D - Fabbisogni energetici nelle condizioni di progetto
        Inserisci_Titolo2(oDoc, MsR(444))
        Inserisci_Riga1(oDoc, MsR(445) & gdatiReport.rceFabbisognoCombustibile & MsR(446))
        Inserisci_Riga1(oDoc, MsR(447) & gdatiReport.rceFabbisognoEnergiaRete & MsR(449))
        Inserisci_Riga1(oDoc, MsR(448) & gdatiReport.rceFabbisognoEnergiaLocale & MsR(449))

        ' Sezione F - Copertura percentuale
        Inserisci_Titolo2(oDoc, MsR(451))
        Inserisci_Riga1(oDoc, MsR(452) & gdatiReport.rcfPercentualeCopertura)

        Inserisci_Titolo2(oDoc, MsR(461))
        Inserisci_Riga1(oDoc, MsR(462) & gdatiReport.rcgPercentualeCopertura)

        ' Deroghe
        Inserisci_Titolo1(oDoc, MsR(471))
        Inserisci_Riga1(oDoc, MsR(472) & gdatiReport.deroghe)

        ' Fonti rinnovabili
        Inserisci_Titolo1(oDoc, MsR(481))
        Inserisci_Riga1(oDoc, MsR(482) & gdatiReport.fontiRinnovabili)

        ' 11.1 - Allegati
        Inserisci_Titolo1(oDoc, MsR(491))
        ' The integer counts come first and are turned into text by the & concatenation.
        Inserisci_Riga1(oDoc, gdatiReport.daNumPiantePiano & MsR(492))
        Inserisci_Riga1(oDoc, gdatiReport.daNumProspettiSezioni & MsR(493))
        Inserisci_Riga1(oDoc, gdatiReport.daNumElaboratiGrafici & MsR(494))
        Inserisci_Riga1(oDoc, gdatiReport.daNumSchemiFunzionali & MsR(495))
        Inserisci_Riga1(oDoc, gdatiReport.daNumTabelleTermicheOpachi & MsR(496))
        Inserisci_Riga1(oDoc, gdatiReport.daNumTabelleTermicheFinestre & MsR(497))

        Inserisci_Riga1(oDoc, MsR(498) & gdatiReport.daAltriAllegati)

        ' Fine Scheda - Firma
        Inserisci_Titolo1(oDoc, MsR(501))
        Inserisci_Riga1(oDoc, MsR(502) & gdatiReport.drDescrizioneAlbo & MsR(503))
        Inserisci_Riga1(oDoc, MsR(504))

        Inserisci_Riga1(oDoc, MsR(505))
        Inserisci_Riga1(oDoc, MsR(506))
        Inserisci_Riga1(oDoc, MsR(507) & gdatiReport.drData)
        Inserisci_Riga1(oDoc, MsR(508))

        Inserisci_Riga1(oDoc, "")
        Inserisci_Riga1(oDoc, "")
        Inserisci_Riga1(oDoc, MsR(509))

        Inserisci_Riga1(oDoc, "")
        ' The page break starts the verification tables on a new page.
        Inserisci_Interruzione_pagina(oDoc)


        '++++++++++++++++++++++++++++++  Componenti e verifiche +++++++++++++++++++++++++++++++
        i = 0
        ' ReDim resets both arrays to a single element before the helper fills them. The indices
        ' 0, 1 and 2 used below require the helper to leave at least three tables and three
        ' titles; it does, with empty slots when there are no zones.
        ReDim ListaTabelle(0)
        ReDim TitoliTabelle(0)
        Dammi_Componenti_Verifica_Per_Report(ListaTabelle, TitoliTabelle)

        ' These table headings reuse MsR(384), MsR(387) and MsR(388), the same texts that
        ' introduce the opaque-component, window and limit-comparison lines in Section A, so the
        ' tables line up with those lines.
        Inserisci_Titolo2(oDoc, MsR(384))
        Inserisci_Tabella(oDoc, ListaTabelle(0), TitoliTabelle(0))
        Inserisci_Riga1(oDoc, "")

        Inserisci_Titolo2(oDoc, MsR(387))
        Inserisci_Tabella(oDoc, ListaTabelle(1), TitoliTabelle(1))
        Inserisci_Riga1(oDoc, "")

        Inserisci_Titolo2(oDoc, MsR(388))
        Inserisci_Tabella(oDoc, ListaTabelle(2), TitoliTabelle(2))
        Inserisci_Interruzione_pagina(oDoc)

        ' ******************************************* PAGINA - Falda *******************************************
        '++++++++++++++++++++++++++ Elenco delle Falde e verifiche Igroscopiche ++++++++++++++++++++++++++++
        Inserisci_Titolo1(oDoc, MsR(396))
        ' The arrays are reset again so that tables from the previous helper cannot be printed a
        ' second time here.
        ReDim ListaTabelle(0)
        ReDim TitoliTabelle(0)
        Dammi_Componenti_Verifica_IGRo_Per_Report(ListaTabelle, TitoliTabelle)

        ' The loop is driven by the number of titles, so ListaTabelle must hold at least as many
        ' tables as TitoliTabelle has titles. Any count works, including a single table.
        For j = 0 To TitoliTabelle.Length - 1
            Inserisci_Tabella(oDoc, ListaTabelle(j), TitoliTabelle(j))
        Next
        Inserisci_Interruzione_pagina(oDoc)


        ' ******************************************* PAGINA - Aria *******************************************
        '++++++++++++++++++++++++++ Ricambi Aria ZONA E Aria CIRCOLANTE ZONA ++++++++++++++++++++++++++++
        ReDim ListaTabelle(0)
        ReDim TitoliTabelle(0)
        Dammi_Tabella_Zone_ARIA_Report(ListaTabelle, TitoliTabelle)

        Inserisci_Titolo2(oDoc, MsR(398))
        Inserisci_Tabella(oDoc, ListaTabelle(0), TitoliTabelle(0))
        Inserisci_Riga1(oDoc, "")

        Inserisci_Titolo2(oDoc, MsR(399))
        Inserisci_Tabella(oDoc, ListaTabelle(1), TitoliTabelle(1))

        Catch
            oWord.Quit(False)
            oWord = Nothing
            Throw
        End Try

        ' Making Word visible is the last step. The user receives the document only after every
        ' table has been added.
        oWord.Visible = True
    End Sub


    ''' <summary>
    ''' Word twins of the Report_Ufficiale_Text helpers: Titolo1 in capitals, then indents of 2, 4, 6
    ''' and 8 characters (6 pt each), titles in bold, each paragraph followed by an empty one.
    ''' </summary>
    Public Sub Inserisci_Titolo1(ByVal doc As Document, ByVal Testo As String)
        Inserisci_Testo_Word(doc, Testo, 1, 1, 0)
    End Sub

    Public Sub Inserisci_Titolo2(ByVal doc As Document, ByVal Testo As String)
        Inserisci_Testo_Word(doc, Testo, 1, 0, 12)
    End Sub

    Public Sub Inserisci_Titolo3(ByVal doc As Document, ByVal Testo As String)
        Inserisci_Testo_Word(doc, Testo, 1, 0, 24)
    End Sub

    Public Sub Inserisci_Riga1(ByVal doc As Document, ByVal Testo As String)
        Inserisci_Testo_Word(doc, Testo, 0, 0, 36)
    End Sub

    Public Sub Inserisci_Riga2(ByVal doc As Document, ByVal Testo As String)
        Inserisci_Testo_Word(doc, Testo, 0, 0, 48)
    End Sub

    ' Section heading of the detailed report, written with Titolo1 as Report_Dettaglio_Text does.
    Public Sub Inserisci_Paragrafo(ByVal doc As Document, ByVal Testo As String)
        Inserisci_Titolo1(doc, Testo)
    End Sub

    Public Sub Inserisci_Interruzione_pagina(ByVal doc As Document)
        doc.Content.Paragraphs.Add().Range.InsertBreak(WdBreakType.wdPageBreak)
    End Sub

    ''' <summary>
    ''' Word twin of Inserisci_Tabella_Testo: a null or empty table is skipped, title included; the
    ''' title is a Titolo1, then one row per DataRow with every column, no header row, and an empty
    ''' paragraph after it.
    ''' </summary>
    Public Sub Inserisci_Tabella(ByVal doc As Document, ByVal Dati As DataTable, ByVal Titolo As String)
        Dim tabella As Table

        If Dati Is Nothing Then Exit Sub
        If Dati.Rows.Count < 1 Then Exit Sub

        Inserisci_Titolo1(doc, Titolo)
        tabella = doc.Tables.Add(doc.Content.Paragraphs.Add().Range, Dati.Rows.Count, Dati.Columns.Count)
        For r As Integer = 0 To Dati.Rows.Count - 1
            For c As Integer = 0 To Dati.Columns.Count - 1
                tabella.Cell(r + 1, c + 1).Range.Text = Dati.Rows(r)(c).ToString
            Next
        Next
        doc.Content.Paragraphs.Add()
    End Sub

    ' Every attribute is set, because a new paragraph takes on the previous paragraph's format.
    Private Sub Inserisci_Testo_Word(ByVal doc As Document, ByVal Testo As String, ByVal Grassetto As Integer, _
                                     ByVal Maiuscolo As Integer, ByVal Rientro As Single)
        Dim paragrafo As Paragraph = doc.Content.Paragraphs.Add()
        paragrafo.Range.Text = Testo
        paragrafo.Range.Font.Bold = Grassetto
        paragrafo.Range.Font.Italic = 0
        paragrafo.Range.Font.AllCaps = Maiuscolo
        paragrafo.Range.Font.Name = "Times New Roman"
        paragrafo.Range.Font.Size = 11
        paragrafo.Format.Alignment = WdParagraphAlignment.wdAlignParagraphLeft
        paragrafo.Format.LeftIndent = Rientro
        paragrafo.Format.SpaceAfter = 0
        paragrafo.Range.InsertParagraphAfter()
    End Sub

End Module
