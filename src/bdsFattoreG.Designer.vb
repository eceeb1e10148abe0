'''<summary>
'''Typed DataSet of the solar factors archive.
'''</summary>
Public Class bdsFattoreG
    Inherits DataSet

    Private tabletbFattoreG As New tbFattoreGDataTable

    Public Sub New()
        Me.DataSetName = "bdsFattoreG"
        MyBase.Tables.Add(Me.tabletbFattoreG)
    End Sub

    Public ReadOnly Property tbFattoreG() As tbFattoreGDataTable
        Get
            Return Me.tabletbFattoreG
        End Get
    End Property

    Public Class tbFattoreGDataTable
        Inherits tbArchivioDataTable

        Public Sub New()
            MyBase.New("tbFattoreG", ColonneItem("FATTOREG"))
        End Sub
    End Class
End Class
