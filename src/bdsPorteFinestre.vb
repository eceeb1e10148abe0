Namespace bdsPorteFinestreTableAdapters
    Public Class tbPorteFinestreTableAdapter
        Inherits LibraryTableAdapter

        Public Sub New()
            ' The base adapter receives tbPorteFinestre, and the class adds nothing else.
            MyBase.New("tbPorteFinestre")
        End Sub
    End Class
End Namespace
