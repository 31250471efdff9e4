Imports BELRINIA

' A voucher's saved invoice line is deleted only through the supervisor's prompt and stays deleted once
' saved, through the reconciliation form against the stand-in's seed.
<Collection("Globales.Ws")>
Public Class ValesConciliacionJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    ' Voucher 1 reloaded as its search hands it over: the invoices of its lines.
    Private Shared Function Recargar(f As Frm_RelacionVales, Busqueda As DataGridView) As String()
        f.AgregarInfoControles(Busqueda.Rows(0))
        Return f.Data_Auditoria.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("NroFactura").Value)).ToArray()
    End Function

    <Fact>
    Public Sub LineaGuardadaBorradaConAutorizacionNoVuelve()
        Using f As New Frm_RelacionVales
            f.Show()
            Dim Busqueda As New DataGridView With {.DataSource = Globales.Ws.GetValesAConciliarAll().Tables(0)}
            ' Adding the grid to the shown form gives it the form's BindingContext, so rows from
            ' the DataSource exist before Rows(0) is read.
            f.Controls.Add(Busqueda)
            Recargar(f, Busqueda)
            For Each Linea In {({"F-111-1", "A001", "1"}), ({"F-111-2", "A003", "2"})}
                f.txt_rifproveedor.Text = "J-40000001" : f.txt_proveedor.Text = "DISTRIBUIDORA CENTRAL" : f.txt_factura.Text = Linea(0)
                f.Txt_CodArticulo.Text = Linea(1) : f.Txt_NomArticulo.Text = Linea(1) : f.Txt_Cantidad.Text = Linea(2) : f.Txt_Precio.Text = "10" : f.Txt_Iva.Text = "1,60"
                ' Runs the form's check directly so the Agregar button's state matches the fields
                ' just typed before it is clicked.
                InventarioComprasJobsTests.Llamar(f, "VerificarFacturaPorAgregar", Nothing, Nothing)
                f.Btn_Agregar.PerformClick()
            Next
            f.Btn_Guardar.PerformClick()
            ' Reloading after the save reads the lines back from the service, so both invoices
            ' must have been stored.
            Assert.Equal({"F-111-1", "F-111-2"}, Recargar(f, Busqueda))
            ' Selecting the second row makes F-111-2 the line that Eliminar removes.
            f.Data_Auditoria.CurrentCell = f.Data_Auditoria.Rows(1).Cells("NroFactura")
            Dim Pedida = False
            ' The delete click opens a modal Frm_Autorizacion, and the handler answers it; Pedida
            ' shows that the prompt was actually raised.
            AutorizacionCargasJobsTests.EnModal(Of Frm_Autorizacion)(
                Sub() f.Btn_Eliminar.PerformClick(),
                Sub(Prompt)
                    Pedida = True
                    Prompt.Txt_con.Text = "Belrinia26"
                    Prompt.Btn_Aceptar.PerformClick()
                End Sub)
            Assert.True(Pedida)
            ' A second save and reload confirm that the removal was stored, not only taken off the
            ' grid.
            f.Btn_Guardar.PerformClick()
            Assert.Equal({"F-111-1"}, Recargar(f, Busqueda))
        End Using
    End Sub
End Class
