' Generates the full report in a hidden Word instance: a title, nine building result tables, the
' structure table, then the zone, divider and component sections. Each section is filled from
' DataTable arrays supplied by the report library routines and written through Inserisci_Tabella.
' A failure while building quits Word without saving and rethrows. On success Word is shown, or,
' when the Word.Application class key is missing from the registry, the document is saved to a
' fixed file and Word is closed.
Imports Microsoft.Office.Interop.Word
Imports Microsoft.Win32
Imports BEES.LibraryProgetto_Report
Imports BEES.LibraryStruttura_Report
Imports BEES.LibraryStrutture


Module Report_Dettaglio

    Public Sub ButtonReport()

        Dim DT() As DataTable = Nothing
        Dim n As Integer

        Dim regWord As RegistryKey
        Dim word As New Microsoft.Office.Interop.Word.Application
        Dim doc As Document
        Dim paragrafo As Microsoft.Office.Interop.Word.Paragraph

        ' Keep it hidden while the report is built
        word.Visible = False

        ' All document work sits inside the Try, so a failure closes the invisible Word process
        ' rather than leaving it running.
        Try
        'Get a doucmnets collections and add a new document
        doc = word.Documents.Add()

        'Ass a new Paragraph to the new Word document
        paragrafo = doc.Content.Paragraphs.Add()
        paragrafo.Range.Text = MsR(0)
        paragrafo.Range.Font.Bold = 1
        paragrafo.Range.Font.Size = 14
        paragrafo.Format.SpaceAfter = 24
        paragrafo.Range.InsertParagraphAfter()

        '-------------------------------------------------------------------------------------------
        'Inserimento risultati edificio 
        '-------------------------------------------------------------------------------------------
        ReDim DT(8)
        Dammi_Risultati_Per_Report_Edificio(DT)

        ' ReDim DT(8) gives nine slots, titled MsR(1) to MsR(9), each followed by a page break.
        For n = 0 To 8

            Inserisci_Tabella(doc, DT(n), MsR(1 + n))
            Inserisci_Interruzione_pagina(doc)

        Next

        '-------------------------------------------------------------------------------------------
        'Inserimento struttura edificio
        '-------------------------------------------------------------------------------------------
        Dammi_Struttura_Per_Report(DT(0))
        Inserisci_Tabella(doc, DT(0), MsR(10))
        Inserisci_Interruzione_pagina(doc)

        '-------------------------------------------------------------------------------------------
        'Inserimento zone
        '-------------------------------------------------------------------------------------------
        Dim bb() As String = Nothing
        Dim p As Integer = 0

        ReDim DT(0)

        Dammi_Zone_Per_Report(DT, bb)

        Inserisci_Paragrafo(doc, MsR(11))

        p = 0
        ' bb holds one title per zone and DT holds two tables per zone, so p advances by 2 and DT
        ' needs at least twice bb.Length entries; the second table of each pair gets the fixed
        ' caption MsR(100).
        For n = 0 To bb.Length - 1

            Inserisci_Tabella(doc, DT(p), bb(n))
            Inserisci_Tabella(doc, DT(p + 1), MsR(100))
            p += 2

        Next

        Inserisci_Interruzione_pagina(doc)

        '-------------------------------------------------------------------------------------------
        'Inserimento divisori
        '-------------------------------------------------------------------------------------------
        ReDim bb(0)
        ReDim DT(0)

        Dammi_divisori_Per_Report(DT, bb)

        Inserisci_Paragrafo(doc, MsR(12))

        p = 0
        For n = 0 To bb.Length - 1

            Inserisci_Tabella(doc, DT(p), bb(n))
            Inserisci_Tabella(doc, DT(p + 1), MsR(101))
            p += 2

        Next

        Inserisci_Interruzione_pagina(doc)

        '-------------------------------------------------------------------------------------------
        'Inserimento Componenti
        '-------------------------------------------------------------------------------------------

        ReDim bb(0)
        ReDim DT(0)

        Dammi_Componenti_Per_Report(DT, bb)

        Inserisci_Paragrafo(doc, MsR(13))

        p = 0
        ' Components use three tables per title, so p steps by 3.
        For n = 0 To bb.Length - 1

            Inserisci_Tabella(doc, DT(p), bb(n))
            Inserisci_Tabella(doc, DT(p + 1), MsR(30))
            Inserisci_Tabella(doc, DT(p + 2), MsR(102))
            p += 3

        Next

        Catch
            ' Quit(False) closes Word without saving the partial document, and Throw passes the
            ' original exception on to the caller.
            word.Quit(False)
            word = Nothing
            Throw
        End Try


        '-------------------------------------------------------------------------------------------
        'Fine
        '-----------------------------------------------------------------------------

        'Get the Regestry Key "Word.Application" from the classes root folder
        regWord = My.Computer.Registry.ClassesRoot.OpenSubKey("Word.Application")

        ' Without the key, the window is not shown; the document is saved and Word quits instead.
        If Not regWord Is Nothing Then
            regWord.Close()
            word.Visible = True
        Else
            'Se non è attivo word scrivo su c:\report_defualt.doc
            doc = word.ActiveDocument()
            doc.SaveAs("C:\Report_Defualt.doc")
            word.Quit()
        End If

        'Release the Memory
        word = Nothing

    End Sub


End Module
