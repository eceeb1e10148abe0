Partial Class bdsMateriali
End Class

Namespace bdsMaterialiTableAdapters
	
    ''' <summary>
    ''' Each adapter in this namespace only passes a fixed table name to the LibraryTableAdapter
    ''' constructor, so everything else it does comes from that base class.
    ''' </summary>
    Public Class tbMaterialiTableAdapter
        Inherits LibraryTableAdapter

        Public Sub New()
            MyBase.New("tbMateriali")
        End Sub
    End Class

    Public Class tcParetiMaterialiTableAdapter
        Inherits LibraryTableAdapter

        Public Sub New()
            ' The only difference from the other adapters is this literal name.
            MyBase.New("tcParetiMateriali")
        End Sub
    End Class

    Public Class tcPorteMaterialiTableAdapter
        Inherits LibraryTableAdapter

        Public Sub New()
            MyBase.New("tcPorteMateriali")
        End Sub
    End Class
End Namespace
