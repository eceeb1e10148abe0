''' <summary>
''' Lets the user browse and edit the generator archive table tbGeneratori through
''' TbGeneratoriBindingSource, and pick one generator to push into the current project. Load fills
''' the table and the three lookup combos, then reselects the generator named in
''' STR_DatiE.DizioneGeneratore, which archivioEsportaItem sets. Text boxes commit edits with
''' EndEdit after clamping and rounding. The Tipo, Fluido and Combustibile combos are synced by
''' hand, guarded by gDisableDatiCombo and gDisableControlloCombo so that writing a row and
''' refreshing the combos do not trigger each other. The SALVATAGGIO column marks each row's state.
''' archivioSalvaDefault writes every pending change to the database and is called on close, export,
''' delete and both save commands.
''' </summary>
Public Class frmViewArchiveGeneratori

    ''' <summary>
    ''' Row state stored in the SALVATAGGIO column as its integer value. Rows with TSI_Arch_Default
    ''' are protected: the combos revert any change to them, delete skips them and the save commands
    ''' do not promote them. In this form only TSI_Arch_Default, TSI_Arch_User and TSI_Temp_Save are
    ''' ever assigned.
    ''' </summary>
    Private Enum ENUM_TipoSalvataggioItem
        TSI_Arch_Default = 1
        TSI_Arch_User = 2
        TSI_Temp_No_Save = 3
        TSI_Temp_Save = 4
    End Enum
    ''' <summary>
    ''' One field per column of a tbGeneratori row. It is filled by bindigSource2ItemStructure,
    ''' written back by itemStructure2bindingSource, and used for new-item defaults, the clipboard
    ''' and export.
    ''' </summary>
    Private Structure STR_DatiGeneratori
        Public Descrizione As String
        Public Tipo As Integer
        Public Note As String
        Public Potenza As Double
        Public Pd As Double
        Public Pf As Double
        Public Pfbs As Double
        Public RTU100 As Double
        Public RTU30 As Double
        Public Marca As String
        Public Modello As String
        Public PBruc As Double
        Public TFluido As Double
        Public Fluido As Integer
        Public Combustibile As Integer
        Public SALVATAGGIO As ENUM_TipoSalvataggioItem
    End Structure

    'Gestione clipboard
    Private gItemCopiato As STR_DatiGeneratori

    'disabilita la gestione dei tre combo
    Private gDisableDatiCombo As Boolean
    ''' <summary>
    ''' Set while a combo handler writes its index into the row, so that
    ''' ID_CALDAIATextBox_TextChanged does not reload the combos in the middle of that write.
    ''' gDisableDatiCombo above is the reverse guard: it is set while the combos are being reloaded,
    ''' so their handlers do not write back into the row.
    ''' </summary>
    Private gDisableControlloCombo As Boolean


    '________________________________________________________________________________
    '-   Inizializza i bottoni in funzione se siamo in modalità esplora o visualizza
    '________________________________________________________________________________
    Public Sub initVis(Optional ByVal visEsporta As Boolean = True)
        'bottoni solo visualizza
        If Not visEsporta Then
            ' Only the export button depends on the argument; every other toolbar button keeps its
            ' state.
            Me.tsbArchivioEsporta.Enabled = False
        Else
            Me.tsbArchivioEsporta.Enabled = True
        End If
    End Sub

#Region "Chiusura form frmmViewArchiveGeneratori"
    ''' <summary>
    ''' Closing always saves. Because archivioSalvaDefault sends every changed row, this includes
    ''' unsaved edits and rows still marked TSI_Temp_Save.
    ''' </summary>
    Private Sub frmViewArchiveGeneratori_FormClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosed
        archivioSalvaDefault()  'salva tutto
    End Sub
#End Region




#Region "Gestione Form"
    '________________________________________________________________________________
    '-   Apertura della form frmViewArchiveGeneratori.vb
    '________________________________________________________________________________
    Private Sub frmViewArchiveGeneratori_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Holds the trimmed display text of each combo item while looking for the saved generator.
        Dim tbGeneratoriBackUpFile As String    'descrizione del gneratore che viene visualizzato in automatico
        Dim i As Integer


        'acquisizione valori delle caldaie nella TbGeneratoriBindingSource (come schema database)
        Me.TbGeneratoriTableAdapter.Fill(Me.BdsGeneratori.tbGeneratori)
        'carica il combo delle tipologie
        Me.TipoComboBox.Items.Clear()
        ' The combo index is the value stored in the Tipo column, because the handlers write
        ' SelectedIndex directly. That gives seven types, indices 0 to 6, with texts from Mes(750)
        ' to Mes(756).
        For i = 0 To 6
            Me.TipoComboBox.Items.Add(Mes(750 + i))
        Next
        'Carica il combo del fluido
        Me.FluidoComboBox.Items.Clear()
        ' Two fluid entries, indices 0 and 1, matching the Fluido column values.
        For i = 0 To 1
            Me.FluidoComboBox.Items.Add(Mes(760 + i))
        Next
        'Carica il combo del combustibile
        Me.CombustibileComboBox.Items.Clear()
        ' Six fuel entries, indices 0 to 5, matching the Combustibile column values.
        For i = 0 To 5
            Me.CombustibileComboBox.Items.Add(Mes(770 + i))
        Next

        'abilita la gestione del combo caldaia ID
        gDisableControlloCombo = False
        ' The hidden ID text box drives the manual combo sync: its TextChanged handler copies
        ' Tipo, Fluido and Combustibile from the current row into the three combos.
        Me.ID_CALDAIATextBox.Text = ""
        Me.ID_CALDAIATextBox.Visible = False

        'imposta la prima caldaia a video
        Me.TbGeneratoriComboBox.SelectedIndex = (Me.TbGeneratoriComboBox.Items.Count - 1)

        'cerca sempre il nome della caldaia salvata nella configurazione
        If (STR_DatiE.DizioneGeneratore Is Nothing) Then
            ' With no saved generator name, the last item in the list is shown.
            Me.TbGeneratoriComboBox.SelectedIndex = (Me.TbGeneratoriComboBox.Items.Count - 1)
        Else
            If STR_DatiE.DizioneGeneratore = "" Then
                Me.TbGeneratoriComboBox.SelectedIndex = (Me.TbGeneratoriComboBox.Items.Count - 1)
            Else
                'se esiste il generatore lo prendo in carico    
                For i = 0 To Me.TbGeneratoriComboBox.Items.Count - 1
                    ' Items are compared by their trimmed display text with an exact,
                    ' case-sensitive match, and the first match wins. If nothing matches, the
                    ' last-item selection made just above stays.
                    tbGeneratoriBackUpFile = Trim(Me.TbGeneratoriComboBox.GetItemText(Me.TbGeneratoriComboBox.Items.Item(i)).ToString)
                    If tbGeneratoriBackUpFile = STR_DatiE.DizioneGeneratore Then
                        Me.TbGeneratoriComboBox.SelectedIndex = i
                        Exit For
                    End If
                Next
            End If
        End If

    End Sub

