'''<summary>
'''Typed DataSet of the material categories: CATEGORIA (key, column 0) and SALVATAGGIO.
'''</summary>
Public Class bdsTipiMateriali
    Inherits DataSet

    Private tabletbTipoMateriali As New tbTipoMaterialiDataTable

    Public Sub New()
        Me.DataSetName = "bdsTipiMateriali"
        MyBase.Tables.Add(Me.tabletbTipoMateriali)
    End Sub

    Public ReadOnly Property tbTipoMateriali() As tbTipoMaterialiDataTable
        Get
            Return Me.tabletbTipoMateriali
        End Get
    End Property

    Public Class tbTipoMaterialiDataTable
        Inherits tbArchivioDataTable

        Public Sub New()
            MyBase.New("tbTipoMateriali", Colonna("CATEGORIA", 50))
        End Sub
    End Class
End Class
