Module LibraryFunzioniTraLivelli
    ''' <summary>
    ''' Copies the partition's orientation and location onto every component; a partition with no
    ''' list is skipped.
    ''' </summary>
    Public Sub Aggiona_Orintazione_Divisorio(ByVal EdiviM As EDivisorio)
        If EdiviM.VettoreComponenti Is Nothing Then Exit Sub

        For I As Integer = 0 To EdiviM.VettoreComponenti.Count - 1 Step 1
            Dim EcompM As EComponente = EdiviM.VettoreComponenti.Item(I)
            EcompM.Orientazione = EdiviM.IDivisorio.Id_orientazione
            EcompM.Localizzazione = EdiviM.IDivisorio.localizz
            ' Each item is written back so the change holds even when Item returns a copy.
            EdiviM.VettoreComponenti.Item(I) = EcompM
        Next
    End Sub
End Module