#End Region



#Region "Gestione menu e toolbar principali"

    '___________________________________________________________________
    ' - Handles per i menu file, modifica e finestra
    '___________________________________________________________________

#Region "Menu archivio"
    ''' <summary>
    ''' Adds a new row with default values, marked TSI_Temp_Save.
    ''' </summary>
    Private Sub tsbArchivioNuovoOggetto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbArchivioNuovoOggetto.Click
        archivioNuovoItem()
    End Sub
    ''' <summary>
    ''' Promotes the current row to TSI_Arch_User unless it is a default row, then saves the whole
    ''' table.
    ''' </summary>
    Private Sub tsbArchivioSalvaOggetto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbArchivioSalvaOggetto.Click
        archivioSalvaSingleItem()
    End Sub
    ''' <summary>
    ''' Promotes every non-default row to TSI_Arch_User, then saves the whole table.
    ''' </summary>
    Private Sub tsbArchivioSalvaTutto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbArchivioSalvaTutto.Click
        archivioSalvaTutto()
    End Sub
    ''' <summary>
    ''' Saves, then copies the current generator into the project and the configuration strings.
    ''' </summary>
    Private Sub tsbArchivioEsporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbArchivioEsporta.Click
        archivioEsportaItem()
    End Sub

#End Region


#Region "Menu modifica"
    Private Sub tsbModificaCopia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbModificaCopia.Click
        modificaCopiaItem()
    End Sub

    ''' <summary>
    ''' Cut copies first and then deletes, so the clipboard is filled before the row goes. A default
    ''' row is copied but stays in place, because modificaEliminaItem skips it.
    ''' </summary>
    Private Sub tsbModificaTaglia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbModificaTaglia.Click
        modificaCopiaItem()     'aggiorna gItemCopiato
        modificaEliminaItem()   'Cancella l'item corrente
    End Sub

    ''' <summary>
    ''' Pastes the clipboard as a new row.
    ''' </summary>
    Private Sub tsbModificaIncolla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbModificaIncolla.Click
        modificaIncollaItem()
    End Sub

    Private Sub tsbModificaElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbModificaElimina.Click
        modificaEliminaItem()
    End Sub
#End Region
#End Region

