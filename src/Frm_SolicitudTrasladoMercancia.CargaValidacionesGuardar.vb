Imports BELRINIA.Google_Traslate
Imports UHFReader188CSharp

Partial Public Class Frm_SolicitudTrasladoMercancia
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grd_Articulos_EditingControlShowing stores the grid's active edit box here, so
    ''' cellTextBox_KeyDown and cellTextBox_KeyPress only fire while a cell is being edited.
    ''' </summary>
    Dim WithEvents cellTextBox As DataGridViewTextBoxEditingControl


#Region "Eventos"
    ''' <summary>
    ''' The LINE table that the grid binds to comes from GetSolicitudTrasladoMercanciaById with an
    ''' empty id. Loaded is set only after the binding, so Resize events raised earlier skip
    ''' DarFormato.
    ''' </summary>
    Private Sub Frm_SolicitudTrasladoMercancia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LLenarComboMoneda()
        LimpiarControles()
        Globales.FormatearGrid(Grd_Articulos)
        DatosSolicitudTraslado = Ws.GetSolicitudTrasladoMercanciaById("")
        Grd_Articulos.DataSource = DatosSolicitudTraslado.Tables("LINE")
        Loaded = True
        DarFormato()
        ' Capping MaxDate at today keeps the date picker from choosing a future date.
        DateDesde.MaxDate = DateTime.Today
        DateDesde.Value = DateTime.Today
    End Sub

    Private Sub Frm_SolicitudTrasladoMercancia_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            ' Formatting waits until Load has bound the grid, and any error while resizing is
            ' ignored.
            If Loaded Then _
                DarFormato()
        Catch ex As Exception
        End Try
    End Sub

    Public Sub SucursalOrigen()
        Try
            ' The origin branch always comes from the POS configuration. If reading it fails, the
            ' error is shown and the user is asked to synchronize.
            Txt_CodSucOrigen.Text = ConfigPOS.Sucursal.CodSucursal
            Lbl_NomSucOrigen.Text = ConfigPOS.Sucursal.NombreSucursal
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "No se encuentran sucursales por favor sincronizar")
        End Try
    End Sub

    Private Sub LLenarComboMoneda()
        Me.Cmb_Moneda.Items.Add("Bs")
        Me.Cmb_Moneda.Items.Add("USD")

        ' The comparison ignores case. Index 1 is "USD", and any other setting selects "Bs".
        ' AgregarArticulo and TotalizarLineas branch on exactly that "Bs" text.
        If ConfigPOS.Interfaces.MonedaVisualizaion.ToUpper() = "USD" Then
            Me.Cmb_Moneda.SelectedIndex = 1
        Else
            Me.Cmb_Moneda.SelectedIndex = 0
        End If
    End Sub

    Private Sub Correlativos()
        ' The next number is fetched per origin branch, so Txt_CodSucOrigen must already hold the
        ' branch. AgregarArticulo writes this value into each new line's NumDoc.
        Correlativo = Ws.GetNextSolicitudTrasladoCorrelativo(Txt_CodSucOrigen.Text)
        Txt_NumDocumento.Text = ""
    End Sub

#Region "Iconos"

    Private Sub Btn_Guardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Guardar.Click, MenuItemGuardar.Click
        ' Answering No returns before validation, and nothing is changed.
        If MessageBox.Show("El documento no podra ser modificado,¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then _
            Exit Sub

        ' Validation passes only on "0". Guardar returns "-1" on failure, which stops the flow
        ' before the number is shown and the form is cleared.
        If ValidacionesGuardar(False) = "0" Then
            ' This local variable hides the form-level Correlativo, so the value that
            ' AgregarArticulo stamps on lines is not touched here.
            Dim Correlativo As String
            Correlativo = Guardar(False)

            If Correlativo = "-1" Then Exit Sub

            Me.Txt_NumDocumento.Text = Correlativo
            If MessageBox.Show("Operación exitosa ¿Desea imprimir el documento?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then _
               Imprimir()

            LimpiarControles()
        End If
    End Sub

    ''' <summary>
    ''' The checks run in order and stop at the first failure with a red banner, returning "1". "0"
    ''' means every check passed. Passing True for Preliminar skips the per-line quantity check.
    ''' </summary>
    Private Function ValidacionesGuardar(ByVal Preliminar As Boolean) As String
        Try
            If Trim(Txt_CodSucOrigen.Text).Length = 0 Then
                MensajeLocal("Debe de seleccionar una Sucursal  de Origen", Globales.TipoMensaje.Advertencia)
                Txt_CodAlmOrigen.Focus()
                Return "1"
            End If

            If Trim(Txt_CodAlmOrigen.Text).Length = 0 Then
                MensajeLocal("Debe de seleccionar un Almacen de Origen", Globales.TipoMensaje.Advertencia)
                Txt_CodAlmOrigen.Focus()
                Return "1"
            End If

            If Trim(Txt_CodSucDestino.Text).Length = 0 Then
                MensajeLocal("Debe de seleccionar una Sucursal de Destino", Globales.TipoMensaje.Advertencia)
                Txt_CodSucDestino.Focus()
                Return "1"
            End If


            ' Both the grid and its bound LINE table are checked for rows.
            If Grd_Articulos.Rows.Count = 0 Then
                MensajeLocal("Debe agregar un articulo", Globales.TipoMensaje.Advertencia)
                Txt_CodArticulo.Focus()
                Return "1"
            End If

            If DatosSolicitudTraslado.Tables.Count < 1 Then
                MensajeLocal("Los datos para el Traslado de Mercancia estan incompletos, por favor verifique", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If

            If DatosSolicitudTraslado.Tables("LINE").Rows.Count = 0 Then
                MensajeLocal("No tiene ningun articulo agregado a el Traslado de Mercancia, por favor verifique", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If

            If Not Preliminar Then
                Dim rptError As Boolean = False

                ' The loop stops at the first line whose Cantidad is 0 and names its article and
                ' line number in the banner.
                For Each Rowx As DataRow In DatosSolicitudTraslado.Tables("LINE").Rows
                    If Rowx("Cantidad") = 0 Then
                        MensajeLocal(String.Format("No ha indicado la cantidad en el Articulo:{0}, Nro.Linea:{1}", Rowx("CodArticulo"), Rowx("NroLinea")), Globales.TipoMensaje.Advertencia)
                        rptError = "1"
                        Exit For
                    Else
                        rptError = "0"
                    End If
                Next

                If rptError = "1" Then Return "1"

            End If


            Return "0"
        Catch ex As Exception
            ' Any exception is shown and treated as a failed validation.
            MsgBox(ex.Message)
            Return "1"
        End Try
    End Function



#End Region

#End Region

End Class
