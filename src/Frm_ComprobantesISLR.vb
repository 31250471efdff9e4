''' <summary>
''' Builds, saves, reloads and annuls retention vouchers (comprobantes), each kept as one DataSet
''' with an HDR table holding a single header row and a LINE table holding detail rows. A supplier
''' picked through Frm_Busqueda narrows the pending-documents grid to that supplier. Checking a
''' document there imports its breakdown rows from the service into LINE, and unchecking removes
''' them. After each change the lines are renumbered and the totals recomputed. Saving sums LINE
''' into a fresh header row, sends the whole DataSet to the service and writes the returned number
''' back into both tables. AsignarInfoComprobante switches the form into a read-only view of an
''' existing voucher, from which it can be printed or annulled, and LimpiarControles returns the
''' form to the new-voucher state.
''' </summary>
Public Class Frm_ComprobantesISLR
    ''' <summary>
    ''' Pending-documents result; its first table is the data source of Grd_Documentos. It is
    ''' replaced on load, on reset and whenever a supplier is chosen.
    ''' </summary>
    Public DatosDocumentos As DataSet
    ''' <summary>
    ''' The voucher being edited or viewed. LINE is bound to Grd_Comprobante, HDR is rebuilt on
    ''' save, and the whole set is what Guardar sends and Imprimir copies.
    ''' </summary>
    Public DatosComprobantes As DataSet
    ''' <summary>
    ''' Company and branch data, filled only by BuscarSucursal.
    ''' </summary>
    Private ds_DatosSucursal As DataSet
    ''' <summary>
    ''' Supplier whose data goes into the header on save. LimpiarControles replaces it with a new
    ''' Proveedor, so the pending-documents query there uses a fresh object's Id_Proveedor.
    ''' </summary>
    Private InfoProveedor As New Proveedor
    ''' <summary>
    ''' Stays False until both grids have data sources. The Resize handler checks it because
    ''' formatting looks up columns by name, and those columns exist only after binding.
    ''' </summary>
    Private Loaded As Boolean = False

    ''' <summary>
    ''' Declared WithEvents so that the KeyDown and KeyPress handlers below follow whichever text
    ''' editor Grd_Comprobante is showing at the moment.
    ''' </summary>
    Private WithEvents cellTextBox As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' LimpiarControles already binds both grids. The sources are then rebound here with empty
    ''' filters before Loaded is set and the column formats are applied.
    ''' </summary>
    Private Sub Frm_ComprobantesISLR_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LimpiarControles()

        FormatearGrid(Grd_Documentos)
        FormatearGrid(Grd_Comprobante)

        ' An empty filter string is passed here; only the first table of the result is shown.
        DatosDocumentos = Ws.GetDocumentosPendienteRetencionISLR_All("")
        Grd_Documentos.DataSource = DatosDocumentos.Tables(0)

        DatosComprobantes = Ws.GetComprobanteRetencionISLR("")
        ' Only LINE is shown in the grid. HDR is left to Guardar, which clears and refills it on
        ' every save.
        Grd_Comprobante.DataSource = DatosComprobantes.Tables("LINE")

        ' Set only after both grids have data sources, so any later Resize can format them safely.
        Loaded = True
        DarFormatoDocumentos()
        DarFormatoDetalleComprobante()

        ' Correlativos only blanks the number box. The real number comes back from the service
        ' when the voucher is saved.
        Correlativos()
        BuscarSucursal()
        ' LINE is empty at this point, so every total shows zero.
        TotalizarLineas()
    End Sub
    ''' <summary>
    ''' Formatting is redone on each resize because DarFormatoDetalleComprobante decides between a
    ''' fixed width and Fill for Comentario by comparing column widths with the current grid width.
    ''' Any error here is swallowed.
    ''' </summary>
    Private Sub Frm_ComprobantesISLR_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Try
            If Loaded Then
                DarFormatoDocumentos()
                DarFormatoDetalleComprobante()
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns "1" when the branch query has rows, "0" when it has none, and the exception text on
    ''' failure. The call in Load ignores this result.
    ''' </summary>
    Private Function BuscarSucursal() As String
        Try
            ds_DatosSucursal = Ws.GetDatosEmpresaSucursal()
            If ds_DatosSucursal.Tables(0).Rows.Count > 0 Then
                Return "1" 'Operacion satisfactoria
            Else
                Return "0" 'No hay informacion
            End If
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function
    Private Sub Correlativos()
        Txt_NumDocumento.Text = ""
    End Sub
    ''' <summary>
    ''' Steps in order: confirm, then validate ("0" means valid), then Guardar, which returns the
    ''' new number or "-1". Printing is offered before LimpiarControles runs, so Imprimir still
    ''' copies the voucher that was just saved.
    ''' </summary>
    Private Sub Btn_Guardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Guardar.Click, MenuItemGuardar.Click
        If MessageBox.Show("El documento no podra ser modificado,¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' ValidacionesGuardar shows its own warning and returns "1" on the first failed check.
        Dim val As String = ValidacionesGuardar()
        If val = "0" Then
            Dim guarda As String = Guardar()
            ' When Guardar returns "-1", it has already shown its error and the form keeps its
            ' data so the user can retry.
            If guarda <> "-1" Then
                Txt_NumDocumento.Text = guarda
                If MessageBox.Show("Operación exitosa ¿Desea imprimir el documento?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Imprimir()
                End If
                LimpiarControles()
            End If
        End If
    End Sub
    'Validar Datos Mínimos para guardar
    Private Function ValidacionesGuardar() As String
        ' Only the supplier code text box is checked here, not InfoProveedor.
        If Trim(Txt_CodProveedor.Text).Length = 0 Then
            MensajeLocal("Debe de ingresar un proveedor", Globales.TipoMensaje.Advertencia)
            Txt_CodProveedor.Focus()
            Return "1"
        ElseIf DatosComprobantes.Tables.Count < 0 Then
            MensajeLocal("Los datos para el comprobante estan incompletos, por favor verifique", Globales.TipoMensaje.Advertencia)
            Return "1"
        ElseIf DatosComprobantes.Tables("LINE").Rows.Count = 0 Then
            MensajeLocal("No tiene ningun registro agregado al comprobante, por favor verifique", Globales.TipoMensaje.Advertencia)
            Return "1"
        Else
            Return "0"
        End If
    End Function
    ''' <summary>
    ''' Sums the line amounts, renumbers the lines, rebuilds the single header row and sends the
    ''' DataSet. Returns the voucher number from the service, or "-1" after showing an error
    ''' message.
    ''' </summary>
    Private Function Guardar() As String
        Try
            Dim msg As String
            Dim BaseImponible As Decimal = 0
            Dim MontoImpuesto As Decimal = 0
            Dim Exento As Decimal = 0
            Dim MontoRentecion As Decimal = 0
            Dim Total As Decimal = 0

            ' Field(Of Decimal) throws on DBNull, so every LINE row needs values in these five
            ' columns, otherwise the Catch below returns "-1". For example, two lines retaining
            ' 30.00 and 12.50 give a MontoRentecion of 42.50 in the header.
            BaseImponible = DatosComprobantes.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("BaseImponible"))

            MontoImpuesto = DatosComprobantes.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("MontoImpuesto"))

            Exento = DatosComprobantes.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("Exento"))

            MontoRentecion = DatosComprobantes.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("MontoRentecion"))

            Total = DatosComprobantes.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("Total"))

            ' HDR is emptied first because a row is added on every call. Without this, an earlier
            ' failed save would leave a second header row, and later code reads only Rows(0).
            If DatosComprobantes.Tables("HDR").Rows.Count > 0 Then DatosComprobantes.Tables("HDR").Clear()

            Dim ContadorLinea As Integer = 0
            ' Lines are renumbered 1..n in their current table order (three rows become 1, 2, 3)
            ' and stamped with the branch and the user before they are sent.
            For Each dr As DataRow In DatosComprobantes.Tables("LINE").Rows
                ContadorLinea += 1
                dr("NroLinea") = ContadorLinea
                dr("IDSucursal") = ConfigPOS.Sucursal.CodSucursal
                dr("Usuario") = Usuario
            Next

            Dim HDR As DataRow = DatosComprobantes.Tables("HDR").NewRow
            ' Blank for a new voucher, because LimpiarControles clears the box. The number the
            ' service returns replaces it after a successful save.
            HDR("NroComprobante") = Txt_NumDocumento.Text
            ' The digital number and the series stay empty at save time.
            HDR("NroDocDigital") = DBNull.Value 'Se definira al imprimir el documento
            HDR("Serie") = "" 'Se definira al imprimir el documento
            HDR("RifEmisor") = ConfigEmpresa.Rif
            HDR("NomEmisor") = ConfigEmpresa.Compañia
            HDR("DireccionEmisor") = ConfigEmpresa.Direccion
            HDR("Id_Proveedor") = InfoProveedor.Id_Proveedor
            HDR("Rif") = InfoProveedor.Rif
            HDR("NombreProveedor") = InfoProveedor.NombreProveedor
            HDR("Telefono") = InfoProveedor.Telefono
            HDR("Direccion") = InfoProveedor.Direccion
            HDR("Correo") = InfoProveedor.Correo
            HDR("BaseImponible") = BaseImponible
            ' Both percentages are fixed here (16 and 100) and do not come from the lines.
            HDR("PorcImpuesto") = 16
            HDR("MontoImpuesto") = MontoImpuesto
            HDR("PorcRetencion") = 100
            HDR("MontoRentecion") = MontoRentecion
            HDR("Total") = Total
            HDR("Comentario") = Txt_comentario.Text
            ' The picker is disabled for new vouchers and set to today, so Fecha is normally the
            ' current date. Creation and modification dates are today, and Hora is the current
            ' time of day.
            HDR("Fecha") = DP_FechaComprobante.Value
            HDR("FechaCreacion") = Date.Today
            HDR("FechaModificacion") = Date.Today
            HDR("Hora") = System.DateTime.Now.TimeOfDay
            ' "N" marks a voucher as active. AsignarInfoComprobante treats only "Y", in either
            ' case, as annulled.
            HDR("Anulado") = "N"
            HDR("MotivoAnulacion") = ""
            HDR("FechaAnulacion") = DBNull.Value
            HDR("UsuarioAnulacion") = DBNull.Value
            HDR("Usuario") = Usuario
            HDR("IdSucursal") = ConfigPOS.Sucursal.CodSucursal
            HDR("Enviado") = False
            ' Email sending is always requested. The recipient is whatever Txt_Correo holds at
            ' save time, which AsignarProveedor fills from the supplier.
            HDR("EnviarCorreo") = True
            HDR("CorreoDestinatario") = Txt_Correo.Text
            HDR("CorreoEnviado") = False
            HDR("Adicional01") = DBNull.Value
            HDR("Adicional02") = DBNull.Value
            HDR("Adicional03") = DBNull.Value
            HDR("Adicional04") = DBNull.Value
            HDR("Adicional05") = DBNull.Value
            HDR("Adicional06") = DBNull.Value
            HDR("Adicional07") = DBNull.Value
            HDR("Adicional08") = DBNull.Value
            HDR("Adicional09") = DBNull.Value
            HDR("Adicional10") = DBNull.Value
            DatosComprobantes.Tables("HDR").Rows.Add(HDR)


            ' The service gets both tables. A numeric reply is the new voucher number; any other
            ' text is treated as the error message.
            msg = Ws.CreateComprobantesRetencionISLR_Trans(DatosComprobantes)

            ' For example, a reply of "1024" counts as success, while a reply of "Timeout" is
            ' shown to the user and the method returns "-1".
            If IsNumeric(msg) Then
                ' The number is copied into the header and into every line so that the DataSet
                ' Imprimir copies matches what was stored.
                DatosComprobantes.Tables("HDR").Rows(0)("NroComprobante") = msg
                For Each dr As DataRow In DatosComprobantes.Tables("LINE").Rows
                    dr("NroComprobante") = DatosComprobantes.Tables("HDR").Rows(0)("NroComprobante")
                Next
                ' Marks every row as unchanged, so GetChanges on this set returns nothing until
                ' new edits are made.
                DatosComprobantes.AcceptChanges()

                MensajeLocal(String.Format("Comprobante Nro. {0} fue generado correctamente", msg), Globales.TipoMensaje.Exito)
                MsgBox(String.Format("Comprobante Nro. {0} fue generado correctamente", msg), MsgBoxStyle.Information)

                Return msg
            Else
                MensajeLocal("Error al guardar comprobante.", Globales.TipoMensaje.Advertencia)
                MsgBox(String.Format("Error al guardar comprobante.{0}{1}", vbCrLf, msg))
                Return "-1"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            ' An exception gets the same "-1" as a rejected save, so the caller keeps the form's
            ' data.
            Return "-1"
        End Try
    End Function
    Private Sub Btn_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click, MenuItemCancelar.Click
        ' Discards the current voucher or supplier selection and returns the form to the
        ' new-voucher layout.
        LimpiarControles()
    End Sub
    ''' <summary>
    ''' Puts the form back into new-voucher mode: a fresh supplier, a reloaded documents grid, an
    ''' empty voucher DataSet, cleared fields, totals at zero, and the buttons for a new voucher.
    ''' The same method is used by Load, Cancel, annul and error recovery.
    ''' </summary>
    Public Sub LimpiarControles()
        Correlativos()
        InfoProveedor = New Proveedor

        ' The documents grid is shown again first, so the rebinding below happens in the two-grid
        ' layout.
        ConfigurarVistaGrillas(False)

        ' InfoProveedor was just replaced, so this query uses the Id_Proveedor of a new Proveedor
        ' object.
        DatosDocumentos = Ws.GetDocumentosPendienteRetencionISLR_All(InfoProveedor.Id_Proveedor)
        Grd_Documentos.DataSource = DatosDocumentos.Tables(0)
        DarFormatoDocumentos()

        ' A fresh, empty voucher set replaces the previous one, dropping any header row and lines
        ' that were loaded.
        DatosComprobantes = Ws.GetComprobanteRetencionISLR("")
        Grd_Comprobante.DataSource = DatosComprobantes.Tables("LINE")
        DarFormatoDetalleComprobante()

        Txt_NumDocumento.Text = ""
        Txt_comentario.Text = ""
        Txt_CodProveedor.Text = ""
        Txt_NombreProveedor.Text = ""
        Txt_NombreProveedor.Text = ""
        Txt_Rif.Text = ""
        Txt_Direccion.Text = ""
        Txt_Correo.Text = ""
        ' This exact text is also what ModificarCeldaSeleccionada checks to tell a new voucher
        ' from a loaded one, so changing it here means changing it there too.
        Lbl_Estatus.Text = "Nuevo Comprobante"
        Lbl_Estatus.ForeColor = Color.Black

        FormatearGrid(Grd_Comprobante)
        Lbl_FechaAnulacion.Visible = False
        DP_FechaAnulacion.Visible = False
        Lbl_MotivoAnulacion.Visible = False
        Txt_MotivoAnulacion.Visible = False
        DP_FechaAnulacion.Value = Date.Today
        Txt_MotivoAnulacion.Text = ""
        DP_FechaComprobante.Value = Date.Today
        Btn_Provedor.Enabled = True
        ' Annul stays off until a saved, non-annulled voucher is loaded, and print stays off until
        ' something has been saved or loaded.
        Btn_Anular.Enabled = False
        Btn_Guardar.Enabled = True
        Btn_Imprimir.Enabled = False
        Btn_BuscarComprobante.Enabled = True
        DP_FechaComprobante.Enabled = False
        Grd_Comprobante.Enabled = True
        TotalizarLineas()
    End Sub
    ''' <summary>
    ''' Asks for confirmation, opens Frm_Motivo, then requires a non-blank Txt_MotivoAnulacion
    ''' before annulling. The box is cleared first so that a reason shown from the loaded voucher
    ''' cannot satisfy the check.
    ''' </summary>
    Private Sub Btn_Anular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Anular.Click, MenuItemAnular.Click
        If MessageBox.Show("Se anulara el comprobante y liberara los documentos enlazados, ¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Txt_MotivoAnulacion.Text = ""

        ' When the motive form does not exist yet it is shown modally, so the check below waits
        ' for it to close. When it already exists, it is only brought to the front and the check
        ' runs at once.
        If Frm_Motivo.Created = False Then
            Frm_Motivo.StartPosition = FormStartPosition.CenterScreen
            Frm_Motivo.Caso = "ANULAR_COMPROBANTE_ISLR"
            Frm_Motivo.TopMost = True
            Frm_Motivo.BringToFront()
            Frm_Motivo.Txt_Motivo.Focus()
            Frm_Motivo.ShowDialog()
        Else
            Frm_Motivo.Caso = "ANULAR_COMPROBANTE_ISLR"
            Frm_Motivo.BringToFront()
            Frm_Motivo.Txt_Motivo.Focus()
        End If

        ' Blank or whitespace-only text stops the annulment here, with a warning.
        If Trim(Txt_MotivoAnulacion.Text).Length = 0 Then
            MensajeLocal("Debe indicar el motivo de anulación", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        AnularOrdenCompra()
    End Sub
    ''' <summary>
    ''' Annuls the loaded voucher using the number and comment in HDR row 0, which only
    ''' AsignarInfoComprobante fills before Btn_Anular is enabled. The stored comment gets
    ''' "Comprobante Anulado." and a line break in front of it.
    ''' </summary>
    Private Sub AnularOrdenCompra()
        Dim Nrocomp As String = DatosComprobantes.Tables("HDR").Rows(0)("NroComprobante")
        Dim Comentario As String = String.Format("Comprobante Anulado.{0}{1}", vbCrLf, DatosComprobantes.Tables("HDR").Rows(0)("Comentario"))
        Dim msg As String = Ws.UpdateComprobantesRetencionISLR_AnuladoById(Nrocomp, Comentario, Txt_MotivoAnulacion.Text, Usuario)

        ' "0" is the only reply treated as success. Any other text is shown as a warning and the
        ' voucher stays on screen.
        If msg <> "0" Then
            MensajeLocal(msg, Globales.TipoMensaje.Advertencia)
        Else
            MensajeLocal("Comrpobante Anulado satisfactoriamente", Globales.TipoMensaje.Exito)
            Btn_Guardar.Enabled = True
            ' After a successful annulment, the form goes back to a blank new voucher.
            LimpiarControles()
        End If
    End Sub
    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click, MenuItemImprimir.Click
        Imprimir()
    End Sub
    ''' <summary>
    ''' Passes the voucher to the report window through the shared Data_Reporte and Reporte values.
    ''' Copy makes Data_Reporte a separate DataSet, so clearing the form right after printing does
    ''' not touch the report data.
    ''' </summary>
    Private Sub Imprimir()
        ' Counts grid rows, so a voucher with no lines is not printed.
        If Grd_Comprobante.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Show_Progress(msg_loading, 30)

        Data_Reporte = Nothing
        Reporte = "Comprobante Retencion ISLR"

        Data_Reporte = DatosComprobantes.Copy

        ' An already open report window is closed and shown again instead of being reused as is.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        Try
            ' Errors while closing the splash screen are ignored so they cannot stop printing.
            CerrarSplashRobusto()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Opens the shared search form in voucher mode with Caso "COMPROBANTE_ISLR". The form is
    ''' modal, so this handler returns only after it closes.
    ''' </summary>
    Private Sub Btn_BuscarComprobante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_BuscarComprobante.Click
        Dim oFrm As New Frm_Busqueda
        oFrm.StartPosition = FormStartPosition.CenterScreen
        oFrm.Caso = "COMPROBANTE_ISLR"
        oFrm.Text = "Buscar Comprobante ISLR"
        oFrm.Lbl_Buscar.Text = "Nro. Comprobante"
        oFrm.ShowDialog()
    End Sub
    ''' <summary>
    ''' This replaces DatosComprobantes with the voucher read from the service, and the screen changes,
    ''' only when a header row comes back.
    ''' </summary>
    Public Sub AsignarInfoComprobante(NroComprobante As String)

        Try
            'Buscar informacion del comprobante
            Dim Ds_Comprobante As DataSet = Ws.GetComprobanteRetencionISLR(NroComprobante)
            ' When the number has no header row, nothing on the form changes.
            If Ds_Comprobante.Tables("HDR").Rows.Count > 0 Then
                DatosComprobantes = Ds_Comprobante
                ' Switches to the single-grid layout used for viewing a saved voucher.
                ConfigurarVistaGrillas(True)

                If IsDBNull(DatosComprobantes.Tables("HDR").Rows(0)("NroComprobante")) Then
                    Txt_NumDocumento.Text = ""
                Else
                    Txt_NumDocumento.Text = DatosComprobantes.Tables("HDR").Rows(0)("NroComprobante")
                End If
                If IsDBNull(DatosComprobantes.Tables("HDR").Rows(0)("Id_Proveedor")) Then
                    Txt_CodProveedor.Text = ""
                Else
                    Txt_CodProveedor.Text = DatosComprobantes.Tables("HDR").Rows(0)("Id_Proveedor")
                End If

                ' Looks up the supplier by the header's Id_Proveedor and loads InfoProveedor when
                ' found. The header fields read below then overwrite the name, Rif, address and
                ' email boxes, so the values stored on the voucher are what end up displayed.
                Dim ds As DataSet = Ws.GetProveedorByCodigo(Txt_CodProveedor.Text)
                If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
                    InfoProveedor.CargarInformacion(ds)

                    Txt_CodProveedor.Text = InfoProveedor.Id_Proveedor
                    Txt_NombreProveedor.Text = InfoProveedor.NombreProveedor
                    Txt_Rif.Text = InfoProveedor.Rif
                    Txt_Direccion.Text = InfoProveedor.Direccion
                    Txt_Correo.Text = InfoProveedor.Correo
                End If
                If IsDBNull(DatosComprobantes.Tables("HDR").Rows(0)("Rif")) Then
                    Txt_Rif.Text = ""
                Else
                    Txt_Rif.Text = DatosComprobantes.Tables("HDR").Rows(0)("Rif")
                End If
                If IsDBNull(DatosComprobantes.Tables("HDR").Rows(0)("NombreProveedor")) Then
                    Txt_NombreProveedor.Text = ""
                Else
                    Txt_NombreProveedor.Text = DatosComprobantes.Tables("HDR").Rows(0)("NombreProveedor")
                End If
                If IsDBNull(DatosComprobantes.Tables("HDR").Rows(0)("Direccion")) Then
                    Txt_Direccion.Text = ""
                Else
                    Txt_Direccion.Text = DatosComprobantes.Tables("HDR").Rows(0)("Direccion")
                End If
                If IsDBNull(DatosComprobantes.Tables("HDR").Rows(0)("Correo")) Then
                    Txt_Correo.Text = ""
                Else
                    Txt_Correo.Text = DatosComprobantes.Tables("HDR").Rows(0)("Correo")
                End If
                If IsDBNull(DatosComprobantes.Tables("HDR").Rows(0)("Fecha")) Then
                    DP_FechaComprobante.Value = Date.Today
                Else
                    ' CDate converts the stored value; DBNull gets today's date instead, both here
                    ' and for the annulment date below.
                    DP_FechaComprobante.Value = CDate(DatosComprobantes.Tables("HDR").Rows(0)("Fecha"))
                End If
                If IsDBNull(DatosComprobantes.Tables("HDR").Rows(0)("Comentario")) Then
                    Txt_comentario.Text = ""
                Else
                    Txt_comentario.Text = DatosComprobantes.Tables("HDR").Rows(0)("Comentario")
                End If
                If IsDBNull(DatosComprobantes.Tables("HDR").Rows(0)("FechaAnulacion")) Then
                    DP_FechaAnulacion.Value = Date.Today
                Else
                    DP_FechaAnulacion.Value = CDate(DatosComprobantes.Tables("HDR").Rows(0)("FechaAnulacion"))
                End If
                If IsDBNull(DatosComprobantes.Tables("HDR").Rows(0)("MotivoAnulacion")) Then
                    Txt_MotivoAnulacion.Text = ""
                Else
                    Txt_MotivoAnulacion.Text = DatosComprobantes.Tables("HDR").Rows(0)("MotivoAnulacion")
                End If

                ' UCase means either "Y" or "y" marks the voucher as annulled and shows the
                ' annulment fields. Any other value, including "N", shows it as saved with
                ' annulling allowed.
                Select Case UCase(DatosComprobantes.Tables("HDR").Rows(0)("Anulado"))
                    Case "Y"
                        Btn_Anular.Enabled = False
                        Lbl_Estatus.Text = "Anulado"
                        Lbl_Estatus.ForeColor = Color.Red
                        Lbl_FechaAnulacion.Visible = True
                        DP_FechaAnulacion.Visible = True
                        Lbl_MotivoAnulacion.Visible = True
                        Txt_MotivoAnulacion.Visible = True
                    Case Else
                        Btn_Anular.Enabled = True
                        Lbl_Estatus.Text = "Guardado"
                        Lbl_Estatus.ForeColor = Color.Green
                        Lbl_FechaAnulacion.Visible = False
                        DP_FechaAnulacion.Visible = False
                        Lbl_MotivoAnulacion.Visible = False
                        Txt_MotivoAnulacion.Visible = False
                End Select

                ' The grid is rebound only when the voucher has lines.
                If DatosComprobantes.Tables("LINE").Rows.Count > 0 Then
                    Grd_Comprobante.DataSource = DatosComprobantes.Tables("LINE")
                    DarFormatoDetalleComprobante()
                End If

                ' A loaded voucher is view-only: saving, searching and changing the supplier are
                ' disabled until Cancel or an annulment runs LimpiarControles.
                Btn_Guardar.Enabled = False
                Btn_Imprimir.Enabled = True
                Btn_BuscarComprobante.Enabled = False
                Btn_Provedor.Enabled = False
                DP_FechaComprobante.Enabled = False

                TotalizarLineas()
            End If

        Catch ex As Exception
            ' On failure the error is shown and the form is reset. The inner Try keeps a failure
            ' during the reset from leaving this handler.
            MensajeLocal(String.Format("Error al cargar comprobante. {0}", ex.Message), Globales.TipoMensaje.Advertencia)
            Try
                LimpiarControles()
            Catch
            End Try
        End Try
    End Sub
    'Buscar provedor con documentos pendiente por recibir
    Private Sub Btn_Provedor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Provedor.Click
        ' The supplier is applied only when the search produced at least one row.
        Dim ds_Proveedor As New DataSet
        BuscarProveedor(ds_Proveedor)

        If ds_Proveedor.Tables.Count > 0 AndAlso ds_Proveedor.Tables(0).Rows.Count > 0 Then
            AsignarProveedor(ds_Proveedor)
        End If
    End Sub
    ''' <summary>
    ''' ds_Proveedor is ByRef. It starts empty and is filled
    ''' only when the search form left rows in Ds_GBusqueda.
    ''' </summary>
    Private Sub BuscarProveedor(ByRef ds_Proveedor As DataSet)
        ds_Proveedor = New DataSet
        Dim oFrm As New Frm_Busqueda
        oFrm.StartPosition = FormStartPosition.CenterScreen
        oFrm.Caso = "PROVEEDOR"
        oFrm.Text = "Buscar Proveedor"
        oFrm.Lbl_Buscar.Text = "Codigo/Nombre"
        oFrm.ShowDialog()

        ' Ds_GBusqueda is shared with the search form. Its rows are copied out and then Reset, so
        ' the next search does not see this result.
        If Ds_GBusqueda.Tables.Count > 0 AndAlso Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
            ds_Proveedor = Ds_GBusqueda.Copy
        End If

        Ds_GBusqueda.Reset()
    End Sub
    ''' <summary>
    ''' Loads the chosen supplier into InfoProveedor and the text boxes, then reloads the pending
    ''' documents for that supplier's Id_Proveedor.
    ''' </summary>
    Private Sub AsignarProveedor(ByVal ds_Proveedor As DataSet)
        If ds_Proveedor.Tables.Count > 0 AndAlso ds_Proveedor.Tables(0).Rows.Count > 0 Then
            InfoProveedor.CargarInformacion(ds_Proveedor)
            Txt_CodProveedor.Text = InfoProveedor.Id_Proveedor
            Txt_NombreProveedor.Text = InfoProveedor.NombreProveedor
            Txt_Rif.Text = InfoProveedor.Rif
            Txt_Direccion.Text = InfoProveedor.Direccion
            Txt_Correo.Text = InfoProveedor.Correo

            DatosDocumentos = Ws.GetDocumentosPendienteRetencionISLR_All(InfoProveedor.Id_Proveedor)
            Grd_Documentos.DataSource = DatosDocumentos.Tables(0)
            DarFormatoDocumentos()
            ' Clears the rows of every table in the voucher set, so lines picked for a previous
            ' supplier do not carry over to the new one.
            DatosComprobantes.Clear()

        End If
    End Sub
    ''' <summary>
    ''' Keyboard shortcuts go through PerformClick, so the same handlers run as for the buttons: F2
    ''' save, F3 cancel, F4 annul, F6 print, F7 search. Escape closes and disposes the form, and F5
    ''' does nothing.
    ''' </summary>
    Private Sub Frm_ComprobantesISLR_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Btn_Guardar.PerformClick()
            Case Keys.F3
                Btn_Cancelar.PerformClick()
            Case Keys.F4
                Btn_Anular.PerformClick()
            Case Keys.F6
                Btn_Imprimir.PerformClick()
            Case Keys.F7
                Btn_BuscarComprobante.PerformClick()
            Case Keys.Escape
                Me.Close()
                MyBase.Dispose()
            Case Keys.F5

        End Select
    End Sub
    ''' <summary>
    ''' Each time the menu opens, every item copies the enabled state and image of its button. Both
    ''' share one handler, so the menu offers exactly what the buttons allow.
    ''' </summary>
    Private Sub ContextMenuPrincipal_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuPrincipal.Opening
        MenuItemGuardar.Enabled = Btn_Guardar.Enabled
        MenuItemCancelar.Enabled = Btn_Cancelar.Enabled
        MenuItemAnular.Enabled = Btn_Anular.Enabled
        MenuItemImprimir.Enabled = Btn_Imprimir.Enabled

        MenuItemGuardar.Image = Btn_Guardar.Image
        MenuItemCancelar.Image = Btn_Cancelar.Image
        MenuItemAnular.Image = Btn_Anular.Image
        MenuItemImprimir.Image = Btn_Imprimir.Image
    End Sub
    ''' <summary>
    ''' Hides every column and makes it read-only, then shows and labels a chosen few. This relies
    ''' on the service table containing Checked, TicketFiscal, DescTipoDoc, NroControl, FechaDoc and
    ''' Total.
    ''' </summary>
    Private Sub DarFormatoDocumentos()
        'Ocultar columnas que no son necesarias
        For i As Integer = 0 To Grd_Documentos.Columns.Count - 1
            Grd_Documentos.Columns(i).ReadOnly = True
            Grd_Documentos.Columns(i).Visible = False
        Next
        ' Checked is the only editable column; changing it is what adds or removes voucher lines
        ' through CellValueChanged.
        Grd_Documentos.Columns("Checked").ReadOnly = False

        Grd_Documentos.Columns("Checked").Visible = True
        Grd_Documentos.Columns("TicketFiscal").Visible = True
        Grd_Documentos.Columns("DescTipoDoc").Visible = True
        Grd_Documentos.Columns("NroControl").Visible = True
        Grd_Documentos.Columns("FechaDoc").Visible = True
        Grd_Documentos.Columns("Total").Visible = True

        Grd_Documentos.Columns("Checked").HeaderText = "Sel."
        Grd_Documentos.Columns("TicketFiscal").HeaderText = "Nro. Documento"
        Grd_Documentos.Columns("NroControl").HeaderText = "Nro. Control"
        Grd_Documentos.Columns("FechaDoc").HeaderText = "Fecha Doc."
        Grd_Documentos.Columns("Total").HeaderText = "Total Documento"

        Grd_Documentos.Columns("Checked").DisplayIndex = 0
        Grd_Documentos.Columns("FechaDoc").DisplayIndex = 1
        Grd_Documentos.Columns("DescTipoDoc").DisplayIndex = 2
        Grd_Documentos.Columns("TicketFiscal").DisplayIndex = 3
        Grd_Documentos.Columns("NroControl").DisplayIndex = 4
        Grd_Documentos.Columns("Total").DisplayIndex = 5


        ' Total is shown as currency using the VenezuelaFormat provider; the date uses the
        ' short-date pattern.
        Grd_Documentos.Columns("Total").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Grd_Documentos.Columns("FechaDoc").DefaultCellStyle.Format = "d"
        Grd_Documentos.Columns("Total").DefaultCellStyle.Format = "c"

        Grd_Documentos.Columns("Total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grd_Documentos.Columns("Checked").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_Documentos.Columns("TicketFiscal").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_Documentos.Columns("NroControl").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_Documentos.Columns("FechaDoc").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_Documentos.Columns("Total").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub
    ''' <summary>
    ''' Makes the whole voucher grid read-only, shows thirteen columns in a fixed order, and sets
    ''' currency formatting and fixed widths. It also decides whether Comentario fills the leftover
    ''' space.
    ''' </summary>
    Private Sub DarFormatoDetalleComprobante()
        Grd_Comprobante.ReadOnly = True
        'Ocultar columnas que no son necesarias
        For i As Integer = 0 To Grd_Comprobante.Columns.Count - 1
            Grd_Comprobante.Columns(i).ReadOnly = True
            Grd_Comprobante.Columns(i).Visible = False
        Next
        Grd_Comprobante.Columns("NroLinea").Visible = True
        Grd_Comprobante.Columns("DescTipoDoc").Visible = True
        Grd_Comprobante.Columns("TicketFiscal").Visible = True
        Grd_Comprobante.Columns("NroControl").Visible = True
        Grd_Comprobante.Columns("FechaDoc").Visible = True
        Grd_Comprobante.Columns("NumNotaCredito").Visible = True
        Grd_Comprobante.Columns("NumNotaDebito").Visible = True
        Grd_Comprobante.Columns("Total").Visible = True
        Grd_Comprobante.Columns("BaseImponibleRetencion").Visible = True
        Grd_Comprobante.Columns("BaseMinima").Visible = True
        Grd_Comprobante.Columns("Sustraendo").Visible = True
        Grd_Comprobante.Columns("MontoRentecion").Visible = True
        Grd_Comprobante.Columns("Comentario").Visible = True

        Grd_Comprobante.Columns("NroLinea").HeaderText = "Nro.Linea"
        Grd_Comprobante.Columns("DescTipoDoc").HeaderText = "Tipo Transaccion"
        Grd_Comprobante.Columns("TicketFiscal").HeaderText = "Nro. Documento"
        Grd_Comprobante.Columns("NroControl").HeaderText = "Nro. Control"
        Grd_Comprobante.Columns("FechaDoc").HeaderText = "Fecha Doc."
        Grd_Comprobante.Columns("NumNotaCredito").HeaderText = "Nota Crédito"
        Grd_Comprobante.Columns("NumNotaDebito").HeaderText = "Nota Débito"
        Grd_Comprobante.Columns("Total").HeaderText = "Total Documento"
        Grd_Comprobante.Columns("BaseImponibleRetencion").Visible = True
        Grd_Comprobante.Columns("BaseMinima").Visible = True
        Grd_Comprobante.Columns("Sustraendo").Visible = True
        Grd_Comprobante.Columns("MontoRentecion").HeaderText = "Monto Retenido"
        Grd_Comprobante.Columns("Comentario").HeaderText = "Concepto"


        Grd_Comprobante.Columns("NroLinea").DisplayIndex = 0
        Grd_Comprobante.Columns("FechaDoc").DisplayIndex = 1
        Grd_Comprobante.Columns("DescTipoDoc").DisplayIndex = 2
        Grd_Comprobante.Columns("TicketFiscal").DisplayIndex = 3
        Grd_Comprobante.Columns("NroControl").DisplayIndex = 4
        Grd_Comprobante.Columns("NumNotaDebito").DisplayIndex = 5
        Grd_Comprobante.Columns("NumNotaCredito").DisplayIndex = 6
        Grd_Comprobante.Columns("Total").DisplayIndex = 7
        Grd_Comprobante.Columns("BaseImponibleRetencion").DisplayIndex = 8
        Grd_Comprobante.Columns("BaseMinima").DisplayIndex = 9
        Grd_Comprobante.Columns("Sustraendo").DisplayIndex = 10
        Grd_Comprobante.Columns("MontoRentecion").DisplayIndex = 11
        Grd_Comprobante.Columns("Comentario").DisplayIndex = 12

        Grd_Comprobante.Columns("Total").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Grd_Comprobante.Columns("BaseImponible").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Grd_Comprobante.Columns("MontoImpuesto").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Grd_Comprobante.Columns("MontoRentecion").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Grd_Comprobante.Columns("BaseImponibleRetencion").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Grd_Comprobante.Columns("BaseMinima").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Grd_Comprobante.Columns("Sustraendo").DefaultCellStyle.FormatProvider = VenezuelaFormat

        Grd_Comprobante.Columns("FechaDoc").DefaultCellStyle.Format = "d"
        Grd_Comprobante.Columns("PorcImpuesto").DefaultCellStyle.Format = "N2"
        Grd_Comprobante.Columns("Total").DefaultCellStyle.Format = "c"
        Grd_Comprobante.Columns("BaseImponible").DefaultCellStyle.Format = "c"
        Grd_Comprobante.Columns("MontoImpuesto").DefaultCellStyle.Format = "c"
        Grd_Comprobante.Columns("MontoRentecion").DefaultCellStyle.Format = "c"
        Grd_Comprobante.Columns("BaseImponibleRetencion").DefaultCellStyle.Format = "c"
        Grd_Comprobante.Columns("BaseMinima").DefaultCellStyle.Format = "c"
        Grd_Comprobante.Columns("Sustraendo").DefaultCellStyle.Format = "c"

        Grd_Comprobante.Columns("PorcImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Comprobante.Columns("Total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Comprobante.Columns("BaseImponible").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Comprobante.Columns("MontoImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Comprobante.Columns("MontoRentecion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Comprobante.Columns("BaseImponibleRetencion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Comprobante.Columns("BaseMinima").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Comprobante.Columns("Sustraendo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grd_Comprobante.Columns("NroLinea").Width = 60
        Grd_Comprobante.Columns("FechaDoc").Width = 80
        Grd_Comprobante.Columns("PorcImpuesto").Width = 60
        Grd_Comprobante.Columns("Total").Width = 90
        Grd_Comprobante.Columns("BaseImponible").Width = 90
        Grd_Comprobante.Columns("MontoImpuesto").Width = 90
        Grd_Comprobante.Columns("MontoRentecion").Width = 90
        Grd_Comprobante.Columns("BaseImponibleRetencion").Width = 90
        Grd_Comprobante.Columns("BaseMinima").Width = 90
        Grd_Comprobante.Columns("Sustraendo").Width = 90

        'Comentario
        Grd_Comprobante.Columns("Comentario").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        Grd_Comprobante.Columns("Comentario").Width = 300

        ' Fixed widths alone add up to 890 pixels (60 + 80 + 5 × 90 + 300), before the five
        ' visible columns whose width is not set here. If the visible total is wider than the
        ' grid, Comentario stays at 300 and the grid scrolls; otherwise it fills the remaining
        ' space.
        If Grd_Comprobante.Columns.OfType(Of DataGridViewColumn).Where(Function(Col) Col.Visible).Select(Function(Col) Col.Width).Sum() > Grd_Comprobante.Width Then
            Grd_Comprobante.Columns("Comentario").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Grd_Comprobante.Columns("Comentario").Width = 300
        Else
            Grd_Comprobante.Columns("Comentario").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If

    End Sub
    ''' <summary>
    ''' True hides the documents grid and gives its space to the voucher grid; False shows it again
    ''' and shrinks the voucher grid. The Visible checks make a repeated call in the same mode do
    ''' nothing.
    ''' </summary>
    Private Sub ConfigurarVistaGrillas(ByVal modoBusqueda As Boolean)
        Me.SuspendLayout()

        ' The Bottom anchor is removed while Top and Height are changed, and put back afterwards.
        Grd_Comprobante.Anchor = (AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right)

        Dim difY As Integer

        If modoBusqueda AndAlso Grd_Documentos.Visible Then
            ' For example, with the documents grid at Top 50 and the voucher grid at Top 213, difY
            ' is 163: the voucher grid moves up to 50 and becomes 163 pixels taller.
            difY = Grd_Comprobante.Top - Grd_Documentos.Top
            Grd_Documentos.Visible = False

            Grd_Comprobante.Top = Grd_Documentos.Top
            With Grd_Comprobante
                .Height += difY
            End With
        ElseIf Not modoBusqueda AndAlso Not Grd_Documentos.Visible Then
            ' The restore step always moves by 163 pixels, while the hide step measures the gap.
            ' The two cancel out only when that measured gap is 163.
            difY = 163
            Grd_Documentos.Visible = True

            With Grd_Comprobante
                .Top += difY
                .Height -= difY
            End With
        End If

        Grd_Comprobante.Anchor = (AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right)

        Me.ResumeLayout()
    End Sub
    ' This event is used to enable the value of check box to be immediatly commited
    Private Sub Grd_Documentos_CurrentCellDirtyStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grd_Documentos.CurrentCellDirtyStateChanged
        If Grd_Documentos.IsCurrentCellDirty Then
            Grd_Documentos.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub
    ' This event is used to act on the value of the checkbox when changed.
    Private Sub Grd_Documentos_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd_Documentos.CellValueChanged
        'Exit if the column is not the checkbox column or if row index is -ve
        If e.RowIndex < 0 OrElse e.ColumnIndex <> Grd_Documentos.Columns("Checked").Index Then Return
        Try
            'Grab the datagridview row.
            'Grab the value specified in the datagridview cell
            ' and convert it into a boolean value.
            Dim row = Grd_Documentos.Rows(e.RowIndex)
            ' The row's NumDoc and TipoDoc together identify which lines belong to this document.
            Dim bChecked As Boolean = Convert.ToBoolean(row.Cells(e.ColumnIndex).Value)
            Dim NumDoc As String = row.Cells("NumDoc").Value.ToString
            Dim TipoDoc As String = row.Cells("TipoDoc").Value.ToString

            Dim ii As Integer

            If bChecked Then
                ' The breakdown rows are copied into LINE with ImportRow, which matches columns by
                ' name.
                Dim ds As DataSet = Ws.GetDesgloseComprobanteRetencionISLRByDocNum(NumDoc, TipoDoc)

                For Each dr As DataRow In ds.Tables(0).Rows
                    DatosComprobantes.Tables("LINE").ImportRow(dr)
                Next
            Else
                ' Every LINE row matching both NumDoc and TipoDoc is removed. The loop runs
                ' backwards so that RemoveAt does not shift a row past the index.
                For i As Integer = DatosComprobantes.Tables("LINE").Rows.Count - 1 To 0 Step -1
                    If DatosComprobantes.Tables("LINE").Rows(i)("NumDoc")?.ToString = NumDoc Then
                        If DatosComprobantes.Tables("LINE").Rows(i)("TipoDoc")?.ToString = TipoDoc Then
                            DatosComprobantes.Tables("LINE").Rows.RemoveAt(i)
                        End If
                    End If
                Next
            End If

            ii = 0
            For Each dr As DataRow In DatosComprobantes.Tables("LINE").Rows
                ii += 1
                dr("NroLinea") = ii
            Next

            TotalizarLineas()

        Catch ex As Exception
            MensajeLocal(String.Format("Error al cargar el desglose del documento. {0}", ex.Message), Globales.TipoMensaje.Advertencia)
            ' On failure the checkbox is turned back off. That change re-enters this handler on
            ' the unchecked path, which removes any rows already imported for the document.
            If True.Equals(Grd_Documentos.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                Grd_Documentos.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = False
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Sums the same five LINE columns that Guardar uses and shows them with the C2 pattern under
    ''' VenezuelaFormat. A DBNull in any of those columns throws from Field(Of Decimal).
    ''' </summary>
    Public Sub TotalizarLineas()
        Dim Retenciones As Decimal = 0
        Dim Impuestos As Decimal = 0
        Dim Subtotal As Decimal = 0
        Dim Exento As Decimal = 0
        Dim Total As Decimal = 0

        Subtotal = DatosComprobantes.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("BaseImponible"))

        Impuestos = DatosComprobantes.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("MontoImpuesto"))

        Exento = DatosComprobantes.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("Exento"))

        Retenciones = DatosComprobantes.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("MontoRentecion"))

        Total = DatosComprobantes.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("Total"))


        Txt_BaseImponible.Text = Subtotal.ToString("C2", VenezuelaFormat)
        Txt_IVA.Text = Impuestos.ToString("C2", VenezuelaFormat)
        Txt_Exento.Text = Exento.ToString("C2", VenezuelaFormat)
        Txt_Retencion.Text = Retenciones.ToString("C2", VenezuelaFormat)
        Txt_total.Text = Total.ToString("C2", VenezuelaFormat)
    End Sub
    ''' <summary>
    ''' TryCast returns Nothing for editors that are not text boxes, which detaches the WithEvents
    ''' handlers until a text editor appears again.
    ''' </summary>
    Private Sub Grd_Articulos_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles Grd_Comprobante.EditingControlShowing
        Try
            ' Para Controlar el KeyDown del TextBox relativo al Grid
            cellTextBox = TryCast(e.Control, DataGridViewTextBoxEditingControl)
        Catch ex As Exception
            MessageBox.Show("Comportamiento inesperado, consulte a soporte tecnico")
        End Try
    End Sub
    Private Sub cellTextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cellTextBox.KeyDown
        ' SoloNum runs first. On Enter the key is marked handled and the edit is committed to the
        ' bound row.
        SoloNum(sender, e)
        Try
            If (e.KeyCode = Keys.Enter) Then
                e.Handled = True
                Grd_Comprobante.EndEdit()
                Dim indexcolummna As Integer = Grd_Comprobante.CurrentCellAddress.X
                Dim indexfila As Integer = Grd_Comprobante.CurrentCellAddress.Y
                Dim NombreColumna As String = Grd_Comprobante.Columns(indexcolummna).Name

                Dim dtCambios As DataSet = DatosComprobantes.GetChanges()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Lets through digits, control characters and a single decimal separator. A comma or period is
    ''' replaced by the separator of the column's culture, which is the FormatProvider when set (it
    ''' must then be a CultureInfo) and otherwise the thread culture.
    ''' </summary>
    Private Sub cellTextBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles cellTextBox.KeyPress
        Dim tb As TextBox = TryCast(sender, TextBox)
        If tb Is Nothing Then
            e.Handled = True
            Return
        End If

        'DECLARACION DE VARIABLES
        Dim separador As Boolean
        Dim signo As Boolean
        Dim PermitirEntrada As Boolean
        Dim separadorDecimal As String = Nothing
        Dim KeyInput As Char = e.KeyChar

        Select Case KeyInput
            Case ","c, "."c
                Dim cellStyle = Grd_Comprobante.Columns(Grd_Comprobante.CurrentCellAddress.X).DefaultCellStyle
                Dim formatProvider = cellStyle.FormatProvider
                Dim ci As Globalization.CultureInfo
                If formatProvider IsNot Nothing Then
                    ci = DirectCast(formatProvider, Globalization.CultureInfo)
                Else
                    ci = Threading.Thread.CurrentThread.CurrentCulture
                End If
                separadorDecimal = ci.NumberFormat.NumberDecimalSeparator

                e.KeyChar = separadorDecimal.Chars(0)
                ' When the box is empty or fully selected, a zero and the separator are sent as
                ' keystrokes and the original key is dropped. Typing "," into an empty cell
                ' therefore produces "0" followed by the separator.
                If (tb.TextLength = 0) OrElse (tb.SelectionLength = tb.TextLength) OrElse (tb.TextLength = 1 AndAlso (tb.Text.Contains("-") OrElse Me.Text.Contains("+"))) Then
                    SendKeys.Send("{0}")
                    SendKeys.Send("{" & separadorDecimal & "}")
                    e.Handled = True
                    Return
                Else
                    separador = True
                    PermitirEntrada = True
                End If

            Case Else
                Dim isNumber As Boolean = [Char].IsDigit(e.KeyChar)
                Dim isControl As Boolean = [Char].IsControl(e.KeyChar)
                If (isNumber OrElse isControl) Then
                    ' OK
                    PermitirEntrada = True
                Else
                    e.Handled = True
                    Return
                End If
        End Select

        ' An accepted key typed over a full selection first clears the text, so the key replaces
        ' the old value.
        If PermitirEntrada And tb.SelectionLength = tb.TextLength Then tb.Text = String.Empty

        If signo Then
            If tb.SelectionStart <> 0 OrElse tb.Text.IndexOf("-") >= 0 OrElse tb.Text.IndexOf("+") >= 0 Then
                ' Son posibles si comienza la entrada y no hay signo
                e.Handled = True
                Return
            End If
        End If

        ' A second separator is rejected: with "12,5" in the box and comma as separator, another
        ' comma is ignored.
        If separador AndAlso tb.Text.IndexOf(separadorDecimal) >= 0 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter on the grid runs ModificarCeldaSeleccionada and then refreshes the totals; an empty
    ''' grid is ignored.
    ''' </summary>
    Private Sub Grd_Articulos_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Grd_Comprobante.KeyDown
        If Grd_Comprobante.RowCount = 0 Then
            Return
        Else
            Select Case e.KeyCode
                Case Keys.Enter
                    ModificarCeldaSeleccionada()
                    TotalizarLineas()

            End Select
        End If
    End Sub
    Private Sub Grd_Articulos_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd_Comprobante.CellDoubleClick
        If Grd_Comprobante.RowCount = 0 Then
            Return
        End If
        ModificarCeldaSeleccionada()
        TotalizarLineas()
    End Sub
    ''' <summary>
    ''' Acts only while the status label reads "Nuevo Comprobante", so saved and annulled vouchers
    ''' are skipped. Errors from a missing current cell are ignored.
    ''' </summary>
    Private Sub ModificarCeldaSeleccionada()
        If Grd_Comprobante.RowCount = 0 Then Return
        If Lbl_Estatus.Text <> "Nuevo Comprobante" Then Return

        Dim indexfila As Integer
        Dim fila As DataGridViewRow

        Try
            indexfila = Grd_Comprobante.CurrentCell.RowIndex
            fila = Grd_Comprobante.Rows(indexfila)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Hides the message banner once the interval set by MensajeLocal has passed, and stops the
        ' timer.
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
    ''' <summary>
    ''' Warnings get a red banner for 10 seconds and successes a green one for 5 seconds. Any other
    ''' Tipo value shows nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White

                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()

            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White

                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub

End Class
