' The form shows the items to restock in a grid, lets the user edit a quantity in a separate entry
' form or delete an item, and sends the list as a restocking request. On load and in
' LimpiarControles, the list is fetched from the Ws service, bound to the grid and formatted. The
' send button runs GetData, then ConsolidarReportes, then EnviarCorreo, in that order. The report
' is exported to a PDF on disk whose name carries the day, that same file is attached to the mail,
' and only after a successful send is each item's status updated through the service. One Crystal
' ReportDocument is reused across sends and is closed when the form closes.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO

Public Class Frm_Reposicion
    Public Datos As New DataSet
    Dim fechadesde As DateTime
    Dim fechahasta As DateTime
    Dim fecha1 As DateTime
    Dim fecha2 As DateTime
    Dim Correlativo As String
    Dim Get_CodArticulo As String
    Dim DatosBusqueda As New DataSet
    Dim DatosVendedores As New DataSet
    Dim Resultado As String
    Public Articulo As String
    Public datos1 As New DataSet
    Public Bandera As Boolean
    Public Reposicion As New DataSet
    Private Parametrizacion As New DataSet
    Dim DatosEmpresa As New DataSet
    Friend CRDocument As New ReportDocument
    Friend rptOpciones As ExportOptions
    Friend rptDiskOptions As New DiskFileDestinationOptions
    Friend CrFormatTypeOptions As New PdfRtfWordFormatOptions
    Friend Valor As Integer
    ''' <summary>
    ''' Ends with a separator, so report file names are appended directly.
    ''' </summary>
    Dim rutaArchivos As String = My.Application.Info.DirectoryPath + "\Reportes\crystal\"
    ''' <summary>
    ''' Has no trailing separator, so every use appends a path starting with "\".
    ''' </summary>
    Dim rutaArchivosPDF As String = My.Application.Info.DirectoryPath + "\Reportes\PDF"


    ''' <summary>
    ''' DarFormato runs after binding because it addresses by name the columns that come from the
    ''' bound table.
    ''' </summary>
    Private Sub Frm_CambioPrecio1_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Call FormatearGrid(Data_Auditoria)
        Datos = Ws.GetEnvioArticuloReposicion()
        Data_Auditoria.DataSource = Datos.Tables(0)
        DarFormato()
    End Sub

    ''' <summary>
    ''' Hides the message banner and stops the timer, so each message shows once; MensajeLocal
    ''' starts the timer again.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick


        Mensaje.Visible = False
        Timer1.Stop()

    End Sub
    ''' <summary>
    ''' Advertencia shows a red banner and Exito a green one, each for 5000 ms. Any other Tipo value
    ''' changes nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                ' Start restarts the count, so a new message gets its full 5 seconds even if an
                ' earlier one is still showing.
                Timer1.Interval = 5000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select

    End Sub

    ''' <summary>
    ''' FechaReposicion is hidden but stays in the bound table. Format N2 shows two decimals, so a
    ''' quantity of 3 shows as 3.00 with the culture's separators.
    ''' </summary>
    Private Sub DarFormato()


        Data_Auditoria.Columns("FechaReposicion").Visible = False
        Data_Auditoria.Columns("Codigo").HeaderText = "Codigo"
        Data_Auditoria.Columns("CodigoBarra").HeaderText = "Codigo barra"
        Data_Auditoria.Columns("Descripcion").HeaderText = "Descripcion"
        Data_Auditoria.Columns("CantDias").HeaderText = "Cant.dias"
        Data_Auditoria.Columns("Cantidad").HeaderText = "Solicitado"

        Data_Auditoria.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns("CantDias").DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns("Cantidad").DefaultCellStyle.Format = "N2"

        Data_Auditoria.Columns("CantDias").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Data_Auditoria.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


    End Sub
    ''' <summary>
    ''' Clears the DataSource before reformatting, then reloads the list from the service exactly as
    ''' Load does.
    ''' </summary>
    Public Sub LimpiarControles()
        Data_Auditoria.DataSource = Nothing
        Call FormatearGrid(Data_Auditoria)
        Datos = Ws.GetEnvioArticuloReposicion()
        Data_Auditoria.DataSource = Datos.Tables(0)
        DarFormato()
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Close()
    End Sub

    ''' <summary>
    ''' Releases the report loaded by ConsolidarReportes. The IsLoaded check covers a form closed
    ''' without ever sending.
    ''' </summary>
    Private Sub Frm_Reposicion_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        If CRDocument.IsLoaded Then CRDocument.Close()
    End Sub

    ''' <summary>
    ''' Fills Data_Reporte, which ConsolidarReportes binds to the report, so this must run first.
    ''' Errors are passed on to the caller, so no report is built from previous contents.
    ''' </summary>
    Sub GetData()

        Try

            ' Fetched again rather than taken from the grid's Datos, so the report holds what the
            ' service returns at send time. Copy gives Data_Reporte its own rows, independent of
            ' Reposicion.
            Reposicion = Ws.GetEnvioArticuloReposicion
            Data_Reporte = Reposicion.Copy()

        Catch ex As Exception
            ' Throw without an argument keeps the original stack trace for the caller's handler.
            Throw

        End Try

    End Sub
    ''' <summary>
    ''' The SMTP host and port come from the first row of the parameter table "Principal". The
    ''' credentials and sender come from the POS email configuration, and the recipients from the
    ''' "SolicitudReposicionStock" notification rows. Returns False on any exception and True once
    ''' Send completes.
    ''' </summary>
    Private Function EnviarCorreo(ByVal Mensaje As String) As Boolean
        Dim dsDatosNotificacion As New DataSet
        Dim ServidorSMTP As System.Net.Mail.SmtpClient = Nothing
        Dim Correo As System.Net.Mail.MailMessage = Nothing
        Dim adjunto As System.Net.Mail.Attachment = Nothing
        Try

            ' Day, month and year are joined without padding or separators. This must be built the
            ' same way as in ConsolidarReportes, or the attachment path will not name the exported
            ' file.
            Dim Dia = Today.Day & Today.Month & Today.Year
            ServidorSMTP = New System.Net.Mail.SmtpClient 'Declara un objeto SmtpClient para enviar el correo
            Correo = New System.Net.Mail.MailMessage 'Declara el objeto mensaje
            Dim email = rutaArchivosPDF + "\SolicitudesDeReposicion\\Listado Reposicion " & Dia & ".pdf"
            ' The Attachment constructor opens the file, so a missing PDF throws here and the
            ' function returns False.
            adjunto = New System.Net.Mail.Attachment(email) 'Declara un nuevo adjunto
            Dim DatosEmail As New DataSet
            DatosEmail = Ws.GetParametrizacionSelectAll
            'Configura el servidor SMTP para el envio

            ServidorSMTP.Credentials = New System.Net.NetworkCredential(Globales.ConfigPOS.Email.EmailNotificacion, Globales.ConfigPOS.Email.PasswordEmailNotificacion)
            ' Needs at least one row in "Principal"; an empty table throws and ends in False.
            ServidorSMTP.Port = DatosEmail.Tables("Principal").Rows(0).Item("Puerto")
            ServidorSMTP.EnableSsl = True
            ServidorSMTP.Host = DatosEmail.Tables("Principal").Rows(0).Item("SMTP")
            ServidorSMTP.DeliveryMethod = Net.Mail.SmtpDeliveryMethod.Network
            ' The timeout is in milliseconds, so 10000000 allows about 2.8 hours (10,000 s) for
            ' the send.
            ServidorSMTP.Timeout = 10000000

            Correo = New System.Net.Mail.MailMessage
            Correo.From = New System.Net.Mail.MailAddress(Globales.ConfigPOS.Email.EmailNotificacion)
            '* Asunto
            dsDatosNotificacion = Globales.Ws.GetCorreoNotificacion("SolicitudReposicionStock")
            ' Each notification row adds one To address. With zero rows there are no recipients,
            ' Send throws, and the result is False.
            For i As Integer = 0 To dsDatosNotificacion.Tables(0).Rows.Count - 1
                With dsDatosNotificacion.Tables(0).Rows(i)
                    Correo.To.Add(.Item("Email"))
                End With
            Next
            Correo.Subject = "Solicitud de reposición de productos" & " Tienda: " & Globales.ConfigEmpresa.Compañia
            Correo.Attachments.Add(adjunto)
            '* Cuerpo del mensaje
            Correo.Body = Mensaje
            'Envio del mensaje
            ServidorSMTP.Send(Correo)
            'Borrado del correo para evitar correos duplicados
            Correo.To.Clear()
            Correo.CC.Clear()

        Catch ex As Exception
            ' The caller treats False as a failed request: the statuses are not updated and the
            ' form stays open.
            Return False
        Finally
            ' Disposing the attachment releases its handle on the PDF file. Each object is checked
            ' because the failure may come before it was created.
            If adjunto IsNot Nothing Then adjunto.Dispose()
            If Correo IsNot Nothing Then Correo.Dispose()
            If ServidorSMTP IsNot Nothing Then ServidorSMTP.Dispose()
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Returns "0" on success or a message starting with "Error:", and never throws. It needs
    ''' GetData to have filled Data_Reporte first.
    ''' </summary>
    Public Function ConsolidarReportes() As String
        Try

            ' The shared document is closed before loading, so each call starts from the .rpt file
            ' rather than a previous export's state.
            If CRDocument.IsLoaded Then CRDocument.Close()
            CRDocument.Load(rutaArchivos & "Listado Reposicion.rpt")
            CRDocument.SetParameterValue("compañia", "")
            CRDocument.SetParameterValue("rif", "")
            CRDocument.SetParameterValue("direccion", "")
            CRDocument.SetParameterValue("telefono", "")
            CRDocument.SetParameterValue("web", "")
            CRDocument.SetParameterValue("correo", "")
            CRDocument.SetParameterValue("usuario", "")

            CRDocument.SetDataSource(Data_Reporte)

            CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
            CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
            CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
            CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
            CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
            CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)


            ' The user parameter is always the literal "ADMIN", not the logged-in user.
            CRDocument.SetParameterValue("Usuario", "ADMIN")
            CRDocument.SetParameterValue("RutaLogo", rutaArchivos & ConfigPOS.LogoReportes)

            ' Must match the day string in EnviarCorreo.
            Dim Dia = Today.Day & Today.Month & Today.Year
            ' If the PDF folder is missing, it is created and then the SolicitudesDeReposicion
            ' subfolder. If the folder exists, only the subfolder is checked and created, in the
            ' Else branch. Each failure returns an error string instead of throwing.
            If Not Directory.Exists(rutaArchivosPDF) Then
                Try
                    My.Computer.FileSystem.CreateDirectory(rutaArchivosPDF)
                    If Not Directory.Exists(rutaArchivosPDF) Then
                        Return String.Format("Error: No es posible crear el directorio '{0}'", rutaArchivosPDF)
                    Else
                        If Not Directory.Exists(rutaArchivosPDF & "\SolicitudesDeReposicion") Then
                            Try
                                My.Computer.FileSystem.CreateDirectory(rutaArchivosPDF & "\SolicitudesDeReposicion")
                                If Not Directory.Exists(rutaArchivosPDF & "\SolicitudesDeReposicion") Then
                                    Return String.Format("Error: No es posible crear el directorio '{0}'", rutaArchivosPDF + "\SolicitudesDeReposicion")
                                End If
                            Catch ex As Exception
                                Return String.Format("Error: No es posible crear el directorio '{0}' {1} {2}", rutaArchivosPDF + "\SolicitudesDeReposicion", vbCrLf, ex.Message)
                            End Try
                        End If

                    End If
                Catch ex As Exception
                    Return String.Format("Error: No es posible crear el directorio '{0}' {1} {2}", rutaArchivosPDF, vbCrLf, ex.Message)
                End Try

            Else

                If Not Directory.Exists(rutaArchivosPDF & "\SolicitudesDeReposicion") Then
                    Try
                        My.Computer.FileSystem.CreateDirectory(rutaArchivosPDF & "\SolicitudesDeReposicion")
                        If Not Directory.Exists(rutaArchivosPDF & "\SolicitudesDeReposicion") Then
                            Return String.Format("Error: No es posible crear el directorio '{0}'", rutaArchivosPDF + "\SolicitudesDeReposicion")
                        End If
                    Catch ex As Exception
                        Return String.Format("Error: No es posible crear el directorio '{0}' {1} {2}", rutaArchivosPDF + "\SolicitudesDeReposicion", vbCrLf, ex.Message)
                    End Try
                End If

            End If


            ' The file name carries the day string, so every export on one day uses the same file
            ' name.
            rptDiskOptions.DiskFileName = rutaArchivosPDF + "\SolicitudesDeReposicion\Listado Reposicion " & Dia & ".pdf"

            ' The document's own ExportOptions object is changed in place, so these settings apply
            ' to the Export call below.
            rptOpciones = CRDocument.ExportOptions

            With rptOpciones
                .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                .DestinationOptions = rptDiskOptions
                .FormatOptions = CrFormatTypeOptions
            End With
            ' Writes the PDF to the path set in rptDiskOptions. Any export failure is returned as
            ' "Error: " plus the exception message.
            CRDocument.Export()

            Return "0"

        Catch ex As Exception
            Return "Error: " & ex.Message
        End Try

    End Function

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        Try
            ' Checks the grid, but the report and status updates use the list fetched again by
            ' GetData.
            If Data_Auditoria.RowCount = 0 Then
                MsgBox("No existen registros para realizar una solicitud de reposición", MsgBoxStyle.Critical)
                Return
            End If

            Dim Correo = False
            ' An exception from GetData skips the report and the mail and reaches the outer
            ' handler's message box.
            GetData()
            Dim Retorno As String = ConsolidarReportes()
            If Retorno = "0" Then
                Correo = EnviarCorreo("Solicitud de reposición de inventario")
            Else
                ' A report failure is logged and Correo stays False, so the user sees the
                ' send-error message.
                ErrorLog(Retorno)
            End If
            If Correo Then
                ' Uses the list loaded by GetData, so each status update uses the Codigo and
                ' FechaReposicion of the rows in the mailed report, not the grid rows.
                If Reposicion.Tables.Count > 0 Then
                    If Reposicion.Tables(0).Rows.Count > 0 Then
                        For i As Integer = 0 To Reposicion.Tables(0).Rows.Count - 1
                            ' One service call per row, passing that row's Codigo and
                            ' FechaReposicion.
                            Ws.UpdateEstatusReposicion(Reposicion.Tables(0).Rows(i).Item("Codigo"), Reposicion.Tables(0).Rows(i).Item("FechaReposicion"))
                        Next


                    End If
                End If
                MsgBox("Solicitud enviada satisfactoriamente", MsgBoxStyle.Information, "Informacíon del sistema")
                ' The form closes only after all status updates have finished without an
                ' exception.
                Close()
            Else
                MsgBox("Ocurrió un error al enviar la solicitud, por favor intente nuevamente", MsgBoxStyle.Critical, "Informacíon del sistema")
            End If
        Catch ex As Exception
            MsgBox("Ocurrió un error al procesar la solicitud: " & ex.Message, MsgBoxStyle.Critical, "Informacíon del sistema")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the quantity entry form, or reuses it if already created, and passes the row's Codigo,
    ''' Descripcion and current Cantidad. It sets Caso to "CANTIDADREPOSICIONEDITAR" and Fila to the
    ''' grid index so that form can tell which row it edits. Any exception is swallowed, leaving the
    ''' grid unchanged.
    ''' </summary>
    Private Sub Data_Auditoria_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Data_Auditoria.CellDoubleClick
        Try
            If Data_Auditoria.RowCount = 0 Then
                Return
            End If
            Dim Fila As Integer = Data_Auditoria.CurrentCell.RowIndex
            ' The first branch positions and shows a new instance. The second only brings the
            ' existing one forward and refreshes the same fields.
            If Frm_Monto.Created = False Then
                Frm_Monto.StartPosition = FormStartPosition.CenterScreen
                Frm_Monto.Show()
                Frm_Monto.TopMost = True
                Frm_Monto.Text = "Ingrese Cantidad"
                ' Limits the typed quantity to six characters.
                Frm_Monto.txt_filtro.MaxLength = 6
                Frm_Monto.Lbl_nombre.Text = "Cantidad"
                Frm_Monto.Caso = "CANTIDADREPOSICIONEDITAR"
                Frm_Monto.Lbl_Codigo.Text = Data_Auditoria.Rows(Fila).Cells("Codigo").Value
                Frm_Monto.Lbl_Descripcion.Text = Data_Auditoria.Rows(Fila).Cells("Descripcion").Value

                ' CDec then FormatNumber with 2 decimals shows 5 as 5.00 in the entry box. A null
                ' cell makes CDec throw, which the outer Catch swallows.
                Frm_Monto.txt_filtro.Text = FormatNumber(CDec(Data_Auditoria.Rows(Fila).Cells("Cantidad").Value), 2)
                Frm_Monto.Fila = Fila
                Frm_Monto.BringToFront()
                Frm_Monto.txt_filtro.SelectAll()
                Frm_Monto.txt_filtro.Focus()
            Else

                Frm_Monto.BringToFront()
                Frm_Monto.TopMost = True
                Frm_Monto.Text = "Ingrese Cantidad"
                Frm_Monto.txt_filtro.MaxLength = 6
                Frm_Monto.Lbl_nombre.Text = "Cantidad"
                Frm_Monto.Caso = "CANTIDADREPOSICIONEDITAR"
                Frm_Monto.Lbl_Codigo.Text = Data_Auditoria.Rows(Fila).Cells("Codigo").Value
                Frm_Monto.Lbl_Descripcion.Text = Data_Auditoria.Rows(Fila).Cells("Descripcion").Value

                Frm_Monto.txt_filtro.Text = FormatNumber(CDec(Data_Auditoria.Rows(Fila).Cells("Cantidad").Value), 2)
                Frm_Monto.Fila = Fila
                Frm_Monto.txt_filtro.SelectAll()
                Frm_Monto.txt_filtro.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Deletes the current row's Codigo on the service, then removes that row from the local table
    ''' so the grid drops it. All errors are swallowed.
    ''' </summary>
    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Try
            If Data_Auditoria.RowCount = 0 Then
                Return
            End If
            ' Fila is a grid index. The DataTable row is taken from the grid row's bound item,
            ' because sorting the grid changes its order against Datos.Tables(0).
            Dim Fila As Integer = Data_Auditoria.CurrentCell.RowIndex
            ' The service delete runs first. If it throws, the local row is kept and the grid
            ' still shows it.
            Ws.DeleteReposicion(Data_Auditoria.Rows(Fila).Cells("Codigo").Value)

            Try
                If Datos.Tables(0).Rows(0).RowState <> DataRowState.Deleted Then
                    ' Delete followed by AcceptChanges removes the row from the table outright
                    ' instead of leaving it marked Deleted, and the bound grid follows.
                    CType(Data_Auditoria.Rows(Fila).DataBoundItem, DataRowView).Row.Delete()
                    Datos.AcceptChanges()
                End If
            Catch ex As Exception

            End Try


        Catch ex As Exception

        End Try
    End Sub
End Class
