' Windows form for writing a product bar code to RFID tags and for locking or unlocking them. The
' write flow runs in order: look up or type an article, check the bar code and password, start a
' splash process, open the reader port once, inventory the tags into a DataTable, show that table,
' then write each tag by its TID. The lock and unlock buttons reuse the same port-opening and read
' steps. Each write or lock pass fills the table's Estatus and Error columns per row and then
' shows the table again. A separate UHFReader18 path reads and writes with its own reader instance
' and byte/string layouts.
Imports System.Drawing.Printing

Public Class Frm_ImprimeRFID
    Dim DatosBusqueda As New DataSet
    ''' <summary>
    ''' Runs only when ValidarDatosEscritura passes. PuertoAbierto is set from AbrirPuertoRFID's
    ''' result, so while it stays True later clicks skip reopening the port. The splash is closed on
    ''' every exit path, including after a failed open.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        If ValidarDatosEscritura() Then
            myprocess.StartInfo.FileName = My.Application.Info.DirectoryPath & "\splash.exe"
            myprocess.StartInfo.Arguments = Globales.msg_loading_Stock_Whs
            Try
                myprocess.Start()
            Catch ex As Exception
            End Try

            If PuertoAbierto = False Then
                PuertoAbierto = AbrirPuertoRFID()
                If PuertoAbierto Then
                    PuertoAbierto = True
                Else
                    Try
                        CerrarSplashRobusto() ' ← cerrar de inmediato
                    Catch ex As Exception
                    End Try
                    Exit Sub
                End If
            End If

            ' Returns Nothing when no tags were read, so the Nothing and row-count test below
            ' guards the write step.
            Dim DtListas As DataTable = LeerEtiquetasRFID_GReader()
            If DtListas IsNot Nothing AndAlso DtListas.Rows.Count > 0 Then
                Try
                    CerrarSplashRobusto() ' ← cerrar de inmediato
                Catch ex As Exception
                End Try
                FrmMensajeLista.Show("Etiquetas leidas", "Informacion", DtListas, "2")
                ' EscribirEtiquetasRFID_GReader starts its own splash and closes it before showing
                ' results. The close below handles the case where no tags were read.
                EscribirEtiquetasRFID_GReader(DtListas)
            End If

            Try
                CerrarSplashRobusto() ' ← cerrar de inmediato
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Resets both counters and the article fields but leaves the password box unchanged.
    ''' </summary>
    Private Sub LimpiarControles()
        Lbl_CardNumLeidas.Text = String.Format("Etiquetas Leidas: {0}", 0)
        Lbl_CardNumEscritas.Text = String.Format("Etiquetas Escritas: {0}", 0)

        Txt_CodArticulo.Text = ""
        Txt_CodBarra.Text = ""
        Txt_descripcion.Text = ""
        Txt_CodArticulo.Focus()

    End Sub
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub
    Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs) Handles Btn_Busqueda.Click
        ' The search form is opened non-modally, so this handler returns at once. The value
        ' ARTICULOETIQUETA is passed through its Form property.
        Dim FrmB = New Frm_BusquedaArtRFID
        FrmB.StartPosition = FormStartPosition.CenterScreen
        FrmB.Form = "ARTICULOETIQUETA"
        FrmB.Text = "Buscar articulo"
        FrmB.ToolStripLabel1.Text = "Código/Descripción"
        FrmB.Show()
        FrmB.Txt_Filtro.Focus()
    End Sub
    ''' <summary>
    ''' Hides the message panel and stops the timer, so each MensajeLocal call shows its banner only
    ''' once.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
    ''' <summary>
    ''' Advertencia shows a red banner for 10000 ms and Exito shows a green one for 5000 ms. Any
    ''' other Tipo value changes nothing. Interval is set before Start, so a new message restarts
    ''' the countdown with its own duration.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia ' Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito ' Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub
    Private Sub Frm_Imprime_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            ' F2 acts as a shortcut for the write button and goes through the same validation.
            Case Keys.F2
                Btn_Guardar.PerformClick()
        End Select
    End Sub
    Private Sub Frm_Imprime_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Txt_CodArticulo.Focus()
    End Sub
    ''' <summary>
    ''' Only the first returned row is used, taken from the web service's first table under the
    ''' configured SAP price list. When no row comes back, a warning is shown and the article code
    ''' is cleared for re-entry.
    ''' </summary>
    Private Sub BuscarProducto(ByVal codigo As String)
        Dim Dt As New DataSet
        Dt = Ws.GetArticuloConsultaPrecioByListaPrecio(codigo, ConfigPOS.ListaPrecio.CodListaPrecioSap)
        If Dt.Tables(0).Rows.Count > 0 Then
            Txt_CodArticulo.Text = Dt.Tables(0).Rows(0).Item("CodArticulo")
            Txt_CodBarra.Text = Dt.Tables(0).Rows(0).Item("CodBarra")
            Txt_descripcion.Text = Dt.Tables(0).Rows(0).Item("NomArticulo")
        Else
            MensajeLocal("El código de articulo ingresado no existe", Globales.TipoMensaje.Advertencia)
            Txt_CodArticulo.Text = ""
            Txt_CodArticulo.Focus()
        End If
    End Sub
    Private Sub Txt_CodArticulo_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_CodArticulo.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Marking the key as handled keeps Enter from being processed further once the lookup
            ' has been triggered.
            e.Handled = True
            BuscarProducto(Txt_CodArticulo.Text)
        End If

    End Sub
    Private Sub Txt_Password_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Password.KeyDown
        SoloNumEntero(sender, e)
    End Sub
    ''' <summary>
    ''' Configures the reader with fixed settings, serial port COM14 at 115200 baud with an empty IP
    ''' address, before opening. The result is whatever AbrirPuerto reports.
    ''' </summary>
    Private Function AbrirPuertoRFID() As Boolean
        RFID.BaudRate = 115200
        RFID.TipoConexion = 0
        RFID.Puerto = "COM14"
        RFID.DireccionIP = ""
        Return RFID.AbrirPuerto
    End Function
    ''' <summary>
    ''' The checks run in a fixed order and stop at the first failure, moving focus to the offending
    ''' box. The trimmed bar code must be numeric and 12 or 13 characters long. For example,
    ''' "7501234567890" (13 digits) passes and "12345" fails the length test. The password must be
    ''' non-empty and at least 8 characters. Both counters are reset only when every check passes.
    ''' </summary>
    Private Function ValidarDatosEscritura() As Boolean
        If Not IsNumeric(Trim(Txt_CodBarra.Text)) Then
            MensajeLocal("El código de barra debe ser solo Númerico", Globales.TipoMensaje.Advertencia)
            Txt_CodBarra.Focus()
            Return False
        End If
        If Trim(Txt_CodBarra.Text).Length = 0 Then
            MensajeLocal("Debe indicar el código de barra a escribir en la etiqueta RFID", Globales.TipoMensaje.Advertencia)
            Txt_CodBarra.Focus()
            Return False
        End If
        If Trim(Txt_CodBarra.Text).Length < 12 Or Trim(Txt_CodBarra.Text).Length > 13 Then
            CerrarSplashRobusto()
            MensajeLocal("Formato no válido, el codigo de barra debe tener una longitud entre  12 y 13 caracteres", Globales.TipoMensaje.Advertencia)
            Return False
        End If
        If Trim(Txt_Password.Text).Length = 0 Then
            MensajeLocal("Debe indicar la contraseña", Globales.TipoMensaje.Advertencia)
            Txt_Password.Focus()
            Return False
        End If
        If Trim(Txt_Password.Text).Length < 8 Then
            MensajeLocal("La contraseña suministrada debe tener 8 digitos", Globales.TipoMensaje.Advertencia)
            Txt_Password.Focus()
            Return False
        End If
        Lbl_CardNumLeidas.Text = String.Format("Etiquetas Leidas: {0}", 0)
        Lbl_CardNumEscritas.Text = String.Format("Etiquetas Escritas: {0}", 0)
        Return True
    End Function
    ''' <summary>
    ''' InventariarEtiquetas must run first because it fills ListlogBaseEpcInfo, which is read right
    ''' after. Estatus and Error start empty and are filled later by the write, lock and unlock
    ''' passes.
    ''' </summary>
    Private Function LeerEtiquetasRFID_GReader() As DataTable
        ' Inicializar inventario
        RFID.InventariarEtiquetas()

        ' Crear DataTable
        Dim DTEtiquetas As New DataTable
        DTEtiquetas.TableName = "EtiquetasLeidas"
        DTEtiquetas.Columns.Add("NumLinea", GetType(Integer))
        DTEtiquetas.Columns.Add("EPC", GetType(String))
        DTEtiquetas.Columns.Add("TID", GetType(String))
        DTEtiquetas.Columns.Add("Userdata", GetType(String))
        DTEtiquetas.Columns.Add("Reserved", GetType(String))
        DTEtiquetas.Columns.Add("EpcBlock", GetType(String))
        DTEtiquetas.Columns.Add("Estatus", GetType(String))
        DTEtiquetas.Columns.Add("Error", GetType(String))

        ' An empty inventory shows a warning and returns Nothing rather than an empty table.
        If RFID.ListlogBaseEpcInfo.Count = 0 Then
            MensajeLocal("No se leyeron etiquetas RFID", Globales.TipoMensaje.Advertencia)
            Return Nothing
        End If

        ' Recorrer lista y llenar tabla
        For Each info In RFID.ListlogBaseEpcInfo
            DTEtiquetas.Rows.Add(info.NumLinea, info.EPC, info.TID, info.Userdata, info.Reserved, info.EpcBlock, "", "")
        Next

        ' Actualizar contador
        Lbl_CardNumLeidas.Text = String.Format("Etiquetas Leidas: {0}", DTEtiquetas.Rows.Count)

        Return DTEtiquetas
    End Function

    ''' <summary>
    ''' Each row is written by its TID with the trimmed bar code and the password. A failure does
    ''' not stop the loop. On success the row's EPC is replaced by the bar code and the counter
    ''' label updates live. On failure the reader's error text goes into the Error column. Example:
    ''' with 3 rows where the second fails, Exito ends at 2 and the title reads "Etiquetas Escritas:
    ''' 2".
    ''' </summary>
    Private Sub EscribirEtiquetasRFID_GReader(ByVal Dt As DataTable)
        myprocess.StartInfo.FileName = My.Application.Info.DirectoryPath & "\splash.exe"
        myprocess.StartInfo.Arguments = Globales.msg_loading_Stock_Whs
        Try
            myprocess.Start()
        Catch ex As Exception
        End Try
        Dim Exito As Integer = 0

        For Each Fila As DataRow In Dt.Rows
            Dim Tid As String = Fila("TID").ToString()
            Dim ErrorMsg As String = ""

            If RFID.EscribirEtiquetas(Trim(Txt_CodBarra.Text), Tid, Txt_Password.Text, ErrorMsg) Then
                Exito += 1
                Lbl_CardNumEscritas.Text = String.Format("Etiquetas Escritas: {0}", Exito)
                Fila("EPC") = Trim(Txt_CodBarra.Text)
                Fila("Estatus") = "Escrita"
                Fila("Error") = ""
            Else
                Fila("Estatus") = "Error"
                Fila("Error") = ErrorMsg
            End If
        Next

        Try
            CerrarSplashRobusto() ' ← cerrar de inmediato
        Catch ex As Exception
        End Try
        FrmMensajeLista.Show(String.Format("Etiquetas Escritas: {0}", Exito), "Informacion", Dt, "2")
    End Sub

    ''' <summary>
    ''' This path uses a local UHFReader18 reader that hides the class-level RFID reader. Here the
    ''' bar code must be exactly 13 characters. Any exception is swallowed, and the tags are then
    ''' re-read and displayed. An Exit Sub inside the Try skips that final read.
    ''' </summary>
    Private Sub EscribirEtiquetasRFID_UHFREADER18()
        myprocess.StartInfo.FileName = My.Application.Info.DirectoryPath & "\splash.exe"
        myprocess.StartInfo.Arguments = Globales.msg_loading_Stock_Whs
        myprocess.Start()
        Dim RFID As New UHFReader18.Reader.RFID_UHFREADER18()
        Try
            If Trim(Txt_Password.Text).Length = 0 Then
                MsgBox("Debe indicar la contraseña", MsgBoxStyle.OkOnly)
                Exit Sub
            End If
            If Trim(Txt_Password.Text).Length < 8 Then
                MsgBox("La contraseña suministrada debe tener 8 digitos", MsgBoxStyle.OkOnly)
                Exit Sub
            End If

            Lbl_CardNumLeidas.Text = String.Format("Etiquetas Leidas: {0}", 0)
            Lbl_CardNumEscritas.Text = String.Format("Etiquetas Escritas: {0}", 0)

            Dim codigoBarra As String = Txt_CodBarra.Text
            Dim NumTags As Integer = 0
            If Not IsNumeric(codigoBarra) Then
                CerrarSplashRobusto()
                MsgBox("Formato no válido, el codigo de barra debe ser numerico", MsgBoxStyle.OkOnly)
                Exit Sub
            ElseIf codigoBarra.Length < 13 Or codigoBarra.Length > 13 Then
                CerrarSplashRobusto()
                MsgBox("Formato no válido, el codigo de barra debe tener una longitud de 13 caracteres", MsgBoxStyle.OkOnly)
                Exit Sub
            ElseIf codigoBarra.Length = 13 Then
                ' NumTags is filled by the call. A value of -1 means a connection error (per the
                ' branch below), 0 means no tags, and a positive value is the tag count.
                Dim TagsEPCID() As Byte = RFID.RFIDGetEPC(NumTags)
                Lbl_CardNumLeidas.Text = String.Format("Etiquetas Leidas: {0}", NumTags)

                If NumTags > 0 Then
                    Dim ContNoEscritos As Integer = 0
                    Dim ContTotales As Integer = 0
                    ' ContNoEscritos counts failures across all tags and is never reset per tag.
                    ' Reaching 12 ends the loop with an error message.
                    For i As Integer = 0 To NumTags - 1
                        If ContNoEscritos <> 12 Then ' si falla 12 veces la escritura, salir del ciclo.
                            Dim TagID(11) As Byte
                            ' Each tag takes a 14-byte block in the returned buffer, and the 12
                            ' bytes after the block's first byte are copied. Example: for i = 2
                            ' the copy covers bytes 29 to 40.
                            Array.Copy(TagsEPCID, (i * 14) + 1, TagID, 0, 12)
                            Dim Resp As Integer = RFID.writeCodBarra(codigoBarra, TagID, Txt_Password.Text)
                            ' A response of 1 is counted as a failure and decrements i, so the
                            ' same tag is retried on the next pass.
                            If Resp = 1 Then
                                ContNoEscritos += 1
                                i -= 1
                            End If
                            ' ContTotales counts every attempt, including retried failures, so the
                            ' label shows attempts rather than distinct tags.
                            ContTotales += 1
                            Lbl_CardNumEscritas.Text = String.Format("Etiquetas Escritas: {0}", ContTotales)
                        Else
                            MsgBox("Error al escribir en etiqueta,Compruebe la conexion del dispositivo e intente denuevo", MsgBoxStyle.OkOnly)
                            Exit For
                        End If
                    Next
                ElseIf NumTags = -1 Then ' error de conexion
                    Try
                        CerrarSplashRobusto() ' ← cerrar de inmediato
                    Catch ex As Exception
                    End Try
                    MsgBox("Error Abriendo puerto COM. No se pudo establecer comunicación con el dispositivo", MsgBoxStyle.OkOnly)
                Else
                    Try
                        CerrarSplashRobusto() ' ← cerrar de inmediato
                    Catch ex As Exception
                    End Try
                    MsgBox("No se detecto niguna etiqueta RFID", MsgBoxStyle.OkOnly)
                End If
                Try
                    CerrarSplashRobusto() ' ← cerrar de inmediato
                Catch ex As Exception
                End Try

            Else
                CerrarSplashRobusto()
            End If
        Catch ex As Exception
        End Try
        LeerEtiquetasRFID_UHFREADER18()
    End Sub
    ''' <summary>
    ''' The reader returns either the literal "error", an empty string, or concatenated fixed-width
    ''' records. Each record is parsed into a two-column table that is shown without writing
    ''' anything.
    ''' </summary>
    Public Sub LeerEtiquetasRFID_UHFREADER18()
        Dim RFID As New UHFReader18.Reader.RFID_UHFREADER18()
        Dim Etiquetas As String = RFID.RFIDGetCodBarraPARSED2()
        If Etiquetas = "error" Then
            CerrarSplashRobusto()
            MsgBox("Error estableciendo comunicación con el dispositivo. Ha ocurrido un error con el Lector RFID", MsgBoxStyle.OkOnly)
            Exit Sub
        ElseIf Etiquetas.Length = 0 Then
            CerrarSplashRobusto()
            MsgBox("No se detecto niguna etiqueta RFID", MsgBoxStyle.OkOnly)
            Exit Sub
        Else
            Dim DTEtiquetas As New DataTable
            DTEtiquetas.TableName = "EtiquetasLeidas"
            DTEtiquetas.Columns.Add("EPC", GetType(String))
            DTEtiquetas.Columns.Add("TID", GetType(String))

            ' Each record is 28 characters long. Example: a 56-character string gives 56/28 - 1 =
            ' 1, so indices 0 and 1 are read.
            Dim NumLineas As Integer = (Etiquetas.Length / 28) - 1
            For index = 0 To NumLineas
                ' Takes 24 characters starting 2 into each record. For index 1 that is characters
                ' 30 through 53 of the string.
                Dim Tag As String = Etiquetas.Substring((index * 28) + 2, 24)
                ' Repeated tags are skipped by looking up the existing TID first. The EPC column
                ' keeps only the tag's first 13 characters.
                Dim Coincidencia As DataRow() = DTEtiquetas.Select(String.Format("TID='{0}'", Tag))
                If Coincidencia.Length <= 0 Then
                    DTEtiquetas.Rows.Add(New Object() {Mid(Tag, 1, 13), Tag})
                End If
            Next
            FrmMensajeLista.Show("Etiquetas leidas", "Informacion", DTEtiquetas, "0")
        End If
    End Sub
    ''' <summary>
    ''' Mirrors the write loop but calls BloquearEtiquetas with each row's TID and the password. The
    ''' EPC column is left unchanged, and success is still labelled "Escrita" and counted on the
    ''' written-tags label.
    ''' </summary>
    Private Sub Bloquer_EtiquetasRFID_GReader(ByVal Dt As DataTable)
        Dim Exito As Integer = 0

        For Each Fila As DataRow In Dt.Rows
            Dim Tid As String = Fila("TID").ToString()
            Dim EpcPassword As String = Txt_Password.Text
            Dim ErrorMsg As String = ""

            If RFID.BloquearEtiquetas(Tid, EpcPassword, ErrorMsg) Then
                Exito += 1
                Lbl_CardNumEscritas.Text = String.Format("Etiquetas Escritas: {0}", Exito)
                Fila("Estatus") = "Escrita"
                Fila("Error") = ""
            Else
                Fila("Estatus") = "Error"
                Fila("Error") = ErrorMsg
            End If
        Next

        Try
            CerrarSplashRobusto() ' ← cerrar de inmediato
        Catch ex As Exception
        End Try
        FrmMensajeLista.Show(String.Format("Etiquetas Escritas: {0}", Exito), "Informacion", Dt, "2")
    End Sub
    ''' <summary>
    ''' Same as the lock loop but calls DesBloquearEtiquetas, with the same status text and counter
    ''' label.
    ''' </summary>
    Private Sub Debloquer_EtiquetasRFID_GReader(ByVal Dt As DataTable)
        Dim Exito As Integer = 0

        For Each Fila As DataRow In Dt.Rows
            Dim Tid As String = Fila("TID").ToString()
            Dim EpcPassword As String = Txt_Password.Text
            Dim ErrorMsg As String = ""

            If RFID.DesBloquearEtiquetas(Tid, EpcPassword, ErrorMsg) Then
                Exito += 1
                Lbl_CardNumEscritas.Text = String.Format("Etiquetas Escritas: {0}", Exito)
                Fila("Estatus") = "Escrita"
                Fila("Error") = ""
            Else
                Fila("Estatus") = "Error"
                Fila("Error") = ErrorMsg
            End If
        Next

        Try
            CerrarSplashRobusto() ' ← cerrar de inmediato
        Catch ex As Exception
        End Try
        FrmMensajeLista.Show(String.Format("Etiquetas Escritas: {0}", Exito), "Informacion", Dt, "2")
    End Sub
    ''' <summary>
    ''' Unlock flow. It needs only a password of at least 8 characters; no bar code is required. The
    ''' port is opened once as in the write flow, then tags are read and unlocked. A failed port
    ''' open exits silently, and no splash is started here.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Trim(Txt_Password.Text).Length = 0 Then
            MensajeLocal("Debe indicar la contraseña", Globales.TipoMensaje.Advertencia)
            Txt_Password.Focus()
            Exit Sub
        End If
        If Trim(Txt_Password.Text).Length < 8 Then
            MensajeLocal("La contraseña suministrada debe tener 8 digitos", Globales.TipoMensaje.Advertencia)
            Txt_Password.Focus()
            Exit Sub
        End If
        If PuertoAbierto = False Then
            PuertoAbierto = AbrirPuertoRFID()
            If PuertoAbierto Then
                PuertoAbierto = True
            Else
                Exit Sub
            End If
        End If
        Dim DtListas As DataTable = LeerEtiquetasRFID_GReader()
        If DtListas IsNot Nothing AndAlso DtListas.Rows.Count > 0 Then
            FrmMensajeLista.Show("Etiquetas leidas", "Informacion", DtListas, "2")
            Debloquer_EtiquetasRFID_GReader(DtListas)
        End If
    End Sub

    ''' <summary>
    ''' Lock flow, identical to the unlock button except that it finishes with
    ''' Bloquer_EtiquetasRFID_GReader.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Trim(Txt_Password.Text).Length = 0 Then
            MensajeLocal("Debe indicar la contraseña", Globales.TipoMensaje.Advertencia)
            Txt_Password.Focus()
            Exit Sub
        End If
        If Trim(Txt_Password.Text).Length < 8 Then
            MensajeLocal("La contraseña suministrada debe tener 8 digitos", Globales.TipoMensaje.Advertencia)
            Txt_Password.Focus()
            Exit Sub
        End If
        If PuertoAbierto = False Then
            PuertoAbierto = AbrirPuertoRFID()
            If PuertoAbierto Then
                PuertoAbierto = True
            Else
                Exit Sub
            End If
        End If
        Dim DtListas As DataTable = LeerEtiquetasRFID_GReader()
        If DtListas IsNot Nothing AndAlso DtListas.Rows.Count > 0 Then
            FrmMensajeLista.Show("Etiquetas leidas", "Informacion", DtListas, "2")
            Bloquer_EtiquetasRFID_GReader(DtListas)
        End If
    End Sub
End Class
