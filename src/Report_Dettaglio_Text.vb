''' <summary>
''' Writes a fixed-width plain-text report to Report_Temp.txt in the application's startup folder,
''' then opens that file with the desktop. Genera_Report_Dettaglio_Text fills DataTables through the
''' Dammi_* procedures and passes each one, with a title taken from MsR by index, to
''' Inserisci_Tabella_Testo. Inserisci_Tabella_Testo writes the title and then each row as one or
''' more lines. Dammi_Linee builds those lines, giving every column the same width so that a row
''' spans about 180 characters and long cell values wrap onto further lines.
''' </summary>
Module Report_Dettaglio_Text

    Public Sub Genera_Report_Dettaglio_Text()

        Dim Nome_File As String
        Dim sw As IO.StreamWriter

        'Apro il file
        Nome_File = IO.Path.Combine(Application.StartupPath, "Report_Temp.txt")
        ' The StreamWriter(String) constructor overwrites any earlier Report_Temp.txt, and the
        ' writer stays open until the end of the procedure.
        sw = New IO.StreamWriter(Nome_File)

        'Inserisco l'intestazione
        Report_Ufficiale_Text.Inserisci_Intestazione(sw, MsR(0))

        'Inserisco i dati sul report 
        Dim Dati(8) As DataTable
        ' Dati(0) to Dati(8) are written in order under titles MsR(1) to MsR(9); Dati(0) is then
        ' reused for the structure table.
        Dammi_Risultati_Per_Report_Edificio(Dati)
        Dim TitoloAttuale As Integer

        For i As Integer = 0 To 8
            TitoloAttuale = i + 1
            Inserisci_Tabella_Testo(sw, Dati(i), MsR(TitoloAttuale))
            'Inserisco un'interruzione di pagina
            Inserisci_Interruzione_pagina_testo(sw)
        Next
        'Inserisco il dettaglio della struttura
        Dammi_Struttura_Per_Report(Dati(0))
        Inserisci_Tabella_Testo(sw, Dati(0), MsR(10))
        Inserisci_Interruzione_pagina_testo(sw)

        'Gestione delle zone
        Dim NomiZona() As String = Nothing
        Dim i2 As Integer = 0

        ReDim Dati(0)
        ' Dati is reset before each group. The loop below expects two tables per zone name:
        ' Dati(2i) goes under the zone name and Dati(2i+1) under MsR(100).
        Dammi_Zone_Per_Report(Dati, NomiZona)
        Report_Ufficiale_Text.Inserisci_Titolo1(sw, MsR(11))

        i2 = 0
        For i As Integer = 0 To NomiZona.Length - 1
            Inserisci_Tabella_Testo(sw, Dati(i2), NomiZona(i))
            Inserisci_Tabella_Testo(sw, Dati(i2 + 1), MsR(100))
            i2 += 2
        Next
        Inserisci_Interruzione_pagina_testo(sw)

        'Gestione dei divisori
        ReDim NomiZona(0), Dati(0)
        ' Divisors use the same layout of two tables per name, with the second table titled
        ' MsR(101).
        Dammi_divisori_Per_Report(Dati, NomiZona)
        Report_Ufficiale_Text.Inserisci_Titolo1(sw, MsR(12))

        i2 = 0
        For i As Integer = 0 To NomiZona.Length - 1
            Inserisci_Tabella_Testo(sw, Dati(i2), NomiZona(i))
            Inserisci_Tabella_Testo(sw, Dati(i2 + 1), MsR(101))
            i2 += 2
        Next
        Inserisci_Interruzione_pagina_testo(sw)


        'Gestione dei other comp
        ReDim NomiZona(0), Dati(0)
        ' Components use three tables per name, so i2 steps by 3. For the second name, i2 = 3, so
        ' Dati(3), Dati(4) and Dati(5) are written.
        Dammi_Componenti_Per_Report(Dati, NomiZona)
        Report_Ufficiale_Text.Inserisci_Titolo1(sw, MsR(13))

        i2 = 0
        For i As Integer = 0 To NomiZona.Length - 1
            Inserisci_Tabella_Testo(sw, Dati(i2), NomiZona(i))
            Inserisci_Tabella_Testo(sw, Dati(i2 + 1), MsR(30))
            Inserisci_Tabella_Testo(sw, Dati(i2 + 2), MsR(102))
            i2 += 3
        Next


        'Chiudo il documento 
        sw.Close()

        ' The writer is closed before this call so that all buffered text is in the file when it
        ' opens.
        ApriConDesktop(Nome_File)

    End Sub


    ''' <summary>
    ''' A page break in the text output is just two empty lines.
    ''' </summary>
    Private Sub Inserisci_Interruzione_pagina_testo(ByRef sw As IO.StreamWriter)

        sw.WriteLine()
        sw.WriteLine()
    End Sub

    Public Sub Inserisci_Tabella_Testo(ByRef sw As IO.StreamWriter, _
                                        Dati As DataTable, Titolo As String)

        Dim k As Integer
        Dim nr As Integer, nc As Integer
        Dim Linea() As String
        Dim Prev_Cumu As Integer
        Dim Padding As String
        Dim Riga As DataRow
        Dim a() As String

        ' A Nothing or empty table writes nothing, not even its title, so an empty section leaves
        ' no heading.
        If Dati Is Nothing Then Exit Sub
        If Dati.Rows.Count < 1 Then Exit Sub

        Report_Ufficiale_Text.Inserisci_Titolo1(sw, Titolo)

        'Inserisco i dati
        nr = Dati.Rows.Count
        nc = Dati.Columns.Count
        ReDim Linea(0)
        'aggiungo lo spazio di padding per avere un margine sinistro
        Padding = ""
        'Calcolo il padding
        Prev_Cumu = CInt((180 - Dati.Columns.Count) / Dati.Columns.Count)

        ' Padding gets Prev_Cumu+1 spaces, which is each column's width. With 4 columns, Prev_Cumu
        ' = CInt(176/4) = 44, so each column is 45 characters wide and a row is 180 characters.
        For k = 0 To Prev_Cumu
            Padding = Padding & " "
        Next

        ' a is reused for every row and holds one slot per column.
        ReDim a(Dati.Columns.Count - 1)

        For i As Integer = 1 To Dati.Rows.Count
            Riga = Dati.Rows(i - 1)
            For c As Integer = 0 To Dati.Columns.Count - 1
                a(c) = Riga(c).ToString
            Next

            'preparo la previsione
            Linea = Dammi_Linee(a, Prev_Cumu, Padding)

            'aggiungo le linee
            For j As Integer = LBound(Linea) To UBound(Linea)
                sw.WriteLine(Linea(j))
                ' A line of spaces follows every output line, so the table text comes out
                ' double-spaced.
                sw.WriteLine("       ")

            Next
        Next
        'Aggiungo una linea 
        sw.WriteLine()


    End Sub

    ''' <summary>
    ''' Returns the lines for one table row. Each cell value is split into up to 11 segments, and
    ''' line n joins segment n of every cell in column order.
    ''' </summary>
    Private Function Dammi_Linee(ByVal Stri() As String, Lzz As Integer, Padding As String) As String()

        Dim TX As String
        Dim c As Integer, r As Integer

        Dim Rs As New DataTable
        Rs.Rows.Clear()
        Rs.Columns.Clear()
        ' The 11 columns of Rs are segment slots, and Rs has one row per cell. A cell therefore
        ' wraps to at most 11 segments, and any text past the eleventh is not kept.
        For c = 0 To 10
            Rs.Columns.Add("Ast" & Str(c), Type.GetType("System.String"))
        Next
        Dim Riga As DataRow

        'Divido le linee in colonne 
        'aggiungo le righe
        For r = 0 To Stri.Length - 1
            Riga = Rs.NewRow
            Rs.Rows.Add(Riga)
        Next
        Dim Riga_Stringa As String
        Dim Posizione_Ultimo_Spazio As Integer
        Dim Pos_Attuale As Integer
        Dim t1 As String
        Dim T2 As String
        For r = 0 To Stri.Length - 1
            Riga = Rs.Rows(r)
            ' A short cell becomes one segment, padded to Lzz+1 characters. A longer cell is cut
            ' after the last space within the first Lzz characters, or cut at exactly Lzz
            ' characters when that slice has no space.
            If Stri(r).Length > Lzz Then
                Pos_Attuale = 0
                Riga_Stringa = Stri(r)
                c = 0
                Do
                    Riga_Stringa = Mid(Riga_Stringa, 1, Lzz)
                    Posizione_Ultimo_Spazio = Riga_Stringa.LastIndexOf(" ")
                    If Posizione_Ultimo_Spazio = -1 Then
                        Pos_Attuale += Lzz
                        t1 = Mid(Riga_Stringa, 1, Lzz)
                        t1 = t1 & Padding
                        Riga(c) = Mid(t1, 1, Lzz + 1)
                        If Pos_Attuale >= Stri(r).Length Then
                            Exit Do
                        Else
                            T2 = Mid(Stri(r), Pos_Attuale + 1)
                            Riga_Stringa = Trim(T2) & Padding
                        End If
                    Else
                        Pos_Attuale += Posizione_Ultimo_Spazio + 1
                        t1 = Mid(Riga_Stringa, 1, Posizione_Ultimo_Spazio + 1)
                        t1 = t1 & Padding
                        Riga(c) = Mid(t1, 1, Lzz + 1)
                        If Pos_Attuale >= Stri(r).Length Then
                            Exit Do
                        Else
                            T2 = Mid(Stri(r), Pos_Attuale)
                            ' Padding is appended to the trimmed remainder so that the Lzz-wide
                            ' slice taken at the top of the loop always has enough characters.
                            Riga_Stringa = Trim(T2) & Padding
                        End If
                    End If
                    c += 1
                Loop Until c > 10
            Else
                Riga(0) = Mid(Stri(r) & Padding, 1, Lzz + 1)
            End If
        Next
        'Aggiungo le righe 
        Dim Unione(10) As String
        Dim FinalRiga(0) As String

        For c = 0 To 10
            Unione(c) = ""
            For r = 0 To Stri.Length - 1
                Riga = Rs.Rows(r)
                TX = Riga(c).ToString
                ' When a line's first text comes from a later cell, one Padding per earlier cell
                ' is put in front of it to keep the text in its column. For example, if only cell
                ' 2 has a third segment, that line starts with 2×(Lzz+1) spaces.
                If Unione(c) = "" And TX <> "" And r > 0 Then
                    For x As Integer = 0 To (r - 1)
                        Unione(c) = Unione(c) & Padding
                    Next
                End If

                If Unione(c) <> "" Then
                    ' Once a line has started, every cell's segment, even an empty one, is padded
                    ' to Lzz+1 characters so that later cells stay aligned.
                    TX = Mid(Riga(c).ToString & Padding, 1, Lzz + 1)
                End If

                Unione(c) = Unione(c) & TX
            Next
        Next
        For c = 0 To 10
            If Unione(c) <> "" Then
                ' FinalRiga always keeps one spare empty slot at its end, and the ReDim after this
                ' loop drops it. Segment 0 is always filled for each cell, so at least one line is
                ' returned.
                FinalRiga(UBound(FinalRiga)) = Unione(c)
                ReDim Preserve FinalRiga(UBound(FinalRiga) + 1)
            End If
        Next

        ReDim Preserve FinalRiga(UBound(FinalRiga) - 1)

        Return FinalRiga


    End Function

    
End Module
