' Turns a ComboBox into a multi-column drop-down list bound to a DataTable. The constructor
' measures the widest cell text of each named column in the combo's font and sums those widths
' into the drop-down width. It then switches the combo to a non-editable, owner-drawn list and
' binds the table. The draw handler lays out each row's columns left to right at the stored
' widths. The field-name and width arrays share indices, so they must keep the same length.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Data.SqlClient

Module ComboDuale

    Public Class Combo_Duale
        Dim m_SelectedFont As Font = Nothing
        Dim InternalFont As Font
        Dim CLCampi() As String
        Dim cmbTableOwnerDraw As ComboBox
        Dim RectCampi() As RectangleF
        Dim vettLung() As Integer
        Dim Somma As Integer = 0

        Public Sub New(ByRef Dt As DataTable, ByRef Fmain As FormMain, ByRef Combo As ComboBox, ByRef Campi() As String)

            InternalFont = Fmain.Font

            cmbTableOwnerDraw = Combo
            CLCampi = Campi

            ' Bold copy of the combo's font, used only for the selected row.
            m_SelectedFont = New Font(cmbTableOwnerDraw.Font.FontFamily, cmbTableOwnerDraw.Font.Size, FontStyle.Bold)

            ReDim vettLung(CLCampi.Length - 1)
            ReDim RectCampi(CLCampi.Length - 1)

            Dim a As Integer

            For a = 0 To CLCampi.Length - 1
                ' A column whose widest text measures 40 gets width 50; columns of 50 and 70 give
                ' a drop-down width of 120.
                vettLung(a) = Me.LarghezzaMaxColonna(Dt, CLCampi(a))
                Somma = Somma + vettLung(a)
            Next

            cmbTableOwnerDraw.DropDownWidth = Somma
            ' DropDownList stops free typing, so the text shown always comes from a table row.
            cmbTableOwnerDraw.DropDownStyle = ComboBoxStyle.DropDownList
            cmbTableOwnerDraw.DrawMode = DrawMode.OwnerDrawVariable
            cmbTableOwnerDraw.DataSource = Dt

        End Sub

        Private Function LarghezzaMaxColonna(ByRef Dt As DataTable, ByVal NomeColonna As String) As Integer
            Dim Max As Integer = 0
            Dim Lungh As Integer = 0
            Dim r As DataRow
            Dim Grafica As Graphics

            Grafica = cmbTableOwnerDraw.CreateGraphics

            For Each r In Dt.Rows
                ' Each cell goes through ToString, and CInt rounds the measured width to whole
                ' pixels.
                Lungh = CInt(Grafica.MeasureString(r.Item(NomeColonna).ToString(), cmbTableOwnerDraw.Font).Width)
                If Lungh > Max Then
                    Max = Lungh
                End If

            Next
            Grafica.Dispose()
            ' The 10 pixels of padding keep adjacent columns apart; an empty table still yields 10
            ' per column.
            Return (Max + 10)
        End Function

        ''' <summary>
        ''' Draws the row's CLCampi columns side by side at the widths vettLung, the selected row in
        ''' m_SelectedFont.
        ''' </summary>
        Public Sub cmbTableOwnerDraw_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs)
            Dim Riga As DataRowView
            Dim Fnt As Font
            Dim X As Single
            Dim a As Integer

            ' Index is -1 when there is no item to paint, and then nothing is drawn.
            If e.Index < 0 Then Exit Sub
            e.DrawBackground()
            Riga = CType(cmbTableOwnerDraw.Items(e.Index), DataRowView)
            If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
                Fnt = m_SelectedFont
            Else
                Fnt = InternalFont
            End If
            X = e.Bounds.X
            Using Pennello As New SolidBrush(e.ForeColor)
                For a = 0 To CLCampi.Length - 1
                    RectCampi(a) = New RectangleF(X, e.Bounds.Y, vettLung(a), e.Bounds.Height)
                    e.Graphics.DrawString(Riga.Item(CLCampi(a)).ToString(), Fnt, Pennello, RectCampi(a))
                    ' With bounds starting at X = 0 and widths 50 and 70, the cells start at 0 and
                    ' 50.
                    X = X + vettLung(a)
                Next
            End Using
            e.DrawFocusRectangle()
        End Sub

    End Class

End Module
