' Builds a plain-text report in temp.txt beside the executable and then hands that file to
' ApriConDesktop. RiempiDatiReport runs first so gdatiReport holds the values that later lines
' read. Most lines join a numbered MsR text with one gdatiReport field, sometimes with a second
' MsR text as a suffix. Each line goes through one of six writer helpers, which differ only in
' indentation and casing, and each helper adds a blank line. Three batches of tables come from
' LibraryStruttura_Report and are written with Inserisci_Tabella_Testo, and the writer is closed
' before the file is opened.
Option Explicit On

Imports System.IO
Imports System.Data

Module Report_Ufficiale_Text


    ''' <summary>
    ''' Writes every section in a fixed order: header, project data, attachments, general and plant
    ''' data, requirement checks, signature, then the verification tables. Moving a block moves it
    ''' in the output, and the gdatiReport reads depend on RiempiDatiReport having already run.
    ''' </summary>
    Sub ButtonReportUfficiale_Text()
        ' Loop index for the hygrometric table batch further down.
        Dim LibWOR As Integer

        'Procedura che carica tutti i dati nella STRUTTURA di RIEPILOGO GDATI()
        RiempiDatiReport()

        Dim nomefile As String
        ' The output name is fixed, so each run writes over the report from the previous run.
        nomefile = IO.Path.Combine(Application.StartupPath, "temp.txt")

        Dim fileWriter As StreamWriter

        Dim Tabella As  DataTable()
        Dim NTabelle As Integer


        'Creo il file Txt e comincio a riempirlo:
        fileWriter = New StreamWriter(nomefile)

        'Inizio allo scrivere il file
        '#Region "Intestazione"
        'Seconda Intestazione (Intestazione 1)
        Inserisci_Intestazione(fileWriter, MsR(200))
        'Seconda Intestazione (Intestazione 2)
        Inserisci_Intestazione(fileWriter, MsR(201))
        'Titolo 1 (Sezione 1 !!)
        Inserisci_Titolo1(fileWriter, MsR(202))
        'N Progetto
        Inserisci_Riga1(fileWriter, MsR(203) & gdatiReport.igComune & MsR(204) & gdatiReport.igProvincia)
        ' Each of these lines is the MsR label text joined directly to the field value, so any
        ' spacing between the two must come from the MsR text itself.
        Inserisci_Riga1(fileWriter, MsR(205) & gdatiReport.igProgetto)
        Inserisci_Riga1(fileWriter, MsR(206) & gdatiReport.igSitoIn)
        Inserisci_Riga1(fileWriter, MsR(207) & gdatiReport.igConcessioneEdilizia & MsR(208) & gdatiReport.igDataConcessioneEdilizia)
        Inserisci_Riga1(fileWriter, MsR(209) & gdatiReport.igClassificazione)
        Inserisci_Riga1(fileWriter, MsR(210) & gdatiReport.igNumeroUnitaAbitative)
        'Committente                --     Progetista                --     Direttore dei Lavori
        Inserisci_Riga1(fileWriter, MsR(211) & gdatiReport.igComittente)
        Inserisci_Riga1(fileWriter, MsR(212) & gdatiReport.igProgettista)
        Inserisci_Riga1(fileWriter, MsR(213) & gdatiReport.igDirettore)

        'Proprieta Pubblica
        If gdatiReport.igCheckPropPubblica = True Then
            ' Exactly one of the two fixed texts 214 or 215 is written, chosen by the
            ' public-property flag.
            Inserisci_Riga1(fileWriter, MsR(214))
        Else
            Inserisci_Riga1(fileWriter, MsR(215))
        End If


        'DOCUMENTI ALLEGATI 1.2
        Inserisci_Titolo1(fileWriter, MsR(231))
        'Sottotitolo Documenti Allegati
        Inserisci_Riga1(fileWriter, MsR(232))
        'NUMERO PIANTE - PROSPECTTI - ELABORATI GRAFICI
        If gdatiReport.ftPianteEdifici = True Then
            ' Each attachment flag picks one of two fixed texts (234/237, 235/238, 236/239), so
            ' every one of the three items always prints a line, whether the flag is set or not.
            Inserisci_Riga1(fileWriter, MsR(234))
        Else
            Inserisci_Riga1(fileWriter, MsR(237))
        End If
        If gdatiReport.ftProspettiEdifici = True Then
            Inserisci_Riga1(fileWriter, MsR(235))
        Else
            Inserisci_Riga1(fileWriter, MsR(238))
        End If
        If gdatiReport.ftElaboratiGrafici = True Then
            Inserisci_Riga1(fileWriter, MsR(236))
        Else
            Inserisci_Riga1(fileWriter, MsR(239))
        End If

        'DATI GENERALI PROGETTO 1.3
        Inserisci_Titolo1(fileWriter, MsR(241))
        ' Here and in the next blocks, a second MsR text after the value acts as its unit or
        ' trailing label.
        Inserisci_Riga1(fileWriter, MsR(242) & gdatiReport.pcGradiGiorno & MsR(243))
        Inserisci_Riga1(fileWriter, MsR(244))
        Inserisci_Riga1(fileWriter, MsR(245) & gdatiReport.pcTempMinimaProgetto & MsR(246))

        'VOLUMI-SUPERFICIE-SUP TRASPARENTI 1.4
        Inserisci_Titolo1(fileWriter, MsR(251))
        Inserisci_Riga1(fileWriter, MsR(252) & gdatiReport.dtVolumePartiAbitabili & MsR(253))
        Inserisci_Riga1(fileWriter, MsR(254) & gdatiReport.dtSupEsterna & MsR(255))
        Inserisci_Riga1(fileWriter, MsR(256) & gdatiReport.dtRapportoSV & MsR(257))
        Inserisci_Riga1(fileWriter, MsR(258) & gdatiReport.dtSuperficieUtile & MsR(259))

        'CONDIZIONI INTERNE DI PROGETTO
        Inserisci_Riga1(fileWriter, MsR(260) & gdatiReport.dtValProgettoTempInterna & MsR(261))
        Inserisci_Riga1(fileWriter, MsR(262) & gdatiReport.dtValProgettoUmiditaInterna & MsR(263))

        'DATI IMPIANTO TERMICO 1.5 

        Inserisci_Titolo1(fileWriter, MsR(271))
        'Inserisce Solo L'imapianto di riscaldamento
        Inserisci_Titolo2(fileWriter, MsR(272))
        ' Third-level heading, indented four spaces, under the second-level heading written just
        ' above.
        Inserisci_Titolo3(fileWriter, MsR(273))
        Inserisci_Riga1(fileWriter, MsR(274) & gdatiReport.diaTipologia)
        Inserisci_Riga1(fileWriter, MsR(275) & gdatiReport.diaSistGenerazione)
        Inserisci_Riga1(fileWriter, MsR(276) & gdatiReport.diaSistTermoRegolazione)
        Inserisci_Riga1(fileWriter, MsR(277) & gdatiReport.diaSistContab)
        Inserisci_Riga1(fileWriter, MsR(278) & gdatiReport.diaSistDistribuzione)
        Inserisci_Riga1(fileWriter, MsR(279) & gdatiReport.diaSistVentForzata)
        Inserisci_Riga1(fileWriter, MsR(280) & gdatiReport.diaSistAccumTermico)
        Inserisci_Riga1(fileWriter, MsR(281) & gdatiReport.diaProdAcquaSanitaria)
        Inserisci_Riga1(fileWriter, MsR(282) & gdatiReport.diaDurezzaAcqua)
        Inserisci_Riga1(fileWriter, MsR(283) & gdatiReport.diaGradiFrancesi)

        'GENERATORI DI CALORE - CALDAIE 1.5.2
        Inserisci_Titolo3(fileWriter, MsR(290))
        Inserisci_Riga1(fileWriter, MsR(291) & gdatiReport.dibFluido)
        Inserisci_Riga1(fileWriter, MsR(292) & gdatiReport.dibValPotenzaTermica)
        Inserisci_Riga1(fileWriter, MsR(293) & gdatiReport.dibRendTermicoUtile100)
        Inserisci_Riga1(fileWriter, MsR(294) & gdatiReport.dibValoreProgetto1)
        Inserisci_Riga1(fileWriter, MsR(295) & gdatiReport.dibValMinRegolamento1)
        Inserisci_Riga1(fileWriter, MsR(296) & gdatiReport.dibRendTermicoUtile30)
        Inserisci_Riga1(fileWriter, MsR(297) & gdatiReport.dibValoreProgetto2)
        Inserisci_Riga1(fileWriter, MsR(298) & gdatiReport.dibValMinRegolamento2)
        Inserisci_Riga1(fileWriter, MsR(299) & gdatiReport.dibCombustibile)
        Inserisci_Riga1(fileWriter, MsR(301))
        Inserisci_Riga1(fileWriter, MsR(302))

        'Sistemi di Controllo
        Inserisci_Titolo3(fileWriter, MsR(311))
        Dim DiCSTemp As String
        DiCSTemp = MsR(312)
        ' Continuous operation is checked first, so if both flags are set only text 313 is
        ' appended. If neither flag is set, texts 314 and 316 are appended together.
        If gdatiReport.dicConduzioneContinua = True Then
            DiCSTemp = DiCSTemp & MsR(313)
        ElseIf gdatiReport.dicConduzioneIntermittente = True Then
            DiCSTemp = DiCSTemp & MsR(315)
        Else
            DiCSTemp = DiCSTemp & MsR(314) & MsR(316)
        End If
        Inserisci_Riga1(fileWriter, DiCSTemp)
        Inserisci_Riga1(fileWriter, MsR(317))
        ' Inserisci_Riga2 indents eight spaces, so these lines sit under the sub-heading 317
        ' written just before them.
        Inserisci_Riga2(fileWriter, MsR(318) & gdatiReport.dicDescFunzSistTelegestione)

        Inserisci_Riga1(fileWriter, MsR(319))
        Inserisci_Riga2(fileWriter, MsR(320) & gdatiReport.dicCentralinaClimatica)
        Inserisci_Riga2(fileWriter, MsR(321) & gdatiReport.dicDescFunzCentralinaClimatica)
        Inserisci_Riga2(fileWriter, MsR(322) & gdatiReport.dicNumLivelliProgrammazione)
        Inserisci_Riga2(fileWriter, MsR(323) & gdatiReport.dicOrgAttuazione)
        Inserisci_Riga2(fileWriter, MsR(324) & gdatiReport.dicDescFunzOrganiAttuazione)

        'REGOLAZIONE CLIMATICA
        Inserisci_Riga1(fileWriter, MsR(325))
        Inserisci_Riga2(fileWriter, MsR(326) & gdatiReport.dicNumApparecchi)
        Inserisci_Riga2(fileWriter, MsR(327) & gdatiReport.dicDescFunzRegClimatici)
        Inserisci_Riga2(fileWriter, MsR(328) & gdatiReport.dicLivProgRegClimatici)

        'REGOLATORE AUTOM. TEMP.AMB.
        Inserisci_Riga1(fileWriter, MsR(329))
        Inserisci_Riga2(fileWriter, MsR(330) & gdatiReport.dicNumApparecchiRegTemp)
        Inserisci_Riga2(fileWriter, MsR(331) & gdatiReport.dicDescFunzRegTemp)

        'Descrizione Caldaie
        Inserisci_Titolo3(fileWriter, MsR(332))
        Inserisci_Riga1(fileWriter, MsR(333) & gdatiReport.didNumApparecchi)
        Inserisci_Riga1(fileWriter, MsR(334) & gdatiReport.didDescFunz)

        'MACCHINE FRIGORIFERE E POMPE DI CALORE
        Inserisci_Titolo3(fileWriter, MsR(335))
        Inserisci_Riga1(fileWriter, MsR(336) & gdatiReport.dieNumApparecchi)
        Inserisci_Riga1(fileWriter, MsR(337) & gdatiReport.dieTipo)
        Inserisci_Riga1(fileWriter, MsR(338) & gdatiReport.diePotenzaTermicaNominale)


        'IMPIANTO IDRICO SANITARIO
        Inserisci_Titolo3(fileWriter, MsR(339))
        Inserisci_Riga1(fileWriter, MsR(340) & gdatiReport.difCarattPrincipali)

        Inserisci_Titolo3(fileWriter, MsR(341))
        ' digGenerale is written without a leading MsR label, so the line holds only the field's
        ' own text.
        Inserisci_Riga1(fileWriter, gdatiReport.digGenerale)

        Inserisci_Titolo3(fileWriter, MsR(342))
        Inserisci_Riga1(fileWriter, MsR(343) & gdatiReport.dihTipologia)
        Inserisci_Riga1(fileWriter, MsR(344) & gdatiReport.dihConduttivitaTermica)
        Inserisci_Riga1(fileWriter, MsR(345) & gdatiReport.dihSpessore)

        Inserisci_Titolo3(fileWriter, MsR(346))
        Inserisci_Riga1(fileWriter, MsR(347) & gdatiReport.diiPortata)
        Inserisci_Riga1(fileWriter, MsR(348) & gdatiReport.diiPrevalenza)
        Inserisci_Riga1(fileWriter, MsR(349) & gdatiReport.diiVelocita)
        Inserisci_Riga1(fileWriter, MsR(350) & gdatiReport.diiPressione)
        Inserisci_Riga1(fileWriter, MsR(351) & gdatiReport.diiAssorbimento)

        Inserisci_Titolo3(fileWriter, MsR(352))
        Inserisci_Riga1(fileWriter, MsR(353) & gdatiReport.dijGenerale)

        Inserisci_Titolo3(fileWriter, MsR(354))
        ' Like digGenerale above, the functional-schemes field is written on its own, without a
        ' label.
        Inserisci_Riga1(fileWriter, gdatiReport.dikSchemiFunzionali)

        '3. IMPIANTI FOTOVOLTAICI
        Inserisci_Titolo2(fileWriter, MsR(361))
        Inserisci_Riga1(fileWriter, MsR(362) & gdatiReport.diFotDescFunz)

        '4. ALTRI IMPIANTI E SUOI COMPONENTI
        Inserisci_Titolo2(fileWriter, MsR(371))
        Inserisci_Riga1(fileWriter, MsR(372) & gdatiReport.diAltriDescrFunz)

        '1.8 - VERIFICA DEL RISPETTO DEI REQUISITI

        Inserisci_Titolo1(fileWriter, MsR(381))
        Inserisci_Titolo2(fileWriter, MsR(382))

        Inserisci_Riga1(fileWriter, MsR(383) & gdatiReport.rcaCompOpachi)
        ' An empty Testo still produces two output lines: one holding only the six-space indent,
        ' and the helper's own blank line.
        Inserisci_Riga1(fileWriter, "")
        Inserisci_Riga1(fileWriter, MsR(384) & gdatiReport.rcaConfrontoLimite01)
        ' Text 385 comes after several of the checks below, each time as a fixed line after the
        ' value being compared.
        Inserisci_Riga1(fileWriter, MsR(385))
        Inserisci_Riga1(fileWriter, "")

        Inserisci_Riga1(fileWriter, MsR(387) & gdatiReport.rcaCompFinestrati)
        Inserisci_Riga1(fileWriter, MsR(388) & gdatiReport.rcaConfrontoLimite02)
        Inserisci_Riga1(fileWriter, MsR(385))
        Inserisci_Riga1(fileWriter, "")

        Inserisci_Riga1(fileWriter, MsR(390) & gdatiReport.rcaClassePermeabilita)
        Inserisci_Riga1(fileWriter, MsR(385))
        Inserisci_Riga1(fileWriter, "")

        Inserisci_Riga1(fileWriter, MsR(392) & gdatiReport.rcaSistemiSchermantiVetrate)
        Inserisci_Riga1(fileWriter, MsR(393) & gdatiReport.rcaAttPontiTermici)
        Inserisci_Riga1(fileWriter, "")

        Inserisci_Riga1(fileWriter, MsR(394) & gdatiReport.rcaTrasmittanzaTermicaU)
        Inserisci_Riga1(fileWriter, MsR(395) & gdatiReport.rcaConfrontoLimite03)
        Inserisci_Riga1(fileWriter, MsR(385))
        Inserisci_Riga1(fileWriter, "")

        Inserisci_Riga1(fileWriter, MsR(396) & gdatiReport.rcaVerificaTermoIgrometrica)
        ' CLASSI NESSUNA
        Inserisci_Riga1(fileWriter, MsR(385))
        Inserisci_Riga1(fileWriter, "")

        Inserisci_Riga1(fileWriter, MsR(398) & gdatiReport.rcaNumeroRicambiAria)
        Inserisci_Riga1(fileWriter, MsR(385))
        Inserisci_Riga1(fileWriter, "")

        ' Both air flow lines (399 and 400) end with the same suffix text 402.
        Inserisci_Riga1(fileWriter, MsR(399) & gdatiReport.rcaPortataAriaRicambio & MsR(402))
        Inserisci_Riga1(fileWriter, MsR(385))
        Inserisci_Riga1(fileWriter, "")

        Inserisci_Riga1(fileWriter, MsR(400) & gdatiReport.rcaPortataAriaCircolante & MsR(402))
        Inserisci_Riga1(fileWriter, "")

        ' Last line of the 1.8.a block, with no blank separator before the 1.8.b heading.
        Inserisci_Riga1(fileWriter, MsR(401) & gdatiReport.rcaRendimentoTermico)

        '1.8.b

        Inserisci_Titolo2(fileWriter, MsR(411))
        Inserisci_Riga1(fileWriter, MsR(412) & gdatiReport.rcbRendimentoProduzione)
        Inserisci_Riga1(fileWriter, MsR(413) & gdatiReport.rcbRendimentoRegolazione)
        Inserisci_Riga1(fileWriter, MsR(414) & gdatiReport.rcbRendimentoDistribuzione)
        Inserisci_Riga1(fileWriter, MsR(415) & gdatiReport.rcbRendimentoEmissione)
        Inserisci_Riga1(fileWriter, MsR(416) & gdatiReport.rcbRendimentoGlobale)
        Inserisci_Riga1(fileWriter, MsR(417) & gdatiReport.rcbRendimentoGlobaleValoreLimite)

        '1.8.c
        Inserisci_Titolo2(fileWriter, MsR(421))
        Inserisci_Riga1(fileWriter, MsR(422) & gdatiReport.rccMetodoCalcolo)
        Inserisci_Riga1(fileWriter, MsR(423) & gdatiReport.rccValoreProgetto & MsR(424))
        Inserisci_Riga1(fileWriter, MsR(425) & gdatiReport.rccConfrontoLimite & MsR(426))
        Inserisci_Riga1(fileWriter, MsR(432) & gdatiReport.rccFabbisognoCombustibile & MsR(433))
        ' The grid and local electricity lines share suffix 436, just as 448 and 447 share 449 in
        ' the 1.8.e block.
        Inserisci_Riga1(fileWriter, MsR(434) & gdatiReport.rccFabbisognoEnergiaElettricaRete & MsR(436))
        Inserisci_Riga1(fileWriter, MsR(435) & gdatiReport.rccFabbisognoEnergiaElettricaLocale & MsR(436))

        '1.8.d
        Inserisci_Titolo2(fileWriter, MsR(438))
        Inserisci_Riga1(fileWriter, MsR(439) & gdatiReport.rcdValoreProgetto & MsR(440))

        '1.8.e
        Inserisci_Titolo2(fileWriter, MsR(444))
        Inserisci_Riga1(fileWriter, MsR(445) & gdatiReport.rceFabbisognoCombustibile & MsR(446))
        Inserisci_Riga1(fileWriter, MsR(447) & gdatiReport.rceFabbisognoEnergiaRete & MsR(449))
        Inserisci_Riga1(fileWriter, MsR(448) & gdatiReport.rceFabbisognoEnergiaLocale & MsR(449))

        '1.8.f
        Inserisci_Titolo2(fileWriter, MsR(451))
        ' Sections 1.8.f and 1.8.g each print a single coverage percentage under their own
        ' heading.
        Inserisci_Riga1(fileWriter, MsR(452) & gdatiReport.rcfPercentualeCopertura)

        '1.8.g
        Inserisci_Titolo2(fileWriter, MsR(461))
        Inserisci_Riga1(fileWriter, MsR(462) & gdatiReport.rcgPercentualeCopertura)

        '1.9
        Inserisci_Titolo1(fileWriter, MsR(471))
        Inserisci_Riga1(fileWriter, MsR(472) & gdatiReport.deroghe)

        '1.10
        Inserisci_Titolo1(fileWriter, MsR(481))
        Inserisci_Riga1(fileWriter, MsR(482) & gdatiReport.fontiRinnovabili)

        '1.11
        Inserisci_Titolo1(fileWriter, MsR(491))
        ' Here the count comes first and the MsR text follows it, the reverse of the
        ' label-then-value order used elsewhere.
        Inserisci_Riga1(fileWriter, gdatiReport.daNumPiantePiano & MsR(492))
        Inserisci_Riga1(fileWriter, gdatiReport.daNumProspettiSezioni & MsR(493))
        Inserisci_Riga1(fileWriter, gdatiReport.daNumElaboratiGrafici & MsR(494))
        Inserisci_Riga1(fileWriter, gdatiReport.daNumSchemiFunzionali & MsR(495))
        Inserisci_Riga1(fileWriter, gdatiReport.daNumTabelleTermicheOpachi & MsR(496))
        Inserisci_Riga1(fileWriter, gdatiReport.daNumTabelleTermicheFinestre & MsR(497))
        Inserisci_Riga1(fileWriter, MsR(498) & gdatiReport.daAltriAllegati)

        '1.12
        Inserisci_Titolo1(fileWriter, MsR(501))
        ' The register description sits between two MsR texts, followed by three fixed lines
        ' before the date and signature.
        Inserisci_Riga1(fileWriter, MsR(502) & gdatiReport.drDescrizioneAlbo & MsR(503))
        Inserisci_Riga1(fileWriter, MsR(504))
        Inserisci_Riga1(fileWriter, MsR(505))
        Inserisci_Riga1(fileWriter, MsR(506))
        Inserisci_Riga1(fileWriter, MsR(507) & gdatiReport.drData)
        Inserisci_Riga1(fileWriter, MsR(508) & gdatiReport.drFirma)
        ' Three spaced blank lines separate the signature block from the tables that follow.
        Inserisci_Riga1(fileWriter, "")
        Inserisci_Riga1(fileWriter, "")
        Inserisci_Riga1(fileWriter, "")

        '#Region "TABELLE DI VERIFICA"
        '1.7 TABELLA DI RIEPILOGO DEI DATI PER OGNI SINGOLA ZONA 

        Dim Cognomi As String()
        ' Each table batch starts from a one-element Tabella and Cognomi, and the library call
        ' fills both as parallel arrays, one name for each table.
        NTabelle = 0
        ReDim Tabella(0)
        ReDim Cognomi(0)
        ' Indexes 0, 1 and 2 are read just below, so this call must leave at least three entries
        ' in both arrays.
        LibraryStruttura_Report.Dammi_Componenti_Verifica_Per_Report(Tabella, Cognomi)

        ' The table headings reuse texts 384, 387 and 388, which served as line labels in the 1.8
        ' section, so each table carries the caption of its check.
        Inserisci_Titolo2(fileWriter, MsR(384))
        Inserisci_Tabella_Testo(fileWriter, Tabella(0), Cognomi(0))
        Inserisci_Riga1(fileWriter, "")

        Inserisci_Titolo2(fileWriter, MsR(387))
        Inserisci_Tabella_Testo(fileWriter, Tabella(1), Cognomi(1))
        Inserisci_Riga1(fileWriter, "")

        Inserisci_Titolo2(fileWriter, MsR(388))
        Inserisci_Tabella_Testo(fileWriter, Tabella(2), Cognomi(2))
        Inserisci_Riga1(fileWriter, "")
        Inserisci_Riga1(fileWriter, "")
        Inserisci_Riga1(fileWriter, "")

        '1.8.a

        Inserisci_Titolo1(fileWriter, MsR(396))

        ' The arrays are reset again so this batch does not print leftover tables from the
        ' previous call.
        ReDim Tabella(0)
        ReDim Cognomi(0)
        LibraryStruttura_Report.Dammi_Componenti_Verifica_IGRo_Per_Report(Tabella, Cognomi)

        ' The number of tables written follows Cognomi.Length. Tabella is indexed with the same
        ' counter, so it must have at least as many entries as Cognomi.
        For LibWOR = 0 To Cognomi.Length - 1
            Inserisci_Tabella_Testo(fileWriter, Tabella(LibWOR), Cognomi(LibWOR))
        Next
        Inserisci_Riga1(fileWriter, "")
        Inserisci_Riga1(fileWriter, "")
        Inserisci_Riga1(fileWriter, "")

        ReDim Tabella(0)
        ReDim Cognomi(0)
        ' Air-change tables: entry 0 goes under heading 398 and entry 1 under heading 399,
        ' matching the two air checks above.
        LibraryStruttura_Report.Dammi_Tabella_Zone_ARIA_Report(Tabella, Cognomi)

        Inserisci_Titolo2(fileWriter, MsR(398))
        Inserisci_Tabella_Testo(fileWriter, Tabella(0), Cognomi(0))
        Inserisci_Riga1(fileWriter, "")

        Inserisci_Titolo2(fileWriter, MsR(399))
        ' After this last table the writer is closed. Closing flushes StreamWriter's buffer, so it
        ' must come before ApriConDesktop or the opened file could be incomplete.
        Inserisci_Tabella_Testo(fileWriter, Tabella(1), Cognomi(1))

        '1.8.a.7 Bilancio giornaliero ventilazione
        '#End Region

        fileWriter.Close()
        'Libera l'oggetto
        ApriConDesktop(nomefile)


    End Sub

    ''' <summary>
    ''' Top-level header: the text is written as given with no indent, followed by an empty line.
    ''' </summary>
    Public Function Inserisci_Intestazione(ByRef sw As StreamWriter, ByVal Testo As String) As Integer
        sw.WriteLine(Testo)
        sw.WriteLine()
    End Function

    ''' <summary>
    ''' Like the header, but the text is upper-cased with the current culture's rules before
    ''' writing, so first-level titles always appear in capitals.
    ''' </summary>
    Public Function Inserisci_Titolo1(ByRef sw As StreamWriter, ByVal Testo As String) As Integer
        Testo = Testo.ToUpper
        sw.WriteLine(Testo)
        sw.WriteLine()
    End Function
    ''' <summary>
    ''' Second-level title: two leading spaces, then a blank line. Each deeper helper adds two more
    ''' spaces.
    ''' </summary>
    Public Function Inserisci_Titolo2(ByRef sw As StreamWriter, ByVal Testo As String) As Integer
        sw.WriteLine("  " & Testo)
        sw.WriteLine()
    End Function

    ''' <summary>
    ''' Third-level title: four leading spaces, then a blank line.
    ''' </summary>
    Public Function Inserisci_Titolo3(ByRef sw As StreamWriter, ByVal Testo As String) As Integer
        sw.WriteLine("    " & Testo)
        sw.WriteLine()
    End Function
    ''' <summary>
    ''' Standard report line: for example, Testo "abc" yields a line with six spaces before abc,
    ''' then an empty line.
    ''' </summary>
    Public Function Inserisci_Riga1(ByRef sw As StreamWriter, ByVal Testo As String) As Integer
        sw.WriteLine("      " & Testo)
        sw.WriteLine()
    End Function
    ''' <summary>
    ''' Sub-line under a Riga1 line: eight leading spaces, then a blank line.
    ''' </summary>
    Public Function Inserisci_Riga2(ByRef sw As StreamWriter, ByVal Testo As String) As Integer
        sw.WriteLine("        " & Testo)
        sw.WriteLine()
    End Function

End Module
