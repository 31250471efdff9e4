Imports BELRINIA

' The inventory books, the controlled articles' movements, the purchases by article and the top of sales answer
' with the seed's own documents: its stock movements and stock, its POS sales and its supplier invoices.
<Collection("Globales.Ws")>
Public Class ListadosInventarioComprasJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
    End Sub

    ' These listings answer asynchronously and enable Aceptar again once the answer is shown.
    Private Shared Sub Aceptar(boton As ToolStripButton)
        boton.PerformClick()
        Dim limite = Date.Now.AddSeconds(20)
        While Not boton.Enabled AndAlso Date.Now < limite
            Application.DoEvents()
        End While
    End Sub

    Private Shared Function Movimientos(grid As DataGridView) As String()
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(":", r.Cells("CodArticulo").Value, CDec(r.Cells("Cantidad_Ini").Value), CDec(r.Cells("Cantidad_Ent").Value), CDec(r.Cells("Cantidad_Sal").Value), CDec(r.Cells("Cantidad_Fin").Value))).ToArray()
    End Function

    ' Each article's day opens at the stock less that day's and later movements and closes after the day's:
    ' yesterday A001's 25 bought (FP-2001) and A004's sale, today A001's 7, A002's 1 and A003's 2 sold and A003's 61
    ' received (transfer 3); warehouse 03 moved nothing.
    <Fact>
    Public Sub LibroDeInventarioVaDeLaExistenciaInicialALaFinalDeCadaDia()
        Using f As New Frm_LibroDeInventario
            f.Show()
            f.DateDesde.Value = Date.Today.AddDays(-1)
            Aceptar(f.Btn_Aceptar)
            Assert.Equal({"A001:102:25:0:127", "A004:41:0:1:40", "A001:127:0:7:120", "A002:81:0:1:80", "A003:1:61:2:60"}, Movimientos(f.Data_Auditoria))
            Assert.Equal(3504D, CDec(f.Data_Auditoria.Rows(2).Cells("CostoTotal_Fin").Value))
            f.Cmb_Alm.SelectedValue = "03"
            Aceptar(f.Btn_Aceptar)
            Assert.Equal(0, f.Data_Auditoria.Rows.Count)
        End Using
    End Sub

    ' The calendar book keeps the days its calendar ticks: not the day before yesterday (A002's transfer), which the
    ' calendar leaves out.
    <Fact>
    Public Sub LibroPorCalendarioSoloTieneLosDiasDeSuCalendario()
        Using f As New Frm_LibroDeInventarioCalendario
            f.Show()
            f.DateDesde.Value = Date.Today.AddDays(-2)
            Aceptar(f.Btn_Aceptar)
            Assert.Equal({"A001:102:25:0:127", "A004:41:0:1:40", "A001:127:0:7:120", "A002:81:0:1:80", "A003:1:61:2:60"}, Movimientos(f.Data_Auditoria))
        End Using
    End Sub

    ' Today's sales of the ALIMENTOS group, line by line, each with its customer and the stock before and after it.
    <Fact>
    Public Sub SustanciasControladasDanLaExistenciaAntesYDespuesDeCadaVenta()
        Using f As New Frm_ListadoMovimientoSustanciasControladas
            f.Show()
            f.Cbo_GrpArticulo.SelectedValue = "100"
            Aceptar(f.Btn_Aceptar)
            Assert.Equal({"A001:127:0:1:126", "A002:81:0:1:80", "A001:126:0:6:120"}, Movimientos(f.Grd_Reporte))
            Assert.Equal({"V-10000001", "V-10000001", "J-30000002"}, f.Grd_Reporte.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("CodCliente").Value)).ToArray())
        End Using
    End Sub

    ' Of the two supplier invoices, only FP-2001 bought an article of the ALIMENTOS group (the freight of FP-1001 has none).
    <Fact>
    Public Sub ComprasDeUnGrupoSonLasLineasDeSusFacturasDeProveedor()
        Using f As New Frm_ListaComprasPorArticulo
            f.Show()
            f.DateDesde.Value = Date.Today.AddDays(-1)
            f.Rd_grupo.Checked = True
            f.Cbo_GrupoArt.SelectedValue = "100"
            f.Btn_Aceptar.PerformClick()
            Assert.Equal({"FP-2001:A001:P002"}, f.Data_Auditoria.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("NumDoc").Value & ":" & r.Cells("CodArticulo").Value & ":" & r.Cells("Id_Proveedor").Value).ToArray())
            Assert.Equal(730D, CDec(f.Data_Auditoria.Rows(0).Cells("TotalLinea").Value))
            Assert.Equal(FormatNumber(25, 2), f.txt_tventas.Text)
        End Using
    End Sub

    ' Today's articles by units sold, most first (A001 bought yesterday), then least first.
    <Fact>
    Public Sub TopDeVentasOrdenaLasUnidadesVendidas()
        Using f As New Frm_ListadoTopVentas
            f.Show()
            Aceptar(f.Btn_Aceptar)
            Assert.Equal({"A001:7", "A003:2", "A002:1"}, f.Grd_Listado.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("CodArticulo").Value & ":" & CDec(r.Cells("Cantidad").Value)).ToArray())
            Assert.Equal(1D, CDec(f.Grd_Listado.Rows(0).Cells("Diastranscurridos").Value))
            ' (as a click does; set in code, Mono leaves the other button checked)
            f.Rb_Mas.Checked = False : f.Rb_Menos.Checked = True
            Aceptar(f.Btn_Aceptar)
            Assert.Equal({"A002", "A003", "A001"}, f.Grd_Listado.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("CodArticulo").Value)).ToArray())
        End Using
    End Sub
End Class
