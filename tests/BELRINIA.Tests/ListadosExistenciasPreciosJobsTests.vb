Imports BELRINIA

' The stock, price and insufficiency listings: their rows are the seed's stock per warehouse, the list's prices and
' the day's sales, narrowed by the group, warehouse and dates the form sends.
' One collection: these classes point the program's one shared proxy (Globales.Ws) at their own stand-in.
<Collection("Globales.Ws")>
Public Class ListadosExistenciasPreciosJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    ''' <summary>
    ''' Pumps the message loop until the grid shows a row or 20 seconds pass. On timeout it returns
    ''' quietly, so an empty listing fails at the assertion that follows rather than here.
    ''' </summary>
    Private Shared Sub Esperar(Grilla As DataGridView)
        Dim limite = Date.Now.AddSeconds(20)
        While Grilla.Rows.Count = 0 AndAlso Date.Now < limite
            Application.DoEvents()
        End While
    End Sub

    <Fact>
    Public Sub MaestraDeUnGrupoSumaLaExistenciaDeSusAlmacenes()
        Using f As New Frm_ListadoMaestrodeArticulos
            f.Show()
            f.Cbo_GrpArticulo.SelectedValue = "200"
            f.Btn_Aceptar.PerformClick()
            ' Each row becomes "code:stock", so one array check covers both the row order and the
            ' values; group 200 must give exactly A003 and A004.
            Assert.Equal({"A003:60", "A004:38"}, f.Grd_Reporte.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("CodArticulo").Value & ":" & CDec(r.Cells("Existencia").Value)).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub ExistenciasConStockNegativoEnTodosLosAlmacenes()
        Using f As New Frm_ListaExistencia
            f.Show()
            f.Cmb_Alm.SelectedValue = "TODOS"
            f.Cbo_Existencia.SelectedValue = "N"
            f.Btn_Aceptar.PerformClick()
            Esperar(f.Data_Auditoria)
            Assert.Equal({"A004:ALMACEN SUCURSAL ESTE:-2"}, f.Data_Auditoria.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("CodArticulo").Value & ":" & r.Cells("NombreAlmacen").Value & ":" & CDec(r.Cells("Existencia").Value)).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub PreciosDeLaListaEnBsYUsdConLaExistenciaDelAlmacen()
        Using f As New Frm_ListaPrecio
            f.Show()
            f.Cmb_Alm.SelectedValue = "01"
            f.Btn_Aceptar.PerformClick()
            Esperar(f.Data_Auditoria)
            ' The prices are formatted with the invariant culture and "0.00", so the decimal
            ' separator does not depend on the machine. In each expected row TOTAL is 36.5 times
            ' TotalUsd, for example 54.75 = 1.50 × 36.5.
            Assert.Equal({"A001:36.50:1.00:120", "A002:54.75:1.50:80", "A003:29.20:0.80:60", "A004:109.50:3.00:40"}, f.Data_Auditoria.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(":", r.Cells("CodArticulo").Value, CDec(r.Cells("TOTAL").Value).ToString("0.00", Globalization.CultureInfo.InvariantCulture), CDec(r.Cells("TotalUsd").Value).ToString("0.00", Globalization.CultureInfo.InvariantCulture), CDec(r.Cells("Existencia").Value))).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub InsuficienciasSoloLasVentasQueDejaronElStockBajoCero()
        ' of today's sales only 00000201 ran short: A003 1 -> -1 before transfer 3 brought 61 at 13:30 (A001 had 126 before 00000103's 6)
        Using f As New Frm_Insuficiencia
            f.Show()
            f.Btn_Aceptar.PerformClick()
            ' The fields are document, article, stock before, quantity and resulting stock; the
            ' last is the first minus the second, 1 - 2 = -1.
            Assert.Equal({"00000201:A003:1:2:-1"}, f.gridListadoInsuficiencias.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(":", r.Cells("NumDoc").Value, r.Cells("CodArticulo").Value, CDec(r.Cells("ExistenciaAnterior").Value), CDec(r.Cells("Cantidad").Value), CDec(r.Cells("InventarioNegativo").Value))).ToArray())
            ' The grid's table belongs to a DataSet whose first table is checked apart from the
            ' grid; its rows carry article, quantity and shortfall with no document number.
            Dim Resumen = CType(f.gridListadoInsuficiencias.DataSource, DataTable).DataSet.Tables(0)
            Assert.Equal({"A003:2:-1"}, Resumen.AsEnumerable().Select(Function(r) r("CodArticulo") & ":" & CDec(r("Cantidad")) & ":" & CDec(r("InventarioNegativo"))).ToArray())
        End Using
    End Sub

    ' A start date after the end date is refused with the red message in the status bar.
    <Fact>
    Public Sub InsuficienciasConDesdeMayorQueHastaMuestranElAviso()
        Using f As New Frm_Insuficiencia
            f.Show()
            ' Only the end date moves back to yesterday, so the start date the form already holds
            ' is later than it.
            f.DateHasta.Value = Date.Today.AddDays(-1)
            f.Btn_Aceptar.PerformClick()
            Assert.Equal("La fecha inicial no puede ser mayor a la fecha final", f.Etiqueta.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StockNegativoSeReduceAlGrupoElegido()
        Using f As New frm_ListadoArticulosStockNegativo
            f.Show()
            f.cmb_Grupo.SelectedValue = "100"
            ' Mensajes runs the click and returns the messages it raised; group 100 must raise
            ' exactly one message and fill no rows.
            Assert.Single(AutorizacionCargasJobsTests.Mensajes(Sub() f.Btn_Aceptar.PerformClick()))
            Assert.Equal(0, f.grd_Datos.Rows.Count)
            f.cmb_Grupo.SelectedValue = "200"
            f.Btn_Aceptar.PerformClick()
            Assert.Equal({"A004:02:-2"}, f.grd_Datos.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("CodArticulo").Value & ":" & r.Cells("CodigoAlmacen").Value & ":" & CDec(r.Cells("Existencia").Value)).ToArray())
            ' The CodigoAlmacen cells are still read above, even though the form hides that
            ' column.
            Assert.False(f.grd_Datos.Columns("CodigoAlmacen").Visible)
        End Using
    End Sub

End Class
