' Sets gift cards active or inactive in bulk from a semicolon-separated CSV that has the columns
' CodGiftCard and Activo. Browsing picks the file. Reading loads it into DatosGiftCard through
' CargarDatosDesdeCSV, and ValidarDatos checks each row against the Ws service and fills in the
' card details that the grid shows. Uploading validates again, sends each row's status through
' GuardarGiftCard and, once every row succeeds, renames the file with a "-Procesado" suffix and
' resets the form. Timer1 and Timer2 blink the path box when no file was chosen, and Timer1 and
' Timer3 share the flag field as their blink phase.
Imports System.IO
Imports ClosedXML.Excel
Imports ExcelDataReader
Imports DevComponents.DotNetBar.Controls
Public Class Frm_ActivacionMasivaGiftCard

    ''' <summary>
    ''' Holds the loaded CSV table that reading, validation, the grid binding and the upload loop
    ''' all work on; its first table is the one used throughout.
    ''' </summary>
    Dim DatosGiftCard As New DataSet
    Dim DatosMaestros As New DataSet
    ''' <summary>
    ''' Blink phase shared by Timer1 and Timer3: False means the next tick paints the normal colour,
    ''' True means it paints yellow.
    ''' </summary>
    Dim flag As Boolean
    Dim Upload As Boolean
    Dim Actualiza As String

    Private Sub Frm_AsistenteData_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DatosMaestros = Ws.GetGitfCardSelect("")

        Txt_RutaData.BackColor = Color.White
        Btn_uploadPOS.Enabled = False
    End Sub

    Private Sub Btn_BuscArchivo_Click(sender As Object, e As EventArgs) Handles Btn_BuscArchivo.Click
        Txt_RutaData.BackColor = Color.White
        Timer1.Stop()
        With OpenFileDialog1
            .Title = "Seleccionar archivo CSV"
            .Filter = "Archivos CSV (*.csv)|*.csv|Todos los archivos (*.*)|*.*"
            .Multiselect = False
        End With
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Me.Txt_RutaData.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

