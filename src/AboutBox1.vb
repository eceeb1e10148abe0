''' <summary>
''' ? ▸ Info: program name, version lines and web address. OKButton closes it (DialogResult OK).
''' </summary>
Public Class AboutBox1

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Mes(6)
        Label1.Text = Mes(50)
        Label2.Text = Righe_Versione()
        Label3.Text = Mes(999)
    End Sub

    ''' <summary>
    ''' VER_OUT joins its entries with Chr(10) followed by Chr(13); this gives one entry per line.
    ''' </summary>
    Friend Shared Function Righe_Versione() As String
        Return VER_OUT.Replace(Chr(10) & Chr(13), vbCrLf)
    End Function

End Class
