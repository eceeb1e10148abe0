' Fills and updates table tbGeneratori through LibraryTableAdapter's ODBC SELECT *.
Namespace bdsGeneratoriTableAdapters
    Public Class tbGeneratoriTableAdapter
        Inherits LibraryTableAdapter

        Public Sub New()
            MyBase.New("tbGeneratori")
        End Sub
    End Class
End Namespace
