''' <summary>
''' Edits an archive of rows with a name, a FATTOREG value and a SALVATAGGIO status in a data grid
''' that is bound through TbFattoreGBindingSource and loaded and saved by TbFattoreGTableAdapter.
''' The toolbar buttons add, copy, cut, paste and delete rows, and each of them works on the binding
''' source's current Position. Every save path ends in archivioSalvaDefault, which writes pending
''' changes and reloads the table. Closing the form runs it too. Export passes the current row's
''' value to the linked components form, so connettiFormEsterni must be called before export is
''' used.
''' </summary>
Public Class frmViewArchiveFattoreG

    ''' <summary>
    ''' Set only by connettiFormEsterni and read by archivioEsportaItem.
    ''' </summary>
    Private formComponenti As frmViewArchiveComponenti

    ''' <summary>
    ''' Stored as integers in the SALVATAGGIO column. Saves keep TSI_Arch_Default as it is and turn
    ''' any other status into TSI_Arch_User. Edits, new rows and pasted rows are marked
    ''' TSI_Temp_Save.
    ''' </summary>
    Private Enum ENUM_TipoSalvataggioItem
        TSI_Arch_Default = 1
        TSI_Arch_User = 2
        TSI_Temp_No_Save = 3
        TSI_Temp_Save = 4
    End Enum

    ''' <summary>
    ''' Mirrors the three columns of one row and is used to move values between a row and
    ''' copy/paste.
    ''' </summary>
    Private Structure STR_DatiFattoreG
        Dim NOME As String

        Dim FATTOREG As Double

        Dim SALVATAGGIO As ENUM_TipoSalvataggioItem
    End Structure

    'Contiene selezione a partire dalla tabella
    Private gItemCopiato As STR_DatiFattoreG

    Private Sub frmViewArchiveFattoreG_FormClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosed
        archivioSalvaDefault()
    End Sub

    Private Sub frmViewArchiveFattoreG_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TbFattoreGTableAdapter.Fill(Me.BdsFattoreG.tbFattoreG)

    End Sub

    Public Sub connettiFormEsterni(ByRef formComponentiIn As frmViewArchiveComponenti)
        formComponenti = formComponentiIn
    End Sub

    Private Sub tsbArchivioNuovoOggetto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbArchivioNuovoOggetto.Click
        archivioNuovoItem()
    End Sub

    Private Sub tsbArchivioSalvaOggetto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbArchivioSalvaOggetto.Click
        archivioSalvaSingleItem()
    End Sub

    Private Sub tsbArchivioSalvaTutto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbArchivioSalvaTutto.Click
        archivioSalvaTutto()
    End Sub

    Private Sub tsbArchivioEsporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbArchivioEsporta.Click
        archivioEsportaItem()
    End Sub

    Private Sub tsbModificaCopia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbModificaCopia.Click
        modificaCopiaItem()
    End Sub

    Private Sub tsbModificaTaglia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbModificaTaglia.Click
        modificaCopiaItem()
        modificaEliminaItem()
    End Sub

    Private Sub tsbModificaIncolla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbModificaIncolla.Click
        modificaIncollaItem()
    End Sub

    Private Sub tsbModificaElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbModificaElimina.Click
        modificaEliminaItem()
    End Sub

    ''' <summary>
    ''' Editing any cell marks the current row TSI_Temp_Save. This includes default rows, which the
    ''' next save then promotes to TSI_Arch_User. Failures such as having no current row are
    ''' ignored.
    ''' </summary>
    Private Sub TbFattoreGDataGridView_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TbFattoreGDataGridView.CellEndEdit

        Try
            TbFattoreGBindingSource.List(TbFattoreGBindingSource.Position).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Temp_Save
        Catch ex As Exception
        End Try

    End Sub

    Private Sub tsTextBoxModificaTrova_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsTextBoxModificaTrova.Click

    End Sub

    Private Sub tsTextBoxModificaTrova_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsTextBoxModificaTrova.LostFocus

    End Sub

    Private Sub tsbModificaTrova_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbModificaTrova.Click

    End Sub

    Private Sub archivioNuovoItem()

        Dim NItemG As STR_DatiFattoreG

        ' AddNew moves Position onto the new row, so the values written at Position fill that row.
        TbFattoreGBindingSource.AddNew()
        NItemG = Nothing
        NItemG.NOME = "Nuovo Fattore G"
        NItemG.FATTOREG = 0
        NItemG.SALVATAGGIO = ENUM_TipoSalvataggioItem.TSI_Temp_Save
        itemStructure2bindingSource(NItemG, TbFattoreGBindingSource.Position)

        TbFattoreGBindingSource.EndEdit()
    End Sub

    Private Sub archivioSalvaSingleItem()

        Dim indS As Integer
        Dim sta As ENUM_TipoSalvataggioItem

        ' Clears any filter so the list holds every row before the status is read.
        TbFattoreGBindingSource.RemoveFilter()
        TbFattoreGBindingSource.EndEdit()

        indS = TbFattoreGBindingSource.Position
        sta = TbFattoreGBindingSource.List(indS).Row.Item("SALVATAGGIO")
        ' Only non-default rows change status. For example, a TSI_Temp_Save row becomes
        ' TSI_Arch_User before the database write.
        If sta <> ENUM_TipoSalvataggioItem.TSI_Arch_Default Then
            TbFattoreGBindingSource.List(indS).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_User
            TbFattoreGBindingSource.EndEdit()
        End If

        archivioSalvaDefault()
    End Sub

    Private Sub archivioSalvaTutto()

        Dim sta As ENUM_TipoSalvataggioItem

        TbFattoreGBindingSource.RemoveFilter()
        TbFattoreGBindingSource.EndEdit()

        ' Applies the same status rule to each row in the list.
        For ii As Integer = 0 To TbFattoreGBindingSource.List.Count - 1
            sta = TbFattoreGBindingSource.List(ii).Row.Item("SALVATAGGIO")
            If sta <> ENUM_TipoSalvataggioItem.TSI_Arch_Default Then
                TbFattoreGBindingSource.List(ii).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_User
                TbFattoreGBindingSource.EndEdit()
            End If

        Next

        archivioSalvaDefault()
    End Sub

    ''' <summary>
    ''' ValidaCampoAttivo and EndEdit push any open cell edit into the row first. Without them, the edit in
    ''' progress would be left out of Update.
    ''' </summary>
    Private Sub archivioSalvaDefault()
        ArchivioBindingSource.ValidaCampoAttivo(Me)
        TbFattoreGBindingSource.EndEdit()
        ' Remembers the current index so the grid can return to it after the refill.
        Dim [iS] As Integer = TbFattoreGBindingSource.Position

        'se fa casino con il database, torna non aggiornato (tenta di cancellare lo stesso elemento 2 volte..)
        Dim updatedOk As Boolean = True
        Dim numUpdated As Integer
        Try
            ' Update writes the added, changed and deleted rows and returns how many it wrote. If
            ' it throws, numUpdated stays 0 and the refill is skipped.
            numUpdated = TbFattoreGTableAdapter.Update(BdsFattoreG.tbFattoreG)
        Catch ex As Exception
            updatedOk = False
            MsgBox("Impossibile salvare l'archivio: " & ex.Message, MsgBoxStyle.OkOnly, "Attenzione")
        End Try

        ' Reloads only when something was written. For example, if 2 rows are updated and [iS] is
        ' 4, the table is refilled and Position is set back to 4.
        If numUpdated <> 0 Then
            TbFattoreGTableAdapter.Fill(BdsFattoreG.tbFattoreG)
            TbFattoreGBindingSource.Position = [iS]
        End If

    End Sub

    Private Sub archivioEsportaItem()

        archivioSalvaDefault()

        ' The save runs first, so the value sent is read after pending edits are written.
        Dim fattG As Double = TbFattoreGBindingSource.List(TbFattoreGBindingSource.Position).Row.Item("FATTOREG")

        formComponenti.aggiungiFattoreGFinestra(fattG)

    End Sub

    Private Sub modificaCopiaItem()
        bindigSource2ItemStructure(TbFattoreGBindingSource.Position, gItemCopiato)
    End Sub

    Private Sub modificaIncollaItem()

        ' Nothing has been copied yet, so there is nothing to paste.
        If gItemCopiato.NOME Is Nothing Then Exit Sub

        Dim NItemG As STR_DatiFattoreG

        TbFattoreGBindingSource.AddNew()
        NItemG = Nothing

        ' The whole copied struct is taken and only the status is forced to TSI_Temp_Save. As a
        ' result, a pasted copy of a default row is saved as a user row.
        NItemG = gItemCopiato
        NItemG.SALVATAGGIO = ENUM_TipoSalvataggioItem.TSI_Temp_Save

        itemStructure2bindingSource(NItemG, TbFattoreGBindingSource.Position)

        TbFattoreGBindingSource.EndEdit()
    End Sub

    Private Sub modificaEliminaItem()

        ' Position is -1 when the list is empty.
        If TbFattoreGBindingSource.Position < 0 Then Exit Sub

        ' Default rows are never removed, so cutting one only copies it. For any other row the
        ' archive is saved first. The removal itself reaches the database on the next
        ' archivioSalvaDefault, for example when the form closes.
        If Not TbFattoreGBindingSource.List(TbFattoreGBindingSource.Position).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_Default Then

            archivioSalvaDefault()

            TbFattoreGBindingSource.RemoveCurrent()
        End If

        TbFattoreGBindingSource.EndEdit()
    End Sub

    ''' <summary>
    ''' Reads each column separately, so one failing column does not stop the others. A failing read
    ''' falls back to "Nuovo Fattore G", 0 and TSI_Temp_Save.
    ''' </summary>
    Private Sub bindigSource2ItemStructure(ByVal indSource As Integer, ByRef outStruct As STR_DatiFattoreG)

        Try
            outStruct.NOME = TbFattoreGBindingSource.List(indSource).Row.Item("NOME")
        Catch ex As Exception
            outStruct.NOME = "Nuovo Fattore G"
        End Try

        Try
            outStruct.FATTOREG = TbFattoreGBindingSource.List(indSource).Row.Item("FATTOREG")
        Catch ex As Exception
            outStruct.FATTOREG = 0
        End Try

        Try
            outStruct.SALVATAGGIO = TbFattoreGBindingSource.List(indSource).Row.Item("SALVATAGGIO")
        Catch ex As Exception
            outStruct.SALVATAGGIO = ENUM_TipoSalvataggioItem.TSI_Temp_Save
        End Try

    End Sub

    ''' <summary>
    ''' Has no error handling, so indSource must point at an existing row.
    ''' </summary>
    Private Sub itemStructure2bindingSource(ByVal inStruct As STR_DatiFattoreG, ByVal indSource As Integer)

        TbFattoreGBindingSource.List(indSource).Row.Item("NOME") = inStruct.NOME
        TbFattoreGBindingSource.List(indSource).Row.Item("FATTOREG") = inStruct.FATTOREG
        TbFattoreGBindingSource.List(indSource).Row.Item("SALVATAGGIO") = inStruct.SALVATAGGIO

    End Sub

    Private Sub filtraVisualizzazioneRecord()

    End Sub

End Class
