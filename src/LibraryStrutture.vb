Imports System
Imports System.Runtime.InteropServices


''' <summary>
''' Value-type records for one project: project, zones, dividers, components and layers, plus
''' climate, plant and building data. Fields declared with Dim inside a Structure are Public. Under
''' formatter serialization, fields marked Serializable are stored by name, private ones included,
''' so renaming or removing a field changes the stored shape.
''' </summary>
Module LibraryStrutture
    '/////////////////////////////////////////////////////////////////////////
    Private Const INV_EST As Integer = 2
    ''' <summary>
    ''' Number of exposures. It matches the literal SizeConst 8 on correz_esposizione and the bound
    ''' of its reset loop, so all three must stay equal.
    ''' </summary>
    Private Const NDIR As Integer = 8
    Private Const NMESI As Integer = 12
    ''' <summary>
    ''' Sizes three arrays in Parametri_Generali with 13 slots, one more than the 12 monthly arrays.
    ''' A loop bounded by NMESI does not reach index 12.
    ''' </summary>
    Private Const NMESI_TOT As Integer = 13
    Private Const NELEMENTI As Integer = 10
    Private Const BASEV1 As Integer = 184 - 20
    Private Const BASEV2 As Integer = 304
    Private Const BASEV3 As Integer = 400
    Private Const BASEV4 As Integer = 496
    Private Const BASEV5 As Integer = 592
    Private Const BASEV6 As Integer = 688
    Private Const BASEV7 As Integer = 784
    Private Const BASEV8 As Integer = 880
    Private Const BASEV9 As Integer = 976
    Private Const NSTRATI As Integer = 11
    ''' <summary>
    ''' 12 months times 11 layers gives 132 slots. It is written with literals, so it does not
    ''' follow a change to NMESI or NSTRATI.
    ''' </summary>
    Private Const DIM_STRATI_MESI As Integer = 12 * 11

#Region "Tipi definiti per uso locale"
'___________________________________________________________________________________________
'
'                                       TIPO ZONA*
'___________________________________________________________________________________________

    ' --> questa struttura contiene tutti i dati di flusso di energia della zona
    '     sia associati alla trasmissione che agli apporti interni ed alla ventilazione
    '     ed i relativi fabbisogni. Viene implementato con una struttura le zone, i divisori
    '     ed i componenti. Vedi anche il progetto

