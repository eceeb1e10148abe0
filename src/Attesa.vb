''' <summary>
''' Wait window of the detailed report: the report is built while it is shown, then it closes.
''' </summary>
Public Class Attesa

    Private Sub Attesa_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Label1.Text = MsR(40)
        Genera(Me, AddressOf ButtonReport, AddressOf Genera_Report_Dettaglio_Text)
    End Sub

    ''' <summary>
    ''' Also used by Attesa_RepUff. Runs the Word report, or the text one when the Word option is
    ''' off; an error is shown, not thrown. The window closes in either case.
    ''' </summary>
    Friend Shared Sub Genera(ByVal Finestra As Form, ByVal ReportWord As Action, ByVal ReportText As Action)
        Finestra.Refresh()
        Try
            If Leggi_Opzione_WORD() Then ReportWord() Else ReportText()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Mes(50))
        End Try
        ' Posted, so that it comes after ShowDialog has started: Mono ignores a Close made in Shown.
        Finestra.BeginInvoke(New MethodInvoker(AddressOf Finestra.Close))
    End Sub

End Class
