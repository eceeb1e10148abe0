Imports System.Data.Odbc

''' <summary>
''' Shared by every archive TableAdapter: reads the table with SELECT * through ODBC
''' (My.Settings.beesConnectionString) and writes it back with an OdbcCommandBuilder
''' that matches rows by key only.
''' </summary>
Public MustInherit Class LibraryTableAdapter

    Private ReadOnly sqlSelect As String

    Public ClearBeforeFill As Boolean

    Protected Sub New(ByVal nomeTabella As String)
        sqlSelect = "SELECT * FROM " & nomeTabella
    End Sub

    Public Function Fill(ByVal dataTable As DataTable) As Integer
        If ClearBeforeFill Then dataTable.Clear()
        Using Cn As New OdbcConnection(My.Settings.beesConnectionString)
            Return New OdbcDataAdapter(sqlSelect, Cn).Fill(dataTable)
        End Using
    End Function

    Public Function Update(ByVal dataTable As DataTable) As Integer
        Using Cn As New OdbcConnection(My.Settings.beesConnectionString)
            Dim da As New OdbcDataAdapter(sqlSelect, Cn)
            ' key only in the WHERE: doubles read back through the driver do not compare equal
            Dim cb As New OdbcCommandBuilder(da)
            cb.ConflictOption = ConflictOption.OverwriteChanges
            Return da.Update(dataTable)
        End Using
    End Function

End Class
