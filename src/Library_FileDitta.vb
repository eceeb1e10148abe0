''' <summary>
''' Keeps the eleven fields of an STR_Dati_Ditta in a text file named by FILE_DATI_DITTA beside the
''' executable. Each field is one line: a two-digit code, '#', the value and a closing '#'.
''' SalvaDatiDitta writes the lines and LeggiDatiDitta maps them back by code. Both first call
''' InitPath_DatiDitta, which sets the shared NomefileDD path and creates an empty file when none
''' exists. Both return 0 on success, -1 when that step fails and -2 on a read or write error.
''' </summary>
Module Library_FileDitta

    Private Const FILE_DATI_DITTA As String = "BeesSet.bee"
    Private NomefileDD As String

    Public Function SalvaDatiDitta(ByVal Dati As LibraryStrutture.STR_Dati_Ditta) As Integer
        If InitPath_DatiDitta() <> 0 Then
            Return -1
        End If
        ' The array has twelve slots; the last stays Nothing, which WriteAllLines writes as an
        ' empty line.
        Dim outFile(11) As String
        ' Mid caps each value at 80 characters. A value containing '#' still reads back whole,
        ' because the reader cuts at the last '#'.
        outFile(0) = "01#" & Mid(Dati.Dizione, 1, 80) & "#"
        outFile(1) = "02#" & Mid(Dati.Via_Piazza, 1, 80) & "#"
        outFile(2) = "03#" & Mid(Dati.Numero_Civico, 1, 80) & "#"
        outFile(3) = "04#" & Mid(Dati.Cap, 1, 80) & "#"
        outFile(4) = "05#" & Mid(Dati.Localita, 1, 80) & "#"
        outFile(5) = "06#" & Mid(Dati.Comune, 1, 80) & "#"
        outFile(6) = "07#" & Mid(Dati.Provincia, 1, 80) & "#"
        outFile(7) = "08#" & Mid(Dati.PIva_CF, 1, 80) & "#"
        outFile(8) = "09#" & Mid(Dati.Numero_Telefono, 1, 80) & "#"
        outFile(9) = "10#" & Mid(Dati.Numero_Fax, 1, 80) & "#"
        outFile(10) = "11#" & Mid(Dati.e_Mail, 1, 80) & "#"
        Try
            IO.File.WriteAllLines(NomefileDD, outFile)
            SalvaDatiDitta = 0
        Catch ex As Exception
            MsgBox(LibraryMessaggi.MesErr(12) & "BeesSet.bee " & ex.Message, MsgBoxStyle.Critical, LibraryMessaggi.MesErr(1))
            Return -2
        End Try
    End Function

    Public Function LeggiDatiDitta(ByRef Dati As LibraryStrutture.STR_Dati_Ditta) As Integer
        If InitPath_DatiDitta() <> 0 Then
            Return -1
        End If
        Dim A As String = "", B As String
        Try
            Dim inFile() As String
            Dim Riga As String
            Dim LeggoDato As String
            inFile = IO.File.ReadAllLines(NomefileDD)
            ' Reads at most the first eleven lines. A shorter file, such as the empty one
            ' InitPath_DatiDitta creates, leaves the missing fields of Dati unchanged and still
            ' returns 0. Unknown codes are skipped.
            For I As Integer = 0 To Math.Min(10, inFile.Length - 1)
                Riga = inFile(I)
                B = Mid(Riga, 1, 3)
                LeggoDato = Mid(Riga, 4)
                ' For example, '05#abc#' gives B '05#', LeggoDato 'abc#' and A 'abc'. A line with
                ' no '#' after its code gives a length of -1, so Mid throws and the Catch returns
                ' -2 with the earlier fields already set.
                A = Mid(LeggoDato, 1, InStrRev(LeggoDato, "#") - 1)
                Select Case B
                    Case "01#"
                        Dati.Dizione = A
                    Case "02#"
                        Dati.Via_Piazza = A
                    Case "03#"
                        Dati.Numero_Civico = A
                    Case "04#"
                        Dati.Cap = A
                    Case "05#"
                        Dati.Localita = A
                    Case "06#"
                        Dati.Comune = A
                    Case "07#"
                        Dati.Provincia = A
                    Case "08#"
                        Dati.PIva_CF = A
                    Case "09#"
                        Dati.Numero_Telefono = A
                    Case "10#"
                        Dati.Numero_Fax = A
                    Case "11#"
                        Dati.e_Mail = A
                End Select
            Next
            Return 0
        Catch ex As Exception
            MsgBox(LibraryMessaggi.MesErr(11) & "BeesSet.bee " & ex.Message, MsgBoxStyle.Critical, LibraryMessaggi.MesErr(1))
            Return -2
        End Try
    End Function

    ''' <summary>
    ''' Returns 0 when the file exists or was just created empty, and -1 after showing MesErr(10)
    ''' when it cannot be created.
    ''' </summary>
    Private Function InitPath_DatiDitta() As Integer
        NomefileDD = System.Windows.Forms.Application.StartupPath
        If NomefileDD.EndsWith("\") Then
            NomefileDD = NomefileDD & FILE_DATI_DITTA
        Else
            NomefileDD = NomefileDD & "\" & FILE_DATI_DITTA
        End If
        If IO.File.Exists(NomefileDD) Then
            Return 0
        End If
        Try
            Dim sw As IO.StreamWriter = IO.File.CreateText(NomefileDD)
            sw.Flush()
            sw.Close()
            Return 0
        Catch ex As Exception
            MsgBox(LibraryMessaggi.MesErr(10) & "BeesSet.bee " & ex.Message, MsgBoxStyle.Critical, LibraryMessaggi.MesErr(1))
            Return -1
        End Try
    End Function
End Module
