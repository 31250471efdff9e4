' A Windows Forms screen that looks up a pending merchandise transfer request by document number,
' shows its header and lines, and hands it to Frm_TrasladoMercancia for processing.
' LimpiarControles calls the same web-service method as the search, but with an empty id, and
' binds its LINE table so the grid always has columns to format. BuscarSolicitudTraslado fills
' DatosTraslados, NumDocumento and the header fields, and enables saving only when the request has
' lines. Saving runs ValidarProcesar and then ProcesarATraslado, which resets the shared
' RespuestaTraslado field to "-1" and reads it back after the transfer form has run. Errors are
' shown in a coloured banner that Timer1 hides.
Imports System.ComponentModel
Imports BELRINIA.Requerimientos

Public Class Frm_SolicitudTrasladoMercanciaRecibidas
    ''' <summary>
    ''' Holds the "HDR" and "LINE" tables. The whole DataSet is replaced on every clear or search,
    ''' and the grid is bound to its LINE table, so validation and totals read the same rows the
    ''' grid shows.
    ''' </summary>
    Public DatosTraslados As DataSet = New DataSet    'Dataset de los datos de el Traslado de Mercancia
    Dim ds_Almacen As DataSet = New DataSet
    Dim ds_Sucursal As DataSet = New DataSet

    ''' <summary>
    ''' Loaded by BuscarSolicitudTraslado with the request's destination warehouse code, or with an
    ''' empty string when that code is null.
    ''' </summary>
    Dim Almacen As Almacen = New Almacen

    ''' <summary>
    ''' Set only when a search returns a non-null NumDoc and cleared by LimpiarControles. An empty
    ''' value means no document is selected, and ValidarProcesar rejects it.
    ''' </summary>
    Public NumDocumento As String = "" ' para guardar el numero del documento a buscar
    ''' <summary>
    ''' "-1" means not processed. This class only ever resets it to "-1", so any other value must be
    ''' written from outside while the transfer form runs.
    ''' </summary>
    Public RespuestaTraslado As String = "-1" ' Para devolver si el traslado fue exitoso o no

    ''' <summary>
    ''' Guards the Resize handler, which can fire before Load has bound the grid. DarFormato looks
    ''' columns up by name and would fail on an unbound grid.
    ''' </summary>
    Dim Loaded As Boolean = False

    ''' <summary>
    ''' Reassigned each time the grid shows an editor, so the KeyDown and KeyPress handlers below
    ''' follow the current cell editor.
    ''' </summary>
    Private WithEvents cellTextBox As DataGridViewTextBoxEditingControl

    ''' <summary>
    ''' The grid must be bound before DarFormato runs, because DarFormato addresses columns by name;
    ''' Loaded is switched on only after that binding.
    ''' </summary>
    Private Sub Frm_SolicitudTrasladoMercanciaRecibidas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LimpiarControles()
        DatosTraslados = Ws.GetSolicitudTrasladoMercanciaPorProcesarById("")
        Grd_Articulos.DataSource = DatosTraslados.Tables("LINE") 'Lista de Articulos
        FormatearGrid(Grd_Articulos)

        Loaded = True
        DarFormato()

        ' MaxDate is set before Value so that today's date is always inside the allowed range when
        ' it is assigned.
        DateDesde.MaxDate = Date.Today
        DateDesde.Value = Date.Today

    End Sub

    Private Sub Frm_SolicitudTrasladoMercanciaRecibidas_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        Try
            ' Exceptions are swallowed so that a formatting problem during resizing does not
            ' interrupt the user.
            If Loaded Then DarFormato()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Shared by the button, the context-menu item and the F2 shortcut.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click, MenuItemGuardar.Click
        ' The form is cleared only when validation passes and the transfer returns something other
        ' than "-1"; otherwise the loaded document stays on screen so the user can retry.
        If ValidarProcesar() = "0" Then
            If ProcesarATraslado() <> "-1" Then
                LimpiarControles()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns "0" when the loaded request can be processed and "1" otherwise. Checks run in order
    ''' and stop at the first failure, which shows its own red banner; any exception is shown in a
    ''' message box and also counts as "1".
    ''' </summary>
    Function ValidarProcesar() As String
        Try
            If NumDocumento = "" Then
                MensajeLocal("Debe seleccionar un Documento", TipoAlerta.Danger)
                Return "1"
            End If

            If Trim(Txt_CodSucDestino.Text).Length = 0 Then
                MensajeLocal("El documento seleccionado no posee una Sucursal de Destino", TipoAlerta.Danger)
                Return "1"
            End If


            If Grd_Articulos.Rows.Count = 0 Then
                MensajeLocal("El documento no posee Articulos", TipoAlerta.Danger)
                Return "1"
            End If


            ' A DataSet with no tables means the service returned nothing usable for this request.
            If (DatosTraslados.Tables.Count < 1) Then
                MensajeLocal("Los datos para el Traslado de Mercancia estan incompletos, por favor verifique", TipoAlerta.Danger)
                Return "1"
            End If

            If (DatosTraslados.Tables("LINE").Rows.Count = 0) Then
                MensajeLocal("No tiene ningun articulo agregado a el Traslado de Mercancia, por favor verifique", TipoAlerta.Danger)
                Return "1"

            Else
                Dim Flag As Boolean = False
                ' Stops at the first line whose Cantidad is 0. For example, with lines of quantity
                ' 5, 0 and 3, the message names the second line and the function returns "1".
                For Each row As DataRow In DatosTraslados.Tables("LINE").Rows
                    If (row("Cantidad") = 0) Then
                        MensajeLocal(String.Format("No se ha indicado la cantidad en el Articulo:{0}, Nro.Linea:{1}", row("CodArticulo"), row("NroLinea")), TipoAlerta.Danger)
                        Flag = "1"
                        Exit For
                    End If
                    Flag = "0"
                Next

                If Flag = "1" Then
                    Return "1"

                End If
            End If

            Return "0"


        Catch ex As Exception
            MsgBox(ex.Message)
            Return "1"
        End Try

    End Function
    ''' <summary>
    ''' Opens the transfer form for NumDocumento and returns RespuestaTraslado, or "-1" on any
    ''' error. If the form is not open yet, it is configured and shown modally, so the call blocks
    ''' until it closes. If it is already open, it is reconfigured, brought to the front and told to
    ''' load the request.
    ''' </summary>
    Private Function ProcesarATraslado() As String

        Try
            ' Reset first so that a value left over from an earlier transfer can't be mistaken for
            ' success.
            RespuestaTraslado = "-1"
            If Not Frm_TrasladoMercancia.Created Then
                Frm_TrasladoMercancia.StartPosition = FormStartPosition.CenterScreen
                Frm_TrasladoMercancia.CLoseFormOnFinish = True
                Frm_TrasladoMercancia.FromFormSolicitudes = True
                Frm_TrasladoMercancia.NroSolicitudFromForm = NumDocumento
                Frm_TrasladoMercancia.ShowDialog()
            Else
                Frm_TrasladoMercancia.CLoseFormOnFinish = True
                Frm_TrasladoMercancia.FromFormSolicitudes = True
                Frm_TrasladoMercancia.NroSolicitudFromForm = NumDocumento
                ' In this branch no modal dialog is shown, so RespuestaTraslado is read as soon as
                ' BuscarTrasladoFromSolicitud returns.
                Frm_TrasladoMercancia.BringToFront()
                Frm_TrasladoMercancia.BuscarTrasladoFromSolicitud(NumDocumento)

            End If

            ' Any value other than "-1" is passed back unchanged; for example "-1" yields "-1" and
            ' "15" yields "15".
            Select Case RespuestaTraslado
                Case Is <> "-1"
                    Return RespuestaTraslado
                Case Else
                    Return "-1"
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
            Return "-1"

        End Try

    End Function
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click, MenuItemCancelar.Click
        Me.LimpiarControles()
    End Sub

    ''' <summary>
    ''' Returns the form to its no-document state: the empty-id service result is rebound, header
    ''' fields are cleared, and saving and the grid stay disabled until a search finds lines.
    ''' </summary>
    Private Sub LimpiarControles()
        NumDocumento = ""
        Txt_NumDocumento.Text = ""

        ' The same service call used for searches is made with an empty id. Its LINE table is
        ' bound so the grid keeps its columns even when no document is loaded.
        DatosTraslados = Ws.GetSolicitudTrasladoMercanciaPorProcesarById("")
        Grd_Articulos.DataSource = DatosTraslados.Tables("LINE") 'Lista de Articulos
        FormatearGrid(Grd_Articulos)
        Txt_CodSucDestino.Text = ""
        Lbl_NomSucDestino.Text = ""
        Txt_comentario.Text = ""

        DateDesde.Value = Date.Today

        ' Re-enabled only by BuscarSolicitudTraslado when the request has at least one line.
        Btn_Guardar.Enabled = False
        Grd_Articulos.Enabled = False
    End Sub

    ''' <summary>
    ''' Opens the shared search dialog in the mode selected by Caso, waits for it modally, then
    ''' disposes it.
    ''' </summary>
    Private Sub Btn_BuscarTraslado_Click(sender As Object, e As EventArgs) Handles Btn_BuscarTraslado.Click
        Dim Busqueda As Frm_Busqueda = New Frm_Busqueda

        With Busqueda
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "BUSCAR_SOLICITUD_TRASLADO_MERCANCIA_A_PROCESAR"
            .Text = "Buscar Solicitud"
            .Lbl_Buscar.Text = "Nro. Doc."

            .Txt_Filtro.Focus()
            .ShowDialog()
        End With
        Busqueda.Dispose()

    End Sub

    ''' <summary>
    ''' Public so another form can load a request by number. It clears first, so fields from a
    ''' previous document never survive when the new one has null values or is not found.
    ''' </summary>
    Public Sub BuscarSolicitudTraslado(NumDoc As String)

        Me.LimpiarControles()

        ' Aqui hace la busqueda

        DatosTraslados = Ws.GetSolicitudTrasladoMercanciaPorProcesarById(NumDoc)

        ' Two not-found cases are handled the same way: no tables at all, or an HDR table with no
        ' rows. Both show a banner and clear the form.
        If DatosTraslados.Tables.Count > 0 Then
            If DatosTraslados.Tables("HDR").Rows.Count > 0 Then

                ' PARA EL ENCABEZADO

                '    NumDocSolicitud, CodSucursalDestino, CodAlmDestino, FechaContabilizacion, Comentario, Autorizado, CodEstado

                ' Numero Documento
                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("NumDoc")) Then
                    ' When NumDoc is null, NumDocumento stays empty, so ValidarProcesar will
                    ' refuse to process.
                    Txt_NumDocumento.Text = ""
                Else
                    Txt_NumDocumento.Text = DatosTraslados.Tables("HDR").Rows(0)("NumDoc")
                    NumDocumento = Txt_NumDocumento.Text
                End If

                ' Codigo de la Sucursal Destino
                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("CodSucursalDestino")) Then
                    Txt_CodSucDestino.Text = ""
                Else
                    Txt_CodSucDestino.Text = DatosTraslados.Tables("HDR").Rows(0)("CodSucursalDestino")
                End If

                ' Nombre de la Sucursasl
                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("NomSucuralDestino")) Then
                    Lbl_NomSucDestino.Text = ""
                Else
                    Lbl_NomSucDestino.Text = DatosTraslados.Tables("HDR").Rows(0)("NomSucuralDestino")
                End If

                ' A null warehouse code is passed to CargarAlmacen as an empty string.
                Dim CodAlmacen As String = ""
                ' Almacen de Destino
                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("CodAlmDestino")) Then
                    CodAlmacen = ""
                Else
                    CodAlmacen = DatosTraslados.Tables("HDR").Rows(0)("CodAlmDestino")
                End If
                Almacen.CargarAlmacen(CodAlmacen)

                ' Fecha de Contabilización
                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("FechaContabilizacion")) Then
                    DateDesde.Text = ""
                Else
                    DateDesde.Text = DatosTraslados.Tables("HDR").Rows(0)("FechaContabilizacion")
                End If

                'comentario
                If IsDBNull(DatosTraslados.Tables("HDR").Rows(0)("Comentario")) Then
                    Txt_comentario.Text = ""
                Else
                    Txt_comentario.Text = DatosTraslados.Tables("HDR").Rows(0)("Comentario")
                End If

                ' Codigo de la Sucursal
                DatosTraslados.Tables("HDR").Rows(0)("CodSucursal") = ConfigPOS.Sucursal.CodSucursal

                ' Sucursal
                DatosTraslados.Tables("HDR").Rows(0)("Sucursal") = ConfigPOS.Sucursal.NombreSucursal


                ' Si la solicitud existe, acaso trajo lineas
                If DatosTraslados.Tables("LINE").Rows.Count > 0 Then

                    ' Lines are bound only when present. A header with no lines leaves the empty
                    ' binding from LimpiarControles in place, with saving disabled.
                    Grd_Articulos.DataSource = DatosTraslados.Tables("LINE")
                    ' Formatting is reapplied because the grid's columns come from the newly bound
                    ' table.
                    DarFormato()
                    Btn_Guardar.Enabled = True
                    Grd_Articulos.Enabled = True

                    ' Totals are refreshed from the newly loaded lines.
                    TotalizarLineas()

                End If

            Else
                Me.MensajeLocal("No se encontro el documento", TipoAlerta.Danger)
                Me.LimpiarControles()

            End If

        Else
            Me.MensajeLocal("No se encontro el documento", TipoAlerta.Danger)
            Me.LimpiarControles()

        End If


    End Sub

    ''' <summary>
    ''' Keyboard shortcuts: F2 saves, F3 cancels, F4 opens the search, and Escape closes and
    ''' disposes the form.
    ''' </summary>
    Private Sub Frm_SolicitudTrasladoMercanciaRecibidas_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode

            Case Keys.F2
                ' PerformClick has no effect while the button is disabled, so F2 does nothing
                ' until a search enables saving.
                Btn_Guardar.PerformClick()

            Case Keys.F3
                Btn_Cancelar.PerformClick()

            Case Keys.F4
                Btn_BuscarTraslado.PerformClick()

            Case Keys.Escape
                Me.Close()
                Me.Dispose()

        End Select

    End Sub

    Private Sub Txt_NumDocumento_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_NumDocumento.KeyDown
        ' Enter triggers a search with the typed number; input that is blank after trimming is
        ' ignored. Marking the key handled stops further processing of Enter.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True

            If Trim(Txt_NumDocumento.Text).Length > 0 Then
                BuscarSolicitudTraslado(Txt_NumDocumento.Text)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Menu items mirror the buttons' current enabled state and icons each time the menu opens, so
    ''' they can never act when the button could not.
    ''' </summary>
    Private Sub ContextMenuPrincipal_Opening(sender As Object, e As CancelEventArgs) Handles ContextMenuPrincipal.Opening
        MenuItemGuardar.Enabled = Btn_Guardar.Enabled
        MenuItemCancelar.Enabled = Btn_Cancelar.Enabled


        MenuItemGuardar.Image = Btn_Guardar.Image
        MenuItemCancelar.Image = Btn_Cancelar.Image

    End Sub

    ''' <summary>
    ''' Hides every column, then shows nine of them in a fixed order with headers, numeric formats,
    ''' alignment and widths. NombreArticulo fills the spare width only when the visible columns fit
    ''' inside the grid. The grid and all columns are made read-only here.
    ''' </summary>
    Private Sub DarFormato()

        Grd_Articulos.ReadOnly = True

        For i = 0 To Grd_Articulos.Columns.Count - 1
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
        Grd_Articulos.Columns("CantPendiente").Visible = True
        Grd_Articulos.Columns("CantPendienteXUndMed").Visible = True


        Grd_Articulos.Columns("NroLinea").HeaderText = "Nro.Linea"
        Grd_Articulos.Columns("CodArticulo").HeaderText = "Cod Articulo"
        Grd_Articulos.Columns("NombreArticulo").HeaderText = "Articulo"
        Grd_Articulos.Columns("Existencia").HeaderText = "Stock Actual"
        Grd_Articulos.Columns("Cantidad").HeaderText = "Cantidad"
        Grd_Articulos.Columns("CantPendiente").HeaderText = "Cant. Pendiente"
        Grd_Articulos.Columns("UndMed").HeaderText = "Und.Med"
        Grd_Articulos.Columns("CantidadXUndMed").HeaderText = "Cant. x Und.Med"
        Grd_Articulos.Columns("CantPendienteXUndMed").HeaderText = "Cant. Pendiente x Und.Med"


        ' The list index becomes each column's DisplayIndex, so NroLinea appears first (0) and
        ' CantPendienteXUndMed last (8).
        Dim lst As New List(Of String) From {"NroLinea", "CodArticulo", "NombreArticulo", "Existencia", "Cantidad", "CantPendiente", "UndMed", "CantidadXUndMed", "CantPendienteXUndMed"}

        For c = 0 To lst.Count - 1
            Grd_Articulos.Columns(lst(c)).DisplayIndex = c
        Next

        ' The KeyPress handler reads a column's FormatProvider to decide which decimal separator
        ' to accept; columns without one fall back to the thread culture.
        Grd_Articulos.Columns("Total").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Grd_Articulos.Columns("TotalUsd").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("en-US")

        Grd_Articulos.Columns("NroLinea").DefaultCellStyle.Format = "N0"
        ' The decimal places come from configuration; for example, NumDecimalesCantidad = 3
        ' produces the format "N3", so 2.5 is shown with three decimals.
        Grd_Articulos.Columns("Cantidad").DefaultCellStyle.Format = $"N{ConfigPOS.Interfaces.NumDecimalesCantidad}"

        Grd_Articulos.Columns("CantPendiente").DefaultCellStyle.Format = $"N{ConfigPOS.Interfaces.NumDecimalesCantidad}"
        Grd_Articulos.Columns("Existencia").DefaultCellStyle.Format = $"N{ConfigPOS.Interfaces.NumDecimalesCantidad}"

        Grd_Articulos.Columns("CantidadXUndMed").DefaultCellStyle.Format = $"N{ConfigPOS.Interfaces.NumDecimalesCantidad}"
        Grd_Articulos.Columns("CantPendienteXUndMed").DefaultCellStyle.Format = $"N{ConfigPOS.Interfaces.NumDecimalesCantidad}"

        Grd_Articulos.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("Existencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("CantidadXUndMed").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("CantPendiente").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("CantPendienteXUndMed").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grd_Articulos.Columns("NroLinea").Width = 60
        Grd_Articulos.Columns("NumDoc").Width = 60
        Grd_Articulos.Columns("Existencia").Width = 70
        Grd_Articulos.Columns("Cantidad").Width = 70
        Grd_Articulos.Columns("CantidadXUndMed").Width = 70
        Grd_Articulos.Columns("CantPendiente").Width = 70
        Grd_Articulos.Columns("CantPendienteXUndMed").Width = 70

        Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        Grd_Articulos.Columns("NombreArticulo").Width = 300

        ' Sum of the widths of the visible columns. For example, if they total 900 on an 800-pixel
        ' grid, NombreArticulo stays fixed at 300; on a 1000-pixel grid it switches to Fill and
        ' takes the spare space.
        Dim w As Integer = Grd_Articulos.Columns.OfType(Of DataGridViewColumn)().Where(Function(Col) Col.Visible).[Select](Function(Col) Col.Width).Sum()

        If w > Grd_Articulos.Width Then
            Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Grd_Articulos.Columns("NombreArticulo").Width = 300
        Else
            Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If

    End Sub

    ''' <summary>
    ''' Sums Cantidad over every LINE row, which requires that column to hold non-null Decimal
    ''' values for Field(Of Decimal) to succeed. The line count comes from the grid's row count, and
    ''' the total is always shown with two decimals, so 2.5 + 4 is shown as 6.50.
    ''' </summary>
    Sub TotalizarLineas()
        Dim sum As Decimal
        sum = DatosTraslados.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("Cantidad"))
        txt_codrecibidos.Text = Grd_Articulos.RowCount
        txt_CantArt.Text = FormatNumber(sum, 2)

    End Sub

