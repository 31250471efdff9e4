' Runs a Windows Forms screen for receiving a merchandise transfer into the local branch.
' BuscarTraslado is reached from the Enter key in Txt_NumDocumento, and it is also Public. It
' loads a document into the DatosTraslados DataSet: the HDR row fills the header fields and the
' LINE table is bound to Grd_Articulos. The SERIAL, LOTES and UBICACIONES tables in the same
' DataSet hold per-line detail, linked to a line through NroLineaDoc; cells turn green or orange
' by whether that detail matches the line quantity. Saving runs ValidarRecepcion, then Guardar
' only on "0", then LimpiarControles resets the screen to the empty-document DataSet.
Imports System.ComponentModel
Imports System.Globalization
Imports System.Linq
Imports System.Threading
Imports System.Windows.Forms.Screen

Public Class Frm_RecepcionTrasladosNORVALOR

    ''' <summary>
    ''' Shared state for the whole form: it is replaced on every load or reset, bound to the grid
    ''' through its "LINE" table, checked by ValidarRecepcion, sent as a whole by Guardar and copied
    ''' into the list dialogs.
    ''' </summary>
    Public DatosTraslados As New DataSet
    Private ds_Almacen, ds_Sucursal As New DataSet
    ''' <summary>
    ''' Loaded by BuscarTraslado with the destination warehouse code before any automatic location
    ''' is assigned, because AsignarUbicacionEntrada reads its UbicacionesActivas, MetodoAsigEntrada
    ''' and UbicacionDefault values.
    ''' </summary>
    Private Almacen As New Almacen
    ''' <summary>
    ''' Holds the loaded document number; it stays empty until BuscarTraslado finds a non-null
    ''' NumDoc, and an empty value makes ValidarRecepcion refuse to save.
    ''' </summary>
    Public NumDocumento As String = ""
    Public ContinuaAgregarSeriales As Boolean = False
    ''' <summary>
    ''' Guards the Resize handler, which can fire before the grid has columns; it is only set after
    ''' the first binding and FormatearGrid have run.
    ''' </summary>
    Private Loaded As Boolean = False

    ''' <summary>
    ''' The order matters: LimpiarControles binds the grid to the empty-document "LINE" table first,
    ''' so that the named columns exist when DarFormato styles them.
    ''' </summary>
    Private Sub Frm_RecepcionTraslados_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LimpiarControles()
        DatosTraslados = Ws.GetTrasladoMercanciaPorRecepcionarById("")
        Grd_Articulos.DataSource = DatosTraslados.Tables("LINE")
        FormatearGrid(Grd_Articulos)
        Loaded = True
        DarFormato()
        ' MaxDate is set before Value so that the picker cannot be moved to a date after today.
        DateDesde.MaxDate = Date.Today
        DateDesde.Value = Date.Today
    End Sub

    ''' <summary>
    ''' Column layout depends on the grid width, so the layout is recomputed on every resize once
    ''' the grid is loaded; any error while styling is ignored so that resizing never interrupts the
    ''' user.
    ''' </summary>
    Private Sub Frm_RecepcionTraslados_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            If Loaded Then

                DarFormato()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows the local branch from ConfigPOS as the destination; BuscarTraslado later overwrites
    ''' these fields with the document's own destination branch.
    ''' </summary>
    Public Sub CargarSucursalDestino()
        Try
            Txt_CodSucDestino.Text = ConfigPOS.Sucursal.CodSucursal
            Lbl_NomSucDestino.Text = ConfigPOS.Sucursal.NombreSucursal
        Catch ex As Exception
            ' Reached when the configured branch data cannot be read, for example when
            ' ConfigPOS.Sucursal has not been filled.
            MsgBox(ex.Message, MsgBoxStyle.Critical, Title:="No se encuentran sucursales por favor sincronizar")
        End Try
    End Sub

    Private Sub Btn_Guardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Guardar.Click, MenuItemGuardar.Click
        ' ValidarRecepcion reports problems itself and returns "1", so only a clean "0" reaches
        ' Guardar, and only a successful save (anything but "-1") clears the screen.
        If ValidarRecepcion() = "0" Then
            Dim cod As String = Guardar()
            If cod <> "-1" Then
                LimpiarControles()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns "0" when the loaded transfer can be received and "1" otherwise, stopping at the
    ''' first failed rule after showing its message. The header fields and grid are checked first,
    ''' then every LINE row for a non-zero quantity, and then each row's serial or IMEI, lot and
    ''' location detail. Any exception is shown and also counts as "1".
    ''' </summary>
    Public Function ValidarRecepcion() As String
        Try
            If NumDocumento = "" Then
                MensajeLocal("Debe seleccionar un Documento", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If

            If Trim(Me.Txt_CodSucOrigen.Text).Length = 0 Then
                MensajeLocal("El documento seleccionado no posee una Sucursal de Origen", Globales.TipoMensaje.Advertencia)
                Me.Txt_CodAlmOrigen.Focus()
                Return "1"
            End If

            If Trim(Me.Txt_CodAlmOrigen.Text).Length = 0 Then
                MensajeLocal("El documento seleccionado no posee un Almacen de Origen", Globales.TipoMensaje.Advertencia)
                Me.Txt_CodAlmOrigen.Focus()
                Return "1"
            End If

            If Trim(Me.Txt_CodSucDestino.Text).Length = 0 Then
                MensajeLocal("El documento seleccionado no posee una Sucursal de Destino", Globales.TipoMensaje.Advertencia)
                Me.Txt_CodAlmOrigen.Focus()
                Return "1"
            End If

            If Trim(Me.Txt_CodAlmDestino.Text).Length = 0 Then
                MensajeLocal("El documento seleccionado no posee un Almacen de Destino", Globales.TipoMensaje.Advertencia)
                Me.Txt_CodAlmOrigen.Focus()
                Return "1"
            End If


            ' An empty grid and an empty LINE table are checked separately, since the grid is
            ' bound to LINE but the table is also read directly below.
            If Me.Grd_Articulos.Rows.Count = 0 Then
                MensajeLocal("El documento no posee Articulos", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If


            If Me.DatosTraslados.Tables.Count < 1 Then
                MensajeLocal("Los datos para el Traslado de Mercancia estan incompletos, por favor verifique", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If

            If Me.DatosTraslados.Tables("LINE").Rows.Count = 0 Then
                MensajeLocal("No tiene ningun articulo agregado a el Traslado de Mercancia, por favor verifique", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If

            'Iniciamos las validaciones de cantidad para cada item
            Dim HayErrores As Boolean = False
            ' The first line found with a zero quantity stops the loop and blocks saving; negative
            ' quantities pass this check.
            For Each RowLinea As DataRow In Me.DatosTraslados.Tables("LINE").Rows
                If RowLinea("Cantidad") = 0 Then
                    MensajeLocal($"No se ha indicado la cantidad en el Articulo:{RowLinea("CodArticulo")}, Nro.Linea:{RowLinea("NroLinea")}", Globales.TipoMensaje.Advertencia)
                    HayErrores = "1"
                    Exit For
                Else
                    HayErrores = "0"
                End If
            Next
            If HayErrores = "1" Then
                Return "1"
            End If

            ' Each line may need several kinds of detail. For example, a serialized line with
            ' Cantidad 2 needs exactly two SERIAL rows whose NroLineaDoc equals its NroLinea, and
            ' a lot-managed line with Cantidad 5 needs LOTES quantities for that line that add up
            ' to 5, such as 2 and 3.
            For Each Rowlinea As DataRow In Me.DatosTraslados.Tables("LINE").Rows

                'Validar los IMEI o Seriales
                If Rowlinea("Serializado") = True Or Rowlinea("IMEI") = True Then
                    ' The check uses a count of rows, not a sum, because each serial or IMEI row
                    ' stands for one unit; both too few and too many rows fail.
                    If Me.DatosTraslados.Tables("SERIAL").AsEnumerable.Where(Function(s) (s.Field(Of Integer)("NroLineaDoc") = Rowlinea.Item("NroLinea"))).Count <> Rowlinea("Cantidad") Then
                        MensajeLocal($"No se han cargado los seriales para el articulo:{Rowlinea("CodArticulo")}, Nro.Linea:{Rowlinea("NroLinea")}", Globales.TipoMensaje.Advertencia)
                        Return "1"
                    Else
                        'Validamos que el serial no se encuentre disponible en algun almacen en la sucursal

                        If Rowlinea("Serializado") Then
                            ' Each serial on the line is looked up; a returned row with Disponible
                            ' = True means the serial is already in stock in a warehouse, so
                            ' receiving it again is refused and the first match is named in the
                            ' message.
                            Dim seriales As DataRow() = Me.DatosTraslados.Tables("SERIAL").Select($"NroLineaDoc = {Rowlinea("NroLinea")}")
                            If seriales.Length > 0 Then
                                Dim ChkSeriales As Boolean = False
                                For Each Serial In seriales
                                    Dim DsSerial As New DataSet
                                    DsSerial.Reset()
                                    DsSerial = Ws.GetDisponiblidaSerial_Articulo(Serial("CodArticulo"), Serial("Serial"))

                                    If DsSerial.Tables.Count > 0 AndAlso DsSerial.Tables(0).Rows.Count > 0 Then
                                        ' The interpolation produces the filter "Disponible
                                        ' =True"; an empty result DataSet, or an empty first
                                        ' table, counts as not in stock.
                                        Dim RowsSer As DataRow() = DsSerial.Tables(0).Select($"Disponible ={True}")
                                        If RowsSer.Length > 0 Then
                                            ChkSeriales = True
                                            MensajeLocal($"El Serial:{Serial("Serial")} del Artículo:{RowsSer.First()("CodArticulo")},ya se encuentra disponible en el Almacen:{RowsSer.First()("Almacen")}", Globales.TipoMensaje.Advertencia)
                                            Exit For
                                        End If
                                    End If
                                Next
                                If ChkSeriales Then
                                    Return "1"
                                End If
                            End If

                        End If

                        ' The same stock check as for serials, but it looks up the IMEI column of
                        ' the SERIAL rows; a line flagged both ways goes through both checks.
                        If Rowlinea("IMEI") Then
                            Dim imeis As DataRow() = Me.DatosTraslados.Tables("SERIAL").Select($"NroLineaDoc = {Rowlinea("NroLinea")}")
                            If imeis.Length > 0 Then
                                Dim ChkImeis As Boolean = False
                                For Each Serial In imeis
                                    Dim DsSerial As New DataSet
                                    DsSerial.Reset()
                                    DsSerial = Ws.GetDisponiblidaIMEI_Articulo(Serial("CodArticulo"), Serial("IMEI"))

                                    If DsSerial.Tables.Count > 0 AndAlso DsSerial.Tables(0).Rows.Count > 0 Then
                                        Dim RowsSer As DataRow() = DsSerial.Tables(0).Select($"Disponible ={True}")
                                        If RowsSer.Length > 0 Then
                                            ChkImeis = True
                                            MensajeLocal($"El IMEI:{Serial("IMEI")} del Artículo:{RowsSer.First()("CodArticulo")},ya se encuentra disponible en el Almacen:{RowsSer.First()("Almacen")}", Globales.TipoMensaje.Advertencia)
                                            Exit For
                                        End If
                                    End If
                                Next
                                If ChkImeis = True Then
                                    Return "1"
                                End If
                            End If
                        End If

                    End If
                End If


                'Validar los lotes por articulo
                If Rowlinea("ArtLote") Then
                    ' The lot quantities are summed as Decimal and must equal the line quantity
                    ' exactly; a line with no LOTES rows sums to 0 and fails.
                    If Me.DatosTraslados.Tables("LOTES").AsEnumerable.Where(Function(s) (s.Field(Of Integer)("NroLineaDoc") = Rowlinea.Item("NroLinea"))).Sum(Function(s) s.Field(Of Decimal)("Cantidad")) <> Rowlinea("Cantidad") Then
                        MensajeLocal($"No se han cargado los Números de Lote para el articulo:{Rowlinea("CodArticulo")}, Nro.Linea:{Rowlinea("NroLinea")}", Globales.TipoMensaje.Advertencia)
                        Return "1"
                    End If
                End If

                'Validar las Ubicaciones de Articulo
                If Rowlinea("RequiereUbicacion") Then
                    ' Locations are checked the same way as lots; rows added automatically by
                    ' AsignarUbicacionEntrada carry the full line quantity, so they pass unless
                    ' the quantity was edited afterwards.
                    If Me.DatosTraslados.Tables("UBICACIONES").AsEnumerable.Where(Function(s) (s.Field(Of Integer)("NroLineaDoc") = Rowlinea.Item("NroLinea"))).Sum(Function(s) s.Field(Of Decimal)("Cantidad")) <> Rowlinea("Cantidad") Then
                        MensajeLocal($"No se han cargado las Ubicaciones para el articulo:{Rowlinea("CodArticulo")}, Nro.Linea:{Rowlinea("NroLinea")}", Globales.TipoMensaje.Advertencia)
                        Return "1"
                    End If
                End If
            Next

            ' Reached only when every line has passed every check that applies to it.
            Return "0"
        Catch ex As Exception
            MsgBox(ex.Message)
            Return "1"
        End Try

    End Function

    ''' <summary>
    ''' Sends the whole DataSet, including the HDR values stamped by BuscarTraslado, and treats a
    ''' numeric reply as the confirmed transfer number. Any other reply is shown to the user as the
    ''' error text. Both a non-numeric reply and an exception give "-1", which Btn_Guardar_Click
    ''' uses to keep the screen as it is.
    ''' </summary>
    Private Function Guardar() As String
        Try
            Dim Cod = Ws.UpdateTrasladoMercancia_Recibido(Me.DatosTraslados)


            If IsNumeric(Cod) Then
                MensajeLocal($"Traslado de Mercancia Nro. {Cod} Confirmado correctamente", Globales.TipoMensaje.Exito)
                MsgBox($"Traslado de Mercancia Nro. {Cod} Confirmado correctamente", vbInformation)
                Return Cod
            Else
                MensajeLocal("Error Confirmando Traslado de Mercancia", Globales.TipoMensaje.Advertencia)
                MsgBox(Cod)
                Return "-1"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return "-1"
        End Try

    End Function

    ''' <summary>
    ''' Cancel throws away every unsaved change, because LimpiarControles replaces DatosTraslados
    ''' with a freshly requested empty document.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click, MenuItemCancelar.Click
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Puts the form back into its no-document state. The grid is re-bound to the "LINE" table
    ''' obtained for an empty id, so the columns keep existing for DarFormato, and saving and grid
    ''' editing are disabled until BuscarTraslado loads lines.
    ''' </summary>
    Private Sub LimpiarControles()

        NumDocumento = ""
        Me.Txt_NumDocumento.Text = ""

        DatosTraslados = Ws.GetTrasladoMercanciaPorRecepcionarById("")
        Grd_Articulos.DataSource = DatosTraslados.Tables("LINE")
        FormatearGrid(Grd_Articulos)

        ' The destination branch is filled again from ConfigPOS, while the origin fields and
        ' destination warehouse are blanked just below.
        CargarSucursalDestino()

        Txt_CodSucOrigen.Text = ""
        Lbl_NomSucOrigen.Text = ""
        Txt_CodAlmOrigen.Text = ""
        Lbl_NomAlmOrigen.Text = ""

        Txt_CodAlmDestino.Text = ""
        Lbl_NomAlmDestino.Text = ""
        Me.Txt_comentario.Text = ""
        Me.DateDesde.Value = Date.Today
        Me.Btn_Guardar.Enabled = False
        Grd_Articulos.Enabled = False

    End Sub

    ''' <summary>
    ''' Opens the search dialog modally; frm.Caso tells it which search to run.
    ''' </summary>
    Private Sub Btn_BuscarTraslado_Click(sender As Object, e As EventArgs) Handles Btn_BuscarTraslado.Click
        Dim frm As New Frm_Busqueda()


        frm.StartPosition = FormStartPosition.CenterScreen
        frm.Caso = "BUSCAR_TRASLADO_MERCANCIA_A_RECEPCIONAR"
        frm.Text = "Buscar Traslado"
        frm.Lbl_Buscar.Text = "Nro. Doc."

        frm.Txt_Filtro.Focus()
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Loads one transfer by number into DatosTraslados after a full reset, so no detail rows from
    ''' a previous document carry over. Each HDR field that holds DBNull is shown as an empty
    ''' string. When the document is not found, or has no HDR rows, the user is warned and the form
    ''' is reset again.
    ''' </summary>
    Public Sub BuscarTraslado(NumDoc As String)
        LimpiarControles()

        DatosTraslados = Ws.GetTrasladoMercanciaPorRecepcionarById(NumDoc)

        If DatosTraslados.Tables.Count > 0 Then
            If DatosTraslados.Tables("HDR").Rows.Count > 0 Then
                'Cargamos los Datos del Documento

                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0).Item("NumDoc")) Then
                    Txt_NumDocumento.Text = ""
                Else
                    Txt_NumDocumento.Text = CType(DatosTraslados.Tables("HDR").Rows(0).Item("NumDoc"), String)
                    Me.NumDocumento = Txt_NumDocumento.Text
                End If
                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0).Item("CodSucursalOrigen")) Then
                    Txt_CodSucOrigen.Text = ""
                Else
                    Txt_CodSucOrigen.Text = CType(DatosTraslados.Tables("HDR").Rows(0).Item("CodSucursalOrigen"), String)
                End If
                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0).Item("NomSucuralOrigen")) Then
                    Lbl_NomSucOrigen.Text = ""
                Else
                    Lbl_NomSucOrigen.Text = CType(DatosTraslados.Tables("HDR").Rows(0).Item("NomSucuralOrigen"), String)
                End If

                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0).Item("CodAlmOrigen")) Then
                    Txt_CodAlmOrigen.Text = ""
                Else
                    Txt_CodAlmOrigen.Text = CType(DatosTraslados.Tables("HDR").Rows(0).Item("CodAlmOrigen"), String)
                End If
                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0).Item("NomAlmOrigen")) Then
                    Lbl_NomAlmOrigen.Text = ""
                Else
                    Lbl_NomAlmOrigen.Text = CType(DatosTraslados.Tables("HDR").Rows(0).Item("NomAlmOrigen"), String)
                End If
                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0).Item("CodSucursalDestino")) Then
                    Txt_CodSucDestino.Text = ""
                Else
                    Txt_CodSucDestino.Text = CType(DatosTraslados.Tables("HDR").Rows(0).Item("CodSucursalDestino"), String)
                End If

                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0).Item("NomSucuralDestino")) Then
                    Lbl_NomSucDestino.Text = ""
                Else
                    Lbl_NomSucDestino.Text = CType(DatosTraslados.Tables("HDR").Rows(0).Item("NomSucuralDestino"), String)
                End If

                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0).Item("CodAlmDestino")) Then
                    Txt_CodAlmDestino.Text = ""
                Else
                    Txt_CodAlmDestino.Text = CType(DatosTraslados.Tables("HDR").Rows(0).Item("CodAlmDestino"), String)
                End If

                ' Must run before the location loop below, which depends on the settings of this
                ' destination warehouse.
                Almacen.CargarAlmacen(Me.Txt_CodAlmDestino.Text)

                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0).Item("NomAlmDestino")) Then
                    Lbl_NomAlmDestino.Text = ""
                Else
                    Lbl_NomAlmDestino.Text = CType(DatosTraslados.Tables("HDR").Rows(0).Item("NomAlmDestino"), String)
                End If
                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0).Item("FechaContabilizacion")) Then
                    DateDesde.Text = ""
                Else
                    DateDesde.Text = CType(DatosTraslados.Tables("HDR").Rows(0).Item("FechaContabilizacion"), String)
                End If

                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0).Item("Comentario")) Then
                    Txt_comentario.Text = ""
                Else
                    Txt_comentario.Text = CType(DatosTraslados.Tables("HDR").Rows(0).Item("Comentario"), String)
                End If
                ' The header is stamped with the local branch from ConfigPOS, which changes the
                ' DataSet that Guardar later sends.
                DatosTraslados.Tables("HDR").Rows(0).Item("CodSucursal") = ConfigPOS.Sucursal.CodSucursal
                DatosTraslados.Tables("HDR").Rows(0).Item("Sucursal") = ConfigPOS.Sucursal.NombreSucursal

                ' When HDR has rows but LINE is empty, the header is shown but saving and the grid
                ' stay disabled.
                If DatosTraslados.Tables("LINE").Rows.Count > 0 Then
                    Grd_Articulos.DataSource = DatosTraslados.Tables("LINE")

                    ' When the destination warehouse has locations enabled, each line gets one
                    ' automatic UBICACIONES row. Serialized and IMEI lines use a factor of 1,
                    ' while other lines use their FactorUM.
                    If Almacen.UbicacionesActivas Then
                        For Each linea As DataRow In DatosTraslados.Tables("LINE").Rows
                            AsignarUbicacionEntrada(CInt(linea("NroLinea")), linea("CodArticulo"), linea("Cantidad"), If(linea("Serializado") Or linea("IMEI"), 1, linea("FactorUM")))
                        Next
                    End If

                    DarFormato()
                    Btn_Guardar.Enabled = True
                    Grd_Articulos.Enabled = True
                    ' Totals are refreshed last, after the grid has been re-bound to the loaded
                    ' lines.
                    TotalizarLineas()
                End If

            Else
                MensajeLocal($"No se encontro el documento", Globales.TipoMensaje.Advertencia)
                LimpiarControles()


            End If

        Else
            MensajeLocal($"No se encontro el documento", Globales.TipoMensaje.Advertencia)
            LimpiarControles()
        End If

    End Sub

    ''' <summary>
    ''' F2, F3 and F4 go through PerformClick, so they run exactly the same handlers as the buttons;
    ''' Escape closes and disposes the form.
    ''' </summary>
    Private Sub Frm_RecepcionTraslados_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Me.Btn_Guardar.PerformClick()
            Case Keys.F3
                Me.Btn_Cancelar.PerformClick()
            Case Keys.F4
                Me.Btn_BuscarTraslado.PerformClick()
            Case Keys.Escape
                Me.Close()
                Dispose()

        End Select
    End Sub

    Private Sub Txt_NumDocumento_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_NumDocumento.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Handled stops the Enter key from being processed further by the text box; blank or
            ' all-space input is ignored instead of loading the empty document.
            e.Handled = True
            If Trim(Me.Txt_NumDocumento.Text).Length > 0 Then
                BuscarTraslado(Me.Txt_NumDocumento.Text)
            End If

        End If
    End Sub

    ''' <summary>
    ''' The context menu mirrors the enabled state and images of the buttons. Each list entry is
    ''' only visible when its feature is turned on in ConfigPOS, and only enabled when the loaded
    ''' data has something for it to show.
    ''' </summary>
    Private Sub ContextMenuPrincipal_Opening(sender As Object, e As CancelEventArgs) Handles ContextMenuPrincipal.Opening
        MenuItemGuardar.Enabled = Btn_Guardar.Enabled
        MenuItemCancelar.Enabled = Btn_Cancelar.Enabled

        MenuItemGuardar.Image = Btn_Guardar.Image
        MenuItemCancelar.Image = Btn_Cancelar.Image


        MenuItemListaSeriales.Visible = ConfigPOS.VentArticSerializado Or ConfigPOS.VentArticIMEI
        ' The interpolated filter reads "Serializado = True Or IMEI = True"; the entry stays
        ' disabled when no line is serialized or IMEI.
        MenuItemListaSeriales.Enabled = DatosTraslados.Tables("LINE").Select($"Serializado = {True} Or IMEI = {True}").Length > 0

        MenuItemListaLotes.Visible = ConfigPOS.ManejaLotes
        MenuItemListaLotes.Enabled = DatosTraslados.Tables("LINE").Select($"ArtLote = {True}").Length > 0


        MenuItemListaUbicaciones.Visible = ConfigPOS.ManejaUbicaciones
        ' Unlike the serial and lot entries, this one is enabled by the UBICACIONES table having
        ' any rows at all, not by a flag on the lines.
        MenuItemListaUbicaciones.Enabled = DatosTraslados.Tables("UBICACIONES").Rows.Count > 0

    End Sub

    ''' <summary>
    ''' The dialog gets a Copy of the DataSet, so nothing it does to its own tables changes
    ''' DatosTraslados; FormOrigen passes this form's Name.
    ''' </summary>
    Private Sub MenuItemListaSeriales_Click(sender As Object, e As EventArgs) Handles MenuItemListaSeriales.Click
        Dim frm As New Frm_ListaSerialesDocumento

        frm.StartPosition = FormStartPosition.CenterScreen

        frm.DatosDocumento = DatosTraslados.Copy
        frm.FormOrigen = Me.Name
        frm.TopMost = True
        frm.BringToFront()
        frm.ShowDialog()
    End Sub

    Private Sub MenuItemListaLotes_Click(sender As Object, e As EventArgs) Handles MenuItemListaLotes.Click
        Dim frm As New Frm_ListaLotesDocumento

        frm.StartPosition = FormStartPosition.CenterScreen

        frm.DatosDocumento = DatosTraslados.Copy
        frm.FormOrigen = Me.Name
        frm.TopMost = True
        frm.BringToFront()
        frm.ShowDialog()
    End Sub

    Private Sub MenuItemListaUbicaciones_Click(sender As Object, e As EventArgs) Handles MenuItemListaUbicaciones.Click
        Dim frm As New Frm_ListaUbicacionesDocumento

        frm.StartPosition = FormStartPosition.CenterScreen

        frm.DatosDocumento = DatosTraslados.Copy
        frm.FormOrigen = Me.Name
        frm.TopMost = True
        frm.BringToFront()
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole grid layout by column name, so every named column must exist in the bound
    ''' "LINE" table. All columns are hidden and made read-only first, then the chosen ones are
    ''' shown, renamed, reordered, formatted and sized. Finally NombreArticulo is either given a
    ''' fixed width or set to fill, and the cell colours are repainted.
    ''' </summary>
    Private Sub DarFormato()

        Grd_Articulos.ReadOnly = True

        For i As Integer = 0 To Grd_Articulos.Columns.Count - 1
            Grd_Articulos.Columns(i).ReadOnly = True
            Grd_Articulos.Columns(i).Visible = False
        Next

        Grd_Articulos.Columns("NroLinea").Visible = True
        Grd_Articulos.Columns("CodArticulo").Visible = True
        Grd_Articulos.Columns("NombreArticulo").Visible = True
        Grd_Articulos.Columns("Existencia").Visible = True
        Grd_Articulos.Columns("Cantidad").Visible = True
        Grd_Articulos.Columns("UndMed").Visible = True
        Grd_Articulos.Columns("CantidadXUndMed").Visible = True
        If ConfigPOS.ManejaLotes Then Grd_Articulos.Columns("Lote").Visible = True
        ' The Serializado and IMEI columns each follow their own setting, while CantSeriales is
        ' shown when either setting is on.
        If ConfigPOS.VentArticSerializado Or ConfigPOS.VentArticIMEI Then
            Grd_Articulos.Columns("Serializado").Visible = ConfigPOS.VentArticSerializado
            Grd_Articulos.Columns("IMEI").Visible = ConfigPOS.VentArticIMEI
            Grd_Articulos.Columns("CantSeriales").Visible = True
        End If

        If ConfigPOS.ManejaUbicaciones Then Grd_Articulos.Columns("Ubicacion").Visible = True

        Grd_Articulos.Columns("NroLinea").HeaderText = "Nro.Linea"
        Grd_Articulos.Columns("CodArticulo").HeaderText = "Cod Articulo"
        Grd_Articulos.Columns("NombreArticulo").HeaderText = "Articulo"
        Grd_Articulos.Columns("Existencia").HeaderText = "Stock Actual"
        Grd_Articulos.Columns("Cantidad").HeaderText = "Cantidad"
        Grd_Articulos.Columns("UndMed").HeaderText = "Und.Med"
        Grd_Articulos.Columns("CantidadXUndMed").HeaderText = "Cant. x Und.Med"
        Grd_Articulos.Columns("FechaExpiracion").HeaderText = "Fecha Vencimiento"
        Grd_Articulos.Columns("Lote").HeaderText = "Lote"
        Grd_Articulos.Columns("Costo").HeaderText = "Costo"
        Grd_Articulos.Columns("Total").HeaderText = "Total"
        Grd_Articulos.Columns("CostoUsd").HeaderText = "Costo"
        Grd_Articulos.Columns("TotalUsd").HeaderText = "Total"
        Grd_Articulos.Columns("Serializado").HeaderText = "Serializado"
        Grd_Articulos.Columns("IMEI").HeaderText = "IMEI"
        Grd_Articulos.Columns("CantSeriales").HeaderText = "Seriales/IMEIs"


        Dim Orden As New List(Of String) From {"NroLinea",
                                               "CodArticulo",
                                               "NombreArticulo",
                                               "Existencia",
                                               "Cantidad",
                                               "UndMed",
                                               "CantidadXUndMed",
                                               "Serializado",
                                               "IMEI",
                                               "CantSeriales",
                                               "FechaExpiracion",
                                               "Lote",
                                               "Costo",
                                               "Total",
                                               "CostoUsd",
                                               "TotalUsd"
                                               }

        ' Each column's DisplayIndex is set to its position in Orden, for example NroLinea 0,
        ' CodArticulo 1 and TotalUsd 15; columns not in the list keep their indexes but stay
        ' hidden.
        For x As Integer = 0 To Orden.Count - 1
            Grd_Articulos.Columns(Orden.Item(x)).DisplayIndex = x
        Next

        ' The "c" format writes the currency symbol and separators of each column's
        ' FormatProvider. This provider is also what cellTextBox_KeyPress reads to choose the
        ' decimal separator while a cell is edited.
        Grd_Articulos.Columns("Costo").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Grd_Articulos.Columns("CostoUsd").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("en-US")
        Grd_Articulos.Columns("Total").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Grd_Articulos.Columns("TotalUsd").DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("en-US")
        Grd_Articulos.Columns("NroLinea").DefaultCellStyle.Format = "N0"
        ' For example, with NumDecimalesCantidad = 3 the format becomes "N3", and 1234.5 is shown
        ' with three decimals and group separators.
        Grd_Articulos.Columns("Cantidad").DefaultCellStyle.Format = $"N{ConfigPOS.Interfaces.NumDecimalesCantidad}"
        Grd_Articulos.Columns("Existencia").DefaultCellStyle.Format = $"N{ConfigPOS.Interfaces.NumDecimalesCantidad}"
        Grd_Articulos.Columns("CantidadXUndMed").DefaultCellStyle.Format = $"N{ConfigPOS.Interfaces.NumDecimalesCantidad}"
        Grd_Articulos.Columns("Costo").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns("CostoUsd").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns("Total").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns("TotalUsd").DefaultCellStyle.Format = "c"

        Grd_Articulos.Columns("CantSeriales").DefaultCellStyle.Format = "N0"

        Grd_Articulos.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("Existencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("CantidadXUndMed").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("Costo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("CostoUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("Total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("TotalUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grd_Articulos.Columns("CantSeriales").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


        Grd_Articulos.Columns("NroLinea").Width = 60
        Grd_Articulos.Columns("NumDoc").Width = 60
        Grd_Articulos.Columns("Cantidad").Width = 70
        Grd_Articulos.Columns("Existencia").Width = 70
        Grd_Articulos.Columns("CantidadXUndMed").Width = 70
        Grd_Articulos.Columns("Costo").Width = 60
        Grd_Articulos.Columns("CostoUsd").Width = 60
        Grd_Articulos.Columns("CantSeriales").Width = 60

        Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        Grd_Articulos.Columns("NombreArticulo").Width = 300

        ' The visible column widths are added up. When they are wider than the grid,
        ' NombreArticulo keeps a fixed 300 pixels and the grid scrolls; when they fit,
        ' NombreArticulo fills the remaining space.
        If Grd_Articulos.Columns.OfType(Of DataGridViewColumn).Where(Function(Col) Col.Visible).Select(Function(Col) Col.Width).Sum > Grd_Articulos.Width Then
            Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Grd_Articulos.Columns("NombreArticulo").Width = 300
        Else
            Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If
        PintarCeldasEspeciales()

    End Sub

    ''' <summary>
    ''' Shows the number of grid rows and the sum of LINE.Cantidad with two decimals; for example,
    ''' lines of 2 and 3.5 show "2" and "5.50".
    ''' </summary>
    Public Sub TotalizarLineas()
        Dim TotalCantidad As Decimal = DatosTraslados.Tables("LINE").AsEnumerable.Sum(Function(S) S.Field(Of Decimal)("Cantidad"))

        txt_codrecibidos.Text = CStr(Grd_Articulos.RowCount)
        txt_CantArt.Text = FormatNumber(TotalCantidad, 2)
    End Sub


    ''' <summary>
    ''' Adds one UBICACIONES row for a document line, according to the warehouse's assignment
    ''' method. Method "0" uses the default location. Method "1" uses the last entry location of the
    ''' article in the destination warehouse, or the default when there is none. Method "2" is
    ''' manual and adds nothing. Any other value, or an empty location code, shows a warning instead
    ''' of adding a row.
    ''' </summary>
    Private Sub AsignarUbicacionEntrada(ByVal NroLineaDoc As Integer, ByVal CodArticulo As String, ByVal Cantidad As Decimal, ByVal FactorUM As Decimal)
        Try

            Dim CodUbicacion As String = ""

            Select Case Almacen.MetodoAsigEntrada.ToUpper
                Case "0"
                    'UBICACION POR DEFAULT
                    CodUbicacion = Almacen.UbicacionDefault
                    ' The GoTo jumps to the common code below; Exit Sub in case "2" skips it
                    ' altogether.
                    GoTo EndSelect
                Case "1" ' la ultima ubicacion de entrada del articulo en el almacen
                    Dim DsUbicacion As New DataSet
                    DsUbicacion = Ws.GetUltimaUbicacionDeEntradaByAlmacen(Txt_CodAlmDestino.Text, CodArticulo)
                    If DsUbicacion IsNot Nothing AndAlso DsUbicacion.Tables.Count > 0 AndAlso DsUbicacion.Tables(0).Rows.Count > 0 Then
                        If Not IsDBNull(DsUbicacion.Tables(0).Rows(0).Item("UltUbicacionDeEntrada")) Then
                            CodUbicacion = CStr(DsUbicacion.Tables(0).Rows(0).Item("UltUbicacionDeEntrada"))
                        Else
                            CodUbicacion = Almacen.UbicacionDefault
                        End If
                    Else
                        CodUbicacion = Almacen.UbicacionDefault
                    End If
                    GoTo EndSelect
                Case "2" ' manual
                    Exit Sub
            End Select

