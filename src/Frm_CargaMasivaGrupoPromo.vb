' Loads a list of article codes from a semicolon-separated CSV, checks each code against the
' system, and passes the confirmed articles to Frm_GrupoPromocion as included or excluded items
' depending on Caso. Reading goes through CargarDatosDesdeCSV into DatosPlantilla, and
' ValidarDatos fills in each description. The rows are then copied into DatosArticulos, which
' backs the grid. Upload is enabled only after a clean read. It sends each row to the other form,
' rewrites the source file with the resolved codes and descriptions, and renames it with a
' "-Procesado" suffix. Timer1 and Timer2 share the flag field to make the path box blink.
Imports System.IO
Public Class Frm_CargaMasivaGrupoPromo

    ''' <summary>
    ''' The value "I" sends rows to the include grid of Frm_GrupoPromocion, and any other value
    ''' sends them to the exclude grid.
    ''' </summary>
    Public Caso As String = "I" 'I = INCLUIR
    ''' <summary>
    ''' Replaced by a new DataSet on every read, so it holds only the rows of the last file read.
    ''' </summary>
    Dim DatosPlantilla As New DataSet
    ''' <summary>
    ''' Its single "Articulos" table is created once at load. Clear() later empties only its rows
    ''' and keeps the columns, so the table is never added twice.
    ''' </summary>
    Dim DatosArticulos As New DataSet
    ''' <summary>
    ''' Shared by Timer1_Tick and Timer3_Tick to alternate between the highlight colour and the
    ''' normal colour on each tick.
    ''' </summary>
    Dim flag As Boolean
    Dim Upload As Boolean
    Dim Actualiza As String 'SI ES O NO MODIFICACION

#Region "FORMULARIO"
    Private Sub Frm_AsistenteData_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Txt_RutaData.BackColor = Color.White

        btn_uploadPOS.Enabled = False

        ' This table is the grid's data source and the set of rows that upload iterates, so it
        ' must exist before any read.
        DatosArticulos.Tables.Add("Articulos")
        DatosArticulos.Tables("Articulos").Columns.Add("CodArticulo", GetType(String))
        DatosArticulos.Tables("Articulos").Columns.Add("Descripcion", GetType(String))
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
            Txt_RutaData.Text = OpenFileDialog1.FileName
        End If

    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub
    Private Sub LimpiarControles()

        Txt_RutaData.Text = ""
        grd_Datos.DataSource = Nothing
        Btn_LeerData.Enabled = True
        Btn_BuscArchivo.Enabled = True

        DatosPlantilla.Clear()
        DatosArticulos.Clear()

        Txt_RutaData.BackColor = Color.White
        OpenFileDialog1.FileName = ""
        btn_uploadPOS.Enabled = False
        Timer1.Stop()
        Timer2.Stop()
        Timer3.Stop()
    End Sub
    ''' <summary>
    ''' Unlike LimpiarControles, this keeps the path text and the dialog's file name, so the user
    ''' can correct the data and press read again on the same file.
    ''' </summary>
    Private Sub ReiniciarCarga()
        grd_Datos.DataSource = Nothing
        Btn_LeerData.Enabled = True
        Btn_BuscArchivo.Enabled = True

        DatosPlantilla.Clear()
        DatosArticulos.Clear()

        Txt_RutaData.BackColor = Color.White
        btn_uploadPOS.Enabled = False
        Timer1.Stop()
        Timer2.Stop()
        Timer3.Stop()
    End Sub

    Private Sub LeerDataCrear()
        Actualiza = "1"
        Try
            ' With an empty path, the box blinks every 300 ms through Timer1, and Timer2 ends the
            ' blinking after 2500 ms.
            If Txt_RutaData.TextLength = 0 Then
                flag = False
                Timer1.Interval() = 300
                Timer1.Start()
                Timer2.Interval() = 2500
                Timer2.Start()
                Txt_RutaData.BackColor = Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(158, Byte), Integer))
                FrmMensaje_SoloAceptar.Show("Debe seleccionar la Plantilla de Datos", "Información del Sistema")
                Return
            End If

            Globales.Show_Progress("Leyendo plantilla de datos", 10)

            ' The file actually read is the dialog's last selection, not the text box, so typing a
            ' path by hand without browsing fails at the next check.
            Dim filepath = Me.OpenFileDialog1.FileName
            If String.IsNullOrEmpty(filepath) Then
                Throw New ArgumentNullException()
            End If

            Dim fileExtension = System.IO.Path.GetExtension(filepath)
            ' The comparison ignores case, so a file ending in ".CSV" is accepted.
            If Not String.Equals(fileExtension, ".csv", StringComparison.OrdinalIgnoreCase) Then
                Throw New ArgumentException("La extensión " & fileExtension & " del archivo no está permitida.")
            End If

            ' Any I/O error here, or a line with more fields than the header, makes
            ' DataRowCollection.Add throw, and the outer Catch shows that message.
            DatosPlantilla = CargarDatosDesdeCSV(filepath, "Articulos")

            If DatosPlantilla.Tables.Count > 0 Then
                If DatosPlantilla.Tables(0).Rows.Count > 0 Then
                    '*** ANALIZAR PLANTILLA LEIDA 
                    '1.-VALIDAR SI TODAS LAS COLUMNAS ESTAN
                    '2.-VALIDAR TIPO DE DATOS DE CADA COLUMNA   
                    For i As Integer = 0 To DatosPlantilla.Tables(0).Rows.Count - 1

                        ' Templates made by Btn_ExportarPlantilla_Click have only a CodArticulo
                        ' column, so Descripcion is added here for ValidarDatos to fill.
                        If Not DatosPlantilla.Tables(0).Columns.Contains("Descripcion") Then
                            DatosPlantilla.Tables(0).Columns.Add("Descripcion", GetType(String))
                        End If


                        ' A line shorter than the header leaves its missing cells as DBNull.
                        ' Turning them into "" lets the later CStr calls in ValidarDatos work and
                        ' report the line as missing a code. If the file has no CodArticulo header
                        ' at all, this access throws and the outer Catch handles it.
                        If IsDBNull(DatosPlantilla.Tables(0).Rows(i).Item("CodArticulo")) Then
                            DatosPlantilla.Tables(0).Rows(i).Item("CodArticulo") = ""
                        Else
                            DatosPlantilla.Tables(0).Rows(i).Item("CodArticulo") = Trim(CStr(DatosPlantilla.Tables(0).Rows(i).Item("CodArticulo")))
                        End If
                    Next
                Else
                    Throw New ArgumentException("Error al cargar plantilla.El archivo no tine registros para cargar")
                End If
            Else
                Throw New ArgumentException("Error al cargar plantilla, No se pudo crear la estructura de Datos")
            End If

            ' ValidarDatos returns "0" on success and otherwise returns the first error text, so
            ' only a fully valid file reaches the copy below.
            Dim men As String = ValidarDatos()

            If men <> "0" Then
                Try
                    Globales.CerrarSplashRobusto()
                Catch ex As Exception
                End Try
                FrmMensaje_SoloAceptar.Show(men, "Información del Sistema")
                ReiniciarCarga()
                Return

            End If
            '*------------------------------------------------------------------*

            For Each drw As DataRow In DatosPlantilla.Tables(0).Rows
                ' Only the two known columns are copied, so any extra columns in the CSV never
                ' reach the grid, the upload or the rewritten file.
                Dim drt As DataRow = DatosArticulos.Tables("Articulos").NewRow
                drt.Item("CodArticulo") = drw("CodArticulo")
                drt.Item("Descripcion") = drw("Descripcion")
                DatosArticulos.Tables("Articulos").Rows.Add(drt)

            Next
            grd_Datos.DataSource = DatosArticulos.Tables("Articulos")

            grd_Datos.AllowUserToAddRows = False

            Globales.FormatearGrid(grd_Datos)
            DarFormato()

            Btn_LeerData.Enabled = False
            Btn_BuscArchivo.Enabled = False
            Try
                Globales.CerrarSplashRobusto()

            Catch ex As Exception
            End Try

            ' Upload becomes possible only here, after validation and binding have succeeded, and
            ' read and browse stay disabled until a cancel or reset.
            btn_uploadPOS.Enabled = True

        Catch ex As Exception
            Try
                Globales.CerrarSplashRobusto()

            Catch
            End Try

            MessageBox.Show(ex.Message)
            Try
                Globales.CerrarSplashRobusto()

            Catch
            End Try
        End Try

    End Sub
    Private Sub DarFormato()

        Try

            grd_Datos.Columns("CodArticulo").HeaderText = "Cod.Articulo"
            grd_Datos.Columns("Descripcion").HeaderText = "Descripción"
            grd_Datos.Columns("Descripcion").AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' The first line becomes the column names and each later line becomes a row. Every value is
    ''' split on each ";" with no quote handling and is kept as a string. An empty file gives a
    ''' table with no columns and no rows.
    ''' </summary>
    Function CargarDatosDesdeCSV(ByVal rutaArchivo As String, NomTabla As String) As DataSet
        Dim ds As New DataSet
        Dim dt As New DataTable()

        Using reader As New StreamReader(rutaArchivo)
            Dim firstLine As Boolean = True

            While Not reader.EndOfStream
                Dim line As String = reader.ReadLine()
                Dim values As String() = line.Split(";"c)
                If firstLine Then
                    For Each columnName As String In values
                        dt.Columns.Add(columnName)
                    Next
                    firstLine = False
                Else
                    dt.Rows.Add(values)
                End If
            End While
        End Using

        dt.TableName = NomTabla
        ds.Tables.Add(dt)
        Return ds

    End Function

    Private Sub Btn_LeerData_Click(sender As Object, e As EventArgs) Handles Btn_LeerData.Click

        LeerDataCrear()
    End Sub
    Private Sub Frm_AsistenteData_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Try
            ' Stops any leftover process named "splash", such as the progress window started
            ' through Globales, before the form goes away.
            For Each proceso As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName("splash")
                proceso.Kill()
            Next

        Catch ex As Exception
        End Try
        Me.Dispose()

    End Sub
