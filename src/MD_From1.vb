Module MD_From1

    Private RuotareStringa As String
    Private TS2menuItemZONA As New ToolStripMenuItem
    Private TS2menuItemDIVI As New ToolStripMenuItem
    Private TS2menuItemCOMP As New ToolStripMenuItem
    Private TSmenuItemFile As New ToolStripMenuItem
    Private TSmenuItemModifica As New ToolStripMenuItem
    Private TSmenuItemCalcolo As New ToolStripMenuItem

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
            TSmenuItemFile.DropDownItems(2).Enabled = True
            TSmenuItemFile.DropDownItems(4).Enabled = True
            TSmenuItemFile.DropDownItems(5).Enabled = True
            If LibraryStato.EsisteZONA Then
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
        Dim A As String = Mid(RuotareStringa, 2, RuotareStringa.Length - 1) & Mid(RuotareStringa, 1, 1)
        RuotareStringa = A
        Frm.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Frm.Label135.Text = Mid(RuotareStringa, 1, 40)
        LibraryZona.Aggiorna_TSS_EDIT()
        LibraryGestioneFileProgetto.Aggiorna_TSS_EDIT_Progetto()
        If Get_NomeFileProgetto() <> "" Then
            FormMain.Text = LibraryMessaggi.Mes(50) & " --> " & Get_NomeFileProgetto()
        Else
            FormMain.Text = LibraryMessaggi.Mes(50)
        End If
    End Sub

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
        If ProgettoTemporaneo.IProgetto.tempo_accensione < 21 Then
            Ritorno = Ritorno & " " & LibraryMessaggi.Mes(1073) & String.Format("{0:N0}", ProgettoTemporaneo.IProgetto.tempo_accensione)
        Else
            Ritorno = Ritorno & " " & LibraryMessaggi.Mes(1072)
        End If
        MyFr.GroupBox7.Text = LibraryMessaggi.Mes(169) & " * " & Ritorno
    End Sub


End Module
