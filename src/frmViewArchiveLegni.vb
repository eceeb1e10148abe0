''' <summary>
''' A Windows Forms editor for the rows of tbLegni in BdsLegni, each holding a name, a transmittance
''' and a save-state code, shown in a grid through TbLegniBindingSource. Toolbar handlers call
''' private routines that add, copy, cut, paste and delete rows, mark rows as user-saved and write
''' the table to the database through archivioSalvaDefault, which also runs when the form closes.
''' The SALVATAGGIO column steers these routines: rows holding TSI_Arch_Default are skipped when
''' saving marks rows and when deleting. A copied row waits in gItemCopiato until pasted, and export
''' hands the current row's values to the form passed in through connettiFormEsterni.
''' </summary>
Public Class frmViewArchiveLegni
    ''' <summary>
    ''' Save-state codes stored as integers in the SALVATAGGIO column and compared directly against
    ''' that column's values.
    ''' </summary>
    Private Enum ENUM_TipoSalvataggioItem As Integer
        TSI_Arch_Default = 1
        TSI_Arch_User = 2
        TSI_Temp_No_Save = 3
        TSI_Temp_Save = 4
    End Enum
    ''' <summary>
    ''' Holds one row's three columns, used to move values between rows for copy and paste.
    ''' </summary>
    Private Structure STR_DatiLegni
        Dim NOME As String
        Dim TRASMITTANZA As Double
        Dim SALVATAGGIO As ENUM_TipoSalvataggioItem
    End Structure
    Private formComponenti As frmViewArchiveComponenti
    ''' <summary>
    ''' Stays empty until the first copy; a NOME of Nothing is what tells paste that nothing has
    ''' been copied yet.
    ''' </summary>
    Private gItemCopiato As STR_DatiLegni

    ''' <summary>
    ''' Every close tries to write pending changes; if the write fails, a message is shown but the
    ''' form still closes.
    ''' </summary>
    Private Sub frmViewArchiveLegni_FormClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosed
        Call archivioSalvaDefault()
    End Sub

    Private Sub frmViewArchiveLegni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TbLegniTableAdapter.Fill(Me.BdsLegni.tbLegni)
    End Sub
    ''' <summary>
    ''' Stores the form that export sends values to, so this must be called before the export button
    ''' is used.
    ''' </summary>
    Public Sub connettiFormEsterni(ByRef formComponentiIn As frmViewArchiveComponenti)
        formComponenti = formComponentiIn
    End Sub
#Region "CONTROLLI DI FORM"


    Private Sub tsbArchivioNuovoOggetto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbArchivioNuovoOggetto.Click
        Call archivioNuovoItem()
    End Sub
    Private Sub tsbArchivioSalvaOggetto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbArchivioSalvaOggetto.Click
        Call archivioSalvaSingleItem()
    End Sub
    Private Sub tsbArchivioSalvaTutto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbArchivioSalvaTutto.Click
        Call archivioSalvaTutto()
    End Sub
    Private Sub tsbArchivioEsporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbArchivioEsporta.Click
        Call archivioEsportaItem()

    End Sub
    Private Sub tsbModificaCopia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbModificaCopia.Click
        Call modificaCopiaItem()
    End Sub
    ''' <summary>
    ''' Cut copies first, so a TSI_Arch_Default row ends up in gItemCopiato even though delete then
    ''' leaves it in place.
    ''' </summary>
    Private Sub tsbModificaTaglia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbModificaTaglia.Click
        Call modificaCopiaItem()
        Call modificaEliminaItem()

    End Sub
    Private Sub tsbModificaIncolla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbModificaIncolla.Click
        Call modificaIncollaItem()
    End Sub
    Private Sub tsbModificaElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbModificaElimina.Click
        Call modificaEliminaItem()
    End Sub

    ''' <summary>
    ''' Any finished cell edit marks the current row TSI_Temp_Save; errors such as having no current
    ''' row are silently ignored.
    ''' </summary>
    Private Sub TbLegniDataGridView_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TbLegniDataGridView.CellEndEdit
        Try
            TbLegniBindingSource.List(TbLegniBindingSource.Position).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Temp_Save
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub tsTextBoxModificaTrova_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsTextBoxModificaTrova.Click
    End Sub
    Private Sub tsTextBoxModificaTrova_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsTextBoxModificaTrova.LostFocus
    End Sub
    Private Sub tsbModificaTrova_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbModificaTrova.Click
    End Sub

