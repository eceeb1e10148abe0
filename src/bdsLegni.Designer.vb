'''<summary>
'''Typed DataSet of the frames archive.
'''</summary>
Public Class bdsLegni
    Inherits DataSet

    Private tabletbLegni As New tbLegniDataTable

    Public Sub New()
        Me.DataSetName = "bdsLegni"
        MyBase.Tables.Add(Me.tabletbLegni)
    End Sub

    Public ReadOnly Property tbLegni() As tbLegniDataTable
        Get
            Return Me.tabletbLegni
        End Get
    End Property

    Public Class tbLegniDataTable
        Inherits tbArchivioDataTable

        Public Sub New()
            MyBase.New("tbLegni", ColonneItem("TRASMITTANZA"))
        End Sub
    End Class
End Class
