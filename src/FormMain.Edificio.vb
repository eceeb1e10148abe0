' Event handlers for one part of the main form: text boxes, combo boxes, grids and a check box.
' Key presses on numeric text boxes and some combos go to the shared VerificaDatoNumerico
' validator, each with its own number type and min/max range. Selection changes first ignore a
' cleared selection. Most then call a setup or calculation routine that receives the form itself
' (Me) and works on its controls. Nearly every path ends in GSave.Progetto_Modificato, which flags
' the project as changed, so this call is what ties user edits to the save logic.
Imports System.Windows.Forms
Imports System.Math
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic
Imports BEES.LibraryCalcoliPanelloNew.TipiNumero
Imports BEES.LibraryCalcoliPanelloNew.TipoOggetto
Imports Microsoft.VisualBasic.FileIO

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region "Eventi Panello4"

#Region "Keypress"


    ''' <summary>
    ''' One KeyPress handler serves every numeric text box listed in Handles and picks the
    ''' validation rule from the sender's Name. Every control in the Handles list has a matching
    ''' Case below, so a box added to Handles without a Case gets no validation and only sets the
    ''' modified flag.
    ''' </summary>
    Private Sub InserimentoNumeriPannello4(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox72.KeyPress, TextBox92.KeyPress, TextBox93.KeyPress, TextBox94.KeyPress, TextBox95.KeyPress, TextBox96.KeyPress, TextBox91.KeyPress, TextBox90.KeyPress, TextBox89.KeyPress, TextBox88.KeyPress, TextBox87.KeyPress, TextBox86.KeyPress, TextBox54.KeyPress, TextBox53.KeyPress, TextBox52.KeyPress, TextBox50.KeyPress, TextBox49.KeyPress, TextBox48.KeyPress, TextBox30.KeyPress, TextBox34.KeyPress, TextBox29.KeyPress, TextBox28.KeyPress, TextBox22.KeyPress, TextBox85.KeyPress, TextBox84.KeyPress, TextBox83.KeyPress, TextBox82.KeyPress, TextBox81.KeyPress, TextBox80.KeyPress, TextBox79.KeyPress, TextBox78.KeyPress, TextBox64.KeyPress, TextBox126.KeyPress, TextBox125.KeyPress, TextBox128.KeyPress, TextBox127.KeyPress, TextBox117.KeyPress, TextBox136.KeyPress, TextBox138.KeyPress, TextBox137.KeyPress, TextBox144.KeyPress, TextBox145.KeyPress, TextBox158.KeyPress
        Dim tb As TextBox
        tb = CType(sender, TextBox)
        ' Asc 13 is the Enter key. Enter on TextBox83, TextBox78, TextBox127 or TextBox128 takes
        ' this branch only, so it is validated but does not reach the GSave.Progetto_Modificato
        ' call in the Else part.
        If tb.Name = "TextBox83" And Asc(e.KeyChar) = 13 Then
            VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Intero_Senza_Segno, 0, 100)
        ElseIf tb.Name = "TextBox78" And Asc(e.KeyChar) = 13 Then
            ' The lower bound is read from the project's Potenza_Utile_Efficace_Read at the moment
            ' of the key press, so the allowed minimum follows the current project rather than a
            ' fixed number. The same call appears in the Case list for non-Enter keys.
            VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, ProgettoTemporaneo.IProgetto.Potenza_Utile_Efficace_Read, 100000)
        ElseIf tb.Name = "TextBox127" And Asc(e.KeyChar) = 13 Then
            VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
        ElseIf tb.Name = "TextBox128" And Asc(e.KeyChar) = 13 Then
            VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
        Else
            ' Non-Enter keys, and Enter on every other box, land here. The Case lists group boxes
            ' that share a number type and range, for example Single_Con_Segno from -100 to 100
            ' for the TextBox54 to TextBox96 group.
            Select Case tb.Name
                Case "TextBox53"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Intero_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox22" 'Opaco con isolamento
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox28" 'Tavola Irradianza'Limite di carico
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Intero_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox29" 'Tavola Irradianza'LimiteIrradianza
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Intero_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox34"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Intero_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox30" 'RilievoIsolamentoCheck
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Intero_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox48"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox49"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox50"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Con_Segno, -9999999999, 9999999999)
                Case "TextBox52"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Con_Segno, -9999999999, 9999999999)
                Case "TextBox64"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Con_Segno, -9999999999, 9999999999)
                ' These four Case groups share the same signed range of -100 to 100. They are
                ' split only by listing, so changing one group's range does not change the others.
                Case "TextBox54", "TextBox86", "TextBox87", "TextBox88", "TextBox89"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Con_Segno, -100, 100)
                Case "TextBox90", "TextBox91", "TextBox92", "TextBox93", "TextBox94"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Con_Segno, -100, 100)
                Case "TextBox95", "TextBox96"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Con_Segno, -100, 100)
                Case "TextBox125", "TextBox126"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Con_Segno, -100, 100)
                Case "TextBox72"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox78"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, ProgettoTemporaneo.IProgetto.Potenza_Utile_Efficace_Read, 100000)
                Case "TextBox79", "TextBox80"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Intero_Senza_Segno, 0, 100)
                Case "TextBox83"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Intero_Senza_Segno, 0, 100)
                Case "TextBox81", "TextBox82", "TextBox84"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox127", "TextBox128", "TextBox129"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox136", "TextBox145"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox85" 'Terminale emissione - temperatura ritorno - Range in gradi centigradi : min 0 max 100 
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, 0, 100)
                Case "TextBox117" 'Pompe di calore - Potenza termica kW - Range in kW :  min 0 max 9999999999
                    ' The upper bound is written as 9999999999.0 here, while most other cases pass
                    ' the integer literal 9999999999. Both go to the same parameter of
                    ' VerificaDatoNumerico.
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, 0, 9999999999.0)
                Case "TextBox137" ' inserimento numeri solo positivi valori minimo-massimo 
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, 0, 100)
                Case "TextBox144" ' Caldaia a Condensazione - Potenza Caldaia inserimento numeri solo positivi Min 0 max 100000
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, 0, 100000)
                Case "TextBox138" ' Caldaia a Condensazione - rendimento utile 100% - Range : Min 0 max 100
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, 0, 100)
                Case "TextBox158"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, 0, 9999999999.0)
            End Select
            ' Runs after every non-Enter key on these boxes, including keys the validator rejects,
            ' so merely typing in a box flags the project.
            GSave.Progetto_Modificato()
        End If

    End Sub
