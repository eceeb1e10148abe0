''' <summary>
''' Terms of use. At start (NonChiudere = 0) the program goes on only through Accetto: Non Accetto
''' or closing the window ends it. From ? ▸ Licenza (NonChiudere = 1) it only closes. A ticked box
''' on Accetto stores the acceptance, so later starts skip the window.
''' </summary>
Public Class InfoUso

    Public NonChiudere As Integer
    Private Accettato As Boolean

    Private Sub InfoUso_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Mes(280)
        Label1.Text = Mes(282)
        Label2.Text = String.Join(" ", Mes, 285, 6) & vbCrLf & vbCrLf & String.Join(" ", Mes, 291, 3) & vbCrLf & vbCrLf & String.Join(" ", Mes, 294, 4)
        CheckBox1.Text = Mes(281)
        Button1.Text = Mes(284)
        Button2.Text = Mes(283)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If CheckBox1.Checked Then Scrivi_Opzione_Contratto(True)
        Accettato = True
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub InfoUso_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If NonChiudere = 0 AndAlso Not Accettato Then End
    End Sub

End Class
