Imports BELRINIA

' Registers and the sales-book calendar, done through their forms against the stand-in.
<Collection("Globales.Ws")>
Public Class CajasLibrosJobsTests
    Implements IClassFixture(Of StandInFixture)

    ''' <summary>
    ''' Saves a register and the sales-book calendar through their forms, then opens a new form
    ''' instance to check each change was stored. The constructor points Globales.Ws at the
    ''' fixture's Url, sets user 1 and loads the POS parametrisation first.
    ''' </summary>
    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    <Fact>
    Public Sub CajaCambiadaSeGuardaYSeRecargaConSusAlmacenes()
        Using f As New Frm_Caja
            f.Show()
            f.BuscarCaja("02")
            f.Txt_NomCaja.Text = "CAJA DOS"
            f.Btn_Guardar.PerformClick()
        End Using
        Using f As New Frm_Caja
            f.Show()
            f.BuscarCaja("02")
            Assert.Equal("CAJA DOS", f.Txt_NomCaja.Text)
            ' A field that was not edited keeps its stored value, so saving only the name leaves
            ' the POS series intact.
            Assert.Equal("C2", f.Txt_CodSeriePOS.Text)
            ' The box still has one warehouse after the rename and reload.
            Assert.Equal(1, f.DatosCaja.Tables("Almacenes").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub CalendarioDelLibroDeVentasMarcadoSeMuestraDeNuevo()
        Using f As New Frm_ParametrizacionLibroVenta
            f.Show()
            f.DateDesde.Value = Date.Today : f.DateHasta.Value = Date.Today
            f.Btn_Consultar.PerformClick()
            ' Ticks column "02" of the first row for the single-day range queried above.
            f.Grd_Parametros.Rows(0).Cells("02").Value = True
            f.Btn_Guardar.PerformClick()
        End Using
        Using f As New Frm_ParametrizacionLibroVenta
            f.Show()
            f.DateDesde.Value = Date.Today : f.DateHasta.Value = Date.Today
            f.Btn_Consultar.PerformClick()
            ' The same range queried again must show the tick stored by the save.
            Assert.True(CBool(f.Grd_Parametros.Rows(0).Cells("02").Value))
        End Using
    End Sub

End Class
