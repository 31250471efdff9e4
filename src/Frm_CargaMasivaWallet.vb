' Loads wallets in bulk from a semicolon-separated template. The file is read into DatosPlantilla.
' Each row is checked against the web service and copied into DatosWallet, and clients the service
' does not know are also copied into DatosCliente. The upload button then saves those clients
' first and the wallets second. The three DataSets are form fields shared by every step, so the
' calls must run in this order: Load builds the schemas, LeerDataCrear fills them, and
' Btn_uploadPOS_Click consumes them. After a successful upload the source file is overwritten with
' the saved rows, generated wallet codes included, and then renamed.
Imports System.IO
Imports System.Globalization
Imports System.Text.RegularExpressions
Public Class Frm_CargaMasivaWallet
    Private DatosWallet As DataSet = New DataSet 'Documento en el cual se vuelcan los registros para cargar en POS y actualizar en Microsip
    Private DatosPlantilla As DataSet = New DataSet 'Documento en el cual se vuelcan los registros del archivo CSV
    Private DatosCliente As DataSet = New DataSet 'Documento en el cual se vuelcan los clientes para cargar en POS y micrsip

    ''' <summary>
    ''' Blink phase shared by Timer1_Tick and Timer3_Tick; each tick picks the highlight or normal
    ''' color from it and then flips it.
    ''' </summary>
    Private flag As Boolean
    Private Upload As Boolean
    Private Actualiza As String
    Private Loaded As Boolean = False
    ''' <summary>
    ''' A code must be V, J, G or E, then a hyphen and 1 to 12 digits, so "V-12345678" matches and
    ''' "V-12.345.678" does not. Matching is case-sensitive, which is why ValidarDatos upper-cases
    ''' the code before testing it.
    ''' </summary>
    Dim RegulaExpCedulaVenezolana As String = "^([V|J|G|E])-\d{1,12}$"
    Dim regexCedula As New Regex(RegulaExpCedulaVenezolana)

    ''' <summary>
    ''' Builds the Wallet and Clientes schemas once per form instance. LimpiarControles and
    ''' ReiniciarCarga only clear rows, so these columns persist for every later load. The Wallet
    ''' table must exist before the grid is bound, because DarFormatoCreacion looks its columns up
    ''' by name.
    ''' </summary>
    Private Sub Frm_AsistenteData_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Loaded = True
        Me.Txt_RutaData.BackColor = Color.White
        Btn_uploadPOS.Enabled = False

        'Aquí armamos la tabla Wallet, para ir guardando los datos que se van cargando
        DatosWallet.Tables.Add("Wallet")
        DatosWallet.Tables("Wallet").Columns.Add("CodWallet", GetType(String))
        DatosWallet.Tables("Wallet").Columns.Add("GrpWallet", GetType(String))
        DatosWallet.Tables("Wallet").Columns.Add("Moneda", GetType(String))
        DatosWallet.Tables("Wallet").Columns.Add("Saldo", GetType(Decimal))
        DatosWallet.Tables("Wallet").Columns.Add("SaldoUsd", GetType(Decimal))
        DatosWallet.Tables("Wallet").Columns.Add("FechaActivacion", GetType(Date))
        DatosWallet.Tables("Wallet").Columns.Add("FechaVencimiento", GetType(Date))
        DatosWallet.Tables("Wallet").Columns.Add("CodCliente", GetType(String))
        DatosWallet.Tables("Wallet").Columns.Add("RazonSocial", GetType(String))
        DatosWallet.Tables("Wallet").Columns.Add("Direccion", GetType(String))
        DatosWallet.Tables("Wallet").Columns.Add("Telefono1", GetType(String))
        DatosWallet.Tables("Wallet").Columns.Add("Correo", GetType(String))

        grd_Datos.DataSource = DatosWallet.Tables("Wallet")

        'Formato para el Grid
        FormatearGrid(grd_Datos)
        DarFormatoCreacion()

        'Aqui armamos la tabla con los clientes a crear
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
    ''' Only fills the path box and stops any blink. LeerDataCrear reads OpenFileDialog1.FileName,
    ''' not the box text.
    ''' </summary>
    Private Sub Btn_BuscArchivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_BuscArchivo.Click
        Me.Txt_RutaData.BackColor = Color.White
        Timer1.Stop()
        With OpenFileDialog1
            .Title = "Seleccionar archivo CSV o TXT"
            .Filter = "Archivos CSV (*.csv)|*.csv|Archivos de Texto (*.txt)|*.txt|Todos los archivos (*.*)|*.*"
            .Multiselect = False
        End With
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            Txt_RutaData.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Btn_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click
        Call LimpiarControles()
    End Sub

    ''' <summary>
    ''' Full reset after Cancel or a finished upload. Unlike ReiniciarCarga, it also empties the
    ''' path and the dialog's FileName. It rebinds the now-empty Wallet table so the grid keeps its
    ''' columns and formatting.
    ''' </summary>
    Private Sub LimpiarControles()
        'limpiamos los controles y el grid
        Txt_RutaData.Text = ""
        grd_Datos.DataSource = Nothing
        Btn_LeerData.Enabled = True
        Btn_BuscArchivo.Enabled = True

        DatosPlantilla.Clear()
        DatosWallet.Clear()
        grd_Datos.DataSource = DatosWallet.Tables("Wallet")

        'Formato para el Grid
        FormatearGrid(grd_Datos)
        DarFormatoCreacion()
        Txt_RutaData.BackColor = Color.White
        OpenFileDialog1.FileName = ""
        Btn_uploadPOS.Enabled = False
        Timer1.Stop()
        Timer2.Stop()
        Timer3.Stop()
    End Sub

    ''' <summary>
    ''' Reset after a failed read: rows are cleared but the chosen path stays, so the user can read
    ''' the same file again after correcting it. The grid is left unbound until the next successful
    ''' read.
    ''' </summary>
    Private Sub ReiniciarCarga()
        'Reiniciamos los controles para una nueva carga
        grd_Datos.DataSource = Nothing
        Btn_LeerData.Enabled = True
        Btn_BuscArchivo.Enabled = True

        DatosPlantilla.Clear()
        DatosWallet.Clear()

        Txt_RutaData.BackColor = Color.White


        Btn_uploadPOS.Enabled = False
        Timer1.Stop()
        Timer2.Stop()
        Timer3.Stop()
    End Sub

    ''' <summary>
    ''' Reads the chosen file, normalizes its rows and runs ValidarDatos. On success it shows
    ''' DatosWallet, locks file selection and enables upload. Any exception is shown in a message
    ''' box and followed by ReiniciarCarga, including one raised inside ValidarDatos, such as a
    ''' Saldo text that cannot be converted.
    ''' </summary>
    Private Sub LeerDataCrear()
        Actualiza = "1"
        Try

            'Verificamos que se hayan seleccionado todos los archivos
            If Txt_RutaData.TextLength = 0 Then
                flag = False
                Timer1.Interval = 300
                Timer1.Start()
                Timer2.Interval = 2500
                Timer2.Start()
                Txt_RutaData.BackColor = Color.FromArgb(254, 240, 158)
                Call FrmMensaje_SoloAceptar.Show("Debe seleccionar la Plantilla de Datos", "Información del Sistema")
                Exit Sub
            End If


            Show_Progress("Leyendo plantilla de datos", 10)
            ' The file read is the dialog's FileName. If that is empty, the exception thrown below
            ' goes to the outer catch, which shows its message and resets.
            Dim RutaArchivo As String = OpenFileDialog1.FileName

            If String.IsNullOrEmpty(RutaArchivo) Then
                Throw New ArgumentNullException()
            End If
            Dim extension As String = Path.GetExtension(RutaArchivo).ToLowerInvariant()
            ' The extension is lower-cased first, so a file with a ".CSV" extension is accepted.
            If extension = ".csv" Or extension = ".txt" Then
                ' Continuar con el procesamiento del archivo
            Else
                Throw New ArgumentException($"La extensión {extension} del archivo no está permitida.")
            End If

            ' Replaces the whole DataSet, so the previous template's table and columns are dropped
            ' rather than cleared.
            DatosPlantilla = CargarDatosDesdeCSV(RutaArchivo, "Wallet")


            If DatosPlantilla.Tables.Count > 0 Then
                If DatosPlantilla.Tables(0).Rows.Count > 0 Then
                    'Verificamos que tenga las columnas CodWallet y Moneda. No existen en al plantilla de creación, pero si en la de 
                    'recargas, si la estructura existe se ignora, si no existe se crea vacía
                    If Not DatosPlantilla.Tables(0).Columns.Contains("CodWallet") Then
                        DatosPlantilla.Tables(0).Columns.Add("CodWallet", GetType(String))
                    End If

                    If Not DatosPlantilla.Tables(0).Columns.Contains("Moneda") Then
                        DatosPlantilla.Tables(0).Columns.Add("Moneda", GetType(String))
                    End If

                    ' DBNull becomes an empty string and GrpWallet and CodCliente are trimmed, so
                    ' ValidarDatos sees "" instead of DBNull in these three columns. A template
                    ' without a GrpWallet or CodCliente column throws here and ends in the outer
                    ' catch.
                    For i = 0 To DatosPlantilla.Tables(0).Rows.Count - 1
                        If IsDBNull(DatosPlantilla.Tables(0).Rows(i)("CodWallet")) Then
                            DatosPlantilla.Tables(0).Rows(i)("CodWallet") = ""
                        End If

                        If IsDBNull(DatosPlantilla.Tables(0).Rows(i)("GrpWallet")) Then
                            DatosPlantilla.Tables(0).Rows(i)("GrpWallet") = ""
                        Else
                            DatosPlantilla.Tables(0).Rows(i)("GrpWallet") = Trim(DatosPlantilla.Tables(0).Rows(i)("GrpWallet"))
                        End If

                        If IsDBNull(DatosPlantilla.Tables(0).Rows(i)("CodCliente")) Then
                            DatosPlantilla.Tables(0).Rows(i)("CodCliente") = ""
                            'CodCliente sin nombre, no se ha tomado en cuenta el cliente de contado
                        Else
                            DatosPlantilla.Tables(0).Rows(i)("CodCliente") = Trim(DatosPlantilla.Tables(0).Rows(i)("CodCliente"))
                        End If
                    Next
                Else
                    Throw New ArgumentException("Error al cargar plantilla.El archivo no tine registros para cargar")
                End If

            Else
                Throw New ArgumentException("Error al cargar plantilla, No se pudo crear la estructura de Datos")
            End If

            'Validamos los datos antes de pasarlos a la tabla de Wallets que se va a cargar en Micorsip
            Dim Resultado As String
            ' ValidarDatos returns "0" on success, or else the message to show. It adds rows to
            ' DatosWallet as it goes, so a failure can leave some rows behind, and they are
            ' cleared here.
            Resultado = ValidarDatos()
            If Resultado <> "0" Then
                'Hubo un error al validar los Datos
                DatosWallet.Clear() 'Borramos los datos
                Try
                    CerrarSplashRobusto()
                Catch ex As Exception
                End Try
                Call FrmMensaje_SoloAceptar.Show(Resultado, "Información del Sistema")
                ReiniciarCarga()
                Exit Sub
            End If

            ' The grid is bound only after validation passes. Turning off AllowUserToAddRows makes
            ' the grid's row count at upload equal to the number of loaded wallets.
            grd_Datos.DataSource = DatosWallet.Tables("Wallet")
            grd_Datos.AllowUserToAddRows = False
            'Formato para el Grid
            FormatearGrid(grd_Datos)
            DarFormatoCreacion()

            ' Locking read and browse keeps the validated DatosWallet and DatosCliente unchanged
            ' until upload or Cancel.
            Btn_LeerData.Enabled = False
            Btn_BuscArchivo.Enabled = False

            Try
                CerrarSplashRobusto()
            Catch ex As Exception
            End Try

            Btn_uploadPOS.Enabled = True

        Catch ex As Exception
            Try
                CerrarSplashRobusto()
            Catch
            End Try
            MessageBox.Show(ex.Message)
            Try
                CerrarSplashRobusto()
            Catch
            End Try
            ReiniciarCarga()
        End Try
    End Sub

    'Forma un grid de salida que contiene las columnas requeridas para la creación de wallets
    Private Sub DarFormatoCreacion()
        ' Hides every column and then shows eight of them by name. Any exception is swallowed so
        ' formatting never stops a load, for example a column lookup returning Nothing when the
        ' grid is not bound to the Wallet table.
        Try
            For i = 0 To grd_Datos.ColumnCount - 1
                grd_Datos.Columns(i).Visible = False
            Next

            grd_Datos.Columns("GrpWallet").Visible = True
            grd_Datos.Columns("Saldo").Visible = True
            grd_Datos.Columns("SaldoUsd").Visible = True
            grd_Datos.Columns("CodCliente").Visible = True
            grd_Datos.Columns("RazonSocial").Visible = True
            grd_Datos.Columns("Direccion").Visible = True
            grd_Datos.Columns("Telefono1").Visible = True
            grd_Datos.Columns("Correo").Visible = True
            grd_Datos.Columns("CodWallet").DisplayIndex = 0


            grd_Datos.Columns("CodWallet").HeaderText = "Cod. Wallet"
            grd_Datos.Columns("GrpWallet").HeaderText = "GrpWallet"
            grd_Datos.Columns("Saldo").HeaderText = "Saldo"
            grd_Datos.Columns("SaldoUsd").HeaderText = "Saldo Usd"
            grd_Datos.Columns("FechaActivacion").HeaderText = "Fecha de activación"
            grd_Datos.Columns("FechaVencimiento").HeaderText = "Fecha de Vencimiento"
            grd_Datos.Columns("CodCliente").HeaderText = "Cod. Cliente"


            grd_Datos.Columns("GrpWallet").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            grd_Datos.Columns("Saldo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            grd_Datos.Columns("FechaActivacion").DefaultCellStyle.Format = "d"
            grd_Datos.Columns("FechaVencimiento").DefaultCellStyle.Format = "d"
            ' Saldo is shown as currency in VenezuelaFormat and SaldoUsd in en-US, matching the
            ' two amounts ValidarDatos derives for each row.
            grd_Datos.Columns("Saldo").DefaultCellStyle.FormatProvider = VenezuelaFormat
            grd_Datos.Columns("Saldo").DefaultCellStyle.Format = "C2"
            grd_Datos.Columns("SaldoUsd").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("en-US")
            grd_Datos.Columns("SaldoUsd").DefaultCellStyle.Format = "C2"
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds one all-string DataTable from a semicolon-separated file: the first line gives the
    ''' column names and each later line becomes one row. Every ';' splits a field; quotes get no
    ''' special handling. A line with fewer fields than headers leaves the rest DBNull, and one with
    ''' more makes Rows.Add throw. A duplicated header name makes Columns.Add throw. An empty file
    ''' yields a table with no rows, which LeerDataCrear reports as having no records.
    ''' </summary>
    Public Function CargarDatosDesdeCSV(ByVal rutaArchivo As String, ByVal NomTabla As String) As DataSet
        Dim ds As New DataSet
        Dim Dt As New DataTable
        ' A template saved by a spreadsheet as CSV is in ANSI (Windows-1252), which is not valid
        ' UTF-8, so such a file is read as ANSI and its accented names keep their letters. Any
        ' other file is read as UTF-8, and a file starting with a byte order mark by its mark.
        Dim Ansi As Boolean = System.Text.Encoding.UTF8.GetString(File.ReadAllBytes(rutaArchivo)).Contains(ChrW(&HFFFD))
        Using writer As New StreamReader(rutaArchivo, If(Ansi, System.Text.Encoding.GetEncoding(1252), System.Text.Encoding.UTF8))
            Dim escribirEncabezados As Boolean = True

            While Not writer.EndOfStream
                Dim lineaCSV As String = writer.ReadLine()
                ' Splitting an empty line yields one empty field, so a blank line in the middle of
                ' the file still adds a row.
                Dim valores() As String = lineaCSV.Split(";"c)
                If escribirEncabezados Then
                    'La primera línea es el encabezado de la columna
                    For Each columnName As String In valores
                        Dt.Columns.Add(columnName)
                    Next
                    escribirEncabezados = False
                Else
                    'Las demás líneas son los datos
                    Dt.Rows.Add(valores)
                End If
            End While
        End Using
        Dt.TableName = NomTabla
        ds.Tables.Add(Dt)
        Return ds
    End Function

    ' Rutina para guardar una Wallet, creándola o actualizándola
    Private Function GuardarWallet(ByRef DrWallet As DataRow) As String
        ' Saves one DatosWallet row through Ws.CreateUpdateWallet and returns "0" on success or
        ' "1" after showing the error. A row with no CodWallet gets a fresh serial, retried until
        ' the service reports it unused. That serial is written back into the row, so
        ' EscribirDatosCSV later stores it in the file.
        Try
            If Len(Trim(DrWallet("CodWallet"))) = 0 Then
                Dim Serial As String
                Do
                    Serial = CodeBars.GenerarSerialWallet()
                Loop While Ws.GetWalletVerifyExists(Serial)
                'Graba el Código
                DrWallet("CodWallet") = Serial
            End If

            ' The fetched table serves both paths: an existing wallet is edited in place,
            ' otherwise a new row is built from the table's schema. This relies on GetWalletSelect
            ' returning a table even when no wallet matches.
            Dim ds As New DataSet
            ds = Ws.GetWalletSelect(DrWallet("CodWallet"))
            If ds.Tables(0).Rows.Count > 0 Then
                'Si ya existe, actualiza los datos.
                ds.Tables(0).Rows(0).Item("CodWallet") = DrWallet("CodWallet")
                ds.Tables(0).Rows(0).Item("GrpWallet") = DrWallet("GrpWallet")
                ds.Tables(0).Rows(0).Item("Moneda") = DrWallet("Moneda")
                ds.Tables(0).Rows(0).Item("Saldo") = CDec(DrWallet("Saldo"))
                ds.Tables(0).Rows(0).Item("SaldoUsd") = CDec(DrWallet("SaldoUsd"))
                ds.Tables(0).Rows(0).Item("CodCliente") = DrWallet("CodCliente")
                ' Creation, activation and expiry dates are all set to today, and the wallet is
                ' left unblocked, whether it is updated or newly created.
                ds.Tables(0).Rows(0).Item("FechaCreacion") = Date.Today
                ds.Tables(0).Rows(0).Item("FechaActivacion") = Date.Today
                ds.Tables(0).Rows(0).Item("FechaVencimiento") = Date.Today
                ds.Tables(0).Rows(0).Item("Bloqueado") = False
            Else
                'Si no existe, crea un nuevo registro y graba los datos
                Dim Fila As DataRow
                Fila = ds.Tables(0).NewRow()
                Fila("CodWallet") = DrWallet("CodWallet")
                Fila("GrpWallet") = DrWallet("GrpWallet")
                Fila("Moneda") = DrWallet("Moneda")
                Fila("Saldo") = CDec(DrWallet("Saldo"))
                Fila("SaldoUsd") = CDec(DrWallet("SaldoUsd"))
                Fila("CodCliente") = DrWallet("CodCliente")
                Fila("FechaCreacion") = Date.Today
                Fila("FechaActivacion") = Date.Today
                Fila("FechaVencimiento") = Date.Today
                Fila("Bloqueado") = False
                ds.Tables(0).Rows.Add(Fila)
            End If

            ' The service answers "0" for success; any other text is shown as the error and turned
            ' into "1".
            Dim msg As String = Ws.CreateUpdateWallet(ds, Usuario)
            If msg = "0" Then
                Return "0"
            Else
                MsgBox(String.Format("Error creando Wallet: {0}", msg), MsgBoxStyle.Critical)
                Return "1"
            End If
        Catch ex As Exception
            MsgBox(String.Format("Error en Funcion GuardarArticulo: {0}", ex.Message))
            Return "1"
        End Try
    End Function

    Private Sub Btn_LeerData_Click(sender As Object, e As EventArgs) Handles Btn_LeerData.Click
        LeerDataCrear()
    End Sub


    ''' <summary>
    ''' Kills every running process named "splash" when the form closes; any error while doing so is
    ''' ignored.
    ''' </summary>
    Private Sub Frm_AsistenteData_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            For Each proceso As Process In System.Diagnostics.Process.GetProcessesByName("splash")
                proceso.Kill()
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Checks the template rows in file order and returns the first problem as a message, or "0"
    ''' when all pass. For each row it validates or queues the client, takes the currency from the
    ''' wallet group and checks the amount against the group's balance. It then appends a row with
    ''' both amounts to DatosWallet. A second pass checks each group's summed amounts.
    ''' </summary>
    Private Function ValidarDatos() As String
        'Verificamos que se hayan seleccionado todos los archivos
        If Txt_RutaData.TextLength = 0 Then
            flag = False
            Timer1.Interval = 300
            Timer1.Start()
            Timer2.Interval = 2500
            Timer2.Start()
            Txt_RutaData.BackColor = Color.FromArgb(254, 240, 158)
            Upload = True
            Return "Debe seleccionar la Plantilla de Datos para su lectura"
        End If
        'Verificamos que estén cargando datos al documento
        If DatosPlantilla.Tables.Count <= 0 Then
            Return "No existen registros cargados "
        End If

        'Borramos los datos de la tabla de clientes a crear porque vamos a repoblar
        DatosCliente.Clear()

        'Verificamos que todos los cambios existan en el sistema

        For Each registro As DataRow In DatosPlantilla.Tables(0).Rows
            'Si no tiene CodCliente, no se carga nada de esta wallet
            If IsDBNull(registro("CodCliente")) Then
                Return "No se ha ingresado un cliente para la Wallet"
            Else
                Try
                    ' LeerDataCrear has already turned DBNull into "", so an empty code is caught
                    ' by this check.
                    If Len(Trim(registro("CodCliente"))) = 0 Then
                        Return "No se ha ingresado un cliente para la Wallet"
                    End If

                    If Len(Trim(registro("CodCliente"))) > 0 Then
                        Dim msclientes As DataSet = New DataSet
                        ' Looks the client up by its trimmed code. Only a client the service does
                        ' not return is checked in full and queued in DatosCliente for creation. A
                        ' known client goes straight to the wallet checks.
                        msclientes = Ws.GetClienteSelectRif(Trim(registro("CodCliente")))
                        If msclientes.Tables.Count <= 0 OrElse msclientes.Tables(0).Rows.Count <= 0 Then
                            If Len(Trim(registro("CodCliente"))) = 0 Then
                                Return $"No se ha ingresado un código de cliente en la línea de archivo:{DatosPlantilla.Tables(0).Rows.IndexOf(registro) + 2}"
                            Else
                                ' The code is upper-cased back into the row, so the case-sensitive
                                ' regex, the client row and the wallet row all use one form;
                                ' "v-123" becomes "V-123".
                                registro("CodCliente") = Trim(registro("CodCliente")).ToUpper
                                If Not (UCase(Trim(registro("CodCliente"))).StartsWith("V-") Or UCase(Trim(registro("CodCliente"))).StartsWith("E-") Or UCase(Trim(registro("CodCliente"))).StartsWith("J-") Or UCase(Trim(registro("CodCliente"))).StartsWith("G-")) Then
                                    Return $"No se ha ingresado un prefijo(V-,J-,E-,G-) válido para el cliente en la línea de archivo:{DatosPlantilla.Tables(0).Rows.IndexOf(registro) + 2}"
                                End If
                                If Not regexCedula.IsMatch(Trim(registro("CodCliente"))) Then
                                    Return $"Formato de cedula o Rif no válido para el cliente en la línea de archivo:{DatosPlantilla.Tables(0).Rows.IndexOf(registro) + 2}"
                                End If

                                ' A lone "#" counts as empty for the name, address, phone and
                                ' email checks.
                                If IsDBNull(registro("Nombre")) Then
                                    Return $"No se ha ingresado una Razón Social para el cliente en la línea de archivo:{DatosPlantilla.Tables(0).Rows.IndexOf(registro) + 2}"
                                Else
                                    If Len(Trim(registro("Nombre"))) = 0 Then
                                        Return $"No se ha ingresado una Razón Social para el cliente en la línea de archivo:{DatosPlantilla.Tables(0).Rows.IndexOf(registro) + 2}"
                                    End If
                                    If UCase(Trim(registro("Nombre"))) = "#" Then
                                        Return $"No se ha ingresado una Razón Social para el cliente en la línea de archivo:{DatosPlantilla.Tables(0).Rows.IndexOf(registro) + 2}"
                                    End If
                                End If

                                If IsDBNull(registro("Direccion")) Then
                                    Return $"No se ha ingresado una Dirección para el cliente en la línea de archivo:{DatosPlantilla.Tables(0).Rows.IndexOf(registro) + 2}"
                                Else
                                    If Len(Trim(registro("Direccion"))) = 0 Then
                                        Return $"No se ha ingresado una Dirección para el cliente en la línea de archivo:{DatosPlantilla.Tables(0).Rows.IndexOf(registro) + 2}"
                                    End If
                                    If UCase(Trim(registro("Direccion"))) = "#" Then
                                        Return $"No se ha ingresado una Dirección para el cliente en la línea de archivo:{DatosPlantilla.Tables(0).Rows.IndexOf(registro) + 2}"
                                    End If
                                End If

                                ' Telefono1 and Correo have no DBNull check, and Trim cannot
                                ' convert DBNull. A row without either value therefore lands in
                                ' the catch below with its fixed message.
                                If Len(Trim(registro("Telefono1"))) = 0 Or UCase(Trim(registro("Telefono1"))) = "#" Then
                                    Return $"No se ha ingresado una Teléfono para el cliente en la línea de archivo:{DatosPlantilla.Tables(0).Rows.IndexOf(registro) + 2}"
                                End If

                                ' The phone passes if either IsValidPhoneNumber check, the one
                                ' with "5" or the one with "6", accepts it.
                                If Not (IsValidPhoneNumber(Trim(registro("Telefono1")), "5") Or IsValidPhoneNumber(Trim(registro("Telefono1")), "6")) Then
                                    Return $"Formato de Teléfono no válido en la línea de archivo:{DatosPlantilla.Tables(0).Rows.IndexOf(registro) + 2}"
                                End If

                                If Len(Trim(registro("Correo"))) = 0 Or UCase(Trim(registro("Correo"))) = "#" Then
                                    Return $"No se ha ingresado un correo electrónico para el cliente en la línea de archivo:{DatosPlantilla.Tables(0).Rows.IndexOf(registro) + 2}"
                                End If

                                If Not IsValidEmail(Trim(registro("Correo"))) Then
                                    Return $"Formato de correo electrónico no válido en la línea de archivo:{DatosPlantilla.Tables(0).Rows.IndexOf(registro) + 2}"
                                End If


                                'Rellenamos el datos cliente
                                Dim filaCliente As DataRow = DatosCliente.Tables(0).NewRow

                                filaCliente("CodCliente") = registro("CodCliente")
                                filaCliente("RazonSocial") = registro("Nombre")
                                filaCliente("Direccion") = registro("Direccion")
                                filaCliente("Telefono1") = registro("Telefono1")
                                filaCliente("Telefono2") = ""
                                filaCliente("Correo") = registro("Correo")
                                ' New clients get fixed defaults: no withholding, the POS default
                                ' price list, no credit, unblocked, not enrolled, and a birth date
                                ' of 1 January 1900.
                                filaCliente("AgenteDeRetencion") = "NO"
                                filaCliente("CodListaDePreciosDefault") = ConfigPOS.ListaPrecio.CodListaPrecioSap
                                filaCliente("VentasACredito") = "NO"
                                filaCliente("LimiteDeCreditoUSD") = 0D
                                filaCliente("DiasDeCredito") = 0
                                filaCliente("Bloqueado") = "NO"
                                filaCliente("Fidelizado") = "NO"
                                filaCliente("CodFidelizacion") = ""
                                filaCliente("CodTipoCliente") = ""
                                filaCliente("FechaNacimiento") = New DateTime(1900, 1, 1)

                                ' Each row with an unknown client adds its own entry, so one such
                                ' client on two rows is queued twice.
                                DatosCliente.Tables(0).Rows.Add(filaCliente)

                            End If
                        End If
                    End If

                Catch ex As Exception
                    ' Any exception raised inside the client checks ends validation with this one
                    ' fixed message.
                    Return "No se ha ingresado un monto válido para la Wallet"
                End Try

                If IsDBNull(registro("GrpWallet")) Then
                    Return $"No se ha ingresado un grupo de Wallet en la línea de archivo:{DatosPlantilla.Tables(0).Rows.IndexOf(registro) + 2}"
                Else
                    If Len(Trim(registro("GrpWallet"))) = 0 Then
                        Return $"No se ha ingresado un grupo de Wallet en la línea de archivo:{DatosPlantilla.Tables(0).Rows.IndexOf(registro) + 2}"
                    End If
                End If

                'Verificamos la moneda y ponemos la que contiene el grupo de wallet, además actualizamos la Moneda en la tabla
                ' de datos de la carga
                Dim ds As New DataSet
                ' The group lookup confirms that the group exists and supplies its currency and
                ' available balance. The row's Moneda is replaced by the group's currency, so any
                ' value the file held there is ignored.
                ds = Ws.GetGrupoWalletByCodigo(registro("GrpWallet"))
                If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
                    registro("Moneda") = ds.Tables(0).Rows(0).Item("Moneda")
                Else
                    Return "Error comprobando saldo del grupo de wallet"
                End If

                If IsDBNull(registro("Moneda")) Then
                    Return $"No se ha ingresado una Moneda para la Wallet en la línea de archivo:{DatosPlantilla.Tables(0).Rows.IndexOf(registro) + 2}"
                Else
                    If Len(Trim(registro("Moneda"))) = 0 Then
                        Return $"No se ha ingresado una Moneda para la Wallet en la línea de archivo:{DatosPlantilla.Tables(0).Rows.IndexOf(registro) + 2}"
                    End If
                End If

                ' Rejects the row if the client already has a stored wallet in this currency;
                ' other rows of the same file are not compared with it.
                If Ws.GetWalletVerificaTipoMonedaExists(Trim(registro("CodCliente")), Trim(registro("Moneda"))) Then
                    Return $"Ya existe una wallet con el tipo de moneda seleccionada para el cliente en la línea de archivo:{DatosPlantilla.Tables(0).Rows.IndexOf(registro) + 2}"
                End If

                ' Saldo is still text from the file. Assigning it to a Decimal converts it with
                ' the current culture, and a non-numeric value throws outside any handler here,
                ' reaching the catch in LeerDataCrear.
                If IsDBNull(registro("Saldo")) Then
                    Return $"No se ha ingresado un monto para la Wallet en la línea de archivo:{DatosPlantilla.Tables(0).Rows.IndexOf(registro) + 2}"
                Else
                    Dim total As Decimal = 0D
                    Dim culture As CultureInfo

                    ' The row amount is taken as entered, in the group's currency, and compared
                    ' with the group's stored Saldo. The culture only affects how the message
                    ' formats the two amounts.
                    If UCase(ds.Tables(0).Rows(0).Item("Moneda")) = "USD" Then
                        total = registro("Saldo")
                        culture = CultureInfo.GetCultureInfo("en-US")
                    Else
                        total = registro("Saldo")
                        culture = VenezuelaFormat
                    End If

                    If total > ds.Tables(0).Rows(0).Item("Saldo") Then
                        Return $"El monto de la recarga es mayor al saldo disponible en el grupo de wallet: {registro("GrpWallet")}, {vbNewLine}Total recarga: {total.ToString("C2", culture)}{vbNewLine}Saldo disponible: {CDec(ds.Tables(0).Rows(0).Item("Saldo")).ToString("C2", culture)}"
                    End If
                End If


                Dim NuevaFila As DataRow
                NuevaFila = DatosWallet.Tables("Wallet").NewRow()

                NuevaFila("CodWallet") = registro("CodWallet")
                NuevaFila("GrpWallet") = registro("GrpWallet")
                NuevaFila("Moneda") = registro("Moneda")
                ' Both amounts are stored. For a USD group the entry is SaldoUsd and is multiplied
                ' by TasaUsd to get Saldo; otherwise the entry is Saldo and is divided by TasaUsd
                ' to get SaldoUsd. With TasaUsd 36, a USD entry of 10 gives Saldo 360 and SaldoUsd
                ' 10, and a non-USD entry of 360 gives the same pair.
                NuevaFila("Saldo") = If(registro("Moneda").ToString.ToUpper = "USD", CDec(registro("Saldo")) * ConfigPOS.TasaCambio.TasaUsd, CDec(registro("Saldo")))
                NuevaFila("SaldoUsd") = If(registro("Moneda").ToString.ToUpper = "USD", CDec(registro("Saldo")), CDec(registro("Saldo")) / ConfigPOS.TasaCambio.TasaUsd)
                NuevaFila("FechaActivacion") = Date.Today
                NuevaFila("FechaVencimiento") = Date.Today
                NuevaFila("CodCliente") = registro("CodCliente")
                NuevaFila("RazonSocial") = registro("Nombre")
                NuevaFila("Direccion") = registro("Direccion")
                NuevaFila("Telefono1") = registro("Telefono1")
                NuevaFila("Correo") = registro("Correo")

                'Agregamos La fila a la tabla de carga
                DatosWallet.Tables("Wallet").Rows.Add(NuevaFila)
            End If
        Next

        'Verificamos que el saldo disponible esté cubierto por el total de los items
        Dim results = From fila In DatosWallet.Tables("Wallet")
                      Group fila By GrpWallet = fila.Field(Of String)("GrpWallet") Into GrupoWallets = Group
                      Select GrupoWallet = GrpWallet,
                             TotalRecarga = (Aggregate p In GrupoWallets Into Sum(p.Field(Of Decimal)("Saldo"))),
                             TotalRecargaUsd = (Aggregate p In GrupoWallets Into Sum(p.Field(Of Decimal)("SaldoUsd")))


        ' The check above compares single rows only, so here the sums are checked per group. Two
        ' USD rows of 30 and 50 each pass against a balance of 70, but their SaldoUsd total of 80
        ' fails. Groups are formed by exact GrpWallet text, and each group is looked up again for
        ' its currency and balance.
        For Each Recarga In results
            Dim ds As New DataSet
            ds = Ws.GetGrupoWalletByCodigo(Recarga.GrupoWallet)

            If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then


                Dim total As Decimal = 0D
                Dim culture As CultureInfo

                ' A USD group is compared through its SaldoUsd sum and any other group through its
                ' Saldo sum, so each total is in the currency of the group's balance.
                If UCase(ds.Tables(0).Rows(0).Item("Moneda")) = "USD" Then
                    total = Recarga.TotalRecargaUsd
                    culture = CultureInfo.GetCultureInfo("en-US")
                Else
                    total = Recarga.TotalRecarga
                    culture = VenezuelaFormat
                End If

                If total > ds.Tables(0).Rows(0).Item("Saldo") Then
                    Return $"El monto de la recarga es mayor al saldo disponible en el grupo de wallet: {Recarga.GrupoWallet}, {vbNewLine}Total recarga: {total.ToString("C2", culture)}{vbNewLine}Saldo disponible: {CDec(ds.Tables(0).Rows(0).Item("Saldo")).ToString("C2", culture)}"
                End If
            Else
                Return "Error comprobando saldo del grupo de wallet"
            End If
        Next


        Return "0"
    End Function

    ''' <summary>
    ''' Saves in a fixed order: all queued clients first, then the wallets that name them by
    ''' CodCliente. Either loop stops at the first failure without undoing records already saved by
    ''' earlier calls, and in that case the file is neither rewritten nor renamed.
    ''' </summary>
    Private Sub Btn_uploadPOS_Click(sender As Object, e As EventArgs) Handles Btn_uploadPOS.Click
        'Revisamos que la tabla de carga tenga por lo menos un registro
        If grd_Datos.Rows.Count <= 0 Then
            MsgBox("No existen registros para cargar")
            Return
        End If

        'Primero cargamos los clientes. Importante este paso
        For Each registro As DataRow In DatosCliente.Tables(0).Rows
            ' GuardarRegistro on the client form's default instance returns "0" when the client is
            ' saved.
            If Frm_CargaMasivaClientes.GuardarRegistro(registro) = "0" Then
            Else
                Exit Sub
            End If
        Next

        For Each registro As DataRow In DatosWallet.Tables(0).Rows
            If GuardarWallet(registro) = "0" Then
            Else
                Exit Sub
            End If
        Next


        ' The source file is overwritten with the uploaded rows, generated CodWallet included. It
        ' is renamed only if that write succeeded; a failed write is reported instead of success.
        If EscribirDatosCSV(Txt_RutaData.Text, DatosWallet.Tables(0)) Then
            RenombraArchivoCSV(Txt_RutaData.Text)
        Else
            MsgBox("Error al escribir el archivo: las wallets se cargaron, pero no se pudieron guardar sus códigos en el archivo", vbCritical)
            Exit Sub
        End If

        LimpiarControles()
        Call FrmMensaje_SoloAceptar.Show("Wallets Cargadas Correctamente", "Información del Sistema")
    End Sub

    ''' <summary>
    ''' Overwrites the file with the rows of Dt, minus the two date columns, as ';'-joined lines
    ''' under a header of the remaining column names. For the Wallet table the header is
    ''' CodWallet;GrpWallet;Moneda;Saldo;SaldoUsd;CodCliente;RazonSocial;Direccion;Telefono1;Correo.
    ''' Values are written by ToString under the current culture. Any exception returns False, and
    ''' the file may then be partly written.
    ''' </summary>
    Public Function EscribirDatosCSV(ByVal rutaArchivo As String, ByVal Dt As DataTable) As Boolean
        Try
            Dim dt2 As DataTable
            dt2 = New DataTable()
            'Removemos ciertas columnas para el archivo de salida ya que no serán usadas nunca más.
            dt2 = Dt.Copy
            dt2.Columns.Remove(dt2.Columns("FechaActivacion"))
            dt2.Columns.Remove(dt2.Columns("FechaVencimiento"))

            Using writer As New StreamWriter(rutaArchivo)
                ' Escribir los encabezados
                Dim encabezados As String = String.Join(";", dt2.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName))
                writer.WriteLine(encabezados)

                ' Escribir los datos
                For Each row As DataRow In dt2.Rows
                    Dim lineaCSV As String = String.Join(";", row.ItemArray)
                    writer.WriteLine(lineaCSV)
                Next
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Renames the processed file by adding "-Procesado" before its extension. A failed move is
    ''' only reported in a message box, and the function still returns True. False comes only from
    ''' an exception raised outside the move.
    ''' </summary>
    Public Function RenombraArchivoCSV(ByVal rutaArchivo As String) As Boolean
        Try
            Dim NombretmpArchivo As String = rutaArchivo
            Dim NombreNewArchivo As String = rutaArchivo
            ' EndsWith is case-sensitive here, so only a lower-case ".csv" takes this branch;
            ' every other name goes through the ".txt" replacement.
            If rutaArchivo.EndsWith(".csv") Then
                ' Replace works on the upper-cased file name and swaps every ".CSV" in it. For example,
                ' "carga.csv" becomes "CARGA-Procesado.csv".
                NombreNewArchivo = IO.Path.Combine(IO.Path.GetDirectoryName(rutaArchivo), Replace(UCase(IO.Path.GetFileName(rutaArchivo)), UCase(".csv"), "-Procesado.csv"))
            Else
                NombreNewArchivo = IO.Path.Combine(IO.Path.GetDirectoryName(rutaArchivo), Replace(UCase(IO.Path.GetFileName(rutaArchivo)), UCase(".txt"), "-Procesado.txt"))
            End If


            'Renombramos el archivo para que no siga disponible
            Try
                File.Move(NombretmpArchivo, NombreNewArchivo)
            Catch ex As Exception
                MsgBox("Error al renombrar el archivo: " & ex.Message)
            End Try

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Every 300 ms alternates the path box between yellow and white until Timer2 stops it.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If flag Then
            Txt_RutaData.BackColor = Color.FromArgb(254, 240, 158)
            flag = False
        Else
            Txt_RutaData.BackColor = Color.White
            flag = True
        End If
    End Sub

    ''' <summary>
    ''' Ends the blink after 2.5 seconds. It stops all three timers and resets whichever control was
    ''' left yellow, so the blink never ends on the highlight color.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer1.Stop()
        Timer2.Stop()
        Timer3.Stop()

        If Txt_RutaData.BackColor = Color.FromArgb(254, 240, 158) Then
            Txt_RutaData.BackColor = Color.White
        End If

        If Btn_LeerData.BackColor = Color.FromArgb(254, 240, 158) Then
            Btn_LeerData.BackColor = Color.FromArgb(140, 177, 218)
        End If
    End Sub

    ''' <summary>
    ''' Same alternation as Timer1_Tick, applied to Btn_LeerData and switching between yellow and
    ''' its normal blue.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        If flag Then
            Btn_LeerData.BackColor = Color.FromArgb(254, 240, 158)
            flag = False
        Else
            Btn_LeerData.BackColor = Color.FromArgb(140, 177, 218)
            flag = True
        End If
    End Sub

    ''' <summary>
    ''' Writes a header-only template with the seven columns that LeerDataCrear and ValidarDatos
    ''' read by name. CodWallet and Moneda are left out, since LeerDataCrear adds them and the
    ''' currency comes from the wallet group.
    ''' </summary>
    Private Sub Btn_ExportarPlantilla_Click(sender As Object, e As EventArgs) Handles Btn_ExportarPlantilla.Click
        Dim datosCSV As New Text.StringBuilder
        datosCSV.AppendLine("GrpWallet;Saldo;CodCliente;Nombre;Direccion;Telefono1;Correo")

        Dim dlgGuardar As New SaveFileDialog
        dlgGuardar.Filter = "Archivos CSV (*.csv)|*.csv|Archivos de Texto (*.txt)|*.txt"
        dlgGuardar.Title = "Guardar archivo"
        dlgGuardar.FileName = "PlantillaCreacionWallets.csv"

        If dlgGuardar.ShowDialog() = DialogResult.OK Then
            Try
                ' StreamWriter overwrites any existing file at the chosen path.
                Using writer As New StreamWriter(dlgGuardar.FileName)
                    writer.Write(datosCSV.ToString)
                End Using
            Catch ex As Exception
                MessageBox.Show("Error al crear el archivo: " & ex.Message)
            End Try
        End If
    End Sub
End Class
