Imports System.Windows.Forms
Imports BELRINIA
Imports BELRINIA.Tests.InventarioComprasJobsTests

' Compras por proveedor follows its supplier, status and "all dates" choices, for the seed's invoices
' (FP-1001 of P001 today, FP-2001 of P002 yesterday) and those saved here alike.
<Collection("Globales.Ws")>
Public Class ComprasProveedorFiltrosJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    ' Compras por proveedor with the status and supplier given, yesterday–today (Todas: any date): the references listed.
    Private Shared Function Referencias(Estatus As String, Proveedor As String, Optional Todas As Boolean = False) As String()
        Using f As New frm_Listado_Compras_Proveedores
            f.Show()
            f.cbo_Estatus.SelectedValue = Estatus
            f.codproveedor = Proveedor
            If Todas Then f.Rb_FechaTodas.Checked = True Else f.DateDesde.Value = Date.Today.AddDays(-1)
            f.Btn_Aceptar.PerformClick()
            Return f.grd_Datos.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Referencia").Value)).ToArray()
        End Using
    End Function

    ' A supplier lists only its own invoices.
    <Fact>
    Public Sub ProveedorListaSoloSusFacturas()
        Assert.Equal({"FP-2001"}, Referencias("TODOS", "P002"))
        Assert.Contains("FP-1001", Referencias("TODOS", "P001"))
        Assert.DoesNotContain("FP-2001", Referencias("TODOS", "P001"))
    End Sub

    ' A saved invoice voided in the program is listed under Anuladas (once: its void is no purchase), the seed's
    ' invoices under Procesadas.
    <Fact>
    Public Sub AnuladasListaLaFacturaAnuladaYProcesadasLasDemas()
        Dim Num = GuardarFactura("4701", "A003", "2")
        ComprasListadosSolicitudJobsTests.AnularFactura(Num)
        Assert.Equal({"4701"}, Referencias("Y", "", True))
        Dim Procesadas = Referencias("N", "")
        Assert.Contains("FP-1001", Procesadas)
        Assert.Contains("FP-2001", Procesadas)
        Assert.DoesNotContain("4701", Procesadas)
    End Sub

    ' "Todas" lists yesterday's FP-2001 too, though the dates it leaves are today's.
    <Fact>
    Public Sub TodasLasFechasListaCualquierFecha()
        Dim Todas = Referencias("TODOS", "", True)
        Assert.Contains("FP-1001", Todas)
        Assert.Contains("FP-2001", Todas)
    End Sub
End Class
