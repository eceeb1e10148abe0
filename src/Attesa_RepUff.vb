''' <summary>
''' Wait window of the official report (Allegato E), as Attesa.
''' </summary>
Public Class Attesa_RepUff
    Inherits Attesa

    Protected Overrides Sub Genera_Report()
        Label1.Text = MsR(41)
        Refresh()
        If Leggi_Opzione_WORD() Then ButtonReportUfficiale() Else ButtonReportUfficiale_Text()
    End Sub

End Class
