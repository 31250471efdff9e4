Imports BELRINIA

' The masters of article attributes (categories, textures, shapes, colours, article types, units of
' measure): what a form saves comes back when the search hands the code to a new one.
' One collection: these classes point the program's one shared proxy (Globales.Ws) at their own stand-in.
<Collection("Globales.Ws")>
Public Class MaestrosTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
    End Sub

    <Fact>
    Public Sub CategoriaGuardadaSeRecarga()
        Using f As New Frm_MaestroCategorias
            f.Txt_Codigo.Text = "T11" : f.Txt_Descripcion.Text = "CATEGORIA NUEVA"
            f.Btn_Guardar.PerformClick()
        End Using
        Using f As New Frm_MaestroCategorias
            f.BuscarCategoria("T11")
            Assert.Equal("CATEGORIA NUEVA", f.Txt_Descripcion.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TexturaGuardadaSeRecarga()
        Using f As New Frm_MaestroTexturas
            f.Txt_Codigo.Text = "T11" : f.Txt_Descripcion.Text = "RUGOSA"
            f.Btn_Guardar.PerformClick()
        End Using
        Using f As New Frm_MaestroTexturas
            f.BuscarTextura("T11")
            Assert.Equal("RUGOSA", f.Txt_Descripcion.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FormaGeometricaGuardadaSeRecarga()
        Using f As New Frm_MaestroFormaGeometrica
            f.Txt_Codigo.Text = "T11" : f.Txt_Descripcion.Text = "CILINDRICA"
            f.Btn_Guardar.PerformClick()
        End Using
        Using f As New Frm_MaestroFormaGeometrica
            f.BuscarFormaGeometrica("T11")
            Assert.Equal("CILINDRICA", f.Txt_Descripcion.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ColorGuardadoSeRecarga()
        Using f As New Frm_MaestroColores
            f.Txt_Codigo.Text = "T11" : f.Txt_Descripcion.Text = "AZUL MARINO"
            f.Btn_Guardar.PerformClick()
        End Using
        Using f As New Frm_MaestroColores
            f.BuscarColor("T11")
            Assert.Equal("AZUL MARINO", f.Txt_Descripcion.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TipoArticuloGuardadoSeRecarga()
        Using f As New Frm_MaestroTipoArt
            f.Txt_Codigo.Text = "T11" : f.Txt_Descripcion.Text = "MATERIA PRIMA"
            f.Btn_Guardar.PerformClick()
        End Using
        Using f As New Frm_MaestroTipoArt
            f.BuscarTipoArticulo("T11")
            Assert.Equal("MATERIA PRIMA", f.Txt_Descripcion.Text)
        End Using
    End Sub

    <Fact>
    Public Sub UnidadDeMedidaGuardadaSeRecargaConFactorYBloqueo()
        Using f As New Frm_MaestroUndsMedida
            ' Besides the description, the factor and the blocked flag must also come back on
            ' reload.
            f.Txt_Codigo.Text = "T11" : f.Txt_Descripcion.Text = "BULTO" : f.Txt_Factor.Text = "24" : f.Chk_Bloquedo.Checked = True
            f.Btn_Guardar.PerformClick()
        End Using
        Using f As New Frm_MaestroUndsMedida
            f.BuscarUndMed("T11")
            Assert.Equal("BULTO", f.Txt_Descripcion.Text)
            ' The factor is compared as a Decimal, so how many decimal places the reload shows
            ' does not matter.
            Assert.Equal(24D, CDec(f.Txt_Factor.Text))
            Assert.True(f.Chk_Bloquedo.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub SinCodigoNoSeGuarda()
        Using f As New Frm_MaestroColores
            f.Txt_Descripcion.Text = "SIN CODIGO"
            f.Btn_Guardar.PerformClick()
            Assert.Equal("Debe de seleccionar un código", f.Etiqueta.Text)
        End Using
        Assert.Equal(0, Globales.Ws.GetColoresAll().Tables(0).Select("NombreColor = 'SIN CODIGO'").Length)
    End Sub

End Class
