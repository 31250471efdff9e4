' Windows Forms screen that builds, saves, loads, voids and prints tax withholding vouchers
' through the Ws service. In creation mode the user picks a provider, and that provider's pending
' documents fill Grd_Documentos. Ticking a document imports its breakdown rows into the LINE table
' of DatosComprobantes, which Grd_Comprobante shows and TotalizarLineas sums. Guardar adds one HDR
' row built from those totals, InfoProveedor and company settings, then sends the whole DataSet in
' one call that returns the voucher number. AsignarInfoComprobante swaps in a saved voucher and
' switches to a read-only layout, and LimpiarControles returns to creation mode. The Lbl_Estatus
' text doubles as the mode flag, and both grids must be rebound and reformatted each time their
' DataSet is replaced.
Imports System.Data.SqlClient
Imports ExcelDataReader
Imports System.Globalization
Imports NORVALOR_ComponentesVisuales.cls_validaciones
Public Class Frm_ComprobantesIVA
    ''' <summary>
    ''' Pending documents for the current provider, bound to Grd_Documentos. Its first table must
    ''' carry Checked, NumDoc, TipoDoc and every column named in DarFormatoDocumentos.
    ''' </summary>
    Public DatosDocumentos As DataSet
    ''' <summary>
    ''' The working voucher: a HDR table, which holds at most one row after Guardar, and a LINE
    ''' table bound to Grd_Comprobante. It is replaced wholesale on reset and on load, so the grid's
    ''' DataSource must be set again after each replacement.
    ''' </summary>
    Public DatosComprobantes As DataSet
    Dim ds_DatosSucursal As DataSet
    ''' <summary>
    ''' Provider chosen for the voucher. Its Id_Proveedor, CodigoRetIVA and PorcRetIVA feed the
    ''' lines and the header in Guardar, and LimpiarControles replaces it with a fresh instance.
    ''' </summary>
    Dim InfoProveedor As Proveedor = New Proveedor
    ''' <summary>
    ''' Stays False until both grids are bound in Load, so Resize events raised while the form is
    ''' built skip formatting columns that are not there yet.
    ''' </summary>
    Dim Loaded As Boolean = False
    Private Sub Frm_ComprobantesIVA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LimpiarControles()
        FormatearGrid(Grd_Documentos)
        FormatearGrid(Grd_Comprobante)
        ' After LimpiarControles, the pending documents are fetched again with an empty provider
        ' filter and the empty voucher structure is fetched again. The formatting calls come after
        ' binding because they address columns by name.
        Me.DatosDocumentos = Ws.GetDocumentosPendienteRetencionIVA_All("")
        Grd_Documentos.DataSource = Me.DatosDocumentos.Tables(0)
        Me.DatosComprobantes = Ws.GetComprobanteRetencionIVA("")
        Grd_Comprobante.DataSource = Me.DatosComprobantes.Tables("LINE")
        Loaded = True
        DarFormatoDocumentos()
        DarFormatoDetalleComprobante()
        Correlativos()
        BuscarSucursal()
        TotalizarLineas()
    End Sub

    ''' <summary>
    ''' Reformatting on resize lets the fill-or-fixed choice for Comentario in
    ''' DarFormatoDetalleComprobante follow the new grid width. Any error raised while columns are
    ''' missing is swallowed.
    ''' </summary>
    Private Sub Frm_ComprobantesIVA_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            If Loaded Then
                DarFormatoDocumentos()
                DarFormatoDetalleComprobante()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Caches branch data in ds_DatosSucursal. Returns "1" when its first table has rows and "0"
    ''' when it is empty. When the service call or table access throws, it returns the exception
    ''' message instead, so the result must be compared as a string.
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
            Return ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Empties the voucher number box. A real number arrives only from the save result or from a
    ''' loaded header.
    ''' </summary>
    Private Sub Correlativos()
        Txt_NumDocumento.Text = ""
    End Sub

    ''' <summary>
    ''' Save flow: confirm, validate (any result other than "0" stops), then call Guardar. A result
    ''' of "-1" means failure; any other string is the new voucher number. That number is shown,
    ''' printing is offered while DatosComprobantes still holds the saved voucher, and then the form
    ''' resets.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click, MenuItemGuardar.Click
        If MessageBox.Show("El documento no podra ser modificado,¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If

        If ValidacionesGuardar() <> "0" Then
            Exit Sub
        End If

        Dim Resultado As String = Guardar()
        If Resultado <> "-1" Then
            Txt_NumDocumento.Text = Resultado
            If MessageBox.Show("Operación exitosa ¿Desea imprimir el documento?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Imprimir()
            End If
            ' This reset must come after Imprimir, because it replaces DatosComprobantes with an
            ' empty structure and Imprimir copies the current one.
            LimpiarControles()
        End If
    End Sub
    ''' <summary>
    ''' Returns "0" when saving may go on, or "1" after showing a warning. The checks run in order
    ''' and stop at the first failure. For example, an empty provider code together with no lines
    ''' reports only the provider and moves focus to that box.
    ''' </summary>
    Private Function ValidacionesGuardar() As String
        '--Proveedor--
        If Trim(Txt_CodProveedor.Text).Length = 0 Then
            MensajeLocal("Debe de ingresar un proveedor", Globales.TipoMensaje.Advertencia)
            Txt_CodProveedor.Focus()
            Return "1"
        End If
        If DatosComprobantes.Tables.Count < 0 Then
            MensajeLocal("Los datos para el comprobante estan incompletos, por favor verifique", Globales.TipoMensaje.Advertencia)
            Return "1"
        End If
        If DatosComprobantes.Tables("LINE").Rows.Count = 0 Then
            MensajeLocal("No tiene ningun registro agregado al comprobante, por favor verifique", Globales.TipoMensaje.Advertencia)
            Return "1"
        End If

        Return "0"
    End Function
    ''' <summary>
    ''' Header totals are sums of each LINE column. For example, lines with BaseImponible 100 and
    ''' 250.50 put 350.50 in the header. A DBNull in any summed column makes Field(Of Decimal)
    ''' throw, which lands in the Catch and returns "-1". On success it returns the service's
    ''' numeric reply.
    ''' </summary>
    Private Function Guardar() As String
        Try
            Dim Id_Comprobante As String
            Dim TotalBaseImponible As Decimal = 0
            Dim TotalIVA As Decimal = 0
            Dim ToTalExento As Decimal = 0
            Dim TotalMontoRetencion As Decimal = 0
            Dim TotalMontoComprobante As Decimal = 0

            TotalBaseImponible = (From S In DatosComprobantes.Tables("LINE") Select S.Field(Of Decimal)("BaseImponible")).Sum()
            TotalIVA = (From S In DatosComprobantes.Tables("LINE") Select S.Field(Of Decimal)("MontoImpuesto")).Sum()
            ToTalExento = (From S In DatosComprobantes.Tables("LINE") Select S.Field(Of Decimal)("Exento")).Sum()
            TotalMontoRetencion = (From S In DatosComprobantes.Tables("LINE") Select S.Field(Of Decimal)("MontoRentecion")).Sum()
            TotalMontoComprobante = (From S In DatosComprobantes.Tables("LINE") Select S.Field(Of Decimal)("Total")).Sum()

            ' HDR is emptied first so that exactly one header row goes to the service and row 0
            ' below is the one just built, even when an earlier failed attempt left a row behind.
            If (DatosComprobantes.Tables("HDR").Rows.Count > 0) Then
                DatosComprobantes.Tables("HDR").Clear()
            End If

            Dim linea As Integer = 0

            ' Right before sending, lines are renumbered from 1 in table order and stamped with
            ' the provider's retention code, the branch and the user. Any edits to the list since
            ' the last renumbering are therefore covered.
            For Each FILA As DataRow In DatosComprobantes.Tables("LINE").Rows
                linea = linea + 1
                FILA.Item("NroLinea") = linea
                FILA.Item("CodRetencion") = InfoProveedor.CodigoRetIVA
                FILA.Item("IDSucursal") = ConfigPOS.Sucursal.CodSucursal
                FILA.Item("Usuario") = Usuario
            Next

            Dim row As DataRow = DatosComprobantes.Tables("HDR").NewRow()
            row("NroComprobante") = Txt_NumDocumento.Text
            row("NroDocDigital") = DBNull.Value
            row("Serie") = ""
            row("RifEmisor") = ConfigEmpresa.Rif
            row("NomEmisor") = ConfigEmpresa.Compañia
            row("DireccionEmisor") = ConfigEmpresa.Direccion
            row("Id_Proveedor") = InfoProveedor.Id_Proveedor
            row("Rif") = InfoProveedor.Rif
            row("NombreProveedor") = InfoProveedor.NombreProveedor
            row("Telefono") = InfoProveedor.Telefono
            row("Direccion") = InfoProveedor.Direccion
            row("Correo") = InfoProveedor.Correo
            row("BaseImponible") = TotalBaseImponible
            ' The header tax percentage is fixed at 16, whatever PorcImpuesto the lines hold. The
            ' retention percentage comes from the provider.
            row("PorcImpuesto") = 16
            row("MontoImpuesto") = TotalIVA
            row("PorcRetencion") = InfoProveedor.PorcRetIVA
            row("MontoRentecion") = TotalMontoRetencion
            row("Total") = TotalMontoComprobante
            row("Comentario") = Txt_comentario.Text
            row("Fecha") = Me.DP_FechaComprobante.Value
            row("FechaCreacion") = Date.Today
            row("FechaModificacion") = Date.Today
            row("Hora") = Date.Now.TimeOfDay
            ' Anulado starts as "N". When a voucher is loaded, only "Y" (in either case) is read
            ' as voided.
            row("Anulado") = "N"
            row("MotivoAnulacion") = ""
            row("FechaAnulacion") = DBNull.Value
            row("UsuarioAnulacion") = DBNull.Value
            row("Usuario") = Usuario
            row("IdSucursal") = ConfigPOS.Sucursal.CodSucursal
            row("Enviado") = False
            row("EnviarCorreo") = True
            row("CorreoDestinatario") = Txt_Correo.Text
            row("CorreoEnviado") = False
            row("Adicional01") = DBNull.Value
            row("Adicional02") = DBNull.Value
            row("Adicional03") = DBNull.Value
            row("Adicional04") = DBNull.Value
            row("Adicional05") = DBNull.Value
            row("Adicional06") = DBNull.Value
            row("Adicional07") = DBNull.Value
            row("Adicional08") = DBNull.Value
            row("Adicional09") = DBNull.Value
            row("Adicional10") = DBNull.Value

            ' Header and lines go to the service in a single call. A numeric reply is taken as the
            ' new voucher number; anything else is shown as error text.
            DatosComprobantes.Tables("HDR").Rows.Add(row)
            Id_Comprobante = Ws.CreateComprobantesRetencionIVA_Trans(DatosComprobantes)
            If IsNumeric(Id_Comprobante) Then
                'CORRECCION FINAL
                DatosComprobantes.Tables("HDR").Rows(0).Item("NroComprobante") = Id_Comprobante
                For Each ROW_L As DataRow In DatosComprobantes.Tables("LINE").Rows
                    ROW_L.Item("NroComprobante") = DatosComprobantes.Tables("HDR").Rows(0).Item("NroComprobante")
                Next

                ' AcceptChanges marks every row unchanged, so GetChanges on this dataset returns
                ' nothing until further edits.
                DatosComprobantes.AcceptChanges()
                MensajeLocal(String.Format("Comprobante Nro. {0} fue generado correctamente", Id_Comprobante), Globales.TipoMensaje.Exito)
                MsgBox(String.Format("Comprobante Nro. {0} fue generado correctamente", Id_Comprobante), MsgBoxStyle.Information)
                Return Id_Comprobante
            Else
                MensajeLocal("Error al guardar comprobante.", Globales.TipoMensaje.Advertencia)
                MsgBox(String.Format("Error al guardar comprobante.{0}{1}", vbCrLf, Id_Comprobante))
                Return "-1"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return "-1"
        End Try
    End Function
    ''' <summary>
    ''' Discards the current voucher and returns to an empty new one.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click, MenuItemCancelar.Click
        LimpiarControles()
    End Sub
    ''' <summary>
    ''' Resets to the "Nuevo Comprobante" state. This means a new provider object, the documents
    ''' grid shown again, pending documents reloaded for the fresh provider's id, and the empty
    ''' voucher structure rebound. It also clears the text boxes, hides the void fields and sets the
    ''' buttons for creation. ModificarCeldaSeleccionada checks the status text set here before it
    ''' allows comment edits.
    ''' </summary>
    Public Sub LimpiarControles()
        Correlativos()
        InfoProveedor = New Proveedor
        ' Showing the documents grid before rebinding puts Grd_Comprobante back at its lower
        ' position and smaller height.
        ConfigurarVistaGrillas(False)
        Me.DatosDocumentos = Ws.GetDocumentosPendienteRetencionIVA_All(InfoProveedor.Id_Proveedor)
        Grd_Documentos.DataSource = Me.DatosDocumentos.Tables(0)
        DarFormatoDocumentos()
        Me.DatosComprobantes = Ws.GetComprobanteRetencionIVA("")
        Grd_Comprobante.DataSource = Me.DatosComprobantes.Tables("LINE")
        DarFormatoDetalleComprobante()

        Txt_NumDocumento.Text = ""
        Txt_comentario.Text = ""
        Txt_CodProveedor.Text = ""
        Txt_NombreProveedor.Text = ""
        Txt_NombreProveedor.Text = ""
        Txt_Rif.Text = ""
        Txt_Direccion.Text = ""
        Txt_Correo.Text = ""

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
        ' Void stays off until AsignarInfoComprobante loads a saved voucher that is not voided,
        ' since AnularOrdenCompra reads the header's first row.
        Btn_Anular.Enabled = False
        Btn_Guardar.Enabled = True
        Btn_Imprimir.Enabled = False
        Btn_BuscarComprobante.Enabled = True
        DP_FechaComprobante.Enabled = False
        Grd_Comprobante.Enabled = True
        TotalizarLineas()
    End Sub

    ''' <summary>
    ''' Void flow: confirm, clear the reason box, then show Frm_Motivo modally if it is not created,
    ''' or just bring it forward if it already exists. The flow continues only when
    ''' Txt_MotivoAnulacion holds non-blank text. Because the box was cleared just before, a reason
    ''' left from an earlier attempt cannot start the void.
    ''' </summary>
    Private Sub Btn_Anular_Click(sender As Object, e As EventArgs) Handles Btn_Anular.Click, MenuItemAnular.Click
        If MessageBox.Show("Se anulara el comprobante y liberara los documentos enlazados, ¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If

        Txt_MotivoAnulacion.Text = ""
        If Frm_Motivo.Created = False Then
            Frm_Motivo.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Frm_Motivo.Caso = "ANULAR_COMPROBANTE_IVA"
            Frm_Motivo.TopMost = True 'Siempre onTop
            Frm_Motivo.BringToFront()
            Frm_Motivo.Txt_Motivo.Focus()
            Frm_Motivo.ShowDialog()
        Else
            Frm_Motivo.Caso = "ANULAR_COMPROBANTE_IVA"
            Frm_Motivo.BringToFront() 'Ma frente
            Frm_Motivo.Txt_Motivo.Focus()
        End If
        If Trim(Txt_MotivoAnulacion.Text).Length = 0 Then
            Exit Sub
        End If
        AnularOrdenCompra()
    End Sub
    ''' <summary>
    ''' Takes the number and comment from header row 0 of the loaded voucher. The stored comment
    ''' gets "Comprobante Anulado." and a line break in front; for example, "pago parcial" becomes
    ''' that prefix followed by "pago parcial" on the next line. The service returns "0" on success;
    ''' any other string is shown as the warning and the form stays on the voucher.
    ''' </summary>
    Private Sub AnularOrdenCompra()
        Dim Id_Comprobante As String = DatosComprobantes.Tables("HDR").Rows(0).Item("NroComprobante")
        Dim Comentario As String = String.Format("Comprobante Anulado.{0}{1}", vbCrLf, DatosComprobantes.Tables("HDR").Rows(0).Item("Comentario"))
        Dim Resultado As String = Ws.UpdateComprobantesRetencionIVA_AnuladoById(Id_Comprobante, Comentario, Txt_MotivoAnulacion.Text, Usuario)
        If Resultado <> "0" Then
            MensajeLocal(Resultado, Globales.TipoMensaje.Advertencia)
        Else
            MensajeLocal("Comrpobante Anulado satisfactoriamente", Globales.TipoMensaje.Exito)
            Btn_Guardar.Enabled = True
            LimpiarControles()
        End If
    End Sub

    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click, MenuItemImprimir.Click
        Imprimir()
    End Sub
    ''' <summary>
    ''' Refuses to print when the lines grid is empty. Otherwise it passes a copy of the whole
    ''' voucher dataset through Data_Reporte, with Reporte naming the layout, so a later reset of
    ''' DatosComprobantes does not change the printed data.
    ''' </summary>
    Private Sub Imprimir()
        If Grd_Comprobante.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Show_Progress(msg_loading, 30)

        Data_Reporte = Nothing
        Reporte = "Comprobante Retencion IVA"
        Data_Reporte = DatosComprobantes.Copy()

        ' An existing launcher form is closed and shown again, so each print gets a fresh showing
        ' with the current Data_Reporte.
        If ReportsLaunch.Created = False Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        ' Errors from closing the progress splash are ignored, so the print call still returns
        ' normally.
        Try
            'La llamada normal
            CerrarSplashRobusto()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Opens the generic search dialog in "COMPROBANTE_IVA" mode. Nothing after ShowDialog reads a
    ''' result in this handler.
    ''' </summary>
    Private Sub Btn_BuscarComprobante_Click(sender As Object, e As EventArgs) Handles Btn_BuscarComprobante.Click
        Dim NewLook As BELRINIA.Frm_Busqueda = New BELRINIA.Frm_Busqueda()
        NewLook.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        NewLook.Caso = "COMPROBANTE_IVA"
        NewLook.Text = "Buscar Comprobante IVA"
        NewLook.Lbl_Buscar.Text = "Nro. Comprobante"
        NewLook.ShowDialog()
    End Sub
    ''' <summary>
    ''' Loads a saved voucher by number and puts the form into read-only view. If the header comes
    ''' back empty, nothing on the form changes. Any exception is shown to the user, and the form
    ''' is brought back to an empty new voucher.
    ''' </summary>
    Public Sub AsignarInfoComprobante(NroComprobante As String)
        Try
            Dim Ds_Comprobante As DataSet = Ws.GetComprobanteRetencionIVA(NroComprobante)
            ' DatosComprobantes is replaced only when a header came back, so an unknown number
            ' leaves the current voucher untouched.
            If (Ds_Comprobante.Tables("HDR").Rows.Count > 0) Then
                Me.DatosComprobantes = Ds_Comprobante
                ' Switches to the view layout: the documents grid is hidden and the lines grid is
                ' enlarged in its place.
                ConfigurarVistaGrillas(True)
                If IsDBNull(DatosComprobantes.Tables("HDR").Rows(0).Item("NroComprobante")) Then
                    Txt_NumDocumento.Text = ""
                Else
                    Txt_NumDocumento.Text = DatosComprobantes.Tables("HDR").Rows(0).Item("NroComprobante")
                End If
                If IsDBNull(DatosComprobantes.Tables("HDR").Rows(0).Item("Id_Proveedor")) Then
                    Txt_CodProveedor.Text = ""
                Else
                    Txt_CodProveedor.Text = DatosComprobantes.Tables("HDR").Rows(0).Item("Id_Proveedor")
                End If

                ' The provider record is looked up by the header's code to load InfoProveedor and
                ' fill the boxes. The header's own Rif, name, address and email then overwrite
                ' those boxes, so the voucher's stored copy wins, and a DBNull there blanks the
                ' box even when the provider record has a value.
                Dim Ds_Proveedor As DataSet = Ws.GetProveedorByCodigo(Txt_CodProveedor.Text)
                If Ds_Proveedor.Tables.Count > 0 Then
                    If Ds_Proveedor.Tables(0).Rows.Count > 0 Then
                        InfoProveedor.CargarInformacion(Ds_Proveedor)

                        Txt_CodProveedor.Text = InfoProveedor.Id_Proveedor
                        Txt_NombreProveedor.Text = InfoProveedor.NombreProveedor
                        Txt_Rif.Text = InfoProveedor.Rif
                        Txt_Direccion.Text = InfoProveedor.Direccion
                        Txt_Correo.Text = InfoProveedor.Correo
                    End If
                End If

                If IsDBNull(DatosComprobantes.Tables("HDR").Rows(0).Item("Rif")) Then
                    Txt_Rif.Text = ""
                Else
                    Txt_Rif.Text = DatosComprobantes.Tables("HDR").Rows(0).Item("Rif")
                End If
                If IsDBNull(DatosComprobantes.Tables("HDR").Rows(0).Item("NombreProveedor")) Then
                    Txt_NombreProveedor.Text = ""
                Else
                    Txt_NombreProveedor.Text = DatosComprobantes.Tables("HDR").Rows(0).Item("NombreProveedor")
                End If
                If IsDBNull(DatosComprobantes.Tables("HDR").Rows(0).Item("Direccion")) Then
                    Txt_Direccion.Text = ""
                Else
                    Txt_Direccion.Text = DatosComprobantes.Tables("HDR").Rows(0).Item("Direccion")
                End If
                If IsDBNull(DatosComprobantes.Tables("HDR").Rows(0).Item("Correo")) Then
                    Txt_Correo.Text = ""
                Else
                    Txt_Correo.Text = DatosComprobantes.Tables("HDR").Rows(0).Item("Correo")
                End If

                ' A DBNull date falls back to today, so the date picker always gets a valid value.
                If IsDBNull(DatosComprobantes.Tables("HDR").Rows(0).Item("Fecha")) Then
                    DP_FechaComprobante.Value = Date.Today
                Else
                    DP_FechaComprobante.Value = DatosComprobantes.Tables("HDR").Rows(0).Item("Fecha")
                End If

                If IsDBNull(DatosComprobantes.Tables("HDR").Rows(0).Item("Comentario")) Then
                    Txt_comentario.Text = ""
                Else
                    Txt_comentario.Text = DatosComprobantes.Tables("HDR").Rows(0).Item("Comentario")
                End If

                If IsDBNull(DatosComprobantes.Tables("HDR").Rows(0).Item("FechaAnulacion")) Then
                    DP_FechaAnulacion.Value = Date.Today
                Else
                    DP_FechaAnulacion.Value = CDate(DatosComprobantes.Tables("HDR").Rows(0).Item("FechaAnulacion"))
                End If

                If IsDBNull(DatosComprobantes.Tables("HDR").Rows(0).Item("MotivoAnulacion")) Then
                    Txt_MotivoAnulacion.Text = ""
                Else
                    Txt_MotivoAnulacion.Text = DatosComprobantes.Tables("HDR").Rows(0).Item("MotivoAnulacion")
                End If


                ' UCase makes both "y" and "Y" count as voided. Any other value, including the "N"
                ' written by Guardar, shows as saved with void enabled.
                If UCase(DatosComprobantes.Tables("HDR").Rows(0).Item("Anulado")) = "Y" Then
                    Btn_Anular.Enabled = False
                    Lbl_Estatus.Text = "Anulado"
                    Lbl_Estatus.ForeColor = Color.Red
                    Lbl_FechaAnulacion.Visible = True
                    DP_FechaAnulacion.Visible = True
                    Lbl_MotivoAnulacion.Visible = True
                    Txt_MotivoAnulacion.Visible = True
                Else
                    Btn_Anular.Enabled = True
                    Lbl_Estatus.Text = "Guardado"
                    Lbl_Estatus.ForeColor = Color.Green
                    Lbl_FechaAnulacion.Visible = False
                    DP_FechaAnulacion.Visible = False
                    Lbl_MotivoAnulacion.Visible = False
                    Txt_MotivoAnulacion.Visible = False
                End If

                If DatosComprobantes.Tables("LINE").Rows.Count > 0 Then
                    Grd_Comprobante.DataSource = Me.DatosComprobantes.Tables("LINE")
                    DarFormatoDetalleComprobante()
                End If

                ' A loaded voucher is read-only here: no saving, no new search and no provider
                ' change, while printing becomes available. Comment edits are refused too, because
                ' Lbl_Estatus no longer reads "Nuevo Comprobante".
                Btn_Guardar.Enabled = False
                Btn_Imprimir.Enabled = True
                Btn_BuscarComprobante.Enabled = False
                Btn_Provedor.Enabled = False
                DP_FechaComprobante.Enabled = False

                TotalizarLineas()
            End If

        Catch ex As Exception
            ' Any failure shows its message and tries to reset to a new voucher. Errors from that
            ' reset are swallowed as well.
            MsgBox(ex.Message)
            Try
                LimpiarControles()
            Catch
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Assigns a provider only when the search returned at least one row. Otherwise the current
    ''' provider and voucher stay as they are.
    ''' </summary>
    Private Sub Btn_Provedor_Click(sender As Object, e As EventArgs) Handles Btn_Provedor.Click
        Dim ds_Proveedor As DataSet = New DataSet
        BuscarProveedor(ds_Proveedor)
        If ds_Proveedor.Tables.Count > 0 Then
            If ds_Proveedor.Tables(0).Rows.Count > 0 Then
                AsignarProveedor(ds_Proveedor)
            End If
        End If
    End Sub
    ''' <summary>
    ''' ds_Proveedor starts empty. It is filled only when the search
    ''' dialog left rows in Ds_GBusqueda.
    ''' </summary>
    Private Sub BuscarProveedor(ByRef ds_Proveedor As DataSet)
        ' A fresh DataSet is assigned first, so the caller never receives Nothing. Copy detaches
        ' the result from Ds_GBusqueda, and Reset then empties that shared set so a later search
        ' cannot see these rows.
        ds_Proveedor = New DataSet
        Dim NewLook As BELRINIA.Frm_Busqueda = New BELRINIA.Frm_Busqueda()
        NewLook.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        NewLook.Caso = "PROVEEDOR"
        NewLook.Text = "Buscar Proveedor"
        NewLook.Lbl_Buscar.Text = "Codigo/Nombre"
        NewLook.ShowDialog()

        If Ds_GBusqueda.Tables.Count > 0 Then
            If Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
                ds_Proveedor = Ds_GBusqueda.Copy()
            End If
        End If
        Ds_GBusqueda.Reset()
    End Sub

    ''' <summary>
    ''' Loads the provider from the first table, fills the boxes and reloads that provider's pending
    ''' documents. It then clears every row of DatosComprobantes while keeping its tables, so lines
    ''' chosen for a previous provider cannot be saved under the new one.
    ''' </summary>
    Private Sub AsignarProveedor(ds_Proveedor As DataSet)
        If ds_Proveedor.Tables.Count > 0 Then
            If ds_Proveedor.Tables(0).Rows.Count > 0 Then
                InfoProveedor.CargarInformacion(ds_Proveedor)
                Txt_CodProveedor.Text = InfoProveedor.Id_Proveedor
                Txt_NombreProveedor.Text = InfoProveedor.NombreProveedor
                Txt_Rif.Text = InfoProveedor.Rif
                Txt_Direccion.Text = InfoProveedor.Direccion
                Txt_Correo.Text = InfoProveedor.Correo
                'Recuperar documentos pendientes
                Me.DatosDocumentos = Ws.GetDocumentosPendienteRetencionIVA_All(InfoProveedor.Id_Proveedor)
                Grd_Documentos.DataSource = Me.DatosDocumentos.Tables(0)
                DarFormatoDocumentos()
                Me.DatosComprobantes.Clear()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shortcut keys go through PerformClick, which does nothing on a disabled button, so F2 to F7
    ''' follow the same enabled state as the buttons. F5 is matched but does nothing, and Escape
    ''' closes the form.
    ''' </summary>
    Private Sub Frm_ComprobantesIVA_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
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
            Case Keys.F5
            Case Keys.Escape
                Me.Close()
                MyBase.Dispose()
        End Select
    End Sub
    ''' <summary>
    ''' Each menu item mirrors its button's enabled state and image at the moment the menu opens, so
    ''' the menu never offers an action the button bar has disabled.
    ''' </summary>
    Private Sub ContextMenuPrincipal_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuPrincipal.Opening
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
    ''' Every column is hidden and locked first; then only the six listed columns are shown, and
    ''' only Checked stays editable. Any extra columns from the service therefore stay hidden. Every
    ''' named column must exist, or indexing by name throws. Total uses currency format through
    ''' VenezuelaFormat, and FechaDoc uses the short date pattern.
    ''' </summary>
    Private Sub DarFormatoDocumentos()
        For v = 0 To Grd_Documentos.Columns.Count - 1
            Grd_Documentos.Columns(v).ReadOnly = True
            Grd_Documentos.Columns(v).Visible = False
        Next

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
    ''' Uses the same hide-all-then-show approach for the lines grid, which is read-only as a whole.
    ''' Money columns use currency format through VenezuelaFormat. PorcImpuesto has no provider set,
    ''' so "N2" follows the current culture; for example, 16 shows as 16.00 under a culture that
    ''' uses a period.
    ''' </summary>
    Private Sub DarFormatoDetalleComprobante()
        Grd_Comprobante.ReadOnly = True
        For v = 0 To Grd_Comprobante.Columns.Count - 1
            Grd_Comprobante.Columns(v).ReadOnly = True
            Grd_Comprobante.Columns(v).Visible = False
        Next

        Grd_Comprobante.Columns("NroLinea").Visible = True
        Grd_Comprobante.Columns("DescTipoDoc").Visible = True
        Grd_Comprobante.Columns("TicketFiscal").Visible = True
        Grd_Comprobante.Columns("NroControl").Visible = True
        Grd_Comprobante.Columns("FechaDoc").Visible = True
        Grd_Comprobante.Columns("NumNotaCredito").Visible = True
        Grd_Comprobante.Columns("NumNotaDebito").Visible = True
        Grd_Comprobante.Columns("Total").Visible = True
        Grd_Comprobante.Columns("BaseImponible").Visible = True
        Grd_Comprobante.Columns("PorcImpuesto").Visible = True
        Grd_Comprobante.Columns("MontoImpuesto").Visible = True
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
        Grd_Comprobante.Columns("BaseImponible").HeaderText = "Base Imponible"
        Grd_Comprobante.Columns("PorcImpuesto").HeaderText = "% Impuesto"
        Grd_Comprobante.Columns("MontoImpuesto").HeaderText = "Monto Impuesto"
        Grd_Comprobante.Columns("MontoRentecion").HeaderText = "Monto Retenido"
        Grd_Comprobante.Columns("Comentario").HeaderText = "Comentario"

        Grd_Comprobante.Columns("NroLinea").DisplayIndex = 0
        Grd_Comprobante.Columns("FechaDoc").DisplayIndex = 1
        Grd_Comprobante.Columns("DescTipoDoc").DisplayIndex = 2
        Grd_Comprobante.Columns("TicketFiscal").DisplayIndex = 3
        Grd_Comprobante.Columns("NroControl").DisplayIndex = 4
        Grd_Comprobante.Columns("NumNotaDebito").DisplayIndex = 5
        Grd_Comprobante.Columns("NumNotaCredito").DisplayIndex = 6
        Grd_Comprobante.Columns("Total").DisplayIndex = 7
        Grd_Comprobante.Columns("BaseImponible").DisplayIndex = 8
        Grd_Comprobante.Columns("PorcImpuesto").DisplayIndex = 9
        Grd_Comprobante.Columns("MontoImpuesto").DisplayIndex = 10
        Grd_Comprobante.Columns("MontoRentecion").DisplayIndex = 11
        Grd_Comprobante.Columns("Comentario").DisplayIndex = 12

        Grd_Comprobante.Columns("Total").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Grd_Comprobante.Columns("BaseImponible").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Grd_Comprobante.Columns("MontoImpuesto").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Grd_Comprobante.Columns("MontoRentecion").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Grd_Comprobante.Columns("FechaDoc").DefaultCellStyle.Format = "d"
        Grd_Comprobante.Columns("PorcImpuesto").DefaultCellStyle.Format = "N2"
        Grd_Comprobante.Columns("Total").DefaultCellStyle.Format = "c"
        Grd_Comprobante.Columns("BaseImponible").DefaultCellStyle.Format = "c"
        Grd_Comprobante.Columns("MontoImpuesto").DefaultCellStyle.Format = "c"
        Grd_Comprobante.Columns("MontoRentecion").DefaultCellStyle.Format = "c"
        Grd_Comprobante.Columns("PorcImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Comprobante.Columns("Total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Comprobante.Columns("BaseImponible").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Comprobante.Columns("MontoImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Comprobante.Columns("MontoRentecion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grd_Comprobante.Columns("NroLinea").Width = 60
        Grd_Comprobante.Columns("FechaDoc").Width = 80
        Grd_Comprobante.Columns("PorcImpuesto").Width = 60
        Grd_Comprobante.Columns("Total").Width = 90
        Grd_Comprobante.Columns("BaseImponible").Width = 90
        Grd_Comprobante.Columns("MontoImpuesto").Width = 90
        Grd_Comprobante.Columns("MontoRentecion").Width = 90
        Grd_Comprobante.Columns("Comentario").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        Grd_Comprobante.Columns("Comentario").Width = 300

        ' Comentario is fixed at 300 wide when the visible columns together are wider than the
        ' grid; otherwise Fill lets it take the spare space. For example, with a 1,400-pixel grid
        ' and visible widths adding up to 1,200, Comentario switches to Fill.
        If (From Col In Grd_Comprobante.Columns.OfType(Of DataGridViewColumn)() Where Col.Visible Select Col.Width).Sum() > Grd_Comprobante.Width Then
            Grd_Comprobante.Columns("Comentario").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Grd_Comprobante.Columns("Comentario").Width = 300
        Else
            Grd_Comprobante.Columns("Comentario").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If
    End Sub
    ''' <summary>
    ''' View mode (True) hides Grd_Documentos, moves the lines grid up to its top and grows the
    ''' lines grid by the gap. Create mode (False) shows Grd_Documentos and moves the lines grid
    ''' down 163 while shrinking it by 163. Each branch runs only when visibility actually changes,
    ''' so repeated calls never shift the grid twice. For example, documents at Top 80 and lines at
    ''' Top 243 give a gap of 163, and view mode puts the lines at 80 with 163 more height.
    ''' </summary>
    Private Sub ConfigurarVistaGrillas(modoBusqueda As Boolean)
        Me.SuspendLayout()
        ' Bottom anchoring is dropped while Top and Height are changed by hand, then restored
        ' afterwards so the grid again stretches with the form.
        Grd_Comprobante.Anchor = System.Windows.Forms.AnchorStyles.Top Or _
        System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        If modoBusqueda AndAlso Grd_Documentos.Visible Then
            Dim diffTopBase As Integer = Grd_Comprobante.Top - Grd_Documentos.Top

            Grd_Documentos.Visible = False
            'Diferencia entre los topes
            Grd_Comprobante.Top = Grd_Documentos.Top

            'Sumar altura
            Grd_Comprobante.Height += diffTopBase
        ElseIf Not modoBusqueda AndAlso Not Grd_Documentos.Visible Then
            'Altura Documentos
            Dim suma As Integer = 163

            Grd_Documentos.Visible = True
            'Mover Hacia abajo
            Grd_Comprobante.Top += suma

            'Aumentar su tamaño
            Grd_Comprobante.Height -= suma
        End If
        Grd_Comprobante.Anchor = System.Windows.Forms.AnchorStyles.Top Or
        System.Windows.Forms.AnchorStyles.Bottom Or
        System.Windows.Forms.AnchorStyles.Left Or
        System.Windows.Forms.AnchorStyles.Right
        Me.ResumeLayout()
    End Sub


    ''' <summary>
    ''' A checkbox edit stays pending until the cell is left; committing here applies it on the
    ''' click itself.
    ''' </summary>
    Private Sub Grd_Documentos_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles Grd_Documentos.CurrentCellDirtyStateChanged
        If Grd_Documentos.IsCurrentCellDirty Then
            ' This fires the cell value changed handler below
            Grd_Documentos.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' Toggling Checked on a pending document adds or removes its breakdown lines in LINE, matched
    ''' by NumDoc and TipoDoc, then renumbers and retotals. Changes in other columns and on the
    ''' header row (index -1) are ignored.
    ''' </summary>
    Private Sub Grd_Documentos_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Documentos.CellValueChanged
        If ((e.RowIndex >= 0) _
        AndAlso (e.ColumnIndex = Grd_Documentos.Columns("Checked").Index)) Then
            Try
                Dim Row As DataGridViewRow
                Dim SelectedTrans As Boolean
                Dim NumDoc As String
                Dim TipoDoc As String

                Row = Grd_Documentos.Rows(e.RowIndex)

                SelectedTrans = Convert.ToBoolean(Row.Cells(e.ColumnIndex).Value)
                NumDoc = Row.Cells("NumDoc").Value.ToString()
                TipoDoc = Row.Cells("TipoDoc").Value.ToString()

                If SelectedTrans = True Then
                    'Insertado la Linea a la Orden
                    Dim DsLine_Aux As DataSet = Ws.GetDesgloseComprobanteRetencionIVAByDocNum(NumDoc, TipoDoc)
                    ' One document can bring several breakdown rows, and each one is copied into
                    ' LINE with its values.
                    For Each F As DataRow In DsLine_Aux.Tables(0).Rows
                        Me.DatosComprobantes.Tables("LINE").ImportRow(F)
                    Next
                Else
                    'Borrar la linea a la Orden
                    For j As Integer = (Me.DatosComprobantes.Tables("LINE").Rows.Count - 1) To 0 Step -1
                        If ((Me.DatosComprobantes.Tables("LINE").Rows(j)("NumDoc")?.ToString() = NumDoc) AndAlso
                            (Me.DatosComprobantes.Tables("LINE").Rows(j)("TipoDoc")?.ToString() = TipoDoc)) Then
                            Me.DatosComprobantes.Tables("LINE").Rows.RemoveAt(j)
                        End If
                    Next
                End If
                'Ree ordenar lineas
                Dim linea As Integer = 0
                For Each FILA As DataRow In DatosComprobantes.Tables("LINE").Rows
                    linea = linea + 1
                    FILA.Item("NroLinea") = linea
                    FILA.Item("CodRetencion") = InfoProveedor.CodigoRetIVA
                Next
                TotalizarLineas()

            Catch ex As Exception
                ' On failure the warning is shown and a ticked box is set back to False, so the
                ' grid does not claim a document whose lines were not added.
                MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
                If True.Equals(Grd_Documentos.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                    Grd_Documentos.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = False
                End If
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Sums the five money columns over all LINE rows and shows each as a "C2" string through
    ''' VenezuelaFormat. An empty LINE table shows zero in every box. For example, MontoRentecion
    ''' values of 12 and 30.5 show a retention total of 42.50 in that culture's currency form.
    ''' </summary>
    Public Sub TotalizarLineas()
        Dim TotalRetenido As Decimal = 0
        Dim TotalBaseImponible As Decimal = 0
        Dim TotalIVA As Decimal = 0
        Dim TotalExento As Decimal = 0
        Dim TotalGeneral As Decimal = 0

        TotalBaseImponible = (From S In Me.DatosComprobantes.Tables("LINE") Select S.Field(Of Decimal)("BaseImponible")).Sum()
        TotalIVA = (From S In Me.DatosComprobantes.Tables("LINE") Select S.Field(Of Decimal)("MontoImpuesto")).Sum()
        TotalExento = (From S In Me.DatosComprobantes.Tables("LINE") Select S.Field(Of Decimal)("Exento")).Sum()
        TotalRetenido = (From S In Me.DatosComprobantes.Tables("LINE") Select S.Field(Of Decimal)("MontoRentecion")).Sum()
        TotalGeneral = (From S In Me.DatosComprobantes.Tables("LINE") Select S.Field(Of Decimal)("Total")).Sum()

        Txt_BaseImponible.Text = TotalBaseImponible.ToString("C2", VenezuelaFormat)
        Txt_IVA.Text = TotalIVA.ToString("C2", VenezuelaFormat)
        Txt_Exento.Text = TotalExento.ToString("C2", VenezuelaFormat)
        Txt_Retencion.Text = TotalRetenido.ToString("C2", VenezuelaFormat)
        Txt_total.Text = TotalGeneral.ToString("C2", VenezuelaFormat)
    End Sub

    ''' <summary>
    ''' Points at the current text editor of Grd_Comprobante. Because the field is WithEvents,
    ''' assigning it moves the KeyDown and KeyPress handlers below onto that editor. TryCast leaves
    ''' Nothing for editors that are not text boxes, so those get no handlers.
    ''' </summary>
    Private WithEvents cellTextBox As DataGridViewTextBoxEditingControl
    Private Sub Grd_Articulos_EditingControlShowing(ByVal sender As Object,
                                              ByVal e As DataGridViewEditingControlShowingEventArgs) Handles Grd_Comprobante.EditingControlShowing
        Try
            cellTextBox = TryCast(e.Control, DataGridViewTextBoxEditingControl)
        Catch ex As Exception
            MessageBox.Show("Comportamiento inesperado, consulte a soporte tecnico")
        End Try

    End Sub

    ''' <summary>
    ''' Keys go to SoloNum first. Enter is marked handled and ends the edit in progress.
    ''' </summary>
    Private Sub cellTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cellTextBox.KeyDown
        SoloNum(sender, e)
        Try
            If (e.KeyCode = Keys.Enter) Then
                e.Handled = True
                Grd_Comprobante.EndEdit()

                Dim col As Integer = Grd_Comprobante.CurrentCellAddress.X
                Dim row As Integer = Grd_Comprobante.CurrentCellAddress.Y
                Dim columnName As String = Grd_Comprobante.Columns(col).Name

                Dim cambios As DataSet = DatosComprobantes.GetChanges()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Limits typing to digits, control keys and one decimal separator. A comma or period becomes
    ''' the separator of the column's FormatProvider, or of the current culture when none is set;
    ''' for example, in a column whose provider uses ",", a typed "." becomes ",". The provider is
    ''' cast as a CultureInfo.
    ''' </summary>
    Private Sub cellTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cellTextBox.KeyPress
        Dim txtBox = TryCast(sender, TextBox)
        If txtBox Is Nothing Then
            e.Handled = True
            Exit Sub
        End If

        Dim hasDecimalKey As Boolean
        Dim hasDigitOrControlKey As Boolean
        Dim hasDash As Boolean
        Dim descriptor As String = Nothing

        Select Case e.KeyChar
            Case ","c, "."c
                ' Converts to the NumberDecimalSeparator determined by the
                ' format provider or the CurrentCulture. 
                Dim col As Integer = Grd_Comprobante.CurrentCellAddress.X
                Dim ProviderF = Grd_Comprobante.Columns(col).DefaultCellStyle.FormatProvider
                If ProviderF IsNot Nothing Then
                    Dim provider = DirectCast(ProviderF, CultureInfo)
                    descriptor = provider.NumberFormat.NumberDecimalSeparator
                Else
                    descriptor = System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator
                End If
                e.KeyChar = descriptor.Chars(0)

                ' Test for more than one DecimalSeparator.
                If txtBox.TextLength = 0 OrElse
                    txtBox.SelectionLength = txtBox.TextLength OrElse
                    (txtBox.TextLength = 1 AndAlso (txtBox.Text.Contains("-") OrElse Me.Text.Contains("+"))) Then

                    ' Insert "0" before DecimalSeparator.
                    SendKeys.Send("{0}")

                    ' Tell the control what the DecimalSeparator is so it
                    ' handles NumPad operations correctly when activated.
                    SendKeys.Send("{" & descriptor & "}")

                    e.Handled = True
                    Exit Sub
                End If

                hasDecimalKey = True
                hasDigitOrControlKey = True
            Case Else
                ' Determine whether the keystroke is a number from the keypad.
                Dim hasDigitKey As Boolean = Char.IsDigit(e.KeyChar)

                ' Determine whether the keystroke is a backspace.
                Dim hasControlKey As Boolean = Char.IsControl(e.KeyChar)

                If hasDigitKey OrElse hasControlKey Then
                    hasDigitOrControlKey = True
                Else
                    e.Handled = True
                    Exit Sub 'This key press is invalid.
                End If
        End Select

        ' When the whole text is selected, a valid key replaces all of it.
        If hasDigitOrControlKey And (txtBox.SelectionLength = txtBox.TextLength) Then

            ' Replace existing text when selected.
            txtBox.Text = String.Empty
        End If

        If hasDash Then

            If txtBox.SelectionStart <> 0 OrElse txtBox.Text.IndexOf("-") >= 0 OrElse txtBox.Text.IndexOf("+") >= 0 Then
                e.Handled = True 'Ignore all but one leading dash.
                Exit Sub
            End If
        End If

        ' A second separator is rejected; for example, "12,5" followed by "," stays "12,5".
        If hasDecimalKey AndAlso txtBox.Text.IndexOf(descriptor) >= 0 Then
            e.Handled = True 'Ignore all but one decimal separator.
        End If

    End Sub

    ''' <summary>
    ''' Enter opens the comment editor for the current line when allowed, then recomputes the
    ''' totals.
    ''' </summary>
    Private Sub Grd_Articulos_KeyDown(sender As Object, e As KeyEventArgs) Handles Grd_Comprobante.KeyDown
        If Grd_Comprobante.RowCount = 0 Then : Exit Sub : End If
        Select Case e.KeyCode
            Case Keys.Enter
                ModificarCeldaSeleccionada()
                TotalizarLineas()
        End Select
    End Sub

    ''' <summary>
    ''' A double-click does the same as Enter: it may open the comment editor, then recomputes the
    ''' totals.
    ''' </summary>
    Private Sub Grd_Articulos_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Comprobante.CellDoubleClick
        If Grd_Comprobante.RowCount = 0 Then : Exit Sub : End If
        ModificarCeldaSeleccionada()
        TotalizarLineas()
    End Sub

    ''' <summary>
    ''' Runs only while building a new voucher and only when the Comentario cell is selected. The
    ''' grid row is mapped back to its DataRow by NroLinea, because sorting the grid can make grid
    ''' order differ from table order. The table index of that row goes to Frm_Motivo.Fila along
    ''' with the current comment text. First throws when no line has that number; that error and any
    ''' other are ignored.
    ''' </summary>
    Private Sub ModificarCeldaSeleccionada()
        If Grd_Comprobante.RowCount = 0 Then : Exit Sub : End If
        If Lbl_Estatus.Text <> "Nuevo Comprobante" Then : Exit Sub : End If
        Try
            Dim row As Integer = Grd_Comprobante.CurrentCell.RowIndex
            Dim Fila As DataGridViewRow = Grd_Comprobante.Rows(row)
            If Fila.Cells("Comentario").Selected Then
                'Buscar Fila real
                Dim Aux As DataRow() = DatosComprobantes.Tables("LINE").Select(String.Format("NroLinea='{0}'", Fila.Cells("NroLinea").Value))
                Dim FilaReal As DataRow = Aux.First()
                'Datos de la fila en la grilla
                Frm_Motivo.Caso = "COMENTARIO_LINEA_COMPROBANTE_IVA"
                Frm_Motivo.StartPosition = FormStartPosition.CenterScreen
                Frm_Motivo.TopMost = True
                Frm_Motivo.Fila = DatosComprobantes.Tables("LINE").Rows.IndexOf(FilaReal)
                Frm_Motivo.BringToFront()

                Frm_Motivo.Txt_Motivo.Text = Fila.Cells("Comentario").Value
                Frm_Motivo.Txt_Motivo.SelectAll()
                Frm_Motivo.Txt_Motivo.Focus()
                Frm_Motivo.ShowDialog()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The timer is one-shot: its first tick hides the banner and stops it.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
    ''' <summary>
    ''' Shows the status banner in red for 10 seconds for Advertencia, or in green for 5 seconds for
    ''' Exito. Any other type leaves the banner unchanged.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        'tipo1=error, tipo2=exito, tipo3=advertencia, tipo4=informacion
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