<Serializable()> _
Public Structure Componente

    ' NOTA BENE 
    ' IN STRUTTURA Componente_Igrometria 
    ' E' PRESENTE L'INDICE Indice_mese PER MEMORIZZARE 
    ' E SUCCESSIVAMENTE ACCEDERE AI DATI VIA INDICE
    '______________________________________________________
    Dim tipo As Integer                 ' definisce se è parete/finestra/trasparente Lib Define
    '                                   ' esiste un vincolo per il quale si sceglie la trasmittanza di progetto
    '                                   ' o la massima trasmittanza ammissibile
    Dim sup_totale As Double            ' superficie totale (Lx x Ly) con la nota di cui sopra
    ''' <summary>
    ''' Number of layers in use. The comment caps it at 10, the value of NELEMENTI.
    ''' </summary>
    Dim n_el As Integer             ' ...ai differenti elementi che definiscono ...
    '                                   ' ... il componente (max 10 strati)

    Dim ResistenzaSuperficialeA As Double  ' Resistenza superficiale lato INTERNO
    Dim ResistenzaSuperficialeB As Double  ' Resistenza superficiale lato ESTERNO

    Dim Resistenza_Struttura As Double  ' Resistenza della struttura componente
    Dim Correz_Resistenza As Double     ' NON USATO

    ' Modifiche 4.8.0 <-----------------------------------------------------------------------------------------
    Dim Angolo_Ombra_Esterni As Double                            ' Memorizza "AngoloOmbraEsterni"
                                                                  ' LO SOVRASCRIVE SE PROVENIENTE DAL CONTESTO GESTORE DI ALBERO
    Dim Angolo_Ombra_Agg_Oriz As Double                           ' Memorizza Angolo di "interferenza orizzoltale" (CALCOLATO)
    Dim Angolo_Ombra_Agg_Verti As Double                          ' Memorizza Angolo di "interferenza verticale"   (CALCOLATO)
    Dim Sceta_Ombra As Integer                                    ' Memorizza la direzione dell'ultimo sceta
    Dim Fraz_ombra As Double                                      ' Memorizza fraz_ombra
    ' --------------------------------------------------------------------------------------------------------->

    Dim sup_telaio As Double            ' parte opaca nella frazione vetrata, calcolata per differenza se non BEES

    Dim sup_trasparente As Double       ' parte trasparente della superficie totale del componente

    Dim perimetro_ponte As Double       ' perimetro in metri lineari calcolato per differenza se non BEES
    Dim Trasmittanza_Telaio As Double   ' trasmittanza unitaria del telaio con ponti...
    Dim Trasmittanza_Vetro As Double    ' ... trasmittanza della lastra di vetro
    Dim Trasmittanza_Ponte As Double    ' ... trasmittanza dei ponti termici

    Dim Fattore_Solare_G As Double      ' ... fattore solare della vetrata g

    Dim Res_Addizionale_Imposte As Double   ' resistenza addizionale per imposte
    Dim Frazione_Tempo_Imposte As Double ' frazione di tempo associato all'utilizzo imposte
    Dim Fattore_Tenda As Double         ' fattore dovuto all'utilizzo di tende e/o similari
    Dim Frazione_Tempo_Tenda As Double  ' frazione di tempo associato all'utilizzo tende

    ' variabili di memorizzazione del colore del componente -----------------
    Dim Id_Colore As Integer
    ''' <summary>
    ''' This field is separate from Trasmittanza_Ponte above. Writing one does not update the other.
    ''' </summary>
    Dim Trasm_ponte As Double
    ' ------------------------------------------------------------------
    Private Capacita_Termica As Double              ' capacita termica areica calcolata per CASE 
    Dim trasmittanza As Double
    Dim resistenza As Double
    Private coeff_H As Double
    Dim Q_trasmessoI As Double
    Dim Q_trasmessoE As Double
    Dim P_trasmessoI As Double
    Dim P_trasmessoE As Double

    Dim Q_SolareI As Double
    Dim Q_SolareE As Double
    Dim P_SolareI As Double
    Dim P_SolareE As Double
    Dim Limite_Trasm As Double
    Dim Limite_Trasm_Trasparente As Double
    Dim Verifica_TRASM As Integer                   ' Flag che se <>0 il componente non rispetta i limiti di legge
    Dim Verifica_Vetro As Integer                   ' Flag che se <>0 il componente non rispetta i limiti di legge

    Dim PerditaDivisorioI As Double
    Dim PerditaDivisorioE As Double
    Dim PerditaZonaI As Double
    Dim PerditaZonaE As Double
    Dim PerditaEdificioI As Double
    Dim PerditaEdificioE As Double

    ''' <summary>
    ''' VB does not allow a parameterless constructor on a Structure, so the Byte argument is
    ''' ignored and only selects this overload. A Componente made any other way has every field at
    ''' zero, Fattore_Tenda and the two surface resistances included.
    ''' </summary>
    Public Sub New(ByVal a As Byte)

        Me.ResistenzaSuperficialeA = DEFAULT_RSI
        Me.ResistenzaSuperficialeB = DEFAULT_RSE
        Me.Fattore_Tenda = 1.0
        Me.Frazione_Tempo_Imposte = 12

    End Sub
End Structure


''' <summary>
''' Per-layer, per-month condensation data. The five arrays are Nothing until New(...) allocates
''' them, so indexing a default instance throws NullReferenceException. Assigning the structure
''' copies the array references, so both copies share the same values.
''' </summary>
<Serializable()> _
Public Structure Componente_Igrometria

    ''' <summary>
    ''' SizeConst applies only when the structure is marshalled to unmanaged code, where the array
    ''' must hold that many elements. It does not allocate the array; New does.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=DIM_STRATI_MESI)> Private T_strato As Double()                    ' Valori di Temperatura degli strati        (Numero degli strati * 12 mesi)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=DIM_STRATI_MESI)> Public Pvap_strato As Double()                 ' Valori di Pressione di Vapore degli strati   (Numero degli strati * 12 mesi)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=DIM_STRATI_MESI)> Private Psat_strato As Double()                 ' Valori di Pressione di Vapore saturo ai diversi strati
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=DIM_STRATI_MESI)> Dim g_strato() As Double                    ' Valori di condensa giornaliera per ciascuno strato      (Numero degli strati * 12 mesi)
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=DIM_STRATI_MESI)> Dim gtot_strato() As Double                 ' valori di condensa accumulata nei vani componente      (Numero degli strati * 12 mesi)
    Dim flagcondensa As Integer                                                    ' indica se si deve usare la cond superf sul dato mese
    Dim flagverifica As Integer                                                    ' indica se il componente è stato verificato
    ''' <summary>
    ''' New sets this to 1, but a default instance leaves it at 0, so its start depends on how the
    ''' record was built.
    ''' </summary>
    Dim Indice_mese As Integer                                                    ' indice che indica il mese di lavoro

    Dim flagcondensa_SUP As Integer                                                    ' indica se si deve usare la cond superf sul dato mese
    Dim IndiceStratoNF As Integer                                                      ' memorizza l'indice dello strato

    ''' <summary>
    ''' The argument is ignored, as in Componente. This is the only place the arrays get allocated.
    ''' </summary>
    Public Sub New(ByVal a As Byte)

        ' New Double(n) {} takes an upper bound, so DIM_STRATI_MESI - 1 gives exactly 132
        ' elements, indices 0 to 131.
        Me.T_strato = New Double(DIM_STRATI_MESI - 1) {}
        Me.Pvap_strato = New Double(DIM_STRATI_MESI - 1) {}
        Me.Psat_strato = New Double(DIM_STRATI_MESI - 1) {}
        Me.g_strato = New Double(DIM_STRATI_MESI - 1) {}
        Me.gtot_strato = New Double(DIM_STRATI_MESI - 1) {}

        Me.flagcondensa = 0
        Me.flagverifica = 0

        Me.Indice_mese = 1

    End Sub

End Structure

