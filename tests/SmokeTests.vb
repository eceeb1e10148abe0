Public Class SmokeTests
    <Fact>
    Public Sub Adds()
        Assert.Equal(4, 2 + 2)
    End Sub
End Class
