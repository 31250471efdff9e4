' Bulk-activates or deactivates wallets from a semicolon-delimited CSV or TXT template with a
' CodWallet and an Activa column. LeerDataCrear parses the file into DatosPlantilla and normalizes
' it. ValidarDatos then checks every row against the web service and copies wallet and client data
' into the "Wallet" table of DatosWallet, which the grid shows. Btn_uploadPOS becomes usable only
' after a read passes; it sends each row's status to the service and renames the source file. The
' form can also export a blank or prefilled template, and Timer1/Timer2/Timer3 share the flag
' field to blink controls.
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Public Class Frm_ActivacionMasivaWallet
    ''' <summary>
    ''' Holds a single table, "Wallet", whose schema is built in Load. Upload reads it as Tables(0),
    ''' so no other table may be added to this DataSet before it.
    ''' </summary>
    Dim DatosWallet As New System.Data.DataSet()
    ''' <summary>
    ''' Replaced on every read by the DataSet that CargarDatosDesdeCSV returns. Its single table's
    ''' columns are named after the file's header line.
    ''' </summary>
    Dim DatosPlantilla As New System.Data.DataSet()
    Dim DatosCliente As New System.Data.DataSet()
    ''' <summary>
    ''' Public so the selector form can fill it. The export reads Tables(0) and expects CodWallet
    ''' and Bloqueado columns.
    ''' </summary>
    Public DatosPlantillaExportacion As New System.Data.DataSet()
    ''' <summary>
    ''' Blink phase shared by Timer1 and Timer3; each tick paints according to it and then inverts
    ''' it.
    ''' </summary>
    Dim flag As Boolean
    Dim Upload As Boolean
    Dim Actualiza As String
    Dim Loaded As Boolean = False


    ''' <summary>
    ''' Anchored pattern: one character from the class, a hyphen, then 1 to 12 digits. For example,
    ''' "V-12345678" matches, and "V-12345678X" does not.
    ''' </summary>
    Dim RegulaExpCedulaVenezolana As String = "^([V|J|G|E])-\d{1,12}$"
    Dim regex As New Regex(RegulaExpCedulaVenezolana)
    ''' <summary>
    ''' Builds the Wallet schema once per form instance. The column names must match the ones
    ''' ValidarDatos writes and DarFormato references.
    ''' </summary>
    Private Sub Frm_AsistenteData_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Loaded = True
        Txt_RutaData.BackColor = Color.White
        ' Upload stays disabled until LeerDataCrear completes a read that passes validation.
        Btn_uploadPOS.Enabled = False

        DatosWallet.Tables.Add("Wallet")
        DatosWallet.Tables("Wallet").Columns.Add("CodWallet", GetType(String))
        DatosWallet.Tables("Wallet").Columns.Add("GrpWallet", GetType(String))
        DatosWallet.Tables("Wallet").Columns.Add("Moneda", GetType(String))
        DatosWallet.Tables("Wallet").Columns.Add("Saldo", GetType(Decimal))
        DatosWallet.Tables("Wallet").Columns.Add("SaldoUsd", GetType(Decimal))
        DatosWallet.Tables("Wallet").Columns.Add("Activa", GetType(String))
        DatosWallet.Tables("Wallet").Columns.Add("FechaActivacion", GetType(DateTime))
        DatosWallet.Tables("Wallet").Columns.Add("FechaVencimiento", GetType(DateTime))
        DatosWallet.Tables("Wallet").Columns.Add("CodCliente", GetType(String))
        DatosWallet.Tables("Wallet").Columns.Add("RazonSocial", GetType(String))
        DatosWallet.Tables("Wallet").Columns.Add("Direccion", GetType(String))
        DatosWallet.Tables("Wallet").Columns.Add("Telefono1", GetType(String))
        DatosWallet.Tables("Wallet").Columns.Add("Correo", GetType(String))


        ' The table is bound before formatting because the grid generates its columns from the
        ' bound table, and DarFormato looks them up by name.
        grd_Datos.DataSource = DatosWallet.Tables("Wallet")
        Globales.FormatearGrid(grd_Datos)
        DarFormato()
    End Sub

    ''' <summary>
    ''' Only Timer1 is stopped here. The chosen path goes into the textbox, but LeerDataCrear reads
    ''' OpenFileDialog1.FileName, so both must stay in step.
    ''' </summary>
    Private Sub Btn_BuscArchivo_Click(sender As Object, e As EventArgs) Handles Btn_BuscArchivo.Click


        Txt_RutaData.BackColor = Color.White
        Timer1.Stop()

        With OpenFileDialog1
            .Title = "Seleccionar archivo CSV o TXT"
            .Filter = "Archivos CSV (*.csv)|*.csv|Archivos de Texto (*.txt)|*.txt|Todos los archivos (*.*)|*.*"
            .Multiselect = False
        End With

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then 'Solo si el usuario presiona OK
            Txt_RutaData.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Unbinds the grid, so it stays empty until the next successful read rebinds it. DataSet.Clear
    ''' removes rows but keeps tables, so the Wallet schema survives.
    ''' </summary>
    Private Sub LimpiarControles()

        Txt_RutaData.Text = ""
        grd_Datos.DataSource = Nothing
        Btn_LeerData.Enabled = True
        Btn_BuscArchivo.Enabled = True

        DatosPlantilla.Clear()
        DatosWallet.Clear()

        Txt_RutaData.BackColor = Color.White
        ' Cleared because LeerDataCrear takes the path from the dialog, not from the textbox.
        OpenFileDialog1.FileName = ""
        Btn_uploadPOS.Enabled = False
        Timer1.Stop()
        Timer2.Stop()
        Timer3.Stop()
    End Sub


    ''' <summary>
    ''' Unlike LimpiarControles, this keeps the path text and rebinds the empty Wallet table. The
    ''' grid then shows its headers and the same file can be read again.
    ''' </summary>
    Private Sub ReiniciarCarga()

        grd_Datos.DataSource = Nothing


        Btn_LeerData.Enabled = True
        Btn_BuscArchivo.Enabled = True

        DatosPlantilla.Clear()
        DatosWallet.Clear()
        grd_Datos.DataSource = DatosWallet.Tables("Wallet")
        Globales.FormatearGrid(grd_Datos)
        DarFormato()

        Txt_RutaData.BackColor = Color.White
        Btn_uploadPOS.Enabled = False

        Timer1.Stop()
        Timer2.Stop()
        Timer3.Stop()
    End Sub

    ''' <summary>
    ''' Flow: check the path and extension, parse, normalize, and run ValidarDatos, which fills
    ''' DatosWallet. On success it binds the grid, locks the read controls and enables upload. Any
    ''' exception is shown and everything is reset through ReiniciarCarga.
    ''' </summary>
    Private Sub LeerDataCrear()


        Actualiza = "1"

        Try
            ' With an empty path, Timer1 blinks the textbox every 300 ms and Timer2 stops it after
            ' 2500 ms, which gives roughly eight colour toggles.
            If Me.Txt_RutaData.TextLength = 0 Then
                flag = False
                Timer1.Interval = 300
                Timer1.Start()
                Timer2.Interval = 2500
                Timer2.Start()
                Me.Txt_RutaData.BackColor = Color.FromArgb(254, 240, 158)

                FrmMensaje_SoloAceptar.Show("Debe seleccionar la Plantilla de Datos", "Información del Sistema")
            Else
                Globales.Show_Progress("Leyendo plantilla de datos", 10)

                ' An empty dialog path throws here, and the outer Catch turns that into a message
                ' and a reset.
                Dim rutaArchivo As String = OpenFileDialog1.FileName

                If String.IsNullOrEmpty(rutaArchivo) Then
                    Throw New ArgumentNullException()
                End If

                Dim extension As String = Path.GetExtension(rutaArchivo).ToLowerInvariant()

                ' The extension is lower-cased first, so a file ending in ".CSV" is accepted.
                If Not (extension = ".csv" Or extension = ".txt") Then
                    Throw New ArgumentException("La extensión " & extension & " del archivo no está permitida.")
                End If

                ' If the header line has no column named exactly CodWallet or Activa, the Item
                ' lookups below throw, and the outer Catch handles it.
                DatosPlantilla = CargarDatosDesdeCSV(rutaArchivo, "Wallet")
                Dim Valid As String

                If DatosPlantilla.Tables.Count > 0 Then
                    If DatosPlantilla.Tables(0).Rows.Count > 0 Then
                        For i = 0 To DatosPlantilla.Tables(0).Rows.Count - 1
                            ' A data line with fewer fields than the header leaves the missing
                            ' cells DBNull. For example, the line "W001" under "CodWallet;Activa"
                            ' gets Activa = "SI" from this loop.
                            If IsDBNull(DatosPlantilla.Tables(0).Rows(i).Item("CodWallet")) Then
                                DatosPlantilla.Tables(0).Rows(i).Item("CodWallet") = ""
                            End If
                            If IsDBNull(DatosPlantilla.Tables(0).Rows(i).Item("Activa")) Then
                                DatosPlantilla.Tables(0).Rows(i).Item("Activa") = "SI"
                            Else
                                ' Activa is only trimmed, not upper-cased, so "si" survives here
                                ' and is accepted case-insensitively later.
                                DatosPlantilla.Tables(0).Rows(i).Item("Activa") = Trim(DatosPlantilla.Tables(0).Rows(i).Item("Activa"))
                            End If

                        Next
                    Else
                        ' Reached for a file that has only a header line, or no lines at all,
                        ' because parsing still returns one table.
                        Throw New ArgumentException("Error al cargar plantilla." & "El archivo no tine registros para cargar")
                    End If
                Else
                    Throw New ArgumentException("Error al cargar plantilla, No se pudo crear la estructura de Datos")
                End If

                '--------------------------------------

                Valid = ValidarDatos()

                ' ValidarDatos returns "0" on success or an error text. It adds rows as it goes,
                ' so rows from lines before the failing one must be cleared here.
                If Valid <> "0" Then
                    DatosWallet.Clear()
                    Try
                        ' The splash close is wrapped so that a failure there cannot stop the
                        ' message and the reset.
                        Globales.CerrarSplashRobusto()
                    Catch ex As Exception
                    End Try

                    FrmMensaje_SoloAceptar.Show(Valid, "Información del Sistema")
                    ReiniciarCarga()

                    Exit Sub
                End If


                ' AllowUserToAddRows is off so the grid's row count equals the data rows, which
                ' the upload handler's empty check relies on.
                grd_Datos.DataSource = DatosWallet.Tables("Wallet")
                grd_Datos.AllowUserToAddRows = False
                Globales.FormatearGrid(grd_Datos)
                DarFormato()

                ' Locking read and browse keeps DatosWallet unchanged until the upload runs or
                ' Cancelar re-enables them.
                Btn_LeerData.Enabled = False
                Btn_BuscArchivo.Enabled = False

                Try
                    Globales.CerrarSplashRobusto()
                Catch ex As Exception
                End Try

                Btn_uploadPOS.Enabled = True
            End If
        Catch ex As Exception

            Try
                Globales.CerrarSplashRobusto()
            Catch
            End Try

            ' The splash is closed both before and after the message box, so a splash that
            ' reappears does not stay over the form.
            MessageBox.Show(ex.Message)
            Try
                Globales.CerrarSplashRobusto()
            Catch
            End Try
            ReiniciarCarga()
        End Try

    End Sub
    ''' <summary>
    ''' Hides every column, then shows only the listed ones. Moneda and the two dates stay hidden
    ''' but still get headers and formats. If the grid is unbound, Columns(name) is Nothing and the
    ''' exception is swallowed.
    ''' </summary>
    Private Sub DarFormato()

        Try
            For K As Integer = 0 To grd_Datos.ColumnCount - 1
                grd_Datos.Columns(K).Visible = False
            Next

            grd_Datos.Columns("CodWallet").Visible = True
            grd_Datos.Columns("GrpWallet").Visible = True
            grd_Datos.Columns("Activa").Visible = True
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
            grd_Datos.Columns("CodCliente").HeaderText = "Cod. Cliente Asignado"

            grd_Datos.Columns("GrpWallet").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            grd_Datos.Columns("Saldo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            grd_Datos.Columns("FechaActivacion").DefaultCellStyle.Format = "d"
            grd_Datos.Columns("FechaVencimiento").DefaultCellStyle.Format = "d"

            ' Saldo is shown as currency with two decimals in the Globales.VenezuelaFormat
            ' culture. SaldoUsd uses en-US, so 12.5 displays as "$12.50".
            grd_Datos.Columns("Saldo").DefaultCellStyle.FormatProvider = Globales.VenezuelaFormat
            grd_Datos.Columns("Saldo").DefaultCellStyle.Format = "C2"

            grd_Datos.Columns("SaldoUsd").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("en-US")
            grd_Datos.Columns("SaldoUsd").DefaultCellStyle.Format = "C2"

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Splits each line on ';' with no quoting, so a value that contains ';' shifts later fields.
    ''' Duplicate header names make Columns.Add throw. A line with more fields than the header makes
    ''' Rows.Add throw. All columns are untyped strings.
    ''' </summary>
    Public Function CargarDatosDesdeCSV(rutaArchivo As String, NomTabla As String) As DataSet
        Dim dataSet As New DataSet()
        Dim dataTable As New DataTable()
        Dim esPrimeraFila As Boolean = True


        Using reader As New StreamReader(rutaArchivo)
            While Not reader.EndOfStream
                Dim linea As String = reader.ReadLine()
                ' A blank line splits into a single empty string, which yields a row with an empty
                ' first cell and DBNull elsewhere.
                Dim valores As String() = linea.Split(";"c) ' Usamos punto y coma (;) como delimitador

                If esPrimeraFila Then
                    ' Se asume que la primera fila contiene los nombres de las columnas
                    For Each nombre As String In valores
                        dataTable.Columns.Add(nombre)
                    Next
                    esPrimeraFila = False
                Else
                    ' Agregar una fila de datos al DataTable
                    dataTable.Rows.Add(valores)
                End If
            End While
        End Using

        dataTable.TableName = NomTabla
        dataSet.Tables.Add(dataTable)
        Return dataSet
    End Function

    ''' <summary>
    ''' Returns "0" on success and "1" on failure, which the upload loop checks. The second argument
    ''' is True whenever the trimmed, upper-cased Activa is not "SI"; for example, "no" sends True.
    ''' </summary>
    Private Function GuardarWallet(ByRef DrWallet As DataRow) As String
        Try


            Dim resultado As String = Globales.Ws.UpdateEstatusWallet(
                                               DrWallet("CodWallet"),
                                               Not (UCase(Trim(DrWallet("Activa"))) = "SI"))

            ' Any service reply other than "0" is shown and treated as failure.
            If resultado <> "0" Then
                MsgBox($"Error actualizando Wallet: {resultado}", MsgBoxStyle.Critical)
                Return "1"
            End If


            Return "0"
        Catch ex As Exception
            MsgBox($"Error en Funcion Guardar: {ex.Message}")
            Return "1"
        End Try
    End Function
    Private Sub Btn_LeerData_Click(sender As Object, e As EventArgs) Handles Btn_LeerData.Click
        LeerDataCrear()
    End Sub

    ''' <summary>
    ''' Kills every process named "splash", whichever started it. Errors are ignored so the form
    ''' still closes.
    ''' </summary>
    Private Sub Frm_AsistenteData_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Obtiene todos los procesos con el nombre "splash"
            Dim procesos() As Process = Process.GetProcessesByName("splash")

            ' Recorre cada proceso encontrado y lo mata
            For Each proceso As Process In procesos
                proceso.Kill()
            Next
        Catch exc     As Exception
            'Nada
        End Try
    End Sub


    ''' <summary>
    ''' Stops at the first failing row and returns its message. Each row costs up to three service
    ''' calls: an existence check, a wallet select, and a client lookup by the wallet's CodCliente.
    ''' </summary>
    Private Function ValidarDatos() As String

        'Valida que se haya indicado la ruta de los datos a cargar

        If Me.Txt_RutaData.TextLength = 0 Then
            flag = False
            Timer1.Interval = 300
            Timer1.Start()
            Timer2.Interval = 2500
            Timer2.Start()
            Me.Txt_RutaData.BackColor = Color.FromArgb(254, 240, 158)
            Upload = True
            Return "Debe seleccionar la Plantilla de Datos para su lectura"
        End If

        If DatosPlantilla.Tables.Count <= 0 Then
            Return "No existen registros cargados"
        End If

        For Each DrDato As DataRow In DatosPlantilla.Tables(0).Rows

            '-----------VALIDACION FORMATO-------------
            If IsDBNull(DrDato("CodWallet")) Then
                Return "No se ha ingresado un Codigo de Wallet"
            End If

            Try
                If Len(Trim(DrDato("CodWallet"))) = 0 Then
                    Return "No se ha ingresado un Codigo de Wallet"
                Else
                    'VERIFY WALLET
                    If Not Globales.Ws.GetWalletVerifyExists(DrDato("CodWallet")) Then
                        Return $"La Wallet ""{DrDato("CodWallet")}"" no se encuentra registrada"
                    End If
                End If
            Catch ex As Exception
                Return ex.Message()
            End Try

            '======================================================

            If IsDBNull(DrDato("Activa")) Then
                Return "No se ha ingresado un Estado de acividad para la Wallet"
            End If

            Try
                If Len(Trim(DrDato("Activa").ToString)) = 0 Then 'Estado de Actividad Vacio.
                    Return "No se ha ingresado un Estado de acividad para la Wallet"
                Else ' Estado de Actividad Invalido
                    ' Accepts only SI or NO after trimming, in any case; for example, " no "
                    ' passes.
                    If Not (UCase(Trim(DrDato("Activa").ToString)) = "NO" Or UCase(Trim(DrDato("Activa").ToString)) = "SI") Then
                        Return "No se ha ingresado un Estado de acividad válido para la Wallet"
                    End If
                End If
            Catch ex As Exception
                Return "No se ha ingresado un Estado de acividad para la Wallet"
            End Try

            '======================================================


            Dim dsWallet As New DataSet
            ' A second lookup is made even after the existence check, because the wallet's group,
            ' currency, balances, dates and client come from this result.
            dsWallet = Globales.Ws.GetWalletSelect(DrDato("CodWallet"))

            If (dsWallet.Tables(0).Rows.Count <= 0) Then
                Return $"La Wallet ""{DrDato("CodWallet")}"" no se encuentra registrada"
            End If


            'OBTENER DATOS DE Cliente
            Dim dsCliente As New DataSet
            ' The client is found through the wallet's own CodCliente, trimmed. If no client row
            ' comes back, the client columns stay DBNull and the row is still added.
            dsCliente = Globales.Ws.GetClienteSelectRif(Trim(dsWallet.Tables(0).Rows(0)("CodCliente"))) ' traigo los datos del cliente y lo inserto en su correspondiente data set.


            Dim DrWallet As DataRow
            DrWallet = DatosWallet.Tables("Wallet").NewRow()
            DrWallet("CodWallet") = DrDato("CodWallet")
            DrWallet("Activa") = DrDato("Activa")
            DrWallet("GrpWallet") = dsWallet.Tables(0).Rows(0)("GrpWallet")
            DrWallet("Moneda") = dsWallet.Tables(0).Rows(0)("Moneda")
            ' For USD wallets, Saldo = SaldoUsd × TasaUsd; for example, 10 × 36.5 = 365. Otherwise
            ' the service's Saldo is used as is.
            DrWallet("Saldo") = If(dsWallet.Tables(0).Rows(0)("Moneda").ToString.ToUpper = "USD",
                                    CDec(dsWallet.Tables(0).Rows(0)("SaldoUsd")) * Globales.ConfigPOS.TasaCambio.TasaUsd,
                                    CDec(dsWallet.Tables(0).Rows(0)("Saldo")))
            ' For non-USD wallets, SaldoUsd = Saldo / TasaUsd; for example, 730 / 36.5 = 20. A
            ' rate of zero throws DivideByZeroException, which reaches LeerDataCrear's Catch.
            DrWallet("SaldoUsd") = If(dsWallet.Tables(0).Rows(0)("Moneda").ToString.ToUpper = "USD",
                                    CDec(dsWallet.Tables(0).Rows(0)("SaldoUsd")),
                                    CDec(dsWallet.Tables(0).Rows(0)("Saldo")) / Globales.ConfigPOS.TasaCambio.TasaUsd)
            ' CDate on a DBNull date throws InvalidCastException, which propagates to the caller's
            ' Catch.
            DrWallet("FechaActivacion") = CDate(dsWallet.Tables(0).Rows(0)("FechaActivacion"))
            DrWallet("FechaVencimiento") = CDate(dsWallet.Tables(0).Rows(0)("FechaVencimiento"))
            DrWallet("CodCliente") = dsWallet.Tables(0).Rows(0)("CodCliente")
            If dsCliente.Tables.Count > 0 Then
                If dsCliente.Tables(0).Rows.Count > 0 Then
                    DrWallet("RazonSocial") = dsCliente.Tables(0).Rows(0)("NomCliente")
                    DrWallet("Direccion") = dsCliente.Tables(0).Rows(0)("Direccion")
                    DrWallet("Telefono1") = dsCliente.Tables(0).Rows(0)("Telefono")
                    DrWallet("Correo") = dsCliente.Tables(0).Rows(0)("CorreoElectronico")
                End If
            End If
            DatosWallet.Tables("Wallet").Rows.Add(DrWallet)
        Next


        Return "0"
    End Function

    ''' <summary>
    ''' Updates wallets one by one and stops at the first failure. Wallets already sent stay
    ''' updated, while the file is not renamed and the controls are not cleared, so pressing again
    ''' resends them.
    ''' </summary>
    Private Sub Btn_uploadPOS_Click(sender As Object, e As EventArgs) Handles Btn_uploadPOS.Click


        If grd_Datos.Rows.Count <= 0 Then

            MsgBox("No existen registros para cargar")
            Exit Sub
        End If

        ' Tables(0) is the Wallet table, the only one in DatosWallet.
        For Each DrWallet As DataRow In DatosWallet.Tables(0).Rows
            Dim res As String = GuardarWallet(DrWallet)
            If res <> "0" Then
                Exit Sub
            End If
        Next



        ' Renaming uses the textbox path, which at this point matches the file that was read,
        ' because browsing is locked after a successful read.
        RenombraArchivoCSV(Txt_RutaData.Text)
        LimpiarControles()

        FrmMensaje_SoloAceptar.Show("Archivo procesado Correctamente", "Información del Sistema")


    End Sub

    ''' <summary>
    ''' Writes a header of column names and one line per row, all joined with ';' and with no
    ''' quoting. DBNull cells become empty fields. An existing file is overwritten, and any
    ''' exception returns False.
    ''' </summary>
    Public Function EscribirDatosCSV(rutaArchivo As String, Dt As DataTable) As Boolean
        Try
            Using writer As New StreamWriter(rutaArchivo)
                Dim encabezado As String = String.Join(";", Dt.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
                writer.WriteLine(encabezado)

                For Each fila As DataRow In Dt.Rows
                    Dim dato As String = String.Join(";", fila.ItemArray)
                    writer.WriteLine(dato)
                Next
                'Cerrar archivo
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' The file name is upper-cased before the suffix is inserted. For example,
    ''' "C:\datos\lote.csv" becomes "C:\datos\LOTE-Procesado.csv". A failed move is shown to the
    ''' user but still returns True.
    ''' </summary>
    Public Function RenombraArchivoCSV(rutaArchivo As String) As Boolean
        Try
            Dim nuevoNombreArchivo As String = rutaArchivo
            Dim rutaNuevoArchivo As String = rutaArchivo
            If rutaArchivo.EndsWith(".csv") Then
                rutaNuevoArchivo = IO.Path.Combine(IO.Path.GetDirectoryName(rutaArchivo), Replace(UCase(IO.Path.GetFileName(rutaArchivo)), UCase(".csv"), "-Procesado.csv"))
            Else
                rutaNuevoArchivo = IO.Path.Combine(IO.Path.GetDirectoryName(rutaArchivo), Replace(UCase(IO.Path.GetFileName(rutaArchivo)), UCase(".txt"), "-Procesado.txt"))
            End If

            Try
                ' Moves from the original path. If the target name already exists, File.Move
                ' throws; the error is shown here and the function still returns True.
                System.IO.File.Move(nuevoNombreArchivo, rutaNuevoArchivo)
            Catch ex As Exception
                MsgBox("Error al renombrar el archivo: " & ex.Message)
            End Try


            Return True
        Catch ex As Exception
            ' Reached only when building the new path fails, for example if the path is Nothing.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Toggles the textbox between highlight and white on each tick. Timer2 ends the blinking.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If flag Then
            Txt_RutaData.BackColor = Color.FromArgb(254, 240, 158)
            flag = Not flag
        Else
            Txt_RutaData.BackColor = Color.White
            flag = Not flag
        End If
    End Sub

    ''' <summary>
    ''' Stops all blink timers after one tick. It restores any control left on the highlight colour,
    ''' since the blink can stop on either phase.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer1.Stop()
        Timer2.Stop()
        Timer3.Stop()
        If Me.Txt_RutaData.BackColor = Color.FromArgb(254, 240, 158) Then _
            Me.Txt_RutaData.BackColor = Color.White
        If Me.Btn_LeerData.BackColor = Color.FromArgb(254, 240, 158) Then _
            Me.Btn_LeerData.BackColor = Color.FromArgb(140, 177, 218)
    End Sub

    ''' <summary>
    ''' Blinks the read button between highlight and its normal blue, using the same flag as Timer1.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        If flag Then
            Btn_LeerData.BackColor = Color.FromArgb(254, 240, 158)
            flag = Not flag
        Else
            Btn_LeerData.BackColor = Color.FromArgb(140, 177, 218)
            flag = Not flag
        End If
    End Sub

    ''' <summary>
    ''' The header "CodWallet;Activa" matches the columns LeerDataCrear requires, so an edited
    ''' export can be read back.
    ''' </summary>
    Private Sub Btn_ExportarPlantilla_Click(sender As Object, e As EventArgs) Handles Btn_ExportarPlantilla.Click
        Dim csvText As New System.Text.StringBuilder()


        ' Agregar Cabecera
        csvText.AppendLine("CodWallet;Activa")

        ' Cleared so that rows from an earlier export are not reused if the selector returns
        ' nothing.
        DatosPlantillaExportacion.Clear()
        If MsgBox("¿Desea exportar la plantilla con datos registrados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Frm_SelectorExportarPlantillaWallet.StartPosition = FormStartPosition.CenterScreen
            Frm_SelectorExportarPlantillaWallet.Caso = "ACTIVACION_MASIVA_WALLET"
            Frm_SelectorExportarPlantillaWallet.TopMost = True
            Frm_SelectorExportarPlantillaWallet.ShowDialog()

            If DatosPlantillaExportacion.Tables.Count > 0 Then
                If DatosPlantillaExportacion.Tables(0).Rows.Count > 0 Then
                    For Each DrWallet As DataRow In DatosPlantillaExportacion.Tables(0).Rows
                        ' Agregar Datos

                        csvText.AppendLine(String.Format("{0};{1}", DrWallet("CodWallet").ToString(), If(DrWallet("Bloqueado") = True, "NO", "SI")))

                    Next
                End If
            End If
        Else
            ' The blank template has two sample rows with empty codes. Read back unchanged, they
            ' fail validation for a missing wallet code.
            csvText.AppendLine(";SI")
            csvText.AppendLine(";NO")

        End If


        ' Mostrar diálogo para guardar el archivo
        Dim saveDialog As New SaveFileDialog()
        saveDialog.Filter = "Archivos CSV (*.csv)|*.csv|Archivos de Texto (*.txt)|*.txt"
        saveDialog.Title = "Guardar archivo"
        saveDialog.FileName = "PlantillaActivacionWallets.csv"

        If saveDialog.ShowDialog() = DialogResult.OK Then
            ' Guardar el archivo CSV
            Try
                ' The StreamWriter overwrites an existing file. A write error is shown, and
                ' nothing else changes.
                Using writer As New StreamWriter(saveDialog.FileName)
                    writer.Write(csvText.ToString())
                End Using
            Catch ex As Exception
                MessageBox.Show("Error al crear el archivo: " & ex.Message)
            End Try
        End If
    End Sub
End Class