#End Region

#Region "VALIDACIONES PLANTILLA"
    ''' <summary>
    ''' The articles come from one call to Globales.Ws.GetArticulosConsultaFromList for the whole
    ''' table. Each row is then matched locally, and the check stops at the first problem.
    ''' </summary>
    Private Function ValidarDatos() As String

        If Txt_RutaData.TextLength = 0 Then
            flag = False
            Timer1.Interval() = 300
            Timer1.Start()
            Timer2.Interval() = 2500
            Timer2.Start()
            Txt_RutaData.BackColor = Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(158, Byte), Integer))
            Upload = True
            Return "Debe seleccionar la Plantilla de Datos para su lectura"
        End If

        If DatosPlantilla.Tables.Count > 0 Then

        Else
            ' Reached only when the plantilla has no tables; an empty file is already rejected in
            ' LeerDataCrear.
            Return "No existen registros cargados "
        End If

        Dim ArticulosValidar As New DataSet
        ArticulosValidar = Globales.Ws.GetArticulosConsultaFromList(DatosPlantilla.Tables(0))

        ' If none of the codes are found, the whole load fails here, before any per-line message.
        If ArticulosValidar.Tables.Count = 0 OrElse ArticulosValidar.Tables(0).Rows.Count = 0 Then
            Return "No se han podido validar los códigos de articulo, no se encontraron registros en el sistema con los códigos ingresados"
        End If

        For Each drw As DataRow In DatosPlantilla.Tables(0).Rows
            If String.IsNullOrWhiteSpace(CStr(drw("CodArticulo"))) Then
                Return $"No se ha ingresado un Codigo de articulo en la línea del archivo nro: {DatosPlantilla.Tables(0).Rows.IndexOf(drw) + 2}"
            End If

            Try
                If Len(Trim(CStr(drw("CodArticulo")))) = 0 Then
                    Return $"No se ha ingresado un Codigo de articulo en la línea del archivo nro: {DatosPlantilla.Tables(0).Rows.IndexOf(drw) + 2}"
                End If

                ' A value can match either the article code or the barcode. Single quotes are
                ' doubled for the Select filter, so O'A is searched as 'O''A'. When several rows
                ' match, the first one is used.
                Dim ArtFound As DataRow() = ArticulosValidar.Tables(0).Select("CodArticulo = '" & Replace(CStr(drw("CodArticulo")), "'", "''") & "' or CodBarra = '" & Replace(CStr(drw("CodArticulo")), "'", "''") & "'")
                If ArtFound.Length > 0 Then
                    drw("Descripcion") = ArtFound(0)("NomArticulo")
                    ' The entered value is replaced with the system's article code, so a row
                    ' entered by barcode ends up holding the article code.
                    drw("CodArticulo") = ArtFound(0)("CodArticulo")
                Else
                    Return $"El Codigo de articulo ""{drw("CodArticulo")}"" no se encuentra registrado en el sistema, línea del archivo nro: {DatosPlantilla.Tables(0).Rows.IndexOf(drw) + 2}"
                End If

            Catch ex As Exception
                ' Errors here, such as a missing CodBarra or NomArticulo column in the result, are
                ' returned as the message and stop the check.
                Return ex.Message
            End Try

        Next

        Return "0"

    End Function
