Public Class SmokeTests
    <Fact>
    Public Sub SetupKeepsHeaders()
        Dim s As New GalvaRia.SetupClass("cs", "a", "b", "c", "d")
        Assert.Equal("a", s.Header1)
    End Sub
End Class
