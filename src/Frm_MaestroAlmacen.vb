' A maintenance screen for warehouse records, with an editable layout and a shortened one. Typing
' a code and pressing Enter runs BuscarAlmacen, which loads an existing record, resolves its
' branch through BuscarSucursal and locks the code box. Btn_Guardar_Click validates the entries
' and sends every field to Ws.CreateUpdateAlmacen. It then resets the form through
' LimpiarControles. Whether Txt_CodAlmacen is enabled is what separates a new record (enabled)
' from a loaded one (disabled), and CodSucursal carries the chosen branch between the lookup and
' the save.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Windows.Forms.DataGridView
Imports ClosedXML
Imports ClosedXML.Excel

Public Class Frm_MaestroAlmacen
    Dim Resultado As String
    ''' <summary>
    ''' Holds the DataSet from the latest BuscarAlmacen call; each lookup replaces it.
    ''' </summary>
    Dim DatosBusqueda As New DataSet
    ''' <summary>
    ''' Branch code sent on save; an empty or blank value makes Btn_Guardar_Click refuse to save.
    ''' BuscarSucursal sets it and LimpiarControles clears it.
    ''' </summary>
    Public CodSucursal As String = ""

    ''' <summary>
    ''' F2, F3 and F4 call PerformClick on the buttons, so the shortcuts run exactly the same
    ''' handlers as the mouse; Escape closes the form.
    ''' </summary>
    Private Sub Frm_MaestroAlmaceniculo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Me.Btn_Guardar.PerformClick()
            Case Keys.F3
                Btn_BuscarAlmacen.PerformClick()
            Case Keys.F4
                Btn_Cancelar.PerformClick()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub
    ''' <summary>
    ''' Red banner for Advertencia, green for Exito, each hidden by Timer1_Tick after 5000 ms; a
    ''' Tipo matching neither case leaves the banner untouched.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select
    End Sub

    ''' <summary>
    ''' Stopping the timer makes each message hide only once instead of firing every five seconds.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Mensaje.Visible = False
        Timer1.Stop()
    End Sub
    ''' <summary>
    ''' When ConfigPOS.ManejaUbicaciones is off, minimum, maximum and current size are all pinned to
    ''' 460 by 191, so the window cannot be resized. LlenarCombos must run before LimpiarControles,
    ''' which sets SelectedIndex to 0 and would fail on a combo with no items.
    ''' </summary>
    Private Sub Frm_MaestroUndsMedida_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not ConfigPOS.ManejaUbicaciones Then
            Me.MinimumSize = New System.Drawing.Size(460, 191)
            Me.MaximumSize = New System.Drawing.Size(460, 191)
            Me.Size = New System.Drawing.Size(460, 191)
        End If
        LlenarCombos()
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Binds each combo to an in-memory table whose Value strings are what the save passes as
    ''' SelectedValue and what BuscarAlmacen matches when loading. The exit-method combo has only
    ''' the "0" row, so it always saves "0".
    ''' </summary>
    Private Sub LlenarCombos()
        Dim dts = New DataTable() With {.TableName = "MtdAsigSal"}
        dts.Columns.Add("Value", GetType(String))
        dts.Columns.Add("Display", GetType(String))
        dts.Rows.Add("0", "Selección")
        Me.Cbo_MetodoAsigSalida.DataSource = dts
        Me.Cbo_MetodoAsigSalida.DisplayMember = Trim(dts.Columns("Display").ColumnName)
        Me.Cbo_MetodoAsigSalida.ValueMember = Trim(dts.Columns("Value").ColumnName)
        Me.Cbo_MetodoAsigSalida.SelectedIndex = 0

        Dim dtd = New DataTable() With {.TableName = "MtdAsigDev"}
        dtd.Columns.Add("Value", GetType(String))
        dtd.Columns.Add("Display", GetType(String))
        dtd.Rows.Add("0", "Ubicación Default")
        dtd.Rows.Add("1", "Ubicación del Documneto Base")
        dtd.Rows.Add("2", "Ultima Ubicación de Entrada")
        Me.Cbo_MetodoAsigDevolucion.DataSource = dtd
        Me.Cbo_MetodoAsigDevolucion.DisplayMember = Trim(dtd.Columns("Display").ColumnName)
        Me.Cbo_MetodoAsigDevolucion.ValueMember = Trim(dtd.Columns("Value").ColumnName)
        Me.Cbo_MetodoAsigDevolucion.SelectedIndex = 0

        Dim dte = New DataTable() With {.TableName = "MtdAsigEnt"}
        dte.Columns.Add("Value", GetType(String))
        dte.Columns.Add("Display", GetType(String))
        dte.Rows.Add("0", "Ubicación Default")
        dte.Rows.Add("1", "Ultima Ubicación de Entrada")
        dte.Rows.Add("2", "Selección Manual")
        Me.Cbo_MetodoAsigEntrada.DataSource = dte
        Me.Cbo_MetodoAsigEntrada.DisplayMember = Trim(dte.Columns("Display").ColumnName)
        Me.Cbo_MetodoAsigEntrada.ValueMember = Trim(dte.Columns("Value").ColumnName)
        Me.Cbo_MetodoAsigEntrada.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Only blanks the code box; LimpiarControles calls it last in its reset.
    ''' </summary>
    Private Sub Correlativos()
        Me.Txt_CodAlmacen.Text = ""
    End Sub

    ''' <summary>
    ''' Opens the shared search dialog modally with the warehouse Caso; nothing after ShowDialog
    ''' reads a result back here.
    ''' </summary>
    Private Sub Btn_Buscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_BuscarAlmacen.Click
        Dim Frm_Busq As New Frm_Busqueda
        Frm_Busq.StartPosition = FormStartPosition.CenterScreen
        Frm_Busq.Caso = "BUSQUEDA_MAESTRO_ALMACEN"
        Frm_Busq.Text = "Almacenes"
        Frm_Busq.Lbl_Buscar.Text = "Código/Nombre"
        Frm_Busq.Txt_Filtro.Focus()
        Frm_Busq.ShowDialog()
    End Sub
    ''' <summary>
    ''' Reads only the first row of the first table, and each DBNull column falls back to an empty
    ''' text, an unchecked box or combo index 0. If nothing is found, the typed fields stay as they
    ''' are and the code box stays enabled, so a later save treats the code as new.
    ''' </summary>
    Sub BuscarAlmacen(codigo As String)
        DatosBusqueda = Ws.GetAlmacenByCodigo(codigo)
        If DatosBusqueda.Tables.Count > 0 AndAlso DatosBusqueda.Tables(0).Rows.Count > 0 Then
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("CodigoAlmacen")) Then
                Me.Txt_CodAlmacen.Text = ""
            Else
                Me.Txt_CodAlmacen.Text = DatosBusqueda.Tables(0).Rows(0).Item("CodigoAlmacen")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("NombreAlmacen")) Then
                Me.Txt_Descripcion.Text = ""
            Else
                Me.Txt_Descripcion.Text = DatosBusqueda.Tables(0).Rows(0).Item("NombreAlmacen")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("Bloqueado")) Then
                Me.Chk_Bloqueado.Checked = False
            Else
                Me.Chk_Bloqueado.Checked = DatosBusqueda.Tables(0).Rows(0).Item("Bloqueado")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("UbicacionesActivas")) Then
                Me.Chk_Ubicaciones.Checked = False
            Else
                Me.Chk_Ubicaciones.Checked = DatosBusqueda.Tables(0).Rows(0).Item("UbicacionesActivas")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("UbicacionDefault")) Then
                Me.Txt_UbicacionDefault.Text = ""
            Else
                Me.Txt_UbicacionDefault.Text = DatosBusqueda.Tables(0).Rows(0).Item("UbicacionDefault")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("MetodoAsigSalida")) Then
                Me.Cbo_MetodoAsigSalida.SelectedIndex = 0
            Else
                ' SelectedValue picks the row whose Value column matches the stored method, e.g. a
                ' stored "2" for entry selects the third option.
                Me.Cbo_MetodoAsigSalida.SelectedValue = DatosBusqueda.Tables(0).Rows(0).Item("MetodoAsigSalida")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("MetodoAsigDevolucion")) Then
                Me.Cbo_MetodoAsigDevolucion.SelectedIndex = 0
            Else
                Me.Cbo_MetodoAsigDevolucion.SelectedValue = DatosBusqueda.Tables(0).Rows(0).Item("MetodoAsigDevolucion")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("MetodoAsigEntrada")) Then
                Me.Cbo_MetodoAsigEntrada.SelectedIndex = 0
            Else
                Me.Cbo_MetodoAsigEntrada.SelectedValue = DatosBusqueda.Tables(0).Rows(0).Item("MetodoAsigEntrada")
            End If

            ' A null branch code is passed as an empty string, and BuscarSucursal then clears
            ' CodSucursal if no branch row comes back.
            BuscarSucursal(If(IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("CodSucursal")), "", DatosBusqueda.Tables(0).Rows(0).Item("CodSucursal")))
            Me.Txt_Descripcion.Enabled = True
            ' Disabling the code box marks the record as loaded, which makes Btn_Guardar_Click
            ' skip its duplicate check. The locations checkbox is locked for an existing
            ' warehouse, while the location search button becomes usable.
            Me.Txt_CodAlmacen.Enabled = False
            Me.Chk_Ubicaciones.Enabled = False
            Me.Btn_BuscarUbicacion.Enabled = True
            Me.Txt_Descripcion.Focus()
        Else
            Me.Txt_Descripcion.Focus()
        End If
    End Sub
    ''' <summary>
    ''' On a match it stores the name and code and disables the branch search, so a loaded branch
    ''' can't be swapped. With no match it clears both and re-enables the search.
    ''' </summary>
    Sub BuscarSucursal(Codigo As String)
        Dim Datos As New DataSet
        Datos = Ws.GetSucursalByCod(Codigo)
        If Datos.Tables.Count > 0 AndAlso Datos.Tables(0).Rows.Count > 0 Then
            Me.Txt_Sucursal.Text = Datos.Tables(0).Rows(0).Item("NomSucursal")
            Me.CodSucursal = Datos.Tables(0).Rows(0).Item("CodSucursal")
            Me.Btn_BuscarSucursal.Enabled = False
        Else
            Me.Txt_Sucursal.Text = ""
            Me.CodSucursal = ""
            Me.Btn_BuscarSucursal.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter sends the code exactly as typed, without trimming, to the lookup.
    ''' </summary>
    Private Sub Txt_Codigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_CodAlmacen.KeyDown
        If e.KeyCode = Keys.Enter Then
            BuscarAlmacen(Me.Txt_CodAlmacen.Text)
        End If
    End Sub
    ''' <summary>
    ''' Checks code, name and branch in that order and stops at the first failure. A missing branch
    ''' moves focus to the description box.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Guardar.Click
        If Len(Trim(Me.Txt_CodAlmacen.Text)) = 0 Then
            MensajeLocal("Debe ingresar un código de almacen", Globales.TipoMensaje.Advertencia)
            Me.Txt_CodAlmacen.Focus()
            Exit Sub
        End If
        If Len(Trim(Me.Txt_Descripcion.Text)) = 0 Then
            MensajeLocal("Debe de ingresar el nombre del almacen", Globales.TipoMensaje.Advertencia)
            Me.Txt_Descripcion.Focus()
            Exit Sub
        End If
        If Len(Trim(Me.CodSucursal)) = 0 Then
            MensajeLocal("Debe de seleccionar una sucursal para el almacen", Globales.TipoMensaje.Advertencia)
            Me.Txt_Descripcion.Focus()
            Exit Sub
        End If

        Dim Existe As New DataSet
        Existe = Ws.GetAlmacenByCodigo(Trim(Me.Txt_CodAlmacen.Text))

        ' The duplicate test applies only while the code box is enabled. For example, typing an
        ' existing code "A01" and saving without Enter warns, but after Enter loads "A01" the box
        ' is disabled and the save goes through.
        If Existe.Tables.Count > 0 AndAlso Existe.Tables(0).Rows.Count > 0 AndAlso Me.Txt_CodAlmacen.Enabled = True Then
            MensajeLocal("El código almacen suministrado ya se encuentra creado", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
        Dim Resultado As String
        Resultado = Ws.CreateUpdateAlmacen(Me.Txt_CodAlmacen.Text, Me.Txt_Descripcion.Text, Me.CodSucursal, Globales.Usuario, Me.Chk_Bloqueado.Checked, Me.Chk_Ubicaciones.Checked, Me.Txt_UbicacionDefault.Text, Me.Cbo_MetodoAsigSalida.SelectedValue, Me.Cbo_MetodoAsigDevolucion.SelectedValue, Me.Cbo_MetodoAsigEntrada.SelectedValue)
        ' A result of "0" counts as success. The saved code is then passed to
        ' Ws.InsertOrUpdateTransaccionPOS along with the column name CodigoAlmacen before the form
        ' is reset; any other result keeps the entered data and shows msg_app_save_error.
        If Resultado = "0" Then
            Ws.InsertOrUpdateTransaccionPOS("64", "U", 1, "CodigoAlmacen", Me.Txt_CodAlmacen.Text)
            MensajeLocal("Registro agregado satisfactoriamente", Globales.TipoMensaje.Exito)
            LimpiarControles()
        Else
            MensajeLocal(msg_app_save_error, Globales.TipoMensaje.Advertencia)
        End If

    End Sub
    Private Sub Btn_Cancelar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Returns the form to new-record state: code box and branch search enabled, locations checkbox
    ''' enabled and unchecked, location group and location search disabled, and all combos on index
    ''' 0.
    ''' </summary>
    Sub LimpiarControles()
        Me.Txt_CodAlmacen.Text = ""
        Me.Txt_Descripcion.Text = ""
        Me.Txt_Sucursal.Text = ""
        Me.Btn_BuscarSucursal.Enabled = True
        Me.Txt_CodAlmacen.Enabled = True
        Me.Txt_Descripcion.Enabled = True
        Me.CodSucursal = ""
        Me.Btn_Guardar.Enabled = True
        Me.Chk_Bloqueado.Checked = False
        Me.Chk_Ubicaciones.Enabled = True
        ' Unchecking raises Chk_Ubicaciones_CheckedChanged only if the box was checked. The
        ' explicit resets below cover the case where it was already unchecked.
        Me.Chk_Ubicaciones.Checked = False
        Me.Btn_BuscarUbicacion.Enabled = False
        Me.GrpBox_Ubicaciones.Enabled = False
        Me.Txt_UbicacionDefault.Text = ""
        Me.Cbo_MetodoAsigSalida.SelectedIndex = 0
        Me.Cbo_MetodoAsigDevolucion.SelectedIndex = 0
        Me.Cbo_MetodoAsigEntrada.SelectedIndex = 0
        Correlativos()
        Me.Txt_CodAlmacen.Focus()
    End Sub

    Private Sub Btn_BuscarSucursal_Click(sender As System.Object, e As System.EventArgs) Handles Btn_BuscarSucursal.Click
        Dim Frm_Busq As New Frm_Busqueda
        Frm_Busq.StartPosition = FormStartPosition.CenterScreen
        Frm_Busq.Caso = "BUSQUEDA_SUCURSALES"
        Frm_Busq.Text = "Sucursales"
        Frm_Busq.Lbl_Buscar.Text = "Código/Nombre"
        Frm_Busq.Txt_Filtro.Focus()
        Frm_Busq.ShowDialog()

    End Sub

    ''' <summary>
    ''' Unchecking wipes the default location and returns every method combo to index 0, so a
    ''' warehouse without locations saves no leftover location settings.
    ''' </summary>
    Private Sub Chk_Ubicaciones_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Chk_Ubicaciones.CheckedChanged
        If Chk_Ubicaciones.Checked Then
            Me.GrpBox_Ubicaciones.Enabled = True
        Else
            Me.GrpBox_Ubicaciones.Enabled = False
            Me.Txt_UbicacionDefault.Text = ""
            Cbo_MetodoAsigSalida.SelectedIndex = 0
            Cbo_MetodoAsigDevolucion.SelectedIndex = 0
            Cbo_MetodoAsigEntrada.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Opens the search dialog for locations. The button is enabled only after BuscarAlmacen loads
    ''' a warehouse, and LimpiarControles disables it again.
    ''' </summary>
    Private Sub Btn_BuscarUbicacion_Click(sender As System.Object, e As System.EventArgs) Handles Btn_BuscarUbicacion.Click
        Dim Frm_Busq As New Frm_Busqueda
        Frm_Busq.StartPosition = FormStartPosition.CenterScreen
        Frm_Busq.Caso = "BUSQUEDA_UBICACION_MAESTRO_ALMACEN"
        Frm_Busq.Text = "Ubicaciones"
        Frm_Busq.Lbl_Buscar.Text = "Código/Nombre"
        Frm_Busq.Txt_Filtro.Focus()
        Frm_Busq.ShowDialog()
    End Sub
End Class
