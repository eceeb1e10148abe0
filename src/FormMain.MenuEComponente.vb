' Event handlers on the main form for the component menu, the help and info dialogs and the
' component editing controls. Menu commands that save or calculate run only after GSave.PossoAgire
' allows that command, and archive commands set up a dialog with connettiFormEsterni before
' showing it modally. Editing handlers filter keystrokes through VerificaDatoNumerico with a
' numeric range per control, and recompute surface or angle values on Enter or focus loss. Nearly
' every edit path ends in GSave.Componente_Modificato, which is the shared way the form records
' that the component in ComponenteTemporaneo has changed.
Option Strict Off
Option Explicit On
Imports System.Math
Imports System.Drawing
Imports System.Windows.Forms.Application
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The save of the selected tree element runs only when PossoAgire allows the save-component
    ''' command, but the main menu is refreshed either way, so it is rebuilt even when the save was
    ''' refused.
    ''' </summary>
    Public Sub SalvaCOMPONENTE_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If GSave.PossoAgire(EnumTipoComando.Salva_componente) Then
            GTree.SalvaElementoAlbero(EnumTipo.componente)
        End If
        Aggiorna_MainMenu(MenuStrip1)
    End Sub
    Public Sub MostraFileHELP_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MsgBox(Mes(298), MsgBoxStyle.Information, Mes(50))
    End Sub
    Public Sub MostraLicenza_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' NonChiudere is set to 1 before the modal call, so the flag is already in place when the
        ' dialog opens.
        InfoUso.NonChiudere = 1
        InfoUso.ShowDialog()
    End Sub
    Public Sub MostraInfoSOLVOFEN_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        AboutBox1.ShowDialog()
    End Sub
    Public Sub StampaReportBEES_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Attesa.ShowDialog()
    End Sub
    Public Sub CalcoloBEES_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Calcolo_Generale runs only when PossoAgire allows the run-calculation command; when it
        ' is refused nothing happens and nothing is shown here.
        If GSave.PossoAgire(EnumTipoComando.Calcolo_ESEGUI) Then
            Calcolo_Generale()
        End If
    End Sub
    Public Sub MostraRisultatoBEES_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Attesa_RepUff.ShowDialog()
    End Sub
    ''' <summary>
    ''' Handles Button11 and Button12, and Archivio_Click also calls it when Panel3 is visible. It
    ''' passes the current component type name as a filter, or Nothing when that name equals the
    ''' text of Mes(277). The text in TextBox140 picks the archive mode: if it matches Mes(334), the
    ''' call is connettiFormEsterni(Me, 1, comp, False). Any text that matches none of the three
    ''' entries leaves without opening the dialog.
    ''' </summary>
    Public Sub Archivio_Click_immagine(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click, Button12.Click
        Dim comp As String = ComponenteTemporaneo.TipoNomeComponente
        If comp = Mes(277) Then comp = Nothing
        Select Case TextBox140.Text
            Case Mes(333)
                frmViewArchiveComponenti.connettiFormEsterni(Me, 0, comp, False)
            Case Mes(334)
                frmViewArchiveComponenti.connettiFormEsterni(Me, 1, comp, False)
            Case Mes(335)
                frmViewArchiveComponenti.connettiFormEsterni(Me, 2, comp, False)
            Case Else
                Exit Sub
        End Select
        frmViewArchiveComponenti.ShowDialog()
    End Sub
    Public Sub Archivio_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' With Panel3 hidden the archive opens in mode 3 with the literal name "Nuovo componente"
        ' and True as the last argument, where the Panel3 path always passes False.
        If Panel3.Visible Then
            Archivio_Click_immagine(sender, e)
        Else
            frmViewArchiveComponenti.connettiFormEsterni(Me, 3, "Nuovo componente", True)
            frmViewArchiveComponenti.ShowDialog()
        End If
    End Sub
    Public Sub Archivio_Materiali_clik(ByVal sender As Object, ByVal e As System.EventArgs)
        frmViewArchiveMateriali.connettiFormEsterni(Me, Nothing, True)
        frmViewArchiveMateriali.ShowDialog()
    End Sub
    Public Sub Archivio_Caldaie_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' ShowDialog throws InvalidOperationException on a form that is already visible, so a
        ' second request while the generator archive is open is ignored.
        If frmViewArchiveGeneratori.Visible Then Exit Sub
        frmViewArchiveGeneratori.initVis(False)
        frmViewArchiveGeneratori.ShowDialog()
    End Sub
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        ' All tree selection logic, including what the form shows for the chosen node, is left to
        ' GTree.Selezione.
        GTree.Selezione(e)
    End Sub
    Private Sub ComboBox1312_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox12.KeyPress, ComboBox13.KeyPress
        ' The cast from Object relies on Option Strict Off and assumes the sender is a ComboBox,
        ' which holds for the two handled controls. Both combos accept unsigned single values from
        ' 0 to 9999999999. The component is marked modified after every keystroke, whatever the
        ' check decided.
        Dim xx As ComboBox = sender
        Select Case xx.Name
            Case "ComboBox12"
                VerificaDatoNumerico(TipoOggetto.COMBO, sender, e, TipiNumero.Single_Senza_Segno, 0, 9999999999)
            Case "ComboBox13"
                VerificaDatoNumerico(TipoOggetto.COMBO, sender, e, TipiNumero.Single_Senza_Segno, 0, 9999999999)
        End Select
        GSave.Componente_Modificato()
    End Sub
    Private Sub ComboBox47_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox47.DrawItem
        ' Owner-drawn items of ComboBox47 are painted by CB_Colore_Com.
        CB_Colore_Com.cmbTableOwnerDraw_DrawItem(sender, e)
    End Sub
    Private Sub Combi_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox12.SelectedIndexChanged, ComboBox13.SelectedIndexChanged, ComboBox46.SelectedIndexChanged, ComboBox47.SelectedIndexChanged
        ' ComboBox12 and ComboBox13 also mark the component modified from their KeyPress handler,
        ' so typing and selecting both reach Componente_Modificato.
        GSave.Componente_Modificato()
    End Sub
    Private Sub Imposta_permeabilità_aria(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox30.SelectedIndexChanged
        ' SelectedIndex is -1 when the selection is cleared, so Gestione_Componente_Permeabilita
        ' is never called without a chosen item, and the component is not marked modified in that
        ' case.
        If ComboBox30.SelectedIndex < 0 Then Exit Sub
        Gestione_Componente_Permeabilita(Me)
        GSave.Componente_Modificato()
    End Sub
    Private Sub Imposta_tendaggi(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox41.SelectedIndexChanged
        ' Same guard as for ComboBox30: a cleared selection skips both
        ' Gestione_Componente_Tendaggi and the modified mark.
        If ComboBox41.SelectedIndex < 0 Then Exit Sub
        Gestione_Componente_Tendaggi(Me)
        GSave.Componente_Modificato()
    End Sub
    Private Sub Abilita_Frazione_Ombra(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Unlike the other editing handlers, toggling CheckBox1 does not call
        ' Componente_Modificato.
        AbilitaFrazioneOmbra(Me)
    End Sub
    Private Sub DataGridView6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView6.GotFocus
    End Sub
    Private Sub CalcoloTempComponete_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox27.LostFocus, ComboBox12.LostFocus, ComboBox13.LostFocus, TextBox11.LostFocus, TextBox45.LostFocus, TextBox46.LostFocus, TextBox12.LostFocus, TextBox13.LostFocus, TextBox113.LostFocus, TextBox110.LostFocus, TextBox111.LostFocus, TextBox112.LostFocus, TextBox107.LostFocus, TextBox109.LostFocus, TextBox108.LostFocus, TextBox106.LostFocus, TextBox105.LostFocus, TextBox104.LostFocus, TextBox103.LostFocus, TextBox133.LostFocus, TextBox132.LostFocus, ComboBox41.LostFocus, TextBox131.LostFocus, ComboBox30.LostFocus, TextBox70.LostFocus, TextBox123.LostFocus, TextBox122.LostFocus, TextBox102.LostFocus, TextBox114.LostFocus, TextBox100.LostFocus, TextBox121.LostFocus, TextBox14.LostFocus, TextBox135.LostFocus, TextBox124.LostFocus, DataGridView6.LostFocus, DataGridView7.LostFocus, TextBox15.LostFocus, TextBox101.LostFocus, TextBox67.LostFocus, TextBox116.LostFocus, TextBox134.LostFocus
    End Sub
    ''' <summary>
    ''' Leaving any angle field, or TextBox14, recomputes all three angle groups and not only the
    ''' one that was edited. Groups 2 and 3 leave the second argument of CalcoloAngolo empty, while
    ''' group 1 passes TextBox104. CalcoloCOMP_Temporaneo runs after the angle calls, and only then
    ''' is the component marked modified.
    ''' </summary>
    Private Sub Aggiorna_Angolo(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox103.LostFocus, TextBox104.LostFocus, TextBox105.LostFocus, TextBox106.LostFocus, TextBox107.LostFocus, TextBox108.LostFocus, TextBox109.LostFocus, TextBox110.LostFocus, TextBox111.LostFocus, TextBox112.LostFocus, TextBox14.LostFocus
        CalcoloAngolo(TextBox103.Text, TextBox104.Text, TextBox105.Text, TextBox106.Text, 1)
        CalcoloAngolo(TextBox107.Text, , TextBox108.Text, TextBox109.Text, 2)
        CalcoloAngolo(TextBox110.Text, , TextBox111.Text, TextBox112.Text, 3)
        CalcoloCOMP_Temporaneo()
        GSave.Componente_Modificato()
    End Sub
    Private Sub TextBox124_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox124.MouseDoubleClick
        ' Disconnecting applies only to a component linked to the archive, when ConnessoAdArchivio
        ' is nonzero. After a Yes to the Mes(977) prompt it calls
        ' Disconetti_Componente_da_Archivio with index 0. The TextBox142 handler is identical
        ' except that it passes 1.
        If ComponenteTemporaneo.ConnessoAdArchivio = 0 Then Exit Sub
        Dim scelta As New MsgBoxResult
        scelta = MsgBox(Mes(977), MsgBoxStyle.YesNo, Mes(50))
        If scelta = MsgBoxResult.Yes Then
            Disconetti_Componente_da_Archivio(Me, 0)
            GSave.Componente_Modificato()
        End If
    End Sub
    Private Sub TextBox142_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox142.MouseDoubleClick
        ' Same confirmation flow as TextBox124, but it passes index 1 to
        ' Disconetti_Componente_da_Archivio.
        If ComponenteTemporaneo.ConnessoAdArchivio = 0 Then Exit Sub
        Dim scelta As New MsgBoxResult
        scelta = MsgBox(Mes(977), MsgBoxStyle.YesNo, Mes(50))
        If scelta = MsgBoxResult.Yes Then
            Disconetti_Componente_da_Archivio(Me, 1)
            GSave.Componente_Modificato()
        End If
    End Sub
    Private Sub TextBox_Componente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox15.TextChanged, TextBox14.TextChanged, TextBox133.TextChanged, TextBox124.TextChanged, TextBox123.TextChanged, TextBox122.TextChanged, TextBox121.TextChanged, TextBox114.TextChanged, TextBox102.TextChanged, TextBox101.TextChanged, TextBox100.TextChanged, TextBox135.TextChanged, TextBox132.TextChanged
        ' TextChanged fires for assignments made in code as well as for typing, so filling these
        ' boxes from code also calls Componente_Modificato.
        GSave.Componente_Modificato()
    End Sub
    Private Sub Componente_TextChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox15.KeyUp
        ' TextBox15 is also in the TextChanged list above, so a typed character in it reaches
        ' Componente_Modificato from both handlers.
        GSave.Componente_Modificato()
    End Sub

    Private Sub TB_KeyPress_componente(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox11.KeyPress, TextBox12.KeyPress, TextBox13.KeyPress, TextBox103.KeyPress, TextBox104.KeyPress, TextBox105.KeyPress, TextBox106.KeyPress, TextBox107.KeyPress, TextBox108.KeyPress, TextBox109.KeyPress, TextBox110.KeyPress, TextBox111.KeyPress, TextBox112.KeyPress, TextBox113.KeyPress, TextBox114.KeyPress, TextBox116.KeyPress, TextBox27.KeyPress, TextBox45.KeyPress, TextBox46.KeyPress, TextBox67.KeyPress, TextBox70.KeyPress, TextBox122.KeyPress, TextBox123.KeyPress, TextBox131.KeyPress, TextBox132.KeyPress, TextBox134.KeyPress, TextBox135.KeyPress, TextBox100.KeyPress, TextBox102.KeyPress, TextBox141.KeyPress, TextBox143.KeyPress
        ' Enter (character 13) in a surface or angle field runs the matching calculation instead
        ' of VerificaDatoNumerico, and ElseIf order decides which branch wins. For example, Enter
        ' in TextBox12 calls CalcoloSuperficie(TextBox13, TextBox12, TextBox11, 2), while Enter in
        ' TextBox13 passes mode 1. TextBox105 matches the group 1 condition first. Every other
        ' key, and Enter in any other field, is checked against that field's range in the Select
        ' below.
        Dim xx As TextBox = sender
        If xx.Name = "TextBox13" And Asc(e.KeyChar) = 13 Then
            CalcoloSuperficie(TextBox13.Text, TextBox12.Text, TextBox11.Text, 1)
        ElseIf xx.Name = "TextBox12" And Asc(e.KeyChar) = 13 Then
            CalcoloSuperficie(TextBox13.Text, TextBox12.Text, TextBox11.Text, 2)
        ElseIf (xx.Name = "TextBox103" Or xx.Name = "TextBox104" Or xx.Name = "TextBox105") And Asc(e.KeyChar) = 13 Then
            CalcoloAngolo(TextBox103.Text, TextBox104.Text, TextBox105.Text, TextBox106.Text, 1)
        ElseIf (xx.Name = "TextBox107" Or xx.Name = "TextBox108") And Asc(e.KeyChar) = 13 Then
            CalcoloAngolo(TextBox107.Text, , TextBox108.Text, TextBox109.Text, 2)
        ElseIf (xx.Name = "TextBox110" Or xx.Name = "TextBox111" Or xx.Name = "TextBox105") And Asc(e.KeyChar) = 13 Then
            CalcoloAngolo(TextBox110.Text, , TextBox111.Text, TextBox112.Text, 3)
        Else
            ' Ranges differ by field: the three angle-group third fields (106, 109, 112) accept 0
            ' to 90, TextBox113 accepts 0 to 100, and TextBox131 and TextBox70 accept integers 0
            ' to 24. TextBox143 accepts integers 1 to 10, and TextBox134 is the only signed field.
            ' Most other fields allow -9999999999 to 9999999999.
            Select Case xx.Name
                Case "TextBox11"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox12"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox13"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox116"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox27"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox67"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox123"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, 0, 9999999999)
                Case "TextBox102"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, 0, 9999999999)
                Case "TextBox122"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, 0, 9999999999)
                Case "TextBox103"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox104"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox105"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox106"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, 0, 90)
                Case "TextBox107"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox108"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox109"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, 0, 90)
                Case "TextBox110"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox111"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox112"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, 0, 90)
                Case "TextBox113"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, 0, 100)

                Case "TextBox45"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox35"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox46"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox134"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Con_Segno, -9999999999, 9999999999)

                Case "TextBox141"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox143"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Intero_Senza_Segno, 1, 10)
                Case "TextBox135"
                    ' TextBox135 is the only field that passes an extra message, Mes(414), to
                    ' VerificaDatoNumerico.
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999, Mes(414))
                    ' On Enter, TextBox135 is highlighted light yellow while its value is zero and
                    ' set back to white otherwise. With Option Strict Off the text is converted to
                    ' a number for the comparison, so "0" and "000" both count as zero.
                    If e.KeyChar = ChrW(Keys.Enter) Then
                        If TextBox135.Text = 0 Then
                            TextBox135.BackColor = Color.LightYellow
                        Else
                            TextBox135.BackColor = Color.White
                        End If
                    End If
                Case "TextBox100"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox114"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
                Case "TextBox131"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Intero_Senza_Segno, 0, 24)
                    ' Same zero highlight as TextBox135, applied to the integer field TextBox131
                    ' when Enter is pressed.
                    If e.KeyChar = ChrW(Keys.Enter) Then
                        If TextBox131.Text = 0 Then
                            TextBox131.BackColor = Color.LightYellow
                        Else
                            TextBox131.BackColor = Color.White
                        End If
                    End If
                Case "TextBox70"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Intero_Senza_Segno, 0, 24)
                Case "TextBox132"
                    VerificaDatoNumerico(TipoOggetto.TEXT, sender, e, TipiNumero.Single_Senza_Segno, -9999999999, 9999999999)
            End Select
        End If
        ' Every key reaching this handler marks the component modified, Enter and calculation keys
        ' included.
        GSave.Componente_Modificato()
    End Sub
End Class
