' Fills and updates table tbLegni through LibraryTableAdapter's ODBC SELECT *.
Namespace bdsLegniTableAdapters
    Public Class tbLegniTableAdapter
        Inherits LibraryTableAdapter

        Public Sub New()
            MyBase.New("tbLegni")
        End Sub
    End Class
End Namespace
