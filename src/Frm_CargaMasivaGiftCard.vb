' Bulk-creates gift cards from a semicolon-separated CSV template: the user exports a blank
' template, picks a filled file, reads and validates it, then uploads. Reading goes from
' CargarDatosDesdeCSV into DatosPlantilla, whose columns are all text. ValidarDatos then checks
' every row and queues unknown client codes into DatosCliente, and the rows are copied into the
' typed DatosGiftCard table bound to the grid. Upload creates the queued clients first, then each
' gift card through Ws, generating a code when a row has none, and then writes the table back over
' the source file and renames it. Timer1 and Timer2 blink the path box when no file is chosen, and
' Timer3 blinks the read button the same way.
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions

Public Class Frm_CargaMasivaGiftCard
    ''' <summary>
    ''' Typed table shown in the grid, sent to the server on upload and written back to the CSV; its
    ''' columns are fixed in Load and it is filled only with rows that passed ValidarDatos.
    ''' </summary>
    Dim DatosGiftCard As DataSet = New DataSet
    ''' <summary>
    ''' Raw template read from the CSV: every column is String and named by the file's header line,
    ''' and each read replaces it rather than merging into it.
    ''' </summary>
    Dim DatosPlantilla As DataSet = New DataSet
    ''' <summary>
    ''' Clients to create before the gift cards, one row per template row whose client code the
    ''' server does not return; it is cleared at the start of each validation.
    ''' </summary>
    Dim DatosCliente As DataSet = New DataSet
    ''' <summary>
    ''' Toggle shared by Timer1 and Timer3 to alternate the highlight on each tick; setting it to
    ''' False before starting Timer1 makes the first tick paint the already-yellow box white.
    ''' </summary>
    Private flag As Boolean
    Private Upload As Boolean
    Private Actualiza As String
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Whole-string pattern: a prefix character, a hyphen, then 1 to 12 digits, so "V-12345678"
    ''' matches while "V12345678" and "V-1234X" do not.
    ''' </summary>
    Private RegulaExpCedulaVenezolana As String = "^([V|J|G|E])-\d{1,12}$"
    Private regex As New Regex(RegulaExpCedulaVenezolana)

    ''' <summary>
    ''' Builds the column schemas of the gift card and client tables once; later Clear calls only
    ''' remove rows, so these columns stay for the form's lifetime and every NewRow elsewhere
    ''' depends on them.
    ''' </summary>
    Private Sub Frm_AsistenteData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Loaded = True
        Txt_RutaData.BackColor = Color.White
        Btn_uploadPOS.Enabled = False

        DatosGiftCard.Tables.Add("GiftCard")
        DatosGiftCard.Tables("GiftCard").Columns.Add("CodGiftCard", GetType(String))
        DatosGiftCard.Tables("GiftCard").Columns.Add("Descripcion", GetType(String))
        DatosGiftCard.Tables("GiftCard").Columns.Add("Saldo", GetType(Decimal))
        DatosGiftCard.Tables("GiftCard").Columns.Add("FechaActivacion", GetType(Date))
        DatosGiftCard.Tables("GiftCard").Columns.Add("FechaVencimiento", GetType(Date))
        DatosGiftCard.Tables("GiftCard").Columns.Add("CodCliente", GetType(String))
        DatosGiftCard.Tables("GiftCard").Columns.Add("RazonSocial", GetType(String))
        DatosGiftCard.Tables("GiftCard").Columns.Add("Direccion", GetType(String))
        DatosGiftCard.Tables("GiftCard").Columns.Add("Telefono1", GetType(String))
        DatosGiftCard.Tables("GiftCard").Columns.Add("Correo", GetType(String))

        DatosCliente.Tables.Add("Clientes")
        DatosCliente.Tables("Clientes").Columns.Add("CodCliente", GetType(String))
        DatosCliente.Tables("Clientes").Columns.Add("RazonSocial", GetType(String))
        DatosCliente.Tables("Clientes").Columns.Add("Direccion", GetType(String))
        DatosCliente.Tables("Clientes").Columns.Add("Telefono1", GetType(String))
        DatosCliente.Tables("Clientes").Columns.Add("Telefono2", GetType(String))
        DatosCliente.Tables("Clientes").Columns.Add("Correo", GetType(String))
        DatosCliente.Tables("Clientes").Columns.Add("AgenteDeRetencion", GetType(String))
        DatosCliente.Tables("Clientes").Columns.Add("CodListaDePreciosDefault", GetType(String))
        DatosCliente.Tables("Clientes").Columns.Add("VentasACredito", GetType(String))
        DatosCliente.Tables("Clientes").Columns.Add("LimiteDeCreditoUSD", GetType(Decimal))
        DatosCliente.Tables("Clientes").Columns.Add("DiasDeCredito", GetType(Integer))
        DatosCliente.Tables("Clientes").Columns.Add("Bloqueado", GetType(String))
        DatosCliente.Tables("Clientes").Columns.Add("Fidelizado", GetType(String))
        DatosCliente.Tables("Clientes").Columns.Add("CodFidelizacion", GetType(String))
        DatosCliente.Tables("Clientes").Columns.Add("CodTipoCliente", GetType(String))
        DatosCliente.Tables("Clientes").Columns.Add("FechaNacimiento", GetType(Date))
    End Sub

    ''' <summary>
    ''' Stopping Timer1 ends any blinking left by a read with no file, and the white background
    ''' undoes the highlight it may have left behind.
    ''' </summary>
    Private Sub Btn_BuscArchivo_Click(sender As Object, e As EventArgs) Handles Btn_BuscArchivo.Click
        Txt_RutaData.BackColor = Color.White
        Timer1.Stop()
        With OpenFileDialog1
            .Title = "Seleccionar archivo CSV"
            .Filter = "Archivos CSV (*.csv)|*.csv|Todos los archivos (*.*)|*.*"
            .Multiselect = False ' Cambiar a True si se necesitan seleccionar múltiples archivos
        End With

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' Obtener la ruta del archivo seleccionado
            Txt_RutaData.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Full reset: unlike ReiniciarCarga it also forgets the chosen path in both the text box and
    ''' the dialog, so the next read needs a fresh file pick.
    ''' </summary>
    Private Sub LimpiarControles()
        Txt_RutaData.Text = ""
        grd_Datos.DataSource = Nothing
        Btn_LeerData.Enabled = True
        Btn_BuscArchivo.Enabled = True
        DatosPlantilla.Clear()
        DatosGiftCard.Clear()
        Txt_RutaData.BackColor = Color.White
        OpenFileDialog1.FileName = ""
        Btn_uploadPOS.Enabled = False

        Timer1.Stop()
        Timer2.Stop()
        Timer3.Stop()
    End Sub

    ''' <summary>
    ''' Partial reset after a failed validation: rows and grid are dropped but the path is kept, so
    ''' the user can correct the CSV and read it again without choosing it anew.
    ''' </summary>
    Private Sub ReiniciarCarga()
        grd_Datos.DataSource = Nothing
        Btn_LeerData.Enabled = True
        Btn_BuscArchivo.Enabled = True
        DatosPlantilla.Clear()
        DatosGiftCard.Clear()
        Txt_RutaData.BackColor = Color.White
        Btn_uploadPOS.Enabled = False
        Timer1.Stop()
        Timer2.Stop()
        Timer3.Stop()
    End Sub

    ''' <summary>
    ''' Reads the CSV named by the dialog, normalises blank and padded values, validates every row,
    ''' copies the rows into the typed gift card table and enables upload; any exception calls
    ''' CerrarSplashRobusto and shows the message, leaving the buttons as they were.
    ''' </summary>
    Private Sub LeerDataCrear()
        Actualiza = "1"
        Dim _StrMsg As String
        Try
            ' No path in the box: paint it yellow, toggle it every 300 ms with Timer1 and stop
            ' after 2.5 s with Timer2, which gives about eight toggles.
            If Txt_RutaData.TextLength = 0 Then
                flag = False
                Me.Timer1.Interval = 300
                Me.Timer1.Start()
                Me.Timer2.Interval = 2500
                Me.Timer2.Start()
                Me.Txt_RutaData.BackColor = System.Drawing.Color.FromArgb(254, 240, 158)
                FrmMensaje_SoloAceptar.Show("Debe seleccionar la Plantilla de Datos", "Información del Sistema")
            Else
                Call Show_Progress("Leyendo plantilla de datos", 10)

                ' The file comes from the dialog's FileName, not from the text box, so after
                ' LimpiarControles it is empty until a new pick; that case throws into the catch
                ' below.
                Dim archivoCSV As String = OpenFileDialog1.FileName

                ' Validación de la ruta y extensión del archivo
                If String.IsNullOrEmpty(archivoCSV) Then
                    ' Thrown rather than reported directly so the catch below shows it in the same
                    ' message box as every other read error.
                    Throw New ArgumentNullException()
                End If

                ' Validación de extensión de archivo
                Dim extension As String = Path.GetExtension(archivoCSV)
                ' Case-insensitive comparison: a file ending in ".CSV" is accepted here.
                If Not String.Equals(extension, ".csv", StringComparison.OrdinalIgnoreCase) Then
                    Throw New ArgumentException($"La extensión {extension} del archivo no está permitida.")
                End If

                ' Reassigning drops the previous template DataSet; the table always exists, so a
                ' file with no data lines is caught by the row count check instead.
                DatosPlantilla = CargarDatosDesdeCSV(archivoCSV, "GiftCard")
                If DatosPlantilla.Tables.Count > 0 Then

                    If DatosPlantilla.Tables(0).Rows.Count > 0 Then

                        For CntLineas = 0 To DatosPlantilla.Tables(0).Rows.Count - 1

                            ' The exported template has no CodGiftCard column, so it is added on
                            ' the first pass and Contains is true afterwards; rows left without a
                            ' code get a generated one on upload.
                            If Not DatosPlantilla.Tables(0).Columns.Contains("CodGiftCard") Then
                                DatosPlantilla.Tables(0).Columns.Add("CodGiftCard", GetType(String))
                            End If

                            ' Blank values become empty strings so later CStr calls never meet
                            ' DBNull in these columns; a header lacking Descripcion or CodCliente
                            ' makes Item throw, which ends in the message box.
                            If IsDBNull(DatosPlantilla.Tables(0).Rows(CntLineas).Item("CodGiftCard")) Then
                                DatosPlantilla.Tables(0).Rows(CntLineas).Item("CodGiftCard") = ""
                            End If

                            If IsDBNull(DatosPlantilla.Tables(0).Rows(CntLineas).Item("Descripcion")) Then
                                DatosPlantilla.Tables(0).Rows(CntLineas).Item("Descripcion") = ""
                            Else
                                DatosPlantilla.Tables(0).Rows(CntLineas).Item("Descripcion") = Trim(CStr(DatosPlantilla.Tables(0).Rows(CntLineas).Item("Descripcion")))
                            End If

                            ' Trimming here means a code made only of spaces counts as no client,
                            ' both in ValidarDatos and in GuardarGiftCard.
                            If IsDBNull(DatosPlantilla.Tables(0).Rows(CntLineas).Item("CodCliente")) Then
                                DatosPlantilla.Tables(0).Rows(CntLineas).Item("CodCliente") = ""
                            Else
                                DatosPlantilla.Tables(0).Rows(CntLineas).Item("CodCliente") = Trim(CStr(DatosPlantilla.Tables(0).Rows(CntLineas).Item("CodCliente")))
                            End If

                        Next

                    Else
                        ' Both an empty file and a header-only file end here, since neither
                        ' produces a data row.
                        Throw New ArgumentException("Error al cargar plantilla.El archivo no tine registros para cargar")
                    End If
                Else
                    Throw New ArgumentException("Error al cargar plantilla, No se pudo crear la estructura de Datos")
                End If

                ' ValidarDatos returns "0" when every row passes, otherwise the first error text;
                ' it also fills DatosCliente, which the upload button reads.
                _StrMsg = ValidarDatos()
                If _StrMsg <> "0" Then
                    Try
                        Call CerrarSplashRobusto()
                    Catch ex3 As Exception

                    End Try
                    FrmMensaje_SoloAceptar.Show(_StrMsg, "Información del Sistema")
                    ReiniciarCarga()
                    Exit Sub
                End If

                ' Reached only after validation, so the CDec and CDate conversions below succeed;
                ' they parse the text with the current culture, exactly as ValidarDatos checked
                ' it.
                For Each DrPlantilla As DataRow In DatosPlantilla.Tables(0).Rows

                    ' Crear DataRow usando el método NewRow ()
                    Dim NuevaFila As DataRow = DatosGiftCard.Tables("GiftCard").NewRow()
                    NuevaFila("CodGiftCard") = DrPlantilla.Item("CodGiftCard")
                    NuevaFila("Descripcion") = DrPlantilla.Item("Descripcion")
                    NuevaFila("Saldo") = CDec(DrPlantilla.Item("Saldo"))
                    NuevaFila("FechaActivacion") = CDate(DrPlantilla.Item("FechaActivacion"))
                    NuevaFila("FechaVencimiento") = CDate(DrPlantilla.Item("FechaVencimiento"))
                    NuevaFila("CodCliente") = DrPlantilla.Item("CodCliente")
                    NuevaFila("RazonSocial") = DrPlantilla.Item("RazonSocial")
                    NuevaFila("Direccion") = DrPlantilla.Item("Direccion")
                    NuevaFila("Telefono1") = DrPlantilla.Item("Telefono1")
                    NuevaFila("Correo") = DrPlantilla.Item("Correo")

                    ' Agregar el DataRow a la tabla "GiftCard" en el Dataset
                    DatosGiftCard.Tables("GiftCard").Rows.Add(NuevaFila)
                Next

                ' Binding the typed table lets the grid hold Saldo as a decimal and the dates as
                ' dates, which the numeric and date formats in DarFormatoCreacion need.
                grd_Datos.DataSource = DatosGiftCard.Tables("GiftCard")
                grd_Datos.AllowUserToAddRows = False
                FormatearGrid(grd_Datos)
                DarFormatoCreacion()

                ' Both buttons stay disabled until a reset, so the loaded rows cannot be replaced
                ' by another read before they are uploaded or cancelled.
                Btn_LeerData.Enabled = False
                Btn_BuscArchivo.Enabled = False
                Try
                    Call CerrarSplashRobusto()
                Catch ex3 As Exception

                End Try
                ' Upload becomes available only at the end of a read whose rows all passed
                ' validation and are in the grid.
                Btn_uploadPOS.Enabled = True

            End If

        Catch ex As Exception

            Try
                Call CerrarSplashRobusto()
            Catch ex3 As Exception

            End Try
            MessageBox.Show(ex.Message)
            Try
                Call CerrarSplashRobusto()
            Catch
            End Try

        End Try
    End Sub

    ''' <summary>
    ''' Sets headers, order and cell formats on the bound grid; any error, such as a column not
    ''' found, is swallowed so a display problem never aborts a read.
    ''' </summary>
    Private Sub DarFormatoCreacion()
        Try

            grd_Datos.Columns.Item("CodGiftCard").DisplayIndex = 0
            grd_Datos.Columns.Item("CodGiftCard").HeaderText = "Cod. GiftCard"

            grd_Datos.Columns.Item("Descripcion").HeaderText = "Descripción"

            grd_Datos.Columns.Item("Saldo").HeaderText = "Saldo"

            grd_Datos.Columns("FechaActivacion").HeaderText = "Fecha de Activación"
            grd_Datos.Columns("FechaVencimiento").HeaderText = "Fecha de Vencimiento"

            grd_Datos.Columns("CodCliente").HeaderText = "Cod. Cliente Asignado"


            grd_Datos.Columns.Item("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            grd_Datos.Columns.Item("Saldo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            ' "d" is the current culture's short date pattern, so the time part stored in these
            ' columns is not shown.
            grd_Datos.Columns("FechaActivacion").DefaultCellStyle.Format = "d"
            grd_Datos.Columns("FechaVencimiento").DefaultCellStyle.Format = "d"


            ' Saldo is shown in US currency format whatever the machine culture: a value of 1234.5
            ' displays as $1,234.50.
            grd_Datos.Columns.Item("Saldo").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("en-US")
            grd_Datos.Columns.Item("Saldo").DefaultCellStyle.Format = "C2"

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds one table named NomTabla: the first line gives the column names and each later line
    ''' one row, split on every semicolon with no quote handling, so a value containing ";" shifts
    ''' the fields after it.
    ''' </summary>
    Public Function CargarDatosDesdeCSV(rutaArchivo As String, NomTabla As String) As DataSet
        Dim dataSet As New DataSet()
        Dim dataTable As New DataTable()

        ' A file saved by a spreadsheet as CSV is in ANSI (Windows-1252), which is not valid UTF-8,
        ' so such a file is read as ANSI and its accented letters are kept. Any other file is read
        ' as UTF-8, and a file starting with a byte order mark by its mark.
        Dim Ansi As Boolean = System.Text.Encoding.UTF8.GetString(File.ReadAllBytes(rutaArchivo)).Contains(ChrW(&HFFFD))
        Using reader As New StreamReader(rutaArchivo, If(Ansi, System.Text.Encoding.GetEncoding(1252), System.Text.Encoding.UTF8))
            Dim primeraLinea As Boolean = True

            While Not reader.EndOfStream
                Dim linea As String = reader.ReadLine()
                ' A line with fewer values than headers leaves the remaining columns DBNull, and
                ' one with more values makes Rows.Add throw, which the caller shows; an empty line
                ' becomes a row whose first column is an empty string.
                Dim valores As String() = linea.Split(";"c)

                If primeraLinea Then
                    ' Definir las columnas en la primera línea del archivo
                    For Each columna As String In valores
                        ' Columns are added without a type, so they hold strings; a repeated
                        ' header name makes Add throw.
                        dataTable.Columns.Add(columna)
                    Next
                    primeraLinea = False
                Else
                    ' Agregar filas con los datos del archivo a partir de la segunda línea
                    dataTable.Rows.Add(valores)
                End If
            End While
        End Using

        ' Asignar un nombre a la tabla
        dataTable.TableName = NomTabla

        ' Agregar la tabla al DataSet
        dataSet.Tables.Add(dataTable)

        Return dataSet
    End Function

    ''' <summary>
    ''' Creates one gift card through Ws and returns "0" on success or "1" after showing the error;
    ''' a generated code is written into the row itself, so it stays in DatosGiftCard for the CSV
    ''' rewrite.
    ''' </summary>
    Private Function GuardarGiftCard(ByRef DrGiftCard As DataRow) As String


        Dim CodigoGiftCardGenerado As String
        Try

            ' Rows without a code get a fresh serial, drawn again for as long as Ws reports it
            ' already exists, so the loop ends only when an unused serial comes up.
            If Len(Trim(CStr(DrGiftCard("CodGiftCard")))) = 0 Then
                'Debemos generar un codigo para la nueva gift card
                Do
                    CodigoGiftCardGenerado = CodeBars.GenerarSerialGiftCard
                Loop While Ws.GetGitfCardVerifyExists(CodigoGiftCardGenerado)
                DrGiftCard("CodGiftCard") = CodigoGiftCardGenerado
            End If

            Dim StrResult As String
            ' CodCliente is never DBNull here because the read step turned blanks into "", so the
            ' fourth argument is True only when a client is assigned; any answer other than "0"
            ' counts as an error.
            StrResult = Ws.CreateUpdateGiftCard(CStr(DrGiftCard("CodGiftCard")), CStr(DrGiftCard("CodCliente")), CStr(DrGiftCard("Descripcion")), (Len(DrGiftCard("CodCliente")) > 0), True, Date.Today, CDate(DrGiftCard("FechaActivacion")), CDate(DrGiftCard("FechaVencimiento")), CDec(DrGiftCard("Saldo")), CDec(DrGiftCard("Saldo")), "")

            If StrResult <> "0" Then
                MsgBox(String.Format("Error creando gift card: {0}", StrResult), vbCritical)
                Return "1"
            End If
            Return "0"         'Exito en Insert
        Catch ex As Exception
            MsgBox(String.Format("Error en Funcion GuardarArticulo: {0}", ex.Message))
            Return "1"         'Error en Insert
        End Try
    End Function

    Private Sub Btn_LeerData_Click(sender As Object, e As EventArgs) Handles Btn_LeerData.Click
        LeerDataCrear()
    End Sub

    ''' <summary>
    ''' Ends every running process named splash so none outlives the form; any error, for example
    ''' from a process that cannot be ended, is ignored.
    ''' </summary>
    Private Sub Frm_AsistenteData_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Buscar y cerrar procesos 'splash' al cerrar el formulario
            For Each ProcesoRetornado As Process In Process.GetProcessesByName("splash")
                ProcesoRetornado.Kill()
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Function ValidarDatos() As String
        If Txt_RutaData.TextLength = 0 Then
            flag = False
            Me.Timer1.Interval = 300
            Me.Timer1.Start()
            Me.Timer2.Interval = 2500
            Me.Timer2.Start()
            Me.Txt_RutaData.BackColor = System.Drawing.Color.FromArgb(254, 240, 158)
            Upload = True
            Return "Debe seleccionar la Plantilla de Datos para su lectura"
        ElseIf DatosPlantilla.Tables.Count <= 0 Then
            Return "No existen registros cargados "
        End If

        ' Clearing first keeps client rows from piling up when the same file is validated again
        ' after a reset.
        DatosCliente.Clear()

        For Each DrPlantilla As DataRow In DatosPlantilla.Tables(0).Rows
            If IsDBNull(DrPlantilla.Item("Descripcion")) Then
                Return "No se ha ingresado una descripcion"
            Else
                If Len(Trim(CStr(DrPlantilla.Item("Descripcion")))) = 0 Then
                    Return "No se ha ingresado una descripcion"
                End If
            End If

            If IsDBNull(DrPlantilla.Item("Saldo")) Then
                Return "No se ha ingresado un monto para la GiftCard"
            End If

            Try
                ' CDec of text that is not a number throws and is caught below; zero or negative
                ' amounts such as "-5" are refused here.
                If CDec(DrPlantilla.Item("Saldo")) <= 0 Then
                    Return "No se ha ingresado un monto válido para la GiftCard, el monto debe ser mayor a cero"
                End If
            Catch ex As Exception
                Return "No se ha ingresado un monto válido para la GiftCard"
            End Try


            If IsDBNull(DrPlantilla.Item("FechaActivacion")) Then
                Return "No se ha ingresado una fecha para la de activación para la GiftCard"
            End If

            Try
                If Len(Trim(DrPlantilla.Item("FechaActivacion").ToString)) = 0 Then
                    Return "No se ha ingresado una fecha para la de activación para la GiftCard"
                End If
                Dim FromatDate As Date
                FromatDate = CDate(DrPlantilla.Item("FechaActivacion"))
                If Not TypeOf CObj(FromatDate) Is Date Then
                    Return "No se ha ingresado una fecha para la de activación válida para la GiftCard"
                End If

            Catch ex As Exception
                Return "No se ha ingresado una fecha para la de activación válida para la GiftCard"
            End Try

            If IsDBNull(DrPlantilla.Item("FechaVencimiento")) Then
                Return "No se ha ingresado una fecha para la de Vencimiento para la GiftCard"
            End If

            Try
                If Len(Trim(DrPlantilla.Item("FechaVencimiento").ToString)) = 0 Then
                    Return "No se ha ingresado una fecha para la de Vencimiento para la GiftCard"
                End If
                Dim FromatDate As Date
                FromatDate = CDate(DrPlantilla.Item("FechaVencimiento"))
                If Not TypeOf CObj(FromatDate) Is Date Then
                    Return "No se ha ingresado una fecha para la de Vencimiento válida para la GiftCard"
                End If


                ' An expiry on the same day as activation passes; only an expiry strictly earlier,
                ' even by one day, is refused.
                If CDate(DrPlantilla.Item("FechaVencimiento")) < CDate(DrPlantilla.Item("FechaActivacion")) Then
                    Return String.Format("La de Vencimiento válida para la GiftCard es menor a su fecha de activación, por favor verifique, Línea en archivo .csv: {0}", DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2)
                End If

            Catch ex As Exception
                Return "No se ha ingresado una fecha para la de Vencimiento válida para la GiftCard"
            End Try


            'Verificaciones para la creación del cliente en caso de no existir el Codigo
            If Not IsDBNull(DrPlantilla.Item("CodCliente")) Then

                Try
                    'Solo comprobar existencia si esta lleno el codigo
                    If Len(Trim(CStr(DrPlantilla.Item("CodCliente")))) > 0 Then

                        Dim DsClientes As DataSet = New DataSet
                        ' A client the server already returns needs no other fields; only unknown
                        ' codes are checked further and queued for creation.
                        DsClientes = Ws.GetClienteSelectRif(Trim(CStr(DrPlantilla.Item("CodCliente"))))

                        If Not (DsClientes.Tables.Count > 0 AndAlso DsClientes.Tables(0).Rows.Count > 0) Then
                            If Len(Trim(CStr(DrPlantilla.Item("CodCliente")))) = 0 Then
                                Return String.Format("No se ha ingresado un codigo de cliente en la línea de archivo:{0}", DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2)
                            Else
                                ' Upper-casing the template value itself means both the gift card
                                ' row copied later and the new client row carry the same code, so
                                ' "v-123" becomes "V-123".
                                DrPlantilla.Item("CodCliente") = Trim(CStr(DrPlantilla.Item("CodCliente"))).ToUpper
                                ' The prefix test runs before the full pattern so a wrong prefix
                                ' gets its own message; the pattern then requires only digits
                                ' after the hyphen.
                                If Not (UCase(Trim(CStr(DrPlantilla.Item("CodCliente")))).StartsWith("V-") Or
                                        UCase(Trim(CStr(DrPlantilla.Item("CodCliente")))).StartsWith("E-") Or
                                        UCase(Trim(CStr(DrPlantilla.Item("CodCliente")))).StartsWith("J-") Or
                                        UCase(Trim(CStr(DrPlantilla.Item("CodCliente")))).StartsWith("G-")) Then

                                    Return String.Format("No se ha ingresado un prefijo(V-,J-,E-,G-) válido para el cliente en la línea de archivo:{0}", DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2)

                                End If
                                If Not regex.IsMatch(Trim(CStr(DrPlantilla.Item("CodCliente")))) Then
                                    Return String.Format("Formato de cedula o Rif no válido para el cliente en la línea de archivo:{0}", DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2)
                                End If

                                If IsDBNull(DrPlantilla.Item("RazonSocial")) Then
                                    Return String.Format("No se ha ingresado una Razón Social para el cliente en la línea de archivo:{0}", DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2)
                                End If
                                If Len(Trim(CStr(DrPlantilla.Item("RazonSocial")))) = 0 Then
                                    Return String.Format("No se ha ingresado una Razón Social para el cliente en la línea de archivo:{0}", DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2)
                                End If
                                ' A lone "#" is refused like an empty value for Razón Social, and
                                ' the same rule applies to Dirección, Teléfono and Correo below.
                                If UCase(Trim(CStr(DrPlantilla.Item("RazonSocial")))) = "#" Then
                                    Return String.Format("No se ha ingresado una Razón Social para el cliente en la línea de archivo:{0}", DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2)
                                End If

                                If IsDBNull(DrPlantilla.Item("Direccion")) Then
                                    Return String.Format("No se ha ingresado una Dirección para el cliente en la línea de archivo:{0}", DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2)
                                End If
                                If Len(Trim(CStr(DrPlantilla.Item("Direccion")))) = 0 Then
                                    Return String.Format("No se ha ingresado una Dirección para el cliente en la línea de archivo:{0}", DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2)
                                End If
                                If UCase(Trim(CStr(DrPlantilla.Item("Direccion")))) = "#" Then
                                    Return String.Format("No se ha ingresado una Dirección para el cliente en la línea de archivo:{0}", DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2)
                                End If

                                If Len(Trim(CStr(DrPlantilla.Item("Telefono1")))) = 0 Or
                                        UCase(Trim(CStr(DrPlantilla.Item("Telefono1")))) = "#" Then
                                    Return String.Format("No se ha ingresado una Teléfono para el cliente en la línea de archivo:{0}", DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2)
                                End If
                                ' The phone passes when IsValidPhoneNumber accepts it with either
                                ' "5" or "6" as its second argument.
                                If Not (IsValidPhoneNumber(Trim(CStr(DrPlantilla.Item("Telefono1"))), "5") Or IsValidPhoneNumber(Trim(CStr(DrPlantilla.Item("Telefono1"))), "6")) Then
                                    Return String.Format("Formato de Teléfono no válido en la línea de archivo:{0}", DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2)
                                End If

                                If Len(Trim(CStr(DrPlantilla.Item("Correo")))) = 0 Or
                                        UCase(Trim(CStr(DrPlantilla.Item("Correo")))) = "#" Then
                                    Return String.Format("No se ha ingresado un correo electrónico para el cliente en la línea de archivo:{0}", DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2)
                                End If
                                If Not IsValidEmail(Trim(CStr(DrPlantilla.Item("Correo")))) Then
                                    Return String.Format("Formato de correo electrónico no válido en la línea de archivo:{0}", DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2)
                                End If

                                'Recolectar Datos para crear Registros
                                Dim NuevoRegistro As DataRow = Nothing
                                ' Fields absent from the template get fixed values: "NO" for the
                                ' yes/no fields, zero credit limit and days, empty loyalty and
                                ' type codes, the POS default price list and a 1900-01-01 birth
                                ' date.
                                NuevoRegistro = DatosCliente.Tables(0).NewRow

                                NuevoRegistro.Item("CodCliente") = DrPlantilla.Item("CodCliente")
                                NuevoRegistro.Item("RazonSocial") = DrPlantilla.Item("RazonSocial")
                                NuevoRegistro.Item("Direccion") = DrPlantilla.Item("Direccion")
                                NuevoRegistro.Item("Telefono1") = DrPlantilla.Item("Telefono1")
                                NuevoRegistro.Item("Telefono2") = ""
                                NuevoRegistro.Item("Correo") = DrPlantilla.Item("Correo")
                                NuevoRegistro.Item("AgenteDeRetencion") = "NO"
                                NuevoRegistro.Item("CodListaDePreciosDefault") = ConfigPOS.ListaPrecio.CodListaPrecioSap
                                NuevoRegistro.Item("VentasACredito") = "NO"
                                NuevoRegistro.Item("LimiteDeCreditoUSD") = 0D
                                NuevoRegistro.Item("DiasDeCredito") = 0
                                NuevoRegistro.Item("Bloqueado") = "NO"
                                NuevoRegistro.Item("Fidelizado") = "NO"
                                NuevoRegistro.Item("CodFidelizacion") = ""
                                NuevoRegistro.Item("CodTipoCliente") = ""
                                NuevoRegistro.Item("FechaNacimiento") = New Date(1900, 1, 1)

                                ' A code repeated on several rows and not on the server is queued
                                ' once for each of those rows.
                                DatosCliente.Tables(0).Rows.Add(NuevoRegistro)

                            End If

                        End If


                    End If

                Catch ex As Exception
                    Return "No se ha ingresado un monto válido para la GiftCard"
                End Try

            End If


        Next

        Return "0"
    End Function

    ''' <summary>
    ''' Uploads in a fixed order: queued clients first, so they are created before the cards that
    ''' name them, then the gift cards, then the CSV rewrite and rename; the first failure exits
    ''' without undoing earlier calls and leaves the form loaded.
    ''' </summary>
    Private Sub Btn_uploadPOS_Click(sender As Object, e As EventArgs) Handles Btn_uploadPOS.Click


        For Each DrClientes As DataRow In DatosCliente.Tables(0).Rows
            ' A client save counts as successful only when GuardarRegistro returns "0".
            If Frm_CargaMasivaClientes.GuardarRegistro(DrClientes) <> "0" Then
                Exit Sub
            End If
        Next

        For Each DrGiftCard As DataRow In DatosGiftCard.Tables(0).Rows
            If GuardarGiftCard(DrGiftCard) <> "0" Then
                Exit Sub
            End If
        Next

        ' The file is rewritten only after every card was saved, so generated codes reach the CSV
        ' before the rename marks it as processed.
        If EscribirDatosCSV(Txt_RutaData.Text, DatosGiftCard.Tables(0)) Then
            RenombraArchivoCSV(Txt_RutaData.Text)
        Else
            MsgBox("Error al escribir el archivo: no se pudieron guardar los códigos de las gift cards cargadas", vbCritical)
            Exit Sub
        End If

        LimpiarControles()
        FrmMensaje_SoloAceptar.Show("Gift Cards Cargadas Correctamente", "Información del Sistema")
    End Sub

    ''' <summary>
    ''' Overwrites the file with a header of the table's column names, starting with CodGiftCard,
    ''' and one line per row; values are joined with semicolons by ToString in the current culture,
    ''' so dates keep their time part and DBNull is written as empty. Returns False on any error.
    ''' </summary>
    Public Function EscribirDatosCSV(rutaArchivo As String, Dt As DataTable) As Boolean

        Try
            Using writer As New StreamWriter(rutaArchivo)
                ' Obtener los nombres de las columnas
                Dim nombresColumnas As String = String.Join(";", Dt.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
                writer.WriteLine(nombresColumnas)

                ' Escribir los datos de las filas
                For Each fila As DataRow In Dt.Rows
                    Dim valoresFila As String = String.Join(";", fila.ItemArray)
                    writer.WriteLine(valoresFila)
                Next
            End Using

            ' Éxito al escribir los datos en el archivo CSV
            Return True
        Catch ex As Exception
            ' Error al escribir los datos en el archivo CSV
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The first ".CSV" in the upper-cased file name becomes "-Procesado.csv"; the folder keeps its
    ''' case. For example, "C:\Datos\cards.csv" moves to "C:\Datos\CARDS-Procesado.csv". A
    ''' failed move is reported from the inner catch.
    ''' </summary>
    Public Function RenombraArchivoCSV(rutaArchivo As String) As Boolean
        Try

            ' Ruta del archivo original
            Dim archivoOriginal As String = rutaArchivo

            ' Ruta y nombre del archivo renombrado
            Dim archivoRenombrado As String = IO.Path.Combine(IO.Path.GetDirectoryName(rutaArchivo), Replace(UCase(IO.Path.GetFileName(rutaArchivo)), UCase(".csv"), "-Procesado.csv", 1))

            ' Renombrar el archivo
            Try
                ' Fails if a file with the new name already exists, for example one processed
                ' earlier; the function still returns True after the message.
                File.Move(archivoOriginal, archivoRenombrado)
            Catch ex As Exception
                MsgBox("Error al renombrar el archivo: " & ex.Message)
            End Try


            'Éxito al renombrar el archivo.
            Return True
        Catch ex As Exception
            ' Error al renombrar el archivo.
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Each tick alternates the path box between yellow and white; Timer2 ends the blinking.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Me.flag Then
            Me.Txt_RutaData.BackColor = System.Drawing.Color.FromArgb(254, 240, 158)
            Me.flag = False
        Else
            Me.Txt_RutaData.BackColor = Color.White
            Me.flag = True
        End If
    End Sub

    ''' <summary>
    ''' Ends any highlight: stops all three timers and returns whichever control is still yellow to
    ''' its normal color.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Me.Timer1.Stop()
        Me.Timer2.Stop()
        Me.Timer3.Stop()
        If Me.Txt_RutaData.BackColor = System.Drawing.Color.FromArgb(254, 240, 158) Then
            Me.Txt_RutaData.BackColor = Color.White
        End If
        If Me.Btn_LeerData.BackColor = System.Drawing.Color.FromArgb(254, 240, 158) Then
            Me.Btn_LeerData.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        End If
    End Sub

    ''' <summary>
    ''' Blinks Btn_LeerData the same way as Timer1 does the box, sharing flag with it.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        If Me.flag Then
            Me.Btn_LeerData.BackColor = System.Drawing.Color.FromArgb(254, 240, 158)
            Me.flag = False
        Else
            Me.Btn_LeerData.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
            Me.flag = True
        End If
    End Sub

    ''' <summary>
    ''' Writes a header-only template with the column names the reader and ValidarDatos look up,
    ''' except CodGiftCard, which LeerDataCrear adds when it is missing.
    ''' </summary>
    Private Sub Btn_ExportarPlantilla_Click(sender As Object, e As EventArgs) Handles Btn_ExportarPlantilla.Click
        Dim contenido As New Text.StringBuilder
        contenido.AppendLine("Descripcion;Saldo;FechaActivacion;FechaVencimiento;CodCliente;RazonSocial;Direccion;Telefono1;Correo")

        Dim saveFileDialog As New SaveFileDialog()
        saveFileDialog.Filter = "Archivos CSV (*.csv)|*.csv"
        saveFileDialog.Title = "Guardar archivo CSV"
        saveFileDialog.FileName = "PlantillaCreacionGiftCards.csv"

        If saveFileDialog.ShowDialog() = DialogResult.OK Then
            Try
                Using writer As New StreamWriter(saveFileDialog.FileName)
                    writer.Write(contenido.ToString())
                End Using

            Catch ex As Exception
                MessageBox.Show("Error al crear el archivo: " & ex.Message)
            End Try
        End If

    End Sub
End Class
