' Promotes temporary entries to user-archive entries in five bound tables, then commits them and
' writes them to the database. archivioSalvaTutto rewrites the SALVATAGGIO flag on every row whose
' flag is TSI_Temp_Save, then hands off to archivioSalvaDefault. archivioSalvaDefault can also run
' alone to save without promoting anything. It commits pending edits and drops a trailing row
' whose POSIZIONE cannot be read. It then pushes each table through its table adapter and reloads
' only the tables that changed. All of this works on the binding sources, typed datasets and table
' adapters the form shares.
Partial Public Class frmViewArchiveComponenti
    Inherits System.Windows.Forms.Form

#Region "PROCEDURE PRIVATE"

    Private Sub archivioSalvaTutto()

        Dim i As Integer
        'SCORRE I TIPI DI ARCHIVI/TABELLE E SALVA COME ARCHIVIO UTENTE LE ENTRY TEMPORANEE (SALVATAGGIO UTENTE)

        'PARETI
        For i = 0 To TcParetiMaterialiBindingSource.List.Count - 1
            ' Rows are reached late-bound through the Row property of each list item, so every
            ' item must expose a DataRow. Flags other than TSI_Temp_Save are left as they are.
            If TcParetiMaterialiBindingSource.List(i).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Temp_Save Then
                TcParetiMaterialiBindingSource.List(i).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_User
            End If
        Next i
        'PORTE
        For i = 0 To TcPorteMaterialiBindingSource.List.Count - 1
            If TcPorteMaterialiBindingSource.List(i).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Temp_Save Then
                TcPorteMaterialiBindingSource.List(i).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_User
            End If
        Next i
        'EDIFICIO
        For i = 0 To TbParetiBindingSource.List.Count - 1
            If TbParetiBindingSource.List(i).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Temp_Save Then
                TbParetiBindingSource.List(i).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_User
            End If
        Next i
        For i = 0 To TbPorteFinestreBindingSource.List.Count - 1
            If TbPorteFinestreBindingSource.List(i).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Temp_Save Then
                TbPorteFinestreBindingSource.List(i).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_User
            End If
        Next i
        For i = 0 To TbPontiTermiciBindingSource.List.Count - 1
            If TbPontiTermiciBindingSource.List(i).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Temp_Save Then
                TbPontiTermiciBindingSource.List(i).Row.Item("SALVATAGGIO") = ENUM_TipoSalvataggioItem.TSI_Arch_User
            End If
        Next i
        ' Ending the edit makes the flag change on each source's current row part of its table
        ' before Update runs in archivioSalvaDefault.
        TcParetiMaterialiBindingSource.EndEdit()
        TcPorteMaterialiBindingSource.EndEdit()
        TbParetiBindingSource.EndEdit()
        TbPorteFinestreBindingSource.EndEdit()
        TbPontiTermiciBindingSource.EndEdit()
        archivioSalvaDefault()
    End Sub

    Public Sub archivioRendiCoerente()

    End Sub

    Private Sub archivioSalvaDefault()

        ' ValidaCampoAttivo pushes any value still being typed in a bound control into its source
        ' before the edits are committed.
        ArchivioBindingSource.ValidaCampoAttivo(Me)

        ' Committing here means rows still being edited are counted by Update below, whether or
        ' not the flag loops ran first.
        TcParetiMaterialiBindingSource.EndEdit()
        TcPorteMaterialiBindingSource.EndEdit()
        TbParetiBindingSource.EndEdit()
        TbPorteFinestreBindingSource.EndEdit()
        TbPontiTermiciBindingSource.EndEdit()

        Dim i As Integer
        'IDENTIFICATORE DI AVANZAMENTO PER LE ENTRY DA MODIFICARE
        Dim numeroId As Integer
        i = TcParetiMaterialiBindingSource.List.Count - 1
        If i >= 0 Then
            Try
                ' If POSIZIONE cannot be read as an Integer, the last row is treated as incomplete
                ' and removed. This happens only when it is not the sole row. Example: with 3 rows
                ' and an unreadable last POSIZIONE, i is 2, so row 2 is removed and 2 rows are
                ' saved. With 1 such row, i is 0 and it stays.
                numeroId = TcParetiMaterialiBindingSource.List(i).Row.Item("POSIZIONE")
            Catch ex As Exception
                If i > 0 Then
                    TcParetiMaterialiBindingSource.RemoveAt(i)
                    TcParetiMaterialiBindingSource.EndEdit()
                End If
            End Try
        End If
        i = TcPorteMaterialiBindingSource.List.Count - 1
        If i >= 0 Then
            Try
                ' The same trailing-row check is applied to this source. The other three sources
                ' get no such check.
                numeroId = TcPorteMaterialiBindingSource.List(i).Row.Item("POSIZIONE")
            Catch ex As Exception
                If i > 0 Then
                    TcPorteMaterialiBindingSource.RemoveAt(i)
                    TcPorteMaterialiBindingSource.EndEdit()
                End If
            End Try
        End If

        Dim nParetiMateriali, nPorteMateriali, nPareti, nPorteFinestre, nPontiTermici, posizione As Integer
        Try
            ' Each Update returns the number of rows it wrote. If one throws, the later Updates
            ' are skipped and their counts stay 0, so those tables are not refilled below.
            nParetiMateriali = TcParetiMaterialiTableAdapter.Update(BdsMateriali.tcParetiMateriali)
            nPorteMateriali = TcPorteMaterialiTableAdapter.Update(BdsMateriali.tcPorteMateriali)
            nPareti = TbParetiTableAdapter.Update(BdsPareti.tbPareti)
            nPorteFinestre = TbPorteFinestreTableAdapter.Update(BdsPorteFinestre.tbPorteFinestre)
            nPontiTermici = TbPontiTermiciTableAdapter.Update(BdsPontiTermici.tbPontiTermici)
        Catch ex As Exception
            Dim riuscito As Boolean = False
            MsgBox("Impossibile salvare l'archivio: " & ex.Message, MsgBoxStyle.OkOnly, "Attenzione")
        End Try
        'Recupera indici di lavoro
        If nParetiMateriali <> 0 Then
            ' Only tables where Update wrote at least one row are reloaded. The position is an
            ' index saved before Fill and restored after it, so if the reload reorders rows it may
            ' select a different record.
            posizione = TcParetiMaterialiBindingSource.Position
            TcParetiMaterialiTableAdapter.Fill(BdsMateriali.tcParetiMateriali)
            TcParetiMaterialiBindingSource.Position = posizione
        End If
        If nPorteMateriali <> 0 Then
            posizione = TcPorteMaterialiBindingSource.Position
            TcPorteMaterialiTableAdapter.Fill(BdsMateriali.tcPorteMateriali)
            TcPorteMaterialiBindingSource.Position = posizione
        End If
        If nPareti <> 0 Then
            posizione = TbParetiBindingSource.Position
            TbParetiTableAdapter.Fill(BdsPareti.tbPareti)
            TbParetiBindingSource.Position = posizione
        End If
        If nPorteFinestre <> 0 Then
            posizione = TbPorteFinestreBindingSource.Position
            TbPorteFinestreTableAdapter.Fill(BdsPorteFinestre.tbPorteFinestre)
            TbPorteFinestreBindingSource.Position = posizione
        End If
        If nPontiTermici <> 0 Then
            ' Same reload-and-restore step as above, applied to the last of the five tables.
            posizione = TbPontiTermiciBindingSource.Position
            TbPontiTermiciTableAdapter.Fill(BdsPontiTermici.tbPontiTermici)
            TbPontiTermiciBindingSource.Position = posizione
        End If

    End Sub

#End Region

End Class