#Region "Edición directa del Grid"
    ' Edición directa sobre las celdas del grid.

    ' NOTA: Realmente sólo se necesita esta sección de código cuando
    ' se tiene una columna de tipo Combo, Check, etc... PERO, la forma
    ' como está planteado, se puede aplicar a los tipos de columna convencionales
    ' (TextBox), para manejar lo que se escribe...

    Private Sub Grd_Articulos_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles Grd_Articulos.EditingControlShowing
        ' Referencia el control
        Try
            ' TryCast gives Nothing for editors that aren't text boxes, which detaches the key
            ' handlers from the previous editor.
            Me.cellTextBox = TryCast(e.Control, DataGridViewTextBoxEditingControl)
        Catch ex As Exception
            MessageBox.Show("Comportamiento inesperado, consulte a soporte tecnico")
        End Try
    End Sub

    ' Ejemplo de cómo manejar eventos KeyDown...
    Private Sub cellTextBox_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cellTextBox.KeyDown

        ' Solo Numeros, pasamos por aquí para validar la tecla antes de procesarla...
        SoloNum(sender, e)

        ' Manejamos teclas por su Código de tecla (KeyCode)...
        Try

            ' Enter commits the cell edit with EndEdit and keeps the key from moving the grid to
            ' the next row.
            Select Case e.KeyCode
                Case Keys.Enter
                    ' Valida el valor ingresado antes de salir del control
                    e.Handled = True ' Impide que se siga procesando la tecla presionada
                    Grd_Articulos.EndEdit() ' Sale del Modo de Edición de la celda...
                    Dim ColAct As Integer = Grd_Articulos.CurrentCellAddress.X
                    Dim FilaAct As Integer = Grd_Articulos.CurrentCellAddress.Y

                    Dim ColName As String = Grd_Articulos.Columns(ColAct).Name

                    DatosTraslados.GetChanges()

            End Select

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Filters keystrokes in the cell editor: digits and control keys pass through, a comma or
    ''' period becomes the culture's decimal separator, and only one separator is allowed. Any other
    ''' key is swallowed.
    ''' </summary>
    Private Sub cellTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cellTextBox.KeyPress

        Dim Texto As TextBox = TryCast(sender, TextBox)

        If Texto Is Nothing Then
            e.Handled = True
            Exit Sub
        Else
            Dim Float As Boolean, Negative As Boolean, Decimales As String = Nothing, ControlKey As Boolean

            'Con esto recuperamos las Propiedades de Formato de la Columna "Cantidad" en el Grid
            Select Case e.KeyChar
                Case ",", "."
                    Dim pos As Point = Grd_Articulos.CurrentCellAddress
                    ' The separator comes from the current column's FormatProvider, or else the
                    ' thread culture. For example, under en-US a typed "," is turned into ".".
                    Decimales = DirectCast(If(Grd_Articulos.Columns(pos.X).DefaultCellStyle.FormatProvider, Threading.Thread.CurrentThread.CurrentCulture), Globalization.CultureInfo).NumberFormat.NumberDecimalSeparator
                    e.KeyChar = Decimales(0)

                    ' No permitimos que se ingrese primero el separador decimal...
                    If Texto.TextLength = 0 OrElse Texto.SelectionLength = Texto.TextLength OrElse
           (Texto.TextLength = 1 AndAlso (Texto.Text.Contains("-") OrElse (Texto.Text.Contains("+")))) Then
                        ' When the text is empty, fully selected, or only a sign, the key is
                        ' dropped and "0" followed by the separator is sent instead, so typing "."
                        ' into an empty cell gives "0.".
                        SendKeys.Send("{0}")
                        SendKeys.Send("{" & Decimales & "}")
                        e.Handled = True
                        Exit Sub
                    End If
                    ' Permitimos ingresar numeros decimales...
                    Float = True
                    ControlKey = True
                Case Else
                    Dim IsNumber As Boolean = Char.IsDigit(e.KeyChar)
                    Dim ControlPressed As Boolean = Char.IsControl(e.KeyChar)

                    If IsNumber OrElse ControlPressed Then
                        ' Permitimos que se ingrese un digito o Teclas de control (retroceso, del, ...)...
                        ControlKey = True
                    Else
                        ' Imposibilitamos que se ingrese algo distinto a un dígito o tecla especial...
                        e.Handled = True : Exit Sub
                    End If
            End Select

            ' Si todo el texto esta seleccionado y va a ser reemplazado por un dígito, borramos todo...
            If ControlKey And Not Char.IsControl(e.KeyChar) And Texto.SelectionLength = Texto.TextLength Then Texto.Text = String.Empty

            If Negative Then   ' Permitimos cantidades negativas...
                ' Si ya existe un signo el el texto, no permitimos que se agregue (con anterioridad)...
                If Texto.SelectionStart <> 0 OrElse Texto.Text.IndexOf("-") >= 0 OrElse Texto.Text.IndexOf("+") >= 0 Then e.Handled = True : Exit Sub
            End If

            ' No permitimos que se agregue mas de una separador decimal...
            If Float AndAlso Texto.Text.IndexOf(Decimales) >= 0 Then e.Handled = True : Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Enter on a grid with rows recalculates the totals after handling the selected cell.
    ''' </summary>
    Private Sub Grd_Articulos_KeyDown(sender As Object, e As KeyEventArgs) Handles Grd_Articulos.KeyDown

        If Grd_Articulos.RowCount = 0 Then
            Exit Sub
        End If

        Select Case e.KeyCode
            Case Keys.Enter
                Me.ModificarCeldaSeleccionada()

                TotalizarLineas()

        End Select

    End Sub

    ''' <summary>
    ''' Double-clicking a cell does the same work as Enter: it handles the selected cell and
    ''' recalculates totals.
    ''' </summary>
    Private Sub Grd_Articulos_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Articulos.CellDoubleClick
        If Grd_Articulos.RowCount = 0 Then
            Exit Sub
        End If

        Me.ModificarCeldaSeleccionada()

        TotalizarLineas()
    End Sub

    Private Sub ModificarCeldaSeleccionada()


        ' With no rows there is no current cell to read, so the method returns early.
        If Grd_Articulos.RowCount = 0 Then Exit Sub

        ' Modifica la Celda Actual
        Try

            Dim RowAct As Integer = Grd_Articulos.CurrentCell.RowIndex 'Fila Actual
            Dim CurRow As DataGridViewRow = Grd_Articulos.Rows(RowAct)

        Catch ex As Exception

        End Try
    End Sub


#End Region

#Region "MENSAJES AL USUARIO"

    ''' <summary>
    ''' One-shot: the banner is hidden and the timer stopped on its first tick.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Shows a banner for Danger (red, 10 seconds) or Ok (green, 5 seconds); any other type changes
    ''' nothing. The parameter hides the Mensaje control's name, so the control is reached through
    ''' Me.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)
        'TipoAlerta.Ok, TipoAlerta.Warning, TipoAlerta.Danger, TipoAlerta.Info


        Select Case Tipo
            Case TipoAlerta.Danger
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                ' Start restarts the countdown, so a new message gets its full display time even
                ' if an older one is still showing.
                Timer1.Start()


            Case TipoAlerta.Ok
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()


        End Select

    End Sub

#End Region

End Class
