' Reads lookup data from a SQLite database through ODBC. StartDbComuni must run first: it builds
' the database path in an Archivi folder beside the executable, creating the folder if needed.
' Both query functions open their connection on that path. The connection, command and reader are
' module fields that each call overwrites.
Imports System.IO
Imports System.Data
Imports System.Data.Odbc
Imports Microsoft.Office.Interop
Imports System.Data.SqlClient

Module DataBaseComuni

    Public Const STRINGCONNECT_COMUNI As String = "Driver=SQLite3;NoCreat=1;Database="
    Private Cn As OdbcConnection
    Private dr As OdbcDataReader
    Private cmd As OdbcCommand
    Private pathComuni As String = ""
    Private sql As String

    Public Sub StartDbComuni()

        pathComuni = System.Windows.Forms.Application.StartupPath
        ' Both branches produce StartupPath followed by the Archivi folder.
        If Not pathComuni.EndsWith("\") Then
            pathComuni = IO.Path.Combine(pathComuni, "Archivi")
        Else
            pathComuni = pathComuni & "Archivi"
        End If

        If Not System.IO.Directory.Exists(pathComuni) Then
            System.IO.Directory.CreateDirectory(pathComuni)
        End If
        ' pathComuni now names the database file itself and is appended to the connection string.
        pathComuni = IO.Path.Combine(pathComuni, ARCHIVIOCOMUNI)


    End Sub

    ''' <summary>
    ''' Returns False if the query fails, leaving the table with no rows or columns; Campi is
    ''' replaced by the two column names.
    ''' </summary>
    Public Function IsertTipologie(ByRef LoadDT As DataTable, ByRef Campi As String()) As Boolean

        LoadDT.Rows.Clear()
        LoadDT.Columns.Clear()

        ReDim Campi(1)

        Campi(0) = "Mkey"
        Campi(1) = "Riga1"


        LoadDT.Columns.Add("Mkey", Type.GetType("System.String"))
        LoadDT.Columns.Add("Riga1", Type.GetType("System.String"))


        Cn = New OdbcConnection(STRINGCONNECT_COMUNI & pathComuni)
        Cn.Open()

        sql = "SELECT Mkey, Riga1 FROM tCategorie"
        cmd = New OdbcCommand(sql, Cn)

        Try
            ' Only the query is guarded; a failure in Open propagates to the caller.
            dr = cmd.ExecuteReader()
        Catch ex As Exception
            Cn.Close()
            Return (False)
        End Try

        Dim temp As DataRow

        While (dr.Read())
            temp = LoadDT.NewRow
            temp.Item("Mkey") = dr.Item(0).ToString
            temp.Item("Riga1") = dr.Item(1).ToString
            LoadDT.Rows.Add(temp)
        End While

        Cn.Close()
        Return (True)

    End Function

    ''' <summary>
    ''' Returns 0 on success or -33 if the query fails; with no rows, Vettore is left as passed.
    ''' </summary>
    Public Function Dammi_Elenco_provincie(ByRef Vettore() As String) As Integer

        Dim Lettura As Integer
        Cn = New OdbcConnection(STRINGCONNECT_COMUNI & pathComuni)

        Cn.Open()

        sql = "SELECT MKey FROM tLrif"
        cmd = New OdbcCommand(sql, Cn)


        Try
            dr = cmd.ExecuteReader()
        Catch ex As Exception
            Cn.Close()
            Return (-33)
        End Try

        Lettura = 0

        While (dr.Read())
            ' The array grows one slot per row, so the third row makes it length 3.
            ReDim Preserve Vettore(Lettura)
            Vettore(Lettura) = dr.Item(0).ToString()

            Lettura = Lettura + 1

        End While

        Cn.Close()


        Return (0)

    End Function

End Module
