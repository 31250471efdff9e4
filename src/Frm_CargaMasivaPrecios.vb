' Loads a semicolon-separated price template, checks every article code against the system through
' the web service, and shows the accepted codes, descriptions and USD prices in a grid.
' Btn_LeerData runs LeerDataCrear, which calls CargarDatosDesdeCSV to fill DatosPlantilla with
' text columns, then ValidarDatos, which rewrites those rows in place, and finally copies them
' into the typed DatosPrecios table. Btn_uploadPOS is enabled only after that read succeeds. It
' works out net price, tax and local-currency amounts on a copy of
' Frm_CambioDePrecio.ds_Articulos, hands the copy back, then rewrites and renames the source file.
' Timer1 and Timer3 share the flag field to blink a control, and Timer2 ends the blinking.
Imports ClosedXML.Excel
Imports System.Globalization
Public Class Frm_CargaMasivaPrecios
    ''' <summary>
    ''' Holds the raw template exactly as read, with every column typed as String. Each read
    ''' replaces it with the DataSet returned by CargarDatosDesdeCSV.
    ''' </summary>
    Dim DatosPlantilla As New DataSet
    ''' <summary>
    ''' Typed copy of the validated rows that the grid and the upload use. Its table schema is built
    ''' once in Load, and DataSet.Clear later removes only rows, so the schema stays in place for
    ''' the next read.
    ''' </summary>
    Dim DatosPrecios As New DataSet
    ''' <summary>
    ''' Blink phase shared by Timer1_Tick and Timer3_Tick. Each tick flips it and picks the colour
    ''' to show from its current value.
    ''' </summary>
    Dim flag As Boolean
    Dim Upload As Boolean
    Dim Actualiza As String

    Private Sub Frm_AsistenteData_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Txt_RutaData.BackColor = Color.White
        Btn_uploadPOS.Enabled = False
        ' Columns here must match the names used by DarFormato, EscribirDatosCSV and the upload
        ' loop.
        DatosPrecios.Tables.Add("Articulos")
        DatosPrecios.Tables("Articulos").Columns.Add("CodArticulo", GetType(String))
        DatosPrecios.Tables("Articulos").Columns.Add("Descripcion", GetType(String))
        DatosPrecios.Tables("Articulos").Columns.Add("PrecioUSD", GetType(Decimal))
    End Sub

    Private Sub Btn_BuscArchivo_Click(sender As Object, e As EventArgs) Handles Btn_BuscArchivo.Click
        Txt_RutaData.BackColor = Color.White
        ' Stops the path-box blink that an earlier empty-path warning may have started.
        Timer1.Stop()
        With OpenFileDialog1
            .Title = "Seleccionar archivo CSV"
            .Filter = "Archivos CSV (*.csv)|*.csv|Todos los archivos (*.*)|*.*"
            .Multiselect = False
        End With
        ' LeerDataCrear reads OpenFileDialog1.FileName and not the text box, so the file name and
        ' the text box must stay in step. LimpiarControles clears both together.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Txt_RutaData.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Full reset used by Cancel and after a finished upload. Unlike ReiniciarCarga, it also
    ''' forgets the chosen file.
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
    ''' Reset used after a validation failure. It keeps the selected path so the user can correct
    ''' the file and read it again without browsing.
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
    ''' Reads, validates and displays the template. Any exception thrown after the progress display
    ''' opens ends in the outer Catch, which closes the display, clears DatosPrecios and shows the
    ''' exception text.
    ''' </summary>
    Private Sub LeerDataCrear()
        Actualiza = "1"


        Dim rutaArchivo As String
        Dim Msj As String

        Try
            'Condiciones de control
            If Txt_RutaData.TextLength = 0 Then
                ' The box is set yellow just below with flag False, so Timer1's first tick after
                ' 300 ms turns it white, and later ticks alternate. Timer2 fires at 2500 ms, after
                ' about eight toggles, stops the timers and restores white.
                flag = False
                Timer1.Interval = 300
                Timer1.Start()
                Timer2.Interval = 2500
                Timer2.Start()
                Txt_RutaData.BackColor = Color.FromArgb(254, 240, 158)

                FrmMensaje_SoloAceptar.Show("Debe seleccionar la Plantilla de Datos", "Información del Sistema")
                Exit Sub
            End If
            ' Every exit after this point calls CerrarSplashRobusto inside an empty Try, so a
            ' failure to close the display cannot replace the message shown to the user.
            Call Globales.Show_Progress("Leyendo plantilla de datos", 10)

            'Establecen Ruta de archivo
            rutaArchivo = OpenFileDialog1.FileName

            ' Leer plantilla a DataTable
            If String.IsNullOrEmpty(rutaArchivo) Then
                ' Caught by the outer Catch like every other exception here, so its message is
                ' what the user sees.
                Throw New ArgumentNullException()
            End If
            Dim extension As String = IO.Path.GetExtension(rutaArchivo)
            ' The comparison ignores case, so ".CSV" is accepted.
            If Not String.Equals(extension, ".csv", StringComparison.OrdinalIgnoreCase) Then
                Throw New ArgumentException("La extensión " & extension & " del archivo no está permitida.")
            End If

            ' The header row decides the column names. The exported template has only CodArticulo
            ' and PrecioUSD, which is why Descripcion is added below.
            DatosPlantilla = CargarDatosDesdeCSV(rutaArchivo, "Articulos")


            If DatosPlantilla.Tables.Count > 0 Then
                If DatosPlantilla.Tables(0).Rows.Count > 0 Then
                    ' The Contains check inside the loop adds Descripcion on the first pass only.
                    ' Codes are trimmed so that, for example, " A100 " is looked up as "A100".
                    For i As Integer = 0 To DatosPlantilla.Tables(0).Rows.Count - 1
                        If Not DatosPlantilla.Tables(0).Columns.Contains("Descripcion") Then
                            DatosPlantilla.Tables(0).Columns.Add("Descripcion", GetType(String))
                        End If

                        ' DBNull appears when a data line has fewer fields than the header.
                        ' Turning it into "" lets ValidarDatos treat it as a missing code.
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

            ' ValidarDatos returns "0" when every row passes, and otherwise the message for the
            ' first failing row.
            Msj = ValidarDatos()

            If Msj <> "0" Then
                Try
                    Globales.CerrarSplashRobusto()
                Catch ex As Exception

                End Try

                FrmMensaje_SoloAceptar.Show(Msj, "Información del Sistema")
                ' Validation may already have rewritten some rows in DatosPlantilla. Clearing both
                ' DataSets here drops those partial changes.
                ReiniciarCarga()

                Exit Sub
            End If

            ' Descripcion now holds NomArticulo, which ValidarDatos filled in, and CodArticulo
            ' holds the system article code even when the file gave a barcode.
            For Each row As DataRow In DatosPlantilla.Tables(0).Rows
                Dim NewRow As DataRow = DatosPrecios.Tables("Articulos").NewRow()

                NewRow.Item("CodArticulo") = row.Item("CodArticulo")
                NewRow.Item("Descripcion") = row.Item("Descripcion")
                ' This copy runs after Msj is checked. A price CDec cannot convert therefore
                ' ends in the outer Catch with the conversion message. CDec
                ' reads the text with the current culture's decimal separator.
                NewRow.Item("PrecioUSD") = CDec(row.Item("PrecioUSD"))

                DatosPrecios.Tables("Articulos").Rows.Add(NewRow)
            Next
            grd_Datos.DataSource = DatosPrecios.Tables("Articulos")
            ' Turning off the new-row line keeps the grid to the rows that were validated.
            grd_Datos.AllowUserToAddRows = False

            Call Globales.FormatearGrid(grd_Datos)
            DarFormato()

            ' Browse and read stay disabled until a reset, so a second read cannot mix with the
            ' loaded prices. The upload button is enabled last, so it is reached only when every
            ' step above succeeded.
            Btn_LeerData.Enabled = False
            Btn_BuscArchivo.Enabled = False
            Try
                Globales.CerrarSplashRobusto()
            Catch ex As Exception

            End Try
            Btn_uploadPOS.Enabled = True
        Catch ex As Exception
            Try
                Globales.CerrarSplashRobusto()
            Catch

            End Try

            DatosPrecios.Clear()
            MessageBox.Show(ex.Message)
            Try
                Globales.CerrarSplashRobusto()
            Catch
            End Try
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Formatting errors, such as a missing column, are ignored, so the grid still shows its data
    ''' unformatted.
    ''' </summary>
    Private Sub DarFormato()
        Try
            Me.grd_Datos.Columns("CodArticulo").HeaderText = "Cod.Articulo"
            Me.grd_Datos.Columns("Descripcion").HeaderText = "Descripción"
            Me.grd_Datos.Columns("PrecioUSD").HeaderText = "Precio Usd"

            Me.grd_Datos.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Me.grd_Datos.Columns("PrecioUSD").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' The en-US provider with "C2" shows 12.5 as $12.50 whatever the machine culture is.
            ' This changes only the display, not the stored Decimal.
            Me.grd_Datos.Columns("PrecioUSD").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("en-US")
            Me.grd_Datos.Columns("PrecioUSD").DefaultCellStyle.Format = "C2"
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Splits each line on ';' with no quote handling. The first line names the columns, all typed
    ''' String, and each later line becomes a row. A line with more fields than columns makes
    ''' Rows.Add throw. A line with fewer fields leaves the remaining cells DBNull. An empty line
    ''' becomes a row whose first cell is "". A repeated header name makes Columns.Add throw.
    ''' </summary>
    Public Function CargarDatosDesdeCSV(ByVal rutaArchivo As String, ByVal NomTabla As String) As DataSet
        Dim dataSet As New DataSet()
        Dim dataTable As New DataTable()
        ' StreamReader uses UTF-8 unless the file begins with a byte order mark for another
        ' Unicode encoding.
        Using reader As New IO.StreamReader(rutaArchivo)
            Dim esCabecera As Boolean = True
            While Not reader.EndOfStream
                Dim lineaCSV As String = reader.ReadLine()
                Dim campos() As String = lineaCSV.Split(";"c)
                ' Si es la primera línea, se crean las columnas del DataTable
                If esCabecera Then
                    For Each campo As String In campos
                        dataTable.Columns.Add(campo)
                    Next
                    esCabecera = False
                Else
                    ' Si no es la primera línea se agregan las filas
                    dataTable.Rows.Add(campos)
                End If
            End While
        End Using
        dataTable.TableName = NomTabla
        dataSet.Tables.Add(dataTable)
        Return dataSet
    End Function

    Private Sub Btn_LeerData_Click(sender As Object, e As EventArgs) Handles Btn_LeerData.Click
        LeerDataCrear()
    End Sub

    ''' <summary>
    ''' Ends any process named "splash" so a progress window left open does not outlive this form.
    ''' Errors are swallowed so closing always continues.
    ''' </summary>
    Private Sub Frm_AsistenteData_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim processes() As Process

        Try
            processes = Process.GetProcessesByName("splash")

            For Each p As Process In processes
                p.Kill()
            Next
        Catch ex As Exception

        End Try

        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Runs its checks in order and returns at the first failure. Besides validating, it rewrites
    ''' each row it accepts, putting the system article code and description in place of what the
    ''' file gave.
    ''' </summary>
    Private Function ValidarDatos() As String
        '1.- Verificar el archivo cargado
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

        '2.- Verificar si existen datos en el dataset
        If DatosPlantilla.Tables.Count <= 0 Then
            Return "No existen registros cargados "
        End If

        '3.- Buscar si los Codigos de articulos cargados existen en el Sistema
        Dim dsCodigos As New DataSet

        ' One service call looks up all template codes at once. The returned table must have
        ' CodArticulo, CodBarra and NomArticulo, which the Select and copy below use.
        dsCodigos = Globales.Ws.GetArticulosConsultaFromList(DatosPlantilla.Tables(0))

        ' An empty result means no code matched at all, so the checks stop here instead of
        ' reporting row by row.
        If dsCodigos.Tables.Count = 0 OrElse dsCodigos.Tables(0).Rows.Count = 0 Then
            Return "No se han podido validar los códigos de articulo, no se encontraron registros en el sistema con los códigos ingresados"
        End If

        '4.- Verificar que existen Descripciones y Precios establecidos en los registros
        For Each Registro As Data.DataRow In DatosPlantilla.Tables(0).Rows
            If (String.IsNullOrWhiteSpace(Registro.Item("CodArticulo"))) Then
                Return $"No se ha ingresado un Codigo de articulo en la línea del archivo nro: {DatosPlantilla.Tables(0).Rows.IndexOf(Registro) + 2}"
            Else
                Try
                    If Len(Trim(Registro.Item("CodArticulo"))) = 0 Then
                        Return $"No se ha ingresado un Codigo de articulo en la línea del archivo nro: {DatosPlantilla.Tables(0).Rows.IndexOf(Registro) + 2}"
                    End If

                    ' The code may match either CodArticulo or CodBarra. The first match supplies
                    ' the article code and the description.
                    Dim Registros() As Data.DataRow = dsCodigos.Tables(0).Select("CodArticulo = '" & Replace(CStr(Registro.Item("CodArticulo")), "'", "''") & "' or CodBarra = '" & Replace(CStr(Registro.Item("CodArticulo")), "'", "''") & "'")

                    If Registros.Length > 0 Then
                        ' Writing back the canonical code turns a barcode entry into its article
                        ' code. That code is what Btn_uploadPOS_Click later matches in
                        ' ds_Articulos.
                        Registro.Item("CodArticulo") = CStr(Registros(0).Item("CodArticulo"))
                        Registro.Item("Descripcion") = Registros(0).Item("NomArticulo")
                    Else
                        Return $"El Codigo de articulo ""{Registro.Item("CodArticulo")}"" no se encuentra registrado en el sistema, línea del archivo nro: {DatosPlantilla.Tables(0).Rows.IndexOf(Registro) + 2}"
                    End If
                Catch ex As Exception
                    ' Any error while filtering or copying becomes the validation message, so
                    ' LeerDataCrear shows it and resets.
                    Return ex.Message
                End Try
            End If

            ' Only a missing field is DBNull. An empty field after ';' is "" and is caught by
            ' the blank check.
            If IsDBNull(Registro.Item("PrecioUSD")) OrElse String.IsNullOrWhiteSpace(CStr(Registro.Item("PrecioUSD"))) Then
                Return $"No se ha ingresado un precio para el Codigo de articulo ""{Registro.Item("CodArticulo")}"" en la línea del archivo nro: {DatosPlantilla.Tables(0).Rows.IndexOf(Registro) + 2}"
            End If
        Next

        ' "0" is the success marker that LeerDataCrear compares against.
        Return "0"
    End Function

    Private Sub Btn_uploadPOS_Click(sender As Object, e As EventArgs) Handles Btn_uploadPOS.Click
        Dim ds_Articulos As New DataSet

        ds_Articulos = Frm_CambioDePrecio.ds_Articulos.Copy

        Try
            For Each regPOS As Data.DataRow In DatosPrecios.Tables(0).Rows
                ' Only CodArticulo is matched here; ValidarDatos has already replaced a barcode
                ' with its article code. Quotes are doubled so the code is safe inside the Select
                ' expression.
                Dim registros() As Data.DataRow = ds_Articulos.Tables(0).Select($"CodArticulo = '{Replace(CStr(regPOS.Item("CodArticulo")), "'", "''")}'")
                Dim NPrecioBs, NPrecioUSD, PrecioUsd As Decimal


                If registros.Length > 0 Then
                    ' PrecioUsd is passed through Globales.Picardecimales with 2 decimals. When
                    ' Globales.IsRedondearMonto returns True, 0.01 is also added.
                    PrecioUsd = CDec(regPOS.Item("PrecioUSD"))
                    If Globales.IsRedondearMonto(PrecioUsd) Then
                        PrecioUsd = Globales.Picardecimales(PrecioUsd, 2)
                        PrecioUsd = PrecioUsd + 0.01D
                    End If

                    PrecioUsd = Globales.Picardecimales(PrecioUsd, 2)
                    ' The file price includes tax. For PrecioUsd 11.60 and PorcImpuesto 16, the
                    ' net price is 11.60 / 1.16 = 10.00 and the tax is 1.60. With TasaUsd 36,
                    ' PrecioBsNuevo is 360, MontoImpuesto is 57.60 and PMVP is 417.60. A
                    ' PorcImpuesto of 0 gives a divisor of 1.
                    NPrecioUSD = CDec((PrecioUsd) / (1 + (registros.First.Item("PorcImpuesto") / 100)))
                    NPrecioBs = NPrecioUSD * Globales.ConfigPOS.TasaCambio.TasaUsd

                    registros.First.Item("FechaModificacion") = Date.Now
                    registros.First.Item("PrecioBsNuevo") = NPrecioBs
                    registros.First.Item("PrecioUSDNuevo") = NPrecioUSD
                    registros.First.Item("MontoImpuesto") = (PrecioUsd - NPrecioUSD) * Globales.ConfigPOS.TasaCambio.TasaUsd
                    registros.First.Item("MontoImpuestoUSD") = (PrecioUsd - NPrecioUSD)
                    registros.First.Item("PMVP") = PrecioUsd * Globales.ConfigPOS.TasaCambio.TasaUsd
                    registros.First.Item("PMVP_USD") = PrecioUsd

                    ' Both the update branch and the add branch mark the row with Checked and
                    ' Modified set to True.
                    registros.First.Item("Checked") = True
                    registros.First.Item("Modified") = True
                Else
                    ' The article is not in the current list yet, so its data is fetched from the
                    ' service and appended as a new row with the same price calculation.
                    Dim ds_Err As New DataSet

                    ds_Err = Globales.Ws.GetArticuloConsultaPrecio(regPOS.Item("CodArticulo"))

                    If ds_Err.Tables.Count > 0 Then
                        If ds_Err.Tables(0).Rows.Count > 0 Then
                            Dim newRegistro As DataRow = ds_Articulos.Tables(0).NewRow()

                            PrecioUsd = CDec(regPOS.Item("PrecioUSD"))
                            If Globales.IsRedondearMonto(PrecioUsd) Then
                                PrecioUsd = Globales.Picardecimales(PrecioUsd, 2)
                                PrecioUsd = PrecioUsd + 0.01D
                            End If

                            PrecioUsd = Globales.Picardecimales(PrecioUsd, 2)
                            NPrecioUSD = CDec((PrecioUsd) / (1 + (ds_Err.Tables(0).Rows.Item(0).Item("PorcImpuesto") / 100)))
                            NPrecioBs = NPrecioUSD * Globales.ConfigPOS.TasaCambio.TasaUsd

                            newRegistro.Item("CodArticulo") = ds_Err.Tables(0).Rows.Item(0).Item("CodArticulo")
                            newRegistro.Item("NomArticulo") = ds_Err.Tables(0).Rows.Item(0).Item("NomArticulo")
                            newRegistro.Item("PrecioBsActual") = ds_Err.Tables(0).Rows.Item(0).Item("Precio")
                            newRegistro.Item("PrecioUSDActual") = ds_Err.Tables(0).Rows.Item(0).Item("PrecioUSD")
                            newRegistro.Item("PrecioBsNuevo") = NPrecioBs
                            newRegistro.Item("PrecioUSDNuevo") = NPrecioUSD
                            newRegistro.Item("Usuario") = Globales.Usuario
                            newRegistro.Item("FechaModificacion") = Date.Now
                            ' The new row takes its price list from the list currently selected on
                            ' Frm_CambioDePrecio.
                            newRegistro.Item("CodigoListaPrecio") = Frm_CambioDePrecio.cmb_ListaPrecio.SelectedValue
                            newRegistro.Item("Departamento") = ds_Err.Tables(0).Rows.Item(0).Item("Departamento")
                            newRegistro.Item("GrpArticulo") = ds_Err.Tables(0).Rows.Item(0).Item("GrpArticulo")
                            newRegistro.Item("NomGrpArticulo") = ds_Err.Tables(0).Rows.Item(0).Item("NomGrpArticulo")
                            newRegistro.Item("IdSubgrupo") = ds_Err.Tables(0).Rows.Item(0).Item("IdSubgrupo")
                            newRegistro.Item("Subgrupo") = ds_Err.Tables(0).Rows.Item(0).Item("SubGrupo")
                            newRegistro.Item("Marca") = ds_Err.Tables(0).Rows.Item(0).Item("Marca")
                            newRegistro.Item("PorcImpuesto") = ds_Err.Tables(0).Rows.Item(0).Item("PorcImpuesto")
                            newRegistro.Item("CodImpuesto") = ds_Err.Tables(0).Rows.Item(0).Item("Impuesto")
                            newRegistro.Item("MontoImpuesto") = (PrecioUsd - NPrecioUSD) * Globales.ConfigPOS.TasaCambio.TasaUsd
                            newRegistro.Item("MontoImpuestoUSD") = (PrecioUsd - NPrecioUSD)
                            newRegistro.Item("PMVP") = PrecioUsd * Globales.ConfigPOS.TasaCambio.TasaUsd
                            newRegistro.Item("PMVP_USD") = PrecioUsd

                            newRegistro.Item("CostoBs") = ds_Err.Tables(0).Rows.Item(0).Item("CostoUSD") * Globales.ConfigPOS.TasaCambio.TasaUsd
                            newRegistro.Item("CostoUSD") = ds_Err.Tables(0).Rows.Item(0).Item("CostoUSD")
                            ' Margin is (net price − cost) / net price × 100. A net price of 10.00
                            ' with cost 7.50 gives 25. A net price of 0 is divided by 1 instead,
                            ' so a cost of 5 gives −500.
                            newRegistro.Item("MargendeGanancia") = (newRegistro.Item("PrecioUSDNuevo") - newRegistro.Item("CostoUSD")) / IIf(newRegistro.Item("PrecioUSDNuevo") = 0, 1, newRegistro.Item("PrecioUSDNuevo")) * 100

                            newRegistro.Item("Checked") = True
                            newRegistro.Item("Modified") = True

                            ds_Articulos.Tables(0).Rows.Add(newRegistro)
                        Else
                            ' Throwing here aborts the whole upload. Rows changed earlier in the
                            ' loop exist only in the discarded copy.
                            Throw New Exception($"Error: No se encontro informacion de Articulo: {regPOS.Item("CodArticulo")}")
                        End If
                    Else
                        Throw New Exception($"Error: No se encontro informacion de Articulo: {regPOS.Item("CodArticulo")}")
                    End If
                End If

                ' AcceptChanges sets every row's RowState to Unchanged, so an edit remains visible
                ' only through the Checked and Modified column values.
                ds_Articulos.AcceptChanges()
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

        Frm_CambioDePrecio.ds_Articulos = ds_Articulos.Copy

        ' The source file is overwritten with DatosPrecios' three columns and is renamed only when
        ' that write succeeds.
        If EscribirDatosCSV(Txt_RutaData.Text, DatosPrecios.Tables(0)) Then
            RenombraArchivoCSV(Txt_RutaData.Text)
        End If

        LimpiarControles()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Writes a header and then one line per row, joined with ';' and with no quoting. The Decimal
    ''' price is written in the current culture's format. On failure it shows the error and returns
    ''' False.
    ''' </summary>
    Public Function EscribirDatosCSV(ByVal rutaArchivo As String, Dt As DataTable) As Boolean
        Try
            Using writer As New IO.StreamWriter(rutaArchivo)
                ' Escribe los nombres de las columnas como cabecera
                Dim headers As String = String.Join(";", Dt.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
                writer.WriteLine(headers)
                ' Itera a través de cada fila del DataTable
                For Each row As DataRow In Dt.Rows
                    Dim lineaCSV As String = String.Join(";", row.ItemArray)
                    writer.WriteLine(lineaCSV)
                Next
            End Using
            Return True
        Catch ex As Exception
            MsgBox("Error al escribir el archivo: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' File.Move throws when the target name already exists. The inner Catch shows that error, yet
    ''' the function still returns True, and only a failure while building the path returns False.
    ''' </summary>
    Public Function RenombraArchivoCSV(ByVal rutaArchivo As String) As Boolean
        Dim NewNom As String
        Dim path As String
        Dim path2 As String
        Try
            path = rutaArchivo
            ' Uppercasing lets the extension match in any case, but it also uppercases the file
            ' name and replaces every ".CSV" in it. For example, C:\Datos\precios.csv becomes
            ' C:\Datos\PRECIOS-Procesado.csv.
            path2 = IO.Path.Combine(IO.Path.GetDirectoryName(rutaArchivo), Replace(UCase(IO.Path.GetFileName(rutaArchivo)), UCase(".csv"), "-Procesado.csv"))
            NewNom = path2


            Try
                System.IO.File.Move(path, NewNom)
            Catch e As Exception
                MsgBox("Error al renombrar el archivo: " & e.Message)
            End Try
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Alternates the path box between yellow and white. It shares the flag field with Timer3_Tick.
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
    ''' One-shot end of the blink. It stops all three timers and restores the base colours only if a
    ''' control was left on yellow.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer1.Stop()
        Timer2.Stop()
        Timer3.Stop()
        If Txt_RutaData.BackColor = Color.FromArgb(254, 240, 158) Then
            Txt_RutaData.BackColor = Color.White
        End If
        If Btn_LeerData.BackColor = Color.FromArgb(254, 240, 158) Then
            ' 140,177,218 is the read button's normal colour, the one Timer3_Tick alternates with
            ' yellow.
            Btn_LeerData.BackColor = Color.FromArgb(140, 177, 218)
        End If
    End Sub

    ''' <summary>
    ''' Blinks the read button using the same flag and yellow colour as Timer1_Tick.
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

    Private Sub Btn_ExportarPlantilla_Click(sender As Object, e As EventArgs) Handles Btn_ExportarPlantilla.Click
        Dim csvContent As New System.Text.StringBuilder
        ' The template holds only this header line, whose names match the columns LeerDataCrear
        ' and ValidarDatos look up. Descripcion is added at read time.
        csvContent.AppendLine("CodArticulo;PrecioUSD")

        Dim saveFileDialog1 As New SaveFileDialog()

        ' Establece las propiedades del SaveFileDialog
        saveFileDialog1.Filter = "Archivos CSV (*.csv)|*.csv"
        saveFileDialog1.Title = "Guardar archivo CSV"
        saveFileDialog1.FileName = "PlantillaCambioDePrecios.csv"

        ' Muestra el cuadro de diálogo para guardar el archivo
        If saveFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                ' Abrir el archivo para escritura
                Using writer As New System.IO.StreamWriter(saveFileDialog1.FileName)
                    ' Escribir el contenido CSV
                    writer.Write(csvContent.ToString())
                End Using
            Catch ex As Exception
                MessageBox.Show("Error al crear el archivo: " & ex.Message)
            End Try
        End If
    End Sub

End Class
