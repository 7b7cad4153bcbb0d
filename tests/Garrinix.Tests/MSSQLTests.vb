Imports Garrinix.MSSQL
Imports Xunit

Public Class MSSQLTests

    <Fact>
    Public Sub Des3_CifraEDecifra()
        Dim a = Des3.EncryptText("RSSMRA80A01H501U")
        Dim b = Des3.EncryptText("VRDLGI75B02F205X")
        Assert.NotEqual(a, b)
        Assert.NotEqual("RSSMRA80A01H501U", a)
        Assert.Equal("RSSMRA80A01H501U", Des3.DecryptText(a))
    End Sub

End Class