#End Region

#Region "Cambio Progetto"
    ''' <summary>
    ''' Setta progetto modificato se cambiano i seguenti combo-Background-water based
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBox50_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox50.SelectedIndexChanged

        ' A negative index means the selection was cleared, as when the list is reset. Exiting
        ' here keeps a non-selection from marking the project as changed.
        If ComboBox50.SelectedIndex < 0 Then Exit Sub
        GSave.Progetto_Modificato()
    End Sub

#Region "Evento Keypress che resetta Combo al Valore default"
    ''' <summary>
    ''' Applies the numeric validator to the editable text of three combo boxes. TipoOggetto.COMBO
    ''' tells VerificaDatoNumerico that the sender is a ComboBox, not a TextBox.
    ''' </summary>
    Private Sub ComboBox39_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox40.KeyPress, ComboBox39.KeyPress, ComboBox38.KeyPress
        Dim cb As ComboBox
        cb = CType(sender, ComboBox)
        Select Case cb.Name
            Case "ComboBox38"
                VerificaDatoNumerico(TipoOggetto.COMBO, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
            Case "ComboBox39"
                VerificaDatoNumerico(TipoOggetto.COMBO, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
            Case "ComboBox40"
                VerificaDatoNumerico(TipoOggetto.COMBO, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
        End Select
        ' Called for every key press on these combos, whatever the validator decided. ComboBox39
        ' and ComboBox40 are also handled by CB_SelectedIndexChanged, so a selection made with the
        ' keyboard can set the flag twice.
        GSave.Progetto_Modificato()
    End Sub
#End Region
    Private Sub ComboBox44_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox44.SelectedIndexChanged
        If ComboBox44.SelectedIndex < 0 Then Exit Sub
        ' ImpostaTipo_Consumo_Volumetrico gets the whole form and runs before the flag is set.
        ' That order means any controls it updates are already current when the project is marked
        ' modified.
        ImpostaTipo_Consumo_Volumetrico(Me)
        GSave.Progetto_Modificato()
    End Sub

    Private Sub ComboBox51_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox51.SelectedIndexChanged
        If ComboBox51.SelectedIndex < 0 Then Exit Sub
        ' Same pattern as the other selection handlers: skip a cleared selection, update dependent
        ' controls through a routine that takes the form, then flag the change.
        Imposta_Tipologia_Panello(Me)
        GSave.Progetto_Modificato()
    End Sub

    Private Sub ComboBox8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox8.SelectedIndexChanged
        If ComboBox8.SelectedIndex < 0 Then Exit Sub
        Imposta_riflettanza(Me)
        GSave.Progetto_Modificato()
    End Sub

#End Region

#Region "Keypress Sanitario, Solare e Caldaia a Condensazione"

    ''' <summary>
    ''' KeyPress handler for the group of boxes in this region. It differs from the Pannello4
    ''' handler in two ways: Enter on TextBox155 or TextBox156 also recomputes a value, and the flag
    ''' is set on every path.
    ''' </summary>
    Private Sub InserimentoSanitarioSolareCB(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox115.KeyPress, TextBox148.KeyPress, TextBox149.KeyPress, TextBox150.KeyPress, TextBox151.KeyPress, TextBox152.KeyPress, TextBox153.KeyPress, TextBox156.KeyPress, TextBox155.KeyPress, TextBox157.KeyPress, TextBox154.KeyPress
        Dim tb As TextBox
        tb = CType(sender, TextBox)
        ' On Enter, the value is validated first and then CalcolaVolumeGiornaliero runs. Because
        ' the calculation follows validation, it works on the text the validator has just
        ' processed.
        If tb.Name = "TextBox156" And Asc(e.KeyChar) = 13 Then
            VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
            CalcolaVolumeGiornaliero(Me)
        ElseIf tb.Name = "TextBox155" And Asc(e.KeyChar) = 13 Then
            VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
            CalcolaVolumeGiornaliero(Me)
        Else
            Select Case tb.Name
                Case "TextBox115" 'Analizzato --apertura StampaTras-riscald.
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox148"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox149"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox150"
                    ' Range 0 to 90, unsigned. TextBox151 below is the only box in this handler
                    ' that accepts a sign, limited to -15 to 15.
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, 0, 90)
                Case "TextBox151"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Con_Segno, -15, 15)
                Case "TextBox152"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox153"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox154"
                    ' The only box here limited to 0 to 1. Because the type is Single_Senza_Segno,
                    ' a fractional value such as 0.35 fits this range.
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, 0, 1)
                Case "TextBox155"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox156"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox157"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)

            End Select
        End If
        ' Outside the If block, so Enter on TextBox155 or TextBox156 also marks the project
        ' modified. In the Pannello4 handler, the Enter branch skips this call.
        GSave.Progetto_Modificato()
    End Sub
#End Region

#Region "Eventi Irradianza"

#Region "Errori Griglie dati Irradianza"
    ''' <summary>
    ''' A handled DataError keeps the DataGridView from showing its default error dialog. The bad
    ''' cell is passed by row and column index to Correggi_Valore_GrigliaIrradianza, and the project
    ''' is then flagged, since the correction changes grid data.
    ''' </summary>
    Private Sub DataGridView5_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView5.DataError
        Correggi_Valore_GrigliaIrradianza(DataGridView5, e.RowIndex, e.ColumnIndex)
        GSave.Progetto_Modificato()
    End Sub
    ''' <summary>
    ''' Setta progetto modificato al termine della modifica di una cella
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DataGridView5_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView5.CellEndEdit
        ' Marks the project as changed each time editing of a cell ends, even if the value was
        ' left as it was.
        GSave.Progetto_Modificato()

    End Sub

    ''' <summary>
    ''' Uses the results-grid correction routine instead of the irradiance one. Unlike
    ''' DataGridView5, it does not set the modified flag.
    ''' </summary>
    Private Sub DataGridView1_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        Correggi_Valore_GrigliaRisulati(DataGridView1, e.RowIndex, e.ColumnIndex)
    End Sub

#End Region

#End Region


#Region "Evento Keyup Cancella Pannello4"
    ''' <summary>
    ''' The Delete key raises KeyDown and KeyUp but not KeyPress, so the numeric validator never
    ''' sees it. This KeyUp handler is what lets Delete empty one of these boxes. Its list matches
    ''' the Pannello4 KeyPress list, except that TextBox117, 136, 137, 138, 144, 145 and 158 are
    ''' left out.
    ''' </summary>
    Private Sub AnnullaCancPannello4(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox72.KeyUp, TextBox92.KeyUp, TextBox93.KeyUp, TextBox94.KeyUp, TextBox95.KeyUp, TextBox96.KeyUp, TextBox91.KeyUp, TextBox90.KeyUp, TextBox89.KeyUp, TextBox88.KeyUp, TextBox87.KeyUp, TextBox86.KeyUp, TextBox54.KeyUp, TextBox53.KeyUp, TextBox52.KeyUp, TextBox50.KeyUp, TextBox49.KeyUp, TextBox48.KeyUp, TextBox30.KeyUp, TextBox34.KeyUp, TextBox29.KeyUp, TextBox28.KeyUp, TextBox22.KeyUp, TextBox85.KeyUp, TextBox84.KeyUp, TextBox83.KeyUp, TextBox82.KeyUp, TextBox81.KeyUp, TextBox80.KeyUp, TextBox79.KeyUp, TextBox78.KeyUp, TextBox64.KeyUp, TextBox126.KeyUp, TextBox125.KeyUp, TextBox128.KeyUp, TextBox127.KeyUp


        If e.KeyCode = Keys.Delete Then ' Tasto CANC
            Dim tb As TextBox
            tb = CType(sender, TextBox)
            ' Clears the whole text, not only the selected characters, and does not call
            ' GSave.Progetto_Modificato itself.
            tb.Text = ""
        End If

    End Sub
#End Region

#Region "Importa Dati Progetto Irradianza"


#Region "keyup"
    ''' <summary>
    ''' Any key release in these boxes flags the project, including keys that do not change the
    ''' text, such as arrows or Shift.
    ''' </summary>
    Private Sub DatiProg_keyup1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox21.KeyUp, TextBox20.KeyUp, TextBox19.KeyUp, TextBox18.KeyUp, TextBox32.KeyUp, TextBox36.KeyUp, TextBox37.KeyUp, TextBox40.KeyUp, TextBox41.KeyUp, TextBox42.KeyUp, TextBox76.KeyUp, TextBox75.KeyUp, TextBox74.KeyUp
        GSave.Progetto_Modificato()
    End Sub 'end keyup Dati progetto

#End Region

    Private Sub cap_PROGETTO_keypress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox35.KeyPress, TextBox39.KeyPress
        ' IsNumeric on a single character accepts the digits 0 to 9. Code 8 is Backspace, which
        ' passes through so the user can delete. Setting Handled to True discards any other
        ' character before it reaches the box.
        If Not IsNumeric(e.KeyChar) Then
            If Asc(e.KeyChar) = 8 Then
                ' Backspace leaves here, before the modified flag is set.
                Exit Sub
            End If
            e.Handled = True
        End If
        ' Reached for digits and for rejected characters alike, so a blocked key press still marks
        ' the project modified.
        GSave.Progetto_Modificato()
    End Sub

#End Region

    Private Sub AbilitaCalcoloIrradianza_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' AbilitaCalcoloIrradianza reads the form, presumably CheckBox2's new state among other
        ' controls. It runs before the flag so the dependent controls are updated first.
        AbilitaCalcoloIrradianza(Me)
        GSave.Progetto_Modificato()
    End Sub

#Region "CbOwnerDraw"

    ''' <summary>
    ''' WinForms raises DrawItem only when a ComboBox's DrawMode is an owner-draw mode. Each handler
    ''' hands the painting to the matching shared routine in LibraryCB_DUALI.
    ''' </summary>
    Private Sub ComboBox21_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox21.DrawItem
        LibraryCB_DUALI.CB_Combustibili.cmbTableOwnerDraw_DrawItem(sender, e)
    End Sub

    Private Sub ComboBox5_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox5.DrawItem
        LibraryCB_DUALI.CBCategorie.cmbTableOwnerDraw_DrawItem(sender, e)
    End Sub

    Private Sub ComboBox6_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox6.DrawItem
        LibraryCB_DUALI.CBTipoTerreno.cmbTableOwnerDraw_DrawItem(sender, e)
    End Sub

    Private Sub ComboBox14_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox14.DrawItem
        LibraryCB_DUALI.CB_ZoneClimatiche.cmbTableOwnerDraw_DrawItem(sender, e)
    End Sub

    Private Sub ComboBox31_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox31.DrawItem
        LibraryCB_DUALI.CB_DurataRiscaldamento.cmbTableOwnerDraw_DrawItem(sender, e)
    End Sub

    Private Sub ComboBox35_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox35.DrawItem
        LibraryCB_DUALI.CB_ZonaVento.cmbTableOwnerDraw_DrawItem(sender, e)
    End Sub

    Private Sub ComboBox34_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox34.DrawItem
        LibraryCB_DUALI.CB_CoeffSchermatura.cmbTableOwnerDraw_DrawItem(sender, e)
    End Sub

#End Region


#Region "Selectedindexchanged"


    Private Sub ComboBox9e17_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox17.SelectedIndexChanged, ComboBox9.SelectedIndexChanged, ComboBox52.SelectedIndexChanged
        ' Handles three combos at once and has no negative-index guard, so EseguiCalcoloIrradianza
        ' also runs when one of them has its selection cleared.
        EseguiCalcoloIrradianza(Me)
        GSave.Progetto_Modificato()
    End Sub

    ''' <summary>
    ''' tutti i seguenti ComboBox con la seguente proprietà -selected index changed-
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox10.SelectedIndexChanged, ComboBox31.SelectedIndexChanged, ComboBox15.SelectedIndexChanged, ComboBox14.SelectedIndexChanged, ComboBox19.SelectedIndexChanged, ComboBox18.SelectedIndexChanged, ComboBox24.SelectedIndexChanged, ComboBox21.SelectedIndexChanged, ComboBox22.SelectedIndexChanged, ComboBox23.SelectedIndexChanged, ComboBox33.SelectedIndexChanged, ComboBox34.SelectedIndexChanged, ComboBox35.SelectedIndexChanged, ComboBox42.SelectedIndexChanged, ComboBox40.SelectedIndexChanged, ComboBox39.SelectedIndexChanged
        ' Combos that need no extra processing only set the modified flag. Several also appear in
        ' other handlers: ComboBox24 in CB_Tipo_Terminale_Emissione, and ComboBox23 in
        ' CB_TipoCaldaia, which never sets the flag itself. A change to ComboBox23 is still
        ' recorded as an edit because of this handler.
        If CType(sender, ComboBox).SelectedIndex < 0 Then Exit Sub
        GSave.Progetto_Modificato()

    End Sub

#End Region


    Private Sub CB_TerminaleEmissione(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox36.SelectedIndexChanged
        If ComboBox36.SelectedIndex < 0 Then Exit Sub
        ' Imposta_Terminale_Emissione receives the form and adjusts it to match ComboBox36's new
        ' selection before the change is flagged.
        Imposta_Terminale_Emissione(Me)
        GSave.Progetto_Modificato()
    End Sub

    Private Sub CB_Tipo_Terminale_Emissione(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox24.SelectedIndexChanged
        If ComboBox24.SelectedIndex < 0 Then Exit Sub
        ' ComboBox24 is also wired to CB_SelectedIndexChanged. One selection change therefore runs
        ' both handlers and calls GSave.Progetto_Modificato twice.
        Imposta_Tipo_Terminale_Emissione(Me)
        GSave.Progetto_Modificato()
    End Sub

    Private Sub CB_Tipo_Distribuzione(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox25.SelectedIndexChanged
        If ComboBox25.SelectedIndex < 0 Then Exit Sub
        Imposta_Tipo_Distribuzione(Me)
        GSave.Progetto_Modificato()

    End Sub

    Private Sub CB_TipoCaldaia(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox23.SelectedIndexChanged
        If ComboBox23.SelectedIndex < 0 Then Exit Sub
        ' Only calls Imposta_PompaDiCalore. The modified flag for ComboBox23 comes from
        ' CB_SelectedIndexChanged, which handles the same event.
        Imposta_PompaDiCalore(Me)

    End Sub

    Private Sub CBCalcolo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox32.SelectedIndexChanged, ComboBox27.SelectedIndexChanged
        ' Shared by ComboBox32 and ComboBox27. The sender is cast to ComboBox so that one guard
        ' serves both controls.
        If CType(sender, ComboBox).SelectedIndex < 0 Then Exit Sub
        GSave.Progetto_Modificato()
    End Sub

    Private Sub CB5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        If CType(sender, ComboBox).SelectedIndex < 0 Then Exit Sub
        ' CambiaUnitaMis_Tipologia runs with the form before the flag is set. ComboBox5 is also
        ' owner-drawn through CBCategorie, so its list appearance and its selection logic live in
        ' separate handlers.
        CambiaUnitaMis_Tipologia(Me)
        GSave.Progetto_Modificato()
    End Sub

    Private Sub ComboBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged
        If ComboBox6.SelectedIndex < 0 Then Exit Sub
        ' Imposta_Conduttivita_terreno gets the form after a valid selection in ComboBox6. That
        ' combo is also owner-drawn through CBTipoTerreno.
        Imposta_Conduttivita_terreno(Me)
        GSave.Progetto_Modificato()
    End Sub



#End Region


End Class
