'''<summary>
'''Typed DataSet of the thermal bridges archive.
'''</summary>
Public Class bdsPontiTermici
    Inherits DataSet

    Private tabletbPontiTermici As New tbPontiTermiciDataTable

    Public Sub New()
        Me.DataSetName = "bdsPontiTermici"
        MyBase.Tables.Add(Me.tabletbPontiTermici)
    End Sub

    Public ReadOnly Property tbPontiTermici() As tbPontiTermiciDataTable
        Get
            Return Me.tabletbPontiTermici
        End Get
    End Property

    Public Class tbPontiTermiciDataTable
        Inherits tbArchivioDataTable

        Public Sub New()
            MyBase.New("tbPontiTermici", ColonneItem("TRASMITTANZA", Colonna("DESCR", 50), Colonna("DESCR_AGG")))
        End Sub
    End Class
End Class
