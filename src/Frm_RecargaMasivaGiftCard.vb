' Loads a semicolon-separated file of gift card top-ups into a grid, checks every row, and then
' submits each row as a top-up. The steps run in order: Btn_BuscArchivo picks the file,
' LeerDataCrear parses it through CargarDatosDesdeCSV, trims the codes and calls ValidarDatos, and
' only a "0" from ValidarDatos binds the grid and enables Btn_uploadPOS. Btn_uploadPOS_Click
' validates again, sends rows one at a time through GuardarGiftCard, renames the file and clears
' the form. DatosGiftCard is the state these steps share, and ValidarDatos writes looked-up card
' details into its rows. Timer1 and Timer2 blink the path box when no file was chosen, and
' Btn_ExportarPlantilla writes a header-only template.
Imports BELRINIA.Globales
Imports System.IO
Imports System.Text

Public Class Frm_RecargaMasivaGiftCard
    ''' <summary>
    ''' Holds the loaded file as a single table named GiftCard. It is replaced on each read, emptied
    ''' on reset, bound to grd_Datos after validation and shrunk row by row as top-ups succeed.
    ''' </summary>
    Dim DatosGiftCard As New DataSet
    Dim DatosMaestros As New DataSet
    ''' <summary>
    ''' Blink phase shared by Timer1_Tick and Timer3_Tick: each tick flips it and picks the color
    ''' from it, and callers set it False before starting Timer1.
    ''' </summary>
    Dim flag As Boolean
    Dim Upload As Boolean
    Dim Actualiza As String

    ''' <summary>
    ''' Btn_uploadPOS starts disabled and is enabled only by LeerDataCrear after a file passes
    ''' ValidarDatos.
    ''' </summary>
    Private Sub Frm_AsistenteData_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DatosMaestros = Ws.GetGitfCardSelect("")
        Txt_RutaData.BackColor = Color.White
        Btn_uploadPOS.Enabled = False
    End Sub
    Private Sub Btn_BuscArchivo_Click(sender As Object, e As EventArgs) Handles Btn_BuscArchivo.Click
        Txt_RutaData.BackColor = Color.White
        ' Stops the path box blinking; Timer2 is left running and still resets the colors when it
        ' fires.
        Timer1.Stop()

        With OpenFileDialog1
            .Title = "Seleccionar archivo CSV"
            .Filter = "Archivos CSV (*.csv)|*.csv|Todos los archivos (*.*)|*.*"
            .Multiselect = False
        End With

        ' On Cancel the previous path stays in both Txt_RutaData and the dialog's FileName, and
        ' LeerDataCrear reads the latter.
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Txt_RutaData.Text = OpenFileDialog1.FileName
        End If
    End Sub
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub
    ''' <summary>
    ''' Full reset. Unlike ReiniciarCarga it also empties the path box and the dialog's FileName, so
    ''' the next read blinks the path box until a file is chosen again.
    ''' </summary>
    Private Sub LimpiarControles()
        Txt_RutaData.Text = ""
        grd_Datos.DataSource = Nothing

        Btn_LeerData.Enabled = True
        Btn_BuscArchivo.Enabled = True

        DatosGiftCard.Clear()
        Txt_RutaData.BackColor = Color.White
        OpenFileDialog1.FileName = ""
        Btn_uploadPOS.Enabled = False

        Timer1.Stop()
        Timer2.Stop()
        Timer3.Stop()
    End Sub
    ''' <summary>
    ''' Reset after a failed validation. It keeps the chosen path so the user can correct the file
    ''' and read it again without browsing.
    ''' </summary>
    Private Sub ReiniciarCarga()
        grd_Datos.DataSource = Nothing

        Btn_LeerData.Enabled = True
        Btn_BuscArchivo.Enabled = True

        DatosGiftCard.Clear()
        Txt_RutaData.BackColor = Color.White
        Btn_uploadPOS.Enabled = False

        Timer1.Stop()
        Timer2.Stop()
        Timer3.Stop()
    End Sub

    ''' <summary>
    ''' Reads the chosen file, completes its columns, normalizes the codes and validates every row;
    ''' the grid is bound and upload enabled only when ValidarDatos returns "0". Any exception, such
    ''' as a file without a CodGiftCard column or a line with more fields than the header, ends in
    ''' the outer Catch and shows its message.
    ''' </summary>
    Private Sub LeerDataCrear()
        'Inicio = 1: Crear
        '       = 2: Actualizar
        Actualiza = "1"

        Try
            ' Only checks that the box is non-empty; the file actually read is the dialog's
            ' FileName. Timer1 toggles the highlight every 300 ms and Timer2 stops it after 2500
            ' ms, so the box flips about eight times.
            If Txt_RutaData.TextLength = 0 Then
                flag = False     'Titilando
                Timer1.Interval = 300
                Timer1.Start()

                Timer2.Interval = 2500
                Timer2.Start()

                Txt_RutaData.BackColor = Color.FromArgb(254, 240, 158)

                FrmMensaje_SoloAceptar.Show("Debe seleccionar la Plantilla de Datos", "Información del Sistema")
            Else
                Show_Progress("Leyendo plantilla de datos", 10)

                ' A path typed into the box without using the dialog leaves FileName empty, which
                ' raises the ArgumentNullException below and shows its message.
                Dim rutaArchivo As String = OpenFileDialog1.FileName

                If String.IsNullOrEmpty(rutaArchivo) Then
                    Throw New ArgumentNullException()
                End If

                Dim extension As String = Path.GetExtension(rutaArchivo)
                ' The comparison ignores case, so a file ending in ".CSV", which the open dialog
                ' lists, is accepted here.
                If Not String.Equals(extension, ".csv", StringComparison.OrdinalIgnoreCase) Then
                    Throw New ArgumentException("La extensión " & extension & " del archivo no está permitida.")
                End If

                ' Every column read from the file is typed String, so MontoRecarga and
                ' FechaVencimiento stay text until ValidarDatos converts them with CDec and CDate.
                DatosGiftCard = CargarDatosDesdeCSV(rutaArchivo, "GiftCard")
                ' ValidarDatos writes the looked-up card details into these columns, so each must
                ' exist before it runs; a file that already has one of them keeps its own column.
                If Not DatosGiftCard.Tables(0).Columns.Contains("Descripcion") Then
                    DatosGiftCard.Tables(0).Columns.Add("Descripcion", GetType(String))
                End If
                If Not DatosGiftCard.Tables(0).Columns.Contains("Saldo") Then
                    DatosGiftCard.Tables(0).Columns.Add("Saldo", GetType(Decimal))
                End If
                If Not DatosGiftCard.Tables(0).Columns.Contains("SaldoActual") Then
                    DatosGiftCard.Tables(0).Columns.Add("SaldoActual", GetType(Decimal))
                End If
                If Not DatosGiftCard.Tables(0).Columns.Contains("FechaActivacion") Then
                    DatosGiftCard.Tables(0).Columns.Add("FechaActivacion", GetType(Date))
                End If
                If Not DatosGiftCard.Tables(0).Columns.Contains("FechaVencimiento") Then
                    DatosGiftCard.Tables(0).Columns.Add("FechaVencimiento", GetType(Date))
                End If

                ' Fields missing at the end of a short line arrive as DBNull. Turning them into ""
                ' and trimming means an empty code is reported by the length checks in
                ' ValidarDatos, and the trimmed codes are what the lookups and
                ' UpdateRecargaGiftCard receive.
                For i As Integer = 0 To DatosGiftCard.Tables(0).Rows.Count - 1
                    If IsDBNull(DatosGiftCard.Tables(0).Rows(i)("CodGiftCard")) Then
                        DatosGiftCard.Tables(0).Rows(i)("CodGiftCard") = ""
                    Else
                        DatosGiftCard.Tables(0).Rows(i)("CodGiftCard") = Trim(DatosGiftCard.Tables(0).Rows(i)("CodGiftCard"))
                    End If
                    If IsDBNull(DatosGiftCard.Tables(0).Rows(i)("CodCliente")) Then
                        DatosGiftCard.Tables(0).Rows(i)("CodCliente") = ""
                    Else
                        DatosGiftCard.Tables(0).Rows(i)("CodCliente") = Trim(DatosGiftCard.Tables(0).Rows(i)("CodCliente"))
                    End If
                Next
                ' Besides checking, ValidarDatos fills Descripcion, Saldo, SaldoActual and
                ' FechaActivacion of each row found in the lookup, which is why binding and
                ' formatting come after it.
                Dim respuesta = ValidarDatos()

                If respuesta <> "0" Then
                    Try
                        ' Errors while closing the progress display are swallowed so the message
                        ' and the reset still happen.
                        CerrarSplashRobusto()
                    Catch ex As Exception
                    End Try

                    FrmMensaje_SoloAceptar.Show(respuesta, "Información del Sistema")
                    ReiniciarCarga()
                    Exit Sub
                End If
                ' Bound by table name, which matches the "GiftCard" passed to CargarDatosDesdeCSV.
                grd_Datos.DataSource = DatosGiftCard.Tables("GiftCard")
                grd_Datos.AllowUserToAddRows = False
                FormatearGrid(grd_Datos)
                DarFormato()
                ' Reading stays locked until a cancel or a completed upload resets the form, so
                ' the bound data cannot be replaced during an upload.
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
        End Try
    End Sub
    ''' <summary>
    ''' Every column is looked up by name inside one Try. A missing column throws, and the empty
    ''' Catch leaves the remaining formatting undone without any message.
    ''' </summary>
    Private Sub DarFormato()
        Try
            grd_Datos.Columns("CodGiftCard").HeaderText = "Cod. GiftCard"
            grd_Datos.Columns("Descripcion").HeaderText = "Descripción"
            grd_Datos.Columns("Saldo").HeaderText = "Saldo"
            grd_Datos.Columns("SaldoActual").HeaderText = "Saldo"
            grd_Datos.Columns("MontoRecarga").HeaderText = "Monto Recarga"
            grd_Datos.Columns("FechaActivacion").HeaderText = "Fecha de Activación"
            grd_Datos.Columns("FechaVencimiento").HeaderText = "Fecha de Vencimiento"
            grd_Datos.Columns("CodCliente").HeaderText = "Cod. Cliente Asignado"

            grd_Datos.Columns("CodGiftCard").DisplayIndex = 0
            grd_Datos.Columns("Descripcion").DisplayIndex = 1
            grd_Datos.Columns("CodCliente").DisplayIndex = 2
            grd_Datos.Columns("Saldo").DisplayIndex = 3
            grd_Datos.Columns("SaldoActual").DisplayIndex = 4
            grd_Datos.Columns("MontoRecarga").DisplayIndex = 5
            grd_Datos.Columns("FechaActivacion").DisplayIndex = 6
            grd_Datos.Columns("FechaVencimiento").DisplayIndex = 7

            grd_Datos.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            grd_Datos.Columns("Saldo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' "d" is the short date pattern of the current culture, since no FormatProvider is set
            ' for the date columns.
            grd_Datos.Columns("FechaActivacion").DefaultCellStyle.Format = "d"
            grd_Datos.Columns("FechaVencimiento").DefaultCellStyle.Format = "d"

            ' Currency uses en-US whatever the machine culture is, so a Saldo of 1234.5 shows as
            ' $1,234.50.
            grd_Datos.Columns("Saldo").DefaultCellStyle.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("en-US")
            grd_Datos.Columns("Saldo").DefaultCellStyle.Format = "C2"

            grd_Datos.Columns("SaldoActual").DefaultCellStyle.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("en-US")
            grd_Datos.Columns("SaldoActual").DefaultCellStyle.Format = "C2"

            grd_Datos.Columns("MontoRecarga").DefaultCellStyle.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("en-US")
            grd_Datos.Columns("MontoRecarga").DefaultCellStyle.Format = "C2"
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Splits each line on ';' with no handling of quotes. The first line gives the String column
    ''' names and every later line, blank ones included, becomes a row. A line with fewer fields
    ''' leaves the rest DBNull, while one with more fields, or a header with a repeated name,
    ''' throws. An empty file returns a table with no columns.
    ''' </summary>
    Public Function CargarDatosDesdeCSV(rutaArchivo As String, NomTabla As String) As DataSet
        Dim dataSet As New DataSet()
        Dim dataTable As New DataTable()

        ' Leer el contenido del archivo CSV
        Using reader As New StreamReader(rutaArchivo)
            Dim esEncabezado As Boolean = True

            While Not reader.EndOfStream
                Dim linea As String = reader.ReadLine()
                Dim valores As String() = linea.Split(";"c)

                ' Si es la primera línea, tratarla como encabezado y crear las columnas
                If esEncabezado Then
                    For Each valor As String In valores
                        dataTable.Columns.Add(valor)
                    Next
                    esEncabezado = False
                Else
                    ' Agregar una fila a la tabla
                    dataTable.Rows.Add(valores)
                End If
            End While
        End Using

        dataTable.TableName = NomTabla
        dataSet.Tables.Add(dataTable)

        Return dataSet
    End Function
    ''' <summary>
    ''' Sends the row's four template fields as they are stored, so MontoRecarga and
    ''' FechaVencimiento go as the text read from the file. It returns "1" after showing a message
    ''' when the call returns anything but "0" or throws, and Btn_uploadPOS_Click stops on that
    ''' value.
    ''' </summary>
    Private Function GuardarGiftCard(ByRef DrGiftCard As DataRow) As String

        Try
            Dim resultado = Ws.UpdateRecargaGiftCard(
                DrGiftCard("CodGiftCard"),
                DrGiftCard("CodCliente"),
                DrGiftCard("MontoRecarga"),
                DrGiftCard("FechaVencimiento")
            )

            ' Manejar el resultado de la ejecución
            If resultado <> "0" Then
                MsgBox(String.Format("Error creando gift card: {0}", resultado), vbCritical)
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
    ''' Kills every running process named "splash" so none is left behind by the form; failures such
    ''' as denied access are ignored.
    ''' </summary>
    Private Sub Frm_AsistenteData_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            Dim procesos() As Process = Process.GetProcessesByName("splash")
            For Each proceso As Process In procesos
                proceso.Kill()
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns "0" when every row passes; otherwise it returns the message of the first failing
    ''' check in the first failing row, so one run reports one problem. Each row's code, client,
    ''' amount and expiry text are checked first. The card is then read with GetGitfCardSelect, its
    ''' details are copied into the row, and the client match, balance limit, dates, assignment and
    ''' state are checked.
    ''' </summary>
    Private Function ValidarDatos() As String
        If Txt_RutaData.TextLength = 0 Then
            flag = False     'Titilando
            Timer1.Interval = 300
            Timer1.Start()

            Timer2.Interval = 2500
            Timer2.Start()

            Txt_RutaData.BackColor = Color.FromArgb(254, 240, 158)
            Upload = True

            Return "Debe seleccionar la Plantilla de Datos para su lectura"
        End If

        ' The resets call Clear(), which empties rows but keeps the table, so this is true only
        ' before the first read. A table with no rows skips the loop and returns "0".
        If DatosGiftCard.Tables.Count <= 0 Then
            Return "No existen registros cargados"
        End If

        For Each DrGif As DataRow In DatosGiftCard.Tables(0).Rows
            If IsDBNull(DrGif("CodGiftCard")) Then
                Return "No se ha ingresado una fecha para la de activación para la GiftCard"
            Else
                Try
                    If Len(Trim(DrGif("CodGiftCard"))) = 0 Then
                        Return "No se ha ingresado un Codigo de GiftCard"
                    Else
                        ' Existence is checked before GetGitfCardSelect so an unknown code gets
                        ' this message; any exception from the call is returned as the message.
                        If Not Ws.GetGitfCardVerifyExists(DrGif("CodGiftCard")) Then
                            Return String.Format("La Gift Card ""{0}"" no se encuentra registrada", DrGif("CodGiftCard"))
                        End If
                    End If
                Catch ex As Exception
                    Return ex.Message
                End Try
            End If

            If IsDBNull(DrGif("CodCliente")) Then
                Return "No se ha suminitrado un cliente"
            End If

            Try
                ' An empty client code skips this lookup, but the comparison with the card's
                ' assigned client further down still applies.
                If Len(Trim(DrGif("CodCliente"))) > 0 Then
                    Dim DsCliente As New DataSet
                    DsCliente = Ws.GetClienteSelectRif(Trim(DrGif("CodCliente")))
                    If DsCliente.Tables.Count > 0 Then
                        If DsCliente.Tables(0).Rows.Count > 0 Then
                            'Continua
                        Else
                            Return String.Format("El cliente ""{0}"" no se encuentra registrado en el sistema", DrGif("CodCliente"))
                        End If
                    Else
                        Return String.Format("El cliente ""{0}"" no se encuentra registrado en el sistema", DrGif("CodCliente"))
                    End If
                End If
            Catch ex As Exception
                Return ex.Message
            End Try

            If IsDBNull(DrGif("MontoRecarga")) Then
                Return String.Format("No se ha ingresado un monto de recarga para la GiftCard ""{0}""", DrGif("CodGiftCard"))
            Else
                Try
                    ' Zero and negative amounts are rejected. A value that is not numeric makes CDec
                    ' throw, and the exception message is returned as the validation result.
                    If CDec(DrGif("MontoRecarga")) <= 0 Then
                        Return String.Format("No se ha ingresado un monto válido de recarga  para la GiftCard ""{0}"", el monto debe ser mayor a cero", DrGif("CodGiftCard"))
                    End If
                Catch ex As Exception
                    Return ex.Message
                End Try
            End If

            If IsDBNull(DrGif("FechaVencimiento")) Then
                Return "No se ha ingresado una fecha para la de Vencimiento para la GiftCard"
            Else
                Try
                    ' ToString covers a Date column as well as text. The TypeOf test passes
                    ' whenever CDate succeeds, so a value that CDate cannot parse under the
                    ' current culture reaches the Catch and gets the invalid-date message.
                    If Len(Trim(DrGif("FechaVencimiento").ToString)) = 0 Then
                        Return "No se ha ingresado una fecha para la de Vencimiento para la GiftCard"
                    Else
                        If Not TypeOf CObj(CDate(DrGif("FechaVencimiento"))) Is DateTime Then
                            Return "No se ha ingresado una fecha para la de Vencimiento válida para la GiftCard"
                        End If
                    End If
                Catch ex As Exception
                    Return "No se ha ingresado una fecha para la de Vencimiento válida para la GiftCard"
                End Try
            End If

            Dim dsGiftCard = New DataSet
            dsGiftCard = Ws.GetGitfCardSelect(DrGif("CodGiftCard"))
            ' Tables(0) is expected to be present, and a table with no row counts as an
            ' unregistered card. The details are copied before the remaining checks run.
            If dsGiftCard.Tables(0).Rows.Count > 0 Then
                DrGif("Descripcion") = dsGiftCard.Tables(0).Rows(0)("Descripcion")
                DrGif("Saldo") = dsGiftCard.Tables(0).Rows(0)("Saldo")
                DrGif("SaldoActual") = dsGiftCard.Tables(0).Rows(0)("SaldoActual")
                DrGif("FechaActivacion") = dsGiftCard.Tables(0).Rows(0)("FechaActivacion")

                ' Compared as objects against the trimmed file value, so a blank client in the
                ' file fails here against a card that has an assigned client.
                If DrGif("CodCliente") <> dsGiftCard.Tables(0).Rows(0)("CodCliente") Then
                    Return String.Format("El cliente sumenistrado en la Gift Card ""{0}"" no es el mismo que tiene asignado ", DrGif("CodGiftCard"))
                End If

                ' The looked-up Saldo acts as the card's maximum. This line rejects an amount that
                ' alone exceeds it, and the next rejects one that would push SaldoActual past it.
                ' Example: with Saldo 100 and SaldoActual 70, a top-up of 40 fails (110 > 100) and
                ' 30 passes (exactly 100).
                If CDec(dsGiftCard.Tables(0).Rows(0)("saldo")) < CDec(DrGif("MontoRecarga")) Then
                    Return String.Format("El monto de la recarga es mayor al saldo maximo de la GiftCard ""{0}""", DrGif("CodGiftCard"))
                End If

                If CDec(dsGiftCard.Tables(0).Rows(0)("saldo")) < CDec(dsGiftCard.Tables(0).Rows(0)("SaldoActual")) + CDec(DrGif("MontoRecarga")) Then
                    Return String.Format("El monto de la recarga sobrepasa el saldo maximo de la GiftCard ""{0}""", DrGif("CodGiftCard"))
                End If

                Dim fechaserver As Date = Nothing
                fechaserver = GetServerTimeOrDefault()
                ' Only the date parts are compared, so an expiry equal to today's date from
                ' GetServerTimeOrDefault passes.
                If CDate(DrGif("FechaVencimiento")).Date < fechaserver.Date Then
                    Return String.Format("La fecha de vencimiento ingresada es menor a la fecha actual en la GiftCard ""{0}""", DrGif("CodGiftCard"))
                End If

                If CDate(DrGif("FechaVencimiento")) < CDate(DrGif("FechaActivacion")) Then
                    Return String.Format("La de Vencimiento válida para la GiftCard es menor a su fecha de activación, por favor verifique, Línea en archivo .csv: {0}", DatosGiftCard.Tables(0).Rows.IndexOf(DrGif) + 2)
                End If

                ' DBNull and False are both rejected in Asignada and in Estado, so the card must
                ' be assigned and active.
                If IsDBNull(dsGiftCard.Tables(0).Rows(0)("Asignada")) Then
                    Return String.Format("La GiftCard ""{0}"" no se encuentra asignada", DrGif("CodGiftCard"))
                Else
                    If CType(dsGiftCard.Tables(0).Rows(0)("Asignada"), Boolean) = False Then
                        Return String.Format("La GiftCard ""{0}"" no se encuentra asignada", DrGif("CodGiftCard"))
                    End If
                End If

                If IsDBNull(dsGiftCard.Tables(0).Rows(0)("Estado")) Then
                    Return String.Format("GiftCard ""{0}"" Inactiva", DrGif("CodGiftCard"))
                Else
                    If CType(dsGiftCard.Tables(0).Rows(0)("Estado"), Boolean) = False Then
                        Return String.Format("GiftCard ""{0}"" Inactiva", DrGif("CodGiftCard"))
                    End If
                End If

            Else
                Return String.Format("La GiftCard ""{0}"" no se encuentra registrada", DrGif("CodGiftCard"))
            End If
        Next
        Return "0"

    End Function

    ''' <summary>
    ''' Validates again before sending, so balances and states are checked as they are now. The
    ''' checks also refresh the looked-up columns shown in the grid.
    ''' </summary>
    Private Sub Btn_uploadPOS_Click(sender As Object, e As EventArgs) Handles Btn_uploadPOS.Click
        Dim Respuesta = ValidarDatos()

        If Respuesta <> "0" Then
            Try
                CerrarSplashRobusto()
            Catch ex As Exception
            End Try
            FrmMensaje_SoloAceptar.Show(Respuesta, "Información del Sistema")
            Exit Sub
        End If

        ' Top-ups go one row at a time and stop at the first failure. Each row leaves the grid once
        ' sent, so pressing again sends only the rows not yet applied; the file is not renamed.
        For Each DrGif As DataRow In DatosGiftCard.Tables(0).Select()
            If GuardarGiftCard(DrGif) <> "0" Then
                Exit Sub
            End If
            ' Removing the row also drops it from grd_Datos, which is bound to this table.
            DatosGiftCard.Tables(0).Rows.Remove(DrGif)
        Next
        ' Uses the box's text rather than the dialog's FileName; LimpiarControles then clears
        ' both.
        RenombraArchivoCSV(Txt_RutaData.Text)
        LimpiarControles()
        FrmMensaje_SoloAceptar.Show("Recargas procesadas Correctamente", "Información del Sistema")
    End Sub
    ''' <summary>
    ''' Writes the table in the format CargarDatosDesdeCSV reads: a ';'-joined header, then one line
    ''' per row with each value's text, DBNull written as empty and nothing quoted. An existing file
    ''' is overwritten, and any exception returns False.
    ''' </summary>
    Public Function EscribirDatosCSV(rutaArchivo As String, Dt As DataTable) As Boolean
        Try
            Using Writer As New StreamWriter(rutaArchivo)
                ' Escribir la línea de encabezados (nombres de las columnas del DataTable)
                Dim encabezados = String.Join(";", Dt.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName))
                Writer.WriteLine(encabezados)

                ' Escribir cada fila del DataTable, separando los valores con punto y coma
                For Each fila As DataRow In Dt.Rows
                    Writer.WriteLine(String.Join(";", fila.ItemArray))
                Next
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Builds the new name by upper-casing the file name and replacing every ".CSV" in it, so
    ''' "recargas.csv" becomes "RECARGAS-Procesado.csv" in the same folder. A failed move only shows
    ''' a message and still returns True; False comes only from errors while building the path.
    ''' </summary>
    Public Function RenombraArchivoCSV(rutaArchivo As String) As Boolean
        Try
            Dim rutaOriginal As String = rutaArchivo
            Dim rutaNueva As String

            ' Reemplazar ".csv" con "-Procesado.csv"
            rutaNueva = IO.Path.Combine(IO.Path.GetDirectoryName(rutaArchivo), Replace(UCase(IO.Path.GetFileName(rutaArchivo)), UCase(".csv"), "-Procesado.csv"))

            ' Renombrar el archivo
            Try
                File.Move(rutaOriginal, rutaNueva)
            Catch ex As Exception
                MsgBox("Error al renombrar el archivo: " & ex.Message)
            End Try

            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' flag starts False while the box is already highlighted, so the first tick at 300 ms turns it
    ''' white and the next turns it back.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If flag = True Then
            Txt_RutaData.BackColor = Color.FromArgb(254, 240, 158)
            flag = False
        Else
            Txt_RutaData.BackColor = Color.White
            flag = True
        End If
    End Sub

    ''' <summary>
    ''' Fires once after 2500 ms. It stops all three timers and returns any highlighted control to
    ''' its resting color, whichever phase the blink ended in.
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
    ''' Same blink as Timer1_Tick but on Btn_LeerData. It shares flag with Timer1_Tick and is reset
    ''' by Timer2_Tick.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        If flag = True Then
            Btn_LeerData.BackColor = Color.FromArgb(254, 240, 158)
            flag = False
        Else
            Btn_LeerData.BackColor = Color.FromArgb(140, 177, 218)
            flag = True
        End If
    End Sub

    ''' <summary>
    ''' The template carries only the four columns the file must supply; Descripcion, Saldo,
    ''' SaldoActual and FechaActivacion are filled from the card lookup during validation.
    ''' </summary>
    Private Sub Btn_ExportarPlantilla_Click(sender As Object, e As EventArgs) Handles Btn_ExportarPlantilla.Click
        ' Crear el contenido del archivo CSV
        Dim csvContent As New StringBuilder()
        csvContent.AppendLine("CodGiftCard;CodCliente;MontoRecarga;FechaVencimiento")

        ' Crear la ventana de diálogo para guardar el archivo
        Dim saveFileDialog As New SaveFileDialog()
        saveFileDialog.Filter = "Archivos CSV (*.csv)|*.csv"
        saveFileDialog.Title = "Guardar archivo CSV"
        saveFileDialog.FileName = "PlantillaRecargaGiftCards.csv"

        ' Mostrar la ventana de diálogo y verificar si se presionó el botón OK
        If saveFileDialog.ShowDialog() = DialogResult.OK Then
            ' Obtener la ruta del archivo seleccionado por el usuario
            Dim filePath As String = saveFileDialog.FileName

            ' Escribir el contenido en el archivo
            Try
                ' StreamWriter replaces an existing file of the same name, so the save dialog's
                ' overwrite prompt is the only point where that is confirmed.
                Using writer As New StreamWriter(filePath)
                    writer.Write(csvContent.ToString())
                End Using
            Catch ex As Exception
                MessageBox.Show("Error al crear el archivo: " & ex.Message)
            End Try
        End If
    End Sub

End Class