<Serializable()> _
Public Structure Divisorio
    Dim tipo As Integer                     ' parete / finestra interna o esterna associato a Lib Define
    Dim localizz As Integer                 ' localizzazione; i tipi sono 6
    ' 1 _ PARETE ESTERNA
    ' 2 _ PARETE A CONTATTO CON TERRENO
    ' 3 _ PARETE A CONTATTO CON AMBIENTE NON CLIMATIZZATO
    ' 4 _ PARETE A CONTATTO CON ZONE A DIVERSA TEMPERATURA

    Dim sup_totale As Double                ' superficie totale delle pareti
    Dim n_comp As Integer                   ' numero di componenti associato al divisorio
    ' PER I CORRESTBUTI DA TERRENO NON UTILIZZATA -------------------------------------------------------------------
    ' PER I CORRESTBUTI DA TERRENO NON UTILIZZATA -------------------------------------------------------------------
    Dim Id_orientazione As Integer          ' parametro utilizzato NON UTILIZZATO
    Dim Spess_Med_Pareti_Perim As Double    ' parametro utilizzato NON UTILIZZATO
    ' PER I CORRESTBUTI DA TERRENO NON UTILIZZATA -------------------------------------------------------------------
    ' PER I CORRESTBUTI DA TERRENO NON UTILIZZATA -------------------------------------------------------------------
    ' PROCEDURA ESTERNA - NON UTILIZZATE -----------------------------
    Private Capacita_Termica As Double          ' capacita termica areica calcolata per CASE 
    '-----------------------------------------------------------------

    ' PARAMETRI CALCOLATI NON MODIFICARE 
    Dim trasmittanza As Double              ' trasmittanza calcolata 
    Dim resistenza As Double                ' resistenza calcolata dipende dalla localizz
    Private coeff_H As Double                   ' coefficiente di scambio associato al divisorio
    Dim Q_trasmessoI As Double
    Dim Q_trasmessoE As Double              ' flussi di energia oraria 
    Dim P_trasmessoI As Double
    Dim P_trasmessoE As Double              ' idem potenza oraria
    Dim Q_ApportiSolari_OpacoI As Double
    Dim Q_ApportiSolari_OpacoE As Double
    Dim P_ApportiSolari_OpacoI As Double
    Dim P_ApportiSolari_OpacoE As Double
    Dim Q_ApportiSolari_FinestraI As Double
    Dim Q_ApportiSolari_FinestraE As Double
    Dim P_ApportiSolari_FinestraI As Double
    Dim P_ApportiSolari_FinestraE As Double


    Dim PerditaZonaI As Double
    Dim PerditaZonaE As Double
    Dim PerditaEdificioI As Double
    Dim PerditaEdificioE As Double

    ''' <summary>
    ''' tipo is already 0 in a default instance, and there are no arrays to allocate, so this
    ''' constructor gives the same values as none.
    ''' </summary>
    Public Sub New(ByVal a As Byte)
        Me.tipo = 0
    End Sub
End Structure

''' <summary>
''' Zona holds no arrays, so a default instance is usable. New(T1, T2) fills only the two design
''' temperatures and sets tipo to 1, where a default instance has tipo 0.
''' </summary>
<Serializable()> _
Public Structure Zona
    Dim tipo As Integer                     ' tipo di zona
    Dim Tipoclima_LocalePredefinito As Integer
    Dim n_div As Integer                    ' numero di divisori

    Dim temp_progettoI As Double            ' temperatura interna di progetto
    Dim temp_progettoE As Double            ' temperatura esterna di progetto

    Dim sup_calpestabile As Double          ' superficie che verra usata per il calcolo 
    Dim AltezzaMedia As Double
    Dim Volume As Double                    ' volume geometrico associato alla zona

    Private Sup_Tot_Esterna As Double           ' Superficie disperdente totale esterna 
    ' ** ATTENZIONE ** Sup_Tot_Esterna COINCIDE CON LA INDENTICA VARIABILE IN EDIFICIO

    ' PARAMETRI DI INPUT ///////////////////////////////////////////////////////////////////////////////////
    Dim Capacita_Termica As Double          ' capacita termica areica calcolata per CASE 
    Dim RicAriaN As Double                  ' numero Ricambi naturali/h
    Dim RicAriaF As Double                  ' numero Ricambi naturali/ediliz
    Dim Temperatura_Rec_Q As Double         ' al momento ININFLUENTE PERCHE VIENE CALCOLATA
    Dim DurataGionaliera As Double          ' rapporto tra durata di funzionamento e intervallo
    Dim Q_Occupanti As Double               ' apporti interni;
    Dim Q_Apparati As Double
    Dim Q_Illuminazione As Double
    Dim Q_Condutture As Double              ' Date nelle lib define. Apporti non termorif.
    Dim Lunghezza_Condutture As Double
    Dim Q_SistemiInterni As Double
    Dim Check_dettagli_App_Int As Integer
    ' PARAMETRI DI INPUT ///////////////////////////////////////////////////////////////////////////////////


    Dim Q_tot_Interno As Double
    ' PARAMETRI DI CALCOLO ///////////////////////////////////////////////////////////////////////////////
    Dim Q_trasmessoI As Double              ' FLUSSI DI ENERGIA PER I DATI TRASMISSIONE
    Dim Q_trasmessoE As Double              ' FLUSSI DI ENERGIA PER I DATI TRASMISSIONE
    Dim P_trasmessoI As Double              ' POTENZE ORARIE PER I DATI TRASMISSIONE
    Dim P_trasmessoE As Double              ' POTENZE ORARIE PER I DATI TRASMISSIONE

    Dim Q_PerditeVentilazioneI As Double
    Dim Q_PerditeVentilazioneE As Double
    Dim P_PerditeVentilazioneI As Double
    Dim P_PerditeVentilazioneE As Double

    Dim Q_ApportiSolari_OpacoI As Double
    Dim Q_ApportiSolari_OpacoE As Double
    Dim P_ApportiSolari_OpacoI As Double
    Dim P_ApportiSolari_OpacoE As Double
    Dim Q_ApportiSolari_FinestraI As Double
    Dim Q_ApportiSolari_FinestraE As Double
    Dim P_ApportiSolari_FinestraI As Double
    Dim P_ApportiSolari_FinestraE As Double

    Dim Q_ApportiInterniI As Double
    Dim Q_ApportiInterniE As Double
    Dim P_ApportiInterniI As Double
    Dim P_ApportiInterniE As Double


    Dim FabbisognoI As Double
    Dim FabbisognoE As Double


    ' PARAMETRI DI CALCOLO /////////////////////////////////////////////////////////////////////////////////
    Public Sub New(ByVal T1 As Double, ByVal T2 As Double)

        Me.temp_progettoI = T1
        Me.temp_progettoE = T2
        Me.tipo = 1

    End Sub
