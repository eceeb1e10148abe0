' Fills and updates table tbPonteVetroTelaio through LibraryTableAdapter, matching rows by key.
Namespace bdsPonteTelaioTableAdapters
    Public Class tbPonteVetroTelaioTableAdapter
        Inherits LibraryTableAdapter

        Public Sub New()
            MyBase.New("tbPonteVetroTelaio")
        End Sub
    End Class
End Namespace
