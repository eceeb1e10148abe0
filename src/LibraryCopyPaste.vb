''' <summary>
''' Copies and pastes zones, partitions and components of the project tree held in VettoreZone.
''' CreaCopia reads the element selected at a given level and stores its name and a serialized deep
''' copy in one of three module-level slots. It empties the other slots first, so only the level
''' copied last can be pasted. The Insert functions append a fresh copy from a slot to the target
''' list, prefix its name with Mes(49), refuse full lists, and call Adegua_Indici to renumber every
''' stored coordinate. DammyNomeZDCE returns the name a paste would give without changing the tree.
''' </summary>
Module LibraryCopyPaste

    ''' <summary>
    ''' Each copy slot keeps the source's tree position, its name and a copy of it taken when it is
    ''' copied, so a paste still has it after the source is deleted or moved.
    ''' </summary>
    Structure CP_Zona
        ''' <summary>
        ''' True once CreaCopia has filled this slot; every CreaCopia call clears it, and for zones
        ''' a successful InsertZONA clears it too.
        ''' </summary>
        Dim ZonaOccupata As Boolean
        Dim CoordSource As StrAlb_Gestore
        Dim NomeZona As String
        Dim Copia As EZona
    End Structure
    Structure CP_Divisorio
        Dim DivisorioOccupato As Boolean
        Dim CoordSource As StrAlb_Gestore
        Dim NomeDivi As String
        Dim Copia As EDivisorio
    End Structure
    Structure CP_Componente
        Dim ComponenteOccupato As Boolean
        Dim CoordSource As StrAlb_Gestore
        Dim NomeComp As String
        Dim Copia As EComponente
    End Structure
    Structure CP_Elemento
        Dim ElementoOccupato As Boolean
        Dim CoordSource As StrAlb_Gestore
        Dim NomeElem As String
    End Structure

    ''' <summary>
    ''' One private slot per level, so a copy lasts from CreaCopia until a later Insert call.
    ''' </summary>
    Private CopyPaste_Z As CP_Zona
    Private CopyPaste_D As CP_Divisorio
    Private CopyPaste_C As CP_Componente
    Private CopyPaste_E As CP_Elemento

    ''' <summary>
    ''' Level 1 copies a zone, 2 a partition and 3 a component; a level-4 call only clears the three
    ''' flags and leaves every slot empty.
    ''' </summary>
    Public Sub CreaCopia(ByVal Coor As StrAlb_Gestore)

        CopyPaste_Z.ZonaOccupata = False
        CopyPaste_D.DivisorioOccupato = False
        CopyPaste_C.ComponenteOccupato = False

        Select Case Coor.LivelloAzione

            Case 1
                ' The zone indices are kept and the partition and component indices are set to 0,
                ' since the copy sits at zone level.
                CopyPaste_Z.CoordSource.Indice_PROGETTO_Albero = Coor.Indice_PROGETTO_Albero
                CopyPaste_Z.CoordSource.Indice_ZONA_Albero = Coor.Indice_ZONA_Albero
                CopyPaste_Z.CoordSource.Indice_DIVISORIO_Albero = 0
                CopyPaste_Z.CoordSource.Indice_COMPONENTE_Albero = 0
                Dim Zona As EZona = VettoreZone.Item(Coor.Indice_ZONA_Albero)
                CopyPaste_Z.NomeZona = Zona.NomeZona
                ' The deep copy is taken now, so edits made to the source after copying do not
                ' change what gets pasted.
                CopyPaste_Z.Copia = CopiaProfonda(Zona)
                ' Set last, so a failing lookup or serialization leaves the slot marked empty.
                CopyPaste_Z.ZonaOccupata = True
                Zona = Nothing
            Case 2
                CopyPaste_D.CoordSource.Indice_PROGETTO_Albero = Coor.Indice_PROGETTO_Albero
                CopyPaste_D.CoordSource.Indice_ZONA_Albero = Coor.Indice_ZONA_Albero
                CopyPaste_D.CoordSource.Indice_DIVISORIO_Albero = Coor.Indice_DIVISORIO_Albero
                CopyPaste_D.CoordSource.Indice_COMPONENTE_Albero = 0
                Dim TempZona As EZona = VettoreZone.Item(Coor.Indice_ZONA_Albero)
                Dim VecDivisori As EDivisorio = TempZona.VettoreDivisori.Item(Coor.Indice_DIVISORIO_Albero)
                CopyPaste_D.NomeDivi = VecDivisori.NomeDivisorio
                CopyPaste_D.Copia = CopiaProfonda(VecDivisori)
                CopyPaste_D.DivisorioOccupato = True
                TempZona = Nothing
                VecDivisori = Nothing
            Case 3
                CopyPaste_C.CoordSource.Indice_PROGETTO_Albero = Coor.Indice_PROGETTO_Albero
                CopyPaste_C.CoordSource.Indice_ZONA_Albero = Coor.Indice_ZONA_Albero
                CopyPaste_C.CoordSource.Indice_DIVISORIO_Albero = Coor.Indice_DIVISORIO_Albero
                CopyPaste_C.CoordSource.Indice_COMPONENTE_Albero = Coor.Indice_COMPONENTE_Albero
                Dim TempZona As EZona = VettoreZone.Item(Coor.Indice_ZONA_Albero)
                Dim VecDivisori As EDivisorio = TempZona.VettoreDivisori.Item(Coor.Indice_DIVISORIO_Albero)
                ' Walks zone, partition and component by the indices in Coor; each must be in
                ' range or ArrayList.Item throws.
                Dim VecComponente As EComponente = VecDivisori.VettoreComponenti.Item(Coor.Indice_COMPONENTE_Albero)
                CopyPaste_C.NomeComp = VecComponente.NomeComponente
                CopyPaste_C.Copia = CopiaProfonda(VecComponente)
                TempZona = Nothing
                VecDivisori = Nothing
                VecComponente = Nothing
                CopyPaste_C.ComponenteOccupato = True

            Case 4

        End Select

    End Sub

    ''' <summary>
    ''' An empty slot returns minus the level: level 2 with no partition copied returns -2 and
    ''' leaves Nome unchanged. Otherwise Nome becomes Mes(49) followed by the stored name and 0 is
    ''' returned.
    ''' </summary>
    Public Function DammyNomeZDCE(ByRef Nome As String, ByVal Level As Integer) As Integer
        Select Case Level
            ' Level 4 and levels outside 1 to 3 return 0 and leave Nome as passed in.
            Case 4

            Case 3
                If CopyPaste_C.ComponenteOccupato = False Then Return -Level
                Nome = Mes(49) & CopyPaste_C.NomeComp
            Case 2
                If CopyPaste_D.DivisorioOccupato = False Then Return -Level
                Nome = Mes(49) & CopyPaste_D.NomeDivi
            Case 1

                If CopyPaste_Z.ZonaOccupata = False Then Return -Level
                Nome = Mes(49) & CopyPaste_Z.NomeZona

        End Select
        Return 0
    End Function

    ''' <summary>
    ''' The pasted component always goes at the end of the target partition's list.
    ''' </summary>
    Public Function InsertCOMPONENTE(ByVal Indice_ZONA_Albero As Integer, ByVal Indice_DIVISORIO_Albero As Integer, ByVal Indice_COMPONENTE_Albero As Integer, ByRef Nome As String) As Integer
        If CopyPaste_C.ComponenteOccupato = False Then
            Return -1
        End If
        ' A fresh deep copy per paste lets the same slot be pasted many times without the pasted
        ' components sharing lists; the slot stays occupied.
        Dim VecComponente As EComponente = CopiaProfonda(CopyPaste_C.Copia)
        Dim TempZona As EZona
        Dim VecDivisori As EDivisorio
        VecComponente.CoordinateComponente.Indice_COMPONENTE_Albero = -1
        VecComponente.CoordinateComponente.Indice_DIVISORIO_Albero = -1
        VecComponente.CoordinateComponente.Indice_ZONA_Albero = -1
        VecComponente.NomeComponente = Mes(49) & CopyPaste_C.NomeComp
        Nome = Mes(49) & CopyPaste_C.NomeComp
        VecComponente.CoordinateComponente.Indice_ZONA_Albero = Indice_ZONA_Albero
        VecComponente.CoordinateComponente.Indice_DIVISORIO_Albero = Indice_DIVISORIO_Albero

        TempZona = VettoreZone(Indice_ZONA_Albero)
        VecDivisori = TempZona.VettoreDivisori.Item(Indice_DIVISORIO_Albero)
        If VecDivisori.VettoreComponenti Is Nothing Then
            VecDivisori.VettoreComponenti = New ArrayList
        ElseIf VecDivisori.VettoreComponenti.Count >= 10 Then
            MsgBox(Mes(308), MsgBoxStyle.OkOnly, Mes(50))
            Exit Function
        End If

        ' With 3 components already present the new one gets index 3, which is the position the
        ' Add below gives it.
        VecComponente.CoordinateComponente.Indice_COMPONENTE_Albero = VecDivisori.VettoreComponenti.Count
        If VecDivisori.VettoreComponenti Is Nothing Then
            VecDivisori.VettoreComponenti = New ArrayList
        End If

        'Allineo l'orientazione
        VecComponente.Orientazione = VecDivisori.IDivisorio.Id_orientazione
        ' Localization also comes from the target partition, so a component pasted elsewhere takes
        ' that partition's values, as Aggiona_Orintazione_Divisorio sets them.
        VecComponente.Localizzazione = VecDivisori.IDivisorio.localizz
        VecDivisori.VettoreComponenti.Add(VecComponente)

        ' When list items are structures, reading them gave copies, so the partition and zone must
        ' be stored back for the change to last.
        TempZona.VettoreDivisori.Item(Indice_DIVISORIO_Albero) = VecDivisori
        ' The zone is stored back only when the partition's side-A zone index is above -1.
        If VecDivisori.CoordinateDivisorioA.Indice_ZONA_Albero > -1 Then
            VettoreZone(VecDivisori.CoordinateDivisorioA.Indice_ZONA_Albero) = TempZona
        End If

        ' Renumbering runs before GSave.Creato_Componente_Nuovo is called.
        Adegua_Indici()
        GSave.Creato_Componente_Nuovo()
        Return 0
    End Function

    Public Function InsertDIVISORIO(ByVal Indice_ZONA_Albero As Integer, ByVal Indice_DIVISORIO_Albero As Integer, ByRef Nome As String) As Integer

        If CopyPaste_D.DivisorioOccupato = False Then
            Return -1
        End If
        Dim VecComponente As EComponente
        Dim VecDivisori As EDivisorio = CopiaProfonda(CopyPaste_D.Copia)
        Dim TempZona As EZona
        With VecDivisori
            ' The copied list is replaced by a new one holding the same components with
            ' coordinates set to -1; a Nothing or empty source gives an empty list, never Nothing.
            Dim Sorgente As ArrayList = .VettoreComponenti
            VecDivisori.VettoreComponenti = New ArrayList
            If Sorgente Is Nothing Then

            ElseIf Sorgente.Count = 0 Then

            Else
                Dim A As Integer
                For A = 0 To Sorgente.Count - 1 Step 1
                    VecComponente = New EComponente(1)
                    VecComponente = Sorgente.Item(A)
                    VecComponente.CoordinateComponente.Indice_COMPONENTE_Albero = -1
                    VecComponente.CoordinateComponente.Indice_DIVISORIO_Albero = -1
                    VecComponente.CoordinateComponente.Indice_ZONA_Albero = -1
                    VecDivisori.VettoreComponenti.Add(VecComponente)
                    VecComponente = Nothing
                Next
            End If
        End With

        With VecDivisori
            VecDivisori.NomeDivisorio = Mes(49) & CopyPaste_D.NomeDivi
            Nome = Mes(49) & CopyPaste_D.NomeDivi
            TempZona = VettoreZone(Indice_ZONA_Albero)
            VecDivisori.CoordinateDivisorioA.Indice_ZONA_Albero = Indice_ZONA_Albero
            ' Side B gets zone -5 and partition -1; Adegua_Indici later rewrites only side A.
            VecDivisori.CoordinateDivisorioB.Indice_ZONA_Albero = -5
            ' Provisional: pasted into a zone with 4 partitions, the new one lands at position 4
            ' and Adegua_Indici sets side A's index to 4 whatever was passed.
            VecDivisori.CoordinateDivisorioA.Indice_DIVISORIO_Albero = Indice_DIVISORIO_Albero
            VecDivisori.CoordinateDivisorioB.Indice_DIVISORIO_Albero = -1
            If TempZona.VettoreDivisori Is Nothing Then
                TempZona.VettoreDivisori = New ArrayList
            ElseIf TempZona.VettoreDivisori.Count >= 10 Then
                MsgBox(Mes(307), MsgBoxStyle.OkOnly, Mes(50))
                Exit Function
            End If
            TempZona.VettoreDivisori.Add(VecDivisori)
            VettoreZone.Item(Indice_ZONA_Albero) = TempZona
            ' DivisorioTemporaneo is set before GSave.Creato_Divisorio_Nuovo runs, and renumbering
            ' comes after it, so during that call the indices are still the ones set above.
            DivisorioTemporaneo = VecDivisori
            GSave.Creato_Divisorio_Nuovo()
            Adegua_Indici()
        End With
        Return 0
    End Function

    ''' <summary>
    ''' Empties the zone slot after pasting, so each copied zone can be pasted once; later calls
    ''' return -1 until CreaCopia copies a zone again.
    ''' </summary>
    Public Function InsertZONA(ByVal Indice_ZONA_Albero As Integer, ByRef Nome As String) As Integer

        If CopyPaste_Z.ZonaOccupata = False Then
            Return -1
        End If
        Dim NewZona As EZona = CopiaProfonda(CopyPaste_Z.Copia)
        NewZona.NomeZona = Mes(49) & CopyPaste_Z.NomeZona
        ' Provisional as well: with 2 zones present the new one lands at index 2, which
        ' Adegua_Indici then sets.
        NewZona.CoorinateZona.Indice_ZONA_Albero = Indice_ZONA_Albero
        Nome = Mes(49) & CopyPaste_Z.NomeZona
        If VettoreZone Is Nothing Then
            VettoreZone = New ArrayList
        ElseIf VettoreZone.Count >= 15 Then
            MsgBox(Mes(306), MsgBoxStyle.OkOnly, Mes(50))
            Exit Function
        End If
        VettoreZone.Add(NewZona)
        GSave.Creata_Zona_Nuova()
        CopyPaste_Z.ZonaOccupata = False
        Adegua_Indici()
    End Function

    ''' <summary>
    ''' A pasted element gets its own lists and arrays, not the source's.
    ''' </summary>
    Private Function CopiaProfonda(ByVal Sorgente As Object) As Object
        Dim Flusso As New IO.MemoryStream
        Dim Formattatore As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
        ' BinaryFormatter writes the whole reachable object graph, so every type in it must be
        ' serializable or Serialize throws.
        Formattatore.Serialize(Flusso, Sorgente)
        ' After Serialize the stream sits at its end; without rewinding, Deserialize would find
        ' nothing to read.
        Flusso.Position = 0
        Return Formattatore.Deserialize(Flusso)
    End Function
End Module
