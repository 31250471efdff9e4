' Loads a semicolon-separated file of wallet recharges, checks each line against wallet, client
' and wallet-group records obtained through Ws, shows the accepted lines in grd_Datos and then
' posts each recharge. LeerDataCrear reads the file into DatosPlantilla, ValidarDatos turns each
' plantilla row into a DatosWallet row with amounts in both local currency and USD, and
' Btn_uploadPOS_Click sends the rows of DatosWallet one by one through GuardarWallet. After the
' posting loop completes, the file is overwritten with the validated table and renamed with a
' "-Procesado" suffix. Btn_ExportarPlantilla_Click writes an empty or prefilled template in the
' same format that CargarDatosDesdeCSV reads.
Imports System.IO
Imports System.Text.RegularExpressions

Public Class Frm_RecargaMasivaWallet
    ''' <summary>
    ''' Validated rows, one per file line that passed ValidarDatos, and the grid's data source; its
    ''' table schema is built once in the Load handler and only its rows are cleared afterwards.
    ''' </summary>
    Dim DatosWallet As New DataSet
    ''' <summary>
    ''' Raw rows read from the chosen file by CargarDatosDesdeCSV; replaced on each read, with every
    ''' column typed as String.
    ''' </summary>
    Dim DatosPlantilla As New DataSet
    Dim DatosCliente As New DataSet
    ''' <summary>
    ''' Shared so that Frm_SelectorExportarPlantillaWallet can hand back rows;
    ''' Btn_ExportarPlantilla_Click clears it before opening that form and reads its first table
    ''' afterwards.
    ''' </summary>
    Public Shared DatosPlantillaExportacion As New DataSet
    ''' <summary>
    ''' Blink toggle read and flipped by Timer1_Tick and Timer3_Tick; it is set to False before
    ''' blinking starts, so the first tick turns the already highlighted textbox white.
    ''' </summary>
    Dim flag As Boolean
    Dim Upload As Boolean
    Dim Actualiza As String
    Dim Loaded As Boolean = False
    Dim RegulaExpCedulaVenezolana As String = "^([V|J|G|E])-\d{1,12}$"
    Dim regex As New Regex(RegulaExpCedulaVenezolana)

    Private Sub Frm_AsistenteData_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Loaded = True
        Txt_RutaData.BackColor = Color.White
        Btn_uploadPOS.Enabled = False

        ' The table's schema is created only here; LimpiarControles and ReiniciarCarga call
        ' DataSet.Clear, which removes rows but keeps this table and its columns, so the grid can
        ' be rebound to the same table and DarFormato can find its columns by these names.
        DatosWallet.Tables.Add("Wallet")
        DatosWallet.Tables("Wallet").Columns.Add("CodWallet", GetType(String))
        DatosWallet.Tables("Wallet").Columns.Add("GrpWallet", GetType(String))
        DatosWallet.Tables("Wallet").Columns.Add("Moneda", GetType(String))
        DatosWallet.Tables("Wallet").Columns.Add("Saldo", GetType(Decimal))
        DatosWallet.Tables("Wallet").Columns.Add("SaldoUsd", GetType(Decimal))
        DatosWallet.Tables("Wallet").Columns.Add("MontoRecarga", GetType(Decimal))
        DatosWallet.Tables("Wallet").Columns.Add("MontoRecargaUsd", GetType(Decimal))
        DatosWallet.Tables("Wallet").Columns.Add("Comentario", GetType(String))
        DatosWallet.Tables("Wallet").Columns.Add("FechaActivacion", GetType(Date))
        DatosWallet.Tables("Wallet").Columns.Add("FechaVencimiento", GetType(Date))
        DatosWallet.Tables("Wallet").Columns.Add("CodCliente", GetType(String))
        DatosWallet.Tables("Wallet").Columns.Add("RazonSocial", GetType(String))
        DatosWallet.Tables("Wallet").Columns.Add("Direccion", GetType(String))
        DatosWallet.Tables("Wallet").Columns.Add("Telefono1", GetType(String))
        DatosWallet.Tables("Wallet").Columns.Add("Correo", GetType(String))

        grd_Datos.DataSource = DatosWallet.Tables("Wallet")
        Globales.FormatearGrid(grd_Datos)
        DarFormato()
    End Sub

    Private Sub Btn_BuscArchivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_BuscArchivo.Click
        Txt_RutaData.BackColor = Color.White
        ' Stops a textbox blink left from an earlier empty-path warning; Timer2, if still running,
        ' resets the colours when it fires.
        Timer1.Stop()
        With OpenFileDialog1
            .Title = "Seleccionar archivo CSV o TXT"
            .Filter = "Archivos CSV (*.csv)|*.csv|Archivos de Texto (*.txt)|*.txt|Todos los archivos (*.*)|*.*"
            .Multiselect = False
        End With
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The textbox only shows the path; LeerDataCrear reads from OpenFileDialog1.FileName
            ' and uses the textbox only to check that a file was chosen.
            Txt_RutaData.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Btn_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub


    ''' <summary>
    ''' Full reset: unlike ReiniciarCarga it also empties the path textbox and
    ''' OpenFileDialog1.FileName, so a new file must be chosen before reading again.
    ''' </summary>
    Private Sub LimpiarControles()
        Txt_RutaData.Text = ""
        grd_Datos.DataSource = Nothing
        Btn_LeerData.Enabled = True
        Btn_BuscArchivo.Enabled = True
        DatosPlantilla.Clear()
        DatosWallet.Clear()
        grd_Datos.DataSource = DatosWallet.Tables("Wallet")
        Globales.FormatearGrid(grd_Datos)
        DarFormato()
        Txt_RutaData.BackColor = Color.White
        OpenFileDialog1.FileName = ""
        Btn_uploadPOS.Enabled = False
        Timer1.Stop()
        Timer2.Stop()
        Timer3.Stop()

    End Sub

    ''' <summary>
    ''' Resets after a failed read or validation but keeps the chosen path and
    ''' OpenFileDialog1.FileName, so the user can correct the file and press read again without
    ''' browsing.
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
    ''' Reads the chosen file, normalises CodWallet and CodCliente, and hands over to ValidarDatos;
    ''' on success the grid shows DatosWallet and only posting is enabled, on failure the splash is
    ''' closed, the message shown and ReiniciarCarga restores the initial state. Exceptions raised
    ''' inside ValidarDatos outside its own Try blocks, such as a zero exchange rate or a wallet
    ''' query with no table, also end in this method's handler.
    ''' </summary>
    Private Sub LeerDataCrear()
        Actualiza = "1"
        Try

            ' With no path, the textbox is highlighted and Timer1 blinks it every 300 ms until
            ' Timer2 fires after 2500 ms and stops all three timers.
            If Txt_RutaData.TextLength = 0 Then
                flag = False
                Timer1.Interval = 300
                Timer1.Start()
                Timer2.Interval = 2500
                Timer2.Start()
                Txt_RutaData.BackColor = Color.FromArgb(254, 240, 158)
                FrmMensaje_SoloAceptar.Show("Debe seleccionar la Plantilla de Datos", "Información del Sistema")
            Else
                ' The splash opened here is closed by Globales.CerrarSplashRobusto on the success
                ' path, the validation-failure path and in the handler.
                Show_Progress("Leyendo plantilla de datos", 10)
                Dim rutaArchivo As String = OpenFileDialog1.FileName

                If String.IsNullOrEmpty(rutaArchivo) Then
                    Throw New ArgumentNullException()
                End If

                ' Lower-casing makes the check case-insensitive, so "LOTE.CSV" passes as well as
                ' "lote.csv".
                Dim extension As String = Path.GetExtension(rutaArchivo).ToLowerInvariant()

                If extension <> ".csv" And extension <> ".txt" Then
                    Throw New ArgumentException("La extensión " & extension & " del archivo no está permitida.")
                End If


                ' A header without a CodWallet or CodCliente column makes the loop below throw
                ' when it looks that column up, and the message goes to the handler at the end of
                ' this method.
                DatosPlantilla = CargarDatosDesdeCSV(rutaArchivo, "Wallet")


                If DatosPlantilla.Tables.Count > 0 Then
                    If DatosPlantilla.Tables(0).Rows.Count > 0 Then

                        ' Added when the header lacks it, so every loaded plantilla has this
                        ' column; it is left empty here.
                        If DatosPlantilla.Tables(0).Columns.Contains("NroReferencia") = False Then
                            DatosPlantilla.Tables(0).Columns.Add("NroReferencia", GetType(String))
                        End If


                        ' A line with fewer fields than the header leaves its last columns DBNull,
                        ' e.g. "W01;USD" under the five-column template leaves CodCliente DBNull;
                        ' these two columns become empty strings so ValidarDatos can apply Trim
                        ' and Len to them, and CodCliente is trimmed so the client lookup gets no
                        ' stray spaces.
                        For i = 0 To DatosPlantilla.Tables(0).Rows.Count - 1
                            If IsDBNull(DatosPlantilla.Tables(0).Rows(i).Item("CodWallet")) Then
                                DatosPlantilla.Tables(0).Rows(i).Item("CodWallet") = ""
                            End If

                            If IsDBNull(DatosPlantilla.Tables(0).Rows(i).Item("CodCliente")) Then
                                DatosPlantilla.Tables(0).Rows(i).Item("CodCliente") = ""
                            Else
                                DatosPlantilla.Tables(0).Rows(i).Item("CodCliente") = Trim(DatosPlantilla.Tables(0).Rows(i).Item("CodCliente"))
                            End If
                        Next
                    Else
                        Throw New ArgumentException("Error al cargar plantilla.El archivo no tine registros para cargar")
                    End If
                Else
                    Throw New ArgumentException("Error al cargar plantilla, No se pudo crear la estructura de Datos")
                End If

                ' ValidarDatos returns "0" when every row passed, otherwise the message for the
                ' first failing row.
                Dim res As String = ValidarDatos()

                If res <> "0" Then
                    ' Rows built for lines before the failing one are discarded, so a partly
                    ' validated file never reaches posting.
                    DatosWallet.Clear()
                    Try
                        Globales.CerrarSplashRobusto()
                    Catch ex As Exception

                    End Try

                    FrmMensaje_SoloAceptar.Show(res, "Información del Sistema")
                    ReiniciarCarga()
                Else
                    grd_Datos.DataSource = DatosWallet.Tables("Wallet")
                    grd_Datos.AllowUserToAddRows = False
                    Globales.FormatearGrid(grd_Datos)
                    DarFormato()
                    ' Read and browse are disabled so the validated data cannot be replaced until
                    ' LimpiarControles or ReiniciarCarga runs; posting is the only next step.
                    Btn_LeerData.Enabled = False
                    Btn_BuscArchivo.Enabled = False
                    Try
                        Globales.CerrarSplashRobusto()
                    Catch ex As Exception

                    End Try

                    Btn_uploadPOS.Enabled = True


                End If

            End If

        Catch ex As Exception
            ' CerrarSplashRobusto is called before and after the message box, each time with its
            ' own errors ignored, so a failure while closing the splash does not stop the message
            ' from being shown.
            Try
                Globales.CerrarSplashRobusto()
            Catch
            End Try

            MessageBox.Show(ex.Message)

            Try
                Globales.CerrarSplashRobusto()
            Catch
            End Try
            ReiniciarCarga()
        End Try

    End Sub
    ''' <summary>
    ''' Hides every grid column, then shows eight of them in a fixed order, with local-currency
    ''' amounts formatted by Globales.VenezuelaFormat and USD amounts by en-US, so 10 shows as
    ''' $10.00. Saldo and SaldoUsd stay hidden but are formatted anyway. Any error, such as a
    ''' missing column name, is ignored and leaves the grid partly formatted.
    ''' </summary>
    Private Sub DarFormato()
        Try
            For n = 0 To grd_Datos.ColumnCount - 1
                grd_Datos.Columns(n).Visible = False
            Next

            grd_Datos.Columns("CodWallet").Visible = True
            grd_Datos.Columns("GrpWallet").Visible = True
            grd_Datos.Columns("Moneda").Visible = True
            grd_Datos.Columns("MontoRecarga").Visible = True
            grd_Datos.Columns("MontoRecargaUsd").Visible = True
            grd_Datos.Columns("Comentario").Visible = True
            grd_Datos.Columns("CodCliente").Visible = True
            grd_Datos.Columns("RazonSocial").Visible = True

            grd_Datos.Columns("CodWallet").DisplayIndex = 0
            grd_Datos.Columns("GrpWallet").DisplayIndex = 1
            grd_Datos.Columns("Moneda").DisplayIndex = 2
            grd_Datos.Columns("CodCliente").DisplayIndex = 3
            grd_Datos.Columns("RazonSocial").DisplayIndex = 4
            grd_Datos.Columns("MontoRecarga").DisplayIndex = 5
            grd_Datos.Columns("MontoRecargaUsd").DisplayIndex = 6
            grd_Datos.Columns("Comentario").DisplayIndex = 7

            grd_Datos.Columns("CodWallet").HeaderText = "Cod. Wallet"
            grd_Datos.Columns("CodCliente").HeaderText = "Cod.Cliente"
            grd_Datos.Columns("RazonSocial").HeaderText = "RazonSocial"
            grd_Datos.Columns("Saldo").HeaderText = "Saldo"
            grd_Datos.Columns("SaldoUsd").HeaderText = "Saldo Usd"
            grd_Datos.Columns("MontoRecarga").HeaderText = "Monto Recarga"
            grd_Datos.Columns("MontoRecargaUsd").HeaderText = "Monto Recarga Usd"
            grd_Datos.Columns("Comentario").HeaderText = "Comentario"


            grd_Datos.Columns("CodWallet").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            grd_Datos.Columns("RazonSocial").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            grd_Datos.Columns("Comentario").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill


            grd_Datos.Columns("Saldo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            grd_Datos.Columns("SaldoUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            grd_Datos.Columns("MontoRecarga").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            grd_Datos.Columns("MontoRecargaUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            grd_Datos.Columns("Saldo").DefaultCellStyle.FormatProvider = Globales.VenezuelaFormat
            grd_Datos.Columns("Saldo").DefaultCellStyle.Format = "C2"
            grd_Datos.Columns("SaldoUsd").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("en-US")
            grd_Datos.Columns("SaldoUsd").DefaultCellStyle.Format = "C2"
            grd_Datos.Columns("MontoRecarga").DefaultCellStyle.FormatProvider = Globales.VenezuelaFormat
            grd_Datos.Columns("MontoRecarga").DefaultCellStyle.Format = "C2"
            grd_Datos.Columns("MontoRecargaUsd").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("en-US")
            grd_Datos.Columns("MontoRecargaUsd").DefaultCellStyle.Format = "C2"


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads a semicolon-separated file whose first line is the header; every column is a String
    ''' and fields are split on every ";" with no quoting, so a comment containing ";" shifts the
    ''' fields after it. A line with more fields than the header makes Rows.Add throw, a repeated
    ''' header name makes Columns.Add throw, and an empty file yields a table with no columns and no
    ''' rows.
    ''' </summary>
    Public Function CargarDatosDesdeCSV(ByVal rutaArchivo As String, ByVal NomTabla As String) As DataSet
        Dim ds As New DataSet()
        Dim dt As New DataTable()

        ' A file saved by a spreadsheet as CSV is in ANSI (Windows-1252), which is not valid UTF-8,
        ' so such a file is read as ANSI and its accented letters are kept. Any other file is read
        ' as UTF-8, and a file starting with a byte order mark by its mark.
        Dim Ansi As Boolean = System.Text.Encoding.UTF8.GetString(File.ReadAllBytes(rutaArchivo)).Contains(ChrW(&HFFFD))
        Using sr As New StreamReader(rutaArchivo, If(Ansi, System.Text.Encoding.GetEncoding(1252), System.Text.Encoding.UTF8))
            Dim esPrimeraLinea As Boolean = True
            While Not sr.EndOfStream
                ' A blank line splits into one empty field, so it becomes a row whose first column
                ' is "" and whose other columns are DBNull.
                Dim datosLinea() As String = sr.ReadLine().Split(";"c)

                If esPrimeraLinea Then
                    For Each columna As String In datosLinea
                        dt.Columns.Add(columna)
                    Next
                    esPrimeraLinea = False
                Else
                    dt.Rows.Add(datosLinea)
                End If
            End While
        End Using

        ' The returned DataSet holds this single table even when the file is empty, so callers
        ' test its row count rather than its table count.
        dt.TableName = NomTabla
        ds.Tables.Add(dt)

        Return ds
    End Function

    ''' <summary>
    ''' Posts one recharge through Ws.UpdateRecargaWallet and maps its outcome to "0" for success or
    ''' "1" for failure, showing any error here so the caller only checks the code. The amounts sent
    ''' are those from ValidarDatos, MontoRecarga in local currency and MontoRecargaUsd in USD, with
    ''' the expiry date taken from the wallet record and the current Usuario.
    ''' </summary>
    Private Function GuardarWallet(ByRef DrWallet As DataRow) As String
        Try
            Dim resultado As String = Ws.UpdateRecargaWallet(DrWallet("CodWallet"),
                                                             DrWallet("CodCliente"),
                                                             DrWallet("MontoRecarga"),
                                                             DrWallet("MontoRecargaUsd"),
                                                             DrWallet("FechaVencimiento"),
                                                             DrWallet("Comentario"),
                                                             Usuario)

            ' Any reply other than "0" is treated as an error text from the service and shown.
            If resultado <> "0" Then
                MsgBox(String.Format("Error recargando Wallet: {0}", resultado), MsgBoxStyle.Critical)
                Return "1"
            End If

            Return "0"

        Catch ex As Exception
            MsgBox(String.Format("Error en Funcion GuardarArticulo: {0}", ex.Message))
            Return "1"
        End Try
    End Function

    Private Sub Btn_LeerData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_LeerData.Click
        LeerDataCrear()
    End Sub

    ''' <summary>
    ''' Kills every running process named "splash" so a splash left open by a read does not outlive
    ''' the form; failures while listing or killing processes are ignored.
    ''' </summary>
    Private Sub Frm_AsistenteData_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            Dim prc As Process() = Process.GetProcessesByName("splash")
            For Each p As Process In prc
                p.Kill()
            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds one DatosWallet row per plantilla row, stopping at the first invalid row with its
    ''' message, then checks each wallet group's total against the group's balance; "0" means all
    ''' passed. Each row needs a non-empty wallet code known to Ws, a positive amount and, when a
    ''' client code is given, a known client. Rows built before a failure are left in DatosWallet
    ''' for the caller to clear.
    ''' </summary>
    Private Function ValidarDatos() As String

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


        If DatosWallet.Tables.Count > 0 Then
            For Each dr As DataRow In DatosPlantilla.Tables(0).Rows
                ' Stays empty when the row has no client code, so the client fields of the new row
                ' are left DBNull.
                Dim ClienteGift As DataSet = New DataSet

                If IsDBNull(dr("CodWallet")) Then
                    Return "No se ha ingresado una fecha para la de activación para la Wallet"
                End If

                'VAlidar codigo Wallet
                Try
                    ' Catches the "" that LeerDataCrear writes for a missing code, as well as
                    ' codes made only of spaces.
                    If Len(Trim(dr("CodWallet"))) = 0 Then
                        Return "No se ha ingresado un Codigo de Wallet"
                    End If

                    If Not Ws.GetWalletVerifyExists(dr("CodWallet")) Then
                        Return String.Format("La Gift Card ""{0}"" no se encuentra registrada", dr("CodWallet"))
                    End If

                Catch ex As Exception
                    Return ex.Message
                End Try

                'VEriflar cliente
                If IsDBNull(dr("CodCliente")) Then
                    Return "No se ha suminitrado un cliente"
                End If

                Try
                    ' An empty client code is accepted and skips the lookup; only a code that is
                    ' given must exist.
                    If Len(Trim(dr("CodCliente"))) > 0 Then

                        ClienteGift = Ws.GetClienteSelectRif(Trim(dr("CodCliente")))
                        If ClienteGift.Tables.Count > 0 Then
                            If ClienteGift.Tables(0).Rows.Count <= 0 Then
                                Return String.Format("El cliente ""{0}"" no se encuentra registrado en el sistema", dr("CodCliente"))
                            End If
                        Else
                            Return String.Format("El cliente ""{0}"" no se encuentra registrado en el sistema", dr("CodCliente"))
                        End If

                    End If

                Catch ex As Exception
                    Return ex.Message
                End Try

                'Validar Monto de recarga
                If IsDBNull(dr("MontoRecarga")) Then
                    Return String.Format("No se ha ingresado un monto de recarga para la Wallet ""{0}""", dr("CodWallet"))
                End If

                Try
                    ' Zero and negative amounts are rejected here. A value that cannot be read as a decimal in the
                    ' current culture ends validation with the conversion error's message.
                    If CDec(dr("MontoRecarga")) <= 0 Then

                        Return String.Format("No se ha ingresado un monto válido de recarga  para la Wallet ""{0}"", el monto debe ser mayor a cero", dr("CodWallet"))
                    End If
                Catch ex As Exception
                    Return ex.Message
                End Try

                'VAlidar Datod de la wallet
                Dim DsWallet As DataSet = New DataSet
                ' Not inside a Try: a failing call or a reply with no table throws out of this
                ' method to LeerDataCrear's handler.
                DsWallet = Ws.GetWalletSelect(dr("CodWallet"))

                If DsWallet.Tables(0).Rows.Count <= 0 Then
                    Return String.Format("La Wallet ""{0}"" no se encuentra registrada", dr("CodWallet"))
                End If


                'Crear Registro
                Dim NewRow As DataRow = DatosWallet.Tables("Wallet").NewRow

                NewRow("CodWallet") = dr("CodWallet")
                NewRow("GrpWallet") = DsWallet.Tables(0).Rows(0)("GrpWallet")
                NewRow("Moneda") = DsWallet.Tables(0).Rows(0)("Moneda")


                ' Amounts are kept in both currencies. With TasaUsd = 40 and a USD wallet, a file
                ' amount of 10 gives MontoRecarga 400 and MontoRecargaUsd 10; for any other
                ' currency a file amount of 400 gives MontoRecarga 400 and MontoRecargaUsd 10.
                ' Saldo and SaldoUsd follow the same rule from the stored balance. Moneda is
                ' compared upper-cased, so "usd" counts as USD, and a zero TasaUsd makes the
                ' Decimal division throw for non-USD wallets.
                NewRow("Saldo") = If(DsWallet.Tables(0).Rows(0)("Moneda").ToString.ToUpper = "USD",
                                     CDec(DsWallet.Tables(0).Rows(0)("SaldoUsd")) * ConfigPOS.TasaCambio.TasaUsd,
                                     CDec(DsWallet.Tables(0).Rows(0)("Saldo")))


                NewRow("SaldoUsd") = If(DsWallet.Tables(0).Rows(0)("Moneda").ToString.ToUpper = "USD",
                                        CDec(DsWallet.Tables(0).Rows(0)("SaldoUsd")),
                                        CDec(DsWallet.Tables(0).Rows(0)("Saldo")) / ConfigPOS.TasaCambio.TasaUsd)


                ' The file amount is read in the wallet's own currency; Moneda decides which of
                ' the two columns receives it unchanged.
                NewRow("MontoRecarga") = If(DsWallet.Tables(0).Rows(0)("Moneda").ToString.ToUpper = "USD",
                                            CDec(dr("MontoRecarga")) * ConfigPOS.TasaCambio.TasaUsd,
                                            CDec(dr("MontoRecarga")))

                NewRow("MontoRecargaUsd") = If(DsWallet.Tables(0).Rows(0)("Moneda").ToString.ToUpper = "USD",
                                        CDec(dr("MontoRecarga")),
                                        CDec(dr("MontoRecarga")) / ConfigPOS.TasaCambio.TasaUsd)

                NewRow("Comentario") = dr("Comentario")
                NewRow("FechaActivacion") = CDate(DsWallet.Tables(0).Rows(0)("FechaActivacion"))
                NewRow("FechaVencimiento") = CDate(DsWallet.Tables(0).Rows(0)("FechaVencimiento"))
                ' The client code stored with the recharge comes from the wallet record, not from
                ' the file; the file's CodCliente is used only for the lookup that fills
                ' RazonSocial, Direccion, Telefono1 and Correo.
                NewRow("CodCliente") = DsWallet.Tables(0).Rows(0)("CodCliente")

                If ClienteGift.Tables.Count > 0 Then
                    If ClienteGift.Tables(0).Rows.Count > 0 Then
                        NewRow("RazonSocial") = ClienteGift.Tables(0).Rows(0)("NomCliente")
                        NewRow("Direccion") = ClienteGift.Tables(0).Rows(0)("Direccion")
                        NewRow("Telefono1") = ClienteGift.Tables(0).Rows(0)("Telefono")
                        NewRow("Correo") = ClienteGift.Tables(0).Rows(0)("CorreoElectronico")
                    End If
                End If


                DatosWallet.Tables("Wallet").Rows.Add(NewRow)

            Next

            ' Sums the converted amounts per GrpWallet, so several wallets of one group are
            ' checked together. Example: two local-currency wallets of one group with 300 and 500
            ' give TotalRecarga 800, rejected against a group Saldo of 700 even though each alone
            ' would fit.
            Dim InfoPerGrpWallet = From fila In DatosWallet.Tables("Wallet").AsEnumerable()
                                   Group fila By GrpWallet = fila.Field(Of String)("GrpWallet")
                                   Into GrupoWallets = Group
                                   Select GrupoWallet = GrpWallet, TotalRecarga = GrupoWallets.Sum(Function(p) p.Field(Of Decimal)("MontoRecarga")),
                                          TotalRecargaUsd = GrupoWallets.Sum(Function(p) p.Field(Of Decimal)("MontoRecargaUsd"))


            For Each item In InfoPerGrpWallet
                Dim NewGrupoWallet As New DataSet
                NewGrupoWallet = Ws.GetGrupoWalletByCodigo(item.GrupoWallet)
                If NewGrupoWallet.Tables.Count > 0 AndAlso NewGrupoWallet.Tables(0).Rows.Count > 0 Then

                    Dim TotalGrupoWallet As Decimal = 0
                    Dim Formato As Globalization.CultureInfo

                    ' The group's own currency decides which total is compared and how the message
                    ' formats it; any value other than "USD", in any case, uses the local total.
                    Select Case UCase(NewGrupoWallet.Tables(0).Rows(0)("Moneda"))
                        Case "USD"
                            TotalGrupoWallet = item.TotalRecargaUsd
                            Formato = Globalization.CultureInfo.GetCultureInfo("en-US")
                            Exit Select

                        Case Else
                            TotalGrupoWallet = item.TotalRecarga
                            Formato = Globales.VenezuelaFormat
                            Exit Select
                    End Select

                    ' A total equal to the balance passes; only a strictly greater total is
                    ' rejected.
                    If TotalGrupoWallet > NewGrupoWallet.Tables(0).Rows(0)("Saldo") Then
                        Return String.Format("El monto de la recarga es mayor al saldo disponible en el grupo de wallet: {0}, {1}Total recarga: {2}{3}Saldo disponible: {4}",
                                             item.GrupoWallet, vbNewLine, TotalGrupoWallet.ToString("C2", Formato),
                                             vbNewLine, CDec(NewGrupoWallet.Tables(0).Rows(0)("Saldo")).ToString("C2", Formato))
                    End If
                Else
                    ' A group that cannot be found rejects the whole file.
                    Return "Error comprobando saldo del grupo de wallet"
                End If

            Next


            Return "0"

        Else
            Return "No existen registros cargados"
        End If

    End Function

    ''' <summary>
    ''' Posting stops at the first wallet that fails. Wallets already posted stay posted and are
    ''' marked as sent, so pressing again posts only the rest; the file is neither rewritten nor
    ''' renamed, and the form keeps its data.
    ''' </summary>
    Private Sub Btn_uploadPOS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_uploadPOS.Click
        Try
            For Each dr As DataRow In DatosWallet.Tables(0).Rows
                If dr.RowState <> DataRowState.Added Then Continue For
                Dim res As String = GuardarWallet(dr)
                If res <> "0" Then Return
                dr.AcceptChanges()
            Next

            ' The source file is overwritten with the validated table, which has all fifteen
            ' columns including looked-up names and converted amounts. It is renamed only if that
            ' write succeeded; a failed write is reported instead of success.
            If EscribirDatosCSV(Txt_RutaData.Text, DatosWallet.Tables(0)) Then
                RenombraArchivoCSV(Txt_RutaData.Text)
            Else
                MsgBox("Error al escribir el archivo: las recargas se procesaron, pero el archivo no se pudo marcar como procesado", vbCritical)
                Exit Sub
            End If

        Catch ex As Exception

        End Try
        LimpiarControles()
        FrmMensaje_SoloAceptar.Show("Recargas procesadas Correctamente", "Información del Sistema")
    End Sub


    ''' <summary>
    ''' Writes the header and each row joined by ";", overwriting the file as UTF-8 text;
    ''' String.Join turns DBNull into an empty field and formats decimals and dates with the current
    ''' culture. Returns False on any exception.
    ''' </summary>
    Public Function EscribirDatosCSV(ByVal rutaArchivo As String, ByVal Dt As DataTable) As Boolean
        Try
            Using sw As New StreamWriter(rutaArchivo)
                Dim columnNames As String = String.Join(";", Dt.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName))
                sw.WriteLine(columnNames)

                For Each row As DataRow In Dt.Rows
                    sw.WriteLine(String.Join(";", row.ItemArray))
                Next
            End Using
            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Moves the file to a name marked "-Procesado" in the same folder. The ".csv" test is
    ''' case-sensitive, so only a lowercase extension takes the first branch and every other name is
    ''' handled as ".txt", e.g. "C:\data\lote.txt" becomes "C:\data\LOTE-Procesado.txt". A move
    ''' error, such as the target name already existing, is shown in a message box and the function
    ''' still returns True; False comes only from an error while building the new name.
    ''' </summary>
    Public Function RenombraArchivoCSV(ByVal rutaArchivo As String) As Boolean
        Try
            Dim nombreOriginal As String = rutaArchivo
            Dim nombreNuevo As String = rutaArchivo

            If rutaArchivo.EndsWith(".csv") Then
                ' The file name is upper-cased before the suffix is added, so "C:\data\lote.csv"
                ' becomes "C:\data\LOTE-Procesado.csv". Every ".CSV" in the name is
                ' replaced, not only the extension.
                nombreNuevo = IO.Path.Combine(IO.Path.GetDirectoryName(rutaArchivo), Replace(UCase(IO.Path.GetFileName(rutaArchivo)), UCase(".csv"), "-Procesado.csv"))
            Else
                nombreNuevo = IO.Path.Combine(IO.Path.GetDirectoryName(rutaArchivo), Replace(UCase(IO.Path.GetFileName(rutaArchivo)), UCase(".txt"), "-Procesado.txt"))
            End If

            Try
                IO.File.Move(nombreOriginal, nombreNuevo)
            Catch ex As Exception
                MsgBox("Error al renombrar el archivo: " & ex.Message)
            End Try

            Return True
        Catch ex As Exception

            Return False
        End Try

    End Function

    ''' <summary>
    ''' Alternates the path textbox between the highlight colour and white on each tick by flipping
    ''' the shared flag; Timer2 ends the blinking.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        If flag Then
            Txt_RutaData.BackColor = Color.FromArgb(254, 240, 158)
            flag = False
        Else
            Txt_RutaData.BackColor = Color.White
            flag = True
        End If

    End Sub

    ''' <summary>
    ''' Ends any blinking at once: stops all three timers and returns highlighted controls to their
    ''' normal colours, whichever phase the blink stopped in.
    ''' </summary>
    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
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
    ''' Same alternation as Timer1_Tick, applied to Btn_LeerData and driven by the same flag.
    ''' </summary>
    Private Sub Timer3_Tick(sender As System.Object, e As System.EventArgs) Handles Timer3.Tick
        If flag Then
            Btn_LeerData.BackColor = Color.FromArgb(254, 240, 158)
            flag = False
        Else
            Btn_LeerData.BackColor = Color.FromArgb(140, 177, 218)
            flag = True
        End If
    End Sub

    ''' <summary>
    ''' Writes a template whose five columns match what LeerDataCrear and ValidarDatos read. When
    ''' the user agrees, the selector form is shown modally and each row it leaves in
    ''' DatosPlantillaExportacion becomes a line with MontoRecarga 0 and an empty comment; such
    ''' lines fail validation, which requires an amount above zero, until amounts are filled in.
    ''' Answering no writes only the header.
    ''' </summary>
    Private Sub Btn_ExportarPlantilla_Click(sender As System.Object, e As System.EventArgs) Handles Btn_ExportarPlantilla.Click
        Dim contenidoCSV As New System.Text.StringBuilder()
        contenidoCSV.AppendLine("CodWallet;Moneda;CodCliente;MontoRecarga;Comentario")
        ' Removes rows left by an earlier export so only this run's selection is written.
        DatosPlantillaExportacion.Clear()

        If MsgBox("¿Desea exportar la plantilla con datos registrados?", vbYesNo) = vbYes Then

            Frm_SelectorExportarPlantillaWallet.StartPosition = FormStartPosition.CenterScreen
            Frm_SelectorExportarPlantillaWallet.Caso = "RECARGA_WALLET"
            Frm_SelectorExportarPlantillaWallet.TopMost = True
            Frm_SelectorExportarPlantillaWallet.ShowDialog()

            If DatosPlantillaExportacion.Tables.Count > 0 AndAlso DatosPlantillaExportacion.Tables(0).Rows.Count > 0 Then
                For Each Dr As DataRow In DatosPlantillaExportacion.Tables(0).Rows
                    contenidoCSV.AppendLine($"{Dr("CodWallet").ToString};{Dr("Moneda").ToString};{Dr("CodCliente").ToString};0;")
                Next
            End If
        End If

        Dim saveFileDialog As New SaveFileDialog()
        saveFileDialog.Filter = "Archivos CSV (*.csv)|*.csv|Archivos de Texto (*.txt)|*.txt"
        saveFileDialog.Title = "Guardar archivo"
        saveFileDialog.FileName = "PlantillaRecargaWallets.csv"

        If saveFileDialog.ShowDialog() = DialogResult.OK Then
            Try
                ' StreamWriter writes UTF-8 without a byte order mark, which CargarDatosDesdeCSV
                ' reads back as UTF-8 unless the file is later re-saved as ANSI.
                Using Escribir As New StreamWriter(saveFileDialog.FileName)
                    Escribir.Write(contenidoCSV.ToString())
                End Using
            Catch ex As Exception
                MessageBox.Show("Error al crear el archivo: " & ex.Message)
            End Try
        End If

    End Sub

End Class