#Region "Gestione input senza validazione"
    Private Sub inputSenzaValidazione_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Chr(13) is Enter. Pressing Enter commits the pending edit to the row, as losing focus
        ' does.
        If e.KeyChar = Chr(13) Then
            TbGeneratoriBindingSource.EndEdit() 'fa in modo di aggiornare i dati dell'oggetto
        End If
    End Sub

    ''' <summary>
    ''' Commits the notes text into the current row when the rich text box loses focus.
    ''' </summary>
    Private Sub inputSenzaValidazione_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NoteRichTextBox.LostFocus

        TbGeneratoriBindingSource.EndEdit() 'fa in modo di aggiornare i dati dell'oggetto

    End Sub


#End Region


#Region "Gestione input descrizione marca modello"
    Private Sub inputValidazioneDescrizione_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MarcaTextBox.KeyPress, ModelloTextBox.KeyPress
        Dim tscurentIndx As Integer
        If e.KeyChar = Chr(13) Then

            ' The first EndEdit pushes the Marca or Modello text into the row, so the description
            ' below is built from the new values.
            TbGeneratoriBindingSource.EndEdit() 'fa in modo di aggiornare i dati dell'oggetto

            tscurentIndx = TbGeneratoriBindingSource.Position
            ' The description is rebuilt as Marca, a space, then Modello. For example, "Marca
            ' generatore" and "Modello generatore" give "Marca generatore Modello generatore".
            TbGeneratoriBindingSource.List(tscurentIndx).Row.Item("Descrizione") = TbGeneratoriBindingSource.List(tscurentIndx).Row.Item("Marca") + _
            " " + TbGeneratoriBindingSource.List(tscurentIndx).Row.Item("Modello")

            ' The second EndEdit commits the rebuilt description so that bound controls show it.
            TbGeneratoriBindingSource.EndEdit() 'fa in modo di aggiornare i dati dell'oggetto

        End If

    End Sub

    Private Sub inputValidazioneDescrizione_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MarcaTextBox.LostFocus, ModelloTextBox.LostFocus
        Dim tscurentIndx As Integer

        ' Same rebuild as the Enter handler, run when either text box loses focus.
        TbGeneratoriBindingSource.EndEdit() 'fa in modo di aggiornare i dati dell'oggetto

        tscurentIndx = TbGeneratoriBindingSource.Position
        TbGeneratoriBindingSource.List(tscurentIndx).Row.Item("Descrizione") = TbGeneratoriBindingSource.List(tscurentIndx).Row.Item("Marca") + _
        " " + TbGeneratoriBindingSource.List(tscurentIndx).Row.Item("Modello")

        TbGeneratoriBindingSource.EndEdit() 'fa in modo di aggiornare i dati dell'oggetto


    End Sub

#End Region


#Region "Gestione input numero"

    ''' <summary>
    ''' On Enter, Pd, Pf and Pfbs accept any value, including negatives, but are rounded to two
    ''' decimals. For example, 3.14159 becomes 3.14. Text that CDbl cannot parse with the current
    ''' culture becomes "0".
    ''' </summary>
    Private Sub inputValidazioneNumero_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PdTextBox.KeyPress, PfTextBox.KeyPress, PfbsTextBox.KeyPress
        Dim pTextBox As TextBox
        Dim tscurentval As Double


        pTextBox = sender
        If e.KeyChar = Chr(13) Then

            Try
                tscurentval = CDbl(pTextBox.Text)

                ' The text is rewritten only when rounding changes the value, so an already valid
                ' entry keeps its original formatting.
                If tscurentval <> Math.Round(tscurentval, 2) Then
                    pTextBox.Text = Math.Round(tscurentval, 2)
                End If
            Catch ex As Exception
                pTextBox.Text = "0"
            End Try

            TbGeneratoriBindingSource.EndEdit() 'fa in modo di aggiornare i dati dell'oggetto
        End If
    End Sub

    ''' <summary>
    ''' Runs on both LostFocus and Validating, so it usually runs twice when focus leaves. The
    ''' second pass finds the value already rounded and changes nothing.
    ''' </summary>
    Private Sub inputValidazioneNumero_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles PdTextBox.LostFocus, PfTextBox.LostFocus, PfbsTextBox.LostFocus, PdTextBox.Validating, PfTextBox.Validating, PfbsTextBox.Validating
        Dim pTextBox As TextBox
        Dim tscurentval As Double

        pTextBox = sender
        Try
            tscurentval = CDbl(pTextBox.Text)

            If tscurentval <> Math.Round(tscurentval, 2) Then
                pTextBox.Text = Math.Round(tscurentval, 2)
            End If
        Catch ex As Exception
            pTextBox.Text = "0"
        End Try

        TbGeneratoriBindingSource.EndEdit() 'fa in modo di aggiornare i dati dell'oggetto

    End Sub

    ''' <summary>
    ''' On Enter, RTU100 and RTU30 are checked in order: below 0 becomes "0", above 100 becomes
    ''' "100", and otherwise the value is rounded to two decimals. For example, 105 becomes 100, -3
    ''' becomes 0 and 95.678 becomes 95.68.
    ''' </summary>
    Private Sub inputValidazioneRTU100_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RTU100TextBox.KeyPress, RTU30TextBox.KeyPress
        Dim pTextBox As TextBox
        Dim tscurentval As Double

        pTextBox = sender
        If e.KeyChar = Chr(13) Then

            Try
                tscurentval = CDbl(pTextBox.Text)
                If tscurentval < 0 Then
                    pTextBox.Text = "0"
                ElseIf tscurentval > 100.0 Then
                    pTextBox.Text = "100"
                ElseIf tscurentval <> Math.Round(tscurentval, 2) Then
                    pTextBox.Text = Math.Round(tscurentval, 2)
                End If
            Catch ex As Exception
                pTextBox.Text = "0"
            End Try
            TbGeneratoriBindingSource.EndEdit() 'fa in modo di aggiornare i dati dell'oggetto
        End If

    End Sub

    ''' <summary>
    ''' Same 0 to 100 clamp and two-decimal rounding as on Enter. It is attached to both LostFocus
    ''' and Validating, and a repeated run leaves a valid value unchanged.
    ''' </summary>
    Private Sub inputValidazioneRTU100_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RTU100TextBox.LostFocus, RTU30TextBox.LostFocus, RTU100TextBox.Validating, RTU30TextBox.Validating
        Dim pTextBox As TextBox
        Dim tscurentval As Double

        pTextBox = sender
        Try
            tscurentval = CDbl(pTextBox.Text)
            If tscurentval < 0 Then
                pTextBox.Text = "0"
            ElseIf tscurentval > 100.0 Then
                pTextBox.Text = "100"
            ElseIf tscurentval <> Math.Round(tscurentval, 2) Then
                pTextBox.Text = Math.Round(tscurentval, 2)
            End If
        Catch ex As Exception
            pTextBox.Text = "0"
        End Try

        TbGeneratoriBindingSource.EndEdit() 'fa in modo di aggiornare i dati dell'oggetto

    End Sub

    ''' <summary>
    ''' On Enter, Potenza and PBruc only get a lower bound: negatives become "0" and other values
    ''' are rounded to two decimals, with no upper limit.
    ''' </summary>
    Private Sub inputValidazionePotenza_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PotenzaTextBox.KeyPress, PBrucTextBox.KeyPress
        Dim pTextBox As TextBox
        Dim tscurentval As Double


        pTextBox = sender
        If e.KeyChar = Chr(13) Then

            Try
                tscurentval = CDbl(pTextBox.Text)
                If tscurentval < 0 Then
                    pTextBox.Text = "0"
                ElseIf tscurentval <> Math.Round(tscurentval, 2) Then
                    pTextBox.Text = Math.Round(tscurentval, 2)
                End If
            Catch ex As Exception
                pTextBox.Text = "0"
            End Try

            TbGeneratoriBindingSource.EndEdit() 'fa in modo di aggiornare i dati dell'oggetto

        End If

    End Sub


    ''' <summary>
    ''' Same lower bound and rounding as on Enter, run on both LostFocus and Validating.
    ''' </summary>
    Private Sub inputValidazionePotenza_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles PotenzaTextBox.LostFocus, PBrucTextBox.LostFocus, PotenzaTextBox.Validating, PBrucTextBox.Validating
        Dim pTextBox As TextBox
        Dim tscurentval As Double

        pTextBox = sender
        Try
            tscurentval = CDbl(pTextBox.Text)
            If tscurentval < 0 Then
                pTextBox.Text = "0"
            ElseIf tscurentval <> Math.Round(tscurentval, 2) Then
                pTextBox.Text = Math.Round(tscurentval, 2)
            End If
        Catch ex As Exception
            pTextBox.Text = "0"
        End Try

        TbGeneratoriBindingSource.EndEdit() 'fa in modo di aggiornare i dati dell'oggetto
    End Sub


    ''' <summary>
    ''' On Enter, TFluido is clamped to 0 to 100 and rounded to a whole number. Math.Round rounds
    ''' midpoints to even, so 72.6 becomes 73 but 72.5 becomes 72.
    ''' </summary>
    Private Sub inputValidazioneTfluido_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TFluidoTextBox.KeyPress

        Dim pTextBox As TextBox
        Dim tscurentval As Double


        pTextBox = sender
        If e.KeyChar = Chr(13) Then

            Try
                tscurentval = CDbl(pTextBox.Text)
                If tscurentval < 0 Then
                    pTextBox.Text = "0"
                ElseIf tscurentval > 100 Then
                    pTextBox.Text = "100"
                ElseIf tscurentval <> Math.Round(tscurentval, 0) Then
                    pTextBox.Text = Math.Round(tscurentval, 0)
                End If
            Catch ex As Exception
                pTextBox.Text = "0"
            End Try

            TbGeneratoriBindingSource.EndEdit() ''fa in modo di aggiornare i dati dell'oggetto

        End If

    End Sub

    ''' <summary>
    ''' Same clamp and whole-number rounding as on Enter, run on both LostFocus and Validating.
    ''' </summary>
    Private Sub inputValidazioneTfluido_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TFluidoTextBox.LostFocus, TFluidoTextBox.Validating

        Dim pTextBox As TextBox
        Dim tscurentval As Double

        pTextBox = sender

        Try
            tscurentval = CDbl(pTextBox.Text)
            If tscurentval < 0 Then
                pTextBox.Text = "0"
            ElseIf tscurentval > 100 Then
                pTextBox.Text = "100"
            ElseIf tscurentval <> Math.Round(tscurentval, 0) Then
                pTextBox.Text = Math.Round(tscurentval, 0)
            End If
        Catch ex As Exception
            pTextBox.Text = "0"
        End Try

        TbGeneratoriBindingSource.EndEdit() ''fa in modo di aggiornare i dati dell'oggetto
    End Sub


#End Region


#Region "Gestione input dati"

    Private Sub TipoComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TipoComboBox.SelectedIndexChanged
        Dim tsCurrSalvataggio As ENUM_TipoSalvataggioItem

        ' Set while ID_CALDAIATextBox_TextChanged or archivioSalvaDefault changes the combos. The
        ' selection then comes from the data and must not be written back.
        If (gDisableDatiCombo) Then Exit Sub    'il sistema sta modificando i dati per cui la combo non deve fare altro

        Dim curr_indx As Integer
        curr_indx = TbGeneratoriBindingSource.Position

        ' The stored integer converts to the enum implicitly.
        tsCurrSalvataggio = TbGeneratoriBindingSource.List(curr_indx).Row.Item("SALVATAGGIO")

        ' Only non-default rows accept the new type. gDisableControlloCombo stays set during the
        ' write, so the ID text handler does not reload the combos at the same time.
        If Not (tsCurrSalvataggio = ENUM_TipoSalvataggioItem.TSI_Arch_Default) Then
            gDisableControlloCombo = True
            TbGeneratoriBindingSource.List(curr_indx).Row.Item("Tipo") = TipoComboBox.SelectedIndex
            TbGeneratoriBindingSource.EndEdit()
            gDisableControlloCombo = False
        Else
            ' For a default row the combo is put back to the stored value, which undoes the user's
            ' choice. Setting the same index again raises no further change event.
            TipoComboBox.SelectedIndex = TbGeneratoriBindingSource.List(curr_indx).Row.Item("Tipo")
        End If

    End Sub

    Private Sub FluidoComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FluidoComboBox.SelectedIndexChanged
        Dim tsCurrSalvataggio As ENUM_TipoSalvataggioItem

        If (gDisableDatiCombo) Then Exit Sub    'il sistema sta modificando i dati per cui la combo non deve fare altro

        Dim curr_indx As Integer
        curr_indx = TbGeneratoriBindingSource.Position
        tsCurrSalvataggio = TbGeneratoriBindingSource.List(curr_indx).Row.Item("SALVATAGGIO")

        ' Same rule as the type combo: the fluid index is stored only for non-default rows and
        ' reverted otherwise.
        If Not (tsCurrSalvataggio = ENUM_TipoSalvataggioItem.TSI_Arch_Default) Then
            gDisableControlloCombo = True
            TbGeneratoriBindingSource.List(curr_indx).Row.Item("Fluido") = FluidoComboBox.SelectedIndex
            TbGeneratoriBindingSource.EndEdit()
            gDisableControlloCombo = False
        Else
            FluidoComboBox.SelectedIndex = TbGeneratoriBindingSource.List(curr_indx).Row.Item("Fluido")
        End If

    End Sub

    Private Sub CombustibileComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CombustibileComboBox.SelectedIndexChanged
        Dim tsCurrSalvataggio As ENUM_TipoSalvataggioItem

        If (gDisableDatiCombo) Then Exit Sub    'il sistema sta modificando i dati per cui la combo non deve fare altro

        Dim curr_indx As Integer
        curr_indx = TbGeneratoriBindingSource.Position
        tsCurrSalvataggio = TbGeneratoriBindingSource.List(curr_indx).Row.Item("SALVATAGGIO")

        ' Same rule for fuel: the index is written to Combustibile unless the row is
        ' TSI_Arch_Default, in which case the combo is reset from the row.
        If Not (tsCurrSalvataggio = ENUM_TipoSalvataggioItem.TSI_Arch_Default) Then
            gDisableControlloCombo = True
            TbGeneratoriBindingSource.List(curr_indx).Row.Item("Combustibile") = CombustibileComboBox.SelectedIndex
            TbGeneratoriBindingSource.EndEdit()
            gDisableControlloCombo = False
        Else
            CombustibileComboBox.SelectedIndex = TbGeneratoriBindingSource.List(curr_indx).Row.Item("Combustibile")

        End If

    End Sub

    ''' <summary>
    ''' Copies the current row's three lookup values into the combos whenever the hidden ID text
    ''' changes.
    ''' </summary>
    Private Sub ID_CALDAIATextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ID_CALDAIATextBox.TextChanged
        Dim curr_indx As Integer        'indice dello source
        Dim tsix, tsiy, tsiz As Integer

        If (gDisableControlloCombo) Then Exit Sub

        'cerca la caldaia corrente indicata nel datasource
        curr_indx = TbGeneratoriBindingSource.Position
        'se l'indice è sbagliato esce
        If curr_indx < 0 Then Exit Sub

        tsix = TbGeneratoriBindingSource.List(curr_indx).Row.Item("Tipo")
        tsiy = TbGeneratoriBindingSource.List(curr_indx).Row.Item("Fluido")
        tsiz = TbGeneratoriBindingSource.List(curr_indx).Row.Item("Combustibile")

        ' Suppresses the combo handlers, so these programmatic selections are not written back
        ' into the row or reverted.
        gDisableDatiCombo = True

        Try
            ' Setting an index outside the combo's range throws, and the catch then clears the
            ' selection. For example, a Tipo of 9 against the seven items 0 to 6 leaves no type
            ' selected.
            TipoComboBox.SelectedIndex = tsix
        Catch ex As Exception
            TipoComboBox.SelectedIndex = -1
        End Try
        Try
            FluidoComboBox.SelectedIndex = tsiy
        Catch ex As Exception
            FluidoComboBox.SelectedIndex = -1
        End Try
        Try
            CombustibileComboBox.SelectedIndex = tsiz
        Catch ex As Exception
            CombustibileComboBox.SelectedIndex = -1
        End Try


        ' Re-enabled only after all three combos are set, so a partial reload never triggers a
        ' write.
        gDisableDatiCombo = False

    End Sub
#End Region


#Region "Gestione operazioni sul caldaie"

    '-------------------------------------------------------------------
    '- Crea un nuovo item temporaneo
    '-------------------------------------------------------------------
    Private Sub archivioNuovoItem()
        ' A local structure starts with zero and Nothing fields, so every column the row needs is
        ' set explicitly below.
        Dim tsUserData As STR_DatiGeneratori

        'acquisice la sorgente dati
        TbGeneratoriBindingSource.AddNew()

        'assegna un nome generico all'elemento appena inserito

        With tsUserData
            .Tipo = 0
            .Note = ""
            .Potenza = 0
            .Pd = 0
            .Pf = 0
            .Pfbs = 0
            .RTU100 = 0
            .RTU30 = 0
            .Marca = "Marca generatore"
            .Modello = "Modello generatore"
            .PBruc = 0
            .TFluido = 0
            .Fluido = 0
            .Combustibile = 0
            ' The description follows the same Marca, space, Modello pattern used by the text box
            ' handlers.
            .Descrizione = .Marca & " " & .Modello
            ' A new row starts as TSI_Temp_Save, so it can be edited and deleted until it is
            ' saved.
            .SALVATAGGIO = ENUM_TipoSalvataggioItem.TSI_Temp_Save
        End With

        ' AddNew leaves Position on the new row, so the defaults are written into that row.
        itemStructure2bindingSource(tsUserData, TbGeneratoriBindingSource.Position)
        TbGeneratoriBindingSource.EndEdit()
    End Sub


    '-------------------------------------------------------------------
    '- Salvataggio dell'item temporaneo selezionato
    '-------------------------------------------------------------------
    Private Sub archivioSalvaSingleItem()

        ' The filter is removed before reading Position so the index refers to the full list.
        TbGeneratoriBindingSource.RemoveFilter() 'rimuove l'eventuale filtro impostato in precedanza
        TbGeneratoriBindingSource.EndEdit()

        Dim curr_indx As Integer
        Dim tssalvataggio As ENUM_TipoSalvataggioItem

        'cerca la combinazione corrente indicata nel datasource
        curr_indx = TbGeneratoriBindingSource.Position

        'Esamina lo stato in salvataggio
        tssalvataggio = TbGeneratoriBindingSource.List(curr_indx).Row.Item("SALVATAGGIO")

        'cambia lo stato da temporaneo a modificato e salva
        If Not (tssalvataggio = ENUM_TipoSalvataggioItem.TSI_Arch_Default) Then
            ' Only non-default rows move to TSI_Arch_User. A default row keeps its state, but any
            ' edits to its text fields are still saved below.
            TbGeneratoriBindingSource.List(curr_indx).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_User
            TbGeneratoriBindingSource.EndEdit()
        End If

        'salva tutto...
        archivioSalvaDefault()

    End Sub


    '-------------------------------------------------------------------
    '- Salvataggio di tutti gli item temporanei
    '-------------------------------------------------------------------
    Private Sub archivioSalvaTutto()
        Dim tssalvataggio As ENUM_TipoSalvataggioItem
        Dim ix As Integer

        TbGeneratoriBindingSource.RemoveFilter() 'rimuove l'eventuale filtro impostato in precedanza
        TbGeneratoriBindingSource.EndEdit()

        ' Each row is checked separately, so default rows keep their state while temporary and
        ' user rows all become TSI_Arch_User.
        For ix = 0 To TbGeneratoriBindingSource.List.Count - 1
            'Esamina lo stato in salvataggio
            tssalvataggio = TbGeneratoriBindingSource.List(ix).Row.Item("SALVATAGGIO")
            'cambia lo stato da temporaneo a modificato e salva
            If Not (tssalvataggio = ENUM_TipoSalvataggioItem.TSI_Arch_Default) Then
                TbGeneratoriBindingSource.List(ix).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_User
                TbGeneratoriBindingSource.EndEdit()
            End If
        Next
        'salva tutto...
        archivioSalvaDefault()

    End Sub


    '-------------------------------------------------------------------
    '- Salvataggio Database
    '-------------------------------------------------------------------
    Private Sub archivioSalvaDefault()

        'fa in modo di aggiornare i dati dell'oggetto
        ArchivioBindingSource.ValidaCampoAttivo(Me)
        ' Both guards are on during the save. Fill reloads bound values, which would otherwise
        ' fire the combo and ID handlers.
        gDisableDatiCombo = True        'non rileva le modifiche sulle combo durante il salvataggio
        gDisableControlloCombo = True
        TbGeneratoriBindingSource.EndEdit()

        'salva il database
        Dim indexSource As Integer
        Dim tsSalvataggioNonEseguito As Boolean
        Dim numberOfUpdate As Integer           'numero di aggiornmenti andati a buon fine
        ' Position is saved as an index, not as a row, and is restored after the refill.
        indexSource = Me.TbGeneratoriBindingSource.Position     'salva il puntatore corrente può succedere che questo cambi

        tsSalvataggioNonEseguito = True
        Try
            ' Update returns the number of rows written. If it throws, numberOfUpdate stays 0 and
            ' the reload below is skipped.
            numberOfUpdate = Me.TbGeneratoriTableAdapter.Update(Me.BdsGeneratori.tbGeneratori)
        Catch ex As Exception
            tsSalvataggioNonEseguito = False        'indica che il salvataggio ha fallito
            MsgBox("Impossibile salvare l'archivio: " & ex.Message, MsgBoxStyle.OkOnly, "Attenzione")
        End Try

        'Se è andato a buon fine aggiorna il datasource con i dati appena salvati per azzerare gli 
        'effetti sull'origine dati
        If Not (numberOfUpdate = 0) Then

            'per ogni caldaia che trova nell'elenco con indicatori di archivio da salvare
            Me.TbGeneratoriTableAdapter.Fill(Me.BdsGeneratori.tbGeneratori)
            Me.TbGeneratoriBindingSource.Position = indexSource    'ricolloca il puntatore corrente

        End If

        ' The guards are cleared on every path, including a failed save, because the exception is
        ' caught above.
        gDisableDatiCombo = False       'riabilita la gestione del cambio combo
        gDisableControlloCombo = False  'riabilita la gestione del cambio combo item

    End Sub


    '-------------------------------------------------------------------
    '- Esporta l'item selezionato
    '-------------------------------------------------------------------
    Private Sub archivioEsportaItem()
        Dim tsUserData As STR_DatiGeneratori

        ' Saving first means the data copied to the project matches what is stored in the
        ' database.
        archivioSalvaDefault()  'salvataggio preventivo a scopo di sicurezza
        ' Each field has its own fallback, so a null column gives a default value instead of
        ' stopping the export.
        bindigSource2ItemStructure(TbGeneratoriBindingSource.Position, tsUserData)

        'Salva il tipo di caldaia in memoria temporanea
        'in seguito viene usata all'uscita dalla form per collocare la descrizione
        'in una apposita stringa in configurazione
        STR_DatiE.DizioneGeneratore = tsUserData.Descrizione.ToString
        STR_DatiE.DizioneMarcaGeneratore = tsUserData.Marca.ToString
        STR_DatiE.DizioneModelloGeneratore = tsUserData.Modello.ToString

        'forza l'equivalenza nel progetto
        ProgettoTemporaneo.IProgetto.idTipoGeneratore = tsUserData.Tipo
        ' Tipo, Combustibile and Fluido pass to the project as the raw combo indices.
        ProgettoTemporaneo.IProgetto.idCombustibile = tsUserData.Combustibile
        ProgettoTemporaneo.IProgetto.IdTermoVettore = tsUserData.Fluido
        ' The numeric values go into the project as text, each formatted with the pattern returned
        ' by Mes(412).
        ProgettoTemporaneo.IProgetto.T_Nomi_TermV = String.Format(Mes(412), tsUserData.TFluido) 'temperatura nominale fluido/vapore all'ingresso della caldaia in c° 
        ProgettoTemporaneo.IProgetto.P_Generatore = String.Format(Mes(412), tsUserData.Potenza)  'Potenza unitaria nominale del generatore kW 
        ProgettoTemporaneo.IProgetto.Ren30Gen = String.Format(Mes(412), tsUserData.RTU30)       'Rendimento del generatore a carico 30% %
        ProgettoTemporaneo.IProgetto.Ren100Gen = String.Format(Mes(412), tsUserData.RTU100)       'Rendimento del generatore a carico 100% %
        ProgettoTemporaneo.IProgetto.PotMotoriBrucia = String.Format(Mes(412), tsUserData.PBruc)      'Potenza motori bruciatore kW

        'carica subito i dati del generatore nel generatore attivo
        Set_Dati_Generatore_from_DB(FormMain)
    End Sub
#End Region


#Region "Gestione operazioni modificaop"

    '-------------------------------------------------------------------
    '- Copia dell'Item selezionato
    '-------------------------------------------------------------------
    Private Sub modificaCopiaItem()
        ' gItemCopiato is a structure, so this stores a copy of the row's values. Later edits to
        ' the row do not change the clipboard.
        bindigSource2ItemStructure(TbGeneratoriBindingSource.Position, gItemCopiato)
    End Sub
    '-------------------------------------------------------------------
    '- Incolla dell'Item selezionato
    '-------------------------------------------------------------------
    Private Sub modificaIncollaItem()

        ' AddNew moves Position to the new row, which is then filled from the clipboard.
        TbGeneratoriBindingSource.AddNew()

        Dim tsUserData As STR_DatiGeneratori
        tsUserData = gItemCopiato
        ' A pasted row is always temporary, even when a default row was copied, so the copy can be
        ' edited and deleted.
        tsUserData.SALVATAGGIO = ENUM_TipoSalvataggioItem.TSI_Temp_Save

        itemStructure2bindingSource(tsUserData, TbGeneratoriBindingSource.Position)
        TbGeneratoriBindingSource.EndEdit()

    End Sub
    '-------------------------------------------------------------------
    '- Elimina dell'item selezionato
    '-------------------------------------------------------------------
    Private Sub modificaEliminaItem()
        ' A negative Position means there is no current row to delete.
        If TbGeneratoriBindingSource.Position < 0 Then Exit Sub
        ' Default rows are never removed; for them only EndEdit runs.
        If Not TbGeneratoriBindingSource.List(TbGeneratoriBindingSource.Position).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_Default Then
            ' Pending edits are saved before the removal. The removal itself reaches the database
            ' only at the next archivioSalvaDefault, for example when the form closes.
            archivioSalvaDefault() 'salva in default prima di cancellare
            TbGeneratoriBindingSource.RemoveCurrent()
        End If
        TbGeneratoriBindingSource.EndEdit()
    End Sub
#End Region

#Region "Trasferimento dati e configurazione"
    ''' <summary>
    ''' Writes all sixteen structure fields into the row at indSource, with no error handling. The
    ''' index must point to an existing row, as it does after AddNew.
    ''' </summary>
    Private Sub itemStructure2bindingSource(ByVal inStruct As STR_DatiGeneratori, ByVal indSource As Integer)

        TbGeneratoriBindingSource.List(indSource).Row.Item("Tipo") = inStruct.Tipo
        TbGeneratoriBindingSource.List(indSource).Row.Item("Note") = inStruct.Note
        TbGeneratoriBindingSource.List(indSource).Row.Item("Potenza") = inStruct.Potenza
        TbGeneratoriBindingSource.List(indSource).Row.Item("Pd") = inStruct.Pd
        TbGeneratoriBindingSource.List(indSource).Row.Item("Pf") = inStruct.Pf
        TbGeneratoriBindingSource.List(indSource).Row.Item("Pfbs") = inStruct.Pfbs
        TbGeneratoriBindingSource.List(indSource).Row.Item("RTU100") = inStruct.RTU100
        TbGeneratoriBindingSource.List(indSource).Row.Item("RTU30") = inStruct.RTU30
        TbGeneratoriBindingSource.List(indSource).Row.Item("Marca") = inStruct.Marca
        TbGeneratoriBindingSource.List(indSource).Row.Item("Modello") = inStruct.Modello
        TbGeneratoriBindingSource.List(indSource).Row.Item("Descrizione") = inStruct.Descrizione
        TbGeneratoriBindingSource.List(indSource).Row.Item("PBruc") = inStruct.PBruc
        TbGeneratoriBindingSource.List(indSource).Row.Item("TFluido") = inStruct.TFluido
        TbGeneratoriBindingSource.List(indSource).Row.Item("Fluido") = inStruct.Fluido
        TbGeneratoriBindingSource.List(indSource).Row.Item("Combustibile") = inStruct.Combustibile
        ' The enum is stored as its integer value, the same form read back by the combo handlers
        ' and bindigSource2ItemStructure.
        TbGeneratoriBindingSource.List(indSource).Row.Item("SALVATAGGIO") = inStruct.SALVATAGGIO
    End Sub

    ''' <summary>
    ''' Each column is read in its own Try, so a null or wrong-typed value falls back to that
    ''' field's default without losing the others. For example, a null Potenza makes CDbl throw, and
    ''' Potenza becomes 0.
    ''' </summary>
    Private Sub bindigSource2ItemStructure(ByVal indSource As Integer, ByRef outStruct As STR_DatiGeneratori)
        Try
            outStruct.Tipo = CInt(TbGeneratoriBindingSource.List(indSource).Row.Item("Tipo"))
        Catch ex As Exception
            outStruct.Tipo = 0
        End Try
        Try
            outStruct.Note = CStr(TbGeneratoriBindingSource.List(indSource).Row.Item("Note"))
        Catch ex As Exception
            outStruct.Note = ""
        End Try
        Try
            outStruct.Potenza = CDbl(TbGeneratoriBindingSource.List(indSource).Row.Item("Potenza"))
        Catch ex As Exception
            outStruct.Potenza = 0
        End Try

        Try
            outStruct.Pd = CDbl(TbGeneratoriBindingSource.List(indSource).Row.Item("Pd"))
        Catch ex As Exception
            outStruct.Pd = 0
        End Try

        Try
            outStruct.Pf = CDbl(TbGeneratoriBindingSource.List(indSource).Row.Item("Pf"))
        Catch ex As Exception
            outStruct.Pf = 0
        End Try

        Try
            outStruct.Pfbs = CDbl(TbGeneratoriBindingSource.List(indSource).Row.Item("Pfbs"))
        Catch ex As Exception
            outStruct.Pfbs = 0
        End Try

        Try
            outStruct.RTU100 = CDbl(TbGeneratoriBindingSource.List(indSource).Row.Item("RTU100"))
        Catch ex As Exception
            outStruct.RTU100 = 0
        End Try

        Try
            outStruct.RTU30 = CDbl(TbGeneratoriBindingSource.List(indSource).Row.Item("RTU30"))
        Catch ex As Exception
            outStruct.RTU30 = 0
        End Try

        Try
            outStruct.Marca = CStr(TbGeneratoriBindingSource.List(indSource).Row.Item("Marca"))
        Catch ex As Exception
            outStruct.Marca = "Marca generatore"
        End Try

        Try
            outStruct.Modello = CStr(TbGeneratoriBindingSource.List(indSource).Row.Item("Modello"))
        Catch ex As Exception
            outStruct.Modello = "Modello generatore"
        End Try

        ' Marca and Modello are read before Descrizione because its fallback is built from those
        ' two values.
        Try
            outStruct.Descrizione = CStr(TbGeneratoriBindingSource.List(indSource).Row.Item("Descrizione"))
        Catch ex As Exception
            outStruct.Descrizione = outStruct.Marca + outStruct.Modello
        End Try

        Try
            outStruct.PBruc = CDbl(TbGeneratoriBindingSource.List(indSource).Row.Item("PBruc"))
        Catch ex As Exception
            outStruct.PBruc = 0
        End Try

        Try
            outStruct.TFluido = CDbl(TbGeneratoriBindingSource.List(indSource).Row.Item("TFluido"))
        Catch ex As Exception
            outStruct.TFluido = 0
        End Try

        Try
            outStruct.Fluido = CInt(TbGeneratoriBindingSource.List(indSource).Row.Item("Fluido"))
        Catch ex As Exception
            outStruct.Fluido = 0
        End Try

        Try
            outStruct.Combustibile = CInt(TbGeneratoriBindingSource.List(indSource).Row.Item("Combustibile"))
        Catch ex As Exception
            outStruct.Combustibile = 0
        End Try

        Try
            ' The integer is converted to the enum. If the column cannot be read, the row is
            ' treated as TSI_Temp_Save, so the combos, delete and save treat it as non-default.
            outStruct.SALVATAGGIO = CInt(TbGeneratoriBindingSource.List(indSource).Row.Item("SALVATAGGIO"))
        Catch ex As Exception
            outStruct.SALVATAGGIO = ENUM_TipoSalvataggioItem.TSI_Temp_Save
        End Try

    End Sub

#End Region

End Class
