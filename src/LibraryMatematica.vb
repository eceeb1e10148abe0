''' <summary>
''' Gives plain numeric formulas for surfaces, resistance and conductance, angles, window frame and
''' glass, and daily volume, working on numbers kept as strings or in FormMain controls. Each
''' routine parses its inputs, treating text that won't convert as 0, then computes. It writes
''' results back through the format string returned by Mes(412), or through Mes(413) for some parsed
''' inputs. The window helpers are private and are called only by Calcola_Finestra. Vettore_Alfa is
''' shared state, read only by CalcolaVolumeGiornaliero.
''' </summary>
Module LibraryMatematica

    ''' <summary>
    ''' Coefficient table indexed by the ComboBox44 selection in CalcolaVolumeGiornaliero; element 1
    ''' is also the multiplier in its power-law branch.
    ''' </summary>
    Dim Vettore_Alfa As Double() = New Double() {2, 6, 1.3}

    ''' <summary>
    ''' Fills in X*Y = SupXY in place; all three ByRef strings are rewritten with the Mes(412)
    ''' format, even when nothing was computed (Prior outside 1 to 3).
    ''' </summary>
    Sub CalcoloSuperficie(ByRef X As String, ByRef Y As String, ByRef SupXY As String, ByVal Prior As Byte)
        Dim r, r1 As String
        Dim t As Double = 0
        Dim AX, AY, ASUP As Double
        Try
            ' Assigning the trimmed string to a Double converts implicitly; text that can't
            ' convert throws, and the catch turns it into 0.
            AX = Trim(X)
        Catch Err1 As Exception
            AX = 0
        End Try
        Try
            AY = Trim(Y)
        Catch Err2 As Exception
            AY = 0
        End Try
        Try
            ASUP = Trim(SupXY)
        Catch Err3 As Exception
            ASUP = 0
        End Try
        Select Case Prior

            ' Priorities 1 and 2 both give SupXY = X*Y, or 0 when either side is 0; they differ
            ' only in which zero test runs first.
            Case 1 'Primo caso X*Y =Sup

                If AX = 0 Then

                    ASUP = 0

                Else

                    If AY <> 0 Then
                        ASUP = AY * AX
                    Else
                        ASUP = 0
                    End If

                End If

            Case 2

                If AY = 0 Then

                    ASUP = 0

                Else

                    If AX <> 0 Then
                        ASUP = AY * AX
                    Else
                        ASUP = 0
                    End If

                End If

            ' Solves the missing side from the area. Example: SupXY 12, X 3 gives Y 4, overwriting
            ' any Y already present; X is solved only when X is 0 and Y isn't.
            Case 3

                If ASUP <> 0 Then

                    If AX <> 0 Then

                        AY = ASUP / AX

                    ElseIf AX = 0 And AY <> 0 Then

                        AX = ASUP / AY

                    End If

                End If

        End Select
        X = String.Format(Mes(412), AX)
        Y = String.Format(Mes(412), AY)
        r = String.Format(Mes(412), ASUP)
        SupXY = r
    End Sub

    ''' <summary>
    ''' Converts between resistance and conductance as reciprocals; Prior decides which side wins
    ''' when both are filled in, and both strings are rewritten in the Mes(412) format.
    ''' </summary>
    Sub CalcoloConduttanzaResistenza(ByRef Resi As String, ByRef Cond As String, ByVal Prior As Byte)
        Dim ARESI As Double = 0
        Dim ACOND As Double = 0
        Dim RIS, CON As Double
        Try
            RIS = Trim(Resi)
        Catch Err2 As Exception
            RIS = 0
        End Try
        Try
            CON = Trim(Cond)
        Catch Err1 As Exception
            CON = 0
        End Try
        Select Case Prior

            Case 1  ' CONDUTTANZA/RESISTENZA
                If RIS <> 0 And CON = 0 Then

                    Try
                        ARESI = 1 / RIS
                    Catch Err1 As Exception
                        ARESI = 0
                    End Try
                    CON = ARESI
                ElseIf RIS <> 0 And CON <> 0 Then

                    Try
                        ARESI = 1 / RIS
                        ACOND = RIS
                    Catch Err2 As Exception
                        ARESI = 0
                        Try
                            ACOND = 1 / CON
                        Catch Err10 As Exception
                            ACOND = 0
                        End Try
                    End Try
                    RIS = ACOND
                    CON = ARESI
                ElseIf RIS = 0 And CON <> 0 Then
                    Try
                        ARESI = 1 / CON
                    Catch Err4 As Exception
                        ARESI = 0
                    End Try
                    RIS = ARESI

                Else

                    RIS = 0
                    CON = 0

                End If

            Case 2 'RESISTENZA/CONDUTTANZA / TRASMITTANZA
                If RIS <> 0 And CON = 0 Then

                    Try
                        ARESI = 1 / RIS
                    Catch Err5 As Exception
                        ARESI = 0
                    End Try
                    CON = ARESI

                ElseIf RIS <> 0 And CON <> 0 Then

                    Try
                        ARESI = 1 / CON
                        ACOND = CON
                    Catch Err7 As Exception
                        ARESI = 0
                        Try
                            ACOND = 1 / RIS
                        Catch Err10 As Exception
                            ACOND = 0
                        End Try
                    End Try
                    RIS = ARESI
                    CON = ACOND
                ElseIf RIS = 0 And CON <> 0 Then
                    Try
                        ARESI = 1 / CON
                    Catch Err7 As Exception
                        ARESI = 0
                    End Try
                    RIS = ARESI
                Else
                    RIS = 0
                    CON = 0
                End If

        End Select
        Resi = String.Format(Mes(412), RIS)
        Cond = String.Format(Mes(412), CON)

    End Sub

    ''' <summary>
    ''' Returns an angle in degrees from Atan2, with the opposite side first and Z as the adjacent
    ''' side.
    ''' </summary>
    Sub CalcoloAngolo(ByRef X As String, Optional ByRef Y As String = "0", Optional ByRef Z As String = "0", Optional ByRef Angolo As String = "", Optional ByVal Prior As Byte = 0)
        Dim kk As Double = 0
        Dim AX, AY, AZ As Double
        Try
            AX = Trim(X)
        Catch Err1 As Exception
            AX = 0
        End Try
        Try
            AY = Trim(Y)
        Catch Err2 As Exception
            AY = 0
        End Try
        Try
            AZ = Trim(Z)
        Catch Err3 As Exception
            AZ = 0
        End Try

        Select Case Prior
            Case 1
                ' Prior 1 uses the difference Y-X as the opposite side; when Y < X it returns 0
                ' and skips the conversion.
                If AY < AX Then
                    Angolo = String.Format(Mes(412), 0)
                    Exit Sub
                Else
                    kk = Math.Atan2(AY - AX, AZ)
                End If
            Case 2
                ' Example: X 1, Z 1 gives Atan2 = pi/4, so 45 degrees; an unknown Prior leaves kk
                ' at 0.
                kk = Math.Atan2(AX, AZ)
            Case 3
                kk = Math.Atan2(AX, AZ)
        End Select
        kk = 180 * kk / Math.PI
        Angolo = String.Format(Mes(412), kk)
    End Sub

    ''' <summary>
    ''' Cond is always derived as 1/Resi; its incoming value is parsed but overwritten on every
    ''' path, and a zero or unparsable Resi zeroes both.
    ''' </summary>
    Sub CalcoloTrasmittanza(ByRef Resi As String, ByRef Cond As String)
        Dim ARESI As Double = 0
        Dim RIS, CON As Double
        Try
            RIS = Trim(Resi)
        Catch Err1 As Exception
            RIS = 0
        End Try

        Try
            CON = Trim(Cond)
        Catch Err2 As Exception
            CON = 0
        End Try

        If RIS <> 0 Then
            Try
                ARESI = 1 / RIS
            Catch Err3 As Exception
                ARESI = 0
            End Try
            CON = ARESI
        Else
            RIS = 0
            CON = 0
        End If
        Resi = String.Format(Mes(412), RIS)
        Cond = String.Format(Mes(412), CON)

    End Sub

    ''' <summary>
    ''' Result = 2*(L - Llg*(N+1)) + 2*N*(H - 2*Llg). Example: L 2, H 1, Llg 0.1, N 1 gives 3.6 +
    ''' 1.6 = 5.2.
    ''' </summary>
    Private Function Calcolo_Perimetro(ByVal L As Double, ByVal H As Double, ByVal Llg As Double, ByVal N As Double) As Double
        Dim PERIM, PERV, PERT As Double

        PERV = Llg * (N + 1) 'Ingombri verticali 
        PERT = L - PERV 'Somma ingombri verticali 

        PERT = PERT * 2

        PERV = H - (2 * Llg) 'Ingombri orizzontali
        PERV = PERV * 2 * N
        PERIM = PERV + PERT
        Calcolo_Perimetro = PERIM

    End Function

    ''' <summary>
    ''' Frame area = 2*Llg*L + (H - 2*Llg)*Llg*(N+1), clamped to 0..L*H. The example above gives 0.4
    ''' + 0.16 = 0.56.
    ''' </summary>
    Private Function Calcolo_Superfice_telaio(ByVal L As Double, ByVal H As Double, ByVal Llg As Double, ByVal N As Double) As Double
        Dim Sup, suv, suh As Double
        Dim std As Double

        Sup = L * H
        If Sup < 0 Then Sup = 0
        suv = 2 * Llg * L
        std = 2 * Llg 'Ingombri orizzontali
        std = H - std
        suh = std * Llg * (N + 1)
        suv = suv + suh
        If suv > Sup Then suv = Sup
        If suv < 0 Then suv = 0

        Calcolo_Superfice_telaio = suv
    End Function

    ''' <summary>
    ''' Glass area is the total L*H minus the frame, with the frame capped at the total and the
    ''' result floored at 0. The example above gives 2 - 0.56 = 1.44.
    ''' </summary>
    Private Function Calcolo_Superfice_vetro(ByVal L As Double, ByVal H As Double, ByVal Sup_tel As Double) As Double
        Dim Sup, supv As Double


        Sup = L * H
        If Sup < 0 Then Sup = 0

        If Sup_tel > Sup Then Sup_tel = Sup
        supv = Sup - Sup_tel
        If supv < 0 Then supv = 0
        Calcolo_Superfice_vetro = supv

    End Function

    ''' <summary>
    ''' When CheckBox11 is checked, derives total, frame, glass and perimeter from the width,
    ''' height, frame thickness and count; otherwise the total is just glass plus frame as typed.
    ''' </summary>
    Sub Calcola_Finestra(ByRef Myfr As FormMain)
        Dim W, H, LG, SUP, SUP_TEL, SUP_VETRO, PER, N As Double

        If Myfr.CheckBox11.CheckState = CheckState.Checked Then
            Try
                H = CDbl(String.Format(Mes(413), CDbl(Myfr.TextBox13.Text)))
            Catch
                H = 0
            End Try
            Try
                W = CDbl(String.Format(Mes(413), CDbl(Myfr.TextBox12.Text)))
            Catch
                W = 0
            End Try

            Try
                ' The thickness is entered in hundredths of the width and height unit, hence the
                ' division by 100.
                LG = CDbl(String.Format(Mes(413), CDbl(Myfr.TextBox141.Text))) / 100
            Catch
                LG = 0
            End Try

            Try
                N = CDbl(String.Format(Mes(413), CDbl(Myfr.TextBox143.Text)))
            Catch
                N = 0
            End Try

            SUP = W * H


            SUP_VETRO = 0
            SUP_TEL = 0
            ' A frame wider than half the height, or than one of the N+1 width slots, leaves no
            ' glass, so the whole area counts as frame.
            If (LG > H / 2) Or (LG > W / (N + 1)) Then
                PER = 0
                SUP_VETRO = 0
                SUP_TEL = W * H
            Else
                SUP_TEL = Calcolo_Superfice_telaio(W, H, LG, N)
                PER = Calcolo_Perimetro(W, H, LG, N)
                SUP_VETRO = Calcolo_Superfice_vetro(W, H, SUP_TEL)
            End If

            ' Rounds through the display format before the consistency checks, so the clamps
            ' compare values as they will appear.
            SUP_TEL = CDbl(String.Format(Mes(412), SUP_TEL))
            PER = CDbl(String.Format(Mes(412), PER))
            SUP_VETRO = CDbl(String.Format(Mes(412), SUP_VETRO))
            SUP = CDbl(String.Format(Mes(412), SUP))


            If SUP_VETRO <= 0 Then PER = 0

            If (SUP_TEL > SUP) Then SUP_TEL = SUP
            ' Keeps frame + glass equal to at most the displayed total, trimming the frame rather
            ' than the glass.
            If (SUP_TEL + SUP_VETRO > SUP) Then SUP_TEL = SUP - SUP_VETRO

            Myfr.TextBox11.Text = String.Format(Mes(412), SUP) ' superficie 

            Myfr.TextBox123.Text = String.Format(Mes(412), PER) ' perimetro
            Myfr.TextBox102.Text = String.Format(Mes(412), SUP_TEL) 'supeficie telaio 
            Myfr.TextBox122.Text = String.Format(Mes(412), SUP_VETRO) ' superficie vetro

        Else
            Try
                SUP_VETRO = CDbl(String.Format(Mes(412), CDbl(Myfr.TextBox122.Text))) 'superficie vetro
            Catch
                SUP_VETRO = 0
            End Try
            Try
                SUP_TEL = CDbl(String.Format(Mes(412), CDbl(Myfr.TextBox102.Text))) 'superficie telaio
            Catch
                SUP_TEL = 0
            End Try
            SUP = SUP_VETRO + SUP_TEL 'superficie calcolata
            Myfr.TextBox11.Text = String.Format(Mes(412), SUP) ' superficie 
        End If

    End Sub

    ''' <summary>
    ''' Daily volume = alfa * mean volume, where alfa depends on the ComboBox44 choice; alfa and the
    ''' result are written back to TextBox155 and TextBox149.
    ''' </summary>
    Sub CalcolaVolumeGiornaliero(ByRef Myfr As FormMain)
        Dim alfa, Vol, Vol_gg, gs As Double
        Dim flagscelta As Integer
        alfa = 0 : Vol = 0 : Vol_gg = 0
        'CALCOLO VALORE PESATO DI GS 
        Try
            Vol = CDbl(String.Format(Mes(413), CDbl(Myfr.TextBox156.Text))) 'Volume medio giornaliero
        Catch
            Vol = 0
            Myfr.TextBox156.Text = String.Format(Mes(412), 0)
        End Try
        Try
            flagscelta = Myfr.ComboBox44.SelectedIndex
        Catch
            flagscelta = 0
            Myfr.ComboBox44.SelectedIndex = 0
        End Try

        Select Case flagscelta
            Case 1
                If Vol > 0 Then
                    ' Power law: with Vol 1, alfa = Vettore_Alfa(1) * 1; alfa falls as Vol grows.
                    alfa = Vettore_Alfa(1) * (Vol ^ -0.28)
                Else
                    alfa = 0
                End If
                Myfr.TextBox155.Text = String.Format(Mes(412), alfa)
            Case 0, 2
                ' Example: index 0 with Vol 100 gives alfa 2 and a daily volume of 200.
                alfa = Vettore_Alfa(flagscelta)
                Myfr.TextBox155.Text = String.Format(Mes(412), alfa)
            ' Any other index, including -1 when nothing is selected, takes alfa as typed in
            ' TextBox155, with a blank treated as 0.
            Case Else
                If Myfr.TextBox155.Text = "" Then Myfr.TextBox155.Text = String.Format(Mes(412), 0)
                alfa = CDbl(String.Format(Mes(412), CDbl(Myfr.TextBox155.Text)))

        End Select
        Vol_gg = alfa * Vol
        Myfr.TextBox149.Text = String.Format(Mes(412), Vol_gg) 'Volume giornaliero
    End Sub
End Module