#End Region
#Region "MENU_NUOVO"
    ''' <summary>
    ''' AddNew moves Position to the new row, so the defaults land on it; EndEdit commits it to the
    ''' table, but not to the database until a save.
    ''' </summary>
    Private Sub archivioNuovoItem()
        With Me.TbLegniBindingSource
            .AddNew()
            Dim itemStruct As STR_DatiLegni
            itemStruct = Nothing
            itemStruct.NOME = "Nuovo Telaio"
            itemStruct.TRASMITTANZA = 0.0
            itemStruct.SALVATAGGIO = ENUM_TipoSalvataggioItem.TSI_Temp_Save
            Call itemStructure2bindingSource(itemStruct, .Position)
            TbLegniBindingSource.EndEdit()
        End With
    End Sub
#End Region
#Region "MENU_ARCHIVIO"


    ''' <summary>
    ''' Rows other than TSI_Arch_Default become TSI_Arch_User, e.g. a row holding 4 becomes 2 while
    ''' one holding 1 stays 1; the database write follows.
    ''' </summary>
    Private Sub archivioSalvaSingleItem()
        TbLegniBindingSource.RemoveFilter()
        TbLegniBindingSource.EndEdit()
        With Me.TbLegniBindingSource
            Dim ind As Integer = .Position
            Dim res As ENUM_TipoSalvataggioItem
            res = .List(ind).Row.Item("SALVATAGGIO")
            Select Case res
                Case ENUM_TipoSalvataggioItem.TSI_Arch_Default
                    Exit Select
                Case Else
                    .List(ind).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_User
                    TbLegniBindingSource.EndEdit()


            End Select
        End With
        archivioSalvaDefault()
    End Sub
    ''' <summary>
    ''' Same marking as the single-item save, applied to every row in the list before a single
    ''' database write.
    ''' </summary>
    Private Sub archivioSalvaTutto()
        TbLegniBindingSource.RemoveFilter()
        TbLegniBindingSource.EndEdit()
        With Me.TbLegniBindingSource
            Dim res As ENUM_TipoSalvataggioItem
            For ind As Integer = 0 To .List.Count - 1
                res = .List(ind).Row.Item("SALVATAGGIO")
                Select Case res
                    Case ENUM_TipoSalvataggioItem.TSI_Arch_Default
                        Exit Select
                    Case Else
                        .List(ind).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_User
                        TbLegniBindingSource.EndEdit()


                End Select
            Next
        End With
        archivioSalvaDefault()
    End Sub
    ''' <summary>
    ''' Update returns the number of rows written; only a nonzero count reloads the table and puts
    ''' Position back at the same index, which may now hold a different row.
    ''' </summary>
    Private Sub archivioSalvaDefault()
        ArchivioBindingSource.ValidaCampoAttivo(Me)
        TbLegniBindingSource.EndEdit()
        With Me.TbLegniBindingSource
            Dim ind As Integer = .Position
            Dim ret As Boolean = True
            Dim result As Integer
            Try
                result = Me.TbLegniTableAdapter.Update(Me.BdsLegni.tbLegni)
            Catch ex As Exception
                ret = False
                MsgBox("Impossibile salvare l'archivio: " & ex.Message, MsgBoxStyle.OkOnly, "Attenzione")
            End Try
            ' If Update threw, result is still 0, so the table is not reloaded and the unsaved
            ' edits stay in memory.
            If result <> 0 Then
                Me.TbLegniTableAdapter.Fill(Me.BdsLegni.tbLegni)
                .Position = ind
            End If
        End With
    End Sub
    ''' <summary>
    ''' Saves before reading, so the values sent are those of the current row after any reload and
    ''' position restore.
    ''' </summary>
    Private Sub archivioEsportaItem()
        archivioSalvaDefault()
        With Me.TbLegniBindingSource
            Dim dblTrasmittanza As Double
            Dim strNOME As String
            dblTrasmittanza = .List(.Position).Row.Item("TRASMITTANZA")
            strNOME = .List(.Position).Row.Item("NOME")
            formComponenti.aggiungiTelaioFinestra(dblTrasmittanza, strNOME)


        End With

    End Sub
