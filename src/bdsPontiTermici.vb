Namespace bdsPontiTermiciTableAdapters
    Public Class tbPontiTermiciTableAdapter
        Inherits LibraryTableAdapter

        Public Sub New()
            ' Only the table name passed here sets this adapter apart.
            MyBase.New("tbPontiTermici")
        End Sub
    End Class
End Namespace
