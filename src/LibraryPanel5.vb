' Sets the text of Label22 on the main form to Mes(280).
Option Explicit On

Module LibraryPanel5

    Public Sub Load_In_Name_Panel5(ByVal MyFr As FormMain)
        '   Nome impianto
        MyFr.Label22.Text = Mes(280)
    End Sub
End Module