EndSelect:

            If String.IsNullOrEmpty(CodUbicacion) Then
                MensajeLocal("No se ha podido asignar una ubicación para el artículo, por favor verifique", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            'Agregamos la linea a la tabla de Ubicaciones

            Dim RowNewUbicacion As DataRow = DatosTraslados.Tables("UBICACIONES").NewRow
            RowNewUbicacion.Item("NumDoc") = Txt_NumDocumento.Text
            ' Rows are numbered one after another across the whole table: the third row added gets
            ' NroLinea 3, whatever document line it belongs to. Each row is the only location
            ' split of its line, so NroLineaUbic is 1.
            RowNewUbicacion.Item("NroLinea") = DatosTraslados.Tables("UBICACIONES").Rows.Count + 1
            RowNewUbicacion.Item("NroLineaDoc") = NroLineaDoc
            RowNewUbicacion.Item("NroLineaUbic") = 1
            RowNewUbicacion.Item("CodArticulo") = CodArticulo
            RowNewUbicacion.Item("CodUbicacion") = CodUbicacion
            RowNewUbicacion.Item("Cantidad") = Cantidad
            ' For example, 4 units with a FactorUM of 12 give a CantidadXUndMed of 48; serialized
            ' and IMEI lines are passed a factor of 1, so their value equals Cantidad.
            RowNewUbicacion.Item("CantidadXUndMed") = Cantidad * FactorUM
            DatosTraslados.Tables("UBICACIONES").Rows.Add(RowNewUbicacion)

            DatosTraslados.GetChanges()

        Catch ex As Exception
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)

        End Try

    End Sub