#End Region
#Region "MENU_MODIFICA"
    ''' <summary>
    ''' Reads the current row into gItemCopiato; any column that cannot be read takes its default
    ''' instead.
    ''' </summary>
    Private Sub modificaCopiaItem()
        Call bindigSource2ItemStructure(TbLegniBindingSource.Position, gItemCopiato)
    End Sub
    ''' <summary>
    ''' The pasted row always gets TSI_Temp_Save, so pasting a TSI_Arch_Default row yields a copy
    ''' that saving will mark and delete can remove.
    ''' </summary>
    Private Sub modificaIncollaItem()
        If gItemCopiato.NOME Is Nothing Then Exit Sub
        With Me.TbLegniBindingSource
            .AddNew()
            Dim itemStruct As STR_DatiLegni = Nothing
            itemStruct = gItemCopiato
            itemStruct.SALVATAGGIO = ENUM_TipoSalvataggioItem.TSI_Temp_Save
            Call itemStructure2bindingSource(itemStruct, .Position)
            TbLegniBindingSource.EndEdit()
        End With
    End Sub
    ''' <summary>
    ''' Position is -1 when the list is empty, which ends the routine early.
    ''' </summary>
    Private Sub modificaEliminaItem()
        With Me.TbLegniBindingSource
            Dim ind As Integer = .Position
            If (ind < 0) Then
                Exit Sub
            End If
            ' The save runs before RemoveCurrent; because it restores the same index after
            ' reloading, the removal targets the row at that index, and it reaches the database
            ' only on a later save.
            If Not .List(ind).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_Default Then
                Call archivioSalvaDefault()
                TbLegniBindingSource.RemoveCurrent()
            End If
        End With
        TbLegniBindingSource.EndEdit()
    End Sub
#End Region
#Region "FUNZIONI_PRIVATE"
    ''' <summary>
    ''' indSource must be a valid list index; the values go straight into the underlying row.
    ''' </summary>
    Private Sub itemStructure2bindingSource(ByVal inStruct As STR_DatiLegni, ByVal indSource As Integer)
        With Me.TbLegniBindingSource.List(indSource).Row
            .Item("NOME") = inStruct.NOME
            .Item("TRASMITTANZA") = inStruct.TRASMITTANZA
            .Item("SALVATAGGIO") = inStruct.SALVATAGGIO
        End With
    End Sub
    ''' <summary>
    ''' Each column is read in its own Try, so one failed read (a bad index or an unconvertible
    ''' value) falls back to a default for that column alone.
    ''' </summary>
    Private Sub bindigSource2ItemStructure(ByVal indSource As Integer, ByRef outStruct As STR_DatiLegni)
        Try
            outStruct.NOME = Me.TbLegniBindingSource.List(indSource).Row.Item("NOME")
        Catch ex As Exception
            outStruct.NOME = "Nuovo Telaio"
        End Try
        Try
            outStruct.TRASMITTANZA = Me.TbLegniBindingSource.List(indSource).Row.Item("TRASMITTANZA")
        Catch ex As Exception
            outStruct.TRASMITTANZA = 0.0
        End Try
        Try
            outStruct.SALVATAGGIO = Me.TbLegniBindingSource.List(indSource).Row.Item("SALVATAGGIO")
        Catch ex As Exception
            outStruct.SALVATAGGIO = ENUM_TipoSalvataggioItem.TSI_Temp_Save
        End Try

    End Sub
    Private Sub filtraVisualizzazioneRecord()
    End Sub
#End Region

End Class