#Region "Cargar plantilla de datos para la creacion masiva de Gift Cards"

    ''' <summary>
    ''' Full reset: also clears the path text and the dialog's file name, so the next read needs a
    ''' new file to be chosen.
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
        Me.Timer1.Stop()
        Me.Timer2.Stop()
        Me.Timer3.Stop()

    End Sub

    ''' <summary>
    ''' Unlike LimpiarControles, keeps the path text and the dialog's file name, so the operator can
    ''' fix the CSV and read it again without browsing.
    ''' </summary>
    Private Sub ReiniciarCarga()
        grd_Datos.DataSource = Nothing
        Btn_LeerData.Enabled = True
        Btn_BuscArchivo.Enabled = True
        DatosGiftCard.Clear()
        Txt_RutaData.BackColor = Color.White

        Btn_uploadPOS.Enabled = False

        Me.Timer1.Stop()
        Me.Timer2.Stop()
        Me.Timer3.Stop()
    End Sub


    Private Sub LeerDataCrear()
        Actualiza = "1"

        Try
            If Txt_RutaData.TextLength = 0 Then
                flag = False
                ' Timer1 toggles the colour every 300 ms and Timer2 stops it after 2500 ms, so
                ' about 8 ticks run; the box starts yellow with flag False, so the ticks alternate
                ' white, yellow, and Timer2 finally leaves it white.
                Timer1.Interval = 300
                Timer1.Start()
                Timer2.Interval = 2500
                Timer2.Start()

                Txt_RutaData.BackColor = Color.FromArgb(254, 240, 158)

                FrmMensaje_SoloAceptar.Show("Debe seleccionar la Plantilla de Datos", "Información del Sistema")

                Exit Sub
            Else
                Show_Progress("Leyendo plantilla de datos", 10)
                ' The path is taken from the dialog, not from the text box; a path typed by hand
                ' without browsing leaves FileName empty, and the exception below is reported by
                ' the outer Catch.
                Dim rutaArchivo As String = OpenFileDialog1.FileName

                If String.IsNullOrEmpty(rutaArchivo) Then
                    Throw New ArgumentNullException()
                End If
                Dim extension As String = Path.GetExtension(rutaArchivo)

                ' The comparison ignores case, so a file whose name ends in ".CSV" or ".Csv" is
                ' accepted.
                If Not String.Equals(extension, ".csv", StringComparison.OrdinalIgnoreCase) Then
                    Throw New ArgumentException("La extensión " & extension & " del archivo no está permitida.")
                End If
                ' The first CSV line becomes the column names, so a file without CodGiftCard or
                ' Activo headers makes the row loop below throw, and the outer Catch shows the
                ' message.
                DatosGiftCard = CargarDatosDesdeCSV(rutaArchivo, "GiftCard")

                ' These columns are added with their types so ValidarDatos can copy service data
                ' into them; a CSV header with one of these names keeps the String type given by
                ' CargarDatosDesdeCSV.
                If Not DatosGiftCard.Tables(0).Columns.Contains("CodCliente") Then
                    DatosGiftCard.Tables(0).Columns.Add("CodCliente", GetType(String))
                End If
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

                ' Rows shorter than the header leave DBNull in missing fields; these are turned
                ' into "" and other values are trimmed (e.g. " 1234 " becomes "1234"), so
                ' ValidarDatos rejects blanks through its length check.
                For cont As Integer = 0 To DatosGiftCard.Tables(0).Rows.Count - 1
                    If IsDBNull(DatosGiftCard.Tables(0).Rows(cont)("CodGiftCard")) Then
                        DatosGiftCard.Tables(0).Rows(cont)("CodGiftCard") = ""
                    Else
                        DatosGiftCard.Tables(0).Rows(cont)("CodGiftCard") = Trim(CType(DatosGiftCard.Tables(0).Rows(cont)("CodGiftCard"), String))
                    End If

                    If IsDBNull(DatosGiftCard.Tables(0).Rows(cont)("Activo")) Then
                        DatosGiftCard.Tables(0).Rows(cont)("Activo") = ""
                    Else
                        DatosGiftCard.Tables(0).Rows(cont)("Activo") = Trim(CType(DatosGiftCard.Tables(0).Rows(cont)("Activo"), String))
                    End If
                Next cont
                ' ValidarDatos returns "0" on success or the message for the first bad row.
                Dim Valida As String = ValidarDatos()

                If Valida <> "0" Then
                    Try
                        CerrarSplashRobusto()
                    Catch ex As Exception
                        'do nothing
                    End Try
                    FrmMensaje_SoloAceptar.Show(Valida, "Información del Sistema")
                    ' Rows validated before the failing one were already filled, so the table is
                    ' cleared rather than shown partly filled.
                    ReiniciarCarga()
                    Exit Sub
                End If

                ' The table name "GiftCard" comes from the CargarDatosDesdeCSV call above.
                grd_Datos.DataSource = DatosGiftCard.Tables("GiftCard")
                grd_Datos.AllowUserToAddRows = False
                FormatearGrid(grd_Datos)
                DarFormato()
                ' Reading and browsing stay disabled until Cancelar or a successful upload calls
                ' LimpiarControles, so the loaded set cannot change before it is sent.
                Btn_LeerData.Enabled = False
                Btn_BuscArchivo.Enabled = False

                Try
                    CerrarSplashRobusto()
                Catch ex As Exception
                    'do nothing
                End Try
                Btn_uploadPOS.Enabled = True
            End If
        Catch ex As Exception
            Try
                CerrarSplashRobusto()
            Catch
                'do nothing
            End Try
            MessageBox.Show(ex.Message)
            Try
                CerrarSplashRobusto()
            Catch
                'do nothing
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Any missing column throws, and the empty Catch then skips the rest of the formatting without
    ''' showing an error.
    ''' </summary>
    Private Sub DarFormato()

        Try
            grd_Datos.Columns("CodGiftCard").HeaderText = "Cod. GiftCard"
            grd_Datos.Columns("Activo").HeaderText = "Activa"
            grd_Datos.Columns("Descripcion").HeaderText = "Descripción"
            grd_Datos.Columns("Saldo").HeaderText = "Saldo"
            grd_Datos.Columns("SaldoActual").HeaderText = "Saldo Actual"
            grd_Datos.Columns("FechaActivacion").HeaderText = "Fecha de Activación"
            grd_Datos.Columns("FechaVencimiento").HeaderText = "Fecha de Vencimiento"
            grd_Datos.Columns("CodCliente").HeaderText = "Cod. Cliente Asignado"

            grd_Datos.Columns("CodGiftCard").DisplayIndex = 0
            grd_Datos.Columns("Activo").DisplayIndex = 1
            grd_Datos.Columns("Descripcion").DisplayIndex = 2
            grd_Datos.Columns("CodCliente").DisplayIndex = 3
            grd_Datos.Columns("Saldo").DisplayIndex = 4
            grd_Datos.Columns("SaldoActual").DisplayIndex = 5
            grd_Datos.Columns("FechaActivacion").DisplayIndex = 6
            grd_Datos.Columns("FechaVencimiento").DisplayIndex = 7

            grd_Datos.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            grd_Datos.Columns("Saldo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            grd_Datos.Columns("FechaActivacion").DefaultCellStyle.Format = "d"
            grd_Datos.Columns("FechaVencimiento").DefaultCellStyle.Format = "d"

            ' The currency format uses en-US regardless of machine culture, e.g. a Decimal 1234.5
            ' shows as "$1,234.50"; a Saldo column read from the CSV as text is shown unformatted.
            grd_Datos.Columns("Saldo").DefaultCellStyle.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("en-US")
            grd_Datos.Columns("Saldo").DefaultCellStyle.Format = "C2"

            grd_Datos.Columns("SaldoActual").DefaultCellStyle.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("en-US")
            grd_Datos.Columns("SaldoActual").DefaultCellStyle.Format = "C2"
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds one table whose columns are all String, named from the first line; each later line
    ''' becomes a row.
    ''' </summary>
    Function CargarDatosDesdeCSV(ByVal rutaArchivo As String, ByVal NomTabla As String) As DataSet

        Dim dataSet As New DataSet()

        Dim dataTable As New DataTable()

        Using reader As New StreamReader(rutaArchivo)

            Dim esPrimeraLinea As Boolean = True

            While Not reader.EndOfStream

                Dim linea As String = reader.ReadLine()

                ' The split is plain, with no quote handling, so a value that contains ";" is
                ' broken into extra fields.
                Dim campos As String() = linea.Split(";"c)

                If esPrimeraLinea Then

                    For Each campo As String In campos

                        dataTable.Columns.Add(campo)

                    Next

                    esPrimeraLinea = False

                Else

                    ' A line with more fields than the header throws; a line with fewer leaves the
                    ' remaining columns DBNull; a blank line adds a row whose first field is "".
                    dataTable.Rows.Add(campos)

                End If

            End While

        End Using

        dataTable.TableName = NomTabla

        dataSet.Tables.Add(dataTable)

        Return dataSet

    End Function

    ''' <summary>
    ''' Returns "0" when the service accepted the status and "1" after showing an error, so the
    ''' caller can stop at the first failure.
    ''' </summary>
    Private Function GuardarGiftCard(ByRef DrGiftCard As DataRow) As String

        Try

            ' Activo is sent as a Boolean: True only for "SI" after trimming and upper-casing, so
            ' "si " counts as active and "NO" as inactive.
            Dim crearGiftCard As String = Ws.UpdateEstatusGiftCard(DrGiftCard("CodGiftCard"), UCase(Trim(DrGiftCard("Activo"))) = "SI")
            If crearGiftCard <> "0" Then
                MsgBox(String.Format("Error creando gift card: {0}", crearGiftCard), MsgBoxStyle.Critical)
                Return "1"
            End If

            Return "0"

        Catch ex As Exception
            MsgBox(String.Format("Error en Funcion Guardar: {0}", ex.Message))
            Return "1"
        End Try

    End Function
#End Region

    Private Sub Btn_LeerData_Click(sender As Object, e As EventArgs) Handles Btn_LeerData.Click
        LeerDataCrear()
    End Sub

    Private Sub Frm_AsistenteData_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Ends every running process named "splash"; errors such as a process already having
            ' exited are ignored so closing goes on.
            For Each proceso As Process In Process.GetProcessesByName("splash")
                proceso.Kill()
            Next
        Catch ex As Exception
            'do nothing
        End Try
    End Sub

    ''' <summary>
    ''' Returns "0" when all rows pass, otherwise the message for the first failing row; rows before
    ''' it have already had their detail columns filled.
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
        Else
            ' After LimpiarControles the table still exists with no rows, so the loop is skipped
            ' and "0" is returned.
            If DatosGiftCard.Tables.Count > 0 Then
                For Each DR As DataRow In DatosGiftCard.Tables(0).Rows
                    If IsDBNull(DR("CodGiftCard")) Then
                        Return "No se ha ingresado un Codigo de GiftCard"
                    Else
                        Try
                            If Len(Trim(DR("CodGiftCard"))) = 0 Then
                                Return "No se ha ingresado un Codigo de GiftCard"
                            Else
                                ' Each row costs a call here and another to GetGitfCardSelect
                                ' below, and both happen again when uploading.
                                If Not Ws.GetGitfCardVerifyExists(CType(DR("CodGiftCard"), String)) Then
                                    Return String.Format("La Gift Card ""{0}"" no se encuentra registrada", DR("CodGiftCard"))
                                End If
                            End If
                        Catch ex As Exception
                            Return ex.Message
                        End Try
                    End If

                    If IsDBNull(DR("Activo")) Then
                        Return "No se ha ingresado un Estado de acividad para la GiftCard"
                    Else
                        Try
                            If Len(Trim(DR("Activo").ToString())) = 0 Then
                                Return "No se ha ingresado un Estado de acividad para la GiftCard"
                            Else
                                ' Only SI or NO, in any case and with surrounding spaces, are
                                ' accepted, matching the test GuardarGiftCard uses.
                                If Not (UCase(Trim(DR("Activo").ToString())) = "NO" Or UCase(Trim(DR("Activo").ToString())) = "SI") Then
                                    Return "No se ha ingresado un Estado de acividad válido para la GiftCard"
                                End If
                            End If
                        Catch ex As Exception
                            Return "No se ha ingresado un Estado de acividad para la GiftCard"
                        End Try
                    End If

                    'Lectura de datos
                    Dim DsGiftCard As New DataSet

                    DsGiftCard = Ws.GetGitfCardSelect(DR("CodGiftCard"))
                    If DsGiftCard.Tables(0).Rows.Count > 0 Then
                        DR("CodCliente") = DsGiftCard.Tables(0).Rows(0)("CodCliente")
                        DR("Descripcion") = DsGiftCard.Tables(0).Rows(0)("Descripcion")
                        DR("Saldo") = DsGiftCard.Tables(0).Rows(0)("Saldo")
                        DR("SaldoActual") = DsGiftCard.Tables(0).Rows(0)("SaldoActual")
                        DR("FechaActivacion") = DsGiftCard.Tables(0).Rows(0)("FechaActivacion")
                        ' The service's FechaAnulacion value is what fills the FechaVencimiento
                        ' column shown in the grid.
                        DR("FechaVencimiento") = DsGiftCard.Tables(0).Rows(0)("FechaAnulacion")
                    Else
                        Return String.Format("La GiftCard ""{0}"" no se encuentra registrada", DR("CodGiftCard"))
                    End If
                Next
            Else
                Return "No existen registros cargados"
            End If

            Return "0"
        End If
    End Function

    ''' <summary>
    ''' Validation runs again so the rows are checked against the table's current contents and the
    ''' service's current data before any update is sent.
    ''' </summary>
    Private Sub Btn_uploadPOS_Click(sender As Object, e As EventArgs) Handles Btn_uploadPOS.Click
        Dim Valida As String = ValidarDatos()

        If Valida <> "0" Then
            Try
                CerrarSplashRobusto()
            Catch ex As Exception
                'do nothing
            End Try
            FrmMensaje_SoloAceptar.Show(Valida, "Información del Sistema")
            Exit Sub
        End If

        For Each DR As DataRow In DatosGiftCard.Tables(0).Rows
            ' Stops at the first failure; rows before it were already updated, the file keeps its
            ' name and the grid stays loaded, so sending again resends those rows too.
            If GuardarGiftCard(DR) <> "0" Then Exit Sub
        Next

        ' The rename uses the text box path; if the move fails a message is shown, but the
        ' controls are still cleared and the success message still appears.
        RenombraArchivoCSV(Txt_RutaData.Text)
        LimpiarControles()

        FrmMensaje_SoloAceptar.Show("Archivo procesado Correctamente", "Información del Sistema")


    End Sub

    ''' <summary>
    ''' Overwrites the file with a header line and one line per row, using the same ";" layout that
    ''' CargarDatosDesdeCSV reads; returns False if writing throws.
    ''' </summary>
    Public Function EscribirDatosCSV(rutaArchivo As String, Dt As DataTable) As Boolean
        Dim resultado As Boolean

        Try

            Using writer As New StreamWriter(rutaArchivo)

                Dim separador As String = ";" ' Puedes cambiar el separador según tus preferencias.

                Dim encabezado As String = String.Join(separador, Dt.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName))

                writer.WriteLine(encabezado)

                ' Escribe las filas de datos.

                For Each fila As DataRow In Dt.Rows

                    ' Values are written with their string form and no quoting; DBNull becomes an
                    ' empty field.
                    Dim contenidoFila As String = String.Join(";", fila.ItemArray)

                    writer.WriteLine(contenidoFila)

                Next

            End Using
            resultado = True
        Catch ex As Exception
            resultado = False
        End Try

        Return resultado
    End Function

    Public Function RenombraArchivoCSV(rutaArchivo As String) As Boolean
        Dim resultado As Boolean
        Try
            Dim pRutaArchivo As String = rutaArchivo
            ' The file name is upper-cased and every ".CSV" in it is replaced; the folder keeps its
            ' case, e.g. "C:\datos\lote.csv" becomes "C:\datos\LOTE-Procesado.csv".
            Dim nuevoNombre As String = IO.Path.Combine(IO.Path.GetDirectoryName(rutaArchivo), Replace(UCase(IO.Path.GetFileName(rutaArchivo)), UCase(".csv"), "-Procesado.csv"))

            ' Nombre original del archivo

            Dim Ruta As String = pRutaArchivo

            Dim nombreOriginal As String = Ruta

            ' Intenta renombrar el archivo

            Try
                ' A move error, for example when a "-Procesado" file already exists, is shown here
                ' and the function still returns True; False comes only from errors building the
                ' new path.
                File.Move(nombreOriginal, nuevoNombre)
            Catch ex As Exception

                MsgBox("Error al renombrar el archivo: " & ex.Message)
            End Try
            resultado = True
        Catch ex As Exception
            resultado = False
        End Try
        Return resultado

    End Function

    ''' <summary>
    ''' Alternates the path box between yellow and white on each tick.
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
    ''' Ends every blink at once and restores the normal colours of both controls, whichever phase
    ''' the flag was in.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer1.Stop()
        Timer2.Stop()
        Timer3.Stop()

        If Txt_RutaData.BackColor = Color.FromArgb(254, 240, 158) Then
            Txt_RutaData.BackColor = Color.White
        End If

        If Me.Btn_LeerData.BackColor = Color.FromArgb(254, 240, 158) Then
            Me.Btn_LeerData.BackColor = Color.FromArgb(140, 177, 218)
        End If

    End Sub

    ''' <summary>
    ''' Alternates Btn_LeerData between yellow and its normal blue, using the same flag as Timer1.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        If flag Then
            Me.Btn_LeerData.BackColor = Color.FromArgb(254, 240, 158)
            flag = False
        Else
            Me.Btn_LeerData.BackColor = Color.FromArgb(140, 177, 218)
            flag = True
        End If
    End Sub

    Private Sub Btn_ExportarPlantilla_Click(sender As Object, e As EventArgs) Handles Btn_ExportarPlantilla.Click
        Dim csvContent As New System.Text.StringBuilder()
        csvContent.AppendLine("CodGiftCard;Activo")
        ' The sample rows have empty codes, so a template loaded without filling in codes fails
        ' validation on its first row.
        csvContent.AppendLine(";SI")
        csvContent.AppendLine(";NO")

        Dim saveFileDialog As New SaveFileDialog()
        saveFileDialog.Filter = "Archivos CSV (*.csv)|*.csv"
        saveFileDialog.Title = "Guardar archivo CSV"
        saveFileDialog.FileName = "PlantillaActivacionGiftCards.csv"

        If saveFileDialog.ShowDialog() = DialogResult.OK Then
            Try
                Using writer As New StreamWriter(saveFileDialog.FileName)
                    writer.Write(csvContent.ToString())
                End Using
            Catch ex As Exception
                MessageBox.Show("Error al crear el archivo: " & ex.Message)
            End Try
        End If
    End Sub

End Class
