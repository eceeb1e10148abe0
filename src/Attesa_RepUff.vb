''' <summary>
''' Wait window of the official report (Allegato E); see Attesa.Genera.
''' </summary>
Public Class Attesa_RepUff

    Private Sub Attesa_RepUff_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Label1.Text = MsR(41)
        Attesa.Genera(Me, AddressOf ButtonReportUfficiale, AddressOf ButtonReportUfficiale_Text)
    End Sub

End Class
