''' <summary>
''' Holds the program's Italian captions, labels, prompts and error texts in two public string
''' arrays addressed by fixed integer indexes, plus a multi-line version banner. Load_Tabelle fills
''' Mes and Load_Tabelle_Errore fills MesErr by assigning literal strings to literal indexes; until
''' each has run, its array holds only Nothing. Entries are reached only by number, so each string's
''' index is its contract: moving a string changes what every reader of that index gets, including
''' the TipoTxt enum, which names index 412. Related entries sit in parallel runs (months, zones,
''' compass points, new/modified pairs), so a base index plus an offset selects one.
''' </summary>
Module LibraryMessaggi

    ''' <summary>
    ''' Declaring Mes(NUMEROMESSAGGI) creates 1501 slots, indexes 0 to 1500, because a Visual Basic
    ''' array bound is the last index, not a count. The constant may follow the array on the same
    ''' line because module constants resolve regardless of textual order. Load_Tabelle assigns
    ''' indexes 0 through 1199 only, so 1200 through 1500 keep their default Nothing, and a read
    ''' there returns Nothing rather than an empty string.
    ''' </summary>
    Public Mes(NUMEROMESSAGGI) As String : Private Const NUMEROMESSAGGI As Integer = 1500 '<------------------------ INSERIRE +1
    ''' <summary>
    ''' MesErr likewise has 101 slots, indexes 0 to 100, and Load_Tabelle_Errore assigns 0 through
    ''' 99. NUMEROMESSAGGI_ERRORE is also used as an index inside Load_Tabelle, so changing its
    ''' value moves a Mes entry as well as resizing this array.
    ''' </summary>
    Public MesErr(NUMEROMESSAGGI_ERRORE) As String : Private Const NUMEROMESSAGGI_ERRORE As Integer = 100 '<------------------------ INSERIRE +1

    ''' <summary>
    ''' Indexes of Mes holding format strings: Test is "{0:N2}".
    ''' </summary>
    Public Enum TipoTxt
        ''' <summary>
        ''' Cast to an integer, Mes(TipoTxt.Test) returns the pattern stored at index 412;
        ''' String.Format with it rounds to two decimals, so 3.14159 becomes 3.14 under an English
        ''' culture or 3,14 under an Italian one. The value must follow where Load_Tabelle puts that
        ''' pattern: if the format run at 410 to 414 moves, this member points at unrelated text.
        ''' </summary>
        Test = 412
    End Enum

    ''' <summary>
    ''' Each label is padded with spaces so that, in a fixed-width font, the numbers of the six
    ''' VER_OUT lines start in the same column.
    ''' </summary>
    Private Const VERSIONE_EST As String = "Versione Esterna    1.2_1.2"
    Private Const VERSIONE_GUI As String = "Server Grafico      5.0.08"
    Private Const VERSIONE_STP As String = "SetUp               4.0.08"
    Private Const VERSIONE_DLL As String = "Motore Matematico   1.0.04"
    Private Const VERSIONE_AGG As String = "Upgrade             1.0.08"
    Private Const VERSIONE_ARC As String = "Archivi             1.0.00"

    ''' <summary>
    ''' VER_OUT is built once, when the module's shared fields are first initialized, from the six
    ''' constants in the order listed; it does not depend on Load_Tabelle. Each separator is Chr(10)
    ''' followed by Chr(13), a line feed then a carriage return, and no separator follows the last
    ''' label, so the text has five separators and six lines. Code that splits it back into lines
    ''' has to split on that two-character order.
    ''' </summary>
    Public VER_OUT As String = VERSIONE_EST + Chr(10) + Chr(13) + _
                               VERSIONE_GUI + Chr(10) + Chr(13) + _
                               VERSIONE_STP + Chr(10) + Chr(13) + _
                               VERSIONE_DLL + Chr(10) + Chr(13) + _
                               VERSIONE_AGG + Chr(10) + Chr(13) + VERSIONE_ARC

    ''' <summary>
    ''' Fills Mes by assigning literal text to literal indexes, in ascending groups under comment
    ''' headers. The only effect is on the shared array, and every call writes the same values
    ''' again, so a second call leaves Mes unchanged. It must run before any reader of Mes, because
    ''' slots not yet assigned hold Nothing. Empty strings fill the unused indexes between groups,
    ''' so each group begins at a fixed index and those gaps read as empty rather than Nothing.
    ''' </summary>
    Public Sub Load_Tabelle()

        ' Indexes 0 to 8 hold the top-level menu captions and Mes(9) is an empty spacer closing
        ' the group, a pattern repeated throughout the Sub.
        Mes(0) = "File" : Mes(1) = "Costruisci" : Mes(2) = "Calcolo e Stampe"
        Mes(3) = "Archivio" : Mes(4) = "?" : Mes(5) = "Aiuto"
        Mes(6) = "Info Bees" : Mes(7) = "Info" : Mes(8) = "Licenza" : Mes(9) = ""

        '**************************** MENUS
        Mes(10) = "Nuovo Progetto" : Mes(11) = "Apri Progetto" : Mes(12) = "Chiudi Progetto"
        Mes(13) = "Salva Progetto" : Mes(14) = "Salva Progetto con Nome" : Mes(15) = "Uscita"
        Mes(16) = "Uscire Da BEES_LITE ?" : Mes(17) = ""

        '' GESTIONE TOOLTIPS 
        Mes(18) = "Esterno" : Mes(19) = ""
        ' The same word can sit at several indexes here, Nuovo at 25 and 29 and Esterno at 18 and
        ' 33; each index is edited on its own, so changing one copy leaves the other as it was.
        Mes(20) = "Locale" : Mes(21) = "Partizione" : Mes(22) = "Componente"
        Mes(23) = "Progetto" : Mes(24) = "" : Mes(25) = "Nuovo" : Mes(26) = "Elimina"
        Mes(27) = "Salva" : Mes(28) = "Copia" : Mes(29) = "Nuovo" : Mes(30) = "Incolla" : Mes(31) = ""
        Mes(32) = "Nuovo Progetto" : Mes(33) = "Esterno" : Mes(34) = "Nuovo Locale" : Mes(35) = "Calcolo" : Mes(36) = "Mostra Risultato"
        Mes(37) = "Genera Report (Allegato E)" : Mes(38) = "Genera Report di Dettaglio" : Mes(39) = ""

        ' Get PARTIZIONI E LOCALI
        ''' SCHEDE NAVIGAZIONE COMPONENTI LOCALE E PARTIZIONE
        Mes(40) = "Partizioni" : Mes(41) = "Porte \ Finestre" : Mes(42) = "Elementi Attivi"
        Mes(43) = "Elementi Passivi" : Mes(44) = "Dati Climatici" : Mes(45) = ""

        ' Get PARTIZIONI E MURI
        Mes(46) = "Nuovo Componente Opaco" : Mes(47) = "Nuova Finestra - Portafinestra"

        ' Mes(49) ends with a space and Mes(51) with a dash and a space, so both read correctly
        ' only as prefixes to other text. Mes(50) is copied into Mes(280) later in this Sub; the
        ' copy gets this value only because this assignment runs first, so moving it below that
        ' point would leave Mes(280) as Nothing after the first call.
        Mes(48) = "Nuovo Ponte Termico" : Mes(49) = "Copia di " : Mes(50) = "Building Energy Efficiency Software Lite"

        Mes(51) = "BEES_LITE - " : Mes(52) = "" : Mes(53) = ""
        Mes(54) = "Progettista Impianti Termici" : Mes(55) = "Direttore Dei Lavori Impianti Termici"
        Mes(56) = "Operatore" : Mes(57) = "Costruzione" : Mes(58) = "Ditta" : Mes(59) = ""
        Mes(60) = "Nome" : Mes(61) = "Cognome" : Mes(62) = "Titolo" : Mes(63) = "Ditta"
        ' Indexes 60 to 73 form one address-and-contact block and 74 to 81 a second block for the
        ' building; labels such as Via\Piazza, Cap and Comune appear in both, at different
        ' indexes.
        Mes(64) = "Via\Piazza" : Mes(65) = "N. Civico" : Mes(66) = "Cap" : Mes(67) = "Località"
        Mes(68) = "Comune" : Mes(69) = "Provincia" : Mes(70) = "P.Iva\CF" : Mes(71) = "N.Telefono"
        Mes(72) = "N.Fax" : Mes(73) = "E_Mail" : Mes(74) = "Nome Edificio"
        Mes(75) = "Via\Piazza" : Mes(76) = "N. Civico" : Mes(77) = "Cap" : Mes(78) = "Città \ Località"
        Mes(79) = "Comune" : Mes(80) = "Provincia" : Mes(81) = "Anno"
        Mes(82) = "Zona Climatica" : Mes(83) = "Tipo Terreno"
        Mes(84) = "Destinazione d'Uso" : Mes(85) = "Tipologia Edilizia"
        Mes(86) = "Concessione Edilizia \ DIA" : Mes(87) = "Note"
        Mes(88) = "Committente" : Mes(89) = "Progettista" : Mes(90) = "Argilla Limo"
        Mes(91) = "Sabbia Ghiaia" : Mes(92) = "Roccia Omogenea"
        ' Mes(93) to Mes(95) store numbers as text right after the three ground types at 90 to 92;
        ' nothing here converts them, and because they use a dot, parsing them under an Italian
        ' culture could read that dot as a group separator.
        Mes(93) = "1.5" : Mes(94) = "2.0" : Mes(95) = "3.5" : Mes(96) = "Tipo"
        Mes(97) = "Conduttanza" : Mes(98) = "Direttore Dei Lavori"

        ''' SCHEDE NAVIGAZIONE COMPONENTI LOCALE E PARTIZIONE
        Mes(99) = "Dati Generali" : Mes(NUMEROMESSAGGI_ERRORE) = "Dati Climatici" : Mes(101) = "Irradianza"
        ' Mes(100), set just above, is addressed through NUMEROMESSAGGI_ERRORE, whose value of 100
        ' places it between Mes(99) and Mes(101); since the index comes from that constant,
        ' resizing MesErr also relocates this caption.
        Mes(102) = "N° Unità Abit." : Mes(103) = "Modifica" : Mes(104) = "Salva"

        ' Unita di misura    
        Mes(105) = "[1/h]" : Mes(106) = "[W/(m·K)]" : Mes(107) = "[(KWh/m³)·Anno]"
        ' Unit labels run from 105 to 139. Some units occur at more than one index, for example
        ' [W/(m·K)] at 106, 123 and 127 and [%] at 116 and 137, so each reader of a unit is tied
        ' to its own index rather than to the text.
        Mes(108) = "[W/m]" : Mes(109) = "[m³/h]" : Mes(110) = "[(KWh/m²)·Anno]"
        Mes(111) = "[N/m²]" : Mes(112) = "[m³]" : Mes(113) = "[h/g]" : Mes(114) = "[h]" : Mes(115) = "[litri]"
        Mes(116) = "[%]" : Mes(117) = "[Km/h]" : Mes(118) = "[KW]"
        Mes(119) = "[W/K]" : Mes(120) = "[MJ]" : Mes(121) = "[W]" : Mes(122) = "[J]"
        Mes(123) = "[W/(m·K)]" : Mes(124) = "[gradi]" : Mes(125) = "[(m·K)/W]" : Mes(126) = "[W/(m²·K)]"
        Mes(127) = "[W/(m·K)]" : Mes(128) = "[(m²·K)/W]" : Mes(129) = "[W/(m²·K)]" : Mes(130) = "[W/m²]" : Mes(131) = "[1/m]"
        Mes(132) = "[J/m]" : Mes(133) = "[KWh]" : Mes(134) = "[m²]" : Mes(135) = "[°C]" : Mes(136) = "[m]"
        Mes(137) = "[%]" : Mes(138) = "[Giorni]" : Mes(139) = "[Pa]"

        'Calcolo Locale
        Mes(140) = "Dati Ingresso" : Mes(141) = "Calcolo Locale " : Mes(142) = "Numero Partizioni" : Mes(143) = "Descrizione Locale"
        ' Indexes 140 to 169 label the room calculation; from 157 to 166 the entries come in
        ' pairs, a long caption followed by a short one for the same quantity, e.g. Calore
        ' Trasmesso (Qtr) at 157 then Trasmissione at 158.
        Mes(144) = "Temp. Invernale Progetto" : Mes(145) = "Temp. Estiva Progetto" : Mes(146) = "Altezza Media Interna"
        Mes(147) = "Superficie Calpestabile (A)" : Mes(148) = "Ventilazione -Ricambio Aria" : Mes(149) = "Ricambio Naturale"
        Mes(150) = "Ricambio Forzato" : Mes(151) = "Durata Giornaliera" : Mes(152) = "Temp. Recupero Calore"
        Mes(153) = "Locale Incluso" : Mes(154) = "Nel Calcolo" : Mes(155) = "Locali a Temperature Invernali Predefinite (UNI 7357)"
        Mes(156) = "Capacità Termica Volumica" : Mes(157) = "Calore Trasmesso (Qtr)" : Mes(158) = "Trasmissione"
        Mes(159) = "Perdite Ventilazione (Qve)" : Mes(160) = "Ventilazione" : Mes(161) = "Apporti Solari Opaco (Qsol,P)"
        Mes(162) = "Solare Opaco" : Mes(163) = "Apporti Solari Trasparente(Qsol,W)" : Mes(164) = "Solare Trasparente"
        Mes(165) = "Apporti Interni(Qint)" : Mes(166) = "Interni" : Mes(167) = "Fabbisogno Energetico(Qn)"
        Mes(168) = "Potenza Totale" : Mes(169) = "Bilancio"

        ' Get Partizione
        Mes(170) = "Descrizione Partizione" : Mes(171) = "Partizione" : Mes(172) = "Localizzazione" : Mes(173) = "Zone di Separazione"
        ' Partition labels 170 to 219 repeat several room-level captions such as Dati Ingresso,
        ' Bilancio and Calore Trasmesso (Qtr) at new indexes, so the partition texts can be
        ' changed without touching the room texts.
        Mes(174) = "Locale A" : Mes(175) = "Locale B" : Mes(176) = "Dati Ingresso" : Mes(177) = "Bilancio"
        Mes(178) = "Superficie di Calcolo" : Mes(179) = "Altezza" : Mes(180) = "Larghezza" : Mes(181) = "Trasmittanza Totale (U)"
        Mes(182) = "Resistenza Totale (R)" : Mes(183) = "Numero Componenti" : Mes(184) = "Calore Trasmesso (Qtr)" : Mes(185) = "Trasmessa"
        Mes(186) = "Apporti Solari Opaco (Qsol,p)" : Mes(187) = "Solare Opaco" : Mes(188) = "Apporti Solari Trasp. (Qsol,w)"
        Mes(189) = "Solare Trasparente" : Mes(190) = "Locale" : Mes(191) = "Edificio" : Mes(192) = "" : Mes(193) = "" : Mes(194) = ""
        ' Indexes 195 to 197 list the three partition orientations and 200 to 202 the three
        ' separation types, each run followed by empty spacers; an offset from 195 or from 200
        ' picks one, e.g. offset 1 gives Orizzontale : Solaio at 196 and Interno\Terreno at 201.
        Mes(195) = "Verticale" : Mes(196) = "Orizzontale : Solaio" : Mes(197) = "Orizzontale : Copertura" : Mes(198) = "" : Mes(199) = ""
        Mes(200) = "Interno\Esterno" : Mes(201) = "Interno\Terreno" : Mes(202) = "Interno\Interno" : Mes(203) = "" : Mes(204) = ""
        Mes(205) = "Spessore Medio Partizione" : Mes(206) = "Numero Partizione" : Mes(207) = "Sacmbi Energetici"
        Mes(208) = "Regime Inv. (H)" : Mes(209) = "Regime Est. (C)" : Mes(210) = "Potenza Termica" : Mes(211) = "Massima Invernale"
        Mes(212) = "Massima Estiva" : Mes(213) = ""
        Mes(214) = "Peso Energetico Della Partizione   Rispetto a:" : Mes(215) = "Unità" : Mes(216) = "Invernale" : Mes(217) = "Estiva" : Mes(218) = ""
        Mes(219) = "Dati Partizione"

        'Get Componente
        Mes(220) = "Descrizione Componente" : Mes(221) = "Tipo Componente"
        ' Mes(222) carries its own usage hint in parentheses, a double click on the label to clear
        ' the database reference; the text only describes that action, and nothing in this module
        ' handles the click.
        Mes(222) = "Riferimento Data Base  (*Doppio Click sull'etichetta per annullare il riferimento.)"
        Mes(223) = "Codice Componente" : Mes(224) = "Res. Sup. Interna (Rsi)"
        Mes(225) = "Res. Sup. Esterna (Rse)"
        Mes(226) = "Dati Ingresso" : Mes(227) = "Bilancio" : Mes(228) = "Superficie Totale" : Mes(229) = "Altezza (Hw)"
        Mes(230) = "Larghezza (Lw)" : Mes(231) = "Frazione d'Ombra" : Mes(232) = "Superficie Telaio (Af)"
        Mes(233) = "Superficie Vetro (Ag)" : Mes(234) = "Perimetro Giunto (Lp)" : Mes(235) = "Trasmittanza Totale (U)"
        Mes(236) = "Res. Termica Totale (Rt)" : Mes(237) = "Trasm. Limite 311/06"
        Mes(238) = "Calcolo con Frazione d'Ombra" : Mes(239) = "Composizione Finestra" : Mes(240) = "Trasmittanza Telaio (Uf)"
        Mes(241) = "Trasm. Vetro Netta" : Mes(242) = "Trasm. Solare(Gn)"
        Mes(243) = "Trasmittanza Giunto (XIg)" : Mes(244) = "Permeabilità Aria"
        Mes(245) = "Scambi Energetici" : Mes(246) = "Regime Inv.(H)" : Mes(247) = "Regime Est.(C)"
        Mes(248) = "Potenza Termica" : Mes(249) = "Massima Invernale" : Mes(250) = "Massima Estivo"
        Mes(251) = "Calore Trasmesso (Qtr)" : Mes(252) = "Potenza Trasmessa" : Mes(253) = "Apporto Solare (Qsol)"
        Mes(254) = "Potenza Solare" : Mes(255) = "Partizione" : Mes(256) = "Locale" : Mes(257) = "Edificio"
        Mes(258) = "Peso Energetico Del Componente Rispetto a:" : Mes(259) = "Unità" : Mes(260) = "Invernale" : Mes(261) = "Estiva"
        Mes(262) = "Resistenza Termica Addizionale Imposte" : Mes(263) = "Ombreggiatura" : Mes(264) = "Tempo Chiusura Imposte"
        Mes(265) = "Larghezza Telaio (Lf)" : Mes(266) = "Stagionale" : Mes(267) = "Mensile" : Mes(268) = "Modello di Calcolo"
        Mes(269) = "Numero Ante" : Mes(270) = "" : Mes(271) = "Trasmittanza Lineica"
        Mes(272) = "Correzione a Rt" : Mes(273) = "Res. Termica Utile (R)" : Mes(274) = "Colore" : Mes(275) = "Orientazione"
        Mes(276) = "Numero Strati" : Mes(277) = "Nessuna Selezione" : Mes(278) = "Lunghezza Ponte"
        Mes(279) = "Dati Componente"

        ' Informazioni Per l'utente
        Mes(280) = Mes(50) : Mes(281) = "Non mostrare più la pagina." : Mes(282) = "Informazioni per l'utente"
        ' Mes(280), set just above as a copy of Mes(50), is taken once here, so a later run-time
        ' change to Mes(50) does not reach it; 283 and 284 are the decline and accept captions.
        Mes(283) = "Non Accetto" : Mes(284) = "Accetto"
        ' Each logical line here chains several assignments with colons and line continuations.
        ' The notice is one paragraph cut into pieces at 285 to 290, several of them ending
        ' mid-sentence, so they read correctly only when shown in index order; the same holds for
        ' 291 to 292 and for 294 to 296.
        Mes(285) = "Il programma BEES versione Lite è stato realizzato da SOLVOFEN srl." : _
                   Mes(286) = "Rappresenta un ausilio alla valutazione del fabbisogno termico di un edificio" : _
                   Mes(287) = "ma non sostituisce in alcun modo le competenze professionali richieste" : _
                   Mes(288) = "dalla normativa vigente." : _
                   Mes(289) = "A corredo del programma sono forniti alcuni archivi per facilitare" : _
                   Mes(290) = "l'utilizzo del programma stesso."
        Mes(291) = "Gli algoritmi di calcolo sviluppati sono basati sulle norme tecniche" : _
                   Mes(292) = "indicate dal D.Lgs 311/06." : Mes(293) = ""
        Mes(294) = "SOLVOFEN declina ogni responsabilità derivante dall'utilizzo dei modelli di calcolo e" : _
                   Mes(295) = "dall'interpretazione dei risultati e, più in generale, per possibili errori, omissioni ed" : _
                   Mes(296) = "eventuali danni derivanti dall'utilizzo del programma e dall'uso delle informazioni in esso contenute." : _
                   Mes(297) = ""
        Mes(298) = "Il manuale del programma si trova sul file Manuale_BEES.pdf, contenuto nel CD di installazione."

        ' Eventi Cliccando con Pulsante Destro del MOuse
        Mes(299) = "Selezionare un Componente" : Mes(300) = "Selezionare una Partizione"
        ' Prompts 299 to 302 ask the user to select an element at each level, from component up to
        ' project; Mes(304) repeats the text of Mes(299) with a trailing space added.
        Mes(301) = "Selezionare un Locale" : Mes(302) = "Creare un Progetto "

        ' Eventi di Cancellazione Evento Insert
        Mes(303) = "Nessun Elemento Selezionato " : Mes(304) = "Selezionare un Componente "

        ' Eventi di Verifica Evento Insert
        Mes(305) = "Non è possibile creare Partizioni Nella Zona Ambiente"
        ' The limits of 6 rooms, 10 partitions per room, 20 components per partition and 10
        ' elements per component exist here only as words inside the messages; no constant in this
        ' module ties them to a check, so changing a limit means editing these four strings by
        ' hand.
        Mes(306) = "Non è possibile inserire il Locale, Raggiunto il limite massimo di 6 Locali"
        Mes(307) = "Non è possibile inserire la Partizione, Raggiunto il limite massimo di 10 Partizioni per Locale"
        Mes(308) = "Non è possibile inserire il Componente, Raggiunto il limite massimo di 20 Componenti per Partizione"
        Mes(309) = "Non è possibile inserire l'Elemento, Raggiunto il limite massimo di 10 Elementi per Componente"
        ' Nuovo Locale Partizione Componente
        Mes(310) = "Nuovo Locale" : Mes(311) = "Nuova Partizione" : Mes(312) = "Nuovo Componente Opaco"
        Mes(313) = "Nuova Finestra - Portafinestra" : Mes(314) = "Nuovo Ponte Termico"
        ' Mes(315) starts with a space and is only the tail of a sentence, so it reads correctly
        ' only when appended to another message.
        Mes(315) = " e copiare."

        Mes(316) = "Bilancio" : Mes(317) = ""

        ' Save prompts come in new/modified pairs per level: project at 318 and 319, room at 320
        ' and 321, partition at 322 and 323, component at 324 and 325. Counting levels k from 0 at
        ' project, the new prompt is at 318 + 2k and the modified one at 319 + 2k; a partition, k
        ' = 2, gives 322 and 323.
        Mes(318) = "Nuovo PROGETTO, Salvare?" : Mes(319) = "Dati PROGETTO Modificati, Salvare?"
        Mes(320) = "Nuovo LOCALE, Salvare?" : Mes(321) = "LOCALE Modificato, Salvare?"
        Mes(322) = "Nuova PARTIZIONE, Salvare?" : Mes(323) = "PARTIZIONE Modificata, Salvare?"
        Mes(324) = "Nuovo COMPONENTE, Salvare?" : Mes(325) = "COMPONENTE Modificato, Salvare?"
        ' Richiesta di Salvataggio nelle Routine di Cancellazione dati Con
        ' Dati Modificati e non Salvati
        Mes(326) = "Salvare Prima I Dati di Progetto?" : Mes(327) = "Salvare Prima Il Locale Modificato?"
        ' Mes(326), just above, through Mes(329) ask to save first and keep the same level order
        ' as the pairs above, so level k maps to 326 + k; the component, k = 3, gives 329.
        Mes(328) = "Salvare Prima La Partizione Modificata?" : Mes(329) = "Salvare Prima Il Componente Modificato?" : Mes(330) = ""


        ' Voci Del Menu
        Mes(331) = "Variabili Progetto" : Mes(332) = ""
        ' Indexes 333 to 335 name the three component kinds in the same order as the Nuovo entries
        ' at 312 to 314 and the labels at 853 to 855: opaque, window, thermal bridge.
        Mes(333) = "Parete Opaca" : Mes(334) = "Finestra - Portafinestra" : Mes(335) = "Ponte Termico" : Mes(336) = ""

        ' Finestra
        Mes(337) = "Calcolo Superfici Finestra" : Mes(338) = ""

        ' Month names start at 340, so month m from 1 to 12 is at 339 + m, with Mes(339) as the
        ' column heading; March, m = 3, gives 342.
        Mes(339) = "Mese" : Mes(340) = "Gennaio" : Mes(341) = "Febbraio" : Mes(342) = "Marzo"
        Mes(343) = "Aprile" : Mes(344) = "Maggio" : Mes(345) = "Giugno" : Mes(346) = "Luglio"
        Mes(347) = "Agosto" : Mes(348) = "Settembre" : Mes(349) = "Ottobre" : Mes(350) = "Novembre"
        Mes(351) = "Dicembre" : Mes(352) = "Sito" : Mes(353) = "Valore" : Mes(354) = "" : Mes(355) = "" : Mes(356) = ""
        Mes(357) = "Sito Riparato(Es. Centro Città)" : Mes(358) = "Sito Mediamente Esposto(Es. Periferia Città)" : Mes(359) = "Sito Esposto(Es. Zona Rurale)"
        ' Climate zones A to F at 363 to 368 and their degree-day ranges at 369 to 374 are in the
        ' same order, so zone k from 0 pairs 363 + k with 369 + k; zone C, k = 2, gives 365 and
        ' the range at 371. The range texts pad their numbers with spaces so the bounds line up.
        Mes(360) = "" : Mes(361) = "" : Mes(362) = "" : Mes(363) = "Zona A" : Mes(364) = "Zona B"
        Mes(365) = "Zona C" : Mes(366) = "Zona D" : Mes(367) = "Zona E" : Mes(368) = "Zona F"
        Mes(369) = "gradi-giorno <=   600" : Mes(370) = "gradi-giorno >    600 e <=   900"
        Mes(371) = "gradi-giorno >    900 e <= 1.400" : Mes(372) = "gradi-giorno >  1.400 e <= 2.100"
        Mes(373) = "gradi-giorno >  2.100 e <= 3.000" : Mes(374) = "gradi-giorno >  3.000"
        Mes(375) = "Zona Climatica" : Mes(376) = "Gradi Giorno"
        Mes(377) = "Irradianza Solare (I) (UNI10349)" : Mes(378) = "Hdh"
        ' Mes(383) and, on the next line, Mes(384) keep a trailing space, so any exact comparison
        ' against them has to include it.
        Mes(379) = "Hbh" : Mes(380) = "HvN" : Mes(381) = "HvNONE" : Mes(382) = "HvOE" : Mes(383) = "HvSOSE "
        ' The eight compass points from 385 to 392 run clockwise from Nord, the same order used by
        ' the direction runs at 613 and 622.
        Mes(384) = "HvS " : Mes(385) = "Nord" : Mes(386) = "NordEst"
        Mes(387) = "Est" : Mes(388) = "SudEst" : Mes(389) = "Sud" : Mes(390) = "SudOvest"
        Mes(391) = "Ovest" : Mes(392) = "NordOvest"
        Mes(393) = "Provincia Polo 1" : Mes(394) = "Provincia Polo 2" : Mes(395) = "Correzione Per Orientazione"
        Mes(396) = ""
        Mes(397) = "Dati Climatici Vento Terreno (UNI 10349)" : Mes(398) = "Dati Climatici Temperatura (UNI 10349)"
        Mes(399) = "Inquadramento Geografico (UNI 10349)" : Mes(400) = "" : Mes(401) = "" : Mes(402) = ""
        Mes(403) = "Calcolo PUE" : Mes(404) = "Automatico" : Mes(405) = "Manuale" : Mes(406) = ""
        Mes(407) = "" : Mes(408) = "" : Mes(409) = ""
        ' Numeric format patterns are laid out so that d decimal places sits at 410 + d for d from
        ' 0 to 4; two decimals gives 412, the index named by TipoTxt.Test. Formatting 1234.567
        ' with Mes(412) gives 1,234.57 under an English culture, since N also inserts group
        ' separators.
        Mes(410) = "{0:N0}" : Mes(411) = "{0:N1}" : Mes(412) = "{0:N2}" : Mes(413) = "{0:N3}" : Mes(414) = "{0:N4}"
        Mes(415) = "" : Mes(416) = ""
        Mes(417) = "Temp. Progetto Estate" : Mes(418) = "Temp. Progetto Inverno" : Mes(419) = "Temp. Massima (Estivo)"
        Mes(420) = "Zona Climatica" : Mes(421) = "Zona Geografica" : Mes(422) = "Altezza Slm"
        Mes(423) = "Latitudine" : Mes(424) = "Gradi" : Mes(425) = "Primi" : Mes(426) = "Longitudine"
        Mes(427) = "Gradi" : Mes(428) = "Primi" : Mes(429) = "Zona Vento"
        Mes(430) = "Velocità Vento" : Mes(431) = "Direzione Prevalente" : Mes(432) = "Categoria Terreno"
        Mes(433) = "Conduttività Terreno" : Mes(434) = "Temperatura Terreno" : Mes(435) = "Temperatura Minima Aria"
        Mes(436) = "Temp. Minima (Invernale)" : Mes(437) = "Gradi Giorno" : Mes(438) = "Temperatura Media Mensile"
        Mes(439) = "Durata Riscaldamento" : Mes(440) = "Umidità Relativa Interna"
        Mes(441) = "Coeff. Schermatura Vento" : Mes(442) = "Umidità Relativa Esterna"
        ' Regions and special areas run from 443 to 466; where an entry excludes an area, such as
        ' Trieste, Reggio Calabria or Sicily and Sardinia from the minor islands, that area has
        ' its own entry elsewhere in the run, and Sardinia is split into two halves at 462 and
        ' 463.
        Mes(443) = "Valle D’Aosta" : Mes(444) = "Piemonte" : Mes(445) = "Lombardia"
        Mes(446) = "Trentino Alto Adige" : Mes(447) = "Veneto" : Mes(448) = "Friuli Venezia Giulia (Con Eccezione Della Provincia Di Trieste)"
        Mes(449) = "Emilia Romagna" : Mes(450) = "Toscana" : Mes(451) = "Marche" : Mes(452) = "Umbria"
        Mes(453) = "Lazio" : Mes(454) = "Abruzzo" : Mes(455) = "Molise" : Mes(456) = "Campania"
        Mes(457) = "Puglia" : Mes(458) = "Basilicata" : Mes(459) = "Calabria (Con Eccezione Della Provincia Di Reggio Calabria)"
        Mes(460) = "Sicilia" : Mes(461) = "Provincia Di Reggio Calabria" : Mes(462) = "Sardegna(Zona Ad Oriente Della Retta Congiungente Capo Teulada Con l’Isola Maddalena)"
        Mes(463) = "Sardegna(Zona Ad Occidente Della Retta Congiungente Capo Teulada Con l’Isola Maddalena)"
        Mes(464) = "Liguria" : Mes(465) = "Provincia Di Trieste" : Mes(466) = "Isole (Con Eccezione Di Sicilia E Sardegna)"
        ' Wind zones 468 to 476 mix the letters A to E and the digits 6 to 9 in one run, so an
        ' offset from 468 corresponds to zone number offset + 1; offset 5 gives Zona Vento 6 at
        ' 473.
        Mes(467) = "Mare Aperto" : Mes(468) = "Zona Vento A" : Mes(469) = "Zona Vento B" : Mes(470) = "Zona Vento C"
        Mes(471) = "Zona Vento D" : Mes(472) = "Zona Vento E" : Mes(473) = "Zona Vento 6" : Mes(474) = "Zona Vento 7"
        Mes(475) = "Zona Vento 8" : Mes(476) = "Zona Vento 9" : Mes(477) = "Zona Vento" : Mes(478) = "Zona Italia"
        Mes(479) = "" : Mes(480) = "Apporti Calore Sorgenti Interne" : Mes(481) = "Occupanti"
        Mes(482) = "Apparati" : Mes(483) = "Illuminazione" : Mes(484) = "Condutture" : Mes(485) = "Lunghezza Condutture"
        Mes(486) = "Sistemi Interni" : Mes(487) = "Dati Locale" : Mes(488) = "Ventilazione / Apporti Interni"
        Mes(489) = "Apporti Interni Complessivi" : Mes(490) = "Nessun Apporto" : Mes(491) = "Stanza da Pranzo - Cucina"
        Mes(492) = "Altre Stanze" : Mes(493) = "" : Mes(494) = "Tipo Locale" : Mes(495) = "Coefficiente"
        Mes(496) = "Tipo Locali" : Mes(497) = "Coefficiente" : Mes(498) = "Nessun Apporto"
        Mes(499) = "Uffici Corridoi" : Mes(500) = "Altre Stanze" : Mes(501) = "Abilita Dettaglio"
        Mes(502) = "Apporti Interni" : Mes(503) = "Ombreggiatura da Ostruzioni Esterne"
        Mes(504) = "Altezza Media(h)" : Mes(505) = "Altezza Ostruzione (H)"
        Mes(506) = "Distanza Ostruzione (La)" : Mes(507) = "Angolo Ostruzione (alfa)"
        Mes(508) = "Ombreggiatura Aggetti Orizzontali" : Mes(509) = "Estensione Aggetto (L)"
        Mes(510) = "Distanza Centro Aggetto(D)" : Mes(511) = "Angolo Aggetto (alfa2)"
        Mes(512) = "Ombreggiatura Aggetti Verticali" : Mes(513) = "Estensione Aggetto (L)"
        Mes(514) = "Distanza Centro Aggetto(H)" : Mes(515) = "Angolo Aggetto (alfa3)"
        Mes(516) = "Fattore Riduzione Apporto Solare Per Tendaggi Permanenti (Fsh)" : Mes(517) = "Tempo Tendaggio"
        Mes(518) = "Superficie" : Mes(519) = ""

        '************************* Altre Scritte Messaggi Informativi
        Mes(520) = "Creato Nuovo Locale - Salvare Le Modifiche" : Mes(521) = "Locale Non modificato"
        ' Status texts come in blocks of four per element, in the order created, unchanged,
        ' modified, new: rooms start at 520, partitions at 524, components at 528 and buildings at
        ' 532. State s from 0 in block b from 0 is at 520 + 4b + s; a modified component, b = 2
        ' and s = 2, is 530.
        Mes(522) = "Locale Modificato - Salvare Per Confermare Le Modifiche" : Mes(523) = "Nuovo Locale"
        Mes(524) = "Creato Nuova Partizione - Salvare Le Modifiche" : Mes(525) = "Partizione Non Modificata"
        Mes(526) = "Partizione Modificata - Salvare Per Confermare Le Modifiche" : Mes(527) = "Nuova Partizione"
        Mes(528) = "Creato Nuovo Componente  - Salvare Le Modifiche" : Mes(529) = "Componente Non Modificato"
        Mes(530) = "Componente Modificato - Salvare Per Confermare Le Modifiche" : Mes(531) = "Nuovo Componente"
        Mes(532) = "Creato Nuovo Edificio  - Salvare Le Modifiche" : Mes(533) = "Edificio Non Modificato"
        Mes(534) = "Edificio Modificato - Salvare Per Confermare Le Modifiche" : Mes(535) = "Nuovo Edificio"
        ' The project states at 536 to 539 do not follow that four-part order; they run none
        ' loaded, new, new and modified, loaded.
        Mes(536) = "Nessun Progetto Caricato" : Mes(537) = "Nuovo Progetto" : Mes(538) = "Nuovo Modificato" : Mes(539) = "Progetto Caricato" : Mes(540) = ""

        '   Get Trasmittanza Termica Massima Finestre
        Mes(541) = "Limite" : Mes(542) = " 1 gen 2006" : Mes(543) = " 1 gen 2008" : Mes(544) = " 1 gen 2010"
        Mes(545) = "AMBITO DI INTERVENTO"
        Mes(546) = "Edificio nuovo o assimilabile(Ristrutturazione Su >= 1000 m², vol. > 20%)." : _
                   Mes(547) = "Ristrutturazione di edificio esistente." : _
                   Mes(548) = "Nuova installazione dell'impianto termico in edifici esistenti o ristrutturazione impianto." : _
                   Mes(549) = "Fabbisogno annuo limite aumentato del 50%."
        Mes(550) = "FATTORI (TIPOLOGICI)"
        ' The sentence at 551 to 553 is split with a trailing space on 551 and 552, so joining the
        ' three in order without separators keeps the word breaks; 556 and 557 are split the same
        ' way.
        Mes(551) = "L'edificio (o il complesso di edifici) rientra tra quelli di proprietà pubblica o adibiti ad uso pubblico "
        Mes(552) = "ai fini dell'articolo.5, comma 15, del decreto del Presidente della Repubblica 26 agosto 1993, n. 412 "
        Mes(553) = "(utilizzo delle fonti rinnovabili di energia) e dell'allegato I, comma 14 del decreto legislativo."
        Mes(554) = "Piante di ciascun piano degli edifici con orientamento e indicazione d'uso prevalente dei singoli locali."
        Mes(555) = "Prospetti e sezioni degli edifici con evidenziazione dei sistemi di protezione solare."
        Mes(556) = "Elaborati grafici relativi ad eventuali sistemi solari passivi specificatamente progettati per favorire "
        Mes(557) = "lo sfruttamento degli apporti solari."
        Mes(558) = "Ambito Intervento" : Mes(559) = "" : Mes(560) = "Trasmittanza Vetro (Ug)" : Mes(561) = "Verifica D.lgs 311/06"

        ' Irradianza calcolo Solare D.lgs 311/06
        Mes(562) = "Calcolo Automatico" : Mes(563) = "Calcolo Irradianza Per Interpolazione Valori Tra Due Provincie"
        ' POLO_1 and POLO_2 are short forms of the two province captions at 393 and 394, matching
        ' the interpolation between two provinces that Mes(563) describes.
        Mes(564) = "POLO_1" : Mes(565) = "POLO_2" : Mes(566) = "Abilta Calcolo" : Mes(567) = ""

        ' Solare Termico
        Mes(568) = "" : Mes(569) = ""
        ' Solar thermal labels 570 to 589 end with a monthly table header: month, need, solar
        ' energy, fraction and total at 585 to 589.
        Mes(570) = "Volumi di Acqua Richiesti (Racc. CTI dicembre 2006)"
        Mes(571) = "Vol. Acqua Giorno" : Mes(572) = "Temp. Acqua Ingresso" : Mes(573) = "Temp. Acqua Uscita"
        Mes(574) = "Fabbisogno Giornaliero" : Mes(575) = "Superficie Collettore" : Mes(576) = "Inclinaz. su Orizzonte"
        Mes(577) = "Azimuth" : Mes(578) = "Riflettanza Superfici Circostanti (Albedo)" : Mes(579) = "Sup. Utile (Nu)"
        Mes(580) = "F.R.T. Colletore (Fr)" : Mes(581) = "Portata Fluido" : Mes(582) = "Volume di Accumulo"
        Mes(583) = "Dispers. Termica (Ul)" : Mes(584) = "Tau Alfa" : Mes(585) = "Mese" : Mes(586) = "Fabbisogno"
        Mes(587) = "En. Solare" : Mes(588) = "Frazione" : Mes(589) = "Totale"


        ' Scelta Tipologia Costruzione Collettore
        Mes(590) = "Tipologia Panello" : Mes(591) = "Un Vetro" : Mes(592) = "Due Vetri" : Mes(593) = "Definito Dall'Utente"
        ' The collector types just above end with a user-defined choice at 593, as do the option
        ' lists at 704, 823, 838, 889, 957, 991 and 1053; only at 908 and 929 does the
        ' user-defined entry come first in its run.
        Mes(594) = "Zona Geografica" : Mes(595) = "Italia Settentrionale Traspadana" : Mes(596) = "Italia Settentrionale Cispadana"
        Mes(597) = "Italia Centrale E Meridionale" : Mes(598) = "Sicilia" : Mes(599) = "Sardegna" : Mes(600) = ""

        ' Verifica Fabbisogno Acqua Sanitaria Solare
        Mes(601) = "" : Mes(602) = "Fabbisogno Giornaliero Acqua Sanitaria"
        Mes(603) = "Produzione Solare Acqua Sanitaria (UNI 8477)" : Mes(604) = ""
        Mes(605) = "Verifica Fabbisogno Acqua Sanitaria \ Solare" : Mes(606) = "Solare Termico"
        Mes(607) = "Calore Acqua Sanitaria" : Mes(608) = "" : Mes(609) = ""

        ' Orientazione
        Mes(610) = "" : Mes(611) = ""
        ' Three direction tables share one order, Nord clockwise to Nord-Ovest: long names at 385,
        ' hyphenated names at 613 and abbreviations at 622. Direction k from 0 is at 385 + k, 613
        ' + k and 622 + k; south, k = 4, gives Sud, Sud and S.
        Mes(612) = "Direzione" : Mes(613) = "Nord" : Mes(614) = "Nord-Est" : Mes(615) = "Est" : Mes(616) = "Sud-Est" : Mes(617) = "Sud"
        Mes(618) = "Sud-Ovest" : Mes(619) = "Ovest" : Mes(620) = "Nord-Ovest" : Mes(621) = "Orientazione"

        ' Tabella Variabile Orientazione sequenza Fissa
        Mes(622) = "N" : Mes(623) = "NE" : Mes(624) = "E" : Mes(625) = "SE" : Mes(626) = "S"
        Mes(627) = "SO" : Mes(628) = "O" : Mes(629) = "NO" : Mes(630) = "" : Mes(631) = "" : Mes(632) = "" : Mes(633) = "Giorni"

        ' Cambio Zona Locale
        Mes(634) = "Durata Riscaldamento" : Mes(635) = "Zona"
        ' Zone letters at 636 to 641, heating periods at 646 to 651 and the numbers at 653 to 658
        ' follow the same A to F order, so zone k from 0 maps to 636 + k, 646 + k and 653 + k;
        ' zone E, k = 4, gives 640, 650 and 657. The numbers are stored as text and nothing here
        ' converts them.
        Mes(636) = "A" : Mes(637) = "B" : Mes(638) = "C" : Mes(639) = "D" : Mes(640) = "E" : Mes(641) = "F"
        Mes(642) = "" : Mes(643) = "" : Mes(644) = "" : Mes(645) = ""
        Mes(646) = "01_dic   - 15_mar" : Mes(647) = "01_dic   - 31_mar" : Mes(648) = "15_nov - 31_mar" : Mes(649) = "01_nov - 15_apr"
        Mes(650) = "15_ott   - 15_apr" : Mes(651) = "nessuna limitazione" : Mes(652) = ""
        Mes(653) = "105" : Mes(654) = "121" : Mes(655) = "137" : Mes(656) = "166" : Mes(657) = "183" : Mes(658) = "200"

        ' gENERATORE TERMICO BEES LITE 
        Mes(659) = "Generazione Termica" : Mes(660) = "Generatore" : Mes(661) = "Marca" : Mes(662) = "Modello"
        Mes(663) = "Tipo Generatore" : Mes(664) = "Tipo Combustibile" : Mes(665) = "Ubicazione Generatore"
        Mes(666) = "Tipo Termovettore" : Mes(667) = "Temperatura D'Esercizio" : Mes(668) = "Temperatura Nominale"
        Mes(669) = "Potenza Utile Nominale" : Mes(670) = "Rendimento al 30%" : Mes(671) = "Rendimento al 100%"
        Mes(672) = "Potenza Pompe Impianto" : Mes(673) = "Potenza Elettrica Ausiliari" : Mes(674) = "Temp. Locale Caldaia"
        ' Mes(675) and Mes(676) separate generation efficiency from system efficiency; 686 and 687
        ' are the total forms of the same two.
        Mes(675) = "Rend. Generazione" : Mes(676) = "Rendimento Sistema" : Mes(677) = "Sistema di Regolazione"
        Mes(678) = "Tipologia di Regolazione" : Mes(679) = "Terminale di Erogazione"
        Mes(680) = "Distribuzione" : Mes(681) = "Tipo Terminali" : Mes(682) = "" : Mes(683) = "" : Mes(684) = ""

        ' Classificazione EDIFICIO
        Mes(685) = "Prestazione Energetica" : Mes(686) = "Rendimento Tot. Generatore" : Mes(687) = "Rendimento Tot. Sistema"
        Mes(688) = "Calore Gior. Acqua Sanitaria" : Mes(689) = "Ore Accensione Giorno" : Mes(690) = "Potenza Elettroventilatori"
        Mes(691) = "" : Mes(692) = "" : Mes(693) = "" : Mes(694) = ""

        ' Tipologia Terminale di Erogazione
        Mes(695) = "Radiatori Su Parete Esterna Isolata" : Mes(696) = "Radiatori Su Parete Interna" : Mes(697) = "Ventilcovettori"
        ' Terminal types 695 to 704 are a finer list than the three terminal classes at 820 to
        ' 822; the two runs are independent of each other.
        Mes(698) = "Termoconvettori" : Mes(699) = "Bocchette Aria Calda" : Mes(700) = "Pannelli Isolati Annegati A Pavimento"
        Mes(701) = "Pannelli Annegati A Pavimento" : Mes(702) = "Pannelli Annegati A Soffitto" : Mes(703) = "Pannelli Annegati A Parete"
        Mes(704) = "Definito Dall'Utente" : Mes(705) = "" : Mes(706) = "" : Mes(707) = "" : Mes(708) = ""

        ' Classificazione Edificio Applicazione D.lgs 311/06
        Mes(709) = "Energia Primaria(D.lgs 311/06)(Qp,l)" : Mes(710) = "Indice Prestazione Energetica" : Mes(711) = "Limite Legge D.Lgs 311-2006"
        Mes(712) = "" : Mes(713) = "" : Mes(714) = ""

        ' Partizione 311 Dettaglio Scambi energetici - Potenza termica
        Mes(715) = "Scambi Energetici" : Mes(716) = "Regime Inv. (H)" : Mes(717) = "Regime Est. (C)"
        ' Indexes 716 to 720 hold the same texts as 208 to 212, and 246 to 250 nearly the same;
        ' each is a separate copy and has to be edited on its own.
        Mes(718) = "Potenza Termica" : Mes(719) = "Massima Invernale" : Mes(720) = "Massima Estiva"

        ' Visualizzazione Fabbrico
        Mes(721) = "Volume Interno(V)" : Mes(722) = "" : Mes(723) = "Vol.Interno Totale" : _
               Mes(724) = "Utilizza i Fattori di Correzione Esposizione nel Calcolo della Trasmittanza Componente Opaco" : _
               Mes(725) = "" : Mes(726) = "(*) In Rosso sono evidenziati i valori che non verificano i limiti imposti dal D.lgs 311/2006." : _
               Mes(727) = ""

        '  Bilancio Locale
        Mes(728) = "Sup. Calpestabile Totale" : Mes(729) = "Bilancio Energetico" : Mes(730) = "Unità"
        ' The local balance rows run from 731 to 746: the two regimes, the four exchange terms,
        ' net energy, the efficiencies, then thermal and electric totals with their conversion
        ' factors and the two primary-energy figures.
        Mes(731) = "Regime Invernale (H)" : Mes(732) = "Regime Estivo (C)" : Mes(733) = "Trasmissione (Qtr)"
        Mes(734) = "Ventilazione (Qve)" : Mes(735) = "Apporti Solari Sup. Opaca (Qsol,P)" : Mes(736) = "Apporti Solari Sup. Trasparente (Qsol,W) "
        Mes(737) = "Apporti Interni (Qint)" : Mes(738) = "Energia Netta Utilizzata(Qn)" : Mes(739) = "Rendimento Medio Stagionale"
        Mes(740) = "Rendimento Limite (D.lgs 311/06)" : Mes(741) = "Energia Totale Termica(Qd,t)" : Mes(742) = "Fattore di Conversione Termico(fp,t)"
        Mes(743) = "Energia Totale Elettrica Impianto(Qd,e)" : Mes(744) = "Fattore di Conversione Elettrico(fp,e)"
        Mes(745) = "Energia Primaria Direttiva 2002(Qp)" : Mes(746) = "Energia Primaria (D. 311/06)(Qp,l)"

        ' Sintesi Relazione Tecnica e Grafico 311
        Mes(747) = "Volume Totale Edificio" : Mes(748) = "Rapporto Sup. Volume" : Mes(749) = "Superficie Totale Esterna"

        ' Collettore
        Mes(750) = "Standard Pres. Atm." : Mes(751) = "Standard Aria Soffiata" : Mes(752) = "Bassa Temperatura Pres. Atm."
        Mes(753) = "Bassa Temperatura Aria Soffiata" : Mes(754) = "Condensazione a Gas" : Mes(755) = "Condensazione a Gasolio"
        Mes(756) = "Pompa di Calore" : Mes(757) = "" : Mes(758) = "" : Mes(759) = "" : Mes(760) = "Acqua" : Mes(761) = "Aria" : Mes(762) = ""
        ' Labels 763 to 768 carry their factors only as text in parentheses; nothing in this
        ' module parses them.
        Mes(763) = "(f=1.36)" : Mes(764) = "(f=1.36)" : Mes(765) = "(f=1.35)" : Mes(766) = "(f=1.06)" : Mes(767) = "(f=1.53)" : Mes(768) = "(f=2.77)"
        ' Fuel types run from 770 to 775 and boiler locations from 780 to 782, each run bounded by
        ' empty spacers.
        Mes(769) = "COP" : Mes(770) = "Metano" : Mes(771) = "Gpl" : Mes(772) = "Olio Combustibile"
        Mes(773) = "Legno e assimilabili" : Mes(774) = "Carbone" : Mes(775) = "Elettricità" : Mes(776) = "" : Mes(777) = ""

        ' Caldaie
        Mes(778) = "" : Mes(779) = "" : Mes(780) = "All'Aperto" : Mes(781) = "In centrale Termica" : Mes(782) = "Entro Spazio Riscaldato" : Mes(783) = ""

        Mes(784) = "" : Mes(785) = "" : Mes(786) = "" : Mes(787) = "" : Mes(788) = "" : Mes(789) = ""
        Mes(790) = "Solo Climatica" : Mes(791) = "Solo Ambiente" : Mes(792) = "Solo Ambiente + Climatica"
        Mes(793) = "Solo Zona" : Mes(794) = "Zona + Climatica" : Mes(795) = ""

        ' Modulazione Caldaia
        Mes(796) = "" : Mes(797) = "" : Mes(798) = "" : Mes(799) = ""

        ' Regolazione e Pue
        Mes(800) = "On/Off" : Mes(801) = "P1K" : Mes(802) = "P2K" : Mes(803) = ""
        Mes(804) = "" : Mes(805) = "" : Mes(806) = "" : Mes(807) = "" : Mes(808) = "" : Mes(809) = ""
        Mes(810) = "Potenza Utile Effettiva (PUE)" : Mes(811) = "Rendimento Distribuzione "
        Mes(812) = "Rendimento Emissione" : Mes(813) = "Rendimento Regolazione"
        Mes(814) = "PUE per Calcolo" : Mes(815) = "" : Mes(816) = "" : Mes(817) = "" : Mes(818) = "" : Mes(819) = ""

        ' Terminali
        Mes(820) = "Radiatori, convettori,ventilconvettori, ecc."
        Mes(821) = "Panelli Integrati in strutture disaccoppiati termicamente"
        Mes(822) = "Panelli Integrati in strutture non disaccoppiati termicamente"
        Mes(823) = "Definito Dall'Utente" : Mes(824) = "" : Mes(825) = "" : Mes(826) = "" : Mes(827) = "" : Mes(828) = "" : Mes(829) = ""

        ' Distribuzione
        Mes(830) = "Autonomi" : Mes(831) = "Centralizzati distribuzione Orizzontale (3 piani)"
        ' Distribution options 830 to 838 go from autonomous systems up to risers over five or
        ' more floors, ending with the user-defined choice.
        Mes(832) = "Centralizzati distribuzione Orizzontale (oltre 3 piani)"
        Mes(833) = "Centralizzati con montanti di distribuzione un piano"
        Mes(834) = "Centralizzati con montanti di distribuzione 2 piani"
        Mes(835) = "Centralizzati con montanti di distribuzione 3 piani"
        Mes(836) = "Centralizzati con montanti di distribuzione 4 piani"
        Mes(837) = "Centralizzati con montanti di distribuzione 5 piani e oltre"
        Mes(838) = "Definito Dall'Utente" : Mes(839) = ""

        ' Colore parete
        Mes(840) = "Chiaro" : Mes(841) = "Medio" : Mes(842) = "Scuro" : Mes(843) = "" : Mes(844) = ""

        ' Fabbisogni netti specifici
        Mes(845) = "Fabb. Netto Specifico" : Mes(846) = "" : Mes(847) = "Unità" : Mes(848) = "Invernale" : Mes(849) = "Estiva"

        ' Archivio Caldaie
        Mes(850) = "Archivio Caldaie" : Mes(851) = ""

        ' Mes(852) is a lowercase sentence tail ending in a period and reads only after other
        ' text.
        Mes(852) = "una sola interfaccia."

        ' Verifica Condensa Per Diffusione
        Mes(853) = "Opaco" : Mes(854) = "Porta Finestra" : Mes(855) = "Ponte Termico"

        ' The note at 856 to 858 is split across indexes: 856 ends with a space and 858 stops
        ' mid-phrase, so it needs further text after it to read as a sentence.
        Mes(856) = "Il calcolo della condensa viene eseguito sulla base "
        Mes(857) = "della norma UNI-EN-ISO_13788;"
        Mes(858) = "Il calcolo dell'accumulo di acqua è eseguito su"

        ' Tipo Locale Verifica Scambi Fattore di temperatura
        Mes(859) = "Locale a Temperatura di Progetto" : Mes(860) = "Cantine Con Serramenti Aperti"
        ' Room types 859 to 877 start with the room at design temperature and then list unheated
        ' spaces, each at its own index, with 878 as the spacer.
        Mes(861) = "Cantine Con Serramenti Chiusi" : Mes(862) = "Sottotetti Non Plafonati Con Tegole Non Sigillate"
        Mes(863) = "Sottotetti Non Plafonati Con Tegole Ben Sigillate" : Mes(864) = "Sottotetti Plafonati"
        Mes(865) = "Locali Con 3 Pareti Esterne Provviste Di Finestre"
        Mes(866) = "Locali Con 3 Pareti Esterne di cui una con Finestra, o con 2 Pareti Esterne Entrambe con Finestre"
        Mes(867) = "Locali Con 3 Pareti Senza Finestre" : Mes(868) = "Locali Con 2 Pareti Senza Finestre"
        Mes(869) = "Locali Con 1 Parete Esterna Provvista Di Finestra" : Mes(870) = "Locali Con 1 Parete Esterna Senza Finestre"
        Mes(871) = "Appartamenti Viciniori non Riscaldati: Sottotetto" : Mes(872) = "Appartamenti Viciniori non Riscaldati: ai Piani Intermedi"
        Mes(873) = "Appartamenti Viciniori non Riscaldati: Al Piano più Basso"
        Mes(874) = "Gabbia Scala con Parete Esterna e finestre ad ogni Piano con Porta d'Ingresso Al piano Terra Chiusa - Al Piano Terra"
        Mes(875) = "Gabbia Scala con Parete Esterna e finestre ad ogni Piano con Porta d'Ingresso Al piano Terra Chiusa - Ai Piani Sovrastanti"
        Mes(876) = "Gabbia Scala con Parete Esterna e finestre ad ogni Piano con Porta d'Ingresso Al piano Terra Aperta - Al Piano Terra"
        Mes(877) = "Gabbia Scala con Parete Esterna e finestre ad ogni Piano con Porta d'Ingresso Al piano Terra Aperta - Ai Piani Sovrastanti"
        Mes(878) = ""

        ' Fattori di Correzione
        Mes(879) = "Permeabilità" : Mes(880) = "Bassa - più Facciate Esposte - Pluri Fam."
        ' Permeability options are three levels, Bassa, Media, Alta, in each of three exposure
        ' groups: several facades from 880, one facade from 883, single-family from 886, then
        ' user-defined at 889. Level l from 0 in group g from 0 is at 880 + 3g + l; medium with
        ' one facade, g = 1 and l = 1, gives 884.
        Mes(881) = "Media - più Facciate Esposte - Pluri Fam." : Mes(882) = "Alta  - più Facciate Esposte - Pluri Fam."
        Mes(883) = "Bassa - una Facciata Esposta - Pluri Fam." : Mes(884) = "Media - una Facciata Esposta - Pluri Fam."
        Mes(885) = "Alta  - una Facciata Esposta - Pluri Fam." : Mes(886) = "Bassa - Mono Familiare"
        Mes(887) = "Media - Mono Familiare" : Mes(888) = "Alta  - Mono Familiare" : Mes(889) = "Definito dall'Utente"

        ' Valore Caico condensa
        Mes(890) = "" : Mes(891) = "La struttura è considerata <Non verificata> se" : Mes(892) = "l'accumulo di condensa non si riassorbe" : Mes(893) = "completamente nei mesi caldi e, in ogni caso, "
        ' The verdict text at 891 to 894 continues at 899, not 895: indexes 895 to 897 hold three
        ' factor labels and 898 is a spacer, so reading 891 to 899 in sequence would interleave
        ' them. Mes(900) is a unit label unrelated to the sentence.
        Mes(894) = "quando il quantitativo di condensa supera" : Mes(895) = "(f = 0.3)" : Mes(896) = "(f = 0.6)"
        Mes(897) = "(f = 0.9)" : Mes(898) = "" : Mes(899) = "il valore di 500 [g/m²]" : Mes(900) = "[KJ/(m³·K)]"

        ' Solare Termico
        Mes(901) = "" : Mes(902) = "" : Mes(903) = "" : Mes(904) = "" : Mes(905) = ""
        Mes(906) = "" : Mes(907) = ""

        ' Permeabilità Infiltrazione da Radianza 311/06
        Mes(908) = "Valore Definito Dall'Utente" : Mes(909) = "Chiusure con Permeabilità Molto Elevata"
        Mes(910) = "Avvolgibili Alluminio - Alta Permeabilità All'Aria"
        Mes(911) = "Avvolgibili Alluminio - Media Permeabilità All'Aria"
        Mes(912) = "Avvolgibili Alluminio - Bassa Permeabilità All'Aria"
        Mes(913) = "Avvolgibili Legno/Plastica Senza Riempimento - Alta Permeabilità All'Aria"
        Mes(914) = "Avvolgibili Legno/Plastica Senza Riempimento - Media Permeabilità All'Aria"
        Mes(915) = "Avvolgibili Legno/Plastica Senza Riempimento - Bassa Permeabilità All'Aria"
        Mes(916) = "Avvolgibili Legno/Plastica Riempimento Schiuma - Alta Permeabilità All'Aria"
        Mes(917) = "Avvolgibili Legno/Plastica Riempimento Schiuma - Media Permeabilità All'Aria"
        Mes(918) = "Avvolgibili Legno/Plastica Riempimento Schiuma - Bassa Permeabilità All'Aria"
        Mes(919) = "Chiusure in Legno 25/30 [mm] - Alta Permeabilità All'Aria"
        Mes(920) = "Chiusure in Legno 25/30 [mm] - Media Permeabilità All'Aria"
        Mes(921) = "Chiusure in Legno 25/30 [mm] - Bassa Permeabilità All'Aria" : Mes(922) = ""

        ' The three delete confirmations run from the smallest element up: component, partition,
        ' zone.
        Mes(923) = "Elimino il Componente Selezionato?" : Mes(924) = "Elimino La Partizione Selezionata?" : Mes(925) = "Elimino La Zona Selezionata?"

        ' Permeabilità Infiltrazione da Radianza 311/06
        Mes(926) = "" : Mes(927) = "" : Mes(928) = "" : Mes(929) = "Valore Definito Dall'Utente"
        ' Shading options 930 to 949 carry their factor and optical transmission inside the label,
        ' with comma decimals; external devices are 930 to 939 and internal ones 940 to 949, and
        ' no value is parsed here.
        Mes(930) = "(Fsh = 0,10) Esterno- Veneziana Bianca - Tram. Ottica 0,05" : Mes(931) = "(Fsh = 0,15) Esterno- Veneziana Bianca - Tram. Ottica 0,1"
        Mes(932) = "(Fsh = 0,35) Esterno- Veneziana Bianca - Tram. Ottica 0,3" : Mes(933) = "(Fsh = 0,55) Esterno- Tessuto Bianco - Tram. Ottica 0,5"
        Mes(934) = "(Fsh = 0,75) Esterno- Tessuto Bianco - Tram. Ottica 0,7" : Mes(935) = "(Fsh = 0,95) Esterno- Tessuto Bianco - Tram. Ottica 0,9"
        Mes(936) = "(Fsh = 0,17) Esterno- Tessuto Colorato - Tram. Ottica 0,1" : Mes(937) = "(Fsh = 0,37) Esterno- Tessuto Colorato - Tram. Ottica 0,3"
        Mes(938) = "(Fsh = 0,57) Esterno- Tessuto Colorato - Tram. Ottica 0,5" : Mes(939) = "(Fsh = 0,08) Esterno- Tessuto Riv. Alluminio - Tram. Ottica 0,05"
        Mes(940) = "(Fsh = 0,25) Interno- Veneziana Bianca - Tram. Ottica 0,05" : Mes(941) = "(Fsh = 0,30) Interno- Veneziana Bianca - Tram. Ottica 0,1"
        Mes(942) = "(Fsh = 0,45) Interno- Veneziana Bianca - Tram. Ottica 0,3" : Mes(943) = "(Fsh = 0,65) Interno- Tessuto Bianco - Tram. Ottica 0,5"
        Mes(944) = "(Fsh = 0,80) Interno- Tessuto Bianco - Tram. Ottica 0,7" : Mes(945) = "(Fsh = 0,95) Interno- Tessuto Bianco - Tram. Ottica 0,9"
        Mes(946) = "(Fsh = 0,42) Interno- Tessuto Colorato - Tram. Ottica 0,1" : Mes(947) = "(Fsh = 0,57) Interno- Tessuto Colorato - Tram. Ottica 0,3"
        Mes(948) = "(Fsh = 0,77) Interno- Tessuto Colorato - Tram. Ottica 0,5" : Mes(949) = "(Fsh = 0,20) Interno- Tessuto Riv. Alluminio - Tram. Ottica 0,05"
        Mes(950) = ""

        ' Tipologie Costruttive Degli Edifici
        Mes(951) = "Tipologia Costruttiva - Capacità Termica (CTI 12/2006)" : Mes(952) = "Calcolo Automatico" : Mes(953) = "Muri in Pietra o Assimilabili"
        ' Material property headings 960 to 970 are followed by the note at 972, which states that
        ' layers are entered starting from the inside.
        Mes(954) = "Muri in Mattoni Pieni o Assimilabili " : Mes(955) = "Muri in Mattoni Forati o Assimilabili"
        Mes(956) = "Pareti Leggere o Isolati dall'Interno" : Mes(957) = "Definita dall'Utente"
        Mes(958) = "" : Mes(959) = "" : Mes(960) = "Nome Elemento" : Mes(961) = "Numero Elemento"
        Mes(962) = "Tipo" : Mes(963) = "Lambda" : Mes(964) = "Spessore" : Mes(965) = "Densità"
        Mes(966) = "Calore Specifico" : Mes(967) = "Fattore Permeabilità Vapore" : Mes(968) = "Conduttanza" : Mes(969) = "Resistenza"
        Mes(970) = "Materiale" : Mes(971) = "" : Mes(972) = "Nota: i materiali che compongono la struttura devono essere inseriti a partire dall'interno." : Mes(973) = ""

        ' Ground reflectance surfaces run from 980 to 991, ending with the user-defined entry; 974
        ' and 977 are standalone captions placed before them.
        Mes(974) = "Dettaglio Annuale" : Mes(975) = "" : Mes(976) = ""
        Mes(977) = "Disconettere il Componente dall'Archivio?" : Mes(978) = "" : Mes(979) = "" : Mes(980) = "Neve"
        Mes(981) = "Superfici Acquose" : Mes(982) = "Suolo" : Mes(983) = "Strade Sterrate" : Mes(984) = "Asfalto Invecchaito"
        Mes(985) = "Calcestruzzo Invecchiato" : Mes(986) = "Erba Verde" : Mes(987) = "Tetti o Terrazzi in Bitume"
        Mes(988) = "Piestrisco" : Mes(989) = "Superfici Scure Edifici" : Mes(990) = "Superfici Chaire Edifici"
        Mes(991) = "Definito Dall' Utente" : Mes(992) = "" : Mes(993) = "" : Mes(994) = "" : Mes(995) = "" : Mes(996) = ""
        Mes(997) = "" : Mes(998) = ""
        ' Mes(999), Mes(1040) and Mes(1041) hold the same text, each assigned separately.
        Mes(999) = "www.ZennoTo.example"
        ' Unit labels resume at 1000 to 1014, apart from the earlier run at 105 to 139; Mes(1005)
        ' repeats [W/(m·K)] and Mes(1013) repeats [Pa] from 139.
        Mes(1000) = "[Kg/m³]" : Mes(1001) = "[Kg/(m·s·Pa)]" : Mes(1002) = "[J/(Kg·K)]" : Mes(1003) = "[cm]"
        Mes(1004) = "[KWh/m²]" : Mes(1005) = "[W/(m·K)]" : Mes(1006) = "[mm]" : Mes(1007) = "[Gradi]"
        Mes(1008) = "[(m³/s)·(1/m²)]" : Mes(1009) = "[l/m²]" : Mes(1010) = "[g/m²]" : Mes(1011) = "[l/(G·m²)]"
        Mes(1012) = "[MJ/m²]" : Mes(1013) = "[Pa]" : Mes(1014) = "[*10^-12][Kg/(m·s·Pa)]" : Mes(1015) = ""
        Mes(1016) = "" : Mes(1017) = "" : Mes(1018) = "" : Mes(1019) = "" : Mes(1020) = ""
        ' NO comes first, so 1021 + b gives NO for b = 0 and SI for b = 1. The outcome pairs
        ' differ: 1023 and 1024 put the failed check first, while 1029 and 1030 put the passed
        ' check first, so a single Boolean offset cannot select the right text in both pairs.
        Mes(1021) = "NO" : Mes(1022) = "SI" : Mes(1023) = "Non Verificato Secondo D.lgs 311/06" : Mes(1024) = "Verificato Secondo D.lgs 311/06"
        Mes(1025) = "La Struttura NON Genera Effetti di Condensa Interstiziale"
        Mes(1026) = "La Struttura Genera Effetti di Condensa Interstiziale"
        Mes(1027) = "La Condensa Evapora Completamente Nei Mesi Successivi"
        Mes(1028) = "La Condensa Permane Nei Mesi Successivi oppure la quantità di condensa supera 500 [g/m²]"
        Mes(1029) = "Struttura Verificata"
        Mes(1030) = "Struttura Non Verificata"
        Mes(1031) = ""
        Mes(1032) = "Struttura" : Mes(1033) = "Mese" : Mes(1034) = "Gc" : Mes(1035) = "Ma"
        Mes(1036) = "Igrometria" : Mes(1037) = "Selezione" : Mes(1038) = "P.Vap. Interna"
        Mes(1039) = "P.Vap. Esterna" : Mes(1040) = "www.ZennoTo.example" : Mes(1041) = "www.ZennoTo.example" : Mes(1042) = ""

        ' Calcolo Mensile Annuale
        Mes(1043) = "Calcolo Stagionale" : Mes(1044) = "Calcolo Mensile : "

        Mes(1045) = "La Struttura Non Genera Effetti Di Condensa Superficiale"
        Mes(1046) = "La Struttura Genera Effetti Di Condensa Superficiale" : Mes(1047) = ""
        Mes(1048) = "" : Mes(1049) = ""

        ' Ventilazione Naturale
        Mes(1050) = "Abitazioni Superficie < 50 m²" : Mes(1051) = "Abitazioni Superficie > 50 e < 200 m²"
        Mes(1052) = "Abitazioni > 200 m²" : Mes(1053) = "Definito Dall'Utente" : Mes(1054) = "" : Mes(1055) = ""

        ' Dati Climatici Locali
        Mes(1056) = "Selezione Comune" : Mes(1057) = "Archivio Comuni" : Mes(1058) = "" : Mes(1059) = ""

        ' Mes(1061) ends with a space and Mes(1062) starts with one but has none at its end;
        ' concatenated around layer numbers 2 and 3 they give Interfaccia tra Strato n° 2 e Strato
        ' n°3.
        Mes(1060) = "Pressioni di Vapore Interna e Esterna" : Mes(1061) = "Interfaccia tra Strato n° " : Mes(1062) = " e Strato n°"
        Mes(1063) = "" : Mes(1064) = "" : Mes(1065) = "" : Mes(1066) = "" : Mes(1067) = "Archivio Materiali"
        Mes(1068) = "Archivio Componenti" : Mes(1069) = "Archivio Generatori" : Mes(1070) = "" : Mes(1071) = ""

        ' Mes(1073) ends with a colon and reads as a prefix for a value that follows it.
        Mes(1072) = "Riscaldamento Continuo" : Mes(1073) = "Riscaldamento Intermittente. Ore accensione giorno :"
        Mes(1074) = ""

        ' Mes(1075) repeats the text of Mes(516) at a new index, and 1076 and 1079 are
        ' parenthesised notes stating which quantity each correction affects.
        Mes(1075) = "Fattore Riduzione Apporto Solare Per Tendaggi Permanenti (Fsh)"
        Mes(1076) = "(*Correzione applicata solamente agli apporti solari da superficie trasparente.)"
        Mes(1077) = ""

        ' Resistenza Termica Addizionale
        Mes(1078) = "Resistenza Termica Addizionale Imposte" : Mes(1079) = "(*Correzione applicata solamente alla Trasmittanza)" : Mes(1080) = ""
        ' From 1081 on, every index up to 1199 is assigned an empty string, so reads in that range
        ' return an empty string; the assignments stop at 1199, and indexes 1200 to 1500 are never
        ' written.
        Mes(1081) = "" : Mes(1082) = "" : Mes(1083) = "" : Mes(1084) = "" : Mes(1085) = "" : Mes(1086) = ""
        Mes(1087) = "" : Mes(1088) = "" : Mes(1089) = "" : Mes(1090) = "" : Mes(1091) = "" : Mes(1092) = ""
        Mes(1093) = "" : Mes(1094) = "" : Mes(1095) = "" : Mes(1096) = "" : Mes(1097) = "" : Mes(1098) = ""
        Mes(1099) = "" : Mes(1100) = "" : Mes(1101) = "" : Mes(1102) = "" : Mes(1103) = "" : Mes(1104) = ""
        Mes(1105) = "" : Mes(1106) = "" : Mes(1107) = "" : Mes(1108) = "" : Mes(1109) = "" : Mes(1110) = ""
        Mes(1111) = "" : Mes(1112) = "" : Mes(1113) = "" : Mes(1114) = "" : Mes(1115) = "" : Mes(1116) = ""
        Mes(1117) = "" : Mes(1118) = "" : Mes(1119) = "" : Mes(1120) = "" : Mes(1121) = "" : Mes(1122) = ""
        Mes(1123) = "" : Mes(1124) = "" : Mes(1125) = "" : Mes(1126) = "" : Mes(1127) = "" : Mes(1128) = ""
        Mes(1129) = "" : Mes(1130) = "" : Mes(1131) = "" : Mes(1132) = "" : Mes(1133) = "" : Mes(1134) = ""
        Mes(1135) = "" : Mes(1136) = "" : Mes(1137) = "" : Mes(1138) = "" : Mes(1139) = "" : Mes(1140) = ""
        Mes(1141) = "" : Mes(1142) = "" : Mes(1143) = "" : Mes(1144) = "" : Mes(1145) = "" : Mes(1146) = ""
        Mes(1147) = "" : Mes(1148) = "" : Mes(1149) = "" : Mes(1150) = "" : Mes(1151) = "" : Mes(1152) = ""
        Mes(1153) = "" : Mes(1154) = "" : Mes(1155) = "" : Mes(1156) = "" : Mes(1157) = "" : Mes(1158) = ""

        ' String functions such as Len treat Nothing as zero length, but instance members such as
        ' Length throw NullReferenceException on it, which is the practical difference between
        ' these empty slots and the unwritten ones above 1199.
        Mes(1159) = "" : Mes(1160) = "" : Mes(1161) = "" : Mes(1162) = "" : Mes(1163) = "" : Mes(1164) = ""
        Mes(1165) = "" : Mes(1166) = "" : Mes(1167) = "" : Mes(1168) = "" : Mes(1169) = "" : Mes(1170) = ""
        Mes(1171) = "" : Mes(1172) = "" : Mes(1173) = "" : Mes(1174) = "" : Mes(1175) = "" : Mes(1176) = ""
        Mes(1177) = "" : Mes(1178) = "" : Mes(1179) = "" : Mes(1180) = "" : Mes(1181) = "" : Mes(1182) = ""

        Mes(1183) = "" : Mes(1184) = "" : Mes(1185) = "" : Mes(1186) = "" : Mes(1187) = "" : Mes(1188) = ""
        Mes(1189) = "" : Mes(1190) = "" : Mes(1191) = "" : Mes(1192) = "" : Mes(1193) = "" : Mes(1194) = ""
        Mes(1195) = "" : Mes(1196) = "" : Mes(1197) = "" : Mes(1198) = "" : Mes(1199) = ""

    End Sub

    ''' <summary>
    ''' Fills MesErr the same way Load_Tabelle fills Mes, writing literal texts to indexes 0 to 99
    ''' with the same values on every call. It does not depend on Load_Tabelle, so the two can run
    ''' in either order, but each must run before its own array is read.
    ''' </summary>
    Public Sub Load_Tabelle_Errore()

        ' MesErr(0) and MesErr(1) hold the same title text; MesErr(4) is the message shown when
        ' the program is already running.
        MesErr(0) = "BEES_LITE - ERRORE" : MesErr(1) = "BEES_LITE - ERRORE"
        MesErr(2) = "" : MesErr(3) = "" : MesErr(4) = "Il Programma BEES_LITE risulta in esecuzione."
        MesErr(5) = "" : MesErr(6) = "" : MesErr(7) = "" : MesErr(8) = "" : MesErr(9) = ""

        ' Entries 10 to 13 begin with a code, ME10 to ME13, equal to their own index, so the code
        ' a user sees identifies the slot. Entries 10 to 12 end with a space, so a file name
        ' appended directly stays separated from the message.
        MesErr(10) = "ME10 - Impossibile Aprile il File " : MesErr(11) = "ME11 - Impossibile Leggere il File " : MesErr(12) = "ME12 - Impossibile Scrivere il File "
        MesErr(13) = "ME13 - Impossibile Aprire il Progetto" : MesErr(14) = "" : MesErr(15) = "" : MesErr(16) = "" : MesErr(17) = ""
        MesErr(18) = "Comune non selezionato" : MesErr(19) = ""
        ' MesErr(20) ends with a space and continues in MesErr(21); 22 and 23 label the two areas
        ' being compared and 24 asks whether to change, so together they describe one mismatch
        ' between a partition's area and the sum of its components.
        MesErr(20) = "Attenzione, La superficie complessiva della Partizione "
        MesErr(21) = "è incoerente con la somma delle superfici dei componenti costituenti."
        MesErr(22) = "Valore Superficie della  Partizione" : MesErr(23) = "Valore Somma delle Superficie dei componenti costituenti"
        MesErr(24) = "Cambiare ?" : MesErr(25) = "" : MesErr(26) = "" : MesErr(27) = "" : MesErr(28) = "" : MesErr(29) = ""
        ' MesErr(30) and MesErr(31) differ only in whether the write protection is possible or
        ' certain.
        MesErr(30) = "Impossibile Salvare, Il File Progetto Potrebbe Essere Protetto In Scrittura"
        MesErr(31) = "Impossibile Salvare, Il File Progetto è Protetto In Scrittura" : MesErr(32) = "" : MesErr(33) = "" : MesErr(34) = ""
        ' MesErr(32) to MesErr(99) are set to empty strings; MesErr(100), the last slot of the
        ' array, is never written and stays Nothing.
        MesErr(35) = "" : MesErr(36) = "" : MesErr(37) = "" : MesErr(38) = "" : MesErr(39) = "" : MesErr(40) = ""
        MesErr(41) = "" : MesErr(42) = "" : MesErr(43) = "" : MesErr(44) = "" : MesErr(45) = "" : MesErr(46) = ""
        MesErr(47) = "" : MesErr(48) = "" : MesErr(49) = "" : MesErr(50) = "" : MesErr(51) = "" : MesErr(52) = ""
        MesErr(53) = "" : MesErr(54) = "" : MesErr(55) = "" : MesErr(56) = "" : MesErr(57) = "" : MesErr(58) = ""
        MesErr(59) = "" : MesErr(60) = "" : MesErr(61) = "" : MesErr(62) = "" : MesErr(63) = "" : MesErr(64) = ""
        MesErr(65) = "" : MesErr(66) = "" : MesErr(67) = "" : MesErr(68) = "" : MesErr(69) = "" : MesErr(70) = ""
        MesErr(71) = "" : MesErr(72) = "" : MesErr(73) = "" : MesErr(74) = "" : MesErr(75) = "" : MesErr(76) = ""
        MesErr(77) = "" : MesErr(78) = "" : MesErr(79) = "" : MesErr(80) = "" : MesErr(81) = "" : MesErr(82) = ""
        MesErr(83) = "" : MesErr(84) = "" : MesErr(85) = "" : MesErr(86) = "" : MesErr(87) = "" : MesErr(88) = ""
        MesErr(89) = "" : MesErr(90) = "" : MesErr(91) = "" : MesErr(92) = "" : MesErr(93) = "" : MesErr(94) = ""
        MesErr(95) = "" : MesErr(96) = "" : MesErr(97) = "" : MesErr(98) = "" : MesErr(99) = ""

    End Sub

End Module
