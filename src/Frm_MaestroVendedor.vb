' Windows Forms screen for creating and editing salespeople, kept in the dataset field ds_Vendedor
' that the web service Ws loads and saves. Loading or clearing the form fetches a fresh dataset
' and the next id. A search copies the shared result dataset Ds_GBusqueda into that field and
' fills the controls from its first row. Saving validates the inputs, writes the controls back
' into row 0 (or into a new row when none exists), resizes the picture to bytes and sends the
' whole dataset to Ws.InsertVendedor. A return of "0" means success and triggers an audit record
' and a reset.
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Public Class Frm_MaestroVendedor
    ''' <summary>
    ''' Holds the record being edited. Guardar decides between updating and inserting by whether
    ''' Tables(0) has any rows, so every path that shows a new blank form reloads this field first.
    ''' </summary>
    Private ds_Vendedor As DataSet

    ''' <summary>
    ''' Keyboard shortcuts route through the buttons' PerformClick, so F2 save, F3 search and F4
    ''' cancel run the same handlers as the mouse.
    ''' </summary>
    Private Sub Frm_MaestroVendedor_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Btn_Guardar.PerformClick()
            Case Keys.F3
                Btn_Busqueda.PerformClick()
            Case Keys.F4
                Btn_Cancelar.PerformClick()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub Frm_MaestroVendedor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' LimpiarControles also calls Correlativo, so the next id is requested twice on load.
        Correlativo()
        LimpiarControles()
    End Sub

    Private Sub Correlativo()
        ' Fills the id box with whatever the service says the next salesperson id is;
        ' Txt_IdVendedor is later saved as CodigoVendedor.
        Txt_IdVendedor.Text = Ws.GetNextIdVendedores()
    End Sub

    Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs) Handles Btn_Busqueda.Click
        BuscarVendedor()

        ' BuscarVendedor always leaves a dataset in ds_Vendedor, either the search result or the
        ' reloaded template, so Tables(0) is present here; the form is filled only when there is a
        ' row.
        If ds_Vendedor.Tables(0).Rows.Count > 0 Then
            AsignarVendedor()
        End If
    End Sub

    Private Sub BuscarVendedor()
        ' Reloads the template first so that a cancelled or empty search leaves ds_Vendedor in its
        ' blank state instead of keeping an earlier result.
        ds_Vendedor = Ws.GetSapVendedoresById("0x0x0x")
        Dim vMonedaBuscar As New Frm_Busqueda()
        vMonedaBuscar.StartPosition = FormStartPosition.CenterScreen
        vMonedaBuscar.Caso = "VENDEDOR"
        vMonedaBuscar.Text = "Buscar Vendedor"
        vMonedaBuscar.Lbl_Buscar.Text = "Codigo/Nombre"
        vMonedaBuscar.ShowDialog()

        ' Ds_GBusqueda is read after the modal dialog closes; both the table count and the row
        ' count are checked because it may hold no tables at all.
        If Ds_GBusqueda.Tables.Count > 0 Then
            If Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
                ' Copy takes a separate dataset, so the Reset below does not clear the data just
                ' taken over.
                ds_Vendedor = Ds_GBusqueda.Copy
            End If
        End If

        ' Clears the shared result so the next search, here or on another screen that reads it,
        ' starts empty.
        Ds_GBusqueda.Reset()
    End Sub


    ''' <summary>
    ''' Loads the first row into the controls, replacing each DBNull column with a neutral value:
    ''' empty text, zero commission, not blocked, default picture.
    ''' </summary>
    Private Sub AsignarVendedor()
        If IsDBNull(ds_Vendedor.Tables(0).Rows(0).Item("CodigoVendedor")) Then
            Txt_IdVendedor.Text = ""
        Else
            Txt_IdVendedor.Text = ds_Vendedor.Tables(0).Rows(0).Item("CodigoVendedor")
        End If

        If IsDBNull(ds_Vendedor.Tables(0).Rows(0).Item("PorcComision")) Then
            Txt_Comision.Text = FormatNumber(0, 3)
        Else
            Txt_Comision.Text = FormatNumber(ds_Vendedor.Tables(0).Rows(0).Item("PorcComision"), 4)
        End If

        If IsDBNull(ds_Vendedor.Tables(0).Rows(0).Item("NombreVendedor")) Then
            Txt_Nombre.Text = ""
        Else
            Txt_Nombre.Text = ds_Vendedor.Tables(0).Rows(0).Item("NombreVendedor")
        End If

        If IsDBNull(ds_Vendedor.Tables(0).Rows(0).Item("Activo")) Then
            Chk_Bloqueado.Checked = False
        Else
            ' The checkbox means blocked, so it is the inverse of Activo: Activo = True shows
            ' unchecked. Guardar applies the same inversion when saving.
            Chk_Bloqueado.Checked = Not CBool(ds_Vendedor.Tables(0).Rows(0).Item("Activo"))
        End If

        If IsDBNull(ds_Vendedor.Tables(0).Rows(0).Item("ImagenVendedor")) Then
            Txt_PathImages.Text = ""
            PictBox_Vendedor.Image = My.Resources.Vendedores
        Else

            Txt_PathImages.Text = "IMAGEN CONFIGURADA"

            Try
                ' The stored image is decoded from its byte array; if decoding throws, the default
                ' picture is shown while the path box still reads "IMAGEN CONFIGURADA".
                PictBox_Vendedor.Image = BytesToImage(ds_Vendedor.Tables(0).Rows(0).Item("ImagenVendedor"))


            Catch ex As Exception
                PictBox_Vendedor.Image = My.Resources.Vendedores
            End Try

        End If
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        ' ValidarGuardar and Guardar both report by string, "0" meaning success and "1" failure,
        ' and validation shows its own message, so nothing more is shown here when it fails.
        If ValidarGuardar() = "0" Then
            If Guardar() <> "0" Then
                MensajeLocal("No se pudo guardar el vendedor, Contacte soporte a técnico", Globales.TipoMensaje.Advertencia)
            Else
                CreateAuditoria(Usuario, Me.Text, "Registro/Actualizó Vendedor: " & Txt_IdVendedor.Text, Now, "Creacion/Modificacion", Usuario)
                ' Clearing after the audit record is written keeps the saved id in its text;
                ' LimpiarControles then replaces it with the next id.
                LimpiarControles()
                MensajeLocal("Guardado Exitosamente", Globales.TipoMensaje.Exito)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, showing one message per attempt. CDec
    ''' depends on the text being numeric, which the commission key handlers help enforce.
    ''' </summary>
    Private Function ValidarGuardar()
        If String.IsNullOrWhiteSpace(Txt_IdVendedor.Text) Then
            MensajeLocal("Debe tener un id asignado", Globales.TipoMensaje.Advertencia)
            Return "1"
        End If

        If String.IsNullOrWhiteSpace(Txt_Nombre.Text) Then
            MensajeLocal("Debe colocar un nombre no vacío", Globales.TipoMensaje.Advertencia)
            Return "1"
        End If

        If String.IsNullOrWhiteSpace(Txt_Comision.Text) Then
            MensajeLocal("La comision no puede estar vacía, si no le va a asignar comisión coloque 0", Globales.TipoMensaje.Advertencia)
            Return "1"
        End If

        ' Example: 100 passes and 100,5 is rejected, so the allowed range is 0 to 100 inclusive.
        If CDec(Txt_Comision.Text) > 100 Then
            MensajeLocal("La comision no puede ser mayor al 100%", Globales.TipoMensaje.Advertencia)
            Return "1"
        End If

        ' Only strictly positive values are checked against the lower bound: 0 is allowed, while
        ' 0,0000005 is rejected as below 0,000001.
        If CDec(Txt_Comision.Text) > 0 Then
            If CDbl(CDec(Txt_Comision.Text)) < 0.000001 Then
                MensajeLocal("La comision no puede ser menor a 0,000001", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If
        End If

        Return "0"
    End Function

    Private Function Guardar() As String
        Try
            ' Stores the inverse of the blocked checkbox, matching how AsignarVendedor reads
            ' Activo.
            Dim vstatus As Boolean = Not Chk_Bloqueado.Checked

            ' The picture is reduced to fit within 180 by 180 before storing, whatever the
            ' PictureBox currently shows, including the default image.
            Dim imageBytes As Byte() = ConvertImageToBytes(180, 180)

            ' A loaded salesperson occupies row 0 and is overwritten in place; otherwise a new row
            ' is built from the same table so it has the service's columns.
            If ds_Vendedor.Tables(0).Rows.Count > 0 Then

                ds_Vendedor.Tables(0).Rows(0).Item("CodigoVendedor") = Txt_IdVendedor.Text
                ds_Vendedor.Tables(0).Rows(0).Item("NombreVendedor") = Txt_Nombre.Text
                ds_Vendedor.Tables(0).Rows(0).Item("Activo") = vstatus
                ds_Vendedor.Tables(0).Rows(0).Item("Usuario") = Usuario
                ds_Vendedor.Tables(0).Rows(0).Item("PorcComision") = CDec(Txt_Comision.Text)
                ds_Vendedor.Tables(0).Rows(0).Item("ImagenVendedor") = imageBytes

            Else

                Dim row As DataRow = ds_Vendedor.Tables(0).NewRow

                row("CodigoVendedor") = Txt_IdVendedor.Text
                row("NombreVendedor") = Txt_Nombre.Text
                row("Activo") = vstatus
                row("Usuario") = Usuario
                row("PorcComision") = CDec(Txt_Comision.Text)
                row("ImagenVendedor") = imageBytes

                ds_Vendedor.Tables(0).Rows.Add(row)

            End If

            ' The whole dataset is sent and the service's string result is passed straight back,
            ' so "0" from Ws.InsertVendedor is what counts as success.
            Return Ws.InsertVendedor(ds_Vendedor)
        Catch ex As Exception
            MsgBox($"Error en Guardar {ex.Message}")
            ' Any exception, including a failed CDec or a service error, is shown and turned into
            ' "1", so the caller shows its save warning too.
            Return "1"
        End Try
    End Function

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Resets both the data and the controls: a new template dataset and a new id, so the next save
    ''' inserts rather than updates.
    ''' </summary>
    Private Sub LimpiarControles()
        ds_Vendedor = Ws.GetSapVendedoresById("0x0x0x")
        Correlativo()
        Txt_Nombre.Text = ""
        Txt_Comision.Text = FormatNumber(0, 3)
        Chk_Bloqueado.Checked = False
        Txt_PathImages.Text = ""
        PictBox_Vendedor.Image = My.Resources.Vendedores
    End Sub

    Private Sub Txt_Comision_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Comision.KeyDown
        SoloNum(sender, e)
    End Sub

    Private Sub Txt_Comision_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Comision.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    Private Sub Btn_BuscarImagen_Click(sender As Object, e As EventArgs) Handles Btn_BuscarImagen.Click
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            Dim path As String = OpenFileDialog1.FileName
            Txt_PathImages.Text = path
            ' The dialog's full path is shown in the text box; CargarImagen falls back to the
            ' default picture if the file cannot be read.
            CargarImagen(path)
        End If
    End Sub

    Private Sub CargarImagen(imagePath As String)
        If Not File.Exists(imagePath) Then
            PictBox_Vendedor.Image = My.Resources.Vendedores
            Exit Sub
        End If

        Try
            If PictBox_Vendedor.Image IsNot Nothing Then
                ' The old image is disposed before being replaced so its GDI+ resources are
                ' released.
                PictBox_Vendedor.Image.Dispose()
            End If

            Using fs As New FileStream(imagePath, FileMode.Open, FileAccess.Read)
                Dim img As Image = Image.FromStream(fs)
                ' Copying into a new Bitmap lets the FileStream close without breaking the image,
                ' since Image.FromStream needs its stream while the image is alive; the file is
                ' not left locked.
                PictBox_Vendedor.Image = New Bitmap(img)
            End Using
        Catch ex As Exception
            PictBox_Vendedor.Image = My.Resources.Vendedores
        End Try
    End Sub

    ''' <summary>
    ''' Encodes the current picture, or the default, as Base64 in its own format; in-memory bitmaps
    ''' have no file format and are written as PNG. Any failure gives an empty string.
    ''' </summary>
    Private Function ConvertImageToBase64() As String
        Try
            ' Usar directamente la imagen del PictureBox
            Dim img As Image = PictBox_Vendedor.Image

            ' Si está vacío, intentar usar la imagen por defecto
            If img Is Nothing Then
                img = My.Resources.Vendedores
            End If

            Using ms As New MemoryStream()
                Dim format As ImageFormat = img.RawFormat
                If format Is Nothing OrElse format.Guid = ImageFormat.MemoryBmp.Guid Then
                    format = ImageFormat.Png
                End If

                img.Save(ms, format)
                Return Convert.ToBase64String(ms.ToArray())
            End Using
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Scales the picture to fit within maxWidth by maxHeight, keeping proportions, then encodes
    ''' it: PNG stays PNG and every other format becomes JPEG at quality 70.
    ''' </summary>
    Private Function ConvertImageToBase64(Optional maxWidth As Integer = 300, Optional maxHeight As Integer = 300) As String
        ' Obtener la imagen actual del PictureBox
        Dim originalImage As Image = PictBox_Vendedor.Image

        If originalImage Is Nothing Then originalImage = My.Resources.Imagen
        ' Si no hay imagen, retornar cadena vacía
        If originalImage Is Nothing Then
            Return String.Empty
        End If

        Try
            ' Calcular nuevas dimensiones manteniendo la proporción
            Dim ratioX As Double = CDbl(maxWidth) / CDbl(originalImage.Width)
            Dim ratioY As Double = CDbl(maxHeight) / CDbl(originalImage.Height)
            ' The smaller ratio decides so both sides fit. Example: 1200x800 with the 300 defaults
            ' gives 0,25 and 0,375, so ratio 0,25 and a 300x200 result.
            Dim ratio As Double = Math.Min(ratioX, ratioY)

            ' Evitar aumentar imágenes más pequeñas
            If ratio > 1 Then ratio = 1

            Dim newWidth As Integer = CInt(originalImage.Width * ratio)
            Dim newHeight As Integer = CInt(originalImage.Height * ratio)

            ' Crear nueva imagen reducida usando buena calidad
            Using resizedImage As New Bitmap(newWidth, newHeight, PixelFormat.Format32bppPArgb)
                Using g As Graphics = Graphics.FromImage(resizedImage)
                    g.InterpolationMode = InterpolationMode.HighQualityBicubic
                    g.DrawImage(originalImage, 0, 0, newWidth, newHeight)
                End Using

                ' Convertir a Base64 según el formato original
                Using ms As New MemoryStream()
                    Dim format As ImageFormat = originalImage.RawFormat

                    ' Si es PNG, mantenerlo como PNG
                    If format.Guid = ImageFormat.Png.Guid Then
                        resizedImage.Save(ms, ImageFormat.Png)
                    Else
                        ' Para JPEG o cualquier otro formato, usar JPEG con calidad optimizada
                        Dim jpegEncoder As ImageCodecInfo = GetEncoder(ImageFormat.Jpeg)
                        Dim encoderParams As New EncoderParameters(1)
                        encoderParams.Param(0) = New EncoderParameter(Encoder.Quality, 70L) ' Calidad del 70%
                        resizedImage.Save(ms, jpegEncoder, encoderParams)
                    End If

                    Return Convert.ToBase64String(ms.ToArray())
                End Using
            End Using
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Same proportional fit as the Base64 version, but returns raw bytes. Images that are copies
    ''' made with New Bitmap, as in CargarImagen and BytesToImage, report MemoryBmp and are
    ''' therefore stored as PNG.
    ''' </summary>
    Private Function ConvertImageToBytes(Optional maxWidth As Integer = 300, Optional maxHeight As Integer = 300) As Byte()
        Dim originalImage As Image = PictBox_Vendedor.Image

        ' Si no hay imagen, intentar usar la por defecto
        If originalImage Is Nothing Then
            originalImage = My.Resources.Vendedores
        End If

        ' Si aún así no hay imagen, retornar Nothing
        If originalImage Is Nothing Then
            Return Nothing
        End If

        Try
            ' Guardar el formato original
            Dim originalFormat As ImageFormat = originalImage.RawFormat

            ' Si el formato es desconocido o BMP, usar PNG
            If originalFormat Is Nothing OrElse originalFormat.Guid = ImageFormat.MemoryBmp.Guid Then
                originalFormat = ImageFormat.Png
            End If

            ' Reescalar manteniendo proporciones
            Dim ratioX As Double = maxWidth / originalImage.Width
            Dim ratioY As Double = maxHeight / originalImage.Height
            Dim ratio As Double = Math.Min(ratioX, ratioY)

            ' No agrandar imágenes pequeñas
            If ratio > 1 Then ratio = 1

            ' With Guardar's 180x180 limit a 600x400 picture gives ratios 0,3 and 0,45, so
            ' 180x120; a 100x50 picture has its ratio capped at 1 and keeps 100x50.
            Dim newWidth As Integer = CInt(originalImage.Width * ratio)
            Dim newHeight As Integer = CInt(originalImage.Height * ratio)

            ' Crear imagen redimensionada con mejor calidad
            Using resizedImage As New Bitmap(newWidth, newHeight, PixelFormat.Format32bppPArgb)
                Using g As Graphics = Graphics.FromImage(resizedImage)
                    g.InterpolationMode = InterpolationMode.HighQualityBicubic
                    g.SmoothingMode = SmoothingMode.HighQuality
                    g.PixelOffsetMode = PixelOffsetMode.HighQuality
                    g.DrawImage(originalImage, 0, 0, newWidth, newHeight)
                End Using

                Using ms As New MemoryStream()
                    ' Guardar manteniendo formato original
                    resizedImage.Save(ms, originalFormat)
                    Return ms.ToArray()
                End Using
            End Using
        Catch ex As Exception
            ' Any failure returns Nothing, which Guardar writes as the ImagenVendedor value.
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Linear search of the installed codecs by format Guid, returning Nothing when none matches.
    ''' </summary>
    Private Function GetEncoder(format As ImageFormat) As ImageCodecInfo
        Dim codecs As ImageCodecInfo() = ImageCodecInfo.GetImageDecoders()

        For Each codec As ImageCodecInfo In codecs
            If codec.FormatID = format.Guid Then
                Return codec
            End If
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Normalises the text before decoding: trims it, keeps only the part after the first comma,
    ''' and pads with "=" to a multiple of four. Example: 10 characters get two "=" to reach 12.
    ''' </summary>
    Private Function Base64ToImage(base64String As String) As Image
        Try
            If String.IsNullOrEmpty(base64String) Then
                Return My.Resources.Vendedores
            End If

            ' Eliminar caracteres no válidos (espacios, saltos de línea, etc.)
            base64String = base64String.Trim()

            ' Si contiene "data:image..." lo removemos (en caso de que venga así por error)
            If base64String.Contains(",") Then
                base64String = base64String.Split(","c)(1)
            End If

            ' Asegurar que la longitud sea múltiplo de 4 (requisito de Base64)
            While base64String.Length Mod 4 <> 0
                base64String &= "="
            End While

            Dim bytes As Byte() = Convert.FromBase64String(base64String)

            Using ms As New MemoryStream(bytes, 0, bytes.Length)
                Return Image.FromStream(ms, True)
            End Using

        Catch ex As FormatException
            ' Si el Base64 no es válido
            Return My.Resources.Vendedores
        Catch ex As Exception
            Return My.Resources.Vendedores
        End Try
    End Function

    ''' <summary>
    ''' Accepts the raw column value as Object so DBNull, Nothing, an empty array or undecodable
    ''' bytes all give the default picture instead of an error.
    ''' </summary>
    Private Function BytesToImage(imageData As Object) As Image
        ' Si imageData es nulo o DBNull, devolver imagen por defecto
        If imageData Is Nothing OrElse IsDBNull(imageData) Then
            Return My.Resources.Vendedores
        End If

        Try
            ' Intentar convertir los bytes a imagen
            Dim imgBytes As Byte() = CType(imageData, Byte())

            ' Verificar si hay bytes
            If imgBytes.Length = 0 Then
                Return My.Resources.Vendedores
            End If

            Using ms As New MemoryStream(imgBytes)
                Using img As Image = Image.FromStream(ms)
                    ' Copied into a new Bitmap so the returned image does not depend on the
                    ' MemoryStream disposed when the Using block ends.
                    Return New Bitmap(img)
                End Using
            End Using

        Catch ex As Exception
            ' Devolver imagen por defecto
            Return My.Resources.Vendedores
        End Try
    End Function

    ''' <summary>
    ''' One-shot timer started by MensajeLocal: the first tick hides the banner and stops itself.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Warnings show on red and successes on green, each for 5000 ms; any other Tipo value leaves
    ''' the banner unchanged. A new message restarts the timer.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)

        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub

End Class