#Region "Cambiar Cantidad"

    ''' <summary>
    ''' Declared WithEvents so that reassigning it in EditingControlShowing moves the KeyDown and
    ''' KeyPress handlers to whichever cell editor is currently shown.
    ''' </summary>
    Private WithEvents cellTextBox As DataGridViewTextBoxEditingControl

    Private Sub Grd_Articulos_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles Grd_Articulos.EditingControlShowing

        Try
            ' TryCast leaves the field as Nothing for editors that are not text boxes, which
            ' detaches the key handlers below.
            cellTextBox = TryCast(e.Control, DataGridViewTextBoxEditingControl)
        Catch ex As Exception
            MessageBox.Show("Comportamiento inesperado, consulte a soporte tecnico")
        End Try
    End Sub

    Private Sub cellTextBox_KeyDown(sender As Object, e As KeyEventArgs) Handles cellTextBox.KeyDown
        SoloNum(sender, e)
        Try
            ' Enter commits the cell edit to the bound "LINE" row; Handled stops the grid from
            ' also moving to the next row.
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                Me.Grd_Articulos.EndEdit()

                Dim Indices As Point = Me.Grd_Articulos.CurrentCellAddress
                Dim Columna As Integer = Indices.X
                Dim Fila As Integer = Indices.Y
                Dim NomColumna As String = Grd_Articulos.Columns(Columna).Name

                DatosTraslados.GetChanges()

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Filters the keys typed into a grid cell. Digits and control keys are let through, while
    ''' either '.' or ',' is turned into the decimal separator of the column being edited. A
    ''' separator typed into an empty or fully selected cell, or a cell holding only a sign, becomes
    ''' "0" followed by the separator. A second separator is refused.
    ''' </summary>
    Private Sub cellTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cellTextBox.KeyPress
        Dim TextBox As TextBox = TryCast(sender, TextBox)
        If TextBox Is Nothing Then
            e.Handled = True
            Return
        End If

        Dim EsDecimal, EsEntero As Boolean
        Dim strDecimalSeparator As String


        Select Case e.KeyChar
            Case ","c, "."c
                Dim Indices As Point = Grd_Articulos.CurrentCellAddress
                Dim Columna As Integer = Indices.X

                'Verificamos el Formato que se esta aplicando para determinar el separador a mostrar
                Dim FormatoIn = Grd_Articulos.Columns(Columna).DefaultCellStyle.FormatProvider
                ' The separator comes from the column's FormatProvider when it has one, and
                ' otherwise from the thread's current culture.
                Dim CulIn As CultureInfo = If(FormatoIn IsNot Nothing, CType(FormatoIn, CultureInfo), Thread.CurrentThread.CurrentCulture)
                strDecimalSeparator = CulIn.NumberFormat.NumberDecimalSeparator
                e.KeyChar = strDecimalSeparator.Chars(0)


                If TextBox.TextLength = 0 OrElse TextBox.SelectionLength = TextBox.TextLength OrElse (TextBox.TextLength = 1 AndAlso (TextBox.Text.Contains("-") OrElse Me.Text.Contains("+"))) Then

                    ' SendKeys sends a leading zero and then the separator as new keystrokes, with
                    ' braces so they are taken as literal characters; the original key is then
                    ' suppressed. For example, with an en-US provider, typing ',' into an empty
                    ' cell gives "0.".
                    SendKeys.Send("{0}")
                    'Enviamos el separador segun el idioma de window para corregir el error dejado con $"{.,}"
                    SendKeys.Send("{" & strDecimalSeparator & "}")

                    e.Handled = True
                    Return
                End If
                EsDecimal = True
                EsEntero = True
            Case Else
                If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
                    EsEntero = True
                Else
                    e.Handled = True
                    Return
                End If
        End Select

        ' When the whole text is selected, it is cleared first, so the typed digit replaces the
        ' old value instead of being added to it.
        If EsEntero And TextBox.SelectionLength = TextBox.TextLength Then
            TextBox.Text = String.Empty
        End If

        ' A separator is refused when the text already contains one, so a value can only have one
        ' decimal part.
        If EsDecimal AndAlso (TextBox.Text.IndexOf(strDecimalSeparator) >= 0) Then
            e.Handled = True
        End If
    End Sub

