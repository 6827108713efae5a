''' <summary>
''' Tests how OpcaoEtiqueta answers the interface's two queries, reusing one instance and changing
''' its fields between assertions.
''' </summary>
Public Class OpcaoEtiquetaTests
    <Fact>
    Public Sub IsPimacoIgnoraEspacosECaixa()
        ' Leading and trailing spaces and lowercase must still match.
        Dim opcao As IOpcaoEtiqueta = New OpcaoEtiqueta With {.mxLinguagem = " pimaco "}
        Assert.True(opcao.IsPimaco)
        opcao.mxLinguagem = "ZPL"
        Assert.False(opcao.IsPimaco)
        opcao.mxLinguagem = Nothing
        Assert.False(opcao.IsPimaco)
        Assert.False(New OpcaoEtiqueta().IsPimaco)
    End Sub

    <Fact>
    Public Sub IsEmbeddedSoNaoParaTipoD()
        Dim opcao As IOpcaoEtiqueta = New OpcaoEtiqueta
        ' A fresh instance, whose mxTipo holds the default Char, counts as embedded.
        Assert.True(opcao.IsEmbedded)
        opcao.mxTipo = "E"c
        Assert.True(opcao.IsEmbedded)
        opcao.mxTipo = "D"c
        Assert.False(opcao.IsEmbedded)
    End Sub
End Class
