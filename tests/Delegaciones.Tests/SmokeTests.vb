Public Class SmokeTests
    <Fact>
    Public Sub Cifra()
        Assert.NotNull(New Delegacionesv2.CYROBEXProc())
    End Sub
End Class
