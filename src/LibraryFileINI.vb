''' <summary>
''' Stores on/off options as "0"/"1" text in an INI file kept in a folder next to the executable.
''' Each public function first checks whether a file exists at NomeFileIni, the one piece of shared
''' state, which starts empty. When no file is found, StartIniFile builds the path and creates the
''' folder. LeggiFileIni and ScriviFileIni then do the actual reading and writing. When a value read
''' back is missing or out of range, the default is written to the file before the Boolean is
''' returned.
''' </summary>
Module LibraryFileINI

    Const DEFAULTNOMEINI = "Default"
    Const MY_DEFAULT = ""
    Const VUOTO = "VUOTO"
    Const NOKEY = "N*K"

    ' Immagini - Directory e Nome
    Const DIR_FILE_INI = "BEES_INI"
    Const BEESFILE_INI = "BEESFile.ini"


    ' Classi di interesse
    Const CLASSE_LOAD_START = "OPZIONI_START"
    Const CLASSE_INFO = "INFO"

    ' Opzioni CONTRATTO
    Const CAMPO_OPZIONE_CONTRATTO = "OPZIONE_CONTRATTO"

    Const VALORE_DEFAULT_CONTRATTO_0 = "0"                      'SENZA CONTRATTO
    Const VALORE_DEFAULT_CONTRATTO_1 = "1"                      'CON IL CONTRATTO

    Const CAMPO_OPZIONE_WORD = "OPZIONE_W"

    Const VALORE_DEFAULT_WORD_0 = "0"
    Const VALORE_DEFAULT_WORD_1 = "1"

    ' Campi di interesse
    Const DATA = "Data"
    Const ORA = "Ora"

    'Dichiarazione delle variabili globali
    Private ClasseDato As String
    Private ClasseTypoDato As String

    ' Dichiarazione delle variabili condivise
    Private NomeFileIni As String = ""

    Private Sub StartIniFile()

        ' The path is assigned, not appended, so repeated calls rebuild the same path. These
        ' repeats happen on every option access while the file is still absent.
        NomeFileIni = Application.StartupPath

        ' The separator is added only when missing: "C:\App" gives "C:\App\BEES_INI", and "C:\"
        ' gives "C:\BEES_INI".
        If Not NomeFileIni.EndsWith("\") Then
            NomeFileIni &= "\" & DIR_FILE_INI
        Else
            NomeFileIni &= DIR_FILE_INI
        End If

        If IO.Directory.Exists(NomeFileIni) = False Then
            IO.Directory.CreateDirectory(NomeFileIni)
        End If

        ' The file name is added only after the folder check, so Directory.Exists and
        ' CreateDirectory see the folder path alone.
        NomeFileIni &= "\" & BEESFILE_INI

    End Sub

    Public Function Leggi_Opzione_Contratto() As Boolean

        Dim ReadValue As String
        'Vengono eseguiti dei controlli prima delle operazione specifica.
        If IO.File.Exists(NomeFileIni) = False Then
            'Crea file Ini
            StartIniFile()
        End If

        ReadValue = ""

        Call LeggiFileIni(CLASSE_LOAD_START, CAMPO_OPZIONE_CONTRATTO, "", ReadValue, NomeFileIni)

        ' An empty result after the read is treated as a missing key.
        If ReadValue = "" Then
            Call ScriviFileIni(CLASSE_LOAD_START, CAMPO_OPZIONE_CONTRATTO, VALORE_DEFAULT_CONTRATTO_0, NomeFileIni)
            ReadValue = VALORE_DEFAULT_CONTRATTO_0
        ElseIf Not Val(ReadValue) = 0 And Not Val(ReadValue) = 1 Then
            Call ScriviFileIni(CLASSE_LOAD_START, CAMPO_OPZIONE_CONTRATTO, VALORE_DEFAULT_CONTRATTO_0, NomeFileIni)
            ReadValue = VALORE_DEFAULT_CONTRATTO_0
        End If

        If Val(ReadValue) = 0 Then
            Return False
        Else

            Return True

        End If

    End Function

    ''' <summary>
    ''' Follows the same steps as Leggi_Opzione_Contratto, but the default written and returned is
    ''' "1", so an absent key reports True.
    ''' </summary>
    Public Function Leggi_Opzione_WORD() As Boolean

        Dim ReadValue As String
        'Vengono eseguiti dei controlli prima delle operazione specifica.
        If IO.File.Exists(NomeFileIni) = False Then
            'Crea file Ini
            StartIniFile()
        End If

        ReadValue = ""

        Call LeggiFileIni(CLASSE_LOAD_START, CAMPO_OPZIONE_WORD, "", ReadValue, NomeFileIni)

        If ReadValue = "" Then
            Call ScriviFileIni(CLASSE_LOAD_START, CAMPO_OPZIONE_WORD, VALORE_DEFAULT_WORD_1, NomeFileIni)
            ReadValue = VALORE_DEFAULT_WORD_1
        ElseIf Not Val(ReadValue) = 0 And Not Val(ReadValue) = 1 Then
            Call ScriviFileIni(CLASSE_LOAD_START, CAMPO_OPZIONE_WORD, VALORE_DEFAULT_WORD_1, NomeFileIni)
            ReadValue = VALORE_DEFAULT_WORD_1
        End If

        If Val(ReadValue) = 0 Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Writes "1" for True and "0" for False. The return value is True in every case.
    ''' </summary>
    Public Function Scrivi_Opzione_Contratto(ByVal Op As Boolean) As Boolean

        'Vengono eseguiti dei controlli prima delle operazione specifica.
        If IO.File.Exists(NomeFileIni) = False Then
            'Crea file Ini
            StartIniFile()
        End If

        If Op = False Then
            Call ScriviFileIni(CLASSE_LOAD_START, CAMPO_OPZIONE_CONTRATTO, VALORE_DEFAULT_CONTRATTO_0, NomeFileIni)
        Else
            Call ScriviFileIni(CLASSE_LOAD_START, CAMPO_OPZIONE_CONTRATTO, VALORE_DEFAULT_CONTRATTO_1, NomeFileIni)
        End If

        Return True

    End Function

End Module
