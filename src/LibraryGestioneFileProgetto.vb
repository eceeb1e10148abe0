''' <summary>
''' Tracks whether a project is open and whether it has unsaved edits through the one shared
''' GestorePRG instance, and shows that state in a label on the main form. Callers move the state
''' with Progetto_Nuovo, Progetto_Modificato, Progetto_Libero and Progetto_Chiuso. PossoAgire tells
''' them whether a save must come before closing, opening or starting another project.
''' </summary>
Module LibraryGestioneFileProgetto

    Public GestorePRG As New GestoreSalvataggioFileprogetto

    Public Sub Aggiorna_TSS_EDIT_Progetto()

        If FormMain.Panel5.Visible Then
            Select Case GestorePRG.Stato_Progetto
                Case STATIMODIFICHE_PROGETTO.VUOTO
                    FormMain.Label136.Text = LibraryMessaggi.Mes(536)
                Case STATIMODIFICHE_PROGETTO.NUOVO
                    FormMain.Label136.Text = LibraryMessaggi.Mes(537)
                Case STATIMODIFICHE_PROGETTO.MODIFICATO
                    FormMain.Label136.Text = LibraryMessaggi.Mes(538)
                Case STATIMODIFICHE_PROGETTO.LIBERO
                    FormMain.Label136.Text = LibraryMessaggi.Mes(539)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' VUOTO means no project is open and LIBERO a project with nothing left to save. NUOVO and
    ''' MODIFICATO are set only from LIBERO or VUOTO.
    ''' </summary>
    Private Enum STATIMODIFICHE_PROGETTO
        VUOTO = -1
        LIBERO = 0
        NUOVO = 1
        MODIFICATO = 2
    End Enum

    Public Class GestoreSalvataggioFileprogetto
        Private StatoSalvaProg As STATIMODIFICHE_PROGETTO = STATIMODIFICHE_PROGETTO.VUOTO

        Public Sub New()

        End Sub

        Function EsisteProgetto() As Boolean
            If StatoSalvaProg <> STATIMODIFICHE_PROGETTO.VUOTO Then
                Return True
            End If
            Return False
        End Function

        ''' <summary>
        ''' A NUOVO project stays NUOVO when edited, so only a project that was empty or saved
        ''' becomes MODIFICATO.
        ''' </summary>
        Sub Progetto_Modificato()
            If StatoSalvaProg = STATIMODIFICHE_PROGETTO.LIBERO Or StatoSalvaProg = STATIMODIFICHE_PROGETTO.VUOTO Then
                StatoSalvaProg = STATIMODIFICHE_PROGETTO.MODIFICATO
            End If
        End Sub

        Sub Progetto_Nuovo()
            If StatoSalvaProg = STATIMODIFICHE_PROGETTO.LIBERO Or StatoSalvaProg = STATIMODIFICHE_PROGETTO.VUOTO Then
                StatoSalvaProg = STATIMODIFICHE_PROGETTO.NUOVO
            End If
        End Sub

        Function Stato_Progetto() As Integer
            Return StatoSalvaProg
        End Function

        Sub Progetto_Libero()
            StatoSalvaProg = STATIMODIFICHE_PROGETTO.LIBERO
        End Sub

        Sub Progetto_Chiuso()
            StatoSalvaProg = STATIMODIFICHE_PROGETTO.VUOTO
        End Sub

        ''' <summary>
        ''' Returns False only for MODIFICATO, so a NUOVO project that was never edited needs no
        ''' save first.
        ''' </summary>
        Function PossoAgire() As Boolean
            If StatoSalvaProg = STATIMODIFICHE_PROGETTO.MODIFICATO Then Return False
            Return True
        End Function

    End Class

End Module
