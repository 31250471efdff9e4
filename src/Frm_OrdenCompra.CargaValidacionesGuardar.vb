' Sets up a purchase order entry form and saves it. On load it fills the currency list, clears and
' formats the controls, binds the grid to the LINE table of an order dataset fetched for an empty
' id, and asks the service for the next order number. Once the Loaded flag is set, resizing
' reapplies the formatting. Saving asks for confirmation, cleans nulls, validates the fields, and
' then calls Guardar, whose return value is either a failure marker or the saved document number.
Partial Public Class Frm_OrdenCompra
    Inherits System.Windows.Forms.Form

    Private WithEvents cellTextBox As System.Windows.Forms.DataGridViewTextBoxEditingControl


#Region "Funciones/Metodos"
    Private Sub Frm_OrdenCompra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LLenarComboMoneda()
        LimpiarControles()
        FormatearGrid(Grd_Articulos)
        ' Fetching with an empty id yields the dataset whose LINE table the grid edits and that
        ' validation and saving later read.
        ds_Orden = Ws.GetOrdenById("")
        Grd_Articulos.DataSource = ds_Orden.Tables("LINE")
        ' Resize checks this flag, so formatting only runs after the grid has been bound.
        Loaded = True
        DarFormato()
        Correlativos()
        TotalizarLineas()
    End Sub
    Private Sub Frm_OrdenCompra_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            If Loaded = True Then
                DarFormato()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub LLenarComboMoneda()
        Cmb_Moneda.Items.Add("Bs")
        Cmb_Moneda.Items.Add("USD")

        ' The comparison is case-insensitive. Any value other than USD selects the first item.
        If ConfigPOS.Interfaces.MonedaVisualizaion.ToUpper = "USD" Then
            Cmb_Moneda.SelectedIndex = 1
        Else
            Cmb_Moneda.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Returns "1" when the first table has rows and "0" when it is empty. If the call throws, it
    ''' returns the exception message instead, so callers must test for the exact strings.
    ''' </summary>
    Private Function BuscarSucursal() As String
        Try
            ds_DatosSucursal = Ws.GetDatosEmpresaSucursal
            If ds_DatosSucursal.Tables(0).Rows.Count > 0 Then
                Return "1"
            Else
                Return "0"
            End If
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function
    Private Sub Correlativos()
        Correlativo = Ws.GetNextOrdenNumber
        Txt_NumDocumento.Text = Correlativo
    End Sub
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click, MenuItemGuardar.Click
        Dim rst As DialogResult
        Dim numFactura As String = ""
        rst = MessageBox.Show("El documento no podra ser modificado,¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If rst = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        LimpiarNulosDataSet(ds_Orden)
        Dim val As String = ValidacionesGuardar()
        If val = "0" Then
            Dim Err As String = Guardar()
            ' "-1" means the save did not complete. Any other value is treated as the document
            ' number and displayed.
            If Err = "-1" Then
                Exit Sub
            End If
            Txt_NumDocumento.Text = Err
            rst = MessageBox.Show("Operación exitosa ¿Desea imprimir el documento?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If rst = System.Windows.Forms.DialogResult.Yes Then Imprimir()
            LimpiarControles()
        End If
    End Sub


    ''' <summary>
    ''' The checks run in order and stop at the first failure. For example, a filled provider with
    ''' an empty warehouse focuses the warehouse field and returns "1". "0" means every check
    ''' passed.
    ''' </summary>
    Private Function ValidacionesGuardar() As String
        If Trim(Txt_CodProveedor.Text).Length = 0 Then
            MensajeLocal("Debe de ingresar un proveedor", Globales.TipoMensaje.Advertencia)
            Txt_CodProveedor.Focus()
            Return "1"
        ElseIf Trim(Txt_CodAlmacen.Text).Length = 0 Then
            MensajeLocal("Debe de seleccionar un Almacen", Globales.TipoMensaje.Advertencia)
            Txt_CodAlmacen.Focus()
            Return "1"
        ElseIf ds_Orden.Tables.Count < 0 Then
            MensajeLocal("Los datos para la orden de compras estan incompletos, por favor verifique", Globales.TipoMensaje.Advertencia)
            Return "1"
        ElseIf Cmb_Moneda.Text = "" Then
            MensajeLocal("Seleccione una moneda", Globales.TipoMensaje.Advertencia)
            Return "1"
        ElseIf ds_Orden.Tables("LINE").Rows.Count = 0 Then
            MensajeLocal("No tiene ningun articulo agregado a la orden, por favor verifique", Globales.TipoMensaje.Advertencia)
            Return "1"
        Else
            Return "0"
        End If
    End Function

#End Region


End Class