#End Region

#Region "CARGA DE ARTICULOS EN GRILLA"
    Private Sub Btn_uploadPOS_Click(sender As Object, e As EventArgs) Handles Btn_uploadPOS.Click
        Try

            ' An exception partway through leaves the earlier rows already added to
            ' Frm_GrupoPromocion, and the Return keeps this form open with its data.
            For Each drw As DataRow In DatosArticulos.Tables(0).Rows
                If Caso = "I" Then
                    Frm_GrupoPromocion.CargarDatosArticuloIncluirGrip(CStr(drw("CodArticulo")), CStr(drw("Descripcion")))
                Else
                    Frm_GrupoPromocion.CargarDatosArticuloExcluirGrip(CStr(drw("CodArticulo")), CStr(drw("Descripcion")))
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
            Return
        End Try
        ' The source file is overwritten with the columns CodArticulo and Descripcion, holding the
        ' resolved codes, and is renamed only if that write succeeds.
        If EscribirDatosCSV(Txt_RutaData.Text, DatosArticulos.Tables(0)) = True Then
            RenombraArchivoCSV(Txt_RutaData.Text)
        End If

        LimpiarControles()
        Me.Close()
    End Sub
    Function EscribirDatosCSV(ByVal rutaArchivo As String, Dt As DataTable) As Boolean
        Try
            Using writer As New StreamWriter(rutaArchivo)
                ' Crear la cabecera basada en las columnas del DataTable
                Dim headers As String = String.Join(";", Dt.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName))
                writer.WriteLine(headers)

                ' Escribir cada fila del DataTable en el archivo CSV
                For Each row As DataRow In Dt.Rows
                    ' ItemArray values are joined with ";" using their default text, so a
                    ' description that contains ";" splits into extra fields when the file is read
                    ' again.
                    Dim rowString As String = String.Join(";", row.ItemArray)
                    writer.WriteLine(rowString)
                Next
            End Using
            Return True

        Catch ex As Exception
            MsgBox("Error al escribir el archivo: " & ex.Message)
            Return False

        End Try

    End Function
    ''' <summary>
    ''' Returns True even when the move fails, because the inner Catch shows the error and
    ''' continues.
    ''' </summary>
    Function RenombraArchivoCSV(ByVal rutaArchivo As String) As Boolean
        Try
            '*Renombrar el archivo que se cargo como procesado
            Dim Archivo As String = rutaArchivo
            ' The file name is upper-cased before ".CSV" is replaced, so "C:\Datos\lista.csv"
            ' becomes "C:\Datos\LISTA-Procesado.csv".
            Dim Archivo_nuevo As String = IO.Path.Combine(IO.Path.GetDirectoryName(rutaArchivo), Replace(UCase(IO.Path.GetFileName(rutaArchivo)), UCase(".csv"), "-Procesado.csv"))

            Try
                ' Mueve y renombra el archivo
                System.IO.File.Move(Archivo, Archivo_nuevo)
            Catch ex As Exception
                MsgBox("Error al renombrar el archivo: " & ex.Message)
            End Try
            Return True

        Catch ex As Exception
            Return False

        End Try

    End Function
