' Stand-in for Microsoft Word (assembly Microsoft.Office.Interop.Word), for places where Word cannot
' be had. It is not Word: it keeps what BEES puts into a document (paragraphs with their text and
' format, tables with their cells, page breaks) and writes it as a plain HTML file when the document
' is shown (Visible = True), saved (SaveAs) or Word quits with the document not yet written, unless
' Quit is told not to save.
' Only the members BEES calls are here, as classes so that New works.
' Files go to the folder named by the environment variable BEES_WORD_DIR (default: the temp folder):
' a shown document as DocumentoN.html there; a Windows path given to SaveAs gets '/' for '\' and its
' drive letter stands for that folder ("C:\Report.doc" -> BEES_WORD_DIR/Report.doc, HTML content).
Imports System.IO
Imports System.Text

Namespace Microsoft.Office.Interop.Word

    Public Enum WdParagraphAlignment
        wdAlignParagraphLeft = 0
        wdAlignParagraphCenter = 1
    End Enum

    Public Enum WdBreakType
        wdPageBreak = 7
    End Enum

    Public Class Application
        Private mVisible As Boolean

        Public ReadOnly Property Documents As New Documents

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                If value Then Documents.Elenco.ForEach(Sub(d) d.Scrivi())
            End Set
        End Property

        Public ReadOnly Property ActiveDocument As Document
            Get
                Return Documents.Elenco.LastOrDefault()
            End Get
        End Property

        Public Sub Quit(Optional ByVal SaveChanges As Boolean = True)
            If SaveChanges Then Documents.Elenco.Where(Function(d) d.Percorso Is Nothing).ToList().ForEach(Sub(d) d.Scrivi())
        End Sub
    End Class

    Public Class Documents
        Private Shared Numero As Integer
        Friend ReadOnly Elenco As New List(Of Document)

        Public Function Add() As Document
            Numero += 1
            Elenco.Add(New Document("Documento" & Numero & ".html"))
            Return Elenco.Last()
        End Function
    End Class

    Public Class Document
        ' Paragraph or Table, in document order
        Friend ReadOnly Blocchi As New List(Of Object)
        Friend ReadOnly Paragrafi As Paragraphs
        Friend Percorso As String
        Private ReadOnly Nome As String

        Public ReadOnly Property Content As Range
        Public ReadOnly Property Tables As Tables

        Friend Sub New(NomeFile As String)
            Nome = NomeFile
            Paragrafi = New Paragraphs(Me)
            Content = New Range(Me, Nothing)
            Tables = New Tables(Me)
        End Sub

        Public Sub SaveAs(FileName As Object)
            Percorso = CStr(FileName).Replace("\"c, "/"c)
            If Percorso.Length > 1 AndAlso Percorso(1) = ":"c Then Percorso = Path.Combine(Cartella(), Percorso.Substring(2).TrimStart("/"c))
            Scrivi()
        End Sub

        Private Shared Function Cartella() As String
            Dim c As String = Environment.GetEnvironmentVariable("BEES_WORD_DIR")
            Return If(String.IsNullOrEmpty(c), Path.GetTempPath(), c)
        End Function

        ' A new paragraph takes the format of the paragraph before it, as in Word.
        Friend Function NuovoParagrafo(Posizione As Integer) As Paragraph
            Dim p As New Paragraph(Me, Blocchi.Take(Posizione).OfType(Of Paragraph)().LastOrDefault())
            Blocchi.Insert(Posizione, p)
            Return p
        End Function

        Friend Sub Scrivi()
            If Percorso Is Nothing Then Percorso = Path.Combine(Cartella(), Nome)
            Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(Percorso)))
            Dim html As New StringBuilder("<html><head><meta charset=""utf-8""></head><body>" & vbLf)
            For Each b As Object In Blocchi
                html.Append(If(TypeOf b Is Table, DirectCast(b, Table).Html(), DirectCast(b, Paragraph).Html())).Append(vbLf)
            Next
            File.WriteAllText(Percorso, html.Append("</body></html>" & vbLf).ToString(), Encoding.UTF8)
        End Sub
    End Class

    Public Class Range
        Private ReadOnly Documento As Document
        ' Nothing for the whole-document range and for table cells
        Friend ReadOnly Paragrafo As Paragraph
        Friend Interruzione As Boolean

        Public Property Text As String = ""
        Public Property Font As New Font

        Friend Sub New(Doc As Document, Par As Paragraph)
            Documento = Doc
            Paragrafo = Par
        End Sub

        Public ReadOnly Property Paragraphs As Paragraphs
            Get
                Return Documento.Paragrafi
            End Get
        End Property

        Public Sub InsertParagraphAfter()
            Documento.NuovoParagrafo(If(Paragrafo Is Nothing, Documento.Blocchi.Count, Documento.Blocchi.IndexOf(Paragrafo) + 1))
        End Sub

        ' The range becomes the break (only page breaks are used).
        Public Sub InsertBreak(Type As Object)
            Text = ""
            Interruzione = True
        End Sub
    End Class

    Public Class Paragraphs
        Private ReadOnly Documento As Document

        Friend Sub New(Doc As Document)
            Documento = Doc
        End Sub

        Public Function Add() As Paragraph
            Return Documento.NuovoParagrafo(Documento.Blocchi.Count)
        End Function
    End Class

    Public Class Paragraph
        Public ReadOnly Property Range As Range
        Public Property Format As New ParagraphFormat

        Friend Sub New(Doc As Document, Precedente As Paragraph)
            Range = New Range(Doc, Me)
            If Precedente Is Nothing Then Exit Sub
            Range.Font = Precedente.Range.Font.Copia()
            Format = Precedente.Format.Copia()
        End Sub

        Friend Function Html() As String
            If Range.Interruzione Then Return "<hr style=""page-break-after:always"">"
            Dim f As Font = Range.Font
            Return String.Format(System.Globalization.CultureInfo.InvariantCulture,
                "<p style=""font-family:'{0}';font-size:{1}pt;font-weight:{2};font-style:{3};text-transform:{4};text-align:{5};margin:0 0 {6}pt {7}pt"">{8}</p>",
                f.Name, f.Size, If(f.Bold <> 0, "bold", "normal"), If(f.Italic <> 0, "italic", "normal"),
                If(f.AllCaps <> 0, "uppercase", "none"), If(Format.Alignment = WdParagraphAlignment.wdAlignParagraphCenter, "center", "left"),
                Format.SpaceAfter, Format.LeftIndent, If(Range.Text = "", "&nbsp;", System.Net.WebUtility.HtmlEncode(Range.Text)))
        End Function
    End Class

    Public Class ParagraphFormat
        Public Property Alignment As WdParagraphAlignment
        Public Property SpaceAfter As Single
        Public Property LeftIndent As Single

        Friend Function Copia() As ParagraphFormat
            Return DirectCast(MemberwiseClone(), ParagraphFormat)
        End Function
    End Class

    Public Class Font
        Public Property Bold As Integer
        Public Property Italic As Integer
        Public Property AllCaps As Integer
        Public Property Name As String = "Times New Roman"
        Public Property Size As Single = 12

        Friend Function Copia() As Font
            Return DirectCast(MemberwiseClone(), Font)
        End Function
    End Class

    Public Class Tables
        Private ReadOnly Documento As Document

        Friend Sub New(Doc As Document)
            Documento = Doc
        End Sub

        ' The table takes the place of the paragraph of Range (at the end for the whole document).
        Public Function Add(Range As Range, NumRows As Integer, NumColumns As Integer) As Table
            Dim t As New Table(NumRows, NumColumns)
            Dim i As Integer = Documento.Blocchi.IndexOf(Range.Paragrafo)
            If i < 0 Then Documento.Blocchi.Add(t) Else Documento.Blocchi(i) = t
            Return t
        End Function
    End Class

    Public Class Table
        Private ReadOnly Celle(,) As Cell

        Friend Sub New(Righe As Integer, Colonne As Integer)
            ReDim Celle(Righe - 1, Colonne - 1)
            For r As Integer = 0 To Righe - 1
                For c As Integer = 0 To Colonne - 1
                    Celle(r, c) = New Cell
                Next
            Next
        End Sub

        Public Function Cell(Row As Integer, Column As Integer) As Cell
            Return Celle(Row - 1, Column - 1)
        End Function

        Friend Function Html() As String
            Dim testo As New StringBuilder("<table border=""1"" cellspacing=""0"">")
            For r As Integer = 0 To Celle.GetLength(0) - 1
                testo.Append("<tr>")
                For c As Integer = 0 To Celle.GetLength(1) - 1
                    testo.Append("<td>").Append(System.Net.WebUtility.HtmlEncode(Celle(r, c).Range.Text)).Append("</td>")
                Next
                testo.Append("</tr>")
            Next
            Return testo.Append("</table>").ToString()
        End Function
    End Class

    Public Class Cell
        Public ReadOnly Property Range As New Range(Nothing, Nothing)
    End Class

End Namespace
