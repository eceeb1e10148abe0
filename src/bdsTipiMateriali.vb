Namespace bdsTipiMaterialiTableAdapters
    Public Class tbTipoMaterialiTableAdapter
        Inherits LibraryTableAdapter

        Public Sub New()
            ' This adapter's only member passes tbTipoMateriali as the table name to the base
            ' constructor.
            MyBase.New("tbTipoMateriali")
        End Sub
    End Class
End Namespace