End Structure

''' <summary>
''' Climate, plant and legal data for the whole project. Every array field is Nothing until New(...)
''' runs. The arrays hold 12 months, 8 exposures or two slots, and three arrays hold 13.
''' </summary>
<Serializable()> _
Public Structure Parametri_Generali

    Dim IdProvincia As Integer          ' indice di provincia associato al dato geografico
    Dim IdComune As Integer             ' indice del comune associato al dato geografico
    Dim IdClasse As Integer             ' indice di classe
    Dim IdDataLimiti As Integer       ' MENSILE UFFICIALE o LETTURA SPECIALE

    Dim Nabitative As Integer
    Dim zona_clima As Integer           ' numero da 0 a 5
    Dim IdZonaGeo As Integer
    Dim gradi_giorno As Double      ' gradi giorno
    Dim altezza_slm As Double       ' altezza s.l.m. del comune in questione
    Dim lat_gradi As Integer            ' notazione gradi -
    Dim lat_primi As Integer            ' serve per stabilire la rosa venti
    Dim lon_gradi As Integer            ' notazione gradi -
    Dim lon_primi As Integer            ' serve per stabilire la rosa venti
    Dim IdZonaVento As Integer          ' riferimento Verifica DDL 4566
    Dim vel_vento As Double         ' valore della velocita del vento riportato nella Lib_Define
    Dim dir_vento As Integer            ' riporta il valore dell'indice dell'esposizione che ha il vento di massima velocita
    Dim Id_vento_Schermo As Integer     ' ***  UTILIZZO INVENTATO DALLA PROGRAMMZIONE NON UTILIZZARE ***

    Dim IdCatTerreno As Integer         ' categorie di terreno
    Dim cond_terreno As Double      ' conducibilita termica del terreno
    Dim temp_terreno As Double      ' temperatura standard di riferimento per il terreno
    Dim T_conv_inv As Double        ' Temperatura media convenzionale di riferimento invernale
    Dim T_Max_Inv As Double     ' temperatura massima del mese piu freddo riportata in Lib_Define
    Dim T_Max_Est As Double     ' temperatura massima del mese piu freddo riportata in Lib_Define
    Private T_Med_Inv As Double     ' temperatura media del mese piu freddo riportata in Lib_Define
    Private T_Med_Est As Double     ' temperatura media del mese piu freddo riportata in Lib_Define
    ''' <summary>
    ''' Twelve monthly values, indices 0 to 11.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=NMESI)> Dim T_media_mese As Double()  ' sono le medie mensili riportare in Lib_define

    ' AGGIUNTA VERSIONE 3.3.3 ------------------------------------------------------------------
    Dim T_Int_Def_Inv As Double                          ' Sono rispettivamente le temperature
    Dim T_Int_Def_Est As Double                          ' interne inverno/estate di progetto
    ' ------------------------------------------------------------------------------------------
    Dim Durata_riscaldamento As Integer  ' Numero da 4 a 12 continuo
    Dim Umid_Interna As Double                                  ' umidita interna
    Dim Umid_Esterna As Double                                  ' non utilizzata è estratta da punto di rugiada
    ''' <summary>
    ''' The SizeConst here is the literal 8, while the reset loop in New runs to NDIR - 1. Both give
    ''' 8 entries.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Dim correz_esposizione As Double()        ' valore della correzione in pentuale

    Dim Usa_Correzione_ESP As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=NMESI)> Dim Irr_Hdh As Double()       ' valore della irraggiamento solare diretto orizzontale max
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=NMESI)> Dim Irr_Hbh As Double()       ' valore della irraggiamento solare diffuso orizzontale max
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=NMESI)> Dim Irr_Hv_N As Double()      ' valore della irraggiamento solare verticale max
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=NMESI)> Dim Irr_Hv_NoNe As Double()   ' valore della irraggiamento solare verticale max
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=NMESI)> Dim Irr_Hv_OE As Double()     ' valore della irraggiamento solare verticale max
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=NMESI)> Dim Irr_Hv_SoSe As Double()   ' valore della irraggiamento solare verticale max
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=NMESI)> Dim Irr_Hv_S As Double()      ' valore della irraggiamento solare verticale max

    ' DATI DI IMPIANTO L_10/91 ------------------------------------------------------------------

    Dim IdProv1 As Integer
    Dim IdProv2 As Integer
    Dim idTipoGeneratore As Integer
    Dim idCombustibile As Integer
    Dim idUbicazioneGeneratore As Integer
    Dim IdTermoVettore As Integer
    Dim T_Nomi_TermV As Double
    Dim T_Eserc_TermV As Double
    Dim P_Generatore As Double
    Dim Ren30Gen As Double
    Dim Ren100Gen As Double

    ' variabili di ingresso; valori inseribili dal progettista
    Dim Pot_Emissione_Terminali As Double   ' Valori inseribili dal progettista
    Dim PotPompeImpanto As Double           ' Valori inseribili dal progettista                 
    Dim PotMotoriBrucia As Double
    Dim Temp_Locale_Caldaia As Double   ' Valori inseribili dal progettista per il calcolo del rendimento PRECEDENTE DOP L_10/91
    Dim Rendimento_Generatore As Double     ' parametri calcolati
    Dim Rendimento_Regolazione As Double    ' parametri calcolati
    Dim Rendimento_Distribuzione As Double  ' parametri calcolati
    Dim Rendimento_Emissione As Double      ' parametri calcolati
    Dim Indice_COP As Double                ' valore usato nel periodo dove si distingueva tra base ed elevata potenza

    Dim Potenza_Utile_Efficace_Read As Double   ' <<< STESSA VARIABILE  DOP L_10/91
    Dim Potenza_Utile_Efficace_Write As Double  ' <<< STESSA VARIABILE  DOP L_10/91

    Dim tempo_accensione As Double

    Dim idSistemaReg As Integer
    Dim idTipologiaReg As Integer
    Dim idTerminaleErog As Integer
    Dim idDistribuzione As Integer

    Dim idTipoTerminali As Integer

    Dim Vol_H20Sani As Double
    Dim T_IN_H2OSani As Double
    Dim T_Out_H2OSani As Double

    Dim IdTipoCalc As Integer

    ' variabili di uscita; valori calcolati per la determinazione del rendimento impiantistico
    ' OTTIMIZZATO PER 1 PERIODI
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Private Tempo As Double()                             ' AREA IN COMUNI LAVORAZIONE

    Dim n_zone As Integer                           ' numeri di zone 
    Private n_divisori As Integer                       ' variabile di flusso numero divisori; non parametro aggiuntivo

    ' dati legge 10

    Dim EdificioNuovo As Integer                    ' posizione 1 o 2 appartiene alla provincia tipo A o B 
    Dim IdTipologiaEdilizia As Integer
    Private max_trasm_parete As Double
    Private max_trasm_finestra As Double
    Private max_trasm_vetro As Double

    Dim Superficie_Ext_Edificio As Double '           Superficie esterna dell' edificio 
    Dim Volume_Int_Edificio As Double '               Volume interno edificio riscaldato aggiuntiva versione 3.2.8
    Dim Rapporto_S_V As Double '           Rapporto S/U                      aggiuntiva versione 3.2.8

    Dim SuperficieUtile As Double 'MODIFICA 6.2.12
    Dim Flag_Calcolo_Automatico As Integer
    ' GESTIONE DEL RENDIMENTO TOTALE GENERATORE E IMPIANTO ----> 3.2.8

    ' OTTIMIZZATO PER 1 PERIODI
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Dim Rend_Tot_Generatore As Double()
    ''' <summary>
    ''' Like every SizeConst 2 array here, this has two slots, indices 0 and 1. New allocates them
    ''' all with New Double(1) {}.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Dim Rend_Tot_Sistema As Double()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Dim Q_Giorno_H20Sani As Double()

    ' FlussoDOHEDISSI

    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Dim Q_trasmesso_edificio As Double()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Dim Q_ventilazione As Double()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Dim Q_Solare_Opaco As Double()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Dim Q_Solare_Finestra As Double()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Dim Q_Interno As Double()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Dim Q_acqua_san As Double()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Dim Fabbisogno_termico As Double()

    ' parametri aggiuntivi per il calcolo del fabbisogno
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Dim Fabbisogno_Totale_Termico As Double()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Dim Fabbisogno_Totale_Elettrico As Double()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Dim Energia_Primaria As Double()

    ' tabelle da confrontare per il conteggio
    Dim Flag_Verifica As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Dim FEP_KwhM2Anno As Double()                               '  <----- non utilizzate
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Dim Limite_Legge_KWhM2Anno As Double()             '  <----- non utilizzate

    ' dati sistemi impiantistici solari
    Dim FattoreConversioneTermico As Double
    Dim FattoreConversioneElettrico As Double
    Dim Sup_collettore As Double            ' dimensione collettore                         (m^2)
    Dim Inclin_collettore As Double         ' inclinazione collettore rispetto orizzontale  (rad)
    Dim Azimuth_collettore As Double        ' angolo di azimuth                             (rad)
    Dim Coeff_rimozione As Double           ' coefficiente di rimozione dimensionless
    Dim Coeff_dispersione As Double         ' perdita collettore                            W/(m2 K)
    Dim Tau_alfa As Double                  ' trasmitanza copertura per assorbimento pan
    Dim Albedo As Double                    ' coefficiente albedo                           dimensionless
    Dim Portata_fluido As Double            ' portata massica unitaria collettore           kg/(s m2)
    Dim Volume_accumulo As Double           ' capacita accumulo solare                      lt/m2  
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=NMESI)> Private declinazione As Double()

    ''' <summary>
    ''' These three have 13 slots, against 12 for the monthly arrays above.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=NMESI_TOT)> Dim Q_mensile_acqua As Double()        ' richiesta sanitaria mensile acqua
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=NMESI_TOT)> Dim fraz_solare_acqua As Double()  ' frazione solare risparmiata mensile acqua
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=NMESI_TOT)> Dim energia_pannello_solare As Double()

    ''' <summary>
    ''' The argument is ignored. Without this call the arrays below stay Nothing and the defaults
    ''' are not applied.
    ''' </summary>
    Public Sub New(ByVal a As Byte)

        Me.T_media_mese = New Double(NMESI - 1) {}
        Me.correz_esposizione = New Double(7) {}

        Me.Irr_Hdh = New Double(NMESI - 1) {}
        Me.Irr_Hbh = New Double(NMESI - 1) {}
        Me.Irr_Hv_N = New Double(NMESI - 1) {}
        Me.Irr_Hv_NoNe = New Double(NMESI - 1) {}
        Me.Irr_Hv_OE = New Double(NMESI - 1) {}
        Me.Irr_Hv_SoSe = New Double(NMESI - 1) {}
        Me.Irr_Hv_S = New Double(NMESI - 1) {}

        Dim i As Integer
        ' The bound is NSTRATI, 11, which equals NMESI - 1, so the loop walks indices 0 to 11 of
        ' each 12-element array. If either constant changes, the loop no longer matches the
        ' arrays. The arrays were just allocated, so every entry is already 0.0.
        For i = 0 To NSTRATI
            Me.T_media_mese(i) = 0.0                                                                    ' sono le medie mensili riportare in Lib_define
            Me.Irr_Hdh(i) = 0.0                                                                         ' sono i valori dell'irradiamento max
            Me.Irr_Hbh(i) = 0.0
            Me.Irr_Hv_N(i) = 0.0
            Me.Irr_Hv_NoNe(i) = 0.0
            Me.Irr_Hv_OE(i) = 0.0
            Me.Irr_Hv_SoSe(i) = 0.0
            Me.Irr_Hv_S(i) = 0.0

        Next
        ' Runs over indices 0 to 7 of an array that was just allocated and so is already zero.
        For i = 0 To (NDIR - 1)
            Me.correz_esposizione(i) = 0.0                                                          ' valore della correzione in pentuale
        Next

        ' New Double(1) {} gives two elements, matching SizeConst 2.
        Me.Tempo = New Double(1) {}
        Me.Rend_Tot_Generatore = New Double(1) {}
        Me.Rend_Tot_Sistema = New Double(1) {}
        Me.Q_Giorno_H20Sani = New Double(1) {}
        Me.Q_trasmesso_edificio = New Double(1) {}
        Me.Q_ventilazione = New Double(1) {}
        Me.Q_Solare_Opaco = New Double(1) {}
        Me.Q_Solare_Finestra = New Double(1) {}
        Me.Q_Interno = New Double(1) {}
        Me.Q_acqua_san = New Double(1) {}
        Me.Fabbisogno_termico = New Double(1) {}
        Me.Fabbisogno_Totale_Termico = New Double(1) {}
        Me.Fabbisogno_Totale_Elettrico = New Double(1) {}
        Me.Energia_Primaria = New Double(1) {}
        Me.FEP_KwhM2Anno = New Double(1) {}
        Me.Limite_Legge_KWhM2Anno = New Double(1) {}

        ' Winter and summer interior design temperatures start at 20.0 and 27.0, interior humidity
        ' at 65.0.
        Me.T_Int_Def_Inv = 20.0
        Me.T_Int_Def_Est = 27.0
        Me.Umid_Interna = 65.0
        Me.Temp_Locale_Caldaia = 15.0
        Me.tempo_accensione = 8
        Me.Flag_Calcolo_Automatico = 1

        Me.declinazione = New Double(NMESI - 1) {}
        Me.Q_mensile_acqua = New Double(NMESI_TOT - 1) {}
        Me.fraz_solare_acqua = New Double(NMESI_TOT - 1) {}
        Me.energia_pannello_solare = New Double(NMESI_TOT - 1) {}

        ' The unit is lt/m2 per its declaration, so 75 with Sup_collettore 4 gives 300 litres of
        ' storage.
        Me.Volume_accumulo = 75
        Me.IdCatTerreno = 0
        Me.cond_terreno = 1.5
        Me.Coeff_rimozione = 1
        Me.idSistemaReg = 1
        ' -1 is outside any array index, so a fresh record points at no province until one is
        ' chosen.
        Me.IdProvincia = -1

    End Sub

