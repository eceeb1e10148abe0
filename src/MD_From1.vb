''' <summary>
''' Builds the main menu bar and enables its items to match which project, zone, partition and
''' component exist. It also drives the title and status labels of the main form. Init_MainMenu
''' creates the items once in the module fields, and Aggiorna_MainMenu then reaches submenu items by
''' position, so the two must agree on order. Each Aggiorna_TSS_TREE call scrolls a padded title by
''' one character and refreshes the edit labels and window caption. Imposta_Messaggi_TipoCalcolo
''' writes the calculation-type text into four group box captions.
''' </summary>
Module MD_From1

    ''' <summary>
    ''' Padded title built by initRuotareStringa and rotated in place by Aggiorna_TSS_TREE, which
    ''' needs it initialized first.
    ''' </summary>
    Private RuotareStringa As String
    ''' <summary>
    ''' Menus kept as fields so Aggiorna_MainMenu can reach them after Init_MainMenu. Archivio and
    ''' Info stay local because nothing changes them later.
    ''' </summary>
    Private TS2menuItemZONA As New ToolStripMenuItem
    Private TS2menuItemDIVI As New ToolStripMenuItem
    Private TS2menuItemCOMP As New ToolStripMenuItem
    Private TSmenuItemFile As New ToolStripMenuItem
    Private TSmenuItemModifica As New ToolStripMenuItem
    Private TSmenuItemCalcolo As New ToolStripMenuItem

    ''' <summary>
    ''' Builds the menus in the order whose indexes Aggiorna_MainMenu reads, each item wired to
    ''' its handler on the form, and leaves them in the "no project" state. Mes must be loaded.
    ''' </summary>
    Public Sub Init_MainMenu(ByRef MainM As System.Windows.Forms.MenuStrip)
        ' FindForm returns the FormMain that hosts the strip, whose Click handlers are wired
        ' below.
        Dim F As FormMain = MainM.FindForm()
        Dim TSmenuItemArchivio As New ToolStripMenuItem(Mes(3))
        Dim TSmenuItemInfo As New ToolStripMenuItem(Mes(4))
        TSmenuItemFile.Text = Mes(0)
        TSmenuItemModifica.Text = Mes(1)
        TSmenuItemCalcolo.Text = Mes(2)
        TS2menuItemZONA.Text = Mes(20)
        TS2menuItemDIVI.Text = Mes(21)
        TS2menuItemCOMP.Text = Mes(22)
        MainM.Items.AddRange(New ToolStripItem() {TSmenuItemFile, TSmenuItemModifica, TSmenuItemCalcolo, TSmenuItemArchivio, TSmenuItemInfo})
        TSmenuItemModifica.DropDownItems.AddRange(New ToolStripItem() {TS2menuItemZONA, TS2menuItemDIVI, TS2menuItemCOMP})
        'File
        VoceMenu(TSmenuItemFile, Mes(10), AddressOf F.NuovoProgetto_Click)
        VoceMenu(TSmenuItemFile, Mes(11), AddressOf F.ApriProgetto_Click)
        VoceMenu(TSmenuItemFile, Mes(12), AddressOf F.ChiudiProgetto_Click)
        ' Separators count as items, so the File positions are 0 new, 1 open, 2 close, 3
        ' separator, 4 save, 5 save as, 6 separator and 7 exit.
        VoceMenu(TSmenuItemFile, "-")
        VoceMenu(TSmenuItemFile, Mes(13), AddressOf F.SalvaProgetto_Click)
        VoceMenu(TSmenuItemFile, Mes(14), AddressOf F.SalvaProgettoConNome_Click)
        VoceMenu(TSmenuItemFile, "-")
        VoceMenu(TSmenuItemFile, Mes(15), AddressOf F.BEES_Uscita)
        'Locale
        VoceMenu(TS2menuItemZONA, Mes(25), AddressOf F.NuovaZONA_Click)
        VoceMenu(TS2menuItemZONA, Mes(26), AddressOf F.EliminaZONA_Click)
        VoceMenu(TS2menuItemZONA, Mes(27), AddressOf F.SalvaZONA_Click)
        VoceMenu(TS2menuItemZONA, Mes(28), AddressOf F.CopiaZONA_Click)
        VoceMenu(TS2menuItemZONA, Mes(30), AddressOf F.IncollaZONA_Click)
        'Partizione
        VoceMenu(TS2menuItemDIVI, Mes(25), AddressOf F.NuovaDIVISORIO_Click)
        VoceMenu(TS2menuItemDIVI, Mes(26), AddressOf F.EliminaDIVISORIO_Click)
        VoceMenu(TS2menuItemDIVI, Mes(27), AddressOf F.SalvaDIVISORIO_Click)
        VoceMenu(TS2menuItemDIVI, Mes(28), AddressOf F.CopiaDIVISORIO_Click)
        VoceMenu(TS2menuItemDIVI, Mes(30), AddressOf F.IncollaDIVISORIO_Click)
        'Componente
        VoceMenu(TS2menuItemCOMP, Mes(46), AddressOf F.Nuovo_Comp_OPACO_Click)
        VoceMenu(TS2menuItemCOMP, Mes(47), AddressOf F.Nuovo_COMP_Finestra_Click)
        VoceMenu(TS2menuItemCOMP, Mes(48), AddressOf F.Nuovo_COMP_PonteTer_Click)
        VoceMenu(TS2menuItemCOMP, Mes(26), AddressOf F.EliminaCOMPONENTE_Click)
        VoceMenu(TS2menuItemCOMP, Mes(27), AddressOf F.SalvaCOMPONENTE_Click)
        VoceMenu(TS2menuItemCOMP, Mes(28), AddressOf F.CopiaCOMPONENTE_Click)
        VoceMenu(TS2menuItemCOMP, Mes(30), AddressOf F.IncollaCOMPONENTE_Click)
        'Calcolo e Stampe
        VoceMenu(TSmenuItemCalcolo, Mes(35), AddressOf F.CalcoloBEES_Click)
        ' Calculation positions are 0 calculate, 1 separator, 2 show result and 3 print report.
        VoceMenu(TSmenuItemCalcolo, "-")
        VoceMenu(TSmenuItemCalcolo, Mes(37), AddressOf F.MostraRisultatoBEES_Click)
        VoceMenu(TSmenuItemCalcolo, Mes(38), AddressOf F.StampaReportBEES_Click)
        'Archivio
        VoceMenu(TSmenuItemArchivio, Mes(1068), AddressOf F.Archivio_Click)
        VoceMenu(TSmenuItemArchivio, Mes(1067), AddressOf F.Archivio_Materiali_clik)
        VoceMenu(TSmenuItemArchivio, Mes(1069), AddressOf F.Archivio_Caldaie_Click)
        '?
        VoceMenu(TSmenuItemInfo, Mes(5), AddressOf F.MostraFileHELP_Click)
        VoceMenu(TSmenuItemInfo, Mes(8), AddressOf F.MostraLicenza_Click)
        VoceMenu(TSmenuItemInfo, Mes(6), AddressOf F.MostraInfoSOLVOFEN_Click)
        Aggiorna_MainMenu(MainM)
    End Sub

    'Il testo "-" aggiunge un separatore
    Private Sub VoceMenu(ByVal Menu As ToolStripMenuItem, ByVal Testo As String, Optional ByVal Gestore As EventHandler = Nothing)
        ' Add returns the created item, so its Click gets the handler. With Gestore left Nothing,
        ' as for separators, AddHandler attaches nothing.
        AddHandler Menu.DropDownItems.Add(Testo).Click, Gestore
    End Sub

    ''' <summary>
    ''' Works in levels: project, then zone, then partition and component. The nested checks run
    ''' only when a project exists. With no project, the zone, partition and component items keep
    ''' their last states, but their parent entries are disabled and cannot be opened.
    ''' </summary>
    Public Sub Aggiorna_MainMenu(ByRef MainM As System.Windows.Forms.MenuStrip)
        If GestorePRG.EsisteProgetto Then
            'Zona
            TS2menuItemZONA.Enabled = True
            TS2menuItemDIVI.Enabled = True
            'Componente
            TS2menuItemCOMP.Enabled = True
            TSmenuItemCalcolo.DropDownItems(0).Enabled = True
            TSmenuItemCalcolo.DropDownItems(2).Enabled = True
            TSmenuItemCalcolo.DropDownItems(3).Enabled = True
            ' These are close, save and save as; new, open and exit are never touched, so they
            ' stay enabled in every state.
            TSmenuItemFile.DropDownItems(2).Enabled = True
            TSmenuItemFile.DropDownItems(4).Enabled = True
            TSmenuItemFile.DropDownItems(5).Enabled = True
            ' With a zone, every partition item is enabled. Component creation then needs a
            ' partition, and component delete, save, copy and paste also need an existing
            ' component.
            If LibraryStato.EsisteZONA Then
                TS2menuItemZONA.DropDownItems(1).Enabled = True
                TS2menuItemZONA.DropDownItems(2).Enabled = True
                TS2menuItemDIVI.Enabled = True
                TS2menuItemDIVI.DropDownItems(0).Enabled = True
                TS2menuItemDIVI.DropDownItems(1).Enabled = True
                TS2menuItemDIVI.DropDownItems(2).Enabled = True
                TS2menuItemDIVI.DropDownItems(3).Enabled = True
                TS2menuItemDIVI.DropDownItems(4).Enabled = True
                If Not LibraryStato.EsisteDIVISORIO Then
                    TS2menuItemCOMP.DropDownItems(0).Enabled = False
                    TS2menuItemCOMP.DropDownItems(1).Enabled = False
                    TS2menuItemCOMP.DropDownItems(2).Enabled = False
                    TS2menuItemCOMP.DropDownItems(3).Enabled = False
                    TS2menuItemCOMP.DropDownItems(4).Enabled = False
                    TS2menuItemCOMP.DropDownItems(5).Enabled = False
                    TS2menuItemCOMP.DropDownItems(6).Enabled = False
                Else
                    TS2menuItemCOMP.DropDownItems(0).Enabled = True
                    TS2menuItemCOMP.DropDownItems(1).Enabled = True
                    TS2menuItemCOMP.DropDownItems(2).Enabled = True
                    If Not LibraryStato.EsisteCOMPONENTE Then
                        TS2menuItemCOMP.DropDownItems(3).Enabled = False
                        TS2menuItemCOMP.DropDownItems(4).Enabled = False
                        TS2menuItemCOMP.DropDownItems(5).Enabled = False
                        TS2menuItemCOMP.DropDownItems(6).Enabled = False
                    Else
                        TS2menuItemCOMP.DropDownItems(3).Enabled = True
                        TS2menuItemCOMP.DropDownItems(4).Enabled = True
                        TS2menuItemCOMP.DropDownItems(5).Enabled = True
                        TS2menuItemCOMP.DropDownItems(6).Enabled = True
                    End If
                End If
            Else
                ' Without a zone, only new zone is enabled, and zone copy and paste, positions 3
                ' and 4, keep whatever state they had.
                TS2menuItemZONA.DropDownItems(0).Enabled = True
                TS2menuItemZONA.DropDownItems(1).Enabled = False
                TS2menuItemZONA.DropDownItems(2).Enabled = False
                TS2menuItemDIVI.DropDownItems(0).Enabled = False
                TS2menuItemDIVI.DropDownItems(1).Enabled = False
                TS2menuItemDIVI.DropDownItems(2).Enabled = False
                TS2menuItemDIVI.DropDownItems(3).Enabled = False
                TS2menuItemDIVI.DropDownItems(4).Enabled = False
                TS2menuItemCOMP.DropDownItems(0).Enabled = False
                TS2menuItemCOMP.DropDownItems(1).Enabled = False
                TS2menuItemCOMP.DropDownItems(2).Enabled = False
                TS2menuItemCOMP.DropDownItems(3).Enabled = False
                TS2menuItemCOMP.DropDownItems(4).Enabled = False
                TS2menuItemCOMP.DropDownItems(5).Enabled = False
                TS2menuItemCOMP.DropDownItems(6).Enabled = False
            End If
        Else
            TS2menuItemZONA.Enabled = False
            TS2menuItemDIVI.Enabled = False
            TS2menuItemCOMP.Enabled = False
            TSmenuItemCalcolo.DropDownItems(0).Enabled = False
            TSmenuItemCalcolo.DropDownItems(2).Enabled = False
            TSmenuItemCalcolo.DropDownItems(3).Enabled = False
            TSmenuItemFile.DropDownItems(2).Enabled = False
            TSmenuItemFile.DropDownItems(4).Enabled = False
            TSmenuItemFile.DropDownItems(5).Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Pads Mes(50) with spaces to at least 59 characters and then adds one leading space. For
    ''' example, a 10-character text gets 49 trailing spaces and then the leading one, for 60 in
    ''' all; a text of 59 or more is only prefixed.
    ''' </summary>
    Public Sub initRuotareStringa()
        RuotareStringa = LibraryMessaggi.Mes(50)
        If RuotareStringa.Length < 59 Then
            For I As Integer = RuotareStringa.Length To 58
                RuotareStringa = RuotareStringa & " "
            Next
        End If
        RuotareStringa = " " & RuotareStringa
    End Sub

    Public Sub Aggiorna_TSS_TREE(ByRef Frm As FormMain)
        ' Moves the first character to the end; for example, "xABC" becomes "ABCx".
        Dim A As String = Mid(RuotareStringa, 2, RuotareStringa.Length - 1) & Mid(RuotareStringa, 1, 1)
        RuotareStringa = A
        Frm.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' Only the first 40 of at least 60 characters show, so the text leaves on one side and
        ' comes back on the other.
        Frm.Label135.Text = Mid(RuotareStringa, 1, 40)
        LibraryZona.Aggiorna_TSS_EDIT()
        LibraryGestioneFileProgetto.Aggiorna_TSS_EDIT_Progetto()
        ' The caption adds the project path once a load or save has set one.
        If Get_NomeFileProgetto() <> "" Then
            FormMain.Text = LibraryMessaggi.Mes(50) & " --> " & Get_NomeFileProgetto()
        Else
            FormMain.Text = LibraryMessaggi.Mes(50)
        End If
    End Sub

    ''' <summary>
    ''' A TipoCalcolo_Progetto of 0 to 11 picks Mes(340) to Mes(351) after the Mes(1044) prefix; for
    ''' example, 3 gives Mes(1044) followed by Mes(343). The value 12, and any other value including
    ''' negatives, gets Mes(1043) alone.
    ''' </summary>
    Public Sub Imposta_Messaggi_TipoCalcolo(ByVal MyFr As FormMain)
        Dim Ritorno As String = ""
        If STR_DatiE.TipoCalcolo_Progetto >= 0 And STR_DatiE.TipoCalcolo_Progetto < 12 Then
            Ritorno = LibraryMessaggi.Mes(1044) & LibraryMessaggi.Mes(340 + STR_DatiE.TipoCalcolo_Progetto)
        ElseIf STR_DatiE.TipoCalcolo_Progetto = 12 Then
            Ritorno = LibraryMessaggi.Mes(1043)
        Else
            Ritorno = LibraryMessaggi.Mes(1043)
        End If
        MyFr.GroupBox208.Text = LibraryMessaggi.Mes(316) & " * " & Ritorno
        MyFr.GroupBox50.Text = LibraryMessaggi.Mes(227) & " * " & Ritorno
        MyFr.GroupBox8.Text = LibraryMessaggi.Mes(177) & " * " & Ritorno
        ' A tempo_accensione below 21 is appended after Mes(1073), formatted by N0 with no
        ' decimals; 21 or more appends Mes(1072) instead. Only GroupBox7 gets this part, because
        ' the other three captions are set before it is added.
        If ProgettoTemporaneo.IProgetto.tempo_accensione < 21 Then
            Ritorno = Ritorno & " " & LibraryMessaggi.Mes(1073) & String.Format("{0:N0}", ProgettoTemporaneo.IProgetto.tempo_accensione)
        Else
            Ritorno = Ritorno & " " & LibraryMessaggi.Mes(1072)
        End If
        MyFr.GroupBox7.Text = LibraryMessaggi.Mes(169) & " * " & Ritorno
    End Sub


End Module
