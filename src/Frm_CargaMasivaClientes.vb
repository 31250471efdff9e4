' A Windows Forms screen that loads a semicolon-separated client file, shows it in a grid and
' passes each client to Ws.CreateUpdateClienteBackOffice. A read (LeerDataCrear) loads the file
' through CargarDatosDesdeCSV into DatosPlantilla as text and trims every field. ValidarDatos then
' checks each row and fills blank or "#" fields from the stored client or from defaults, and the
' rows are converted into the typed Clientes table in DatosCliente that the grid shows. The upload
' button is enabled only after that succeeds; it sends the rows in order through GuardarRegistro,
' stops at the first failure and, when all succeed, renames the file with RenombraArchivoCSV.
' Three timers share the flag field to blink the path box or the read button as a warning, and
' Btn_ExportarPlantilla writes a sample file whose columns match what the reader expects.
Imports System.IO
Imports System.Text.RegularExpressions

Public Class Frm_CargaMasivaClientes
    ''' <summary>
    ''' Holds the file exactly as read: one table of text columns named by the file's header line,
    ''' reassigned on every read and edited in place by the trim loop and by ValidarDatos.
    ''' </summary>
    Dim DatosPlantilla As New DataSet
    ''' <summary>
    ''' Typed copy that the grid binds to and the upload loop walks; its Clientes table and columns
    ''' are built once in the Load handler, and later resets only clear its rows, so the schema
    ''' survives for the next file.
    ''' </summary>
    Dim DatosCliente As New DataSet
    ''' <summary>
    ''' Blink phase shared by Timer1 and Timer3: each tick flips it and picks the highlight or the
    ''' normal color from it.
    ''' </summary>
    Dim flag As Boolean
    Dim Upload As Boolean
    Dim Actualiza As String
    ''' <summary>
    ''' Stays False until the Load handler runs, so the Resize handler does not try to format the
    ''' grid earlier.
    ''' </summary>
    Dim Loaded As Boolean = False
    ''' <summary>
    ''' Accepts only an uppercase V, J, G or E, a hyphen and 1 to 12 digits with nothing around
    ''' them, so "J-1234567890" matches while "v-123" or "J-12.345.678" do not; matching is
    ''' case-sensitive.
    ''' </summary>
    Dim RegulaExpCedulaVenezolana As String = "^([V|J|G|E])-\d{1,12}$"
    ''' <summary>
    ''' Built once per form and reused for every row checked in ValidarDatos.
    ''' </summary>
    Dim regexCedula As New Regex(RegulaExpCedulaVenezolana)

    ''' <summary>
    ''' Builds the Clientes schema once; its Decimal, Integer and Date columns mean the copy loop in
    ''' LeerDataCrear must convert the file's text, so a value that cannot be parsed fails there,
    ''' before anything is shown or sent.
    ''' </summary>
    Private Sub Frm_AsistenteData_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Loaded = True
        Me.Txt_RutaData.BackColor = Color.White
        ' Upload stays off until a file has been read and validated without error.
        Btn_uploadPOS.Enabled = False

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
    ''' Picking a file only fills the path box; nothing is read until the read button is pressed.
    ''' </summary>
    Private Sub Btn_BuscArchivo_Click(sender As Object, e As EventArgs) Handles Btn_BuscArchivo.Click
        Me.Txt_RutaData.BackColor = Color.White
        ' Stops the warning blink started by an empty-path read; Timer2 may still be pending and
        ' will stop the rest.
        Timer1.Stop()

        With OpenFileDialog1
            .Title = "Seleccionar archivo CSV"
            .Filter = "Archivos CSV (*.csv)|*.csv|Todos los archivos (*.*)|*.*" ' Archivos CSV y todos los demás archivos
            .Multiselect = False ' Solo se permite seleccionar un archivo
        End With

        ' Muestra el cuadro de diálogo y verifica si el usuario hizo clic en "Aceptar"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' LeerDataCrear later opens OpenFileDialog1.FileName, not this text, so a file must be
            ' picked through the dialog to be read.
            Me.Txt_RutaData.Text = OpenFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' Cancel performs the full reset, including the chosen path.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Full reset: unlike ReiniciarCarga it also empties the path box and the dialog's file name,
    ''' so the next read needs a new pick.
    ''' </summary>
    Private Sub LimpiarControles()
        Txt_RutaData.Text = ""
        grd_Datos.DataSource = Nothing
        Btn_LeerData.Enabled = True
        Btn_BuscArchivo.Enabled = True
        ' DataSet.Clear drops rows only; the Clientes columns built on Load remain for the next
        ' load.
        DatosPlantilla.Clear()
        DatosCliente.Clear()
        Txt_RutaData.BackColor = Color.White
        OpenFileDialog1.FileName = ""
        Btn_uploadPOS.Enabled = False
        Timer1.Stop()
        Timer2.Stop()
        Timer3.Stop()
    End Sub

    ''' <summary>
    ''' Reset after a failed read: keeps the chosen path so the file can be corrected and read
    ''' again, but drops the loaded rows, stops any blink and disables upload.
    ''' </summary>
    Private Sub ReiniciarCarga()
        grd_Datos.DataSource = Nothing
        Btn_LeerData.Enabled = True
        Btn_BuscArchivo.Enabled = True
        DatosPlantilla.Clear()
        DatosCliente.Clear()
        Txt_RutaData.BackColor = Color.White
        Btn_uploadPOS.Enabled = False
        Timer1.Stop()
        Timer2.Stop()
        Timer3.Stop()
    End Sub

    ''' <summary>
    ''' Drives the whole read: check the path, load the CSV, normalize text, validate and complete
    ''' each row, convert into DatosCliente, bind the grid and enable upload. Any exception, from a
    ''' missing column to a value CDec, CInt or CDate cannot parse, ends in the outer catch, which
    ''' shows its message and calls ReiniciarCarga.
    ''' </summary>
    Private Sub LeerDataCrear()
        Dim rutaArchivo As String
        Dim extensionNormalizada As String
        Dim mensaje As String
        Dim NomTabla As String
        Actualiza = "1"

        Try
            ' With no path, the box blinks: Timer1 toggles its color every 300 ms and Timer2 stops
            ' everything after 2500 ms, about eight color changes.
            If Txt_RutaData.TextLength = 0 Then
                flag = False
                Timer1.Interval = 300
                Timer1.Start()
                Timer2.Interval = 2500
                Timer2.Start()
                Txt_RutaData.BackColor = Color.FromArgb(254, 240, 158)
                FrmMensaje_SoloAceptar.Show("Debe seleccionar la Plantilla de Datos", "Información del Sistema")
                Exit Sub
            Else
                Show_Progress("Leyendo plantilla de datos", 10)
                ' The file read is the dialog's selection; the box text only has to be non-empty
                ' to get here.
                rutaArchivo = OpenFileDialog1.FileName

                ' An empty name throws and lands in the outer catch like any other read error.
                If String.IsNullOrEmpty(rutaArchivo) Then
                    Throw New ArgumentNullException()
                End If

                ' Obtener la extensión normalizada del archivo
                extensionNormalizada = LCase(Path.GetExtension(rutaArchivo))

                ' Verificar que la extensión del archivo esté permitida
                If extensionNormalizada <> ".csv" Then
                    ' The comparison follows LCase, so "CLIENTES.CSV" passes, while a ".txt" file
                    ' is refused before it is opened.
                    Throw New ArgumentException($"La extensión {extensionNormalizada} del archivo no está permitida.")
                End If
                NomTabla = "Clientes"
                ' Every column comes back as String, named by the file's header line; each name
                ' indexed below must be present or the indexer throws and the read ends in the
                ' outer catch.
                DatosPlantilla = CargarDatosDesdeCSV(rutaArchivo, NomTabla)

                If DatosPlantilla.Tables.Count > 0 Then
                    If DatosPlantilla.Tables(0).Rows.Count > 0 Then
                        ' The template written when FidelizacionPorNivel is on has no
                        ' CodFidelizacion column, so it is added here for the trim loop and
                        ' ValidarDatos to fill.
                        If Not DatosPlantilla.Tables(0).Columns.Contains("CodFidelizacion") Then
                            DatosPlantilla.Tables(0).Columns.Add("CodFidelizacion", GetType(String))
                        End If

                        ' Turns each DBNull, which CargarDatosDesdeCSV leaves only where a line
                        ' has fewer fields than the header, into an empty string and trims the
                        ' rest, so ValidarDatos can treat missing and blank alike. Numeric and
                        ' date columns are still text here; conversion waits for the copy loop.
                        For i As Integer = 0 To DatosPlantilla.Tables(0).Rows.Count - 1

                            If IsDBNull(DatosPlantilla.Tables(0).Rows(i)("CodCliente")) Then
                                DatosPlantilla.Tables(0).Rows(i)("CodCliente") = ""
                            Else
                                DatosPlantilla.Tables(0).Rows(i)("CodCliente") = Trim(DatosPlantilla.Tables(0).Rows(i)("CodCliente"))
                            End If

                            If IsDBNull(DatosPlantilla.Tables(0).Rows(i)("RazonSocial")) Then
                                DatosPlantilla.Tables(0).Rows(i)("RazonSocial") = ""
                            Else
                                DatosPlantilla.Tables(0).Rows(i)("RazonSocial") = Trim(DatosPlantilla.Tables(0).Rows(i)("RazonSocial"))
                            End If

                            If IsDBNull(DatosPlantilla.Tables(0).Rows(i)("Direccion")) Then
                                DatosPlantilla.Tables(0).Rows(i)("Direccion") = ""
                            Else
                                DatosPlantilla.Tables(0).Rows(i)("Direccion") = Trim(DatosPlantilla.Tables(0).Rows(i)("Direccion"))
                            End If

                            If IsDBNull(DatosPlantilla.Tables(0).Rows(i)("Telefono1")) Then
                                DatosPlantilla.Tables(0).Rows(i)("Telefono1") = ""
                            Else
                                DatosPlantilla.Tables(0).Rows(i)("Telefono1") = Trim(DatosPlantilla.Tables(0).Rows(i)("Telefono1"))
                            End If

                            If IsDBNull(DatosPlantilla.Tables(0).Rows(i)("Telefono2")) Then
                                DatosPlantilla.Tables(0).Rows(i)("Telefono2") = ""
                            Else
                                DatosPlantilla.Tables(0).Rows(i)("Telefono2") = Trim(DatosPlantilla.Tables(0).Rows(i)("Telefono2"))
                            End If

                            If IsDBNull(DatosPlantilla.Tables(0).Rows(i)("Correo")) Then
                                DatosPlantilla.Tables(0).Rows(i)("Correo") = ""
                            Else
                                DatosPlantilla.Tables(0).Rows(i)("Correo") = Trim(DatosPlantilla.Tables(0).Rows(i)("Correo"))
                            End If

                            If IsDBNull(DatosPlantilla.Tables(0).Rows(i)("AgenteDeRetencion")) Then
                                DatosPlantilla.Tables(0).Rows(i)("AgenteDeRetencion") = ""
                            Else
                                DatosPlantilla.Tables(0).Rows(i)("AgenteDeRetencion") = Trim(DatosPlantilla.Tables(0).Rows(i)("AgenteDeRetencion"))
                            End If

                            If IsDBNull(DatosPlantilla.Tables(0).Rows(i)("CodListaDePreciosDefault")) Then
                                DatosPlantilla.Tables(0).Rows(i)("CodListaDePreciosDefault") = ""
                            Else
                                DatosPlantilla.Tables(0).Rows(i)("CodListaDePreciosDefault") = Trim(DatosPlantilla.Tables(0).Rows(i)("CodListaDePreciosDefault"))
                            End If

                            If IsDBNull(DatosPlantilla.Tables(0).Rows(i)("VentasACredito")) Then
                                DatosPlantilla.Tables(0).Rows(i)("VentasACredito") = ""
                            Else
                                DatosPlantilla.Tables(0).Rows(i)("VentasACredito") = Trim(DatosPlantilla.Tables(0).Rows(i)("VentasACredito"))
                            End If

                            If IsDBNull(DatosPlantilla.Tables(0).Rows(i)("LimiteDeCreditoUSD")) Then
                                DatosPlantilla.Tables(0).Rows(i)("LimiteDeCreditoUSD") = ""
                            Else
                                DatosPlantilla.Tables(0).Rows(i)("LimiteDeCreditoUSD") = Trim(DatosPlantilla.Tables(0).Rows(i)("LimiteDeCreditoUSD"))
                            End If

                            If IsDBNull(DatosPlantilla.Tables(0).Rows(i)("DiasDeCredito")) Then
                                DatosPlantilla.Tables(0).Rows(i)("DiasDeCredito") = ""
                            Else
                                DatosPlantilla.Tables(0).Rows(i)("DiasDeCredito") = Trim(DatosPlantilla.Tables(0).Rows(i)("DiasDeCredito"))
                            End If

                            If IsDBNull(DatosPlantilla.Tables(0).Rows(i)("Bloqueado")) Then
                                DatosPlantilla.Tables(0).Rows(i)("Bloqueado") = ""
                            Else
                                DatosPlantilla.Tables(0).Rows(i)("Bloqueado") = Trim(DatosPlantilla.Tables(0).Rows(i)("Bloqueado"))
                            End If

                            If IsDBNull(DatosPlantilla.Tables(0).Rows(i)("Fidelizado")) Then
                                DatosPlantilla.Tables(0).Rows(i)("Fidelizado") = ""
                            Else
                                DatosPlantilla.Tables(0).Rows(i)("Fidelizado") = Trim(DatosPlantilla.Tables(0).Rows(i)("Fidelizado"))
                            End If

                            If IsDBNull(DatosPlantilla.Tables(0).Rows(i)("CodFidelizacion")) Then
                                DatosPlantilla.Tables(0).Rows(i)("CodFidelizacion") = ""
                            Else
                                DatosPlantilla.Tables(0).Rows(i)("CodFidelizacion") = Trim(DatosPlantilla.Tables(0).Rows(i)("CodFidelizacion"))
                            End If

                            If IsDBNull(DatosPlantilla.Tables(0).Rows(i)("CodTipoCliente")) Then
                                DatosPlantilla.Tables(0).Rows(i)("CodTipoCliente") = ""
                            Else
                                DatosPlantilla.Tables(0).Rows(i)("CodTipoCliente") = Trim(DatosPlantilla.Tables(0).Rows(i)("CodTipoCliente"))
                            End If

                            If IsDBNull(DatosPlantilla.Tables(0).Rows(i)("FechaNacimiento")) Then
                                DatosPlantilla.Tables(0).Rows(i)("FechaNacimiento") = ""
                            Else
                                DatosPlantilla.Tables(0).Rows(i)("FechaNacimiento") = Trim(DatosPlantilla.Tables(0).Rows(i)("FechaNacimiento"))
                            End If

                        Next 'filas

                    Else
                        ' Reached by a file with a header line and no data lines, and by an empty
                        ' file.
                        Throw New ArgumentException("Error al cargar plantilla.El archivo no tine registros para cargar")
                    End If
                Else
                    Throw New ArgumentException("Error al cargar plantilla, No se pudo crear la estructura de Datos")
                End If

                ' ValidarDatos returns "0" for success, otherwise the message for the first
                ' failing row; it also edits DatosPlantilla rows in place, filling blanks and "#"
                ' markers.
                mensaje = ValidarDatos()

                If mensaje <> "0" Then
                    Try
                        ' The progress display opened by Show_Progress is closed before the
                        ' message is shown; a failure to close it is ignored.
                        CerrarSplashRobusto()
                    Catch ex As Exception
                    End Try

                    FrmMensaje_SoloAceptar.Show(mensaje, "Información del Sistema")
                    ' The path stays filled so the corrected file can be read again.
                    Me.ReiniciarCarga()
                    Exit Sub
                End If

                ' Copies each validated row into the typed table. CDec and CInt parse with the
                ' current culture, so under a culture with a comma decimal separator "100,00"
                ' becomes 100.
                For Each DrPlantilla As DataRow In DatosPlantilla.Tables(0).Rows

                    Dim dr As DataRow = DatosCliente.Tables("Clientes").NewRow()
                    dr("CodCliente") = DrPlantilla("CodCliente")
                    dr("RazonSocial") = DrPlantilla("RazonSocial")
                    dr("Direccion") = DrPlantilla("Direccion")
                    dr("Telefono1") = DrPlantilla("Telefono1")
                    dr("Telefono2") = DrPlantilla("Telefono2")
                    dr("Correo") = DrPlantilla("Correo")
                    dr("AgenteDeRetencion") = DrPlantilla("AgenteDeRetencion")
                    dr("CodListaDePreciosDefault") = DrPlantilla("CodListaDePreciosDefault")
                    dr("VentasACredito") = DrPlantilla("VentasACredito")
                    dr("LimiteDeCreditoUSD") = CDec(DrPlantilla("LimiteDeCreditoUSD"))
                    dr("DiasDeCredito") = CInt(DrPlantilla("DiasDeCredito"))
                    dr("Bloqueado") = DrPlantilla("Bloqueado")
                    dr("Fidelizado") = DrPlantilla("Fidelizado")
                    dr("CodFidelizacion") = DrPlantilla("CodFidelizacion")
                    dr("CodTipoCliente") = DrPlantilla("CodTipoCliente")
                    ' If CDate cannot read the date text, the throw reaches the outer catch, whose
                    ' ReiniciarCarga also removes the rows already copied into DatosCliente.
                    dr("FechaNacimiento") = CDate(DrPlantilla("FechaNacimiento"))
                    DatosCliente.Tables("Clientes").Rows.Add(dr)
                Next

                ' The grid shows DatosCliente, so it displays converted values; with
                ' AllowUserToAddRows off the grid's row count equals the loaded clients, which the
                ' upload button checks.
                grd_Datos.DataSource = DatosCliente.Tables("Clientes")
                grd_Datos.AllowUserToAddRows = False
                FormatearGrid(grd_Datos)
                DarFormato()

                ' Reading again is blocked until a reset, because this method adds to DatosCliente
                ' without clearing it first.
                Btn_LeerData.Enabled = False

                Try
                    CerrarSplashRobusto()
                Catch ex As Exception
                End Try


                ' Upload becomes available only on this fully successful path.
                Btn_uploadPOS.Enabled = True
            End If

        Catch ex As Exception
            Try
                CerrarSplashRobusto()
            Catch
                ' Ignorar errores al cerrar el splash
            End Try
            ' Shows the raw exception text, for example the extension message above or the one for
            ' a file without records.
            MessageBox.Show(ex.Message)
            Try
                Globales.CerrarSplashRobusto()
            Catch
                ' Ignorar errores al cerrar el splash
            End Try
            Me.ReiniciarCarga()
        End Try

    End Sub

    ''' <summary>
    ''' Sets Spanish headers and number and date formats on the bound columns, then decides how
    ''' RazonSocial takes space. Called after binding and on every resize with rows present; the
    ''' empty catch means a missing column simply ends the formatting early.
    ''' </summary>
    Private Sub DarFormato()
        Try
            grd_Datos.Columns("CodCliente").HeaderText = "Cod. Cliente"
            grd_Datos.Columns("RazonSocial").HeaderText = "Razón Social"
            grd_Datos.Columns("Direccion").HeaderText = "Dirección"
            grd_Datos.Columns("Telefono1").HeaderText = "Telefono1"
            grd_Datos.Columns("Telefono2").HeaderText = "Telefono2"
            grd_Datos.Columns("Correo").HeaderText = "Correo"
            grd_Datos.Columns("AgenteDeRetencion").HeaderText = "Agente de Retención"
            grd_Datos.Columns("CodListaDePreciosDefault").HeaderText = "Lista de Precios"
            grd_Datos.Columns("VentasACredito").HeaderText = "Ventas a Crédito"
            grd_Datos.Columns("LimiteDeCreditoUSD").HeaderText = "Limite de Crédito USD"
            grd_Datos.Columns("DiasDeCredito").HeaderText = "Dias de Crédito"
            grd_Datos.Columns("Bloqueado").HeaderText = "Bloqueado"
            grd_Datos.Columns("Fidelizado").HeaderText = "Fidelizado"
            grd_Datos.Columns("CodFidelizacion").HeaderText = "Cod. Fidelización"
            grd_Datos.Columns("CodTipoCliente").HeaderText = "Tipo Cliente"
            grd_Datos.Columns("FechaNacimiento").HeaderText = "Facha Nacimiento"

            grd_Datos.Columns("LimiteDeCreditoUSD").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            grd_Datos.Columns("DiasDeCredito").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            ' N2 and N0 group thousands and fix the decimals by culture, so 1500 shows as 1,500.00
            ' under en-US settings; "d" shows the short date only.
            grd_Datos.Columns("LimiteDeCreditoUSD").DefaultCellStyle.Format = "N2"
            grd_Datos.Columns("DiasDeCredito").DefaultCellStyle.Format = "N0"
            grd_Datos.Columns("FechaNacimiento").DefaultCellStyle.Format = "d"


            grd_Datos.Columns("RazonSocial").Width = 200
            ' Sums the widths of the visible columns, with RazonSocial already set to 200.
            Dim TotalColsSize As Integer = grd_Datos.Columns.OfType(Of DataGridViewColumn).Where(Function(Column) Column.Visible).Select(Function(Column) Column).Sum(Function(c) c.Width)
            ' If the grid is wider than its columns, RazonSocial fills the spare room: a
            ' 1200-pixel grid with columns totaling 1000 lets it grow by roughly 200 pixels.
            ' Otherwise it is pinned back to a fixed 200.
            If grd_Datos.Width > TotalColsSize And TotalColsSize > 0 Then
                grd_Datos.Columns("RazonSocial").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Else
                grd_Datos.Columns("RazonSocial").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                grd_Datos.Columns("RazonSocial").Width = 200
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads a semicolon-separated file into a new DataSet holding one table named NomTabla. The
    ''' first line gives the column names and each later line one row of text; splitting has no
    ''' quote handling, so a semicolon inside a value starts a new field. A line with more fields
    ''' than the header makes Rows.Add throw, one with fewer leaves the remaining columns DBNull,
    ''' and an empty line becomes a row with an empty first field.
    ''' </summary>
    Public Function CargarDatosDesdeCSV(rutaArchivo As String, NomTabla As String) As DataSet
        Dim dsDatos As New DataSet()
        Dim dtDatos As New DataTable()

        ' A file saved by a spreadsheet as CSV is in ANSI (Windows-1252), which is not valid UTF-8,
        ' so such a file is read as ANSI and its accented letters are kept. Any other file is read
        ' as UTF-8, and a file starting with a byte order mark by its mark.
        Dim Ansi As Boolean = System.Text.Encoding.UTF8.GetString(File.ReadAllBytes(rutaArchivo)).Contains(ChrW(&HFFFD))
        Using reader As New StreamReader(rutaArchivo, If(Ansi, System.Text.Encoding.GetEncoding(1252), System.Text.Encoding.UTF8))
            Dim isFirstLine As Boolean = True
            ' EndOfStream is tested before each ReadLine, so a trailing newline at the end of the
            ' file does not add an empty row.
            While Not reader.EndOfStream
                Dim line As String = reader.ReadLine()
                Dim values As String() = line.Split(";"c)

                If isFirstLine Then
                    ' Crear las columnas del DataTable basadas en la primera línea del archivo
                    For Each columnName In values
                        ' Header names become column names as written; a duplicate name makes
                        ' Columns.Add throw.
                        dtDatos.Columns.Add(columnName)
                    Next
                    isFirstLine = False
                Else
                    ' Agregar las filas de datos al DataTable
                    dtDatos.Rows.Add(values)
                End If
            End While
        End Using

        dtDatos.TableName = NomTabla

        ' Agregar el DataTable al DataSet
        dsDatos.Tables.Add(dtDatos)

        Return dsDatos
    End Function

    ''' <summary>
    ''' Builds one client row in the layout returned by Ws.GetClienteEstructura and sends it with
    ''' Ws.CreateUpdateClienteBackOffice. Returns "0" on success and "1" on any failure, after
    ''' showing a message box, so the upload loop only has to stop. Yes/no text fields count as true
    ''' only when they equal "SI" ignoring case; any other text, "NO" included, counts as false. The
    ''' row passed in is only read.
    ''' </summary>
    Public Function GuardarRegistro(ByRef DrPlantilla As DataRow) As String
        Try

            Dim dsClientes As DataSet
            Dim Mensaje As String

            dsClientes = New DataSet
            dsClientes = Ws.GetClienteEstructura("NO SE USA")
            ' Clear removes any rows in the returned set, so the row added below is the only one
            ' sent and Rows(0) refers to it.
            dsClientes.Clear()

            Dim Dr_ As DataRow = dsClientes.Tables(0).NewRow()

            Dr_("CodCliente") = DrPlantilla("CodCliente")
            ' The identity code fills both CodCliente and RifCliente.
            Dr_("RifCliente") = DrPlantilla("CodCliente")
            Dr_("NomCliente") = DrPlantilla("RazonSocial")
            ' Phone columns shift by one: the file's Telefono1 goes to Telefono and Telefono2 to
            ' Telefono1, matching how ValidarDatos copies stored phones back for an existing
            ' client.
            Dr_("Telefono") = DrPlantilla("Telefono1")
            Dr_("Telefono1") = DrPlantilla("Telefono2")
            Dr_("Correo") = DrPlantilla("Correo")
            Dr_("Direccion") = DrPlantilla("Direccion")
            Dr_("Estatus") = False
            Dr_("FechaUltimaTrans") = DBNull.Value
            Dr_("Error") = ""
            Dr_("CreadoModificado") = True
            Dr_("Agente") = DrPlantilla("AgenteDeRetencion")
            ' Retention code, name and rate come from ConfigEmpresa only when AgenteDeRetencion is
            ' "SI"; otherwise they are blank and zero.
            Dr_("CodigoRet") = If(UCase(DrPlantilla("AgenteDeRetencion")) = "SI", ConfigEmpresa.CodRetencion, "")
            Dr_("NombreRetencion") = If(UCase(DrPlantilla("AgenteDeRetencion")) = "SI", ConfigEmpresa.NomRetencion, "")
            Dr_("Tasa") = If(UCase(DrPlantilla("AgenteDeRetencion")) = "SI", ConfigEmpresa.PorcRetencion, 0)
            Dr_("CorreoElectronico") = DrPlantilla("Correo")
            Dr_("Facebook") = ""
            Dr_("Twitter") = ""
            Dr_("Instagram") = ""
            Dr_("Contribuyente") = ""
            Dr_("ListaPrecio") = DrPlantilla("CodListaDePreciosDefault")
            Dr_("VentasACredito") = If(UCase(DrPlantilla("VentasACredito")) = "SI", True, False)
            ' Credit limit and days are kept only when VentasACredito is "SI", so a row with "NO"
            ' and a limit of 100 is saved with 0.
            Dr_("LimiteCredito") = If(UCase(DrPlantilla("VentasACredito")) = "SI", CDec(DrPlantilla("LimiteDeCreditoUSD")), 0)
            Dr_("DiasCredito") = If(UCase(DrPlantilla("VentasACredito")) = "SI", CInt(DrPlantilla("DiasDeCredito")), 0)
            Dr_("Bloqueado") = If(UCase(DrPlantilla("Bloqueado")) = "SI", True, False)
            Dr_("Fidelizacion") = If(UCase(DrPlantilla("Fidelizado")) = "SI", True, False)
            ' Points, balances, social fields, retention flags and the assigned seller start at
            ' zero or empty here and are replaced below when the client already exists, so a bulk
            ' load does not reset them.
            Dr_("PtosAcumulados") = 0
            Dr_("PtosCambiados") = 0
            Dr_("SaldoAcumulado") = 0
            ' A loyalty code is kept only for a client marked Fidelizado "SI".
            Dr_("CodFidelizacion") = If(UCase(DrPlantilla("Fidelizado")) = "SI", DrPlantilla("CodFidelizacion"), "")
            Dr_("TipoCliente") = DrPlantilla("CodTipoCliente")
            Dr_("FechaNacimiento") = DrPlantilla("FechaNacimiento")
            Dr_("RetencionISLR") = False
            Dr_("RetencionRRMM") = False
            Dr_("CodigoVendedorAsignado") = ""
            dsClientes.Tables(0).Rows.Add(Dr_)

            Dim ds As DataSet = New DataSet
            ' Looks the client up by the same trimmed code; a returned table with at least one row
            ' is taken as the existing client.
            ds = Ws.GetClienteSelectRif(Trim(DrPlantilla("CodCliente")))

            If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
                dsClientes.Tables(0).Rows(0)("Facebook") = ds.Tables(0).Rows(0)("Facebook")
                dsClientes.Tables(0).Rows(0)("Twitter") = ds.Tables(0).Rows(0)("Twitter")
                dsClientes.Tables(0).Rows(0)("Instagram") = ds.Tables(0).Rows(0)("Instagram")
                dsClientes.Tables(0).Rows(0)("Contribuyente") = ds.Tables(0).Rows(0)("Contribuyente")
                dsClientes.Tables(0).Rows(0)("PtosAcumulados") = ds.Tables(0).Rows(0)("PtosAcumulados")
                dsClientes.Tables(0).Rows(0)("PtosCambiados") = ds.Tables(0).Rows(0)("PtosCambiados")
                dsClientes.Tables(0).Rows(0)("SaldoAcumulado") = ds.Tables(0).Rows(0)("SaldoAcumulado")
                dsClientes.Tables(0).Rows(0)("RetencionISLR") = ds.Tables(0).Rows(0)("RetencionISLR")
                dsClientes.Tables(0).Rows(0)("RetencionRRMM") = ds.Tables(0).Rows(0)("RetencionRRMM")
                dsClientes.Tables(0).Rows(0)("CodigoVendedorAsignado") = ds.Tables(0).Rows(0)("CodigoVendedorAsignado")
            End If

            ' Only a reply of "0" counts as success; any other text is shown as the error and
            ' turned into "1".
            Mensaje = Ws.CreateUpdateClienteBackOffice(dsClientes)

            If Mensaje = "0" Then
                Return "0"
            Else
                MsgBox(String.Format("Error Creando/Actualizando Cliente: {0}", Mensaje), vbCritical)
                Return "1"
            End If

        Catch ex As Exception
            ' An exception while building or sending the row also becomes "1" after a message.
            MsgBox(String.Format("Error en Funcion Guardar: {0}", ex.Message))
            Return "1"
        End Try
    End Function

    Private Sub Btn_LeerData_Click(sender As Object, e As EventArgs) Handles Btn_LeerData.Click
        LeerDataCrear()
    End Sub

    ''' <summary>
    ''' Kills every running process named "splash" when the form closes; any error while listing or
    ''' killing them is ignored.
    ''' </summary>
    Private Sub Frm_AsistenteData_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            For Each p As Process In Process.GetProcessesByName("splash")
                p.Kill()
            Next
        Catch ex As Exception
        End Try

    End Sub

    Private Function ValidarDatos() As String
        Dim DrPlantilla As DataRow
        Dim DsListaP As DataSet
        Try

            If Txt_RutaData.TextLength = 0 Then
                flag = False
                Timer1.Interval = 300
                Timer1.Start()
                Timer2.Interval = 2500
                Timer2.Start()
                Txt_RutaData.BackColor = Color.FromArgb(254, 240, 158)
                Me.Upload = True
                Return "Debe seleccionar la Plantilla de Datos para su lectura"
            Else
                If DatosPlantilla.Tables.Count <= 0 Then
                    Return "No existen registros cargados "
                End If

                For Each DrPlantilla In DatosPlantilla.Tables(0).Rows

                    If IsDBNull(DrPlantilla("CodCliente")) Then
                        Return String.Format("No se ha ingresado un codigo de cliente en la línea de archivo:{0}", (DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2))
                    End If
                    ' A code of only spaces is rejected here; the trim loop has already turned
                    ' missing codes into empty strings.
                    If Len(Trim(DrPlantilla("CodCliente"))) = 0 Then
                        Return String.Format("No se ha ingresado un codigo de cliente en la línea de archivo:{0}", (DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2))
                    End If

                    ' The prefix check ignores case but the pattern test below does not, so
                    ' "v-123" passes here and then fails with the format message.
                    If Not (UCase(Trim(DrPlantilla("CodCliente"))).StartsWith("V-") Or UCase(Trim(DrPlantilla("CodCliente"))).StartsWith("E-") Or UCase(Trim(DrPlantilla("CodCliente"))).StartsWith("J-") Or UCase(Trim(DrPlantilla("CodCliente"))).StartsWith("G-")) Then
                        Return String.Format("No se ha ingresado un prefijo(V-,J-,E-,G-) válido para el cliente en la línea de archivo:{0}", (DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2))
                    End If

                    ' After the prefix, the code must be 1 to 12 digits: "V-12345678" passes,
                    ' while "V-12.345.678" and "V-" fail.
                    If Not regexCedula.IsMatch(Trim(DrPlantilla("CodCliente"))) Then
                        Return String.Format("Formato de cedula o Rif no válido para el cliente en la línea de archivo:{0}", (DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2))
                    End If

                    If IsDBNull(DrPlantilla("AgenteDeRetencion")) Then
                        Return String.Format("No se ha ingresado una Razón Social para el cliente en la línea de archivo:{0}", (DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2))
                    End If

                    ' Only J- and G- codes may be marked "SI" as retention agents; a V- code with
                    ' "SI" stops the validation at its line. A stored value copied in later for
                    ' "#" is not checked again.
                    If UCase(Trim(DrPlantilla("AgenteDeRetencion"))) = "SI" Then
                        If Not (UCase(Trim(DrPlantilla("CodCliente"))).StartsWith("J-") Or UCase(Trim(DrPlantilla("CodCliente"))).StartsWith("G-")) Then
                            Return String.Format("Solo se puede marcar como agente de retencion cliente juridicos y gubernamentales en la línea de archivo:{0}", (DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2))
                        End If
                    End If

                    ' The date is checked before the lookup, so a bad date fails even for an
                    ' existing client.
                    If IsDBNull(DrPlantilla("FechaNacimiento")) Then
                        Return String.Format("No se ha ingresado una fecha de Nacimiento válida para el cliente en la línea de archivo:{0}", (DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2))
                    Else
                        Try
                            ' A non-blank date is checked only when it is not "#". Any other
                            ' value CDate cannot parse throws and is caught below.
                            If Len(Trim(DrPlantilla("FechaNacimiento").ToString)) > 0 AndAlso UCase(Trim(DrPlantilla("FechaNacimiento"))) <> "#" Then
                                If Not TypeOf CObj(CDate(DrPlantilla("FechaNacimiento"))) Is DateTime Then
                                    Return String.Format("No se ha ingresado una fecha de Nacimiento válida para el cliente en la línea de archivo:{0}", (DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2))
                                End If
                            End If
                        Catch ex As Exception
                            Return String.Format("No se ha ingresado una fecha de Nacimiento válida para el cliente en la línea de archivo:{0}", (DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2))
                        End Try
                    End If

                    ' The loyalty levels are fetched again for each row; both level selections
                    ' below work on the table in this result.
                    DsListaP = New DataSet
                    DsListaP = Ws.GetFidelizacionSelectAll()

                    Dim DrFidelizcionMayor() As DataRow
                    ' Fallback level: the unblocked rows with NivelJerarquia 1. It is used when an
                    ' existing client's balance reaches no level, and for every new client marked
                    ' Fidelizado "SI".
                    DrFidelizcionMayor = DsListaP.Tables(0).Select(String.Format("NivelJerarquia = {0} and Bloqueado = {1}", 1, False), "NivelJerarquia DESC")

                    Dim DsCliente1 As DataSet = New DataSet
                    ' Existence is decided by the trimmed code: any row returned means this file
                    ' row updates that client, and the stored values fill its gaps below.
                    DsCliente1 = Ws.GetClienteSelectRif(Trim(DrPlantilla("CodCliente")))

                    Dim _ExisteCliente As Boolean
                    _ExisteCliente = False
                    If DsCliente1.Tables.Count > 0 AndAlso DsCliente1.Tables(0).Rows.Count > 0 Then
                        _ExisteCliente = True
                    End If

                    If _ExisteCliente Then
                        ' A blank or "#" RazonSocial, and likewise Direccion below, takes the
                        ' stored value.
                        If IsDBNull(DrPlantilla("RazonSocial")) Then
                            DrPlantilla("RazonSocial") = DsCliente1.Tables(0).Rows(0)("NomCliente")
                        Else
                            If Len(Trim(DrPlantilla("RazonSocial"))) = 0 Then
                                DrPlantilla("RazonSocial") = DsCliente1.Tables(0).Rows(0)("NomCliente")
                            End If
                            If UCase(Trim(DrPlantilla("RazonSocial"))) = "#" Then
                                DrPlantilla("RazonSocial") = DsCliente1.Tables(0).Rows(0)("NomCliente")
                            End If
                        End If

                        If IsDBNull(DrPlantilla("Direccion")) Then
                            DrPlantilla("Direccion") = DsCliente1.Tables(0).Rows(0)("Direccion")
                        Else
                            If Len(Trim(DrPlantilla("Direccion"))) = 0 Then
                                DrPlantilla("Direccion") = DsCliente1.Tables(0).Rows(0)("Direccion")
                            End If
                            If UCase(Trim(DrPlantilla("Direccion"))) = "#" Then
                                DrPlantilla("Direccion") = DsCliente1.Tables(0).Rows(0)("Direccion")
                            End If
                        End If

                        ' Even for an existing client at least one phone must be non-blank; "#"
                        ' counts as filled and then copies the stored number, Telefono into
                        ' Telefono1 and Telefono1 into Telefono2.
                        If Len(Trim(DrPlantilla("Telefono1"))) = 0 And Len(Trim(DrPlantilla("Telefono2"))) = 0 Then
                            Return String.Format("No se ha ingresado una Teléfono para el cliente en la línea de archivo:{0}", (DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2))
                        End If

                        If UCase(Trim(DrPlantilla("Telefono1"))) = "#" Then
                            DrPlantilla("Telefono1") = DsCliente1.Tables(0).Rows(0)("Telefono")
                        End If
                        If UCase(Trim(DrPlantilla("Telefono2"))) = "#" Then
                            DrPlantilla("Telefono2") = DsCliente1.Tables(0).Rows(0)("Telefono1")
                        End If

                        ' Only "#" copies the stored email; a blank Correo stays blank and is
                        ' saved empty.
                        If UCase(Trim(DrPlantilla("Correo"))) = "#" Then
                            DrPlantilla("Correo") = DsCliente1.Tables(0).Rows(0)("CorreoElectronico")
                        End If

                        ' From here on, blank or "#" takes the stored value; stored Yes/No flags
                        ' come back as "SI" or "NO" so later checks and GuardarRegistro see the
                        ' same text as the file uses.
                        If Len(Trim(DrPlantilla("AgenteDeRetencion"))) = 0 Or UCase(Trim(DrPlantilla("AgenteDeRetencion"))) = "#" Then
                            DrPlantilla("AgenteDeRetencion") = DsCliente1.Tables(0).Rows(0)("Agente")
                        End If

                        If Len(Trim(DrPlantilla("CodListaDePreciosDefault"))) = 0 Or UCase(Trim(DrPlantilla("CodListaDePreciosDefault"))) = "#" Then
                            DrPlantilla("CodListaDePreciosDefault") = DsCliente1.Tables(0).Rows(0)("ListaPrecio")
                        End If

                        If Len(Trim(DrPlantilla("VentasACredito"))) = 0 Or UCase(Trim(DrPlantilla("VentasACredito"))) = "#" Then
                            DrPlantilla("VentasACredito") = If(CBool(DsCliente1.Tables(0).Rows(0)("VentasACredito")), "SI", "NO")
                        End If

                        If Len(Trim(DrPlantilla("LimiteDeCreditoUSD"))) = 0 Or UCase(Trim(DrPlantilla("LimiteDeCreditoUSD"))) = "#" Then
                            ' The stored limit is formatted with two decimals in the current
                            ' culture, so CDec in the copy loop reads it back under the same
                            ' settings.
                            DrPlantilla("LimiteDeCreditoUSD") = FormatNumber(DsCliente1.Tables(0).Rows(0)("LimiteCredito"), 2)
                        End If

                        If Len(Trim(DrPlantilla("DiasDeCredito"))) = 0 Or UCase(Trim(DrPlantilla("DiasDeCredito"))) = "#" Then
                            DrPlantilla("DiasDeCredito") = DsCliente1.Tables(0).Rows(0)("DiasCredito")
                        End If

                        If Len(Trim(DrPlantilla("Bloqueado"))) = 0 Or UCase(Trim(DrPlantilla("Bloqueado"))) = "#" Then
                            DrPlantilla("Bloqueado") = If(CBool(DsCliente1.Tables(0).Rows(0)("Bloqueado")), "SI", "NO")
                        End If

                        If Len(Trim(DrPlantilla("Fidelizado"))) = 0 Or UCase(Trim(DrPlantilla("Fidelizado"))) = "#" Then
                            DrPlantilla("Fidelizado") = If(CBool(DsCliente1.Tables(0).Rows(0)("Fidelizacion")), "SI", "NO")
                        End If

                        ' With level-based loyalty the file's CodFidelizacion is ignored: the code
                        ' comes from the unblocked level with the highest NivelJerarquia whose
                        ' PtosParaNivel does not exceed the stored SaldoAcumulado. With levels
                        ' needing 0, 500 and 1000 points at hierarchy 1, 2 and 3, a balance of 750
                        ' selects level 2. No matching level falls back to hierarchy 1, and no
                        ' level at all leaves the code empty.
                        If FidelizacionPorNivel Then
                            If UCase(Trim(DrPlantilla("Fidelizado"))) = "SI" Then
                                Dim DrFidelizacion() As DataRow
                                ' CInt rounds the stored balance to a whole number before it is
                                ' compared with PtosParaNivel.
                                DrFidelizacion = DsListaP.Tables(0).Select(String.Format("PtosParaNivel <= {0} and Bloqueado = {1}", CInt(DsCliente1.Tables(0).Rows(0)("SaldoAcumulado")), False), "NivelJerarquia DESC")
                                If DrFidelizacion.Length > 0 Then
                                    DrPlantilla("CodFidelizacion") = DrFidelizacion.First()("Codigo")
                                Else
                                    If DrFidelizcionMayor.Length > 0 Then
                                        DrPlantilla("CodFidelizacion") = DrFidelizcionMayor.First()("Codigo")
                                    Else
                                        DrPlantilla("CodFidelizacion") = ""
                                    End If
                                End If
                            Else
                                DrPlantilla("CodFidelizacion") = ""
                            End If
                        Else
                            ' Without level-based loyalty, a blank or "#" code keeps the stored
                            ' one; any other code is used as written.
                            If Len(Trim(DrPlantilla("CodFidelizacion"))) = 0 Or UCase(Trim(DrPlantilla("CodFidelizacion"))) = "#" Then
                                DrPlantilla("CodFidelizacion") = DsCliente1.Tables(0).Rows(0)("CodFidelizacion")
                            End If
                        End If


                        If Len(Trim(DrPlantilla("CodTipoCliente"))) = 0 Or UCase(Trim(DrPlantilla("CodTipoCliente"))) = "#" Then
                            DrPlantilla("CodTipoCliente") = DsCliente1.Tables(0).Rows(0)("TipoCliente")
                        End If

                        ' A blank or "#" birth date keeps the stored one; the date check above
                        ' skips exactly these two values.
                        If Len(Trim(DrPlantilla("FechaNacimiento"))) = 0 Or UCase(Trim(DrPlantilla("FechaNacimiento"))) = "#" Then
                            DrPlantilla("FechaNacimiento") = DsCliente1.Tables(0).Rows(0)("FechaNacimiento")
                        End If

                    Else

                        ' New client: RazonSocial and Direccion must be real values; blank or "#"
                        ' stops the validation at this line.
                        If IsDBNull(DrPlantilla("RazonSocial")) Then
                            Return String.Format("No se ha ingresado una Razón Social para el cliente en la línea de archivo:{0}", (DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2))
                        End If

                        If Len(Trim(DrPlantilla("RazonSocial"))) = 0 Then
                            Return String.Format("No se ha ingresado una Razón Social para el cliente en la línea de archivo:{0}", (DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2))
                        End If

                        If UCase(Trim(DrPlantilla("RazonSocial"))) = "#" Then
                            Return String.Format("No se ha ingresado una Razón Social para el cliente en la línea de archivo:{0}", (DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2))
                        End If

                        If IsDBNull(DrPlantilla("Direccion")) Then
                            Return String.Format("No se ha ingresado una Dirección para el cliente en la línea de archivo:{0}", (DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2))
                        End If

                        If Len(Trim(DrPlantilla("Direccion"))) = 0 Then
                            Return String.Format("No se ha ingresado una Dirección para el cliente en la línea de archivo:{0}", (DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2))
                        End If

                        If UCase(Trim(DrPlantilla("Direccion"))) = "#" Then
                            Return String.Format("No se ha ingresado una Razón Social para el cliente en la línea de archivo:{0}", (DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2))
                        End If

                        ' At least one phone must be given and they cannot both be "#"; a single
                        ' "#" phone then becomes empty, since there is no stored number to copy.
                        If Len(Trim(DrPlantilla("Telefono1"))) = 0 And Len(Trim(DrPlantilla("Telefono2"))) = 0 Then
                            Return String.Format("No se ha ingresado una Teléfono para el cliente en la línea de archivo:{0}", (DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2))
                        End If

                        If UCase(Trim(DrPlantilla("Telefono1"))) = "#" And UCase(Trim(DrPlantilla("Telefono2"))) = "#" Then
                            Return String.Format("No se ha ingresado una Teléfono para el cliente en la línea de archivo:{0}", (DatosPlantilla.Tables(0).Rows.IndexOf(DrPlantilla) + 2))
                        End If

                        If UCase(Trim(DrPlantilla("Telefono1"))) = "#" Then
                            DrPlantilla("Telefono1") = ""
                        End If
                        If UCase(Trim(DrPlantilla("Telefono2"))) = "#" Then
                            DrPlantilla("Telefono2") = ""
                        End If


                        ' Optional fields get defaults for a new client: empty email, "NO" flags,
                        ' zero credit, the default price list and an empty type code.
                        If Len(Trim(DrPlantilla("Correo"))) = 0 Or UCase(Trim(DrPlantilla("Correo"))) = "#" Then
                            DrPlantilla("Correo") = ""
                        End If

                        If Len(Trim(DrPlantilla("AgenteDeRetencion"))) = 0 Or UCase(Trim(DrPlantilla("AgenteDeRetencion"))) = "#" Then
                            DrPlantilla("AgenteDeRetencion") = "NO"
                        End If

                        ' The default price list comes from
                        ' ConfigPOS.ListaPrecio.CodListaPrecioSap.
                        If Len(Trim(DrPlantilla("CodListaDePreciosDefault"))) = 0 Or UCase(Trim(DrPlantilla("CodListaDePreciosDefault"))) = "#" Then
                            DrPlantilla("CodListaDePreciosDefault") = ConfigPOS.ListaPrecio.CodListaPrecioSap
                        End If

                        If Len(Trim(DrPlantilla("VentasACredito"))) = 0 Or UCase(Trim(DrPlantilla("VentasACredito"))) = "#" Then
                            DrPlantilla("VentasACredito") = "NO"
                        End If

                        If Len(Trim(DrPlantilla("LimiteDeCreditoUSD"))) = 0 Or UCase(Trim(DrPlantilla("LimiteDeCreditoUSD"))) = "#" Then
                            DrPlantilla("LimiteDeCreditoUSD") = 0
                        End If

                        If Len(Trim(DrPlantilla("DiasDeCredito"))) = 0 Or UCase(Trim(DrPlantilla("DiasDeCredito"))) = "#" Then
                            DrPlantilla("DiasDeCredito") = 0
                        End If

                        If Len(Trim(DrPlantilla("Bloqueado"))) = 0 Or UCase(Trim(DrPlantilla("Bloqueado"))) = "#" Then
                            DrPlantilla("Bloqueado") = "NO"
                        End If

                        If Len(Trim(DrPlantilla("Fidelizado"))) = 0 Or UCase(Trim(DrPlantilla("Fidelizado"))) = "#" Then
                            DrPlantilla("Fidelizado") = "NO"
                        End If

                        ' A new client has no balance, so when marked Fidelizado "SI" under
                        ' level-based loyalty it always gets the first hierarchy-1 level, or an
                        ' empty code if none is unblocked.
                        If FidelizacionPorNivel Then
                            If UCase(Trim(DrPlantilla("Fidelizado"))) = "SI" Then
                                If DrFidelizcionMayor.Length > 0 Then
                                    DrPlantilla("CodFidelizacion") = DrFidelizcionMayor.First()("Codigo")
                                Else
                                    DrPlantilla("CodFidelizacion") = ""
                                End If
                            Else
                                DrPlantilla("CodFidelizacion") = ""
                            End If

                        Else
                            If Len(Trim(DrPlantilla("CodFidelizacion"))) = 0 Or UCase(Trim(DrPlantilla("CodFidelizacion"))) = "#" Then
                                DrPlantilla("CodFidelizacion") = ""
                            End If
                        End If


                        If Len(Trim(DrPlantilla("CodTipoCliente"))) = 0 Or UCase(Trim(DrPlantilla("CodTipoCliente"))) = "#" Then
                            DrPlantilla("CodTipoCliente") = ""
                        End If

                        If Len(Trim(DrPlantilla("FechaNacimiento"))) = 0 Or UCase(Trim(DrPlantilla("FechaNacimiento"))) = "#" Then
                            ' Placeholder birth date for a new client without one; CDate in the
                            ' copy loop parses it with the current culture.
                            DrPlantilla("FechaNacimiento") = "01/01/1900"
                        End If

                    End If 'existe cliente

                Next

            End If

            ' Reached only when every row passed.
            Return "0"

        Catch ex As Exception
            ' Any exception, such as a stored value CBool or CInt cannot convert, returns its
            ' message, which the caller treats as a failure because it is not "0".
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Saves DatosCliente row by row. The first row GuardarRegistro reports as failed stops the
    ''' loop; rows before it stay saved, the file is not renamed and the grid and upload button stay
    ''' as they were.
    ''' </summary>
    Private Sub Btn_uploadPOS_Click(sender As Object, e As EventArgs) Handles Btn_uploadPOS.Click
        ' With AllowUserToAddRows off, RowCount is the number of loaded clients.
        If grd_Datos.RowCount <= 0 Then
            MsgBox("No se encuentra informacion para cargar")
            Exit Sub
        End If

        For Each Dr As DataRow In DatosCliente.Tables(0).Rows
            If GuardarRegistro(Dr) <> "0" Then
                Exit Sub
            End If
        Next

        ' The file named in the path box is renamed only after every row succeeded.
        RenombraArchivoCSV(Txt_RutaData.Text)

        ' Clears everything before closing; the form is then disposed, so this instance cannot be
        ' shown again.
        LimpiarControles()
        FrmMensaje_SoloAceptar.Show("Datos cargados Correctamente", "Información del Sistema")
        Me.Close()
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Writes a table as semicolon-separated text: a header of column names, then each row's values
    ''' joined in their default text form. Values are not quoted, so the output reads back through
    ''' CargarDatosDesdeCSV column for column only while no value contains a semicolon. Any write
    ''' error returns False instead of throwing.
    ''' </summary>
    Public Function EscribirDatosCSV(rutaArchivo As String, Dt As DataTable) As Boolean
        Try
            ' A StreamWriter opened with only a path overwrites an existing file and writes UTF-8.
            Using writer As New StreamWriter(rutaArchivo)
                Dim linea As String = String.Join(";", Dt.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
                writer.WriteLine(linea)

                For Each fila As DataRow In Dt.Rows
                    linea = String.Join(";", fila.ItemArray)
                    writer.WriteLine(linea)
                Next
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Renames the processed file within its folder. Returns False only when building the new path
    ''' fails; a failed move, for example when a file with the new name already exists, shows a
    ''' message and still returns True.
    ''' </summary>
    Public Function RenombraArchivoCSV(rutaArchivo As String) As Boolean
        Try
            ' Ruta del archivo original y nuevo
            Dim rutaOriginal As String = rutaArchivo
            ' The file name is uppercased and ".CSV" becomes "-Procesado.csv". For example,
            ' "C:\Datos\clientes.csv" becomes "C:\Datos\CLIENTES-Procesado.csv".
            Dim rutaNueva As String = IO.Path.Combine(IO.Path.GetDirectoryName(rutaArchivo), Replace(UCase(IO.Path.GetFileName(rutaArchivo)), UCase(".csv"), "-Procesado.csv"))

            ' Renombrar el archivo
            Try
                System.IO.File.Move(rutaOriginal, rutaNueva)
            Catch ex As Exception
                MsgBox("Error al renombrar el archivo: " & ex.Message)
            End Try
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Flashes the path box between the highlight and white on each Timer1 tick, starting from the
    ''' phase held in flag.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If flag = True Then
            Me.Txt_RutaData.BackColor = Color.FromArgb(254, 240, 158)
            flag = False
        Else
            Me.Txt_RutaData.BackColor = Color.White
            flag = True
        End If
    End Sub

    ''' <summary>
    ''' Ends any warning blink: stops all three timers and restores the path box and the read button
    ''' only if either was left on the highlight color.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer1.Stop()
        Timer2.Stop()
        Timer3.Stop()
        If Me.Txt_RutaData.BackColor = Color.FromArgb(254, 240, 158) Then
            Me.Txt_RutaData.BackColor = Color.White
        End If
        If Me.Btn_LeerData.BackColor = Color.FromArgb(254, 240, 158) Then
            Me.Btn_LeerData.BackColor = Color.FromArgb(140, 177, 218)
        End If
    End Sub

    ''' <summary>
    ''' Same blink as Timer1 but on the read button, between the highlight and its normal blue; it
    ''' shares flag with Timer1.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        If flag = True Then
            Me.Btn_LeerData.BackColor = Color.FromArgb(254, 240, 158)
            flag = False
        Else
            Me.Btn_LeerData.BackColor = Color.FromArgb(140, 177, 218)
            flag = True
        End If
    End Sub

    ''' <summary>
    ''' Saves a sample template the reader accepts: a header and two example rows, one with every
    ''' field filled and one with optional fields blank. The sample amounts use a comma as decimal
    ''' separator.
    ''' </summary>
    Private Sub Btn_ExportarPlantilla_Click(sender As Object, e As EventArgs) Handles Btn_ExportarPlantilla.Click
        ' Crear el contenido del archivo CSV
        Dim csvBuilder As New System.Text.StringBuilder()

        ' With level-based loyalty the CodFidelizacion column is left out, since ValidarDatos sets
        ' that code itself; LeerDataCrear adds the missing column when the file is read.
        If FidelizacionPorNivel Then
            ' Línea de encabezados
            csvBuilder.AppendLine("CodCliente;RazonSocial;Direccion;Telefono1;Telefono2;Correo;AgenteDeRetencion;CodListaDePreciosDefault;VentasACredito;LimiteDeCreditoUSD;DiasDeCredito;Bloqueado;Fidelizado;CodTipoCliente;FechaNacimiento")

            ' Línea de ejemplo
            csvBuilder.AppendLine("J-1234567890;Prueba;Maracay;0424-1234567;0412-0987654;Example1234@Gmail.com;SI;1;SI;100,00;90;NO;SI;1;01/01/1990")

            ' Otra línea de ejemplo
            csvBuilder.AppendLine("V-1234;Prueba 1234;Maracay;0424-0000000;;;NO;1;NO;0,00;0;SI;NO;;")
        Else
            ' Línea de encabezados
            csvBuilder.AppendLine("CodCliente;RazonSocial;Direccion;Telefono1;Telefono2;Correo;AgenteDeRetencion;CodListaDePreciosDefault;VentasACredito;LimiteDeCreditoUSD;DiasDeCredito;Bloqueado;Fidelizado;CodFidelizacion;CodTipoCliente;FechaNacimiento")

            ' Línea de ejemplo
            csvBuilder.AppendLine("J-1234567890;Prueba;Maracay;0424-1234567;0412-0987654;Example1234@Gmail.com;SI;1;SI;100,00;90;NO;SI;000001;1;01/01/1990")

            ' Otra línea de ejemplo
            csvBuilder.AppendLine("V-1234;Prueba 1234;Maracay;0424-0000000;;;NO;1;NO;0,00;0;SI;NO;;;")
        End If

        ' Abrir diálogo para guardar el archivo
        Dim dlgGuardar As New SaveFileDialog()
        dlgGuardar.Filter = "Archivos CSV (*.csv)|*.csv"
        dlgGuardar.Title = "Guardar archivo CSV"
        dlgGuardar.FileName = "PlantillaClientes.csv" ' Sugerir un nombre predeterminado

        ' Nothing is written if the dialog is cancelled; a write error is shown rather than
        ' thrown.
        If dlgGuardar.ShowDialog() = DialogResult.OK Then
            Try
                ' Escribir el contenido en la ubicación seleccionada
                Using writer As New StreamWriter(dlgGuardar.FileName)
                    writer.Write(csvBuilder.ToString())
                End Using
            Catch ex As Exception
                MessageBox.Show("Error al crear el archivo: " & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Re-applies DarFormato on resize so RazonSocial switches between fill and fixed width as the
    ''' grid width changes; Loaded keeps this from running before the Load handler.
    ''' </summary>
    Private Sub Frm_CargaMasivaClientes_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            If Loaded AndAlso Me.grd_Datos.RowCount > 0 Then
                DarFormato()
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
