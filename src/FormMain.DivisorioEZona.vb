' Handles the input events of the main form's divider and zone controls. Keystrokes pass through
' VerificaDatoNumerico with per-field numeric types and ranges, and pressing Enter in, or leaving,
' certain fields recomputes surfaces or transmittance. Each edit tells GSave whether the divider,
' the zone or the project changed. Divider handlers work on the shared DivisorioTemporaneo, and
' every LostFocus ends with CalcoloDIVI_Temporaneo or CalcoloZona_Temporaneo. Handlers branch on
' the sender's Name string, so renaming a control in the designer silently drops it from its
' branch.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region "Variabili Globali"

#End Region

#Region "Funzioni Divisorio "
    ''' <summary>
    ''' For Enter in TextBox8, TextBox65 or TextBox9, the key is validated and the divider surfaces
    ''' are recomputed at once. Enter in TextBox43 computes transmittance from TextBox43 and
    ''' TextBox33 without passing the key to VerificaDatoNumerico. Enter in TextBox33 or TextBox44
    ''' falls through to the Select, so it is only validated.
    ''' </summary>
    Private Sub TB_KeyPress_divisorio(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox8.KeyPress, TextBox9.KeyPress, TextBox43.KeyPress, TextBox33.KeyPress, TextBox44.KeyPress, TextBox65.KeyPress
        Dim TB As TextBox
        TB = CType(sender, TextBox)

        If TB.Name = "TextBox8" And Asc(e.KeyChar) = CInt(Keys.Enter) Then
            Call VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999, Nothing)
            Call Calcolo_superfici_divisorio(Me, DivisorioTemporaneo)
        ElseIf TB.Name = "TextBox65" And Asc(e.KeyChar) = CInt(Keys.Enter) Then
            Call VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999, Nothing)
            Call Calcolo_superfici_divisorio(Me, DivisorioTemporaneo)
        ElseIf TB.Name = "TextBox9" And Asc(e.KeyChar) = CInt(Keys.Enter) Then
            Call VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999, Nothing)
            Call Calcolo_superfici_divisorio(Me, DivisorioTemporaneo)
        ElseIf TB.Name = "TextBox43" And Asc(e.KeyChar) = CInt(Keys.Enter) Then
            Call CalcoloTrasmittanza(Me.TextBox43.Text, Me.TextBox33.Text)
        Else
            ' Keys that are not Enter are filtered here, and so is Enter in a field with no branch
            ' above. TextBox43 and TextBox33 accept signed values, while the other four divider
            ' fields use the unsigned type.
            Select Case TB.Name
                Case "TextBox8"
                    Call VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999, Nothing)
                Case "TextBox9"
                    Call VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999, Nothing)
                Case "TextBox65"
                    Call VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999, Nothing)
                Case "TextBox44"
                    Call VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999, Nothing)
                Case "TextBox43"
                    Call VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Con_Segno, -9999999999, 9999999999, Nothing)
                Case "TextBox33"
                    Call VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Con_Segno, -9999999999, 9999999999, Nothing)
            End Select
        End If
        ' Runs on every keypress in these fields, even one the validation rejects, so any key
        ' marks the divider as modified.
        GSave.Divisorio_Modificato()
    End Sub

    ''' <summary>
    ''' Despite its name, this handles KeyUp on TextBox10, which is never validated, so every key
    ''' released there marks the divider as modified.
    ''' </summary>
    Private Sub Divisorio_TextChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox10.KeyUp
        GSave.Divisorio_Modificato()
    End Sub

    ''' <summary>
    ''' ComboBox1 is also handled by Selezione_Tipo_Divisorio, so one change of selection marks the
    ''' divider modified twice.
    ''' </summary>
    Private Sub Divisorio_TextChanged1(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged, ComboBox1.SelectedIndexChanged
        GSave.Divisorio_Modificato()
    End Sub

    Private Sub Selezione_Orinetazione_Divisorio(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox28.SelectedIndexChanged
        ' SelectedIndex is -1 when nothing is selected, and that value must not be stored as an
        ' orientation id.
        If Me.ComboBox28.SelectedIndex < 0 Then Exit Sub
        ' The list position itself is stored as the orientation id, so the order of ComboBox28's
        ' items must match the ids Aggiona_Orintazione_Divisorio expects.
        DivisorioTemporaneo.IDivisorio.Id_orientazione = Me.ComboBox28.SelectedIndex
        Call Aggiona_Orintazione_Divisorio(DivisorioTemporaneo)
        GSave.Divisorio_Modificato()
    End Sub

    ''' <summary>
    ''' Refreshes the wall orientation and then enables or disables the average thickness input for
    ''' the selected divider type.
    ''' </summary>
    Private Sub Selezione_Tipo_Divisorio(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Call Imposta_Orintazione_Parete(Me)
        Call AbilitaSpessoreMedio(Me)
        GSave.Divisorio_Modificato()
    End Sub

    ''' <summary>
    ''' The divider orientation is updated before the wall orientation. ComboBox4 is then reloaded
    ''' from the boundary type index, so any previous choice of the other zone is lost.
    ''' </summary>
    Private Sub EventoSelezione_TipoConfine(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If ComboBox2.SelectedIndex < 0 Then Exit Sub
        Aggiona_Orintazione_Divisorio(DivisorioTemporaneo)
        Imposta_Orintazione_Parete(Me)
        GTree.LoadCB_ZoneMenoME(Me.ComboBox4, ComboBox2.SelectedIndex, -1)
        GSave.Divisorio_Modificato()
    End Sub

    Private Sub EventoSelezione_ZonaB(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        ' The guard skips the -1 index raised while ComboBox4 is cleared and reloaded, so a reload
        ' alone does not mark the divider modified.
        If ComboBox4.SelectedIndex < 0 Then Exit Sub
        GSave.Divisorio_Modificato()
    End Sub

    ''' <summary>
    ''' Several senders are ComboBoxes, and casting one to TextBox throws. The empty Catch then
    ''' skips the surface or transmittance branch, and an exception thrown inside those calculations
    ''' is swallowed the same way.
    ''' </summary>
    Private Sub CalcoloTempDIVI_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox7.LostFocus, TextBox8.LostFocus, TextBox9.LostFocus, TextBox31.LostFocus, TextBox10.LostFocus, ComboBox1.LostFocus, ComboBox2.LostFocus, ComboBox28.LostFocus, TextBox43.LostFocus, TextBox33.LostFocus, TextBox65.LostFocus, TextBox44.LostFocus
        Try
            Dim TB As TextBox
            TB = CType(sender, TextBox)
            If TB.Name = "TextBox8" Then
                Call Calcolo_superfici_divisorio(Me, DivisorioTemporaneo)
            ElseIf TB.Name = "TextBox65" Then
                Call Calcolo_superfici_divisorio(Me, DivisorioTemporaneo)
            ElseIf TB.Name = "TextBox9" Then
                Call Calcolo_superfici_divisorio(Me, DivisorioTemporaneo)
            ElseIf TB.Name = "TextBox43" Then
                Call CalcoloTrasmittanza(Me.TextBox43.Text, Me.TextBox33.Text)
            End If
        Catch
        End Try

        ' Outside the Try, so the temporary divider calculation runs for every handled control,
        ' even when the cast or a calculation above failed.
        Call CalcoloDIVI_Temporaneo()
    End Sub

#End Region

#Region "Funzioni Zona  - Confine "

    ''' <summary>
    ''' Enter in TextBox3, TextBox5 or TextBox117 skips validation and calls CalcoloSuperficie with
    ''' all three texts. The last argument, 1, 2 or 3, tells which of the three fields raised the
    ''' event. Enter in any other zone field falls into the Select and is only validated.
    ''' </summary>
    Private Sub TB_KeyPress_Zona(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox2.KeyPress, TextBox3.KeyPress, TextBox5.KeyPress, TextBox117.KeyPress, TextBox55.KeyPress, TextBox66.KeyPress, TextBox68.KeyPress, TextBox69.KeyPress, TextBox71.KeyPress, TextBox118.KeyPress, TextBox119.KeyPress, TextBox120.KeyPress, TextBox130.KeyPress
        Dim TB As TextBox
        TB = CType(sender, TextBox)

        If TB.Name = "TextBox3" And Asc(e.KeyChar) = CInt(Keys.Enter) Then
            Call CalcoloSuperficie(Me.TextBox3.Text, Me.TextBox5.Text, Me.TextBox117.Text, 1)
        ElseIf TB.Name = "TextBox5" And Asc(e.KeyChar) = CInt(Keys.Enter) Then
            Call CalcoloSuperficie(Me.TextBox3.Text, Me.TextBox5.Text, Me.TextBox117.Text, 2)
        ElseIf TB.Name = "TextBox117" And Asc(e.KeyChar) = CInt(Keys.Enter) Then
            Call CalcoloSuperficie(Me.TextBox3.Text, Me.TextBox5.Text, Me.TextBox117.Text, 3)
        Else
            ' The ranges differ per field: TextBox2, TextBox66 and TextBox120 accept signed values
            ' from -100 to 100, TextBox55 accepts 0 to 20 and TextBox119 accepts 0 to 24.
            ' TextBox118 only has a lower bound of 0, and the rest use the wide unsigned range.
            Select Case TB.Name
                Case "TextBox2"
                    Call VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Con_Segno, -100, 100, Nothing)
                Case "TextBox3"
                    Call VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999, Nothing)
                Case "TextBox5"
                    Call VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999, Nothing)
                Case "TextBox117"
                    Call VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999, Nothing)

                Case "TextBox66"
                    Call VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Con_Segno, -100, 100, Nothing)
                Case "TextBox69"
                    Call VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999, Nothing)
                Case "TextBox68"
                    Call VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999, Nothing)
                Case "TextBox71"
                    Call VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999, Nothing)

                Case "TextBox55"
                    Call VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, 0, 20, Nothing)
                Case "TextBox118"
                    Call VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, 0, 9999999999, Nothing)
                Case "TextBox119"
                    Call VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, 0, 24, Nothing)
                Case "TextBox120"
                    Call VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Con_Segno, -100, 100, Nothing)
                Case "TextBox130"
                    Call VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999, Nothing)
            End Select
        End If
        ' Like the divider handler, this marks the zone as modified on every key, whether or not
        ' validation accepted it.
        GSave.Zona_Modificata()
    End Sub

    ''' <summary>
    ''' KeyUp on TextBox1, with no numeric check, marks the zone as modified.
    ''' </summary>
    Private Sub Zona_TextChanged(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox1.KeyUp
        GSave.Zona_Modificata()
    End Sub
    Private Sub ComboCambia_Zona(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox43.SelectedIndexChanged, ComboBox7.SelectedIndexChanged
        GSave.Zona_Modificata()
    End Sub

    Private Sub ComboCambia_capacitaTermica(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox11.SelectedIndexChanged
        ' A change to -1 comes from clearing the list and is ignored, so the construction types
        ' are not reloaded from an empty selection.
        If ComboBox11.SelectedIndex < 0 Then Exit Sub
        Call Gestione_Locali_TipologieCostruttive(Me)
        GSave.Zona_Modificata()
    End Sub

    Private Sub ComboLocale_predefinito(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox20.SelectedIndexChanged
        ' Refreshes the temperature-controlled room settings from the chosen predefined room, but
        ' only for a real selection.
        If ComboBox20.SelectedIndex < 0 Then Exit Sub
        Call Gestione_Locali_a_Temperatura(Me)
        GSave.Zona_Modificata()
    End Sub

    ''' <summary>
    ''' The same cast-and-catch pattern as the divider handler applies: ComboBox11, ComboBox43 and
    ''' ComboBox7 throw on the cast and go straight to CalcoloZona_Temporaneo. Each surface field
    ''' passes its own index 1, 2 or 3, just as it does on Enter.
    ''' </summary>
    Private Sub CalcoloTempZona_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus, TextBox2.LostFocus, TextBox3.LostFocus, TextBox5.LostFocus, TextBox117.LostFocus, TextBox119.LostFocus, TextBox118.LostFocus, TextBox120.LostFocus, TextBox66.LostFocus, ComboBox11.LostFocus, TextBox68.LostFocus, TextBox71.LostFocus, TextBox69.LostFocus, TextBox130.LostFocus, ComboBox43.LostFocus, ComboBox7.LostFocus
        Try
            Dim TB As TextBox
            TB = CType(sender, TextBox)
            If TB.Name = "TextBox3" Then
                Call CalcoloSuperficie(Me.TextBox3.Text, Me.TextBox5.Text, Me.TextBox117.Text, 1)
            ElseIf TB.Name = "TextBox5" Then
                Call CalcoloSuperficie(Me.TextBox3.Text, Me.TextBox5.Text, Me.TextBox117.Text, 2)
            ElseIf TB.Name = "TextBox117" Then
                Call CalcoloSuperficie(Me.TextBox3.Text, Me.TextBox5.Text, Me.TextBox117.Text, 3)
            End If
        Catch
        End Try

        Call CalcoloZona_Temporaneo()
    End Sub

    ''' <summary>
    ''' Drawing of ComboBox7's items is delegated to the shared owner-draw routine of the occupants
    ''' list, so what an item looks like is decided in LibraryCB_DUALI.
    ''' </summary>
    Private Sub ComboBox7_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox7.DrawItem
        Call LibraryCB_DUALI.CB_Occupanti.cmbTableOwnerDraw_DrawItem(sender, e)
    End Sub

    ''' <summary>
    ''' ComboBox43's items are drawn in the same way by the equipment list's owner-draw routine.
    ''' </summary>
    Private Sub ComboBox43_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox43.DrawItem
        Call LibraryCB_DUALI.CB_Apparati.cmbTableOwnerDraw_DrawItem(sender, e)
    End Sub

#End Region

#Region "Funzione di hash Generale"

    ''' <summary>
    ''' Each radio button in the group raises CheckedChanged, both the one being cleared and the one
    ''' being set, so a single click marks the project modified twice.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles RadioButton3.CheckedChanged, RadioButton2.CheckedChanged, RadioButton1.CheckedChanged
        GSave.Progetto_Modificato()
    End Sub
    ''' <summary>
    ''' Any toggle of these four check boxes marks the whole project as modified rather than the
    ''' zone or the divider.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged, CheckBox6.CheckedChanged, CheckBox5.CheckedChanged, CheckBox4.CheckedChanged
        GSave.Progetto_Modificato()
    End Sub

    Private Sub TextBox125_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox125.KeyDown
        Dim A As String
        A = CStr(e.KeyCode)
    End Sub

#End Region

End Class
