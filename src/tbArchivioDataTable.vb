'''<summary>
'''Shared part of the archive tables of bdsTipiMateriali, bdsPontiTermici, bdsPonteTelaio, bdsLegni
'''and bdsFattoreG: the key column first, then the other columns, then SALVATAGGIO.
'''</summary>
Public MustInherit Class tbArchivioDataTable
    Inherits DataTable

    Protected Sub New(ByVal nomeTabella As String, ByVal ParamArray colonne() As DataColumn)
        MyBase.New(nomeTabella)
        MyBase.Columns.AddRange(colonne)
        MyBase.Columns.Add("SALVATAGGIO", GetType(Integer))
        Me.PrimaryKey = New DataColumn() {colonne(0)}
    End Sub

    '''<summary>
    '''ID (AutoIncrement key), NOME, the other given columns and the Double column colonnaValore.
    '''</summary>
    Protected Shared Function ColonneItem(ByVal colonnaValore As String, ByVal ParamArray altre() As DataColumn) As DataColumn()
        Dim colonne As New List(Of DataColumn)
        Dim id As New DataColumn("ID", GetType(Integer))
        id.AutoIncrement = True
        colonne.Add(id)
        colonne.Add(Colonna("NOME", 50))
        colonne.AddRange(altre)
        colonne.Add(New DataColumn(colonnaValore, GetType(Double)))
        Return colonne.ToArray()
    End Function

    Protected Shared Function Colonna(ByVal nome As String, Optional ByVal lunghezza As Integer = -1) As DataColumn
        Dim c As New DataColumn(nome, GetType(String))
        c.MaxLength = lunghezza
        Return c
    End Function

    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property
End Class
