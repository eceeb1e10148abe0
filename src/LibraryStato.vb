''' <summary>
''' Reports whether the shared zone list holds any zone, partition or component, scanning zones and
''' partitions in order and stopping at the first one found.
''' </summary>
Module LibraryStato
    Public Function EsisteDIVISORIO() As Boolean
        ' VettoreZone must exist; a zone whose partition list is Nothing counts as having none.
        For Iz As Integer = 0 To VettoreZone.Count - 1
            Dim TempZona As EZona = VettoreZone.Item(Iz)
            If TempZona.VettoreDivisori Is Nothing Then

            ElseIf TempZona.VettoreDivisori.Count > 0 Then
                Return True
            End If
        Next
        Return False
    End Function

    Public Function EsisteZONA() As Boolean
        ' An empty list reaches the end and yields Boolean's default, False.
        If VettoreZone Is Nothing Then
            Return False
        ElseIf VettoreZone.Count > 0 Then
            Return True
        End If

    End Function

    Public Function EsisteCOMPONENTE() As Boolean
        For Iz As Integer = 0 To VettoreZone.Count - 1
            Dim TempZona As EZona = VettoreZone.Item(Iz)
            If TempZona.VettoreDivisori Is Nothing Then

            Else
                For IDiv As Integer = 0 To TempZona.VettoreDivisori.Count - 1
                    Dim DiviTemp As EDivisorio = TempZona.VettoreDivisori.Item(IDiv)
                    ' A partition whose component list is Nothing is skipped and the scan goes on.
                    If DiviTemp.VettoreComponenti Is Nothing Then

                    ElseIf DiviTemp.VettoreComponenti.Count > 0 Then
                        Return True
                    End If
                Next
            End If
        Next
        Return False
    End Function
End Module
