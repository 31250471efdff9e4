Imports BELRINIA

' The weighed-article label job (Frm_ImprimeEtiquetasPeso) prints the barcode that CodeBars builds
' from the scale's configuration.
Public Class EtiquetasPesoTests

    <Fact>
    Public Sub CodigoDeBarrasPesoLlevaArticuloPesoYDigito()
        Dim Codigo As String = CodeBars.CrearCodigoBarrasPeso(New ConfiguracionBalanza(), 12345, 1.25D)
        Assert.Equal("2012345012509", Codigo)
    End Sub

    ' A shorter article code is padded with zeros on its left, so the barcode still encodes article 123.
    <Fact>
    Public Sub CodigoDeArticuloCortoSeRellenaConCerosALaIzquierda()
        Assert.Equal("2000123012506", CodeBars.CrearCodigoBarrasPeso(New ConfiguracionBalanza(), 123, 1.25D))
    End Sub

    <Fact>
    Public Sub CodigoDeArticuloDemasiadoLargoDaVacio()
        Assert.Equal("", CodeBars.CrearCodigoBarrasPeso(New ConfiguracionBalanza(), 1234567, 1D))
    End Sub

End Class
