' Supplier invoice form: loading fills the currency combo, clears controls, formats the article
' grid and binds it to the "LINE" table of a dataset fetched from the web service with an empty
' id. It then fetches the next document number and branch data, and limits the accounting date to
' today. Resize reformats the grid only after Loaded is set. Saving runs confirmations, null
' cleanup, validation and Guardar in order, then shows the returned number, offers printing and
' clears the form.
Partial Public Class Frm_FacturaDeProveedor
    Inherits System.Windows.Forms.Form

    Private WithEvents cellTextBox As DataGridViewTextBoxEditingControl

    Private Sub Frm_FacturaDeProveedor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LLenarComboMoneda()
        LimpiarControles()
        FormatearGrid(Grd_Articulos)
        DatosFactProveedor = Ws.GetFacturaProveedorById("")
        Grd_Articulos.DataSource = DatosFactProveedor.Tables("LINE")
        ' Set only after the grid is bound, so Resize events raised earlier during load skip
        ' reformatting.
        Loaded = True
        BanderaCambioMoneda = True
        IndiceMonedaAnterior = Cmb_Moneda.SelectedIndex
        DarFormatoFacturaProveedor()
        Correlativos()
        BuscarSucursal()
        DP_FechaContabilizacion.MaxDate = Date.Today
        DP_FechaContabilizacion.Value = Date.Today
    End Sub
    Private Sub Frm_FacturaDeProveedor_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            If Loaded Then
                ' A non-empty order number selects the order-based grid layout.
                If Txt_Orden.Text <> "" Then
                    DarFormatoFacturaProveedorOrden()
                Else
                    DarFormatoFacturaProveedor()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub LLenarComboMoneda()
        Cmb_Moneda.Items.Add("Bs")
        Cmb_Moneda.Items.Add("USD")
        ' Any configured display currency other than "USD" (case-insensitive) selects "Bs" at
        ' index 0.
        If ConfigPOS.Interfaces.MonedaVisualizaion.ToUpper = "USD" Then
            Cmb_Moneda.SelectedIndex = 1
        Else
            Cmb_Moneda.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Returns "1" when the first table has rows, "0" when it is empty, or the error message after
    ''' showing it; Load ignores the result.
    ''' </summary>
    Private Function BuscarSucursal() As String
        Try

            ds_DatosSucursal = Ws.GetDatosEmpresaSucursal()
            If ds_DatosSucursal.Tables(0).Rows.Count > 0 Then
                Return "1"
            Else
                Return "0"
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Información del Sistema", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return ex.Message
        End Try
    End Function
    Private Sub Correlativos()
        Correlativo = Ws.GetNextFacturaProveedorNumber()
        ' The box stays empty until saving, when it shows the number returned by Guardar.
        Txt_NumDocumento.Text = ""
    End Sub
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click, MenuItemGuardar.Click
        If MessageBox.Show("El documento no podra ser modificado,¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        If MessageBox.Show($"Los costos seran actualizados a partir de la moneda seleccionada en el documento (""{Cmb_Moneda.Text}"") ,¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        LimpiarNulosDataSet(DatosFactProveedor)
        ' Any result other than "0" stops the save before anything is written.
        If ValidacionesGuardar(False) <> "0" Then Exit Sub
        Dim Result = Guardar(False, Txt_Orden.Text <> "", False)
        ' "-1" aborts before price changes are recorded or the number is shown.
        If Result = "-1" Then Exit Sub
        If ConfigPOS.CambioDePrecioPorMG Then
            GuardarCambioPrecio()
        End If
        Txt_NumDocumento.Text = Result
        If MessageBox.Show("Operación exitosa ¿Desea imprimir el documento?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Imprimir()
        End If
        LimpiarControles()
    End Sub
End Class
