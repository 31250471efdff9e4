' Loads a semicolon-separated template of wallet debits, checks each row against the Ws service,
' and posts the checked debits one wallet at a time. Reading runs LeerDataCrear, then
' CargarDatosDesdeCSV into DatosPlantilla, then ValidarDatos, which builds one converted row per
' template row in DatosWallet's Wallet table; the grid shows that table. The upload button is
' enabled only after a read passes validation. Upload sends each still-Added row through
' GuardarWallet, then rewrites the file from the Wallet table and renames it with a -Procesado
' suffix. LimpiarControles and ReiniciarCarga reset the DataSets and rebind the grid, and the
' three timers share flag to blink the path box or the read button.
Imports System.IO
Imports ExcelDataReader
Imports System.Globalization
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports System.Text
Public Class Frm_DebitoMasivoWallet
    ''' <summary>
    ''' Holds the single Wallet table created in Load. Clear removes only rows, so its schema
    ''' survives every reset and the grid can be rebound to the same table. Rows enter it only from
    ''' ValidarDatos, and each stays in the Added state until it is uploaded.
    ''' </summary>
    Private DatosWallet As New DataSet
    ''' <summary>
    ''' Raw template as read from the file, with every column typed String. CargarDatosDesdeCSV
    ''' replaces it on each read.
    ''' </summary>
    Private DatosPlantilla As New DataSet
    Private DatosCliente As New DataSet
    ''' <summary>
    ''' Blink phase shared by Timer1 and Timer3: each tick flips it and paints either the highlight
    ''' or the normal color to match.
    ''' </summary>
    Private flag As Boolean
    Private Upload As Boolean

    Private Actualiza As String
    Dim Loaded As Boolean = False


    Dim RegulaExpCedulaVenezolana As String = "^([V|J|G|E])-\d{1,12}$"
    Dim regexCedula As New Regex(RegulaExpCedulaVenezolana)

    ''' <summary>
    ''' Public and Shared, so other forms can reach it without a reference to this one. The export
    ''' button clears it before opening the selector dialog and reads its first table afterwards.
    ''' </summary>
    Public Shared DatosPlantillaExportacion As New DataSet

    ''' <summary>
    ''' Builds the Wallet table's schema. Later resets rely on it existing, because DarFormato and
    ''' ValidarDatos address its columns by name.
    ''' </summary>
    Private Sub Frm_AsistenteData_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Loaded = True
        Txt_RutaData.BackColor = System.Drawing.Color.White
        Btn_uploadPOS.Enabled = False

        DatosWallet.Tables.Add("Wallet")
        DatosWallet.Tables("Wallet").Columns.Add("CodWallet", GetType(String))
        DatosWallet.Tables("Wallet").Columns.Add("GrpWallet", GetType(String))
        DatosWallet.Tables("Wallet").Columns.Add("Moneda", GetType(String))
        DatosWallet.Tables("Wallet").Columns.Add("Saldo", GetType(Decimal))
        DatosWallet.Tables("Wallet").Columns.Add("SaldoUsd", GetType(Decimal))
        DatosWallet.Tables("Wallet").Columns.Add("MontoDebitar", GetType(Decimal))
        DatosWallet.Tables("Wallet").Columns.Add("MontoDebitarUsd", GetType(Decimal))
        DatosWallet.Tables("Wallet").Columns.Add("Comentario", GetType(String))
        DatosWallet.Tables("Wallet").Columns.Add("FechaActivacion", GetType(Date))
        DatosWallet.Tables("Wallet").Columns.Add("FechaVencimiento", GetType(Date))
        DatosWallet.Tables("Wallet").Columns.Add("CodCliente", GetType(String))

        DatosWallet.Tables("Wallet").Columns.Add("RazonSocial", GetType(String))
        DatosWallet.Tables("Wallet").Columns.Add("Direccion", GetType(String))
        DatosWallet.Tables("Wallet").Columns.Add("Telefono1", GetType(String))
        DatosWallet.Tables("Wallet").Columns.Add("Correo", GetType(String))


        grd_Datos.DataSource = DatosWallet.Tables("Wallet")
        FormatearGrid(grd_Datos)
        DarFormato()

    End Sub

    Private Sub Btn_BuscArchivo_Click(sender As Object, e As EventArgs) Handles Btn_BuscArchivo.Click
        Txt_RutaData.BackColor = System.Drawing.Color.White
        Timer1.Stop()
        With OpenFileDialog1
            .Title = "Seleccionar archivo CSV o TXT"
            .Filter = "Archivos CSV (*.csv)|*.csv|Archivos de Texto (*.txt)|*.txt|Todos los archivos (*.*)|*.*"
            .Multiselect = False
        End With
        ' Only the path is recorded here, and the file is not read until Btn_LeerData is pressed.
        ' LeerDataCrear reads OpenFileDialog1.FileName rather than this text.
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Txt_RutaData.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub
    ''' <summary>
    ''' Full reset used by Cancel and after a successful upload. Unlike ReiniciarCarga, it also
    ''' forgets the selected path, both in the text box and in the dialog.
    ''' </summary>
    Private Sub LimpiarControles()
        Txt_RutaData.Text = ""
        ' Unbinding before rebinding makes the grid rebuild its columns from the table, so the
        ' formatting below is applied again.
        grd_Datos.DataSource = Nothing
        Btn_LeerData.Enabled = True
        Btn_BuscArchivo.Enabled = True

        DatosPlantilla.Clear()
        DatosWallet.Clear()

        grd_Datos.DataSource = DatosWallet.Tables("Wallet")
        FormatearGrid(grd_Datos)
        DarFormato()

        Txt_RutaData.BackColor = System.Drawing.Color.White
        OpenFileDialog1.FileName = ""
        Btn_uploadPOS.Enabled = False
        Timer1.Stop()
        Timer2.Stop()
        Timer3.Stop()

    End Sub
    ''' <summary>
    ''' Reset after a failed read: data, grid, buttons and timers return to their start state. The
    ''' chosen path stays, so the user can correct the file and press read again.
    ''' </summary>
    Private Sub ReiniciarCarga()

        grd_Datos.DataSource = Nothing
        Btn_LeerData.Enabled = True
        Btn_BuscArchivo.Enabled = True

        DatosPlantilla.Clear()
        DatosWallet.Clear()

        grd_Datos.DataSource = DatosWallet.Tables("Wallet")
        FormatearGrid(grd_Datos)
        DarFormato()

        Txt_RutaData.BackColor = System.Drawing.Color.White
        Btn_uploadPOS.Enabled = False
        Timer1.Stop()
        Timer2.Stop()
        Timer3.Stop()


    End Sub
    ''' <summary>
    ''' Reads and validates the chosen template. On success the grid shows DatosWallet and only the
    ''' upload button stays active. On any failure a message is shown and ReiniciarCarga runs.
    ''' </summary>
    Private Sub LeerDataCrear()
        Actualiza = "1"

        Dim Validaciones As String

        Try

            ' An empty path box makes the box blink through Timer1 until Timer2 stops it after 2.5
            ' seconds, and nothing is read.
            If Txt_RutaData.TextLength = 0 Then
                flag = False
                Timer1.Interval = 300
                Timer1.Start()

                Timer2.Interval = 2500
                Timer2.Start()
                Txt_RutaData.BackColor = System.Drawing.Color.FromArgb(254, 240, 158)
                FrmMensaje_SoloAceptar.Show("Debe seleccionar la Plantilla de Datos", "Información del Sistema")
                Exit Sub
            Else
                Show_Progress("Leyendo plantilla de datos", 10)

                ' The path comes from the dialog, not from the text box. A path typed by hand with
                ' no file picked therefore leaves this empty and ends in the exception below.
                Dim RutaCSV As String = OpenFileDialog1.FileName

                If String.IsNullOrEmpty(RutaCSV) Then
                    Throw New ArgumentNullException()
                End If

                Dim extensionArchivo As String = Path.GetExtension(RutaCSV).ToLowerInvariant()
                ' The extension is lower-cased first, so a file ending in .CSV or .TXT is accepted.
                If extensionArchivo = ".csv" Or extensionArchivo = ".txt" Then

                Else
                    Throw New ArgumentException($"La extensión {extensionArchivo} del archivo no está permitida.")
                End If
                ' CargarDatosDesdeCSV names the table Wallet, but from here on it is addressed by
                ' index 0.
                DatosPlantilla = CargarDatosDesdeCSV(RutaCSV, "Wallet")
                If DatosPlantilla.Tables.Count > 0 Then
                    If DatosPlantilla.Tables(0).Rows.Count > 0 Then
                        ' NroReferencia is added when the header lacks it. A template without
                        ' CodWallet or CodCliente headers makes the loop below throw, and the
                        ' outer Catch reports it.
                        If Not DatosPlantilla.Tables(0).Columns.Contains("NroReferencia") Then
                            DatosPlantilla.Tables(0).Columns.Add("NroReferencia", GetType(String))
                        End If
                        ' Short lines leave their trailing columns as DBNull. Empty wallet codes
                        ' become empty strings, so ValidarDatos rejects them with its length
                        ' check. Customer codes are trimmed before the lookup.
                        For fila = 0 To DatosPlantilla.Tables(0).Rows.Count - 1
                            If IsDBNull(DatosPlantilla.Tables(0).Rows(fila).Item("CodWallet")) Then
                                DatosPlantilla.Tables(0).Rows(fila).Item("CodWallet") = ""
                            End If
                            If IsDBNull(DatosPlantilla.Tables(0).Rows(fila).Item("CodCliente")) Then
                                DatosPlantilla.Tables(0).Rows(fila).Item("CodCliente") = ""
                            Else
                                DatosPlantilla.Tables(0).Rows(fila).Item("CodCliente") = Trim(DatosPlantilla.Tables(0).Rows(fila).Item("CodCliente"))
                            End If
                        Next
                    Else
                        Throw New ArgumentException("Error al cargar plantilla.El archivo no tine registros para cargar")
                    End If
                Else
                    Throw New ArgumentException($"Error al cargar plantilla, No se pudo crear la estructura de Datos")
                End If

                ' ValidarDatos returns "0" when every row passed; otherwise it returns the message
                ' for the first failure.
                Validaciones = ValidarDatos()

                If Validaciones <> "0" Then
                    ' Drops the Wallet rows already added for the template rows that passed before
                    ' the failure.
                    DatosWallet.Clear()
                    Try
                        CerrarSplashRobusto()
                    Catch ex As Exception

                    End Try

                    FrmMensaje_SoloAceptar.Show(Validaciones, "Información del Sistema")

                    ReiniciarCarga()
                    Exit Sub
                End If
                grd_Datos.DataSource = DatosWallet.Tables("Wallet")
                ' Stops the user from adding rows to the batch that ValidarDatos never checked.
                grd_Datos.AllowUserToAddRows = False
                FormatearGrid(grd_Datos)
                DarFormato()
                ' Browsing and reading stay off until a reset, so the batch shown is the one from
                ' the path that the upload later rewrites and renames.
                Btn_LeerData.Enabled = False
                Btn_BuscArchivo.Enabled = False
                Try
                    CerrarSplashRobusto()
                Catch ex As Exception

                End Try
                Btn_uploadPOS.Enabled = True
            End If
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

    ''' <summary>
    ''' Shows only the columns meant for review, in a fixed order, with local-currency and USD
    ''' formats. The Saldo columns stay hidden but are still formatted. A missing column throws and
    ''' is swallowed, so every step after it is skipped.
    ''' </summary>
    Private Sub DarFormato()
        Try
            For I = 0 To grd_Datos.ColumnCount - 1 : grd_Datos.Columns(I).Visible = False : Next

            grd_Datos.Columns("CodWallet").Visible = True
            grd_Datos.Columns("GrpWallet").Visible = True
            grd_Datos.Columns("Moneda").Visible = True
            grd_Datos.Columns("MontoDebitar").Visible = True
            grd_Datos.Columns("MontoDebitarUsd").Visible = True
            grd_Datos.Columns("Comentario").Visible = True
            grd_Datos.Columns("CodCliente").Visible = True
            grd_Datos.Columns("RazonSocial").Visible = True

            grd_Datos.Columns("CodWallet").DisplayIndex = 0
            grd_Datos.Columns("GrpWallet").DisplayIndex = 1
            grd_Datos.Columns("Moneda").DisplayIndex = 2
            grd_Datos.Columns("CodCliente").DisplayIndex = 3
            grd_Datos.Columns("RazonSocial").DisplayIndex = 4
            grd_Datos.Columns("MontoDebitar").DisplayIndex = 5
            grd_Datos.Columns("MontoDebitarUsd").DisplayIndex = 6
            grd_Datos.Columns("Comentario").DisplayIndex = 7

            grd_Datos.Columns("CodWallet").HeaderText = "Cod. Wallet"
            grd_Datos.Columns("CodCliente").HeaderText = "Cod.Cliente"
            grd_Datos.Columns("RazonSocial").HeaderText = "RazonSocial"
            grd_Datos.Columns("Saldo").HeaderText = "Saldo"
            grd_Datos.Columns("SaldoUsd").HeaderText = "Saldo Usd"
            grd_Datos.Columns("MontoDebitar").HeaderText = "Monto a Debitar"
            grd_Datos.Columns("MontoDebitarUsd").HeaderText = "Monto a Debitar Usd"
            grd_Datos.Columns("Comentario").HeaderText = "Comentario"

            grd_Datos.Columns("CodWallet").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            grd_Datos.Columns("RazonSocial").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            grd_Datos.Columns("Comentario").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            grd_Datos.Columns("Saldo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            grd_Datos.Columns("SaldoUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            grd_Datos.Columns("MontoDebitar").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            grd_Datos.Columns("MontoDebitarUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            grd_Datos.Columns("Saldo").DefaultCellStyle.FormatProvider = Globales.VenezuelaFormat
            grd_Datos.Columns("Saldo").DefaultCellStyle.Format = "C2" ' Formato de moneda con 2 decimales
            ' With en-US and C2, 1234.5 shows as $1,234.50.
            grd_Datos.Columns("SaldoUsd").DefaultCellStyle.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("en-US")
            grd_Datos.Columns("SaldoUsd").DefaultCellStyle.Format = "C2" ' Formato de moneda con 2 decimales

            grd_Datos.Columns("MontoDebitar").DefaultCellStyle.FormatProvider = Globales.VenezuelaFormat
            grd_Datos.Columns("MontoDebitar").DefaultCellStyle.Format = "C2" ' Formato de moneda con 2 decimales
            grd_Datos.Columns("MontoDebitarUsd").DefaultCellStyle.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("en-US")
            grd_Datos.Columns("MontoDebitarUsd").DefaultCellStyle.Format = "C2" ' Formato de moneda con 2 decimales

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Splits every line on ";", so a field cannot itself contain a semicolon. The first line gives
    ''' the column names, all typed String, and a duplicated header name throws. A data line with
    ''' more fields than headers makes Rows.Add throw, while one with fewer fields leaves the rest
    ''' DBNull.
    ''' </summary>
    Function CargarDatosDesdeCSV(ByVal rutaArchivo As String, ByVal NomTabla As String) As DataSet
        Dim dsResultado As New DataSet()
        Dim dtResultado As New DataTable()

        ' A file saved by a spreadsheet as CSV is in ANSI (Windows-1252), which is not valid UTF-8,
        ' so such a file is read as ANSI and its accented letters are kept. Any other file is read
        ' as UTF-8, and a file starting with a byte order mark by its mark.
        Dim Ansi As Boolean = System.Text.Encoding.UTF8.GetString(File.ReadAllBytes(rutaArchivo)).Contains(ChrW(&HFFFD))
        Using reader As New StreamReader(rutaArchivo, If(Ansi, System.Text.Encoding.GetEncoding(1252), System.Text.Encoding.UTF8))
            ' Leer las columnas de encabezado desde la primera línea del archivo CSV
            Dim esPrimeraLinea As Boolean = True

            While Not reader.EndOfStream
                Dim linea As String = reader.ReadLine()
                Dim valores As String() = linea.Split(";"c)
                If esPrimeraLinea Then
                    For Each columna As String In valores
                        dtResultado.Columns.Add(columna)
                    Next
                    esPrimeraLinea = False
                Else
                    ' An empty line still adds a row, with its first column set to an empty
                    ' string.
                    dtResultado.Rows.Add(valores)
                End If
            End While
        End Using

        ' Establecer el nombre de la tabla
        dtResultado.TableName = NomTabla

        ' Agregar la tabla al conjunto de datos
        dsResultado.Tables.Add(dtResultado)

        Return dsResultado
    End Function
    ''' <summary>
    ''' Posts one debit through Ws.UpdateDebitoWallet with both amounts, plus the wallet's own
    ''' CodCliente and FechaVencimiento copied in ValidarDatos. The service answers "0" on success.
    ''' Any other answer, or an exception, is shown in a message box here and returned as "1", so
    ''' callers only need to test for "0".
    ''' </summary>
    Private Function GuardarWallet(ByRef DrWallet As DataRow) As String
        Dim Msg As String
        Try
            Msg = Ws.UpdateDebitoWallet(DrWallet.Item("CodWallet"), DrWallet.Item("CodCliente"), DrWallet.Item("MontoDebitar"), DrWallet.Item("MontoDebitarUsd"), DrWallet.Item("FechaVencimiento"), DrWallet.Item("Comentario"), Usuario)

            If Msg <> "0" Then
                MsgBox(String.Format("Error debitando Wallet: {0}", Msg), MsgBoxStyle.Critical)
                Return "1"
            End If

            Return "0"
        Catch ex As Exception
            MsgBox(String.Format("Error en Funcion GuardarArticulo: {0}", ex.Message))
            Return "1"
        End Try
    End Function
    Private Sub Btn_LeerData_Click(sender As Object, e As EventArgs) Handles Btn_LeerData.Click
        LeerDataCrear()
    End Sub
    ''' <summary>
    ''' Kills every process named splash when the form closes, and ignores any failure to do so.
    ''' </summary>
    Private Sub Frm_AsistenteData_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            Dim processes() As Process = Process.GetProcessesByName("splash")
            For Each proceso As Process In processes
                proceso.Kill()
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Checks the template rows in order and stops at the first problem, returning its message; "0"
    ''' means every row passed. Each passing row becomes a Wallet row built from the wallet record,
    ''' the customer record and the rate in ConfigPOS.TasaCambio.TasaUsd.
    ''' </summary>
    Private Function ValidarDatos() As String
        If Txt_RutaData.TextLength = 0 Then
            flag = False
            Timer1.Interval = 300
            Timer1.Start()

            Timer2.Interval = 2500
            Timer2.Start()
            Txt_RutaData.BackColor = System.Drawing.Color.FromArgb(254, 240, 158)
            Upload = True
            Return "Debe seleccionar la Plantilla de Datos para su lectura"
        ElseIf DatosWallet.Tables.Count <= 0 Then
            Return "No existen registros cargados"
        Else
            '********************************************************
            '***** Verificaciones a partir de aqui
            '********************************************************
            For Each Drx As DataRow In DatosPlantilla.Tables(0).Rows

                Dim DsClientePos As New DataSet
                Dim DsWallet As DataSet
                Dim DrWallet As DataRow

                If IsDBNull(Drx("CodWallet")) Then
                    Return "No se ha ingresado una fecha para la de activación para la Wallet"
                Else
                    Try
                        If Len(Trim(Drx("CodWallet"))) = 0 Then
                            Return "No se ha ingresado un Codigo de Wallet"
                        Else
                            ' Existence is checked first, so an unknown code gets its own message
                            ' before GetWalletSelect is called below.
                            If Not Ws.GetWalletVerifyExists(Drx.Item("CodWallet")) Then
                                Return $"La Gift Card ""{Drx.Item("CodWallet")}"" no se encuentra registrada"
                            End If
                        End If

                    Catch ex As Exception
                        Return ex.Message
                    End Try
                End If

                '* Validar Cliente
                If IsDBNull(Drx("CodCliente")) Then
                    Return "No se ha suminitrado un cliente"
                Else
                    Try
                        ' An empty customer code skips the lookup. DsClientePos then stays an
                        ' empty DataSet, and the row's name, address, phone and e-mail columns
                        ' stay DBNull.
                        If Len(Trim(Drx("CodCliente"))) > 0 Then

                            DsClientePos = Ws.GetClienteSelectRif(Trim(Drx("CodCliente")))
                            If DsClientePos.Tables.Count > 0 Then
                                If DsClientePos.Tables(0).Rows.Count > 0 Then

                                Else
                                    Return $"El cliente ""{Drx.Item("CodCliente")}"" no se encuentra registrado en el sistema"

                                End If
                            Else
                                Return $"El cliente ""{Drx.Item("CodCliente")}"" no se encuentra registrado en el sistema"
                            End If
                        End If
                    Catch ex As Exception
                        Return ex.Message
                    End Try
                End If

                'Validando Monto a Debitar
                If IsDBNull(Drx("MontoDebitar")) Then
                    Return $"No se ha ingresado un monto a debitar para la Wallet ""{Drx.Item("CodWallet")}"""
                Else
                    Try
                        ' CDec parses using the current culture, and non-numeric text throws and
                        ' is returned as the message. This check rejects zero and negative
                        ' amounts.
                        If CDec(Drx("MontoDebitar")) <= 0 Then
                            Return $"No se ha ingresado un monto válido a debitar  para la Wallet ""{Drx.Item("CodWallet")}"", el monto debe ser mayor a cero"
                        End If
                    Catch ex As Exception
                        Return ex.Message
                    End Try
                End If

                DsWallet = New DataSet
                ' GetWalletSelect must return at least one table. Without one, Tables(0) throws
                ' outside any Try, and the exception reaches LeerDataCrear's handler.
                DsWallet = Ws.GetWalletSelect(Drx("CodWallet"))
                If DsWallet.Tables(0).Rows.Count <= 0 Then
                    Return $"La Wallet ""{Drx.Item("CodWallet")}"" no se encuentra registrada"
                Else
                    DrWallet = DatosWallet.Tables("Wallet").NewRow()
                    DrWallet.Item("CodWallet") = Drx.Item("CodWallet")
                    DrWallet.Item("GrpWallet") = DsWallet.Tables(0).Rows(0).Item("GrpWallet")
                    DrWallet.Item("Moneda") = DsWallet.Tables(0).Rows(0).Item("Moneda")
                    ' The wallet's Moneda decides which of Saldo and SaldoUsd is stored as given
                    ' and which is derived through the rate. ToUpper makes the comparison
                    ' case-insensitive.
                    DrWallet.Item("Saldo") = If(DsWallet.Tables(0).Rows(0).Item("Moneda").ToString.ToUpper = "USD", CDec(DsWallet.Tables(0).Rows(0).Item("SaldoUsd")) * ConfigPOS.TasaCambio.TasaUsd, CDec(DsWallet.Tables(0).Rows(0).Item("Saldo")))
                    DrWallet.Item("SaldoUsd") = If(DsWallet.Tables(0).Rows(0).Item("Moneda").ToString.ToUpper = "USD", CDec(DsWallet.Tables(0).Rows(0).Item("SaldoUsd")), CDec(DsWallet.Tables(0).Rows(0).Item("Saldo")) / ConfigPOS.TasaCambio.TasaUsd)
                    ' The template amount is read in the wallet's own currency. With TasaUsd 40, a
                    ' USD wallet with 10 in the file gives MontoDebitar 400 and MontoDebitarUsd
                    ' 10. Any other wallet with 400 in the file gives 400 and 10. A rate of zero
                    ' makes the Decimal division throw.
                    DrWallet.Item("MontoDebitar") = If(DsWallet.Tables(0).Rows(0).Item("Moneda").ToString.ToUpper = "USD", CDec(Drx("MontoDebitar")) * ConfigPOS.TasaCambio.TasaUsd, CDec(Drx("MontoDebitar")))
                    DrWallet.Item("MontoDebitarUsd") = If(DsWallet.Tables(0).Rows(0).Item("Moneda").ToString.ToUpper = "USD", CDec(Drx("MontoDebitar")), CDec(Drx("MontoDebitar")) / ConfigPOS.TasaCambio.TasaUsd)
                    DrWallet.Item("Comentario") = Drx.Item("Comentario")
                    DrWallet.Item("FechaActivacion") = CDate(DsWallet.Tables(0).Rows(0).Item("FechaActivacion"))
                    DrWallet.Item("FechaVencimiento") = CDate(DsWallet.Tables(0).Rows(0).Item("FechaVencimiento"))
                    ' The customer saved on the row, and later sent with the debit, is the
                    ' wallet's owner from the service. The code in the template is only used for
                    ' the lookup above.
                    DrWallet.Item("CodCliente") = DsWallet.Tables(0).Rows(0).Item("CodCliente")
                    If DsClientePos.Tables.Count > 0 Then
                        If DsClientePos.Tables(0).Rows.Count > 0 Then
                            DrWallet.Item("RazonSocial") = DsClientePos.Tables(0).Rows(0).Item("NomCliente")
                            DrWallet.Item("Direccion") = DsClientePos.Tables(0).Rows(0).Item("Direccion")
                            DrWallet.Item("Telefono1") = DsClientePos.Tables(0).Rows(0).Item("Telefono")
                            DrWallet.Item("Correo") = DsClientePos.Tables(0).Rows(0).Item("CorreoElectronico")
                        End If
                    End If
                    DatosWallet.Tables("Wallet").Rows.Add(DrWallet)
                End If

            Next
            Return "0"
        End If
    End Function

    ''' <summary>
    ''' Sends the validated batch. Once every row has gone through, it marks the file as processed
    ''' and resets the form.
    ''' </summary>
    Private Sub Btn_uploadPOS_Click(sender As Object, e As EventArgs) Handles Btn_uploadPOS.Click

        Try


            ' Rows are posted one by one, and the first failure ends the handler. Rows before it
            ' are already debited and marked as sent, so pressing again posts only the rest; the
            ' grid, file and buttons are left as they are.
            For Each Dr As DataRow In DatosWallet.Tables(0).Rows
                ' AndAlso calls GuardarWallet only for Added rows, so rows already accepted are
                ' not sent again.
                If Dr.RowState = DataRowState.Added AndAlso GuardarWallet(Dr) <> "0" Then
                    Exit Sub
                End If
                Dr.AcceptChanges()
            Next
            ' The template file is overwritten with every column of the Wallet table, and it is
            ' only renamed if that write succeeded; a failed write is reported instead of success.
            If EscribirDatosCSV(Txt_RutaData.Text, DatosWallet.Tables(0)) = True Then
                RenombraArchivoCSV(Txt_RutaData.Text)
            Else
                MsgBox("Error al escribir el archivo: los débitos se procesaron, pero el archivo no se pudo marcar como procesado", vbCritical)
                Exit Sub
            End If

        Catch ex As Exception
        End Try
        LimpiarControles()
        FrmMensaje_SoloAceptar.Show("Notas de Debito procesadas Correctamente", "Información del Sistema")
    End Sub

    ''' <summary>
    ''' Overwrites the file with one header line and one line per row, joining values with ";".
    ''' DBNull becomes an empty field, and decimals and dates take the current culture's text form.
    ''' Any exception, including one from opening the file, returns False.
    ''' </summary>
    Function EscribirDatosCSV(ByVal rutaArchivo As String, ByVal Dt As DataTable) As Boolean
        Try
            Using writer As New System.IO.StreamWriter(rutaArchivo)
                ' Crear columnas en el archivo CSV
                Dim separador As String = ";"
                Dim encabezados As String = String.Join(separador, Dt.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName))
                writer.WriteLine(encabezados)

                ' Escribir datos en el archivo CSV
                For Each row As DataRow In Dt.Rows
                    Dim linea As String = String.Join(";", row.ItemArray)
                    writer.WriteLine(linea)
                Next
            End Using

            Return True

        Catch ex As Exception
            Return False
        End Try


    End Function

    ''' <summary>
    ''' Returns False only when building the new path throws. A failed move is shown in a message
    ''' box, and the function still returns True.
    ''' </summary>
    Function RenombraArchivoCSV(ByVal rutaArchivo As String) As Boolean
        Try
            ' Ruta del archivo original y nueva ruta del archivo renombrado
            Dim rutaOriginal As String = rutaArchivo
            Dim nuevaRuta As String = rutaArchivo

            ' EndsWith is case-sensitive, so only a name ending in lower-case .csv takes this
            ' branch.
            If rutaArchivo.EndsWith(".csv") Then
                ' The file name is upper-cased before the suffix is inserted. For example,
                ' C:\datos\lote.csv moves to C:\datos\LOTE-Procesado.csv.
                nuevaRuta = IO.Path.Combine(IO.Path.GetDirectoryName(rutaArchivo), Replace(UCase(IO.Path.GetFileName(rutaArchivo)), UCase(".csv"), "-Procesado.csv"))
            Else
                nuevaRuta = IO.Path.Combine(IO.Path.GetDirectoryName(rutaArchivo), Replace(UCase(IO.Path.GetFileName(rutaArchivo)), UCase(".txt"), "-Procesado.txt"))
            End If

            ' Llamada al método para renombrar el archivo
            Try

                ' Renombrar el archivo usando los objetos File o Directory
                File.Move(rutaOriginal, nuevaRuta)

            Catch ex As Exception
                MsgBox("Error al renombrar el archivo: " & ex.Message)
            End Try


            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Toggles the path box between the highlight and white on each tick. The ticks come 300 ms
    ''' apart when LeerDataCrear or ValidarDatos starts the timer.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If flag Then
            Txt_RutaData.BackColor = System.Drawing.Color.FromArgb(254, 240, 158)
            flag = False
        Else
            Txt_RutaData.BackColor = System.Drawing.Color.White
            flag = True
        End If
    End Sub

    ''' <summary>
    ''' Ends any blinking after its interval, 2.5 seconds when set by this form: all three timers
    ''' stop, and a control left in the highlight color gets its normal color back.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer1.Stop()
        Timer2.Stop()
        Timer3.Stop()

        If Txt_RutaData.BackColor = System.Drawing.Color.FromArgb(254, 240, 158) Then
            Txt_RutaData.BackColor = System.Drawing.Color.White
        End If

        If Btn_LeerData.BackColor = System.Drawing.Color.FromArgb(254, 240, 158) Then
            Btn_LeerData.BackColor = System.Drawing.Color.FromArgb(140, 177, 218)
        End If

    End Sub

    ''' <summary>
    ''' Same blink as Timer1, but on the read button, alternating the highlight with the button's
    ''' normal color.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        If flag Then
            Btn_LeerData.BackColor = System.Drawing.Color.FromArgb(254, 240, 158)
            flag = False
        Else
            Btn_LeerData.BackColor = System.Drawing.Color.FromArgb(140, 177, 218)
            flag = True
        End If
    End Sub
    ''' <summary>
    ''' Builds a template whose header matches the columns ValidarDatos reads. If the user agrees,
    ''' the selector form opens modally, and each row it leaves in DatosPlantillaExportacion becomes
    ''' a line with MontoDebitar 0 and an empty Comentario. Those zeros must be replaced before
    ''' reading, because ValidarDatos rejects amounts that are not above zero.
    ''' </summary>
    Private Sub Btn_ExportarPlantilla_Click(sender As Object, e As EventArgs) Handles Btn_ExportarPlantilla.Click
        Dim csvContent As New StringBuilder()
        csvContent.AppendLine("CodWallet;Moneda;CodCliente;MontoDebitar;Comentario")

        ' Clearing first keeps rows from an earlier export out of this one.
        DatosPlantillaExportacion.Clear()
        If MsgBox("¿Desea exportar la plantilla con datos registrados?", vbYesNo) = vbYes Then
            Frm_SelectorExportarPlantillaWallet.StartPosition = FormStartPosition.CenterScreen

            Frm_SelectorExportarPlantillaWallet.Caso = "NOTA_DEBITO_WALLET"
            Frm_SelectorExportarPlantillaWallet.TopMost = True
            Frm_SelectorExportarPlantillaWallet.ShowDialog()

            If DatosPlantillaExportacion.Tables.Count > 0 Then
                If DatosPlantillaExportacion.Tables(0).Rows.Count > 0 Then
                    For Each Drp As DataRow In DatosPlantillaExportacion.Tables(0).Rows
                        csvContent.AppendLine($"{Drp("CodWallet").ToString()};{Drp("Moneda").ToString()};{Drp("CodCliente").ToString()};0;")
                    Next
                End If
            End If

        End If
        Dim dlgGuardar As New SaveFileDialog()
        dlgGuardar.Filter = "Archivos CSV (*.csv)|*.csv|Archivos de Texto (*.txt)|*.txt"
        dlgGuardar.Title = "Guardar archivo"
        dlgGuardar.FileName = "PlantillaNotaDebitoWallets.csv"

        ' Mostrar el cuadro de diálogo de exportar
        If dlgGuardar.ShowDialog() = DialogResult.OK Then
            ' Crear el archivo CSV a partir del contenido del StringBuilder
            Try
                ' StreamWriter writes UTF-8 by default, so CargarDatosDesdeCSV reads this file as
                ' UTF-8 unless it is saved again in another encoding.
                Using writer As New IO.StreamWriter(dlgGuardar.FileName)
                    writer.Write(csvContent.ToString())
                End Using
            Catch ex As Exception
                MessageBox.Show("Error al crear el archivo: " & ex.Message)
            End Try
        End If
    End Sub
End Class
