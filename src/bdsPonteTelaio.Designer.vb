'''<summary>
'''Typed DataSet of the glass-frame bridges archive.
'''</summary>
Public Class bdsPonteTelaio
    Inherits DataSet

    Private tabletbPonteVetroTelaio As New tbPonteVetroTelaioDataTable

    Public Sub New()
        Me.DataSetName = "bdsPonteTelaio"
        MyBase.Tables.Add(Me.tabletbPonteVetroTelaio)
    End Sub

    Public ReadOnly Property tbPonteVetroTelaio() As tbPonteVetroTelaioDataTable
        Get
            Return Me.tabletbPonteVetroTelaio
        End Get
    End Property

    Public Class tbPonteVetroTelaioDataTable
        Inherits tbArchivioDataTable

        Public Sub New()
            MyBase.New("tbPonteVetroTelaio", ColonneItem("TRASMITTANZA"))
        End Sub
    End Class
End Class