End Structure

''' <summary>
''' Building and people details for the report. In a default instance the strings and both option
''' arrays are Nothing.
''' </summary>
<Serializable()> _
Public Structure STR_Dati_Edificio
    Public NomeEdificio As String
    Public ViaPiazza As String
    Public Numero_Civico As String
    Public Cap As String
    Public Localita As String
    Public Comune As String
    Public Provincia As String
    Public ConessioneDIA As String
    Public Anno_di_Costruzione As String
    Public TipologiaEdilizia As Integer
    Public UnitàAbitative As Integer
    Public LimiteCalcolo As Integer         ' Questo variabile salva la selezione
    ' da parte dell'utente della protezione risp. a LibDefaultBase.Global_DATI_LEGGI
    Public ZonaCliamtica As Integer       ' Zona climatica da 1 a 6 

    Public nomeCommitente As String
    Public nomeProgettista As String
    Public nomeDirettoreLav As String


    ' Calcolo dello scambio termico

    ' DATI PROGETTISTA
    Public nomeProgettista_Termico As String
    Public nomeDirettoreLav_Termico As String
    Public Note As String

    ''' <summary>
    ''' OpzioniIntervento holds 3 flags and OpzioniTipologia 4. New allocates matching lengths.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> Public OpzioniIntervento As Boolean()
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=4)> Public OpzioniTipologia As Boolean()
    Public DizioneGeneratore As String
    Public DizioneMarcaGeneratore As String
    Public DizioneModelloGeneratore As String
    Public TipoCalcolo_Progetto As Integer

    ''' <summary>
    ''' The argument is ignored. Both option arrays start with every flag False.
    ''' </summary>
    Public Sub New(ByVal a As Integer)
        Me.OpzioniIntervento = New Boolean(2) {}
        Me.OpzioniTipologia = New Boolean(3) {}
        Me.TipoCalcolo_Progetto = 12
    End Sub
End Structure

#End Region

''' <summary>
''' Snapshot of a project for saving. Under formatter serialization every item in CloneVettoreZone
''' must itself be serializable, or saving throws. Assigning this structure copies the ArrayList
''' reference, so two copies share one zone list.
''' </summary>
<Serializable()>
Public Structure Str_SalvaProgetto
    Public CloneDatiOperatore As STR_Dati_Operatore
    Public CloneDatiEdificio As STR_Dati_Edificio
    Public CloneProgetto As Eprogetto
    Public CloneVettoreZone As ArrayList

    Public Sub New(ByVal a As Byte)
        Me.CloneVettoreZone = New ArrayList
    End Sub
