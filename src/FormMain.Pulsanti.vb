' Wires the main form's controls to calculation and refresh routines. The calculation handlers
' mostly read the form into the shared structures (Get_…), run one or more calculations on
' ProgettoTemporaneo, ZonaTemporanea or ComponenteTemporaneo, and then write the results back to
' the form (Set_…). Handlers that only change inputs call GSave to flag the project, zone or
' component as modified. Selecting tab 5, 6 or 7 recalculates and sets RidisegnaRisultati, which
' the next CellPainting of DataGridView1 consumes to rewrite the results once. Button13 opens
' Frm_Comuni modally; that form writes the chosen town and province id into the project, and the
' climatic data are then recomputed.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form


    'TreeView-------------------------------------------------------------------------------------------------

    'Timer1: Rigenera il treeview-------------------------------------------------------------------------------------------------
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each Timer1 tick passes the whole form to Aggiorna_TSS_TREE, so that work repeats at the
        ' timer's interval for as long as the timer runs.
        Aggiorna_TSS_TREE(Me)
    End Sub
    Private Sub TreeView1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeView1.MouseEnter
        ' Focusing on hover lets key input, and usually the mouse wheel, reach the tree without a
        ' click.
        TreeView1.Focus()
    End Sub

    'PROGETTO-------------------------------------------------------------------------------------------------
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ' initVis(True) configures the archive form before ShowDialog, which blocks until the
        ' dialog closes.
        frmViewArchiveGeneratori.initVis(True)
        frmViewArchiveGeneratori.ShowDialog()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The order is read, compute, write: form values go into the shared structures first,
        ' Calcolo_Generale works on them, and Set_Tutti_Dati_Edificio shows the results.
        Get_Tutti_Dati_Edificio(Me)
        Calcolo_Generale()
        Set_Tutti_Dati_Edificio(Me)
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ' Components with tipo 10 take the same path as Button8 (Calcola_Finestra, then
        ' Calcolo_Finestra_1112), and every other tipo uses CalcoloCOMP_Temporaneo; unlike
        ' Button1, neither branch has a Get/Set pair around it.
        If ComponenteTemporaneo.IComponente.tipo = 10 Then
            Calcola_Finestra(Me)
            Calcolo_Finestra_1112()
        Else
            CalcoloCOMP_Temporaneo()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Unlike Button1, no Get/Set call surrounds this calculation.
        CalcoloDIVI_Temporaneo()
    End Sub

    ''' <summary>
    ''' Shared by Button4 and Button7: ZonaTemporanea is filled from Panel1, calculated and written
    ''' back, so both buttons recompute the zone in the same way.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click, Button7.Click
        Get_Data_from_Panel1(Me, ZonaTemporanea)
        CalcoloZona_Temporaneo()
        Set_Data_To_Panel1(Me, ZonaTemporanea)
    End Sub

    'SENZA COMPONENTI---------------------------------------------------------------------------------------------------------
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        '-----------------------------recupera Prov-Comune----------------------------
        If ProgettoTemporaneo.IProgetto.IdProvincia > -1 Then
            'salvo tutti i dati nella struttura locale e nella struttura temporanea--------------------
            Get_Tutti_Dati_Edificio(Me)
            'get Dati climatici
            Dammi_DatiClimatici(ProgettoTemporaneo.IProgetto)
            'display Dati climatici calcolati precedentemente 
            Set_Dati_Climatici(Me)

            ' This runs only when the guard above finds a province (IdProvincia above -1;
            ' Frm_Comuni stores -1 when none is found). Without one, no climatic or irradiance
            ' data are loaded or shown, and the project is not flagged.
            Set_Dati_Irradianza(Me)

            '---segna che progetto è stato modificato se presente dai controlli
            GSave.Progetto_Modificato()
        End If
    End Sub

    'CALCOLO AUTOMATICO GENERATORE--------------------------------------------------------------------------------------------------

    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Same sequence as the tab 5–7 handler: Calcolo_Generale runs both before and after
        ' RendimentoGeneratore, which works on ProgettoTemporaneo.IProgetto in between, and only
        ' after the second run is the form updated.
        Get_Tutti_Dati_Edificio(Me)
        Calcolo_Generale()

        RendimentoGeneratore(ProgettoTemporaneo.IProgetto)


        Calcolo_Generale()
        Set_Tutti_Dati_Edificio(Me)
    End Sub

    'ZONE---------------------------------------------------------------------------------------------------------
    Private Sub ComboBox45_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox45.SelectedIndexChanged
        ' SelectedIndex is -1 when nothing is selected, for example after the list is cleared; the
        ' handler then does nothing.
        If ComboBox45.SelectedIndex < 0 Then
            Exit Sub
        End If

        '----------------------------seleziona Tipo Permeabilità
        Gestione_Locali_Permeabilita(Me)
    End Sub

    'Progetto-------------------------------------------------------------------------------------------------
    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        ' CheckedChanged also fires when this button is unchecked, so moving the choice between
        ' RadioButton4 and RadioButton5 runs both handlers, and each one re-reads the variables
        ' and flags the project.
        Get_Variabili_Progetto(Me)
        ComboBox48.Enabled = False
        '-----------------imposta messaggi------------------------------------------------
        Imposta_Messaggi_TipoCalcolo(Me)
        '---segna che progetto è stato modificato
        GSave.Progetto_Modificato()
    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        Get_Variabili_Progetto(Me)
        ComboBox48.Enabled = True

        ' Forcing index 0 raises ComboBox48_SelectedIndexChanged at once, which reads the project
        ' variables and flags the project before this handler goes on; an existing selection is
        ' kept and the combo is only re-enabled.
        If ComboBox48.SelectedIndex = -1 Then
            ComboBox48.SelectedIndex = 0
        End If

        '-----------------imposta messaggi------------------------------------------------
        Imposta_Messaggi_TipoCalcolo(Me)
        '---segna che progetto è stato modificato
        GSave.Progetto_Modificato()
    End Sub

    Private Sub ComboBox48_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox48.SelectedIndexChanged
        ' This also runs when RadioButton5 forces index 0, not only when the user picks an item.
        Get_Variabili_Progetto(Me)

        '---segna che progetto è stato modificato
        GSave.Progetto_Modificato()
    End Sub

    'Zona-------------------------------------------------------------------------------------------------
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Calcola_Finestra(Me)
        Calcolo_Finestra_1112()

    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        ' CHK_Apporti_Interni reacts to this box, and the zone is then flagged; CheckBox8 below
        ' only flags the zone.
        CHK_Apporti_Interni(Me)

        '---segna che progetto è stato modificato
        GSave.Zona_Modificata()
    End Sub
    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        '---segna che progetto è stato modificato
        GSave.Zona_Modificata()
    End Sub

    'GENERATORE-------------------------------------------------------------------------------------------------
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        'calcolo rendimento tenendo conto delle impostazioni immesse se il Rendimento è Scelto dall'utente
        Get_Tutti_Dati_Edificio(Me)

        ' Unlike Button6, no Calcolo_Generale runs here: only RendimentoGeneratore works on the
        ' freshly read project before the form is refreshed.
        RendimentoGeneratore(ProgettoTemporaneo.IProgetto)
        Set_Tutti_Dati_Edificio(Me)

        '---segna che progetto è stato modificato
        GSave.Progetto_Modificato()
    End Sub

    'IMPIANTO-------------------------------------------------------------------------------------------------
    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged

        ' Only the graphics are updated; nothing is flagged as modified.
        Imposta_grafica_Calcolo_Automatico_SV(Me)
    End Sub

    'da 100% automatico scelto dall'utente cliccando sull'australiano
    Private Sub TabControl1_Selected(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles TabControl1.Selected

        ' Tabs 5, 6 and 7 run the same recalculation, and any other tab, for example index 4,
        ' leaves the data untouched. For example, choosing tab 6 reads the form, calculates,
        ' recalculates the generator efficiency, calculates again, writes back and sets the redraw
        ' flag.
        If TabControl1.SelectedIndex = 7 Then
            Get_Tutti_Dati_Edificio(Me)
            Calcolo_Generale()

            RendimentoGeneratore(ProgettoTemporaneo.IProgetto)


            Calcolo_Generale()
            Set_Tutti_Dati_Edificio(Me)
            RidisegnaRisultati = True
        End If

        If TabControl1.SelectedIndex = 6 Then
            Get_Tutti_Dati_Edificio(Me)
            Calcolo_Generale()

            RendimentoGeneratore(ProgettoTemporaneo.IProgetto)


            Calcolo_Generale()
            Set_Tutti_Dati_Edificio(Me)
            RidisegnaRisultati = True
        End If

        If TabControl1.SelectedIndex = 5 Then
            Get_Tutti_Dati_Edificio(Me)
            Calcolo_Generale()

            RendimentoGeneratore(ProgettoTemporaneo.IProgetto)


            Calcolo_Generale()
            Set_Tutti_Dati_Edificio(Me)
            RidisegnaRisultati = True
        End If

    End Sub
    Private Sub DataGridView1_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles DataGridView1.CellPainting

        ' CellPainting fires for every painted cell, so the flag limits the extra
        ' Set_Tutti_Dati_Edificio call to the first painted cell after a tab change; the flag is
        ' cleared after the call.
        If RidisegnaRisultati = True Then
            Set_Tutti_Dati_Edificio(Me)
            RidisegnaRisultati = False
        End If
    End Sub
    'ISTRUZIONI-------------------------------------------------------------------------------------------------
    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        ' The text from Mes(1040) is prefixed with the http scheme and handed to ApriConDesktop.
        ApriConDesktop("http://" & Mes(1040))
    End Sub


    'AREATERMOVALVOLE

    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        ' The graphics are updated first, and then the component (not the project or zone) is
        ' flagged as modified.
        Imposta_grafica_Calcolo_Automatico_Aree_Finestra(Me)
        GSave.Componente_Modificato()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' CalcolaVolumeGiornaliero runs before the form is read, so any value it writes to the
        ' form is included in what Get_Tutti_Dati_Edificio collects for the calculation.
        CalcolaVolumeGiornaliero(Me)
        Get_Tutti_Dati_Edificio(Me)
        Calcolo_Solare_AcquaSanitaria()
        Set_Risulati_H2O_Sanitaria(Me)
    End Sub

    'Acqua sanitaria---------------------------
    Private Sub ComboBox49_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox49.SelectedIndexChanged
        ' With nothing selected (-1) the handler exits; otherwise the selected index is passed
        ' with ComponenteTemporaneo to fill DataGridView11.
        If ComboBox49.SelectedIndex < 0 Then Exit Sub

        Set_Dati_GrigliaRisultati_Igro(DataGridView11, ComboBox49.SelectedIndex, ComponenteTemporaneo)
    End Sub

    Private Sub Button13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button13.Click
        '-----------------------------seleziona Comune----------------------------
        'salvo tutti i dati nella struttura locale e nella struttura temporanea e sullo schermo
        Get_Tutti_Dati_Edificio(Me)
        ' The dialog is modal. On a selection, Frm_Comuni writes the town and IdProvincia into
        ' ProgettoTemporaneo.IProgetto before closing. On Esc nothing changes, so the check below
        ' sees the previous IdProvincia and recomputes the climatic data for the old town.
        Frm_Comuni.ShowDialog()


        'calcolo irradiazione dati solari
        If ProgettoTemporaneo.IProgetto.IdProvincia > -1 Then
            Dammi_DatiClimatici(ProgettoTemporaneo.IProgetto)

            'recupero e setto le informazioni sullo schermo 
            Set_Tutti_Dati_Edificio(Me)

            ' The project is flagged only on this path, so a selection without a province leaves
            ' the flag unchanged.
            GSave.Progetto_Modificato()
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        '---segna che progetto è stato modificato
        GSave.Progetto_Modificato()
    End Sub

    'IMPIANTI---------------------------------------------------------------
    Private Sub ComboBox37_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox37.SelectedIndexChanged
        ' While Load_Page_Generatori is True the handler is suppressed, so filling the combo does
        ' not change TextBox145; a negative index is ignored too.
        If Load_Page_Generatori = True Then Exit Sub
        If ComboBox37.SelectedIndex < 0 Then Exit Sub
        ' Index 0 locks TextBox145 and tints it SkyBlue; any other index makes it editable with
        ' the standard window colour.
        If ComboBox37.SelectedIndex = 0 Then
            TextBox145.ReadOnly = True
            TextBox145.BackColor = Color.SkyBlue
        Else
            TextBox145.ReadOnly = False
            TextBox145.BackColor = SystemColors.Window
        End If
    End Sub

End Class
