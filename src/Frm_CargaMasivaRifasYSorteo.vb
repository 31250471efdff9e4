''' <summary>
''' Reads a semicolon-separated CSV of article codes, quantities and a SI/NO flag, checks every row
''' against the server, and hands the accepted rows to the article grid on Frm_RifasYSorteos that
''' matches TipoSorteo. Btn_LeerData runs LeerDataCrear. It loads the file into DatosPlantilla with
''' CargarDatosDesdeCSV, and ValidarDatos then edits those rows in place. Only when every row passes
''' are they copied into DatosArticulos and bound to grd_Datos. Btn_uploadPOS then pushes codes not
''' already in the target grid, overwrites the source file with the checked rows and renames it.
''' TipoSorteo must be set before loading, because "07" forces every quantity to 1 and hides that
''' column.
''' </summary>
Public Class Frm_CargaMasivaRifasYSorteo

    ''' <summary>
    ''' Any value other than "02", "06" or "07" makes the upload read the tipo 06 grid but add no
    ''' rows.
    ''' </summary>
    Public TipoSorteo As String = "" '02-Rifa Articulos,06-Sorteo Articulos,07-Sorteo Tecnico
    Private DatosPlantilla As New DataSet 'Para guardar los datos de Codigo de Articulo y Cantidad para la busqueda en db por ws
    Private DatosArticulos As New DataSet 'Dataset que cargara los articulos a insertar con su codigo, descripcion y cantidad

    ''' <summary>
    ''' Blink phase flipped on each tick by both Timer1_Tick and Timer3_Tick, so the two blinks
    ''' share one toggle.
    ''' </summary>
    Private flag As Boolean
    Private Upload As Boolean
    Private Actualiza As String

    ''' <summary>
    ''' Builds the Articulos schema once. LimpiarControles and ReiniciarCarga use DataSet.Clear,
    ''' which removes rows but keeps tables and columns, so this schema survives every reset.
    ''' </summary>
    Private Sub Frm_AsistenteData_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Txt_RutaData.BackColor = Color.White
        Btn_uploadPOS.Enabled = False

        DatosArticulos.Tables.Add("Articulos")
        DatosArticulos.Tables("Articulos").Columns.Add("CodArticulo", GetType(String))
        DatosArticulos.Tables("Articulos").Columns.Add("Descripcion", GetType(String))
        DatosArticulos.Tables("Articulos").Columns.Add("Cantidad", GetType(Decimal))
        DatosArticulos.Tables("Articulos").Columns.Add("NoOpcional", GetType(String))

    End Sub

    Private Sub Btn_BuscArchivo_Click(sender As Object, e As EventArgs) Handles Btn_BuscArchivo.Click
        Txt_RutaData.BackColor = Color.White
        ' Stops a blink left over from an earlier warning so the new path is not shown flashing.
        Timer1.Stop()

        With OpenFileDialog1
            .Title = "Seleccionar archivo CSV"
            .Filter = "Archivos CSV (*.csv)|*.csv|Todos los archivos (*.*)|*.*"
            .Multiselect = False
        End With

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Txt_RutaData.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Full reset: unlike ReiniciarCarga it also empties the path box and the dialog's FileName.
    ''' </summary>
    Private Sub LimpiarControles()
        Txt_RutaData.Text = ""
        grd_Datos.DataSource = Nothing
        Btn_LeerData.Enabled = True
        Btn_BuscArchivo.Enabled = True
        DatosPlantilla.Clear()
        DatosArticulos.Clear()
        Txt_RutaData.BackColor = Color.White
        OpenFileDialog1.FileName = ""
        Btn_uploadPOS.Enabled = False
        Timer1.Stop()
        Timer2.Stop()
        Timer3.Stop()
    End Sub
    ''' <summary>
    ''' Keeps the chosen path and dialog file name so the user can correct the same file and read it
    ''' again.
    ''' </summary>
    Private Sub ReiniciarCarga()
        grd_Datos.DataSource = Nothing
        Btn_LeerData.Enabled = True
        Btn_BuscArchivo.Enabled = True
        DatosPlantilla.Clear()
        DatosArticulos.Clear()
        Txt_RutaData.BackColor = Color.White

        Btn_uploadPOS.Enabled = False
        Timer1.Stop()
        Timer2.Stop()
        Timer3.Stop()
    End Sub
    ''' <summary>
    ''' Drives a load: read the CSV, normalise codes, validate through the web service, then copy
    ''' and bind. Every failure ends in a message, and the splash is closed on every exit path
    ''' shown.
    ''' </summary>
    Private Sub LeerDataCrear()

        Actualiza = "1"

        Dim rutaArchivo As String
        Dim extensionArchivo As String

        Try
            ' Only the text box length is tested, but the file actually read is
            ' OpenFileDialog1.FileName, not the text box contents.
            If Txt_RutaData.TextLength = 0 Then
                flag = False
                Timer1.Interval = 300
                Timer1.Start()
                Timer2.Interval = 2500
                Timer2.Start()
                Txt_RutaData.BackColor = Color.FromArgb(254, 240, 158)
                FrmMensaje_SoloAceptar.Show("Debe seleccionar la Plantilla de Datos", "Información del Sistema")
            Else
                Call Show_Progress("Leyendo plantilla de datos", 10)

                'Proceso de carga de datos del CSV a dataset
                rutaArchivo = OpenFileDialog1.FileName

                If String.IsNullOrEmpty(rutaArchivo) Then
                    Throw New ArgumentNullException()
                End If

                extensionArchivo = System.IO.Path.GetExtension(rutaArchivo)
                ' The comparison ignores case, so a file ending in .CSV is accepted.
                If Not String.Equals(extensionArchivo, ".csv", StringComparison.OrdinalIgnoreCase) Then
                    Throw New ArgumentException("La extensión " & extensionArchivo & " del archivo no está permitida.")
                End If

                DatosPlantilla = Me.CargarDatosDesdeCSV(rutaArchivo, "Articulos")
                If DatosPlantilla.Tables.Count > 0 Then
                    If DatosPlantilla.Tables(0).Rows.Count > 0 Then
                        'Descripcion Y Cantidad
                        If Not DatosPlantilla.Tables(0).Columns.Contains("Descripcion") Then
                            ' Only added when the file lacks the column. The tipo 07 template has
                            ' no Cantidad, so here it becomes a Decimal column that the loop fills
                            ' with 1.
                            DatosPlantilla.Tables(0).Columns.Add("Descripcion", GetType(String))
                        End If
                        If Not DatosPlantilla.Tables(0).Columns.Contains("Cantidad") Then
                            DatosPlantilla.Tables(0).Columns.Add("Cantidad", GetType(Decimal))
                        End If

                        ' DBNull codes become "" so ValidarDatos can CStr them and report the
                        ' missing code. Trimming makes " A10 " match "A10" on the server.
                        For I = 0 To DatosPlantilla.Tables(0).Rows.Count - 1

                            If IsDBNull(DatosPlantilla.Tables(0).Rows(I).Item("CodArticulo")) Then
                                DatosPlantilla.Tables(0).Rows(I).Item("CodArticulo") = ""
                            Else
                                DatosPlantilla.Tables(0).Rows(I).Item("CodArticulo") = Trim(CStr(DatosPlantilla.Tables(0).Rows(I).Item("CodArticulo")))
                            End If

                            If TipoSorteo = "07" Then
                                ' Every row gets quantity 1 for tipo 07, so the zero-quantity
                                ' check in ValidarDatos always passes for this type.
                                DatosPlantilla.Tables(0).Rows(I).Item("Cantidad") = 1
                            End If

                        Next

                    Else
                        Throw New ArgumentException("Error al cargar plantilla.El archivo no tine registros para cargar")
                    End If
                Else
                    Throw New ArgumentException("Error al cargar plantilla, No se pudo crear la estructura de Datos")
                End If

                'Ahora Proceso de consulta y validación al servidor vía WS
                Dim Resultado As String = ValidarDatos()


                ' Rows are copied only when Resultado is "0"; on a validation error
                ' ReiniciarCarga clears the read data below.
                If Resultado = "0" Then
                ' Cantidad still holds file text at this point. ValidarDatos has already proved
                ' that CDec accepts it, so the conversion cannot fail here.
                For Each row As DataRow In DatosPlantilla.Tables(0).Rows
                    'Añadir una nueva fila al DataTable de DatosArticulos con los datos calculados
                    Dim nuevaFila As DataRow = DatosArticulos.Tables("Articulos").NewRow()
                    nuevaFila("CodArticulo") = row("CodArticulo")
                    nuevaFila("Descripcion") = row("Descripcion")
                    nuevaFila("Cantidad") = CDec(row("Cantidad"))
                    nuevaFila("NoOpcional") = row("NoOpcional")
                    DatosArticulos.Tables("Articulos").Rows.Add(nuevaFila)
                Next
                End If

                'Si Hubiera Registros Con Error, se muestra Mensaje y se limpian los datos para nueva Carga
                If Resultado <> "0" Then
                    ' Splash errors are ignored so the validation message is still shown.
                    Try
                        CerrarSplashRobusto()
                    Catch ex As Exception
                    End Try

                    FrmMensaje_SoloAceptar.Show(Resultado, "Información del Sistema")

                    'Como el archivo tiene datos incorrectos, entonces se reinicia la carga
                    ReiniciarCarga()

                    ' Returning here leaves the grid unbound and the upload button disabled.
                    Exit Sub
                End If


                grd_Datos.DataSource = DatosArticulos.Tables("Articulos")
                ' Hides the blank new-row line so users cannot type extra articles that skipped
                ' validation.
                grd_Datos.AllowUserToAddRows = False
                FormatearGrid(grd_Datos)
                DarFormato()

                ' LeerDataCrear never clears DatosArticulos, so a second read would append
                ' duplicates. These stay disabled until LimpiarControles or ReiniciarCarga
                ' re-enable them.
                Btn_LeerData.Enabled = False
                Btn_BuscArchivo.Enabled = False

                Try
                    CerrarSplashRobusto()
                Catch ex As Exception
                End Try

                ' Upload is allowed only after a fully validated, bound load.
                Btn_uploadPOS.Enabled = True
            End If

        Catch ex As Exception

            ' The splash is closed both before and after the modal message box, and errors from
            ' either close are ignored.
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
    ''' Column names must match the DatosArticulos schema. Any error, such as an unbound grid, is
    ''' swallowed and the default headers remain.
    ''' </summary>
    Private Sub DarFormato()
        Try

            grd_Datos.Columns("CodArticulo").HeaderText = "Cod.Articulo"
            grd_Datos.Columns("Descripcion").HeaderText = "Descripción"
            grd_Datos.Columns("Cantidad").HeaderText = "Cantidad"
            grd_Datos.Columns("NoOpcional").HeaderText = "No Opcional"

            grd_Datos.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            grd_Datos.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' With NumDecimalesCantidad = 2 the format is "N2", so 1234.5 displays as 1,234.50
            ' under the current culture's separators.
            grd_Datos.Columns("Cantidad").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)

            If TipoSorteo = "07" Then
                grd_Datos.Columns("Cantidad").Visible = False
            Else
                grd_Datos.Columns("Cantidad").Visible = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The first line supplies column names; each later line becomes a row of String values.
    ''' Splitting is on every ';' with no quote handling. A line with more fields than headers makes
    ''' Rows.Add throw, and a shorter line leaves the missing columns DBNull. An empty file returns
    ''' one table with no columns and no rows.
    ''' </summary>
    Public Function CargarDatosDesdeCSV(ByVal rutaArchivo As String, ByVal NomTabla As String) As DataSet
        Dim dsDatos As New DataSet()
        Dim dtDatos As New DataTable()

        Using reader As New System.IO.StreamReader(rutaArchivo)
            Dim isFirstLine As Boolean = True
            While Not reader.EndOfStream
                Dim values As String() = reader.ReadLine().Split(";"c)

                If isFirstLine Then
                    ' Agregar columnas a la tabla
                    For Each columnName As String In values
                        dtDatos.Columns.Add(columnName)
                    Next
                    isFirstLine = False
                Else
                    ' Agregar filas de datos
                    dtDatos.Rows.Add(values)
                End If
            End While
        End Using

        ' The table is named after NomTabla, while callers reach it by index.
        dtDatos.TableName = NomTabla

        ' Agregar el DataTable al DataSet
        dsDatos.Tables.Add(dtDatos)

        Return dsDatos
    End Function

    Private Sub Btn_LeerData_Click(sender As Object, e As EventArgs) Handles Btn_LeerData.Click
        LeerDataCrear()
    End Sub

    ''' <summary>
    ''' Kills every local process named "splash", not just one started by this form, and ignores any
    ''' failure.
    ''' </summary>
    Private Sub Frm_AsistenteData_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            Dim processes = Process.GetProcessesByName("splash")
            For Each proceso In processes
                proceso.Kill()
            Next
        Catch ex As Exception
        End Try
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Returns "0" when every row passes, otherwise the text of the first problem, and stops at
    ''' that row. On the way it rewrites DatosPlantilla rows: server code, description and
    ''' normalised NoOpcional. The whole table goes to the server in one call.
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

            If DatosPlantilla.Tables.Count <= 0 Then
                Return "No existen registros cargados "
            End If

            Dim Resultado As DataSet = New DataSet
            Resultado = Ws.GetArticulosConsultaFromList(DatosPlantilla.Tables(0))

            ' If the server matches none of the codes, the whole file is rejected at once without
            ' per-line detail.
            If Resultado.Tables.Count = 0 OrElse Resultado.Tables(0).Rows.Count = 0 Then

                'Si no encuentra nada entonces retornar error
                Return "No se han podido validar los códigos de articulo, no se encontraron registros en el sistema con los códigos ingresados"

            Else

                'Si encontró algo, entonces validar
                For Each row As DataRow In DatosPlantilla.Tables(0).Rows
                    If String.IsNullOrWhiteSpace(CStr(row("CodArticulo"))) Then
                        Return $"No se ha ingresado un Codigo de articulo en la línea del archivo nro: {DatosPlantilla.Tables(0).Rows.IndexOf(row) + 2}"
                    End If

                    Try
                        If Len(Trim(CStr(row("CodArticulo")))) = 0 Then
                            Return $"No se ha ingresado un Codigo de articulo en la línea del archivo nro: {DatosPlantilla.Tables(0).Rows.IndexOf(row) + 2}"
                        Else
                            ' Single quotes are doubled so the code can sit inside a Select filter
                            ' literal: O'RING becomes 'O''RING'. Either CodArticulo or CodBarra
                            ' may match, so a barcode is accepted. The file value is replaced
                            ' by the matched article code.
                            Dim codigoFiltro As String = Replace(CStr(row("CodArticulo")), "'", "''")
                            Dim filasTabla1 As DataRow() = Resultado.Tables(0).Select($"CodArticulo = '{codigoFiltro}' or CodBarra = '{codigoFiltro}'")
                            ' When several server rows match, the first one supplies the
                            ' description and the code.
                            If filasTabla1.Length > 0 Then
                                row("Descripcion") = filasTabla1(0)("NomArticulo")
                                row("CodArticulo") = filasTabla1(0)("CodArticulo")
                            Else
                                'El codigo ingresado no existe en el ws-resultado entonces se sale con error
                                Return $"El Codigo de articulo ""{row("CodArticulo")}"" no se encuentra registrado en el sistema, línea del archivo nro: {DatosPlantilla.Tables(0).Rows.IndexOf(row) + 2}"

                            End If
                        End If
                    Catch ex As Exception
                        ' Errors from CStr or the Select filter are returned as the validation
                        ' message.
                        Return ex.Message
                    End Try

                    'Validar lo de Cantidad
                    If IsDBNull(row("Cantidad")) Then
                        ' DBNull means the line had fewer fields than the header, so Cantidad was
                        ' never filled.
                        Return $"No se ha ingresado una Cantidad para el Codigo de articulo ""{row("CodArticulo")}"" en la línea del archivo nro: {DatosPlantilla.Tables(0).Rows.IndexOf(row) + 2}"
                    End If

                    Try
                        ' CDec parses the text with the current culture's separators. Only zero
                        ' and unparsable text are rejected, so "-3" passes.
                        If CDec(row("Cantidad")) = 0 Then
                            Return $"No se ha ingresado una Cantidad válida para el Codigo de articulo ""{row("CodArticulo")}"" en la línea del archivo nro: {DatosPlantilla.Tables(0).Rows.IndexOf(row) + 2}"
                        End If
                    Catch ex As Exception
                        Return $"No se ha ingresado una Cantidad válida para el Codigo de articulo ""{row("CodArticulo")}"" en la línea del archivo nro: {DatosPlantilla.Tables(0).Rows.IndexOf(row) + 2}"
                    End Try


                    ' Lo de No opcional
                    If IsDBNull(row("NoOpcional")) Then
                        row("NoOpcional") = "NO"
                    Else
                        ' Trimmed and compared case-insensitively: " si " becomes "SI", while "x"
                        ' or an empty value becomes "NO".
                        If UCase(Trim(CStr(row("NoOpcional")))) = "SI" Then
                            row("NoOpcional") = "SI"
                        ElseIf UCase(Trim(CStr(row("NoOpcional")))) = "NO" Then
                            row("NoOpcional") = "NO"
                        Else
                            row("NoOpcional") = "NO"
                        End If
                    End If

                Next

                Return "0"
            End If
        End If
    End Function

    ''' <summary>
    ''' Adds each validated article whose code is not already in the target grid's table, then
    ''' rewrites and renames the source file and closes the form.
    ''' </summary>
    Private Sub Btn_uploadPOS_Click(sender As Object, e As EventArgs) Handles Btn_uploadPOS.Click
        'Aquí, ¿Mandar datos al Grid de Carga?
        Dim GridD As New DataTable

        If TipoSorteo = "02" Then
            ' The grid's DataSource is assigned straight to a DataTable, and this happens before
            ' the Try, so it must already hold a DataTable.
            GridD = Frm_RifasYSorteos.Grd_ArticulosSorteoTipo02.DataSource
        ElseIf TipoSorteo = "06" Then
            GridD = Frm_RifasYSorteos.Grd_ArticulosSorteoTipo06.DataSource
        ElseIf TipoSorteo = "07" Then
            GridD = Frm_RifasYSorteos.Grd_ArticulosSorteoTipo07.DataSource
        Else
            GridD = Frm_RifasYSorteos.Grd_ArticulosSorteoTipo06.DataSource
        End If

        Try
            For Each row2 As DataRow In DatosArticulos.Tables(0).Rows
                ' Condición para verificar si no existe el CodArticulo
                Dim filasTabla1 As DataRow() = GridD.Select($"CodArticulo = '{Replace(CStr(row2("CodArticulo")), "'", "''")}'")
                If filasTabla1.Length <= 0 Then
                    If TipoSorteo = "02" Then
                        Frm_RifasYSorteos.CargarDatosArticuloGridSorteoTipo02(CStr(row2("CodArticulo")), CStr(row2("Descripcion")), CDec(row2("Cantidad")), CStr(row2("NoOpcional")))
                    ElseIf TipoSorteo = "06" Then
                        Frm_RifasYSorteos.CargarDatosArticuloGridSorteoTipo06(CStr(row2("CodArticulo")), CStr(row2("Descripcion")), CDec(row2("Cantidad")), CStr(row2("NoOpcional")))
                    ElseIf TipoSorteo = "07" Then
                        Frm_RifasYSorteos.CargarDatosArticuloGridSorteoTipo07(CStr(row2("CodArticulo")), CStr(row2("Descripcion")), CDec(row2("Cantidad")), CStr(row2("NoOpcional")))
                    End If
                End If
            Next

        Catch ex As Exception
            ' On an error the form stays open and the file is neither rewritten nor renamed. Rows
            ' added before the error remain in the target grid.
            MsgBox(ex.Message)
            Exit Sub
        End Try

        ' Uses the text box path, which after a load names the same file the dialog chose. The
        ' source file is overwritten with the checked columns, and it is renamed only if that
        ' write succeeds.
        If EscribirDatosCSV(Txt_RutaData.Text, DatosArticulos.Tables(0)) = True Then
            RenombraArchivoCSV(Txt_RutaData.Text)
        End If

        LimpiarControles()

        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes a header and one line per row, joined with ';' and no quoting, so a description
    ''' containing ';' spills into extra fields. StreamWriter replaces any existing content. A
    ''' failure is shown and returns False.
    ''' </summary>
    Public Function EscribirDatosCSV(ByVal rutaArchivo As String, ByVal Dt As DataTable) As Boolean

        Try

            Using writer As New System.IO.StreamWriter(rutaArchivo)
                Dim separador As String = ";"

                ' Escribir los nombres de las columnas como encabezado
                Dim encabezado As String = String.Join(separador, Dt.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName))
                writer.WriteLine(encabezado)

                ' Escribir cada fila de datos
                For Each row As DataRow In Dt.Rows
                    ' ItemArray values are written with ToString, so Cantidad uses the current
                    ' culture's decimal separator.
                    Dim filaDatos As String = String.Join(";", row.ItemArray)
                    writer.WriteLine(filaDatos)
                Next
            End Using

            Return True

        Catch ex As Exception
            MsgBox("Error al escribir el archivo: " & ex.Message)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' The outer Catch returns False only when building the new path throws.
    ''' </summary>
    Public Function RenombraArchivoCSV(ByVal rutaArchivo As String) As Boolean

        Try

            Dim archivoOriginal As String = rutaArchivo
            ' The file name is upper-cased and every ".CSV" in it is replaced, so
            ' C:\datos\lote.csv becomes C:\datos\LOTE-Procesado.csv. File.Move throws if that name
            ' already exists; the error is shown and the method still returns True.
            Dim archivoRenombrado As String = IO.Path.Combine(IO.Path.GetDirectoryName(rutaArchivo), Replace(UCase(IO.Path.GetFileName(rutaArchivo)), UCase(".csv"), "-Procesado.csv"))

            Try
                'Renombrando el archivo
                System.IO.File.Move(archivoOriginal, archivoRenombrado)
            Catch ex As Exception
                MsgBox("Error al renombrar el archivo: " & ex.Message)
            End Try

            Return True

        Catch ex As Exception

            Return False

        End Try

    End Function

    ''' <summary>
    ''' Alternates the path box between yellow and white. The flag starts from whatever the last
    ''' tick left.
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
    ''' One-shot stop for all three blinks. It restores the resting colours of both the path box and
    ''' Btn_LeerData, so the blink never ends mid-flash.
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
    ''' Alternates Btn_LeerData between the warning yellow and its normal blue, using the same flag
    ''' as Timer1.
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
    ''' The template must match what LeerDataCrear expects. Tipo 07 omits Cantidad because reading
    ''' forces it to 1, and every other type includes it. The suggested file name is the same for
    ''' every type.
    ''' </summary>
    Private Sub Btn_ExportarPlantilla_Click(sender As Object, e As EventArgs) Handles Btn_ExportarPlantilla.Click
        Dim sb As New System.Text.StringBuilder()

        ' Agregar los encabezados
        If TipoSorteo = "07" Then
            sb.AppendLine("CodArticulo;NoOpcional")
            sb.AppendLine("EXAMPLE;SI")
            sb.AppendLine("EXAMPLE2;NO")
        Else
            sb.AppendLine("CodArticulo;Cantidad;NoOpcional")
            sb.AppendLine("EXAMPLE;1;SI")
            sb.AppendLine("EXAMPLE2;3;NO")
        End If

        ' Mostrar diálogo para guardar archivo
        Dim dlgGuardar As New SaveFileDialog() With {
            .Filter = "Archivos CSV (*.csv)|*.csv",
            .Title = "Guardar archivo CSV",
            .FileName = "PlantillaCargaArticuloSorteo02.csv"
        }

        ' Only writes when the user confirms the dialog, and an existing file at that path is
        ' overwritten.
        If dlgGuardar.ShowDialog() = DialogResult.OK Then
            Try
                ' Escribir datos en el archivo CSV
                Using writer As New System.IO.StreamWriter(dlgGuardar.FileName)
                    writer.Write(sb.ToString())
                End Using

            Catch ex As Exception
                MessageBox.Show("Error al crear el archivo: " & ex.Message)
            End Try
        End If
    End Sub
End Class
