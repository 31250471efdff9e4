' Loads a semicolon-separated file of article codes, checks each code against the system and
' passes the confirmed codes and names to Frm_ComboArtAlternativo. The browse button sets the
' path. The read button runs LeerDataCrear, which does the following in order: it parses the file
' into DatosPlantilla through CargarDatosDesdeCSV, trims the codes, lets ValidarDatos resolve
' names and canonical codes, copies the rows into DatosArticulos and binds the grid. The upload
' button sends each row on, rewrites the file with the resolved data and renames it with a
' "-Procesado" suffix. The timers blink the path box or the read button as a warning, and they
' share the flag field to alternate colours.
Imports System.IO
Imports System.Text

Public Class Frm_CargaMasivaArtAlternativo

    ''' <summary>
    ''' Holds the table parsed from the file, whose columns come from its header line; each read
    ''' replaces the whole DataSet.
    ''' </summary>
    Dim DatosPlantilla As New DataSet
    ''' <summary>
    ''' A fixed two-column table built once at Load; it holds only rows that have been copied after
    ''' parsing and is the grid's data source.
    ''' </summary>
    Dim DatosArticulos As New DataSet

    ''' <summary>
    ''' Toggled on each Timer1 or Timer3 tick to alternate between the highlight colour and the
    ''' normal colour; both timers share it.
    ''' </summary>
    Dim flag As Boolean
    Dim Upload As Boolean
    Dim Actualiza As String

    Private Sub Frm_AsistenteData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Txt_RutaData.BackColor = Color.White
        Btn_uploadPOS.Enabled = False

        ' The table is created only here; the resets call DataSet.Clear, which removes rows but
        ' keeps tables and columns, so this schema stays usable for every later read.
        DatosArticulos.Tables.Add("Articulos")
        DatosArticulos.Tables("Articulos").Columns.Add("CodArticulo", GetType(String))
        DatosArticulos.Tables("Articulos").Columns.Add("Descripcion", GetType(String))

    End Sub

    Private Sub Btn_BuscArchivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_BuscArchivo.Click
        Txt_RutaData.BackColor = Color.White
        ' Stops the path box from blinking if an earlier empty-path warning is still running.
        Timer1.Stop()
        With OpenFileDialog1
            .Title = "Seleccionar archivo CSV"
            .Filter = "Archivos CSV (*.csv)|*.csv|Todos los archivos (*.*)|*.*"
            .Multiselect = False
        End With

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Txt_RutaData.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Btn_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Full reset, including the path text and the dialog's file name, so LeerDataCrear then takes
    ''' the empty-path branch until a file is chosen again.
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
    ''' Same as LimpiarControles but keeps the path and the dialog file name, so after a validation
    ''' message the user can correct the file and read it again.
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
    ''' Reads, validates and displays the chosen file. Every failure ends in a message and leaves
    ''' the upload button disabled.
    ''' </summary>
    Private Sub LeerDataCrear()

        Actualiza = "1"
        Try
            ' Empty path: Timer1 toggles the box colour every 300 ms and Timer2 ends the warning
            ' after 2500 ms, which gives about eight toggles.
            If Me.Txt_RutaData.TextLength = 0 Then
                flag = False
                Timer1.Interval = 300
                Timer1.Start()
                Timer2.Interval = 2500
                Timer2.Start()
                Txt_RutaData.BackColor = Color.FromArgb(254, 240, 158)
                FrmMensaje_SoloAceptar.Show("Debe seleccionar la Plantilla de Datos", "Información del Sistema")

            Else
                Globales.Show_Progress("Leyendo plantilla de datos", 10)

                Dim rutaArchivo As String
                ' The file read is the dialog's FileName; the text box is only checked for being
                ' non-empty.
                rutaArchivo = OpenFileDialog1.FileName

                If String.IsNullOrEmpty(rutaArchivo) Then
                    Throw New ArgumentNullException()
                End If

                ' Verificar la extensión del archivo
                Dim extension As String = Path.GetExtension(rutaArchivo)
                ' The comparison ignores case: "DATOS.CSV" is accepted.
                If Not String.Equals(extension, ".csv", StringComparison.OrdinalIgnoreCase) Then
                    Throw New ArgumentException("La extensión " & extension & " del archivo no está permitida.")
                End If

                DatosPlantilla = CargarDatosDesdeCSV(rutaArchivo, "Articulos")
                If DatosPlantilla.Tables.Count > 0 Then

                    If DatosPlantilla.Tables(0).Rows.Count > 0 Then
                        For i = 0 To DatosPlantilla.Tables(0).Rows.Count - 1
                            ' The exported template has only CodArticulo, so this column is added
                            ' for ValidarDatos to fill; it is added on the first row and the later
                            ' checks find it present.
                            If DatosPlantilla.Tables(0).Columns.Contains("Descripcion") = False Then
                                DatosPlantilla.Tables(0).Columns.Add("Descripcion", GetType(String))
                            End If
                            ' If the header has no CodArticulo column, Item throws and the outer
                            ' catch shows the message.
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

                ' Returns "0" on success; otherwise it returns the message for the first failure.
                ' On success it has also rewritten each row's code and description.
                Dim mensaje As String = ValidarDatos()

                ' Rows are copied before the result is checked; on failure ReiniciarCarga clears
                ' them again.
                For Each fila As DataRow In DatosPlantilla.Tables(0).Rows
                    Dim filaArticulo As DataRow = DatosArticulos.Tables("Articulos").NewRow()
                    filaArticulo("CodArticulo") = fila("CodArticulo")
                    filaArticulo("Descripcion") = fila("Descripcion")
                    DatosArticulos.Tables("Articulos").Rows.Add(filaArticulo)
                Next



                If mensaje <> "0" Then
                    Try
                        CerrarSplashRobusto()
                    Catch ex As Exception
                    End Try
                    FrmMensaje_SoloAceptar.Show(mensaje, "Información del Sistema")
                    ReiniciarCarga()
                    Exit Sub
                End If

                grd_Datos.DataSource = DatosArticulos.Tables("Articulos")
                grd_Datos.AllowUserToAddRows = False
                FormatearGrid(grd_Datos)
                DarFormato()
                ' Locks the browse and read buttons so the set that is uploaded is the one shown;
                ' either reset enables them again.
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
            Catch ex2 As Exception

            End Try
            MessageBox.Show(ex.Message)
            Try
                CerrarSplashRobusto()
            Catch ex2 As Exception

            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Errors are ignored, so a missing column leaves the grid with its default headers.
    ''' </summary>
    Private Sub DarFormato()
        Try
            grd_Datos.Columns("CodArticulo").HeaderText = "Cod.Articulo"
            grd_Datos.Columns("Descripcion").HeaderText = "Descripción"
            grd_Datos.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The first line gives the column names and each later line becomes one row, with fields split
    ''' on ";" and no quote handling. Example: header "CodArticulo" and line "A100" give one row. A
    ''' blank line gives a row with an empty code. A line with more fields than columns makes
    ''' Rows.Add throw, and a repeated header name makes Columns.Add throw.
    ''' </summary>
    Public Function CargarDatosDesdeCSV(ByVal rutaArchivo As String, NomTabla As String) As DataSet
        Dim dataSet As New DataSet()
        Dim dataTable As New DataTable()

        Using reader As New StreamReader(rutaArchivo)
            Dim esPrimeraFila As Boolean = True
            While Not reader.EndOfStream
                Dim fila As String() = reader.ReadLine().Split(";")

                If esPrimeraFila Then
                    ' Agregar columnas al DataTable
                    For Each columna As String In fila
                        dataTable.Columns.Add(columna)
                    Next
                    esPrimeraFila = False
                Else
                    ' Agregar filas al DataTable
                    dataTable.Rows.Add(fila)
                End If
            End While
        End Using

        dataTable.TableName = NomTabla
        ' Agregar el DataTable al DataSet
        dataSet.Tables.Add(dataTable)

        ' Devolver el DataSet resultante
        Return dataSet
    End Function

    Private Sub Btn_LeerData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_LeerData.Click
        LeerDataCrear()
    End Sub

    ''' <summary>
    ''' Ends every process named "splash" before the form goes away; errors while killing are
    ''' ignored.
    ''' </summary>
    Private Sub Frm_AsistenteData_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            For Each p As Process In Process.GetProcessesByName("splash")
                p.Kill()
            Next
        Catch ex As Exception

        End Try

        Me.Dispose()
    End Sub

    Private Function ValidarDatos() As String

        If Me.Txt_RutaData.TextLength = 0 Then
            flag = False
            Timer1.Interval = 300
            Timer1.Start()
            Timer2.Interval = 2500
            Timer2.Start()
            Txt_RutaData.BackColor = Color.FromArgb(254, 240, 158)
            Upload = True
            Return "Debe seleccionar la Plantilla de Datos para su lectura"
        End If

        If DatosPlantilla.Tables.Count <= 0 Then
            Return "No existen registros cargados "
        End If

        Dim Ds_ConsultaArticulos As New DataSet
        Ds_ConsultaArticulos = Globales.Ws.GetArticulosConsultaFromList(DatosPlantilla.Tables(0))
        ' An empty result rejects the whole file, even if only some codes were wrong.
        If Ds_ConsultaArticulos.Tables.Count = 0 OrElse Ds_ConsultaArticulos.Tables(0).Rows.Count = 0 Then
            Return "No se han podido validar los códigos de articulo, no se encontraron registros en el sistema con los códigos ingresados"
        End If


        For Each fila As DataRow In DatosPlantilla.Tables(0).Rows
            If String.IsNullOrWhiteSpace(fila("CodArticulo")) Then
                Return String.Format("No se ha ingresado un Codigo de articulo en la línea del archivo nro: {0}", DatosPlantilla.Tables(0).Rows.IndexOf(fila) + 2)
            End If

            Try
                If Len(Trim(fila("CodArticulo"))) = 0 Then
                    Return String.Format("No se ha ingresado un Codigo de articulo en la línea del archivo nro: {0}", DatosPlantilla.Tables(0).Rows.IndexOf(fila) + 2)
                Else
                    ' Single quotes are doubled so a code such as O'X cannot break the filter
                    ' expression. A code matches on either the article code or the barcode; when
                    ' several rows match, the first one is used.
                    Dim FilasConsulta() As DataRow = Ds_ConsultaArticulos.Tables(0).Select("CodArticulo = '" & Replace(fila("CodArticulo"), "'", "''") & "' or CodBarra = '" & Replace(fila("CodArticulo"), "'", "''") & "'")
                    If FilasConsulta.Length > 0 Then
                        fila("Descripcion") = FilasConsulta(0)("NomArticulo")
                        ' Replacing the value with the matched CodArticulo means an entered
                        ' barcode is stored as its article code.
                        fila("CodArticulo") = FilasConsulta(0)("CodArticulo")
                    Else
                        Return String.Format("El Codigo de articulo ""{0}"" no se encuentra registrado en el sistema, línea del archivo nro: {1}", fila("CodArticulo"), DatosPlantilla.Tables(0).Rows.IndexOf(fila) + 2)
                    End If
                End If
            Catch ex As Exception
                ' Any error, for example a DBNull code, comes back as message text, so the caller
                ' shows it and resets.
                Return ex.Message
            End Try
        Next

        ' "0" is the success value that LeerDataCrear checks for.
        Return "0"

    End Function

    ''' <summary>
    ''' An error while sending rows stops here, before the file is rewritten or renamed.
    ''' </summary>
    Private Sub Btn_uploadPOS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_uploadPOS.Click

        Try
            For Each drDetalle As DataRow In DatosArticulos.Tables(0).Rows

                Frm_ComboArtAlternativo.CargarDatosArticuloIncluirGrip(drDetalle("CodArticulo"), drDetalle("Descripcion"))
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

        ' Overwrites the source file with DatosArticulos (CodArticulo;Descripcion), so the renamed
        ' file holds the resolved codes and names; the rename happens only if the write succeeded.
        If EscribirDatosCSV(Txt_RutaData.Text, DatosArticulos.Tables(0)) Then
            RenombraArchivoCSV(Txt_RutaData.Text)
        End If

        LimpiarControles()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Writes the header line and then one line per row, with values joined by ";" and no quoting.
    ''' It shows the error and returns False on failure.
    ''' </summary>
    Public Function EscribirDatosCSV(ByVal rutaArchivo As String, Dt As DataTable) As Boolean
        Try


            Using streamWriter As New StreamWriter(rutaArchivo)
                ' Escribir los nombres de las columnas como la primera línea
                Dim encabezadoColumnas As String = String.Join(";", Dt.Columns.Cast(Of DataColumn)().[Select](Function(c) c.ColumnName))
                streamWriter.WriteLine(encabezadoColumnas)

                ' Escribir los datos en el archivo CSV
                For Each fila As DataRow In Dt.Rows
                    Dim filaCSV As String = String.Join(";", fila.ItemArray)
                    streamWriter.WriteLine(filaCSV)
                Next
            End Using

            Return True

        Catch ex As Exception
            MsgBox("Error al escribir el archivo: " & ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns True even when the move fails, because the inner catch only shows the error; False
    ''' comes only from errors while building the new path.
    ''' </summary>
    Public Function RenombraArchivoCSV(ByVal rutaArchivo As String) As Boolean

        Try
            Dim rutaAnterior As String = rutaArchivo
            ' The file name is uppercased before ".CSV" is replaced, so "C:\datos\combo.csv"
            ' becomes "C:\datos\COMBO-Procesado.csv". Any other ".csv" inside the name is replaced
            ' too.
            Dim rutaNueva As String = IO.Path.Combine(IO.Path.GetDirectoryName(rutaArchivo), Replace(UCase(IO.Path.GetFileName(rutaArchivo)), UCase(".csv"), "-Procesado.csv"))

            Try
                File.Move(rutaAnterior, rutaNueva)
            Catch ex As Exception
                MsgBox("Error al renombrar el archivo: " & ex.Message)
            End Try

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Each tick alternates the path box between highlight and white.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If flag Then
            Txt_RutaData.BackColor = Color.FromArgb(254, 240, 158)
            flag = False
        Else
            Txt_RutaData.BackColor = Color.White
            flag = True
        End If
    End Sub

    ''' <summary>
    ''' One-shot end of any warning: stops all three timers and restores the path box and read
    ''' button colours if they were left highlighted.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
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
    ''' Same blinking as Timer1, applied to the read button's colours.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        If flag Then
            Btn_LeerData.BackColor = Color.FromArgb(254, 240, 158)
            flag = False
        Else
            Btn_LeerData.BackColor = Color.FromArgb(140, 177, 218)
            flag = True
        End If
    End Sub

    ''' <summary>
    ''' Saves a template whose only line is the CodArticulo header; the Descripcion column is added
    ''' when the file is read back. An existing file at the chosen path is overwritten.
    ''' </summary>
    Private Sub Btn_ExportarPlantilla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ExportarPlantilla.Click
        ' Crear una cadena con las cabeceras del archivo CSV
        Dim cabeceras As New StringBuilder()
        cabeceras.AppendLine("CodArticulo")

        ' Solicitar la ubicación y el nombre del archivo donde se guardará el CSV
        Dim sfd As New SaveFileDialog()
        sfd.Filter = "Archivos CSV (*.csv)|*.csv"
        sfd.Title = "Guardar archivo CSV"
        sfd.FileName = "PlantillaCargaArticuloAlternativosCombo.csv"

        ' Verificar si el usuario seleccionó un archivo
        If sfd.ShowDialog() = DialogResult.OK Then
            Try
                ' Escribir las cabeceras en el archivo CSV
                Using sw As New StreamWriter(sfd.FileName)
                    sw.Write(cabeceras.ToString())
                End Using
            Catch ex As Exception
                ' Manejar cualquier error que ocurra al escribir el archivo CSV
                MessageBox.Show("Error al crear el archivo: " & ex.Message)
            End Try
        End If
    End Sub

End Class