End Structure

#Region "Tipi definiti per il EXE"

<Serializable()> _
Public Structure STR_Dati_Operatore
    Public Nome As String
    Public Cognome As String
    Public Titolo As String

End Structure

<Serializable()> _
Public Structure STR_Dati_Ditta

    Public Dizione As String
    Public Via_Piazza As String
    Public Numero_Civico As String
    Public Cap As String
    Public Localita As String
    Public Comune As String
    Public Provincia As String
    Public PIva_CF As String
    Public Numero_Telefono As String
    Public Numero_Fax As String
    Public e_Mail As String

End Structure

<Serializable()> _
Public Structure DatiNOCalc
    Public Dati_Operatore As STR_Dati_Operatore
    Public Dati_Ditta As STR_Dati_Ditta
    Public Dati_Edificio As STR_Dati_Edificio
End Structure

<Serializable()> _
Public Structure ComuneProvincia
    <System.Runtime.InteropServices.FieldOffset(0)> Public Indice As Integer
    <System.Runtime.InteropServices.FieldOffset(4)> Public NomeComune As Byte()
    <System.Runtime.InteropServices.FieldOffset(44)> Public NomeProvincia As Byte()
    ''' <summary>
    ''' New Byte(40) {} gives 41 bytes per name. A default instance has Nothing in both.
    ''' </summary>
    Public Sub New(ByVal a As Integer)
        Me.NomeComune = New Byte(40) {}
        Me.NomeProvincia = New Byte(40) {}
    End Sub
End Structure

#End Region


#Region "Tipi prelevati da Gestione Albero"

'_________________________________________________________________________________________
'
'           SEEZIONE DI DEFINIZIONE DELLE STRUTTURE DATI PER EL SOFTWARE
'_________________________________________________________________________________________
'
<Serializable()> _
Public Structure Eprogetto
    Public NomeProgetto As String
    Public Nuovo As Boolean

    Public Temperatura As Single
    Public Tipo As Integer
    Public Stato_Calcolo_Irradianza As Integer

    ' Modifiche DOP 3.8.1 ########################################################
    Public TipoVolumiAcqua As Integer
    Public Alfa_Volumi As Double
    Public Nu_Volumi As Double

    Public Albedo_Select As Integer
    Public TipologiaPanelloIndice As Integer

    ''' <summary>
    ''' A default Eprogetto carries a default Parametri_Generali, whose arrays are Nothing. They
    ''' exist only once this field is set from New Parametri_Generali(...).
    ''' </summary>
    Public IProgetto As Parametri_Generali

    Public Sub New(ByVal a As Byte)
        Me.IProgetto = New Parametri_Generali(1)
    End Sub

End Structure

''' <summary>
''' VettoreDivisori is an untyped ArrayList and is Nothing in a default instance. Items come back as
''' Object and need a cast.
''' </summary>
<Serializable()> _
Public Structure EZona

    Public NomeZona As String
    Public NumeroZona As Integer               ' serve eventualmente per i dati del programma
    Public Permeabilita As Integer
    Public CoorinateZona As StrAlb_Gestore

    Public Utente_Capacita_Termica As Double
    Public Indice_Capacita_Termica As Integer  ' 9/7/2013 SERVE PER SAPERE UTILIZZARE LA lib_Define o il valore all' utente.
    Public IZona As Zona

    Public StatoCalcolo As STATO_CALCOLI

    Public VettoreDivisori As ArrayList

    ''' <summary>
    ''' T1 and T2 are the winter and summer interior design temperatures.
    ''' </summary>
    Public Sub New(ByVal T1 As Double, ByVal T2 As Double)
        Me.IZona = New Zona(T1, T2)
        Me.VettoreDivisori = New ArrayList
    End Sub