#End Region

#Region "MENSAJES EN COLORES"
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If flag = True Then
            Txt_RutaData.BackColor = Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(158, Byte), Integer))
            flag = False
        Else
            Txt_RutaData.BackColor = Color.White
            flag = True
        End If
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Me.Timer1.Stop()
        Timer2.Stop()
        Timer3.Stop()
        ' Each colour is reset only if it is still the highlight colour, so a control that the
        ' last tick already restored stays unchanged.
        If Txt_RutaData.BackColor = Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(158, Byte), Integer)) Then
            Txt_RutaData.BackColor = Color.White
        End If
        If Btn_LeerData.BackColor = Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(158, Byte), Integer)) Then
            Btn_LeerData.BackColor = Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))

        End If

    End Sub

    ''' <summary>
    ''' Blinks the read button between the highlight colour and its normal blue, sharing flag with
    ''' Timer1. Timer2_Tick stops it and restores the blue.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        If flag = True Then
            Btn_LeerData.BackColor = Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(158, Byte), Integer))
            flag = False
        Else
            Btn_LeerData.BackColor = Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
            flag = True
        End If

    End Sub
#End Region
    Private Sub Btn_ExportarPlantilla_Click(sender As Object, e As EventArgs) Handles Btn_ExportarPlantilla.Click

        Dim csvContent As New System.Text.StringBuilder()
        ' The template holds just the CodArticulo header, which is the only column that validation
        ' requires.
        csvContent.AppendLine("CodArticulo")

        Dim saveFileDialog As New SaveFileDialog()
        saveFileDialog.Filter = "Archivos CSV (*.csv)|*.csv"
        saveFileDialog.Title = "Guardar archivo CSV"
        saveFileDialog.FileName = "PlantillaCargaArticuloGrupoPromocion.csv"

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
