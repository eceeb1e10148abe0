' Modal town picker over an ODBC database file. Load opens a connection to ARCHIVIOCOMUNI in the
' Archivi folder under the startup path and prefills the grid from STR_DatiE.Comune. Each letter
' or Backspace typed in TextBox1 re-queries towns whose name starts with the text; Enter takes the
' first row and a click takes the clicked row. Seleziona_Comune copies that town into STR_DatiE
' and ProgettoTemporaneo.IProgetto, looks up the province id and closes the form. All queries
' share the connection, one reader, the command and the LoadDT table, and FormClosed closes the
' connection.
Imports System
Imports System.IO
Imports System.Data.Odbc
Public Class Frm_Comuni
    ''' <summary>
    ''' Opened in Load and closed in FormClosed; every query in the form runs on it.
    ''' </summary>
    Dim Cn As OdbcConnection
    ''' <summary>
    ''' One reader is shared by all queries, and it stays open after each query until the next query
    ''' closes it.
    ''' </summary>
    Dim dr As OdbcDataReader
    Dim cmd As OdbcCommand
    Dim sql As String
    ''' <summary>
    ''' Reused by both the prefill and the typed search: its rows and columns are cleared and
    ''' rebuilt each time, then rebound to the grid.
    ''' </summary>
    Dim LoadDT As New DataTable
    Dim pathComuni As String = ""
    '_____________________________________________________________________________________
    '
    '                           CONTENUTO MODULO
    '___________________________________________________________________________________
    Private Sub Frm_Comuni_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Cn.Close()
    End Sub

    Private Sub Frm_Comuni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'caricamento messaggi-------------------------------------------
        GroupBox1.Text = Mes(1056)
        Me.Text = Mes(1057)

        pathComuni = Application.StartupPath
        ' Avoids a doubled separator: a startup path that already ends in a backslash gets Archivi
        ' appended directly, and any other path is joined with Path.Combine.
        If Not pathComuni.EndsWith("\") Then
            pathComuni = IO.Path.Combine(pathComuni, "Archivi")
        Else
            pathComuni = pathComuni & "Archivi"
        End If
        ' Only the folder is created; this does not create the ARCHIVIOCOMUNI file itself.
        If Not System.IO.Directory.Exists(pathComuni) Then
            System.IO.Directory.CreateDirectory(pathComuni)
        End If

        pathComuni = IO.Path.Combine(pathComuni, ARCHIVIOCOMUNI)
        '-------------------------Apro Database indirizzi
        Cn = New OdbcConnection(STRINGCONNECT_COMUNI & pathComuni)
        ' The connection string is STRINGCONNECT_COMUNI with the full file path appended directly,
        ' so the constant must end exactly where the path value begins.
        Cn.Open()

        ' The prefill runs after Open because it queries the connection.
        InizializzaGriglia()
        TextBox1.Focus()
    End Sub

    '_____________________________________________________________________________________
    Sub IsertComune(ByRef Comune As TextBox, ByVal tasto As Integer)
        Dim token As String = ""

        ' tasto is a key code: only A–Z and Backspace start a search, while digits, spaces,
        ' apostrophes, arrows, Enter and Esc leave the grid as it is.
        If (tasto >= Keys.A And tasto <= Keys.Z) Or tasto = Keys.Back Then
            token = StrConv(Trim(Comune.Text), VbStrConv.Uppercase)
            ' An emptied box only clears Tag and keeps the last grid, so Enter still picks that
            ' grid's first row.
            If token = "" Then
                Comune.Tag = token
                Exit Sub
            End If
            ' Writing the trimmed, uppercased text back resets the caret, so the caret is moved
            ' back to the end.
            Comune.Text = token
            Comune.SelectionStart = Comune.Text.Length
            '--------------------------------------------------------------------------------
            Dim CompXPwhere As String = token
            CompXPwhere = CompXPwhere.ToUpper
            sql = "SELECT  idComune,Descr,CAP,Prov " _
                    & "FROM comuni " _
                    & "WHERE (Descr LIKE ?)"

            cmd = New OdbcCommand(sql, Cn)
            ' This is a prefix match: typing ab searches Descr LIKE 'AB%'. The value travels as an
            ' ODBC parameter, so apostrophes are kept here rather than cut as in
            ' InizializzaGriglia.
            cmd.Parameters.AddWithValue("?", CompXPwhere & "%")
            ' The reader of the previous query is closed first: the connection takes one at a time.
            If Not dr Is Nothing Then dr.Close()
            Try
                dr = cmd.ExecuteReader()
            Catch ex As Exception
                ' A failed query, or no match below, removes the last character. For example, ABX
                ' with no town starting with ABX becomes AB, while the grid keeps showing the AB
                ' results.
                Comune.Text = Mid(Comune.Text, 1, Comune.TextLength - 1)
                Comune.SelectionStart = Comune.Text.Length
                Exit Sub
            End Try

            If Not dr.HasRows Then
                Comune.Text = Mid(Comune.Text, 1, Comune.TextLength - 1)
                Comune.SelectionStart = Comune.Text.Length
                Exit Sub
            End If

            Dim row1 As DataRow
            Dim i As Integer
            LoadDT.Rows.Clear()

            LoadDT.Columns.Clear()

            ' Ids are read as text but stored in a Double column; DataTable converts them, and
            ' they go back to text when passed to Seleziona_Comune.
            LoadDT.Columns.Add("idComune", System.Type.GetType("System.Double"))
            LoadDT.Columns.Add("Comune", System.Type.GetType("System.String"))
            LoadDT.Columns.Add("Cap", System.Type.GetType("System.String"))
            LoadDT.Columns.Add("Provincia", System.Type.GetType("System.String"))


            Do While dr.Read()
                row1 = LoadDT.NewRow
                For i = 0 To 3 Step 1
                    row1.Item(i) = dr(i).ToString
                Next i
                LoadDT.Rows.Add(row1)
            Loop

            ' Mono's grid keeps the columns of the first binding: it is bound anew to the rebuilt table.
            DataGridView1.DataSource = Nothing
            DataGridView1.DataSource = LoadDT
            DataGridView1.ReadOnly = True
            DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            DataGridView1.MultiSelect = False
            ' The id column is hidden, and the visible widths 320 + 120 + 120 give 560 pixels,
            ' which both the grid and the text box take.
            DataGridView1.Columns(0).Visible = False
            DataGridView1.Columns(1).Width = 320
            DataGridView1.Columns(2).Width = 120
            DataGridView1.Columns(3).Width = 120
            Dim sumWidth As Integer = 0

            For i = 1 To 3
                sumWidth = sumWidth + DataGridView1.Columns(i).Width
            Next i
            DataGridView1.Width = sumWidth
            TextBox1.Width = sumWidth
        End If
    End Sub
    '-----------------------------------------------
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Enter always takes row 0, whatever row is highlighted.
        If Asc(e.KeyChar) = 13 Then
            Try
                Dim indice As String = DataGridView1.Rows(0).Cells(0).Value
                ' The negative codes are -1 when the query failed, -2 when no town has that id,
                ' and -3 when a field failed conversion; a positive result means Seleziona_Comune
                ' has already called Close.
                If Seleziona_Comune(indice) < 0 Then
                    MsgBox(MesErr(18), MsgBoxStyle.Critical)
                Else
                    Me.Close()
                End If
            Catch Ex As Exception
                ' Reached, for example, when row 0 holds DBNull, whose conversion to String
                ' throws.
                MsgBox(MesErr(18), MsgBoxStyle.Critical)
            End Try
        ElseIf Asc(e.KeyChar) = 27 Then
            ' Esc closes without touching the project, so FormMain keeps the previous town and
            ' IdProvincia.
            Me.Close()
        End If
    End Sub

    Private Sub TextBox1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyUp
        ' KeyUp is used because the text already includes the key just typed at that point.
        IsertComune(TextBox1, e.KeyCode)
    End Sub

    Private Sub InizializzaGriglia()
        Dim row1 As DataRow
        Dim i As Integer
        LoadDT.Rows.Clear()

        LoadDT.Columns.Clear()


        LoadDT.Columns.Add("idComune", System.Type.GetType("System.Double"))
        LoadDT.Columns.Add("Comune", System.Type.GetType("System.String"))
        LoadDT.Columns.Add("Cap", System.Type.GetType("System.String"))
        LoadDT.Columns.Add("Provincia", System.Type.GetType("System.String"))


        ' With no stored town, the grid gets only the placeholder row from NoC.
        If Not STR_DatiE.Comune = "" Then
            Dim CompXPwhere As String = STR_DatiE.Comune
            ' Only the part before the first apostrophe is searched, so AB'CD becomes the prefix
            ' AB and names with an apostrophe still match.
            Dim [rem] As Integer = InStr(CompXPwhere, "'") 'Gestione Comuni con Apostrofo
            If [rem] > 0 Then
                CompXPwhere = Mid(CompXPwhere, 1, ([rem] - 1))
            End If

            CompXPwhere = CompXPwhere.ToUpper
            sql = "SELECT  idComune,Descr,CAP,Prov " _
                    & "FROM comuni " _
                    & "WHERE (Descr LIKE ?)"

            cmd = New OdbcCommand(sql, Cn)
            cmd.Parameters.AddWithValue("?", CompXPwhere & "%")
            ' The reader of the previous query is closed first: the connection takes one at a time.
            If Not dr Is Nothing Then dr.Close()
            Try
                dr = cmd.ExecuteReader()
            Catch ex As Exception
                GoTo NoC
            End Try


            If dr.HasRows Then
                Do While dr.Read()
                    row1 = LoadDT.NewRow
                    For i = 0 To 3 Step 1
                        row1.Item(i) = dr(i).ToString
                    Next i
                    LoadDT.Rows.Add(row1)
                Loop
                ' The box shows the full stored name, apostrophe included, not the shortened
                ' prefix.
                TextBox1.Text = STR_DatiE.Comune
            Else
                GoTo NoC
            End If
        Else
NoC:
            ' The placeholder row has id 0 and empty text. Enter on it sends 0 to
            ' Seleziona_Comune, which returns -2 unless a town has id 0.
            row1 = LoadDT.NewRow
            row1.Item(0) = 0
            For i = 1 To 3 Step 1
                row1.Item(i) = ""
            Next i
            LoadDT.Rows.Add(row1)
            TextBox1.Text = ""
        End If

        DataGridView1.DataSource = Nothing
        DataGridView1.DataSource = LoadDT
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DataGridView1.MultiSelect = False
        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(1).Width = 320
        DataGridView1.Columns(2).Width = 120
        DataGridView1.Columns(3).Width = 120
        Dim sumWidth As Integer = 0
        For i = 1 To 3
            sumWidth = sumWidth + DataGridView1.Columns(i).Width
        Next i
        DataGridView1.Width = sumWidth
        TextBox1.Width = sumWidth
    End Sub


    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' RowIndex -1 is the header row.
        If e.RowIndex < 0 Then Exit Sub
        If DataGridView1.Rows(e.RowIndex).Cells(0).Value Is DBNull.Value Then
            Exit Sub
        Else
            Dim indice As String
            Try
                indice = DataGridView1.Rows(e.RowIndex).Cells(0).Value
            Catch ex As Exception
                Exit Sub
            End Try
            ' The return code is ignored here, so a failed click leaves the form open with no
            ' message.
            Seleziona_Comune(indice)
        End If
    End Sub

    Private Function Seleziona_Comune(ByVal Indice As String) As Integer
        Dim provincia As String = ""

        sql = "SELECT idComune, Descr, Prov, CAP, Aslm, GraGio, LatG, LatP, LongG, LongP " _
                    & "FROM comuni " _
                    & "WHERE (idComune LIKE ?)"

        cmd = New OdbcCommand(sql, Cn)
        ' Without wildcards, LIKE compares the id text as a whole.
        cmd.Parameters.AddWithValue("?", Indice)

        If Not dr Is Nothing Then dr.Close()
        Try
            dr = cmd.ExecuteReader()
        Catch ex As Exception
            Return -1
        End Try

        If Not dr.HasRows Then
            Return -2
        End If

        dr.Read()
        Try
            ' Fields are set in order, so a conversion error part way returns -3 with the earlier
            ' fields already changed. For example, an empty altitude makes CDbl throw after
            ' IdComune, the town, the province and Cap are already updated.
            ProgettoTemporaneo.IProgetto.IdComune = CInt(dr(0).ToString)
            STR_DatiE.Comune = dr(1).ToString
            provincia = dr(2).ToString
            STR_DatiE.Provincia = provincia
            STR_DatiE.Cap = dr(3).ToString()
            ProgettoTemporaneo.IProgetto.altezza_slm = CDbl(dr(4).ToString())
            ProgettoTemporaneo.IProgetto.gradi_giorno = CDbl(dr(5).ToString())
            ProgettoTemporaneo.IProgetto.lat_gradi = CInt(dr(6).ToString())
            ProgettoTemporaneo.IProgetto.lat_primi = CInt(dr(7).ToString())
            ProgettoTemporaneo.IProgetto.lon_gradi = CInt(dr(8).ToString())
            ProgettoTemporaneo.IProgetto.lon_primi = CInt(dr(9).ToString())
        Catch ex As Exception
            Return -3
        End Try

        'ricerca della provincia
        sql = "SELECT id FROM tLrif " _
        & "WHERE (Prov LIKE ?)"
        ' The province id comes from tLrif, matched by the Prov value read above.
        cmd = New OdbcCommand(sql, Cn)
        cmd.Parameters.AddWithValue("?", provincia)
        If Not dr Is Nothing Then dr.Close()
        Try
            dr = cmd.ExecuteReader()
        Catch Ex As Exception
        End Try
        Try
            dr.Read()
            ' Takes the first matching province. If none matches or the query failed (the town
            ' reader is closed), -1 is set, and FormMain then skips the climatic data even though
            ' this function returns 1.
            ProgettoTemporaneo.IProgetto.IdProvincia = CInt(dr(0).ToString)
        Catch Ex As Exception

            ProgettoTemporaneo.IProgetto.IdProvincia = -1
        End Try

        ' A selection made by clicking closes the form only through this call.
        Me.Close()

        Return 1
    End Function
End Class