#End Region

#Region "Modificar Celda"

    ''' <summary>
    ''' Enter and a double click lead to the same edit action, and the totals are recomputed
    ''' afterwards in case quantities changed.
    ''' </summary>
    Private Sub Grd_Articulos_KeyDown(sender As Object, e As KeyEventArgs) Handles Grd_Articulos.KeyDown
        If Me.Grd_Articulos.RowCount = 0 Then
            Exit Sub
        End If

        Select Case e.KeyCode
            Case Keys.Enter
                ModificarCeldaSeleccionada()
                Me.TotalizarLineas()
        End Select
    End Sub

    Private Sub Grd_Articulos_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Articulos.CellDoubleClick
        If Me.Grd_Articulos.RowCount = 0 Then
            Exit Sub
        Else
            ModificarCeldaSeleccionada()
            Me.TotalizarLineas()
        End If
    End Sub

    ''' <summary>
    ''' Opens the location editor for the current row; the default form instance
    ''' Frm_RecepcionTrasladosMercanciaUbicaciones is used. The editor only opens when the
    ''' CantSeriales and Ubicacion cells are both selected, the line is neither serialized nor IMEI,
    ''' and the line requires a location. Any exception is ignored.
    ''' </summary>
    Private Sub ModificarCeldaSeleccionada()
        If Me.Grd_Articulos.RowCount = 0 Then
            Exit Sub
        End If
        Try

            Dim currentRow As Integer = Me.Grd_Articulos.CurrentCell.RowIndex
            Dim GridRow As DataGridViewRow = Me.Grd_Articulos.Rows(currentRow)

            If GridRow.Cells("CantSeriales").Selected AndAlso Not CBool(GridRow.Cells("Serializado").Value Or GridRow.Cells("IMEI").Value) Then
                If GridRow.Cells("Ubicacion").Selected AndAlso GridRow.Cells("RequiereUbicacion").Value Then
                    Frm_RecepcionTrasladosMercanciaUbicaciones.Lbl_CodArticulo.Text = GridRow.Cells("CodArticulo").Value
                    Frm_RecepcionTrasladosMercanciaUbicaciones.Lbl_NomArticulo.Text = GridRow.Cells("NombreArticulo").Value
                    Frm_RecepcionTrasladosMercanciaUbicaciones.PermiteDecimales = GridRow.Cells("ArtMedible").Value


                    ' Clone copies only the table structure, and ImportRow then adds just this
                    ' line's location rows. The dialog receives a Copy of that table, never the
                    ' rows of DatosTraslados itself.
                    Dim DatosUbicaciones As New DataTable
                    DatosUbicaciones = DatosTraslados.Tables("UBICACIONES").Clone
                    Dim UbicacionesArticulo As DataRow() = DatosTraslados.Tables("UBICACIONES").Select($"NroLineaDoc = {GridRow.Cells("NroLinea").Value}")
                    If UbicacionesArticulo.Length > 0 Then
                        For Each Ubicacion In UbicacionesArticulo
                            DatosUbicaciones.ImportRow(Ubicacion)
                        Next
                    End If


                    Frm_RecepcionTrasladosMercanciaUbicaciones.Text = "Editar Ubicaciones"
                    Frm_RecepcionTrasladosMercanciaUbicaciones.StartPosition = FormStartPosition.CenterScreen
                    Frm_RecepcionTrasladosMercanciaUbicaciones.NroLineaDoc = GridRow.Cells("NroLinea").Value
                    Frm_RecepcionTrasladosMercanciaUbicaciones.FactorUM = GridRow.Cells("FactorUM").Value
                    Frm_RecepcionTrasladosMercanciaUbicaciones.DatosUbicaciones = DatosUbicaciones.Copy
                    Frm_RecepcionTrasladosMercanciaUbicaciones.TopMost = True
                    Frm_RecepcionTrasladosMercanciaUbicaciones.BringToFront()
                    Frm_RecepcionTrasladosMercanciaUbicaciones.ShowDialog()
                    ' The cell colours are recomputed after the dialog closes, so that the
                    ' Ubicacion cell shows whether the locations now match the quantity.
                    PintarCeldasEspeciales()
                End If

            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Recolours the cells that show serials, lots and locations. Serial and IMEI cells are only
    ''' coloured when one of those features is turned on in ConfigPOS, while lot and location cells
    ''' are always checked. Errors are ignored so that painting never stops, for example when a
    ''' column is missing.
    ''' </summary>
    Private Sub PintarCeldasEspeciales()
        Try
            If ConfigPOS.VentArticIMEI Or ConfigPOS.VentArticSerializado Then
                ProcesarArticulosEspeciales("Serializado", "CantSeriales", "SERIAL")
                ProcesarArticulosEspeciales("IMEI", "CantSeriales", "SERIAL")
            End If

            ProcesarArticulosPorCantidad("ArtLote", "Lote", "LOTES")
            ProcesarArticulosPorCantidad("RequiereUbicacion", "Ubicacion", "UBICACIONES")
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Colours CantSeriales on every line whose campoTablaLinea flag is True. With
    ''' AgruparArtSerializados on, the absolute quantity is compared to the number of detail rows
    ''' for the same line and article; for example, Cantidad -2 with two SERIAL rows is green. With
    ''' it off, the line's own Serial value decides: green when it is not blank.
    ''' </summary>
    Private Sub ProcesarArticulosEspeciales(ByVal campoTablaLinea As String, ByVal campoCeldaGrid As String, ByVal tablaDetalle As String)

        Dim RowsArticulos As DataRow() = DatosTraslados.Tables("LINE").Select($"{campoTablaLinea} = True")

        For ia As Integer = 0 To RowsArticulos.Length - 1
            Dim RowArticulo = RowsArticulos(ia)
            Dim NumeroLinea As Integer = RowArticulo.Item("NroLinea")

            If ConfigPOS.AgruparArtSerializados Then
                Dim Cantidad As Decimal = RowArticulo.Item("Cantidad")
                If Cantidad < 0 Then
                    Cantidad *= -1
                End If
                Dim Cant = DatosTraslados.Tables(tablaDetalle).AsEnumerable.Count(Function(r) (r.Field(Of Integer)("NroLineaDoc") = NumeroLinea AndAlso r.Field(Of String)("CodArticulo") = RowArticulo.Item("CodArticulo")))
                Dim ColorReq As Color = If(Cantidad = Cant, Color.LightGreen, Color.Orange)
                PintarFilaEnGrid(campoTablaLinea, campoCeldaGrid, NumeroLinea, ColorReq)
            Else
                Dim ColorReq As Color = If(Not String.IsNullOrEmpty(RowArticulo.Item("Serial").ToString.Trim), Color.LightGreen, Color.Orange)
                PintarFilaEnGrid(campoTablaLinea, campoCeldaGrid, NumeroLinea, ColorReq)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Colours campoCeldaGrid green when the detail quantities for the same line and article add up
    ''' to the line quantity, and orange otherwise. For example, lot rows of 3 and 2 for a line of 5
    ''' give green, and no rows at all give 0, which is orange.
    ''' </summary>
    Private Sub ProcesarArticulosPorCantidad(ByVal campoTablaLinea As String, ByVal campoCeldaGrid As String, ByVal tablaDetalle As String)

        Dim RowsArticulos As DataRow() = DatosTraslados.Tables("LINE").Select($"{campoTablaLinea} = True")

        For ia As Integer = 0 To RowsArticulos.Length - 1
            Dim RowArticulo = RowsArticulos(ia)
            Dim Cantidad As Decimal = RowArticulo.Item("Cantidad")
            Dim NumeroLinea As Integer = RowArticulo.Item("NroLinea")

            Dim Cant = DatosTraslados.Tables(tablaDetalle).AsEnumerable.Where(Function(r) (r.Field(Of Integer)("NroLineaDoc") = NumeroLinea AndAlso r.Field(Of String)("CodArticulo") = RowArticulo.Item("CodArticulo"))).Sum(Function(r) r.Field(Of Decimal)("Cantidad"))

            Dim ColorReq As Color = If(Cantidad = Cant, Color.LightGreen, Color.Orange)
            PintarFilaEnGrid(campoTablaLinea, campoCeldaGrid, NumeroLinea, ColorReq)
        Next

    End Sub

    ''' <summary>
    ''' The grid rows are looked up by flag and NroLinea instead of by index, so the colour reaches
    ''' the right row even after the grid has been sorted.
    ''' </summary>
    Private Sub PintarFilaEnGrid(ByVal campoFiltro As String, campoColor As String, ByVal numeroLinea As Integer, ByVal color As Color)

        Dim RowsGrid As DataGridViewRow() = Me.Grd_Articulos.Rows.OfType(Of DataGridViewRow)().Where(Function(fila) CBool(fila.Cells(campoFiltro).Value) = True AndAlso CInt(fila.Cells("NroLinea").Value) = numeroLinea).ToArray
        For x As Integer = 0 To RowsGrid.Length - 1
            RowsGrid(x).Cells(campoColor).Style.BackColor = color
        Next

    End Sub

    ''' <summary>
    ''' Clicking a header can sort the bound rows, so the colours are worked out again to match each
    ''' row's line.
    ''' </summary>
    Private Sub Grd_articulos_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Grd_Articulos.ColumnHeaderMouseClick

        PintarCeldasEspeciales()

    End Sub

    ''' <summary>
    ''' Runs after each row is painted, which keeps the colours in step with edits and with rows
    ''' that are re-created; each call recomputes every flagged line, not just the row that was
    ''' painted.
    ''' </summary>
    Private Sub grd_articulos_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles Grd_Articulos.RowPostPaint
        PintarCeldasEspeciales()
    End Sub

#End Region

#Region "Mensajes"

    ''' <summary>
    ''' Hides the message banner once, when the interval set by MensajeLocal runs out.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Shows a banner: red with white text for 10 seconds on Advertencia, green for 5 seconds on
    ''' Exito, and nothing for any other Tipo. Setting the interval and calling Start again restarts
    ''' the countdown, so the newest message gets its full time even if an earlier one was still
    ''' showing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia '  Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 10000
                Me.Timer1.Start()


            Case Globales.TipoMensaje.Exito ' Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()

        End Select

    End Sub

#End Region

End Class
