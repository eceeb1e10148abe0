''' <summary>
''' Wait window of the detailed report: the report is built while it is shown, then it closes.
''' </summary>
Public Class Attesa

    Private Sub Attesa_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            Genera_Report()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Mes(50))
        End Try
        ' Posted, so that it comes after ShowDialog has started: Mono ignores a Close made in Shown.
        BeginInvoke(New MethodInvoker(AddressOf Close))
    End Sub

    ''' <summary>
    ''' The Word report, or the text one when the Word option is off.
    ''' </summary>
    Protected Overridable Sub Genera_Report()
        Label1.Text = MsR(40)
        Refresh()
        If Leggi_Opzione_WORD() Then ButtonReport() Else Genera_Report_Dettaglio_Text()
    End Sub

End Class
