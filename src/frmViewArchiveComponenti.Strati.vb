' Edits the ordered material layers of the component selected in the Pareti or PorteFinestre
' binding source, with gSelCatComp or the caller choosing which pair of binding sources is used.
' Each layer row carries an ID and a POSIZIONE that gives its order. Moving a layer swaps
' POSIZIONE with its neighbour, and deleting one renumbers the rows after it, so the numbering
' stays contiguous. Thickness edits recompute RESISTENZA and TRASMITTANZA. After each change the
' component row is either flagged in COERENZA_MAT or passed by index to coerenzaPareti or
' coerenzaPorteFinestre. Exceptions are caught and dropped, so a failed step can leave earlier
' edits in place.
Option Strict Off
Option Explicit On

Partial Public Class frmViewArchiveComponenti
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Swaps the current layer with the layer whose POSIZIONE is one higher. For example, if the
    ''' current layer is at 2 and a layer at 3 exists, they end at 3 and 2. If no layer has the next
    ''' number, nothing changes.
    ''' </summary>
    Private Sub spostaMaterialeVersoEsterno()

        Dim vIDSpostare As Integer
        Dim vIndComponente As Integer
        Dim vIndSpostare As Integer
        Dim vIndSpostarsi As Integer
        Dim vNuovaPosizione As Integer
        Dim vVecchiaPosizione As Integer

        Select Case gSelCatComp

            Case ENUM_SelCatComp.SCC_Parete

                vIndComponente = Me.TbParetiBindingSource.Position

                ' A negative Position means no component row is selected, so there is nothing to
                ' reorder.
                If vIndComponente < 0 Then

                    Exit Sub

                End If

                Try

                    vIndSpostarsi = Me.TcParetiMaterialiBindingSource.Position
                    vVecchiaPosizione = Me.TcParetiMaterialiBindingSource.Item(vIndSpostarsi).Row.Item("POSIZIONE")
                    ' Find returns -1 when the current layer already has the highest POSIZIONE,
                    ' and the method then exits before touching any row.
                    vIndSpostare = Me.TcParetiMaterialiBindingSource.Find("POSIZIONE", vVecchiaPosizione + 1)

                    If vIndSpostare < 0 Then Exit Sub

                    vNuovaPosizione = Me.TcParetiMaterialiBindingSource.Item(vIndSpostare).Row.Item("POSIZIONE")
                    vIDSpostare = Me.TcParetiMaterialiBindingSource.Item(vIndSpostare).Row.Item("ID")

                    Me.TcParetiMaterialiBindingSource.Item(vIndSpostarsi).Row.Item("POSIZIONE") = vNuovaPosizione
                    ' The neighbour is found again by ID because changing POSIZIONE can move rows
                    ' within a sorted view, and the index found earlier may then point at a
                    ' different row.
                    vIndSpostare = Me.TcParetiMaterialiBindingSource.Find("ID", vIDSpostare)
                    Me.TcParetiMaterialiBindingSource.Item(vIndSpostare).Row.Item("POSIZIONE") = vVecchiaPosizione
                    Me.TcParetiMaterialiBindingSource.EndEdit()

                    ' The layer order has changed, so the component is flagged as CDM_NonCoerenti.
                    ' The PorteFinestre branch below repeats this sequence on its own binding
                    ' sources.
                    Me.TbParetiBindingSource.Item(vIndComponente).Row.Item("COERENZA_MAT") = ENUM_CoerenzaDatiMateriali.CDM_NonCoerenti
                    Me.TbParetiBindingSource.EndEdit()

                Catch ex As Exception

                End Try

            Case ENUM_SelCatComp.SCC_PorteFinestre

                vIndComponente = Me.TbPorteFinestreBindingSource.Position

                If vIndComponente < 0 Then

                    Exit Sub

                End If

                Try

                    vIndSpostarsi = Me.TcPorteMaterialiBindingSource.Position
                    vVecchiaPosizione = Me.TcPorteMaterialiBindingSource.Item(vIndSpostarsi).Row.Item("POSIZIONE")
                    vIndSpostare = Me.TcPorteMaterialiBindingSource.Find("POSIZIONE", vVecchiaPosizione + 1)

                    If vIndSpostare < 0 Then Exit Sub

                    vNuovaPosizione = Me.TcPorteMaterialiBindingSource.Item(vIndSpostare).Row.Item("POSIZIONE")
                    vIDSpostare = Me.TcPorteMaterialiBindingSource.Item(vIndSpostare).Row.Item("ID")

                    Me.TcPorteMaterialiBindingSource.Item(vIndSpostarsi).Row.Item("POSIZIONE") = vNuovaPosizione
                    vIndSpostare = Me.TcPorteMaterialiBindingSource.Find("ID", vIDSpostare)
                    Me.TcPorteMaterialiBindingSource.Item(vIndSpostare).Row.Item("POSIZIONE") = vVecchiaPosizione
                    Me.TcPorteMaterialiBindingSource.EndEdit()

                    Me.TbPorteFinestreBindingSource.Item(vIndComponente).Row.Item("COERENZA_MAT") = ENUM_CoerenzaDatiMateriali.CDM_NonCoerenti
                    Me.TbPorteFinestreBindingSource.EndEdit()

                Catch ex As Exception

                End Try

        End Select

    End Sub

   
    ''' <summary>
    ''' Deletes the current layer and shifts every later layer down by one. For example, with
    ''' POSIZIONE 1 to 4, deleting 2 collects the rows at 3 and 4 and renumbers them to 2 and 3.
    ''' </summary>
    Private Sub eliminaMaterialeComponente()

        Dim i As Integer
        Dim vPos As Integer
        Dim vNewPos As Integer
        Dim vDelId() As Integer
        Dim vNumDel As Integer
        Dim indDelete As Integer

        Select Case gSelCatComp

            Case ENUM_SelCatComp.SCC_Parete

                indDelete = Me.TbParetiBindingSource.Position

                If indDelete < 0 Then Exit Sub

                Try

                    i = TcParetiMaterialiBindingSource.Position
                    vPos = Me.TcParetiMaterialiBindingSource.Item(i).Row.Item("POSIZIONE")
                    vNumDel = 0
                    ' The array is created with one slot so it exists before the scan. vNumDel,
                    ' not the array length, counts the IDs actually collected.
                    ReDim Preserve vDelId(vNumDel)


                    For i = 0 To Me.TcParetiMaterialiBindingSource.List.Count - 1

                        vNewPos = Me.TcParetiMaterialiBindingSource.Item(i).Row.Item("POSIZIONE")

                        ' Rows are remembered by ID rather than by index because RemoveCurrent
                        ' shifts the indices of the rows after it.
                        If vNewPos > vPos Then

                            If vNumDel = 0 Then
                                ReDim vDelId(vNumDel)
                            Else
                                ReDim Preserve vDelId(vNumDel)
                            End If

                            vDelId(vNumDel) = Me.TcParetiMaterialiBindingSource.Item(i).Row.Item("ID")
                            vNumDel = vNumDel + 1

                        End If

                    Next

                    Me.TcParetiMaterialiBindingSource.RemoveCurrent()
                    Me.TcParetiMaterialiBindingSource.EndEdit()

                    ' When the deleted layer was the last one, vNumDel is 0 and this loop does not
                    ' run.
                    For i = 0 To vNumDel - 1
                        vPos = Me.TcParetiMaterialiBindingSource.Find("ID", vDelId(i))
                        With Me.TcParetiMaterialiBindingSource.Item(vPos).Row
                            .Item("POSIZIONE") = Me.TcParetiMaterialiBindingSource.Item(vPos).Row.Item("POSIZIONE") - 1
                        End With
                    Next

                    Me.TcParetiMaterialiBindingSource.EndEdit()

                Catch ex As Exception

                End Try

                ' This call sits outside the Try, so it runs even if the deletion or the
                ' renumbering threw an exception.
                Me.coerenzaPareti(indDelete)

            Case ENUM_SelCatComp.SCC_PorteFinestre

                indDelete = Me.TbPorteFinestreBindingSource.Position

                If indDelete < 0 Then Exit Sub


                Try

                    i = TcPorteMaterialiBindingSource.Position
                    vPos = Me.TcPorteMaterialiBindingSource.Item(i).Row.Item("POSIZIONE")
                    vNumDel = 0
                    ReDim Preserve vDelId(vNumDel)


                    For i = 0 To Me.TcPorteMaterialiBindingSource.List.Count - 1

                        vNewPos = Me.TcPorteMaterialiBindingSource.Item(i).Row.Item("POSIZIONE")

                        If vNewPos > vPos Then

                            If vNumDel = 0 Then
                                ReDim vDelId(vNumDel)
                            Else
                                ReDim Preserve vDelId(vNumDel)
                            End If

                            vDelId(vNumDel) = Me.TcPorteMaterialiBindingSource.Item(i).Row.Item("ID")
                            vNumDel = vNumDel + 1

                        End If

                    Next

                    Me.TcPorteMaterialiBindingSource.RemoveCurrent()
                    Me.TcPorteMaterialiBindingSource.EndEdit()

                    For i = 0 To vNumDel - 1
                        vPos = Me.TcPorteMaterialiBindingSource.Find("ID", vDelId(i))
                        With Me.TcPorteMaterialiBindingSource.Item(vPos).Row
                            .Item("POSIZIONE") = Me.TcPorteMaterialiBindingSource.Item(vPos).Row.Item("POSIZIONE") - 1
                        End With

                    Next

                    Me.TcPorteMaterialiBindingSource.EndEdit()

                Catch ex As Exception

                End Try

                Me.coerenzaPorteFinestre(indDelete)

        End Select

    End Sub

    ''' <summary>
    ''' Sets a Pareti layer's thickness and recomputes its resistance and transmittance, then calls
    ''' coerenzaPareti with the component index. indStrato indexes TcParetiMaterialiBindingSource
    ''' directly, so it must be a valid index there.
    ''' </summary>
    Private Sub aggiornaSpessoreStratoPareti(ByVal indStrato As Integer, ByVal indComponente As Integer, ByVal nuovoSpessore As Double)

        Try

            ' Rows with STATO_AGGREGAZIONE of 101 or more keep their thickness and resistance.
            ' TRASMITTANZA is still recomputed below from their existing RESISTENZA.
            If Me.TcParetiMaterialiBindingSource.Item(indStrato).Row.Item("STATO_AGGREGAZIONE") < 101 Then

                Me.TcParetiMaterialiBindingSource.Item(indStrato).Row.Item("SPESSORE") = System.Math.Round(nuovoSpessore, 3)
                ' The unrounded thickness is scaled by 0.01 and divided by LAMBDA, then rounded to
                ' three decimals. For example, thickness 20 with LAMBDA 0.5 gives 0.2 / 0.5 = 0.4,
                ' and TRASMITTANZA then becomes 2.5.
                Me.TcParetiMaterialiBindingSource.Item(indStrato).Row.Item("RESISTENZA") = System.Math.Round((nuovoSpessore * 0.01) / Me.TcParetiMaterialiBindingSource.Item(indStrato).Row.Item("LAMBDA"), 3)

            End If

            ' A RESISTENZA that rounded to 0, such as 0.0004, takes the Else branch instead of
            ' dividing by zero.
            If Me.TcParetiMaterialiBindingSource.Item(indStrato).Row.Item("RESISTENZA") <> 0 Then

                Me.TcParetiMaterialiBindingSource.Item(indStrato).Row.Item("TRASMITTANZA") = System.Math.Round(1 / Me.TcParetiMaterialiBindingSource.Item(indStrato).Row.Item("RESISTENZA"), 3)

            Else

                ' Stores the fixed value 99999 when RESISTENZA is zero.
                Me.TcParetiMaterialiBindingSource.Item(indStrato).Row.Item("TRASMITTANZA") = 99999

            End If

            Me.TcParetiMaterialiBindingSource.EndEdit()

        Catch ex As Exception

        End Try

        Me.coerenzaPareti(indComponente)

    End Sub

    ''' <summary>
    ''' Applies the same update as aggiornaSpessoreStratoPareti to a PorteFinestre layer, then calls
    ''' coerenzaPorteFinestre with the component index.
    ''' </summary>
    Private Sub aggiornaSpessoreStratoPorteFinestre(ByVal indStrato As Integer, ByVal indComponente As Integer, ByVal nuovoSpessore As Double)

        Try

            If Me.TcPorteMaterialiBindingSource.Item(indStrato).Row.Item("STATO_AGGREGAZIONE") < 101 Then

                Me.TcPorteMaterialiBindingSource.Item(indStrato).Row.Item("SPESSORE") = System.Math.Round(nuovoSpessore, 3)
                ' Here the thickness is scaled by 0.001. For example, thickness 20 with LAMBDA 0.5
                ' gives 0.02 / 0.5 = 0.04, and TRASMITTANZA then becomes 25.
                Me.TcPorteMaterialiBindingSource.Item(indStrato).Row.Item("RESISTENZA") = System.Math.Round((nuovoSpessore * 0.001) / Me.TcPorteMaterialiBindingSource.Item(indStrato).Row.Item("LAMBDA"), 3)

            End If


            If Me.TcPorteMaterialiBindingSource.Item(indStrato).Row.Item("RESISTENZA") <> 0 Then

                Me.TcPorteMaterialiBindingSource.Item(indStrato).Row.Item("TRASMITTANZA") = System.Math.Round(1 / Me.TcPorteMaterialiBindingSource.Item(indStrato).Row.Item("RESISTENZA"), 3)

            Else

                Me.TcPorteMaterialiBindingSource.Item(indStrato).Row.Item("TRASMITTANZA") = 99999

            End If

            Me.TcPorteMaterialiBindingSource.EndEdit()

        Catch ex As Exception

        End Try

        ' As in the Pareti variant, this call runs even when the update above failed.
        Me.coerenzaPorteFinestre(indComponente)

    End Sub

End Class
