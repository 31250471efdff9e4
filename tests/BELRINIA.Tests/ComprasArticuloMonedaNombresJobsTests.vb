Imports System.Windows.Forms
Imports BELRINIA
Imports BELRINIA.Tests.InventarioComprasJobsTests

' Compras por artículo shows in USD the lines' USD amounts (the seed's at their invoice's rate, 36.50; a
' saved invoice's its own), and a saved invoice's line the article's names, as the seed's FP-2001 line of A001 shows.
<Collection("Globales.Ws")>
Public Class ComprasArticuloMonedaNombresJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    ' Compras por artículo, every group and category from yesterday to today, in the currency given: each line's
    ' document mapped to the cells asked for, joined by ":".
    Private Shared Function ComprasPorArticulo(Moneda As String, ParamArray Celdas As String()) As Dictionary(Of String, String)
        Using f As New Frm_ListaComprasPorArticulo
            f.Show()
            f.DateDesde.Value = Date.Today.AddDays(-1)
            f.cmb_Moneda.Text = Moneda
            f.Rd_grupo.Checked = True
            f.Btn_Aceptar.PerformClick()
            Return f.Data_Auditoria.Rows.Cast(Of DataGridViewRow).ToDictionary(Function(r) CStr(r.Cells("NumDoc").Value), Function(r) String.Join(":", Celdas.Select(Function(c) If(TypeOf r.Cells(c).Value Is Decimal, CDec(r.Cells(c).Value).ToString("0.00", Globalization.CultureInfo.InvariantCulture), Convert.ToString(r.Cells(c).Value)))))
        End Using
    End Function

    ' In USD, FP-1001's 3 x S001 is 10.00 a unit, 30.00 in all (1095.00 Bs at 36.50) and a saved invoice's 2 x A003
    ' its own USD price and total with IVA (0.50, 1.16); in Bs both as before (18.25 Bs: 42.34).
    <Fact>
    Public Sub EnUsdMuestraLosMontosEnDolares()
        GuardarFactura("4701", "A003", "2")
        Dim Usd = ComprasPorArticulo("USD", "Precio", "TotalLinea")
        Assert.Equal("10.00:30.00", Usd("FP-1001"))
        Assert.Equal("0.50:1.16", Usd("4701"))
        Dim Bs = ComprasPorArticulo("Bs", "Precio", "TotalLinea")
        Assert.Equal("365.00:1095.00", Bs("FP-1001"))
        Assert.Equal("18.25:42.34", Bs("4701"))
    End Sub

    ' A saved invoice's A001 line shows the article's department, group and subgroup as FP-2001's does, and the
    ' origin and location its master holds (none).
    <Fact>
    Public Sub FacturaGuardadaMuestraLosNombresDelArticulo()
        GuardarFactura("4702", "A001", "4")
        Dim Lineas = ComprasPorArticulo("Bs", "NomDepartamento", "NomGrpArticulo", "NomSubgrupo", "Procedencia", "Ubicacion")
        Assert.Equal("VIVERES:ALIMENTOS:HARINAS:NACIONAL:PASILLO 1", Lineas("FP-2001"))
        Assert.Equal("VIVERES:ALIMENTOS:HARINAS::", Lineas("4702"))
    End Sub
End Class
