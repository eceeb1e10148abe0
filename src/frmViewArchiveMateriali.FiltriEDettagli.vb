' Manages the materials archive view: it filters the materials list by the selected category and a
' free-text search, switches the detail panels between category editing and material editing, and
' writes edited values back into bound rows. Data moves through two binding sources:
' TbTipoMaterialiBindingSource supplies the current category, and TbMaterialiBindingSource holds
' the material rows. The shared fields gUltimoControlloSelezionato and gStringaRicercaFreeText
' decide which panel shows and what text is searched. truncateDataArchive must keep its order:
' clear the filter, round every row, commit, save, then reapply the filter through
' filtraVisualizzazioneItem.
Partial Public Class frmViewArchiveMateriali
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Records which list the user last focused; gestioneDettagli compares it only with
    ''' UCS_Categoria, and any other value selects the material panel. UCS_Item is implicitly 2.
    ''' </summary>
    Private Enum ENUM_UltimoControlloSelezionato
        UCS_Categoria = 1
        UCS_Item
    End Enum
    ''' <summary>
    ''' Stored as an integer in the SALVATAGGIO column; only TSI_Arch_Default (1) is tested here,
    ''' where it makes a category or material read-only, and every other value is treated as user
    ''' data.
    ''' </summary>
    Private Enum ENUM_TipoSalvataggioItem
        TSI_Arch_Default = 1
        TSI_Arch_User
        TSI_Temp_No_Save
        TSI_Temp_Save
    End Enum
    ''' <summary>
    ''' Mirrors one material row column for column, including SALVATAGGIO, so
    ''' itemStructure2bindigSource can copy it back in a single pass.
    ''' </summary>
    Private Structure STR_DatiArchivioMateriali_New
        Dim NOME As String
        Dim DESCR As String
        Dim CODICE_UNI As String
        Dim CATEGORIA As String
        Dim STATO_AGGREGAZIONE As Integer
        Dim LAMBDA As Double
        Dim DENSITA As Double
        Dim CALORE_SPECIFICO As Double
        Dim PERMEABILITA As Double
        Dim MAGGIOR As Double
        Dim PVA As Double
        Dim PVU As Double
        Dim DESCRIZIONE_AGG As String
        Dim SALVATAGGIO As ENUM_TipoSalvataggioItem
        Dim RESISTENZA_NC As Double
        Dim SPESSORE_NC As Double
    End Structure
    ''' <summary>
    ''' Has the same fields as the private structure except SALVATAGGIO, so code outside the form
    ''' gets material data without its save mode.
    ''' </summary>
    Public Structure STR_PubDatiArchivioMateriali_New
        Dim NOME As String
        Dim DESCR As String
        Dim CODICE_UNI As String
        Dim CATEGORIA As String
        Dim STATO_AGGREGAZIONE As Integer
        Dim LAMBDA As Double
        Dim DENSITA As Double
        Dim CALORE_SPECIFICO As Double
        Dim PERMEABILITA As Double
        Dim MAGGIOR As Double
        Dim PVA As Double
        Dim PVU As Double
        Dim DESCRIZIONE_AGG As String
        Dim RESISTENZA_NC As Double
        Dim SPESSORE_NC As Double
    End Structure


#Region "Riga corrente, filtri e dettagli"
    ''' <summary>
    ''' indSource is a position in the binding source's list, which is the filtered view, so it must
    ''' be taken from the view under the same filter that is active now. SALVATAGGIO is written as
    ''' the enum's integer value.
    ''' </summary>
    Private Sub itemStructure2bindigSource(ByVal inStruct As STR_DatiArchivioMateriali_New, ByVal indSource As Integer)
        'questa funzione riscrive i dati della struttura nella riga dell'archivio
        With inStruct
            TbMaterialiBindingSource.List(indSource).Row.Item("NOME") = .NOME
            TbMaterialiBindingSource.List(indSource).Row.Item("DESCR") = .DESCR
            TbMaterialiBindingSource.List(indSource).Row.Item("CODICE_UNI") = .CODICE_UNI
            TbMaterialiBindingSource.List(indSource).Row.Item("CATEGORIA") = .CATEGORIA
            TbMaterialiBindingSource.List(indSource).Row.Item("STATO_AGGREGAZIONE") = .STATO_AGGREGAZIONE
            TbMaterialiBindingSource.List(indSource).Row.Item("LAMBDA") = .LAMBDA
            TbMaterialiBindingSource.List(indSource).Row.Item("DENSITA") = .DENSITA
            TbMaterialiBindingSource.List(indSource).Row.Item("CALORE_SPECIFICO") = .CALORE_SPECIFICO
            TbMaterialiBindingSource.List(indSource).Row.Item("PERMEABILITA") = .PERMEABILITA
            TbMaterialiBindingSource.List(indSource).Row.Item("MAGGIOR") = .MAGGIOR
            TbMaterialiBindingSource.List(indSource).Row.Item("PVA") = .PVA
            TbMaterialiBindingSource.List(indSource).Row.Item("PVU") = .PVU
            TbMaterialiBindingSource.List(indSource).Row.Item("DESCRIZIONE_AGG") = .DESCRIZIONE_AGG
            TbMaterialiBindingSource.List(indSource).Row.Item("SALVATAGGIO") = .SALVATAGGIO
            TbMaterialiBindingSource.List(indSource).Row.Item("RESISTENZA_NC") = .RESISTENZA_NC
            TbMaterialiBindingSource.List(indSource).Row.Item("SPESSORE_NC") = .SPESSORE_NC
        End With
    End Sub
    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted filter literal, and Nothing becomes
    ''' empty text; for example O'Neil becomes O''Neil.
    ''' </summary>
    Private Function escapeFiltro(ByVal valore As String) As String
        Return Replace(If(valore, ""), "'", "''")
    End Function
    Private Sub filtraVisualizzazioneItem()
        Dim mStrFiltro As String
        Dim mTbChiaveMateriali As String
        Dim mCurrentChiavePrimariaCategoria As DataRowView = TbTipoMaterialiBindingSource.Current

        ' With no current category the existing filter is left unchanged.
        If Not mCurrentChiavePrimariaCategoria Is Nothing Then
            Try
                ' The first column of the category row is used as the key; if it cannot be
                ' converted to String the key falls back to empty text.
                mTbChiaveMateriali = CStr(mCurrentChiavePrimariaCategoria.Row.ItemArray(0))
            Catch ex As Exception
                mTbChiaveMateriali = ""
            End Try

            Dim mChiave As String = escapeFiltro(mTbChiaveMateriali)
            Dim mRicerca As String = escapeFiltro(gStringaRicercaFreeText)

            ' AND binds tighter than OR in a filter expression, so this reads as three
            ' alternatives, each limited to the category: the name contains the text, the extra
            ' description contains it, or the UNI code equals it exactly. With key X and search
            ' text cls, a row matches if its category is X and it satisfies any one of those three
            ' tests.
            mStrFiltro = " (CATEGORIA = '" & mChiave & "' ) AND ( NOME like '%" & mRicerca & "%' ) OR  (CATEGORIA = '" & _
                         mChiave & "' ) AND ( DESCRIZIONE_AGG like '%" & mRicerca & "%' ) OR  (CATEGORIA = '" & _
                         mChiave & "' ) AND ( CODICE_UNI = '" & mRicerca & "' ) "

            TbMaterialiBindingSource.Filter = mStrFiltro
        End If
    End Sub
    Private Sub gestioneDettagli()
        If gUltimoControlloSelezionato = ENUM_UltimoControlloSelezionato.UCS_Categoria Then
            panDettagliCategoria.Visible = True
            panDettagliItem.Visible = False

            panelDettagliCategoria.Visible = True
            panelDettagliItem.Visible = False

            Try
                ' The category counts as default if any row in the current filtered list has the
                ' default save mode, so one default material is enough to lock the category name.
                If TbMaterialiBindingSource.Find("SALVATAGGIO", ENUM_TipoSalvataggioItem.TSI_Arch_Default) > -1 Then
                    labelPanelCategoria.Text = "Categoria di default"
                    CATEGORIATextBox.ReadOnly = True
                Else
                    labelPanelCategoria.Text = "Categoria utente"
                    CATEGORIATextBox.ReadOnly = False
                End If
            Catch ex As Exception
                ' If the lookup throws, the category is treated as user-editable.
                labelPanelCategoria.Text = "Categoria utente"
                CATEGORIATextBox.ReadOnly = False
            End Try
        Else
            panDettagliCategoria.Visible = False
            panDettagliItem.Visible = True

            panelDettagliCategoria.Visible = False
            panelDettagliItem.Visible = True

            Try
                ' Reads the save mode of the row at the current position; if the list is empty or
                ' the position is invalid, the exception path below leaves every field editable.
                If TbMaterialiBindingSource.List(TbMaterialiBindingSource.Position).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_Default Then
                    labelPanelItem.Text = "Materiale di default"

                    ' Only these nine fields are toggled; other bound fields keep whatever
                    ' ReadOnly state they already had.
                    CODICE_UNITextBox.ReadOnly = True
                    DESCRTextBox.ReadOnly = True
                    DESCRIZIONE_AGGRichTextBox.ReadOnly = True
                    PERMEABILITATextBox.ReadOnly = True
                    CALORE_SPECIFICOTextBox.ReadOnly = True
                    DENSITATextBox.ReadOnly = True
                    LAMBDATextBox.ReadOnly = True
                    STATO_AGGREGAZIONETextBox.ReadOnly = True
                    NOMETextBox.ReadOnly = True
                Else
                    labelPanelItem.Text = "Materiale utente"

                    CODICE_UNITextBox.ReadOnly = False
                    DESCRTextBox.ReadOnly = False
                    DESCRIZIONE_AGGRichTextBox.ReadOnly = False
                    PERMEABILITATextBox.ReadOnly = False
                    CALORE_SPECIFICOTextBox.ReadOnly = False
                    DENSITATextBox.ReadOnly = False
                    LAMBDATextBox.ReadOnly = False
                    STATO_AGGREGAZIONETextBox.ReadOnly = False
                    NOMETextBox.ReadOnly = False
                End If
            Catch ex As Exception
                labelPanelItem.Text = "Materiale utente"

                CODICE_UNITextBox.ReadOnly = False
                DESCRTextBox.ReadOnly = False
                DESCRIZIONE_AGGRichTextBox.ReadOnly = False
                PERMEABILITATextBox.ReadOnly = False
                CALORE_SPECIFICOTextBox.ReadOnly = False
                DENSITATextBox.ReadOnly = False
                LAMBDATextBox.ReadOnly = False
                STATO_AGGREGAZIONETextBox.ReadOnly = False
                NOMETextBox.ReadOnly = False
            End Try
        End If
    End Sub
    Public Sub truncateDataArchive()
        ' The filter is removed so the loop reaches every row, not only the rows visible for the
        ' current category and search.
        TbMaterialiBindingSource.RemoveFilter()
        For i = 0 To TbMaterialiBindingSource.List.Count - 1
            ' Math.Round to three digits uses banker's rounding at exact midpoints; for example,
            ' 0.123456 becomes 0.123 and 2.71828 becomes 2.718. Every column rounded here must
            ' hold a value CDbl can convert.
            TbMaterialiBindingSource.List.Item(i).Row.Item("LAMBDA") = Math.Round(CDbl(TbMaterialiBindingSource.List.Item(i).Row.Item("LAMBDA")), 3)

            TbMaterialiBindingSource.List.Item(i).Row.Item("DENSITA") = Math.Round(CDbl(TbMaterialiBindingSource.List.Item(i).Row.Item("DENSITA")), 3)
            TbMaterialiBindingSource.List.Item(i).Row.Item("CALORE_SPECIFICO") = Math.Round(CDbl(TbMaterialiBindingSource.List.Item(i).Row.Item("CALORE_SPECIFICO")), 3)
            TbMaterialiBindingSource.List.Item(i).Row.Item("PERMEABILITA") = Math.Round(CDbl(TbMaterialiBindingSource.List.Item(i).Row.Item("PERMEABILITA")), 3)
            TbMaterialiBindingSource.List.Item(i).Row.Item("MAGGIOR") = Math.Round(CDbl(TbMaterialiBindingSource.List.Item(i).Row.Item("MAGGIOR")), 3)
            TbMaterialiBindingSource.List.Item(i).Row.Item("PVA") = Math.Round(CDbl(TbMaterialiBindingSource.List.Item(i).Row.Item("PVA")), 3)
            TbMaterialiBindingSource.List.Item(i).Row.Item("PVU") = Math.Round(CDbl(TbMaterialiBindingSource.List.Item(i).Row.Item("PVU")), 3)
            TbMaterialiBindingSource.List.Item(i).Row.Item("RESISTENZA_NC") = Math.Round(CDbl(TbMaterialiBindingSource.List.Item(i).Row.Item("RESISTENZA_NC")), 3)
            TbMaterialiBindingSource.List.Item(i).Row.Item("SPESSORE_NC") = Math.Round(CDbl(TbMaterialiBindingSource.List.Item(i).Row.Item("SPESSORE_NC")), 3)
        Next
        ' Commits the pending edit on the current row before the archive is saved.
        TbMaterialiBindingSource.EndEdit()
        Me.archivioSalvaDefault()
        ' Restores the category and search filter that was cleared at the start.
        Me.filtraVisualizzazioneItem()
    End Sub
#End Region
End Class
