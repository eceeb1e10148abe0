Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO

Module LibraryLSProgetto

    ''' <summary>
    ''' Path the open project was loaded from or saved to. Empty means the next SalvaProgetto asks
    ''' for one through the save dialog.
    ''' </summary>
    Private NomeFileProgetto As String = ""

    Public Function Get_NomeFileProgetto() As String
        Return NomeFileProgetto
    End Function

    Public Sub NuovoProgetto()
        ' With zones present, a refusal from GSave.PossoAgire(-1) leaves everything unchanged, and
        ' unsaved edits are saved first.
        If Not VettoreZone Is Nothing And VettoreZone.Count > 0 Then
            If Not GSave.PossoAgire(-1) Then Exit Sub
            If Not GestorePRG.PossoAgire Then
                SalvaProgetto()
                ' A save cancelled or not written keeps the project open.
                If Not GestorePRG.PossoAgire Then Exit Sub
            End If
        End If
        NomeFileProgetto = ""
        Dim E_Zona As New LibraryStrutture.EZona(ProgettoTemporaneo.IProgetto.T_Int_Def_Inv, ProgettoTemporaneo.IProgetto.T_Int_Def_Est)
        ' The stored data and the zone list are cleared before the default building name is set
        ' and the tree is rebuilt. That way the name survives Clear_STR_DatiE and the tree shows
        ' the emptied project.
        LibraryGestSTRU.Clear_ProgettoTemporaneo()
        LibraryGestSTRU.Clear_STR_DatiE()
        LibraryGestSTRU.Clear_STR_DatiO()
        VettoreZone.Clear()
        STR_DatiE.NomeEdificio = LibraryMessaggi.Mes(32)
        LibraryDllConn.Set_Up_Calcolo_ZonaE(-1)
        GTree.ClearAlbero()
        GTree.CaricaAlbero()
        ' NUOVO rather than MODIFICATO means that, until edited, this project can be closed or
        ' replaced without a save prompt. With the file name cleared above, its first save asks
        ' for a path.
        GestorePRG.Progetto_Nuovo()
        GSave.Creato_Progetto_Nuovo()
        FormMain.Panel4.Visible = True
        FormMain.Panel5.Visible = False
    End Sub

    'False se l'utente annulla o il progetto non si salva: il progetto resta aperto.
    Public Function ChiudiProgetto() As Boolean
        If Not GSave.PossoAgire(0) Then Return False
        If Not GestorePRG.PossoAgire Then
            SalvaProgetto()
            ' A save cancelled or not written keeps the project open.
            If Not GestorePRG.PossoAgire Then Return False
        End If
        'Pulizia struttura Progetto temporaneo
        LibraryGestSTRU.Clear_ProgettoTemporaneo()
        LibraryGestSTRU.Clear_STR_DatiE()
        LibraryGestSTRU.Clear_STR_DatiO()
        VettoreZone.Clear()
        FormMain.Panel1.Visible = False
        FormMain.Panel2.Visible = False
        FormMain.Panel3.Visible = False
        FormMain.Panel4.Visible = False
        FormMain.Panel5.Visible = True
        ' VUOTO makes EsisteProgetto False, which Aggiorna_MainMenu turns into the no-project menu
        ' layout.
        GestorePRG.Progetto_Chiuso()
        GSave.resetEventi()
        GTree.ClearAlbero()
        NomeFileProgetto = ""
        Return True
    End Function

    ''' <summary>
    ''' Calcolo_Generale runs first. Then the operator data, building data, project and zone list go
    ''' into one Str_SalvaProgetto, serialized with BinaryFormatter. A failed write shows MesErr(30)
    ''' and returns before the state changes, so PossoAgire still reports unsaved edits and the
    ''' callers keep the project open.
    ''' </summary>
    Private Sub Salva_Progetto(ByVal NomeFilePRG As String)
        Dim GESTIONE_STRUTTURA As New BinaryFormatter
        Dim Memstrem As New MemoryStream
        Dim STRUTTURA As New LibraryStrutture.Str_SalvaProgetto(1)
        Dim Vettore_Bytes() As Byte
        LibraryDllConn.Calcolo_Generale()
        STRUTTURA.CloneDatiOperatore = STR_DatiO
        STRUTTURA.CloneDatiEdificio = STR_DatiE
        STRUTTURA.CloneProgetto = ProgettoTemporaneo
        STRUTTURA.CloneVettoreZone = VettoreZone
        GESTIONE_STRUTTURA.Serialize(Memstrem, STRUTTURA)
        Vettore_Bytes = Memstrem.ToArray
        Try
            IO.File.WriteAllBytes(NomeFilePRG, Vettore_Bytes)
        Catch
            MsgBox(LibraryMessaggi.MesErr(30), MsgBoxStyle.Exclamation, LibraryMessaggi.Mes(50))
            Exit Sub
        End Try
        ' Reached only after the bytes are on disk: GSave is told of the save and the state
        ' becomes LIBERO.
        GSave.DevoSalvare(True)
        GestorePRG.Progetto_Libero()
    End Sub

    ''' <summary>
    ''' Deserializes through TipiDelProgetto, then replaces the globals, rebuilds the tree and shows
    ''' Panel4. A file that fails to deserialize, or whose root cannot convert to Str_SalvaProgetto,
    ''' throws before any global, the file name or the tree is touched. The Catch then shows
    ''' MesErr(13) with the path and the message.
    ''' </summary>
    Private Sub Apri_Progetto(ByVal NomeFilePRG As String)
        Dim GESTIONE_STRUTTURA As New BinaryFormatter
        Dim Memstrem As New MemoryStream
        Dim STRUTTURA As New LibraryStrutture.Str_SalvaProgetto(1)
        Dim Vettore_Bytes() As Byte
        Dim STR_Ritorno As LibraryStrutture.Str_SalvaProgetto
        GESTIONE_STRUTTURA.Binder = New TipiDelProgetto
        Vettore_Bytes = IO.File.ReadAllBytes(NomeFilePRG)
        Memstrem = New MemoryStream(Vettore_Bytes)
        Try
            STR_Ritorno = GESTIONE_STRUTTURA.Deserialize(Memstrem)
            STRUTTURA = STR_Ritorno
            NomeFileProgetto = NomeFilePRG
            VettoreZone.Clear()
            VettoreZone = STRUTTURA.CloneVettoreZone
            STR_DatiO = STRUTTURA.CloneDatiOperatore
            STR_DatiE = STRUTTURA.CloneDatiEdificio
            ProgettoTemporaneo = STRUTTURA.CloneProgetto
            GTree.ClearAlbero()
            GestorePRG.Progetto_Libero()
            GSave.resetEventi()
            GTree.CaricaAlbero()
            FormMain.Panel1.Visible = False
            FormMain.Panel2.Visible = False
            FormMain.Panel3.Visible = False
            FormMain.Panel4.Visible = True
            FormMain.Panel5.Visible = False
        Catch ex As Exception
            MsgBox(LibraryMessaggi.MesErr(13) & NomeFilePRG & " " & Chr(10) & Chr(13) & "->" & ex.Message, MsgBoxStyle.Critical, LibraryMessaggi.MesErr(1))
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' The types a project file may bring back: the program's own, the primitive ones, String and
    ''' ArrayList, and arrays of these. Any other type named in the file stops the load before it
    ''' is built.
    ''' </summary>
    Private Class TipiDelProgetto
        Inherits Runtime.Serialization.SerializationBinder

        ''' <summary>
        ''' The formatter calls this for each type named in the stream. Assemblies are matched by
        ''' simple name only, so version, culture and key in assemblyName play no part. An assembly
        ''' other than this program's, or the one holding String, leaves Tipo Nothing.
        ''' </summary>
        Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
            Dim Tipo As Type = Nothing
            Dim Nome As String = New Reflection.AssemblyName(assemblyName).Name
            If Nome = GetType(TipiDelProgetto).Assembly.GetName().Name Then
                Tipo = GetType(TipiDelProgetto).Assembly.GetType(typeName)
            ElseIf Nome = GetType(String).Assembly.GetName().Name Then
                Tipo = GetType(String).Assembly.GetType(typeName)
                Dim Elemento As Type = Tipo
                ' Arrays are unwrapped to their element type. For example, String()() ends at
                ' String and is kept, while DateTime is refused because it is not primitive.
                Do While Not Elemento Is Nothing AndAlso Elemento.IsArray
                    Elemento = Elemento.GetElementType()
                Loop
                If Not Elemento Is Nothing AndAlso Not (Elemento.IsPrimitive Or Elemento Is GetType(String) Or Elemento Is GetType(ArrayList)) Then Tipo = Nothing
            End If
            ' Thrown before the formatter builds the object, and reported by the Catch in
            ' Apri_Progetto.
            If Tipo Is Nothing Then Throw New Runtime.Serialization.SerializationException(typeName)
            Return Tipo
        End Function
    End Class

    Public Sub ApriProgetto()
        Dim N As String = ""
        ' The save offer happens only when GSave.PossoAgire(-1) allows it; otherwise the dialog
        ' opens without saving.
        If GSave.PossoAgire(-1) Then
            If Not GestorePRG.PossoAgire Then
                SalvaProgetto()
                ' A save cancelled or not written keeps the project open.
                If Not GestorePRG.PossoAgire Then Exit Sub
            End If
        End If
        ' Cancelling the dialog, or a file that Apri_Progetto cannot load, leaves the open project
        ' with its tree, panel and file name as they were.
        If SelezionoChi(N) < 0 Then Exit Sub
        Apri_Progetto(N)
    End Sub

    ''' <summary>
    ''' Saves to the known path or asks for one. A cancelled dialog leaves N empty, and a read-only
    ''' target shows MesErr(31); in both cases nothing is written. The state then keeps its unsaved
    ''' mark, which is what the callers' second PossoAgire check reads.
    ''' </summary>
    Public Sub SalvaProgetto()
        Dim N As String = ""
        If NomeFileProgetto <> "" Then
            N = NomeFileProgetto
        Else
            SalvoDoveChi(N)
            ' The name is stored before writing, so after a failed write the next save reuses it
            ' without asking.
            NomeFileProgetto = N
        End If
        If IO.File.Exists(N) Then
            'Se ho indicato il nome del file prog. da salvare controllo se è di sola lettura
            If (IO.File.GetAttributes(N) And IO.FileAttributes.ReadOnly) = IO.FileAttributes.ReadOnly Then
                MsgBox(LibraryMessaggi.MesErr(31), MsgBoxStyle.Information, LibraryMessaggi.Mes(50))
                Exit Sub
            End If
        End If
        If N <> "" Then
            Salva_Progetto(N)
        End If
    End Sub

    ''' <summary>
    ''' Always asks for a path. After a confirmed dialog, the name is stored even if Salva_Progetto
    ''' reported a write error.
    ''' </summary>
    Public Sub SalvaProgettoConNome()
        Dim N As String = ""
        If SalvoDoveChi(N) > 0 Then
            Salva_Progetto(N)
            NomeFileProgetto = N
        End If
    End Sub


    ''' <summary>
    ''' Returns 1 with the chosen path in NomeFile, or -1 with NomeFile emptied when the dialog is
    ''' not confirmed.
    ''' </summary>
    Function SelezionoChi(ByRef NomeFile As String) As Integer
        Dim OFD As New OpenFileDialog
        Dim A As String
        A = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop)
        OFD.InitialDirectory = "myDesktop"
        OFD.Filter = "BEES files (*.bes)|*.bes"
        OFD.FilterIndex = 1
        OFD.RestoreDirectory = True
        If OFD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim N As String
            N = OFD.FileName
            NomeFile = N
            Return 1
        End If
        NomeFile = ""
        Return -1
    End Function

    ''' <summary>
    ''' Same contract as SelezionoChi, using the save dialog; SalvaProgetto relies on the empty name
    ''' after a cancel.
    ''' </summary>
    Function SalvoDoveChi(ByRef NomeFile As String) As Integer
        Dim SFD As New SaveFileDialog
        Dim A As String
        A = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop)
        SFD.InitialDirectory = "myDesktop"
        SFD.Filter = "BEES files (*.bes)|*.bes"
        SFD.FilterIndex = 1
        SFD.RestoreDirectory = True

        If SFD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim N As String
            N = SFD.FileName
            NomeFile = N
            Return 1
        End If
        NomeFile = ""
        Return -1
    End Function

    'Apre il file bes passato dalla riga di comando.
    Public Function ApriProgetto_da_Command() As Integer
        'Controllo che il file esista sennò esco
        If Not IO.File.Exists(Trim(Command_Valore).Trim(Chr(34))) Then
            ' 0 means the command-line value, trimmed of spaces and surrounding double quotes, is
            ' not an existing file.
            ApriProgetto_da_Command = 0
            Exit Function
        End If
        If GSave.PossoAgire(-1) Then
            If Not GestorePRG.PossoAgire Then
                SalvaProgetto()
            End If
        End If
        ' Apri_Progetto catches deserialization and rebuild errors itself, so 1 means the call
        ' returned, not that the load took place. This Catch gets what escapes it, such as a read
        ' error, and falls back to the no-project panel.
        Try
            Apri_Progetto(Trim(Command_Valore).Trim(Chr(34)))
            ApriProgetto_da_Command = 1
        Catch ex As Exception
            GTree.ClearAlbero()
            FormMain.Panel1.Visible = False
            FormMain.Panel2.Visible = False
            FormMain.Panel3.Visible = False
            FormMain.Panel4.Visible = False
            FormMain.Panel5.Visible = True
            ApriProgetto_da_Command = 0
        End Try
    End Function

End Module
