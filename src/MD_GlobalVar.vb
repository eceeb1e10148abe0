Option Strict Off
Option Explicit On


Module MD_GlobalVar
    'Variabile che contiene l'albero degli oggetti
    Public GTree As LibraryAlbero.GestoreAlbero
    'Gestore del salvataggio dell'elemento aperto nei pannelli
    Public GSave As New LibraryGestioneSalvataggio.GestoreSalvataggio
    Public STR_DatiD As LibraryStrutture.STR_Dati_Ditta
    Public STR_DatiO As LibraryStrutture.STR_Dati_Operatore
    Public STR_DatiE As LibraryStrutture.STR_Dati_Edificio
    'VARIABILI LIBRARY Zone
    Public ZOnaEsterna As LibraryStrutture.EZona
    ''' <summary>
    ''' Untyped list: items come back as Object, and with Option Strict Off the cast to a zone type
    ''' can be implicit.
    ''' </summary>
    Public VettoreZone As New ArrayList
    'IL VETTORE PER LE ZONE

    'DEFINIZIONE VARIABILI PRINCIPALI (INIZIALE)
    'Dichiarazione delle variabili temporanee

    Public Const TEMEPRATURA_DEFAULT_INTERNA_INVERNALE As Double = 20
    Public Const TEMEPRATURA_DEFAULT_INTERNA_ESTIVA As Double = 27
    Public Const UMIDITA_RELATIVA_DEFAULT_INTERNA As Double = 65

    Public Const TEMPERATURA_LOCALE_CALDAIA As Double = 15

    Public Const DEFAULT_ORE_ACCENSIONE As Double = 8

    Public ProgettoTemporaneo As LibraryStrutture.Eprogetto
    Public ZonaTemporanea As LibraryStrutture.EZona
    Public DivisorioTemporaneo As LibraryStrutture.EDivisorio
    Public ComponenteTemporaneo As LibraryStrutture.EComponente
    Public ElementoTemporaneo As LibraryStrutture.EElemento

    Public Const NUMERO_MASSIMO_ELEMENTI As Integer = 10
    Public Const NUMERO_MASSIMO_DIVISORI As Integer = 10
    Public Const NUMERO_MASSIMO_COMPONENTI As Integer = 10
    Public Const NUMERO_MASSIMO_ZONE As Integer = 15

    Public Const ORA_SEC As Integer = 3600
    ''' <summary>
    ''' 24 hours of 3600 seconds.
    ''' </summary>
    Public Const GIORNO_SEC As Integer = 86400
    ''' <summary>
    ''' A month counted as 30.5 days: 30.5 × 86400 = 2635200 seconds.
    ''' </summary>
    Public Const MESE_SEC As Integer = 2635200

    Public CodiceAssolutoDivisori As Double 'VIENE INCREMENTATO OGNI VOLTA PER IL CODICE DIVISORIO, UN PO COME NELLA COMPOSIZIONE DEI DIVISORI!!

    ''' <summary>
    ''' Default surface resistances, used when no specific value is passed.
    ''' </summary>
    Public Const DEFAULT_RSE As Double = 0.04
    Public Const DEFAULT_RSI As Double = 0.13   'Sarebbe quello che GLI VIENE PASSATO PER DEFAULT QUANDO NON SA QUALE COSA LI PASSI!!

    Public Const ARCHIVIOCOMUNI As String = "BeesComGen.mdb"

    Public Command_Valore As String

    Public Load_Page_Generatori As Boolean

End Module
