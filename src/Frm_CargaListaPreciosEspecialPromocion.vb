' Loads a semicolon-separated price file for a promotion price list, checks its article codes
' against the system, and passes the priced rows to Frm_Promociones. Picking a file and reading it
' fills DatosPlantilla with the file's text rows. ValidarDatos checks each row and fills in its
' description. LeerDataCrear then copies the rows into DatosPrecios, with a local price worked out
' from the USD price. Uploading hands over a copy of DatosPrecios, overwrites the source file with
' the processed rows and renames it. Timers blink the path box when no file is chosen, and a
' template CSV can be exported at any time.
Imports System.Globalization
Imports System.IO
Imports System.Text
Public Class Frm_CargaListaPreciosEspecialPromocion

    ''' <summary>
    ''' Holds the file's contents as read by CargarDatosDesdeCSV: one table whose columns are named
    ''' by the header line, with every value kept as a string.
    ''' </summary>
    Dim DatosPlantilla As New DataSet
    ''' <summary>
    ''' Public, so a caller can fill it before the form loads; Load then keeps its first table and
    ''' renames it "Articulos" instead of building the schema.
    ''' </summary>
    Public DatosPrecios As New DataSet
    ''' <summary>
    ''' Blink state shared by Timer1_Tick and Timer3_Tick; each tick flips it and picks a colour
    ''' from it.
    ''' </summary>
    Dim flag As Boolean
    Dim Upload As Boolean
    Dim Actualiza As String

    ''' <summary>
    ''' Makes sure the "Articulos" table exists before binding. Later code such as LeerDataCrear,
    ''' DarFormato and the template export reads DatosPrecios.Tables("Articulos") or Tables(0)
    ''' directly.
    ''' </summary>
    Private Sub Frm_AsistenteData_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Txt_RutaData.BackColor = Color.White
        Btn_uploadPOS.Enabled = False
        If DatosPrecios.Tables.Count <= 0 Then
            DatosPrecios.Tables.Add("Articulos")
            DatosPrecios.Tables("Articulos").Columns.Add("CodigoListaPrecio", GetType(String))
            DatosPrecios.Tables("Articulos").Columns.Add("CodArticulo", GetType(String))
            DatosPrecios.Tables("Articulos").Columns.Add("Descripcion", GetType(String))
            DatosPrecios.Tables("Articulos").Columns.Add("Precio", GetType(Decimal))
            DatosPrecios.Tables("Articulos").Columns.Add("PrecioUSD", GetType(Decimal))

        Else
            DatosPrecios.Tables(0).TableName = "Articulos"
        End If

        ' Rows cannot be typed into the grid; they only come from the loaded file.
        grd_Datos.DataSource = DatosPrecios.Tables("Articulos")
        grd_Datos.AllowUserToAddRows = False
        FormatearGrid(grd_Datos)
        DarFormato()
    End Sub
    Private Sub Btn_BuscArchivo_Click(sender As Object, e As EventArgs) Handles Btn_BuscArchivo.Click
        Txt_RutaData.BackColor = Color.White
        Timer1.Stop()
        Dim Buscar As OpenFileDialog = OpenFileDialog1
        Buscar.Title = "Seleccionar archivo CSV"
        Buscar.Filter = "Archivos CSV (*.csv)|*.csv|Todos los archivos (*.*)|*.*"
        Buscar.Multiselect = False
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            Txt_RutaData.Text = OpenFileDialog1.FileName
        End If
    End Sub
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub
    ''' <summary>
    ''' Full reset: also forgets the chosen path, so a new file must be picked. DataSet.Clear
    ''' removes rows but keeps the tables, so "Articulos" stays usable afterwards.
    ''' </summary>
    Private Sub LimpiarControles()

        Txt_RutaData.Text = ""
        grd_Datos.DataSource = Nothing
        Btn_LeerData.Enabled = True
        Btn_BuscArchivo.Enabled = True

        DatosPlantilla.Clear()
        DatosPrecios.Clear()

        Txt_RutaData.BackColor = Color.White
        OpenFileDialog1.FileName = ""
        Btn_uploadPOS.Enabled = False
        Timer1.Stop()
        Timer2.Stop()
        Timer3.Stop()
    End Sub
    ''' <summary>
    ''' Same reset as LimpiarControles except that the path text and dialog file name are kept.
    ''' After a validation error the user can fix the file and read it again without picking it once
    ''' more.
    ''' </summary>
    Private Sub ReiniciarCarga()
        grd_Datos.DataSource = Nothing
        Btn_LeerData.Enabled = True
        Btn_BuscArchivo.Enabled = True

        DatosPlantilla.Clear()
        DatosPrecios.Clear()

        Txt_RutaData.BackColor = Color.White
        Btn_uploadPOS.Enabled = False
        Timer1.Stop()
        Timer2.Stop()
        Timer3.Stop()
    End Sub

    ''' <summary>
    ''' Reads the file, validates it and builds DatosPrecios. Any exception raised in the steps
    ''' below ends in a message box, with the splash closed before it is shown.
    ''' </summary>
    Private Sub LeerDataCrear()
        Actualiza = "1"
        Try

            ' The text box is only checked for being empty; the file actually read is
            ' OpenFileDialog1.FileName.
            If Txt_RutaData.TextLength = 0 Then
                flag = False
                ' Timer1 blinks the path box every 300 ms, and Timer2 stops the blinking after 2.5
                ' seconds and restores the colours.
                Timer1.Interval = 300
                Timer1.Start()
                Timer2.Interval = 2500
                Timer2.Start()
                Txt_RutaData.BackColor = Color.FromArgb(254, 240, 158)
                FrmMensaje_SoloAceptar.Show("Debe seleccionar la Plantilla de Datos", "Información del Sistema")
                Exit Sub
            Else
                Show_Progress("Leyendo plantilla de datos", 10)
                Dim ArchivoExcel As String = OpenFileDialog1.FileName
                Dim extExcel As String

                If String.IsNullOrEmpty(ArchivoExcel) Then
                    Throw New ArgumentNullException()
                End If

                extExcel = IO.Path.GetExtension(ArchivoExcel)

                If Not (extExcel = ".csv") Then
                    Throw New ArgumentException($"La extensión {extExcel} del archivo no está permitida.")
                End If

                '----CARGAMOS DATOS EN DATASET
                DatosPlantilla = CargarDatosDesdeCSV(ArchivoExcel, "Articulos")
                If DatosPlantilla.Tables.Count > 0 Then
                    If DatosPlantilla.Tables(0).Rows.Count > 0 Then
                        ' The column check inside the loop only has effect on the first pass. The
                        ' column must exist because ValidarDatos writes each row's description
                        ' into it.
                        For i As Integer = 0 To DatosPlantilla.Tables(0).Rows.Count - 1
                            If Not DatosPlantilla.Tables(0).Columns.Contains("Descripcion") Then
                                DatosPlantilla.Tables(0).Columns.Add("Descripcion", GetType(String))
                            End If
                            ' A line with fewer fields than the header leaves trailing columns as
                            ' DBNull; the code becomes an empty string so ValidarDatos reports
                            ' that line as missing a code.
                            If IsDBNull(DatosPlantilla.Tables(0).Rows(i).Item("CodArticulo")) Then
                                DatosPlantilla.Tables(0).Rows(i).Item("CodArticulo") = ""
                            Else
                                DatosPlantilla.Tables(0).Rows(i).Item("CodArticulo") = Trim(DatosPlantilla.Tables(0).Rows(i).Item("CodArticulo"))
                            End If
                        Next
                    Else
                        Throw New ArgumentException("Error al cargar plantilla.El archivo no tine registros para cargar")
                    End If
                Else
                    Throw New ArgumentException("Error al cargar plantilla, No se pudo crear la estructura de Datos")
                End If
                Dim mensaje As String = ValidarDatos()

                ' ValidarDatos returns "0" on success and a user message otherwise.
                If mensaje <> "0" Then
                    Try
                        CerrarSplashRobusto()
                    Catch ex As Exception

                    End Try
                    FrmMensaje_SoloAceptar.Show(mensaje, "Información del Sistema")
                    ReiniciarCarga()
                    Exit Sub
                End If

                ' Rows from an earlier read are dropped so that reading again does not duplicate
                ' articles.
                DatosPrecios.Tables("Articulos").Clear()

                For Each RowPlantilla As DataRow In DatosPlantilla.Tables(0).Rows
                    Dim newRow = DatosPrecios.Tables("Articulos").NewRow()
                    ' Every row takes the list code currently typed on the promotions form.
                    newRow.Item("CodigoListaPrecio") = Frm_Promociones.Txt_Codigo.Text
                    newRow.Item("CodArticulo") = RowPlantilla.Item("CodArticulo")
                    newRow.Item("Descripcion") = RowPlantilla.Item("Descripcion")
                    ' The price comes from the text value converted with CDec, times the exchange
                    ' rate. For example, "2.50" with a rate of 40 gives 100.00.
                    newRow.Item("Precio") = CDec(RowPlantilla.Item("PrecioUSD")) * ConfigPOS.TasaCambio.TasaUsd
                    newRow.Item("PrecioUSD") = CDec(RowPlantilla.Item("PrecioUSD"))
                    DatosPrecios.Tables("Articulos").Rows.Add(newRow)
                Next

                grd_Datos.DataSource = DatosPrecios.Tables("Articulos")
                grd_Datos.AllowUserToAddRows = False
                FormatearGrid(grd_Datos)
                DarFormato()
                ' Reading is disabled until a reset, so the same file is not read twice; uploading
                ' is enabled only after a successful read.
                Btn_LeerData.Enabled = False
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
    ''' Errors are ignored, so calling this while the grid has no data source or lacks a column does
    ''' nothing.
    ''' </summary>
    Private Sub DarFormato()
        Try
            grd_Datos.Columns("CodigoListaPrecio").Visible = False
            grd_Datos.Columns("CodArticulo").HeaderText = "Cod.Articulo"
            grd_Datos.Columns("Descripcion").HeaderText = "Descripción"
            grd_Datos.Columns("PrecioUSD").HeaderText = "Precio Usd"
            grd_Datos.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            grd_Datos.Columns("PrecioUSD").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            grd_Datos.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            ' Both price columns use two-decimal currency format: Precio with the VenezuelaFormat
            ' provider, PrecioUSD with en-US symbols.
            grd_Datos.Columns("Precio").DefaultCellStyle.FormatProvider = VenezuelaFormat
            grd_Datos.Columns("Precio").DefaultCellStyle.Format = "C2"
            grd_Datos.Columns("PrecioUSD").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("en-US")
            grd_Datos.Columns("PrecioUSD").DefaultCellStyle.Format = "C2"
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Splits each line on ";" with no quote handling, so a value containing a semicolon shifts the
    ''' fields after it. The first line supplies the column names, which must be unique or
    ''' Columns.Add throws.
    ''' </summary>
    Public Function CargarDatosDesdeCSV(ByVal rutaArchivo As String, ByVal NomTabla As String) As DataSet
        Dim dataSet As New DataSet()
        Dim dataTable As New DataTable()

        ' Lee todas las líneas del archivo CSV y las agrega al DataTable
        Using reader As New StreamReader(rutaArchivo)
            Dim Primera As Boolean = True
            While Not reader.EndOfStream
                Dim linea As String = reader.ReadLine()
                Dim valores As String() = linea.Split(";"c)
                If Primera Then
                    ' Extrae los nombres de las columnas de la primera línea
                    For Each columnName As String In valores
                        dataTable.Columns.Add(columnName)
                    Next
                    Primera = False
                Else
                    ' Fewer fields than columns leaves the rest DBNull; more fields than columns
                    ' makes Rows.Add throw.
                    dataTable.Rows.Add(valores)
                End If
            End While
        End Using

        ' Configura el nombre de la tabla y agrega al DataSet
        dataTable.TableName = NomTabla
        dataSet.Tables.Add(dataTable)

        Return dataSet
    End Function

    Private Sub Btn_LeerData_Click(sender As Object, e As EventArgs) Handles Btn_LeerData.Click
        LeerDataCrear()
    End Sub

    ''' <summary>
    ''' Kills every running process named "splash", in case a progress splash was left open;
    ''' failures are ignored.
    ''' </summary>
    Private Sub Frm_AsistenteData_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Obtener todos los procesos con el nombre "splash"
            Dim procesosSplash As Process() = Process.GetProcessesByName("splash")

            ' Iterar sobre los procesos y matarlos
            For Each proceso As Process In procesosSplash
                proceso.Kill()
            Next
        Catch ex As Exception
            ' Manejar cualquier excepción que pueda ocurrir al matar el proceso
        End Try
    End Sub

    ''' <summary>
    ''' Returns "0" when every row passes, otherwise the message for the first failing row. Matching
    ''' rows also get their Descripcion filled from the system's NomArticulo.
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
            Else

                Dim dsValidaCodigos As New DataSet
                ' The whole file table is sent in one call, and each row is then matched against
                ' the returned table.
                dsValidaCodigos = Ws.GetArticulosConsultaFromList(DatosPlantilla.Tables(0))

                ' When nothing comes back, the check fails before any row-by-row test.
                If dsValidaCodigos.Tables.Count = 0 OrElse dsValidaCodigos.Tables(0).Rows.Count = 0 Then
                    Return "No se han podido validar los códigos de articulo, no se encontraron registros en el sistema con los códigos ingresados"
                End If

                For Each row As DataRow In DatosPlantilla.Tables(0).Rows
                    If String.IsNullOrWhiteSpace(row.Item("CodArticulo")) Then
                        Return String.Format("No se ha ingresado un Codigo de articulo en la línea del archivo nro: {0}", DatosPlantilla.Tables(0).Rows.IndexOf(row) + 2)
                    Else
                        Try
                            If Len(Trim(row.Item("CodArticulo"))) = 0 Then
                                Return String.Format("No se ha ingresado un Codigo de articulo en la línea del archivo nro: {0}", DatosPlantilla.Tables(0).Rows.IndexOf(row) + 2)
                            End If
                            ' A row matches when its code equals either the system article code or
                            ' a barcode. The first match supplies the description.
                            Dim filasFiltradas() As DataRow = dsValidaCodigos.Tables(0).Select("CodArticulo = '" & row.Item("CodArticulo") & "' or CodBarra = '" & row.Item("CodArticulo") & "'")

                            If filasFiltradas.Length > 0 Then
                                row.Item("Descripcion") = filasFiltradas(0)("NomArticulo")
                            Else
                                Return String.Format("El Codigo de articulo ""{0}"" no se encuentra registrado en el sistema, línea del archivo nro: {1}", row.Item("CodArticulo"), DatosPlantilla.Tables(0).Rows.IndexOf(row) + 2)
                            End If
                        Catch ex As Exception
                            Return ex.Message
                        End Try
                    End If

                    ' Only a missing field counts as missing here; a present but non-numeric price
                    ' passes this check and fails later at CDec in LeerDataCrear.
                    If IsDBNull(row.Item("PrecioUSD")) Then
                        Return String.Format("No se ha ingresado un precio para el Codigo de articulo ""{0}"" en la línea del archivo nro: {1}", row.Item("CodArticulo"), DatosPlantilla.Tables(0).Rows.IndexOf(row) + 2)
                    End If
                Next

                Return "0"
            End If

        End If

    End Function


    ''' <summary>
    ''' The grid row count is used as the test for loaded data.
    ''' </summary>
    Private Sub Btn_uploadPOS_Click(sender As Object, e As EventArgs) Handles Btn_uploadPOS.Click
        If grd_Datos.RowCount <= 0 Then
            MsgBox("No existe data para cargar")
            Exit Sub
        End If
        ' A copy is handed over, so the LimpiarControles call below does not empty the promotions
        ' form's data.
        Frm_Promociones.DatosPromoListaPrecios = DatosPrecios.Copy

        ' Overwrites the chosen source file with the processed table, including the list code and
        ' local price columns. The file is renamed only if that write succeeded.
        If EscribirDatosCSV(Txt_RutaData.Text, DatosPrecios.Tables(0)) Then
            RenombraArchivoCSV(Txt_RutaData.Text)
        End If

        LimpiarControles()
        Me.Close()


    End Sub

    ''' <summary>
    ''' Writes a header of the column names, then one line per row with values joined by ";" using
    ''' each value's default text form. Returns False on any error.
    ''' </summary>
    Public Function EscribirDatosCSV(ByVal rutaArchivo As String, ByVal Dt As DataTable) As Boolean

        Try
            Using writer As New StreamWriter(rutaArchivo)
                ' Obtiene los nombres de las columnas y los escribe en la primera fila

                Dim columnHeaders As String = String.Join(";", Dt.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName))
                writer.WriteLine(columnHeaders)

                ' Itera sobre las filas del DataTable y escribe los valores separados por punto y coma
                For Each Dr As DataRow In Dt.Rows
                    Dim rowData As String = String.Join(";", Dr.ItemArray)
                    writer.WriteLine(rowData)
                Next
            End Using

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function RenombraArchivoCSV(ByVal rutaArchivo As String) As Boolean
        Try
            ' Define la ruta del nuevo archivo CSV con el nuevo nombre
            Dim nuevoNombreCSV As String = rutaArchivo
            ' The file name is upper-cased before ".CSV" is replaced, so every ".CSV" in the name
            ' changes. For example, "C:\datos\lista.csv" becomes "C:\datos\LISTA-Procesado.csv". A
            ' failed move is only reported in a message box, and the function still returns True.
            Dim nuevoNombreCSV2 As String = IO.Path.Combine(IO.Path.GetDirectoryName(rutaArchivo), Replace(UCase(IO.Path.GetFileName(rutaArchivo)), UCase(".csv"), "-Procesado.csv"))
            Try
                File.Move(nuevoNombreCSV, nuevoNombreCSV2)
            Catch ex As Exception
                MsgBox("Error al renombrar el archivo: " & ex.Message)
            End Try

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Alternates the path box between highlight and white on each tick, sharing flag with Timer3.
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
    ''' Stops all blinking and puts back the normal colour of whichever control was left
    ''' highlighted.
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
    ''' Blinks the read button between highlight and its normal blue, using the same flag as Timer1.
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
    ''' Always writes the header line. The loaded rows are added only when there are some and the
    ''' user answers Yes. The PrecioUsd header still matches the PrecioUSD column on re-import,
    ''' because DataTable column lookup by name ignores case when there is no exact match.
    ''' </summary>
    Private Sub Btn_ExportarPlantilla_Click(sender As Object, e As EventArgs) Handles Btn_ExportarPlantilla.Click
        Dim csvContent As New StringBuilder()
        csvContent.AppendLine("CodArticulo;Descripcion;PrecioUsd")
        'aqui se exporta data si posee
        If DatosPrecios.Tables(0).Rows.Count > 0 Then
            If MsgBox("Desea exportar la plantilla con la data cargada", MsgBoxStyle.YesNo) = vbYes Then
                For Each row As DataRow In DatosPrecios.Tables(0).Rows
                    csvContent.AppendLine(String.Format("{0};{1};{2}", row("CodArticulo").ToString(), row("Descripcion").ToString(), row("PrecioUSD").ToString()))
                Next
            End If

        End If

        ' Configura el diálogo para guardar el archivo
        Dim dialog As New SaveFileDialog()
        dialog.Filter = "Archivos CSV (*.csv)|*.csv"
        dialog.Title = "Guardar archivo CSV"
        dialog.FileName = "PlantillaListaPreciosPromocion.csv"

        ' Muestra el diálogo y comprueba si el usuario selecciona un archivo
        If dialog.ShowDialog() = DialogResult.OK Then
            Try
                ' Crea y escribe el contenido en el archivo CSV
                Using writer As New StreamWriter(dialog.FileName)
                    writer.Write(csvContent.ToString())
                End Using
            Catch ex As Exception
                MessageBox.Show("Error al crear el archivo: " & ex.Message)
            End Try
        End If
    End Sub

End Class