End Structure

<Serializable()> _
   Public Structure EDivisorio

    Public NomeDivisorio As String             ' nome del divisorio
    Public NumeroDivisorio As Integer
    Public Altezza As Double
    Public Larghezza As Double
    Public CodiceAssoluto As Double

    Public CoordinateDivisorioA As StrAlb_Gestore
    Public CoordinateDivisorioB As StrAlb_Gestore

    Public IDivisorio As Divisorio

    Public StatoCalcolo As STATO_CALCOLI
    Public TipoDivisorio As TIPO_DIVI_AB                     ' specifica se ad esempio è interno o esterno

    ''' <summary>
    ''' Same as VettoreDivisori in EZona: untyped and Nothing until assigned.
    ''' </summary>
    Public VettoreComponenti As ArrayList

    ''' <summary>
    ''' Side B starts outside (-5), as for an outside or ground boundary.
    ''' </summary>
    Public Sub New(ByVal a As Byte)
        Me.CoordinateDivisorioB.Indice_ZONA_Albero = -5
        Me.TipoDivisorio = TIPO_DIVI_AB.NATIVO
        Me.VettoreComponenti = New ArrayList
    End Sub

End Structure

''' <summary>
''' Igrometria is a structure whose arrays exist only if it was built with New
''' Componente_Igrometria(...). Copying an EComponente shares those arrays and the VettoreElementi
''' list between the copies.
''' </summary>
<Serializable()> _
Public Structure EComponente

    Public NomeComponente As String
    Public NumeroComponente As Integer             ' serve eventualmente per i dati del programma

    Public CoordinateComponente As StrAlb_Gestore
    Public IComponente As Componente
    Public TipoNomeComponente As String

    Public StatoCalcolo As STATO_CALCOLI

    Public Altezza As Double
    Public Larghezza As Double
    Public Lunghezza_Ponte As Double

    Public Orientazione As Integer
    Public Localizzazione As Integer

    ' Modifiche DOP 4.8.0 -------------------------------------------------------------------------------------------------------
    Public Altezza_Media_Comp_EXT As Double                                     'valore max 3 mt
    Public Altezza_Ostruzione_Esterna As Double
    Public Distanza_Ostruzione_Esterna As Double
    Public Estensione_Aggetto_Orizzontale As Double
    Public Distanza_Centro_Aggetto_Orizzontale As Double
    Public Estensione_Aggetto_Verticale As Double
    Public Distanza_Centro_Aggetto_Verticale As Double

    Public Indice_Fattore_Imposte As Integer                ' SERVONO PER DETREMINARE SE POTER VARIARE L'ISOLAMENTO CMABIANDO LAVBLIBDEFINE
    Public Indice_Fattore_Tenda As Integer                  ' SERVONO PER DETREMINARE SE POTER VARIARE L'ISOLAMENTO CMABIANDO LAVBLIBDEFINE

    Public Trasmittanza_Globale As Double                   ' ARGOMENTI PER GESTIONE CONTRATTO LICENZE

    ' variabili che servono esclusivamente alla definizione delle aree ad interfaccia finestra -----------------------------------
    Public FLag_Calcolo_Aree_finestra As Integer                      ' 1 - 2 le aree sono calcolate automaticamente 
    Public Numero_Ante As Integer
    Public Larghezza_Legno As Double
    Public Spessore_Legno As Double

    Public VettoreElementi As ArrayList

    ' variabili che servono esclusivamente alla definizione dell' Igrometria del componente gestione volumi v.4.6.4
    Public Igrometria As Componente_Igrometria

    Public ConnessoAdArchivio As Integer ' Punta all'indice all'interno dell'archivio

    Public Sub New(ByVal a As Byte)
        Me.IComponente = New Componente(1)
        Me.Igrometria = New Componente_Igrometria(1)
        Me.VettoreElementi = New ArrayList
    End Sub

End Structure

<Serializable()> _
Public Structure EElemento

    Public NomeElemento As String
    Public NumeroElemento As Integer               ' serve eventualmente per i dati del programma
    Public IElemento As Elemento

End Structure

<Serializable()> _
Public Structure StrAlb_Gestore

    Public Indice_PROGETTO_Albero As Integer
    Public Indice_ZONA_Albero As Integer
    Public Indice_DIVISORIO_Albero As Integer
    Public Indice_COMPONENTE_Albero As Integer

    Public LivelloAzione As Integer
    Public NoSelezioneAutomatica As Boolean

End Structure

''' <summary>
''' One layer of a component. It holds only plain values, so a default instance is usable with every
''' field at zero.
''' </summary>
<Serializable()> _
Public Structure Elemento
    Public tipo As Integer
    Public lambda As Double
    Public spessore As Double
    Public densita As Double
    Public Cal_specifico As Double
    Public Fatt_Permab_Vap As Double
    Public conduttanza As Double
    Public resistenza As Double

End Structure


#End Region

End Module
