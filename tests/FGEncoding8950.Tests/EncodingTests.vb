Imports Xunit

Public Class EncodingTests
    <Fact>
    Public Sub Smoke()
        Dim enc = clsFGEncoding.GetFGEncoding
        Assert.Equal(2, enc(clsFGEncoding.DataType.MHz_Freqs))
    End Sub
End Class
