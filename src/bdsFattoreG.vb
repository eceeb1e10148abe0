' Fills and updates table tbFattoreG through LibraryTableAdapter's ODBC SELECT *.
Namespace bdsFattoreGTableAdapters
    Public Class tbFattoreGTableAdapter
        Inherits LibraryTableAdapter

        Public Sub New()
            MyBase.New("tbFattoreG")
        End Sub
    End Class
End Namespace
