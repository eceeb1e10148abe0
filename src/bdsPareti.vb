' Fills and updates table tbPareti through LibraryTableAdapter's ODBC SELECT *.
Namespace bdsParetiTableAdapters
    Public Class tbParetiTableAdapter
        Inherits LibraryTableAdapter

        Public Sub New()
            MyBase.New("tbPareti")
        End Sub
    End Class
End Namespace
