' Windows form for receiving a delivery document line by line. Lines come from the web service
' into DatosEntregaLine and are shown in grd_lineas, where they are counted in one of three ways:
' scanning an article code and quantity, editing the counted column directly, or using Btn_Conteo
' to copy every expected quantity. Each counting path writes Cantidad_Procesada, sets
' Cantidad_Devuelta to expected minus counted and calls Totalizar, which sums the whole table into
' the three total boxes. Save sends each line's counts to the web service, while Confirm sends
' them and also marks the document received; when any line differs, Confirm also exports a PDF,
' emails it and writes an audit entry. Buscar swaps the grid's source between filtered DataViews
' over the same table, so edits made through the grid land in DatosEntregaLine, and Reboot clears
' the inputs and reloads the line set with an empty key.
Imports System.Windows.Forms
Public Class Frm_RecepcionEntregaSAP
    ''' <summary>
    ''' Declared WithEvents so the KeyDown and KeyPress handlers below attach to whatever editing
    ''' text box the grid hands out in EditingControlShowing; it stays Nothing until the first cell
    ''' edit begins, and CellEndEdit reads its Text.
    ''' </summary>
    Private WithEvents cellTextBox As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' Public line set shared by every method here; its first table is the grid's data, the totals
    ''' source and the row source for saving, confirming, the report and the email. Row 0 supplies
    ''' the document number, Almacen, Fecha and StatusDocumento used for new lines and for the PDF
    ''' file name.
    ''' </summary>
    Public DatosEntregaLine As New DataSet
    Private AlmacenLocal As New DataSet
    Private str_almLocal As String
    Public str_AlmOrigen As String
    Public str_AlmDestino As String
    Public str_NumTraslado As String = ""
    Private NombreAlmacen As String
    Public activo As Boolean = False
    ''' <summary>
    ''' Replaced on each report export: ConsolidarReportes closes and disposes the previous instance
    ''' before loading the template again.
    ''' </summary>
    Private CRDocument As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    ''' <summary>
    ''' Folder holding the .rpt template and the logo file named by ConfigPOS.LogoReportes, under
    ''' the application's directory.
    ''' </summary>
    Dim rutaArchivos As String = My.Application.Info.DirectoryPath & "\Reportes\crystal\"
    ''' <summary>
    ''' Output folder for exported PDFs; ConsolidarReportes, EnviarCorreo and imprimir each rebuild
    ''' the same file name under it, so the three expressions must stay identical.
    ''' </summary>
    Dim rutaArchivosPDF As String = My.Application.Info.DirectoryPath & "\Reportes\PDF\EntregasDeMercancia\"
    Friend rptOpciones As CrystalDecisions.Shared.ExportOptions
    Friend rptDiskOptions As New CrystalDecisions.Shared.DiskFileDestinationOptions
    Friend CrFormatTypeOptions As New CrystalDecisions.Shared.PdfRtfWordFormatOptions
    Private Rutapdf As String = ""
    ''' <summary>
    ''' Loads the line set with an empty key, binds its first table and then formats; DarFormato
    ''' runs after the DataSource assignment because the columns it addresses by name exist only
    ''' once the table is bound.
    ''' </summary>
    Private Sub Frm_EntradaInventarioSAP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormatearGrid(grd_lineas)
        DatosEntregaLine = Ws.Get_EntregasSAPLine("")
        grd_lineas.DataSource = DatosEntregaLine.Tables(0)
        DarFormato()
    End Sub

    ''' <summary>
    ''' Not private, so code outside the form can rebind after replacing DatosEntregaLine; it always
    ''' binds the first table directly, which also drops any DataView filter left by Buscar.
    ''' </summary>
    Sub ActualizarGrid()
        grd_lineas.DataSource = DatosEntregaLine.Tables(0)
        FormatearGrid(grd_lineas)
        DarFormato()
    End Sub
    ''' <summary>
    ''' Shortcuts route through PerformClick so the keys run exactly the button handlers: F2 saves,
    ''' F3 confirms, F4 cancels and Escape closes the form.
    ''' </summary>
    Private Sub Frm_RecepcionEntregaSAP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Btn_Guardar.PerformClick()
            Case Keys.F3
                Btn_Confirmar.PerformClick()
            Case Keys.F4
                Btn_Cancelar.PerformClick()
            Case Keys.Escape
                Close()
        End Select
    End Sub
    ''' <summary>
    ''' Locks every column, then reopens only Cantidad_Procesada; with EditProgrammatically that
    ''' column still needs an explicit BeginEdit, which the double-click and Enter handlers issue.
    ''' Every named column must exist in the bound table or the indexer throws.
    ''' </summary>
    Private Sub DarFormato()
        For i = 0 To grd_lineas.ColumnCount - 1
            grd_lineas.Columns(i).ReadOnly = True
        Next
        grd_lineas.Columns("Cantidad_Procesada").ReadOnly = False
        grd_lineas.EditMode = DataGridViewEditMode.EditProgrammatically
        grd_lineas.Columns("Modificado").Visible = False
        grd_lineas.Columns("NumLineas").Visible = False
        grd_lineas.Columns("Almacen").Visible = False
        grd_lineas.Columns("Fecha").Visible = False
        grd_lineas.Columns("Precio").Visible = False
        grd_lineas.Columns("StatusDocumento").Visible = False
        '
        grd_lineas.Columns("NrodocumentoSap").DisplayIndex = 0
        grd_lineas.Columns("CodArticulo").DisplayIndex = 1
        grd_lineas.Columns("NomArticulo").DisplayIndex = 2
        grd_lineas.Columns("Cantidad").DisplayIndex = 3
        grd_lineas.Columns("Cantidad_Procesada").DisplayIndex = 4
        grd_lineas.Columns("Cantidad_Devuelta").DisplayIndex = 5
        grd_lineas.Columns("TipoDocumento").DisplayIndex = 6
        '
        grd_lineas.Columns("NrodocumentoSap").HeaderText = "# Documento"
        grd_lineas.Columns("CodArticulo").HeaderText = "Cod. Articulo"
        grd_lineas.Columns("NomArticulo").HeaderText = "Descripción"
        grd_lineas.Columns("Cantidad").HeaderText = "Cantidad"
        grd_lineas.Columns("Cantidad_Procesada").HeaderText = "Cantidad contada"
        ' Cantidad_Devuelta holds expected minus counted, which is why it is labelled as the
        ' difference column.
        grd_lineas.Columns("Cantidad_Devuelta").HeaderText = "Diferencia"
        grd_lineas.Columns("TipoDocumento").HeaderText = "Tipo Doc."
        '
        grd_lineas.Columns("Cantidad").DefaultCellStyle.Format = "N2"
        grd_lineas.Columns("Cantidad_Procesada").DefaultCellStyle.Format = "N2"
        grd_lineas.Columns("Cantidad_Devuelta").DefaultCellStyle.Format = "N2"
        '
        grd_lineas.Columns("CodArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        grd_lineas.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        '
        grd_lineas.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        grd_lineas.Columns("Cantidad_Procesada").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        grd_lineas.Columns("Cantidad_Devuelta").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
    End Sub

    ''' <summary>
    ''' Tipo is matched against Globales.TipoMensaje values and the literal 3, which gives the
    ''' yellow waiting banner; any other value keeps the previous colors. Timer1 hides the banner
    ''' after 5000 ms.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Me.Mensaje.Visible = True
        Etiqueta.Text = Mensaje
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Etiqueta.ForeColor = Color.White
                Me.Mensaje.BackColor = Color.Red
            Case Globales.TipoMensaje.Exito
                Etiqueta.ForeColor = Color.White
                Me.Mensaje.BackColor = Color.Green
            Case 3
                Etiqueta.ForeColor = Color.Black
                Me.Mensaje.BackColor = Color.Yellow
        End Select
        Timer1.Enabled = True
        Timer1.Interval = 5000
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Stopping here makes each MensajeLocal call show its banner for one interval only.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Returns the form to its empty state after save, confirm or cancel. It clears the header
    ''' boxes and scan inputs, disables scanning and the bulk count, and re-enables Confirm. It then
    ''' reloads the line set with an empty key before rebinding, so the previous document's rows,
    ''' including unsaved edits, are dropped.
    ''' </summary>
    Private Sub Reboot()
        Btn_Confirmar.Enabled = True
        txt_document.Text = ""
        txt_total.Text = FormatNumber(0, 2)
        txt_contado.Text = FormatNumber(0, 2)
        txt_diferencia.Text = FormatNumber(0, 2)
        str_NumTraslado = ""
        Txt_Articulo.Text = ""
        Txt_Articulo.Enabled = False
        Txt_Cantidad.Text = ""
        Txt_Cantidad.Enabled = False
        Btn_Conteo.Enabled = False
        ActualizarGrid()
        DarFormato()
        FormatearGrid(grd_lineas)
        DatosEntregaLine = Ws.Get_EntregasSAPLine("")
        grd_lineas.DataSource = DatosEntregaLine.Tables(0)
        DarFormato()
    End Sub

    ''' <summary>
    ''' Opens the search form non-modally with Caso "BUSCAR_ENTREGAS"; this handler loads nothing
    ''' into the grid itself.
    ''' </summary>
    Private Sub Btn_BuscSucD_Click(sender As Object, e As EventArgs) Handles Btn_BuscSucD.Click
        Dim fc As New Frm_Busqueda With {
            .StartPosition = FormStartPosition.CenterScreen,
            .Caso = "BUSCAR_ENTREGAS",
            .Text = "Buscar Entregas"
        }
        fc.Lbl_Buscar.Text = "Código/Nombre"
        fc.Show()
        fc.Txt_Filtro.Focus()
    End Sub

    ''' <summary>
    ''' Sums over the table rather than the grid, so lines hidden by a Buscar filter still count.
    ''' Contado (expected Cantidad) goes to txt_total and Contador (Cantidad_Procesada) to
    ''' txt_contado; for lines expected/counted 10/7 and 5/5, the boxes read 15.00, 12.00 and 3.00.
    ''' </summary>
    Sub Totalizar()
        Dim Contador As Decimal = 0
        Dim Contado As Decimal = 0
        ' The accumulators are Decimal, so fractional quantities are summed without rounding.
        Dim Diferencia As Decimal = 0
        For i = 0 To DatosEntregaLine.Tables(0).Rows.Count - 1
            Contador += CDec(DatosEntregaLine.Tables(0).Rows(i).Item("Cantidad_Procesada"))

            Contado += CDec(DatosEntregaLine.Tables(0).Rows(i).Item("Cantidad"))

            Diferencia += CDec(DatosEntregaLine.Tables(0).Rows(i).Item("Cantidad_Devuelta"))

        Next
        txt_total.Text = FormatNumber(Contado, 2)
        txt_contado.Text = FormatNumber(Contador, 2)
        txt_diferencia.Text = FormatNumber(Diferencia, 2)
    End Sub

    ''' <summary>
    ''' Confirm needs at least one visible grid row and a Yes answer. Everything after runs inside
    ''' one Try, so a failing service call stops the sequence and shows its message, while lines
    ''' already sent stay sent.
    ''' </summary>
    Private Sub Btn_Confirmar_Click(sender As Object, e As EventArgs) Handles Btn_Confirmar.Click
        Try
            If grd_lineas.RowCount > 0 Then
                Dim result As MsgBoxResult
                result = MessageBox.Show("Se cerrara el documento permanentemente,¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result = DialogResult.No Then
                    Exit Sub
                End If
                ' This branch is taken only when every line has a zero difference, so a line short
                ' by 2 and another over by 2 still produce the report, email and audit entry.
                If DatosEntregaLine.Tables(0).Select("Cantidad_Devuelta <> 0").Length = 0 Then
                    ' Zero-difference path: sends every line's counts, then marks the document
                    ' received; no report, email or audit entry is produced.
                    For i As Integer = 0 To DatosEntregaLine.Tables(0).Rows.Count - 1
                        Ws.UpdateCantidadesContadasEntrega(txt_document.Text, DatosEntregaLine.Tables(0).Rows(i).Item("CodArticulo"), DatosEntregaLine.Tables(0).Rows(i).Item("NumLineas"), DatosEntregaLine.Tables(0).Rows(i).Item("Cantidad_Procesada"), DatosEntregaLine.Tables(0).Rows(i).Item("Cantidad_Devuelta"), "EMI")
                    Next
                    Ws.UpdateRecibidoEntregaSap(txt_document.Text)

                    MensajeLocal("Procesado satisfactoriamente", Globales.TipoMensaje.Exito)
                    Reboot()
                Else
                    ' Difference path order: export the PDF first, email it only when the export
                    ' returned "0", then send the counts, mark the document received and audit.
                    ' Reboot runs last, so the lines the file name is built from are still loaded
                    ' when the report and email need them.
                    MsgBox("El documento presenta diferencias en las cantidades recibidas, se generará un documento de ajuste", vbInformation)

                    MensajeLocal("Por favor espere hasta que finalice la transaccion.", 3)
                    Dim response As String
                    ' Returns "0" or "1" rather than throwing, so an export failure only skips the
                    ' email and the rest of the confirmation still runs.
                    response = ConsolidarReportes()
                    If response = "0" Then 'Enviamos Correo
                        EnviarCorreo()
                    End If
                    'Generar ajuste por diferencia
                    For i As Integer = 0 To DatosEntregaLine.Tables(0).Rows.Count - 1
                        Ws.UpdateCantidadesContadasEntrega(txt_document.Text, DatosEntregaLine.Tables(0).Rows(i).Item("CodArticulo"), DatosEntregaLine.Tables(0).Rows(i).Item("NumLineas"), DatosEntregaLine.Tables(0).Rows(i).Item("Cantidad_Procesada"), DatosEntregaLine.Tables(0).Rows(i).Item("Cantidad_Devuelta"), "EMI")
                    Next
                    Ws.UpdateRecibidoEntregaSap(txt_document.Text)
                    MensajeLocal("Procesado satisfactoriamente", Globales.TipoMensaje.Exito)
                    ' The form's Text is passed as the screen name; the audit entry is written
                    ' only on the difference path.
                    CreateAuditoria(Usuario, Text, "Confirmada Entrada de Inv: " & txt_document.Text, Date.Now, "Creacion/Modificacion", Usuario)

                    result = MessageBox.Show("Operación exitosa ¿Desea visualizar el documento?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    ' imprimir opens the PDF exported above by rebuilding its path; it does not
                    ' export again, so if the export failed it reports the missing file instead.
                    If result = DialogResult.Yes Then
                        'Generar el documento pdf para evidenciar los articulos recibidos
                        imprimir()
                    End If

                    Reboot()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the PDF for the current line set. Parameters are first set to empty strings, then the
    ''' data source is bound and the company values, user and logo path are set. With
    ''' NroDocumentoSap 123 and Almacen 01 in row 0, the file is "Entrega 123 Almacen 01 .pdf",
    ''' including the space before the extension. Any exception, including an empty table at
    ''' Rows(0), returns "1".
    ''' </summary>
    Private Function ConsolidarReportes() As String
        Try
            ' The previous report is closed and disposed before a new one is loaded, so repeated
            ' confirmations do not keep earlier report instances open.
            CRDocument.Close()
            CRDocument.Dispose()
            CRDocument = New CrystalDecisions.CrystalReports.Engine.ReportDocument
            CRDocument.Load(rutaArchivos & "EntregaDeMercancia.rpt")
            CRDocument.SetParameterValue("Compañia", "")
            CRDocument.SetParameterValue("Rif", "")
            CRDocument.SetParameterValue("Direccion", "")
            CRDocument.SetParameterValue("Telefono", "")
            CRDocument.SetParameterValue("Web", "")
            CRDocument.SetParameterValue("Correo", "")
            CRDocument.SetParameterValue("Usuario", "")
            CRDocument.SetParameterValue("RutaLogo", "")
            CRDocument.SetDataSource(DatosEntregaLine)
            CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
            CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
            CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
            CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
            CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
            CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
            CRDocument.SetParameterValue("Usuario", Usuario)
            CRDocument.SetParameterValue("RutaLogo", rutaArchivos & ConfigPOS.LogoReportes)
            rptDiskOptions.DiskFileName = rutaArchivosPDF & "Entrega " & DatosEntregaLine.Tables(0).Rows(0).Item("NroDocumentoSap") & " " & "Almacen" & " " & DatosEntregaLine.Tables(0).Rows(0).Item("Almacen") & " " & ".pdf"
            ' ExportOptions is taken from the document and configured in place; rptDiskOptions and
            ' CrFormatTypeOptions are form fields reused across exports.
            rptOpciones = CRDocument.ExportOptions
            With rptOpciones
                .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                .DestinationOptions = rptDiskOptions
                .FormatOptions = CrFormatTypeOptions
            End With

            CRDocument.Export()
            Return "0"
        Catch ex As Exception
            Return "1"
        End Try
    End Function

    ''' <summary>
    ''' Mails the exported PDF to every address returned for "ModificacionEntregaSAP", with host and
    ''' port read from the first row of the "Principal" table; the sender and credentials come from
    ''' ConfigPOS.Email. Returns False on any exception and True otherwise; the Finally block
    ''' disposes the attachment, message and client on both paths.
    ''' </summary>
    Private Function EnviarCorreo() As Boolean
        Dim DatosTasa As New DataSet
        Dim smtp_user As New System.Net.Mail.SmtpClient
        Dim message As New System.Net.Mail.MailMessage
        Dim Reporte As System.Net.Mail.Attachment = Nothing
        Try
            Dim fechaFormateada As String
            fechaFormateada = Today.Day & Today.Month & Today.Year


            Dim msg_subject As String

            'Envio de Correo'
            msg_subject = "Se ha generado un Documento de Ajuste en la Entrada: " & DatosEntregaLine.Tables(0).Rows(0).Item("NroDocumentoSap") & " " & _
                "por Diferencia en el Conteo."

            ' Must match the name ConsolidarReportes exported; if no file exists there, the
            ' Attachment constructor throws and the method returns False.
            Dim Ruta As String = rutaArchivosPDF & "Entrega " & DatosEntregaLine.Tables(0).Rows(0).Item("NroDocumentoSap") & " " & "Almacen" & " " & DatosEntregaLine.Tables(0).Rows(0).Item("Almacen") & " " & ".pdf"
            Reporte = New System.Net.Mail.Attachment(Ruta)

            Dim dt As New DataSet
            dt = Ws.GetParametrizacionSelectAll()

            ' Port and host are read from the service on every send, and SSL is switched on
            ' regardless of the configured port.
            smtp_user.Credentials = New System.Net.NetworkCredential(ConfigPOS.Email.EmailNotificacion, ConfigPOS.Email.PasswordEmailNotificacion)
            smtp_user.Port = dt.Tables("Principal").Rows(0).Item("Puerto")
            smtp_user.EnableSsl = True
            smtp_user.Host = dt.Tables("Principal").Rows(0).Item("SMTP")
            smtp_user.DeliveryMethod = System.Net.Mail.SmtpDeliveryMethod.Network

            smtp_user.Timeout = 10000000

            'Preparemos el mensaje de Contacto'
            message = New Net.Mail.MailMessage

            message.From = New System.Net.Mail.MailAddress(ConfigPOS.Email.EmailNotificacion)
            ' One recipient is added per returned row; an empty result leaves To empty, so Send
            ' throws and the method returns False.
            DatosTasa = Ws.GetCorreoNotificacion("ModificacionEntregaSAP")
            For i As Integer = 0 To DatosTasa.Tables(0).Rows.Count - 1
                message.To.Add(DatosTasa.Tables(0).Rows(i).Item("Email"))
            Next

            ' The subject carries the document number and company, while the body reuses
            ' msg_subject, the adjustment notice.
            message.Subject = "Entrega de Mercancia " & DatosEntregaLine.Tables(0).Rows(0).Item("NroDocumentoSap") & " " & "Tienda:" & " " & ConfigEmpresa.Compañia
            'Rutas de Adjuntos'

            message.Attachments.Add(Reporte)

            ' Mensaje'
            message.Body = msg_subject


            smtp_user.Send(message)

            message.To.Clear()
            message.CC.Clear()

        Catch ex As Exception
            Return False
        Finally
            If Reporte IsNot Nothing Then Reporte.Dispose()
            message.Dispose()
            smtp_user.Dispose()
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Rebuilds the export path and opens it through Process.Start with the system's default
    ''' handler for PDF files. Errors from CerrarSplashRobusto are ignored, so a splash problem
    ''' never blocks opening the file.
    ''' </summary>
    Private Sub imprimir()
        Dim Ruta As String = rutaArchivosPDF & "Entrega " & DatosEntregaLine.Tables(0).Rows(0).Item("NroDocumentoSap") & " " & "Almacen" & " " & DatosEntregaLine.Tables(0).Rows(0).Item("Almacen") & " " & ".pdf"
        Reporte = Ruta

        If System.IO.File.Exists(Ruta) Then
            Try
                CerrarSplashRobusto()
            Catch ex As Exception
            End Try

            Try
                Process.Start(Ruta) ' Abre el archivo PDF
            Catch ex As Exception
                MessageBox.Show("Error al abrir el archivo PDF: " & ex.Message)
            End Try
        Else
            MessageBox.Show("El archivo no existe en la ruta especificada.")
        End If
    End Sub

    ''' <summary>
    ''' Save sends every line's counted and difference values, tagged "EMI", without marking the
    ''' document received, then Reboot clears the form; F2 reaches this through PerformClick.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        If grd_lineas.RowCount > 0 Then
            For i As Integer = 0 To DatosEntregaLine.Tables(0).Rows.Count - 1
                Ws.UpdateCantidadesContadasEntrega(txt_document.Text, DatosEntregaLine.Tables(0).Rows(i).Item("CodArticulo"), DatosEntregaLine.Tables(0).Rows(i).Item("NumLineas"), DatosEntregaLine.Tables(0).Rows(i).Item("Cantidad_Procesada"), DatosEntregaLine.Tables(0).Rows(i).Item("Cantidad_Devuelta"), "EMI")
            Next
            MensajeLocal("Guardado satisfactoriamente", Globales.TipoMensaje.Exito)
            Reboot()
        Else
            MensajeLocal("No existen datos para guardar", Globales.TipoMensaje.Advertencia)
        End If
    End Sub

    ''' <summary>
    ''' Asks only when some row has Modificado set; String.Format yields the filter
    ''' "Modificado=True". Without changes, or on Yes, Reboot discards the lines; No leaves
    ''' everything as it is. With an empty grid it reboots directly.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        If grd_lineas.RowCount > 0 Then
            Dim result As MsgBoxResult
            If DatosEntregaLine.Tables(0).Select(String.Format("Modificado={0}", True)).Length > 0 Then
                result = MessageBox.Show("Se perderan los cambios realizados en el documento,¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                If result <> DialogResult.Yes Then
                    Exit Sub
                End If
            Else
                Reboot()
                Exit Sub
            End If
        End If
        Reboot()
    End Sub

    ''' <summary>
    ''' Same unsaved-change check as Cancel, but on No it sets e.Cancel so the form stays open.
    ''' </summary>
    Private Sub Frm_BajardelErpSelect_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        If grd_lineas.RowCount > 0 Then
            If DatosEntregaLine.Tables(0).Select(String.Format("Modificado={0}", True)).Length > 0 Then
                Dim result As MsgBoxResult
                result = MessageBox.Show("Se perderan los cambios realizados en el documento,¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                If result <> DialogResult.Yes Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Capturing the editing control each time an edit starts keeps the WithEvents field pointing
    ''' at the live text box.
    ''' </summary>
    Private Sub grd_lineas_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles grd_lineas.EditingControlShowing
        cellTextBox = TryCast(e.Control, DataGridViewTextBoxEditingControl)
    End Sub

    ''' <summary>
    ''' SoloNum runs first on every key. Enter commits the edit and recomputes the current row's
    ''' difference; for Cantidad 10 and counted 7, the difference becomes 3. Any error, such as a
    ''' non-numeric value, is swallowed and skips Totalizar.
    ''' </summary>
    Private Sub cellTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cellTextBox.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            grd_lineas.EndEdit()
            Try
                Dim Fila As Integer = grd_lineas.CurrentCell.RowIndex
                If Fila >= 0 Then
                    grd_lineas.Item("Cantidad_Devuelta", Fila).Value = CDec(grd_lineas.Item("Cantidad", Fila).Value) - CDec(grd_lineas.Item("Cantidad_Procesada", Fila).Value)
                End If
                Totalizar()
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Filters typed characters in the counted cell: digits and control keys pass, '.' and ',' are
    ''' both turned into the current culture's decimal separator, and a second separator is dropped.
    ''' </summary>
    Private Sub cellTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cellTextBox.KeyPress
        Dim dataGridTextBox As TextBox = TryCast(sender, TextBox)
        If dataGridTextBox Is Nothing Then
            e.Handled = True
            Return
        End If

        Dim chkDecimales As Boolean
        Dim ChkSignos As Boolean
        Dim agregaNuevoCaracter As Boolean
        Dim DecimalSeparator As String = Nothing

        Select Case e.KeyChar
            Case "."c, ","c
                'establecemos el caracter decimal segun el área geográfica actual.  
                DecimalSeparator = System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator
                'sobrescribimos el caracter ingresado según el caracter decimal del área geográfica actual.  
                e.KeyChar = DecimalSeparator(0)
                'verificamos si el caracter que se está escribiendo es el primer caracter o hay previamente un caracter decimal.  
                If dataGridTextBox.TextLength = 0 OrElse dataGridTextBox.SelectionLength = dataGridTextBox.TextLength OrElse _
                        (dataGridTextBox.TextLength = 1 AndAlso (dataGridTextBox.Text.Contains("-") OrElse Me.Text.Contains("+"))) Then
                    'si se cumple alguna de las condiciones anteriores entonces reemplazamos el caracter por un cero y el caracter decimal.  
                    ' de esta forma, el caracter decimal en la posición inicial o despues de un signo, tendrá su respectivo cero.  
                    SendKeys.Send("{0}")
                    ' A separator typed into an empty or fully selected cell is replaced by "0"
                    ' plus the separator via SendKeys. The sent separator comes back through this
                    ' handler with the text "0", passes the checks and is accepted, so the cell
                    ' reads 0 followed by the separator.
                    SendKeys.Send("{" & DecimalSeparator & "}")
                    e.Handled = True
                    Exit Sub
                End If
                chkDecimales = True
                agregaNuevoCaracter = True
            Case Else
                Dim chkDigitos As Boolean = Char.IsDigit(e.KeyChar)
                Dim chkControles As Boolean = Char.IsControl(e.KeyChar)
                If chkDigitos OrElse chkControles Then
                    agregaNuevoCaracter = True
                Else
                    e.Handled = True
                    Exit Sub
                End If
        End Select

        'limpiamos el textbox si la longitud del texto es igual a la longitud seleccionada una poderlo reemplazar.  
        If agregaNuevoCaracter And dataGridTextBox.SelectionLength = dataGridTextBox.TextLength Then dataGridTextBox.Text = String.Empty
        'verificamos cumplir alguna de las siguientes condiciones.  
        If ChkSignos Then
            'verificamos si la posición del caracter en la posición diferente de cero o si ya existe un signo en el texto  
            If dataGridTextBox.SelectionStart <> 0 OrElse dataGridTextBox.Text.IndexOf("-") >= 0 OrElse dataGridTextBox.Text.IndexOf("+") >= 0 Then
                e.Handled = True
                Exit Sub
            End If
        End If

        'verificamos si ya existe el caracter decimal en el textbox, entonces se ignora el nuevo ingreso del caracter decimal.  
        If chkDecimales AndAlso dataGridTextBox.Text.IndexOf(DecimalSeparator) >= 0 Then e.Handled = True
    End Sub


    Private Delegate Sub CellDobleClickEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    ''' <summary>
    ''' Editing starts only when the double-clicked row's Cantidad_Procesada cell is the selected
    ''' one, since EditProgrammatically keeps the grid from starting edits itself.
    ''' </summary>
    Private Sub grd_lineas_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grd_lineas.CellDoubleClick
        Try
            If e.RowIndex >= 0 Then
                Dim Fila As Integer = grd_lineas.CurrentCell.RowIndex
                If Fila >= 0 AndAlso grd_lineas.Item("Cantidad_Procesada", e.RowIndex).Selected Then
                    grd_lineas.BeginEdit(True)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter on a Cantidad_Procesada cell opens the editor instead of moving the selection, and
    ''' marking the key handled keeps the grid from acting on it. Other columns keep the default
    ''' Enter behavior.
    ''' </summary>
    Private Sub grd_lineas_KeyDown(sender As Object, e As KeyEventArgs) Handles grd_lineas.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                Dim Fila As Integer = grd_lineas.CurrentCell.RowIndex
                Dim Columna As Integer = grd_lineas.CurrentCell.ColumnIndex
                If Fila >= 0 Then
                    'Si la celda actual es [Cantidad_Procesada]
                    If UCase(grd_lineas.Columns(Columna).Name) = UCase("Cantidad_Procesada") Then
                        grd_lineas.BeginEdit(True)
                        e.SuppressKeyPress = False
                        e.Handled = True
                    End If
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs after any committed cell edit. An empty entry is written back as 0, the difference is
    ''' recomputed as Cantidad minus Cantidad_Procesada, and the row is flagged Modificado so that
    ''' Cancel and closing warn. Totalizar runs even when the recalculation throws.
    ''' </summary>
    Private Sub grd_lineas_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles grd_lineas.CellEndEdit
        grd_lineas.EditMode = DataGridViewEditMode.EditProgrammatically
        Try
            Dim Fila As Integer = grd_lineas.CurrentCell.RowIndex
            If Fila >= 0 Then
                If Len(Trim(cellTextBox.Text)) = 0 Then
                    cellTextBox.Text = 0
                    grd_lineas.Item("Cantidad_Procesada", Fila).Value = cellTextBox.Text
                End If
                grd_lineas.Item("Cantidad_Devuelta", Fila).Value = CDec(grd_lineas.Item("Cantidad", Fila).Value) - CDec(grd_lineas.Item("Cantidad_Procesada", Fila).Value)
                grd_lineas.Item("Modificado", Fila).Value = True
            End If
        Catch ex As Exception
        End Try
        Totalizar()
    End Sub

    ''' <summary>
    ''' Same effect as Btn_Cantidad: the typed amount is added to the current row's count rather
    ''' than replacing it. A row at 3 with 2 entered becomes 5, and with Cantidad 8 the difference
    ''' is 3. Afterwards the filter is cleared, Btn_Conteo is enabled and focus returns to the
    ''' article box.
    ''' </summary>
    Private Sub Txt_Cantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Cantidad.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            If Txt_Cantidad.TextLength > 0 Then
                e.Handled = True
                Try
                    Dim Fila As Integer = grd_lineas.CurrentCell.RowIndex
                    If Fila >= 0 Then
                        grd_lineas.Item("Cantidad_Procesada", Fila).Value = CDec(grd_lineas.Item("Cantidad_Procesada", Fila).Value) + CDec(Txt_Cantidad.Text)
                        grd_lineas.Item("Cantidad_Devuelta", Fila).Value = CDec(grd_lineas.Item("Cantidad", Fila).Value) - CDec(grd_lineas.Item("Cantidad_Procesada", Fila).Value)
                        grd_lineas.Item("Modificado", Fila).Value = True
                    End If
                Catch ex As Exception
                End Try
                Totalizar()
                Btn_Conteo.Enabled = True
                Buscar("", 0)
                Txt_Articulo.Text = ""
                Txt_Cantidad.Text = ""
                Txt_Articulo.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' DecimalPointComa handles the separator here, while the grid cell uses its own KeyPress
    ''' filter above.
    ''' </summary>
    Private Sub Txt_Cantidad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Cantidad.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    ''' <summary>
    ''' Scan entry: the code is resolved through GetArticuloConsultaPrecio, so the returned
    ''' CodArticulo, not the typed text, is matched against the lines with an exact filter. A match
    ''' adds 1 through Btn_Cantidad; no match offers to append a new line.
    ''' </summary>
    Private Sub Txt_Articulo_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Articulo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Txt_Articulo.TextLength > 0 Then
                Dim _code As String = Txt_Articulo.Text

                e.Handled = True
                Dim DatosUpc As New DataSet
                DatosUpc = Ws.GetArticuloConsultaPrecio(Txt_Articulo.Text)
                If DatosUpc.Tables(0).Rows.Count > 0 Then
                    Btn_Conteo.Enabled = False
                    Buscar(DatosUpc.Tables(0).Rows(0).Item("CodArticulo"), 1)
                    ' RowCount here counts only the lines that match the exact filter, so zero
                    ' means the article is not in the document.
                    If grd_lineas.RowCount > 0 Then 'Si existe el articulo en las lineas
                        Txt_Cantidad.Text = 1
                        Txt_Cantidad.Focus()
                        Txt_Cantidad.SelectAll()
                        Btn_Cantidad.PerformClick()
                        seleccionarFilaInsertada(DatosUpc.Tables(0).Rows(0).Item("CodArticulo"))
                    Else
                        Dim result As MsgBoxResult
                        result = MessageBox.Show("El articulo seleccionado no existe en el documento,¿Desea agregarlo?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        If result = DialogResult.No Then
                            Buscar("", 0)
                            Txt_Articulo.Text = ""
                            Txt_Cantidad.Text = ""
                            Txt_Articulo.Focus()
                        Else
                            Buscar("", 0)
                            Txt_Articulo.Text = ""
                            Txt_Cantidad.Text = ""
                            Txt_Articulo.Focus()

                            ' Rows.Add takes values by position, so their order must match the
                            ' table's columns; the line number is Rows.Count + 1, and the
                            ' warehouse, date and status are copied from row 0. The service call
                            ' below passes Rows.Count read after the add, which is the same
                            ' number: with 5 lines, both are 6.
                            DatosEntregaLine.Tables(0).Rows.Add(txt_document.Text, DatosEntregaLine.Tables(0).Rows.Count + 1, DatosUpc.Tables(0).Rows(0).Item("CodArticulo"), DatosUpc.Tables(0).Rows(0).Item("NomArticulo"), 0, 1, -1, "EMI", True, DatosEntregaLine.Tables(0).Rows(0).Item("Almacen"), DatosEntregaLine.Tables(0).Rows(0).Item("Fecha"), 0, DatosEntregaLine.Tables(0).Rows(0).Item("StatusDocumento"))

                            Ws.AgregarLineaFacturaProveedorSAP(txt_document.Text, DatosEntregaLine.Tables(0).Rows.Count, DatosEntregaLine.Tables(0).Rows(0).Item("Fecha"), DatosUpc.Tables(0).Rows(0).Item("CodArticulo"), DatosUpc.Tables(0).Rows(0).Item("NomArticulo"), 0, 1, -1, DatosEntregaLine.Tables(0).Rows(0).Item("Almacen"), DatosEntregaLine.Tables(0).Rows(0).Item("StatusDocumento"), "EMI", Usuario)
                            seleccionarFilaInsertada(DatosUpc.Tables(0).Rows(0).Item("CodArticulo"))
                        End If
                    End If
                Else
                    MsgBox("El código ingresado no existe, por favor verifique", MsgBoxStyle.Critical)
                End If
            End If
        End If
        ' Runs on every key press in the article box, not only on Enter, clearing any filter and
        ' reapplying the column formatting.
        Buscar("", 0)
        DarFormato()
    End Sub

    ''' <summary>
    ''' Selects and scrolls to the first grid row whose code matches, then hands focus back to the
    ''' article box; both callers clear the filter first, so the row is present in the grid. Errors
    ''' show a message instead of propagating.
    ''' </summary>
    Private Sub seleccionarFilaInsertada(ByVal CodArticulo As String)
        Dim temp As DataSet
        temp = DatosEntregaLine.GetChanges
        Try
            For i = 0 To grd_lineas.Rows.Count - 1
                If grd_lineas.Rows(i).Cells("CodArticulo").Value.ToString = CodArticulo Then
                    grd_lineas.Rows(i).Selected = True
                    grd_lineas.FirstDisplayedScrollingRowIndex = i
                    Exit For
                End If
            Next
            Txt_Articulo.Focus()
        Catch ex As Exception
            MsgBox("Error en: seleccionarFilaInsertada " & ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try
    End Sub

    ''' <summary>
    ''' Bulk count: every grid row gets counted equal to expected, difference 0 and Modificado, then
    ''' Confirm runs through PerformClick. With all differences zero, confirmation takes the path
    ''' without report or email, provided the grid was showing every line.
    ''' </summary>
    Private Sub Btn_Conteo_Click(sender As Object, e As EventArgs) Handles Btn_Conteo.Click
        Try
            For i = 0 To grd_lineas.Rows.Count - 1
                grd_lineas.Rows(i).Cells("Cantidad_Procesada").Value = grd_lineas.Rows(i).Cells("Cantidad").Value
                grd_lineas.Rows(i).Cells("Cantidad_Devuelta").Value = 0D
                grd_lineas.Rows(i).Cells("Modificado").Value = True
            Next
        Catch ex As Exception
        End Try
        Totalizar()
        Btn_Confirmar.PerformClick()
    End Sub


    ''' <summary>
    ''' Caso 0 is a contains match and Caso 1 an exact match; any other value leaves the filter
    ''' empty and shows every row. Buscar("", 0) gives "CodArticulo LIKE '%%'", which clears the
    ''' search. A new DataView over the same table is bound each time, so grid edits still write
    ''' into DatosEntregaLine.
    ''' </summary>
    Private Sub Buscar(ByVal Codigo As String, ByVal Caso As Integer)
        Try
            Dim dv As New DataView
            Dim filtro As String = String.Empty
            dv.Table = DatosEntregaLine.Tables(0)
            Dim filtrobsqueda As String = Codigo
            ' LIKE wildcards in the code are escaped before the code is placed in the filter.
            ' EscapeLikeValueWildcards also doubles apostrophes, so they are doubled only once.
            If filtrobsqueda.Contains("*") Or filtrobsqueda.Contains("%") Or filtrobsqueda.Contains("[") Or filtrobsqueda.Contains("]") Then
                filtrobsqueda = EscapeLikeValueWildcards(filtrobsqueda)
            ElseIf filtrobsqueda.Contains("'") Then
                filtrobsqueda = filtrobsqueda.Replace("'", "''")
            End If
            Select Case Caso
                Case 0
                    filtro = "CodArticulo" & " LIKE '%" & filtrobsqueda & "%'"
                Case 1
                    filtro = "CodArticulo" & " = '" & filtrobsqueda & "'"
            End Select
            dv.RowFilter = filtro
            grd_lineas.DataSource = dv
            grd_lineas.Update()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try
    End Sub

    ''' <summary>
    ''' Adds Txt_Cantidad to the current row's count and recomputes its difference; an empty box
    ''' does nothing. A scan also reaches this through PerformClick, with the quantity preset to 1.
    ''' </summary>
    Private Sub Btn_Cantidad_Click(sender As Object, e As EventArgs) Handles Btn_Cantidad.Click
        If Txt_Cantidad.TextLength > 0 Then
            Try
                Dim Fila As Integer = grd_lineas.CurrentCell.RowIndex
                If Fila >= 0 Then
                    grd_lineas.Item("Cantidad_Procesada", Fila).Value = CDec(grd_lineas.Item("Cantidad_Procesada", Fila).Value) + CDec(Txt_Cantidad.Text)
                    grd_lineas.Item("Cantidad_Devuelta", Fila).Value = CDec(grd_lineas.Item("Cantidad", Fila).Value) - CDec(grd_lineas.Item("Cantidad_Procesada", Fila).Value)
                    grd_lineas.Item("Modificado", Fila).Value = True
                End If
            Catch ex As Exception
            End Try
            Totalizar()
            Btn_Conteo.Enabled = True
            Buscar("", 0)
            Txt_Articulo.Text = ""
            Txt_Cantidad.Text = ""
            Txt_Articulo.Focus()
        End If
    End Sub
End Class
