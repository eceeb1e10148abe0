Imports System.Drawing.Printing

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The start-up cursor stays on until the last line of this method. Every load step below
        ' runs while it is shown.
        Me.Cursor = Cursors.AppStarting

        Call Init_Panelli(Me)
        Call Init_MainMenu(MenuStrip1)
        ' The rotating-string setup runs before Timer1 starts below, so it is ready by the first
        ' tick.
        Call initRuotareStringa()

        'Inizializzo i parametri del timerRuotaStringa
        Timer1.Interval = 300
        ' At 300 ms the timer fires about three times a second.
        Timer1.Start()

        'Inserisco le comboBox che visualizzano i nomi delle strutture dati,
        'istanziate a THIS.inizializza() negli oggetti GTree e GZona
        Call PrepraCategorie(ComboBox5)
        Call PrepraTipoTErreno(ComboBox6)
        Call PrepraZoneClimatiche(ComboBox14)
        Call PrepraDurataRiscaldamento(ComboBox31)
        Call PrepraCoeffSchermatura(ComboBox34)
        Call PrepraCoeffOccupanti(ComboBox7)
        Call PrepraCoeffApparati(ComboBox43)
        Call PrepraColore_Com(ComboBox47)
        Call PrepraCombustibili(ComboBox21)

        ' Only Panel5, the building input panel, is visible at start. The other four panels are
        ' hidden here.
        Panel1.Visible = False 'FABBISOGNI ENERGETICI
        Panel2.Visible = False 'SISTEMI DI EMISSIONE
        Panel3.Visible = False 'GENERATORI
        Panel4.Visible = False 'FONTI RINNOVABILI
        Panel5.Visible = True 'COMPILAZIONE EDIFICIO

        'Inizializzo le visibilità corrette di tutti gli oggetti nel Panel5 
        'caricando nella TreeView dei componenti l'albero dell'ultimo progetto salvato
        Call Load_In_Name_Panel5(Me)

        'Inizializzo gli oggetti presenti nel Panel1
        Call Load_In_Name_Panel1(Me)

        'Inizializzo gli oggetti presenti nel Panel2
        Call Load_In_Name_Panel2(Me)

        'Inizializzo gli oggetti presenti nel Panel3
        Call Load_In_Name_Panel3(Me)

        'Inizializzo gli oggetti presenti nel Panel4
        Call Load_In_Name_Panel4(Me)

        Call Load_In_Name_Panel5(Me)

        ' Mes(50) is also the caption of the exit prompt, so the window title and that message box
        ' show the same text.
        Text = Mes(50)

        'resetto gli eventi di salvataggio progetto
        Call GSave.resetEventi

        'apro l'ultimo progetto eventualmente aperto tramite doppio click
        If ApriProgetto_da_Command() > 0 Then
            ' The menu is refreshed here only when a project was opened from the command line.
            ' Otherwise it keeps the state Init_MainMenu gave it.
            Call Aggiorna_MainMenu(MenuStrip1)
        End If

        Me.Cursor = Cursors.Default

    End Sub

    Public Sub NuovoProgetto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The menu is refreshed after each new, open or close call without checking whether the
        ' call changed anything. This keeps the enabled items in step with whatever project state
        ' follows.
        Call NuovoProgetto()
        Call Aggiorna_MainMenu(MenuStrip1)
    End Sub

    Public Sub ApriProgetto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call ApriProgetto()
        Call Aggiorna_MainMenu(MenuStrip1)
    End Sub

    Public Sub ChiudiProgetto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call ChiudiProgetto()
        Call Aggiorna_MainMenu(MenuStrip1)
    End Sub

    Public Sub SalvaProgetto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Saving leaves the menu as it is. Among the project commands, only new, open and close
        ' refresh it.
        Call SalvaProgetto()
    End Sub

    Public Sub SalvaProgettoConNome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call SalvaProgettoConNome()

    End Sub

    Public Sub BEES_Uscita(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim risp As MsgBoxResult
        risp = Nothing

        ' The project is closed and the form shut only on Yes. Any other answer returns without
        ' changing anything.
        risp = MsgBox(Mes(16), MsgBoxStyle.YesNo, Mes(50))
        If risp = MsgBoxResult.Yes Then

            ' The form is closed only after ChiudiProgetto has closed the project. Answering No
            ' here, Cancel to its save question, or a save that fails, leaves both the project and
            ' the window open.
            If Not ChiudiProgetto() Then Exit Sub

            'ESCE dall'applicazione
            Close()

        End If

    End Sub

    Public Sub NuovaZONA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '-1 ==> Mostra messagebox SE esiste una ZONA aperta e NON salvata
        If GSave.PossoAgire(-1) = True Then
            ' Level 1 is a zone. The component type is passed here too, as PARETE. FINESTRA and
            ' PONTETERMICO appear only with level 3.
            Call GTree.InserisciElementoAlbero(1, COMPONENTE_TIPO_DLL.PARETE)
        End If

        Call Aggiorna_MainMenu(MenuStrip1)
    End Sub
    Public Sub EliminaZONA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        'Aggiunta 27-01-2006
        '-1 ==> Mostra messagebox SE esiste una ZONA aperta e NON salvata
        '1  ==> Controlla anche se si sta modificando una ZONA
        If GSave.PossoAgire(1) = True Then
            ' Delete and save pass the zone level to PossoAgire, while new, copy and paste pass
            ' -1. So only delete and save also check for a zone that is being edited.
            Call GTree.EliminaElementoAlbero(False, 1)
        End If

        Call Aggiorna_MainMenu(MenuStrip1)
    End Sub

    Public Sub SalvaZONA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Aggiunta 27-01-2006
        '-1 ==> Mostra messagebox SE esiste una ZONA aperta e NON salvata
        '1  ==> Controlla anche se si sta modificando una ZONA
        If GSave.PossoAgire(1) = True Then
            Call GTree.SalvaElementoAlbero(1)
        End If


        Call Aggiorna_MainMenu(MenuStrip1)
    End Sub

    Public Sub CopiaZONA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Aggiunta 27-01-2006
        '-1 ==> Mostra messagebox SE esiste una ZONA aperta e NON salvata
        '   ==> Controlla anche se si sta modificando una ZONA
        If GSave.PossoAgire(-1) = True Then
            ' Copy and paste do not refresh the menu afterwards. Only the handlers that insert,
            ' delete or save tree elements call Aggiorna_MainMenu.
            Call GTree.CopiaElementoAlbero(1)
        End If
    End Sub
    Public Sub IncollaZONA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Aggiunta 30-01-2006
        '-1 ==> Mostra messagebox SE esiste una ZONA aperta e NON salvata
        '   ==> NON Controlla anche se si sta modificando una ZONA
        If GSave.PossoAgire(-1) = True Then
            Call GTree.IncollaElementoAlbero(1)
        End If
    End Sub

    Public Sub NuovaDIVISORIO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Aggiunta 30-01-2006
        '-1 ==> Mostra messagebox SE esiste una ZONA aperta e NON salvata
        '   ==> NON Controlla anche se si sta modificando una ZONA
        If GSave.PossoAgire(-1) = True Then
            ' Level 2 is a partition. As with zones, PARETE is passed as the type.
            Call GTree.InserisciElementoAlbero(2, COMPONENTE_TIPO_DLL.PARETE)
        End If

        Call Aggiorna_MainMenu(MenuStrip1)
    End Sub


    Public Sub EliminaDIVISORIO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Aggiunta 30-01-2006
        '2 ==> Controlla anche se si sta modificando un DIVISORIO
        '  ==> SE rispondo SI ==> non chiedo se voglio salvare
        If GSave.PossoAgire(2) = True Then
            Call GTree.EliminaElementoAlbero(False, 2)
        End If

        Call Aggiorna_MainMenu(MenuStrip1)
    End Sub

    Public Sub CopiaDIVISORIO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Aggiunta 30-01-2006
        '0 ==> Controlla SE si sta modificando un componente diverso da ZONA/DIVISORIO/BLOCCO/COMPONENTE 
        '-1 ==> Mostra messagebox SE esiste una ZONA aperta e NON salvata
        '   ==> NON Controlla anche se si sta modificando una ZONA
        If GSave.PossoAgire(-1) = True Then
            Call GTree.CopiaElementoAlbero(2)
        End If
    End Sub


    Public Sub IncollaDIVISORIO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Aggiunta 30-01-2006
        '0 ==> Controlla SE si sta modificando un componente diverso da ZONA/DIVISORIO/BLOCCO/COMPONENTE 
        '-1 ==> Mostra messagebox SE esiste una ZONA aperta e NON salvata
        '   ==> NON Controlla anche se si sta modificando una ZONA
        If GSave.PossoAgire(-1) = True Then
            Call GTree.IncollaElementoAlbero(2)
        End If
    End Sub

    Public Sub SalvaDIVISORIO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If GSave.PossoAgire(2) = True Then
            ' Like the zone save, this passes the level code instead of -1, so an edit of a
            ' partition is checked before saving.
            Call GTree.SalvaElementoAlbero(2)
        End If

        Call Aggiorna_MainMenu(MenuStrip1)
    End Sub


    'COMPONENTI*********************************************
    Public Sub Nuovo_Comp_OPACO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Aggiunta 30-01-2006
        '-1 ==> Mostra messagebox SE esiste una ZONA aperta e NON salvata
        '   ==> NON Controlla anche se si sta modificando una ZONA
        If GSave.PossoAgire(-1) = True Then
            ' Level 3 holds the components. The three new-component handlers differ only in the
            ' type: PARETE for opaque walls, FINESTRA for windows, PONTETERMICO for thermal
            ' bridges.
            Call GTree.InserisciElementoAlbero(3, COMPONENTE_TIPO_DLL.PARETE)
        End If

        Call Aggiorna_MainMenu(MenuStrip1)
    End Sub

    Public Sub Nuovo_COMP_Finestra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Aggiunta 30-01-2006
        '-1 ==> Mostra messagebox SE esiste una ZONA aperta e NON salvata
        '   ==> NON Controlla anche se si sta modificando una ZONA
        If GSave.PossoAgire(-1) = True Then
            Call GTree.InserisciElementoAlbero(3, COMPONENTE_TIPO_DLL.FINESTRA)
        End If

        Call Aggiorna_MainMenu(MenuStrip1)
    End Sub

    Public Sub Nuovo_COMP_PonteTer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Aggiunta 30-01-2006
        '-1 ==> Mostra messagebox SE esiste una ZONA aperta e NON salvata
        '   ==> NON Controlla anche se si sta modificando una ZONA
        If GSave.PossoAgire(-1) = True Then
            Call GTree.InserisciElementoAlbero(3, COMPONENTE_TIPO_DLL.PONTETERMICO)
        End If

        Call Aggiorna_MainMenu(MenuStrip1)
    End Sub

    Public Sub EliminaCOMPONENTE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Aggiunta 30-01-2006
        '3 ==> Controlla anche se si sta modificando un COMPONENTE
        '  ==> SE rispondo SI ==> non chiedo se voglio salvare
        If GSave.PossoAgire(3) = True Then
            ' The level passed to PossoAgire and the level passed to EliminaElementoAlbero are
            ' both 3. Keep the two numbers equal, so the edit check and the delete act on the same
            ' tree level.
            Call GTree.EliminaElementoAlbero(False, 3)
        End If

        Call Aggiorna_MainMenu(MenuStrip1)
    End Sub


    Public Sub CopiaCOMPONENTE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Aggiunta 30-01-2006
        '0 ==> Controlla SE si sta modificando un componente diverso da ZONA/DIVISORIO/BLOCCO/COMPONENTE 
        '-1 ==> Mostra messagebox SE esiste una ZONA aperta e NON salvata
        '   ==> NON Controlla anche se si sta modificando una ZONA
        If GSave.PossoAgire(-1) = True Then
            Call GTree.CopiaElementoAlbero(3)
        End If
    End Sub

    Public Sub IncollaCOMPONENTE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Aggiunta 30-01-2006
        '0 ==> Controlla SE si sta modificando un componente diverso da ZONA/DIVISORIO/BLOCCO/COMPONENTE 
        '-1 ==> Mostra messagebox SE esiste una ZONA aperta e NON salvata
        '   ==> NON Controlla anche se si sta modificando una ZONA
        If GSave.PossoAgire(-1) = True Then
            Call GTree.IncollaElementoAlbero(3)
        End If
    End Sub

End Class
