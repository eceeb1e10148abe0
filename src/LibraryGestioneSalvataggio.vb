Module LibraryGestioneSalvataggio

    Public Enum EnumTipo
        progetto = 0
        zona = 1
        divisorio = 2
        componente = 3
    End Enum

    ''' <summary>
    ''' Codes for GSave.PossoAgire, in the same space as its literals: -1 any command, 0 close,
    ''' 1 to 3 a command on the zone, partition or component open in the panel.
    ''' </summary>
    Public Enum EnumTipoComando
        Salva_componente = 3
        Calcolo_ESEGUI = 4
    End Enum

    ''' <summary>
    ''' Tracks whether the element open in the edit panel (level 0 project, 1 zone, 2 partition,
    ''' 3 component) is committed to the structures, and offers to save it through GTree. The
    ''' *_Modificato members only set flags: they fire while FormMain is being built.
    ''' </summary>
    Public Class GestoreSalvataggio
        Private Nuovo(3) As Boolean
        Private Modificato(3) As Boolean
        'Creato ma non ancora selezionato: diventa Nuovo in resetEventiDOPOSelezione
        Private NuovoInAttesa(3) As Boolean
        Private LivelloAperto As Integer = -1

        ''' <summary>
        ''' Offset in the blocks of four status texts Mes(520..535): 0 new and edited, 1 not
        ''' modified, 2 modified, 3 new.
        ''' </summary>
        Public Function Stato(ByVal Livello As Integer) As Integer
            If Nuovo(Livello) Then
                If Modificato(Livello) Then Return 0 Else Return 3
            ElseIf Modificato(Livello) Then
                Return 2
            Else
                Return 1
            End If
        End Function

        ''' <summary>
        ''' False only if the user cancels. A command on the level open in the panel (1 to 3)
        ''' acts on that element itself, so it is not asked about.
        ''' </summary>
        Public Function PossoAgire(ByVal Codice As Integer) As Boolean
            If Not DaSalvare() OrElse (Codice > 0 And Codice = LivelloAperto) Then Return True
            Return Chiedi(MsgBoxStyle.YesNoCancel, Codice >= 0 And Codice <> EnumTipoComando.Calcolo_ESEGUI)
        End Function

        ''' <summary>
        ''' False: the selection is leaving the open element, ask whether to save it. True: the
        ''' project file was written, so new elements are no longer new. Returns True if asked.
        ''' </summary>
        Public Function DevoSalvare(ByVal FileScritto As Boolean) As Boolean
            If FileScritto Then
                Array.Clear(Nuovo, 0, Nuovo.Length)
            ElseIf DaSalvare() Then
                Return Chiedi(MsgBoxStyle.YesNo)
            End If
            Return False
        End Function

        Public Sub resetEventi()
            Array.Clear(Nuovo, 0, Nuovo.Length)
            Array.Clear(Modificato, 0, Modificato.Length)
            Array.Clear(NuovoInAttesa, 0, NuovoInAttesa.Length)
        End Sub

        Public Sub resetEventiDOPOSelezione()
            Dim Coord As LibraryStrutture.StrAlb_Gestore
            GTree.DammyCoordinate(Coord)
            Dim InAttesa As Boolean = NuovoInAttesa(Coord.LivelloAzione)
            resetEventi()
            LivelloAperto = Coord.LivelloAzione
            Nuovo(LivelloAperto) = InAttesa
        End Sub

        Public Sub Progetto_Modificato()
            Modificato(EnumTipo.progetto) = True
        End Sub

        Public Sub Zona_Modificata()
            Modificato(EnumTipo.zona) = True
        End Sub

        Public Sub Divisorio_Modificato()
            Modificato(EnumTipo.divisorio) = True
        End Sub

        Public Sub Componente_Modificato()
            Modificato(EnumTipo.componente) = True
        End Sub

        Public Sub Progetto_Salvato()
            Salvato(EnumTipo.progetto)
        End Sub

        Public Sub Zona_Salvata()
            Salvato(EnumTipo.zona)
        End Sub

        Public Sub Divisorio_Salvato()
            Salvato(EnumTipo.divisorio)
        End Sub

        Public Sub Componente_Salvato()
            Salvato(EnumTipo.componente)
        End Sub

        Public Sub Creato_Progetto_Nuovo()
            Nuovo(EnumTipo.progetto) = True
        End Sub

        Public Sub Creata_Zona_Nuova()
            CreatoNuovo(EnumTipo.zona)
        End Sub

        Public Sub Creato_Divisorio_Nuovo()
            CreatoNuovo(EnumTipo.divisorio)
        End Sub

        Public Sub Creato_Componente_Nuovo()
            CreatoNuovo(EnumTipo.componente)
        End Sub

        'Il dato va nelle strutture ma non ancora nel file
        Private Sub Salvato(ByVal Livello As Integer)
            Nuovo(Livello) = False
            Modificato(Livello) = False
            GestorePRG.Progetto_Modificato()
        End Sub

        Private Sub CreatoNuovo(ByVal Livello As Integer)
            NuovoInAttesa(Livello) = True
            GestorePRG.Progetto_Modificato()
        End Sub

        Private Function DaSalvare() As Boolean
            Return LivelloAperto >= 0 AndAlso Stato(LivelloAperto) <> 1
        End Function

        ''' <summary>
        ''' Yes saves the open element through GTree, No drops its flags, Cancel returns False.
        ''' Prima picks the "Salvare Prima …" texts Mes(326..329) instead of Mes(318..325).
        ''' </summary>
        Private Function Chiedi(ByVal Stile As MsgBoxStyle, Optional ByVal Prima As Boolean = False) As Boolean
            Dim Testo As String
            If Prima Then
                Testo = Mes(326 + LivelloAperto)
            ElseIf Nuovo(LivelloAperto) Then
                Testo = Mes(318 + 2 * LivelloAperto)
            Else
                Testo = Mes(319 + 2 * LivelloAperto)
            End If
            Select Case MsgBox(Testo, Stile, Mes(50))
                Case MsgBoxResult.Yes
                    GTree.SalvaElementoAlbero(LivelloAperto)
                Case MsgBoxResult.No
                    Nuovo(LivelloAperto) = False
                    Modificato(LivelloAperto) = False
                Case Else
                    Return False
            End Select
            Return True
        End Function

    End Class

End Module
