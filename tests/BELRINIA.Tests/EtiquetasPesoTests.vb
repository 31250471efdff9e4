Imports BELRINIA

' The weighed-article label job (Frm_ImprimeEtiquetasPeso) prints the barcode that CodeBars builds
' from the scale's configuration.
Public Class EtiquetasPesoTests

    <Fact>
    Public Sub CodigoDeBarrasPesoLlevaArticuloPesoYDigito()
        Dim Codigo As String = CodeBars.CrearCodigoBarrasPeso(New ConfiguracionBalanza(), 12345, 1.25D)
        Assert.Equal("2012345012509", Codigo)
    End Sub

    <Fact>
    Public Sub CodigoDeArticuloDemasiadoLargoDaVacio()
        Assert.Equal("", CodeBars.CrearCodigoBarrasPeso(New ConfiguracionBalanza(), 1234567, 1D))
    End Sub

End Class
