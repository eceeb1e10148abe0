''' <summary>
''' Start window. Init_Bees runs while it is shown, so Mes is loaded before InfoUso and FormMain;
''' then the window closes itself when Timer1 ticks.
''' </summary>
Public Class SplashScreen1

    Private Sub SplashScreen1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Label2.Text = AboutBox1.Righe_Versione()
        Me.Refresh()
        Init_Bees()
        Label1.Text = Mes(50)
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Me.Close()
    End Sub

End Class
