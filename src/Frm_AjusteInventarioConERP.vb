' Builds an inventory adjustment (entry or exit) for one warehouse as a list of article lines and
' saves it through Ws. It then exports the adjustment to a Crystal Reports PDF, emails that file,
' writes an audit entry and optionally opens the PDF. Datos is the shared state: Tables(1) holds
' the lines bound to Grd_Articulos, and Tables(0) holds the header when a saved adjustment is
' loaded. Load, reset and lookup each replace Datos and rebind the grid. Once the first line is
' added, warehouse, type and motive stay locked until the line table is empty again. On save the
' steps must run in order: store, stamp the returned code into the lines, export the PDF, email it
' only if the export succeeded, audit, view, reset.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO
Imports System.Net.Mail

Public Class Frm_AjusteInventarioConERP
    ''' <summary>
    ''' Reassigned by Load, limpiarcontroles and BuscarAjuste, so every reassignment must be
    ''' followed by rebinding Grd_Articulos.DataSource to its Tables(1).
    ''' </summary>
    Dim Datos As New DataSet
    ''' <summary>
    ''' Filled once at load from the current branch code; Btn_Guardar reads CodSucursal and
    ''' NomSucursal from its first row.
    ''' </summary>
    Dim ds_Sucursal As New DataSet
    ''' <summary>
    ''' Folder holding AjusteDeInventario.rpt and the logo file passed to the report as RutaLogo.
    ''' </summary>
    Dim rutaArchivos As String = My.Application.Info.DirectoryPath & "\Reportes\crystal\"
    ''' <summary>
    ''' ConsolidarReportes, Visualizar and EnviarCorreoAjuste each build the same file name under
    ''' this folder, so the three expressions must stay identical.
    ''' </summary>
    Dim rutaArchivosPDF As String = My.Application.Info.DirectoryPath & "\Reportes\PDF\AjusteDeInventario\"
    Private WithEvents cellTextBox As System.Windows.Forms.DataGridViewTextBoxEditingControl ' Objeto para validaciones
    ''' <summary>
    ''' Disposed and replaced on every export in ConsolidarReportes.
    ''' </summary>
    Dim CRDocument As New ReportDocument
    Friend rptOpciones As ExportOptions
    ''' <summary>
    ''' Reused across exports; DiskFileName is overwritten before each Export call.
    ''' </summary>
    Friend rptDiskOptions As New DiskFileDestinationOptions
    Friend CrFormatTypeOptions As New PdfRtfWordFormatOptions

    Private Delegate Sub CellDobleClickEventHandler(sender As Object, e As DataGridViewCellEventArgs)

    Private Sub Frm_AjusteInventarioConERP_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Read first because ds_Sucursal is fetched from it further down.
        Dim CodSucursal = Ws.GetCodSucursal

        Correlativos()

        ' The empty code is used here only for the table shape that the grid, DarFormato and
        ' Btn_Agregar's positional Rows.Add depend on.
        Datos = Ws.GetAjusteInventarioLineSelect("")
        FormatearGrid(Grd_Articulos)
        Grd_Articulos.DataSource = Datos.Tables(1)
        ' Must follow the binding, because the grid columns DarFormato names exist only once
        ' Tables(1) is bound.
        DarFormato()

        ' The motive list is not filled yet: Cbo_tipo still has no text, so LlenarMotivos returns
        ' without touching the combo.
        LLenarAlmacenOrigen()
        LlenarMotivos()
        LlenarTipoAjuste()

        ' Selecting "Entrada" fires Cbo_tipo_SelectedIndexChanged, which loads the entry motives
        ' into Cbo_MotivosAj.
        Cbo_tipo.SelectedIndex = 0


        ds_Sucursal = Ws.GetSucursalByCod(CodSucursal)

        ' Clears the type and motive selections just made. The entry motive list stays bound,
        ' because LlenarMotivos leaves the combo alone when the type text is empty.
        limpiarcontroles()

        ' Blocks future dates in the picker.
        DateDesde.MaxDate = Date.Today
        DateDesde.Value = Date.Today


        Btn_Guardar.Enabled = True
        btn_Imprimir.Enabled = False


        cmb_AlmOrigen.Focus()

    End Sub

    ''' <summary>
    ''' Entrada is index 0 and Salida index 1; these literal texts are compared in LlenarMotivos,
    ''' Btn_Guardar and BuscarAjuste.
    ''' </summary>
    Private Sub LlenarTipoAjuste()
        Cbo_tipo.Items.Add("Entrada")
        Cbo_tipo.Items.Add("Salida")
    End Sub
    ''' <summary>
    ''' Fills the article fields from the first row of the existence lookup for this article in this
    ''' warehouse, turning DBNull values into blanks. If the lookup returns no rows, nothing changes
    ''' and the fields keep their previous values.
    ''' </summary>
    Public Sub BuscarTodosArticulos(CodArticulo As String, CodAlmacen As String)
        Dim DsDatosArticulo As DataSet = Ws.GetArticuloExistenciaPorAlmacen(CodArticulo, CodAlmacen)

        If DsDatosArticulo.Tables(0).Rows.Count > 0 Then

            If IsDBNull(DsDatosArticulo.Tables(0).Rows(0)("CodArticulo")) Then
                Txt_Articulo.Text = ""
            Else
                Txt_Articulo.Text = DsDatosArticulo.Tables(0).Rows(0)("CodArticulo")
            End If

            If IsDBNull(DsDatosArticulo.Tables(0).Rows(0)("NomArticulo")) Then
                Txt_Descripcion.Text = ""
            Else
                Txt_Descripcion.Text = DsDatosArticulo.Tables(0).Rows(0)("NomArticulo")
            End If

            If IsDBNull(DsDatosArticulo.Tables(0).Rows(0)("Existencia")) Then
                Txt_Existencia.Text = ""
            Else
                ' Two decimals with grouping, for example 1234.5 shows as "1,234.50" under an
                ' en-US culture.
                Txt_Existencia.Text = FormatNumber(DsDatosArticulo.Tables(0).Rows(0)("Existencia"), 2)
            End If


            ' Locked because the existence shown belongs to the chosen warehouse and the lines
            ' must share type and motive.
            cmb_AlmOrigen.Enabled = False
            Cbo_tipo.Enabled = False
            Cbo_MotivosAj.Enabled = False

            Txt_Cantidad.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Loads a saved adjustment for read-only viewing and reprinting. Nothing happens unless it has
    ''' at least one line. Afterwards Datos holds its header in Tables(0) and its lines in
    ''' Tables(1), which Visualizar and ImprimirReporte read.
    ''' </summary>
    Public Sub BuscarAjuste(CodAjuste As String)

        Datos = Ws.GetAjusteInventarioLineSelectRowNewERP(CodAjuste)

        If Datos.Tables(1).Rows.Count > 0 Then
            ' Cleared so the combo offers only the stored type; limpiarcontroles rebuilds both
            ' items later.
            Cbo_tipo.Items.Clear()

            '-----------------------------------------------------------------------------'
            'EDITAR ENCABEZADO

            cmb_AlmOrigen.SelectedValue = Datos.Tables(0).Rows(0)("CodigoAlmacen")
            cmb_AlmOrigen.Enabled = False

            DateDesde.Value = Datos.Tables(0).Rows(0)("FechaAjuste")
            DateDesde.Enabled = False

            Txt_comentario.Text = Datos.Tables(0).Rows(0)("Comentario")
            Txt_comentario.Enabled = False

            ' Stored codes "EMI" and "SPI" map to the two combo texts; any other value leaves the
            ' type combo empty.
            If Datos.Tables(0).Rows(0)("TipoAjuste") = "EMI" Then
                Cbo_tipo.Items.Add("Entrada")
                ' Setting the item fires Cbo_tipo_SelectedIndexChanged, which reloads the motive
                ' list for this type before the motive is matched below.
                Cbo_tipo.SelectedItem = "Entrada"
            ElseIf Datos.Tables(0).Rows(0)("TipoAjuste") = "SPI" Then
                Cbo_tipo.Items.Add("Salida")
                Cbo_tipo.SelectedItem = "Salida"
            End If
            Cbo_tipo.Enabled = False


            Dim CodMotivo As String
            ' Only the first line's motive is used, since the motive combo is locked after the
            ' first line is added.
            CodMotivo = Datos.Tables(1).Rows(0)("Motivo").ToString

            ' los traigo todos 
            Dim MotivosAjuste As New DataSet
            MotivosAjuste = Ws.GetMotivosAjusteALl()

            ' Variable para controlar si encontramos el motivo
            Dim Encontrado As Boolean = False


            ' Iterar  buscando el coincidente
            For Each fila As DataRow In MotivosAjuste.Tables(0).Rows
                ' Lines store the motive description rather than its code (see Btn_Agregar), so
                ' the match is on DescripcionMotivo and the selected value becomes CodMotivo. If
                ' that code is not in the currently bound list, the combo ends with no selection.
                If fila("DescripcionMotivo").ToString() = CodMotivo Then
                    Cbo_MotivosAj.SelectedValue = fila("CodMotivo")
                    Encontrado = True
                    Exit For
                End If
            Next

            If Not Encontrado Then
                Cbo_MotivosAj.SelectedIndex = -1
            End If
            Cbo_MotivosAj.Enabled = False

            Txt_Codigo.Text = Datos.Tables(0).Rows(0)("CodAjuste")

            Grd_Articulos.DataSource = Datos.Tables(1)

            '--------------------------------------------------------'

            Btn_Guardar.Enabled = False
            Btn_BuscarArticulo.Enabled = False
            Btn_Agregar.Enabled = False
            Btn_Eliminar.Enabled = False
            Txt_comentario.Enabled = False
            Txt_Cantidad.Enabled = False
            btn_Imprimir.Enabled = True

        End If

    End Sub

    Private Sub Btn_BuscarArticulo_Click(sender As Object, e As EventArgs) Handles Btn_BuscarArticulo.Click
        ' Llama al método en el formulario original para abrir el segundo formulario
        Dim Temp As New Frm_Busqueda With {
            .StartPosition = FormStartPosition.CenterScreen,
            .Caso = "BUSCARARTICULOAJUSTE_ERP",
            .Text = "Buscar producto"}
        Temp.Lbl_Buscar.Text = "Código/Nombre"
        ' Show is non-modal, so this handler returns at once without reading a result.
        ' BuscarTodosArticulos is public and takes the article and warehouse codes needed to fill
        ' the fields.
        Temp.Show()
        Temp.Txt_Filtro.Focus()
    End Sub

    Private Sub Btn_BuscarAjuste_Click(sender As Object, e As EventArgs) Handles Btn_BuscarAjuste.Click
        ' Llama al método en el formulario original para abrir el segundo formulario
        Dim Temp As New Frm_Busqueda With {
            .StartPosition = FormStartPosition.CenterScreen,
            .Caso = "BUSCARAJUSTEINVENTARIO_ERP",
            .Text = "Buscar Ajuste"}
        Temp.Lbl_Buscar.Text = "Código"
        Temp.Show()
        Temp.Txt_Filtro.Focus()
    End Sub

    ''' <summary>
    ''' Removes from Datos.Tables(1) the row whose CodArticulo matches the grid's current row.
    ''' </summary>
    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click

        If Grd_Articulos.Rows.Count = 0 Then
            MensajeLocal("No hay articulo para eliminar", Globales.TipoMensaje.Advertencia)

            Exit Sub
        End If


        Dim Codigo = Grd_Articulos.CurrentRow.Cells("CodArticulo").Value

        ' Walks backwards and skips rows already marked Deleted, whose fields cannot be read. Only
        ' the first match is removed; an exception on any row is swallowed and the loop continues.
        For i As Integer = Datos.Tables(1).Rows.Count - 1 To 0 Step -1
            Try
                If Datos.Tables(1).Rows(i).RowState <> DataRowState.Deleted Then
                    If Datos.Tables(1).Rows(i)("CodArticulo") = Codigo Then
                        ' A row added in this session is removed from the table outright. A row
                        ' loaded from storage stays in the table marked Deleted and still counts
                        ' in Rows.Count.
                        Datos.Tables(1).Rows(i).Delete()
                        Exit For
                    End If
                End If

            Catch
            End Try
        Next

        ' Unlocks the header only when the table holds no rows at all, for example after every
        ' line added in this session is removed.
        If Datos.Tables(1).Rows.Count = 0 Then
            cmb_AlmOrigen.Enabled = True
            Cbo_tipo.Enabled = True

            ToolStrip1.Enabled = True

            Cbo_MotivosAj.Enabled = True
        End If

        Grd_Articulos.DataSource = Datos.Tables(1)

    End Sub

    'Verificar que no dupliquemos un articulo al agregar
    Private Sub Btn_Agregar_Click(sender As Object, e As EventArgs) Handles Btn_Agregar.Click

        If String.IsNullOrWhiteSpace(Txt_Articulo.Text) Then
            MensajeLocal("Por favor ingrese un artículo.", Globales.TipoMensaje.Advertencia)
            Exit Sub

        End If

        If String.IsNullOrWhiteSpace(Txt_Cantidad.Text) Then
            MensajeLocal("Por favor ingrese una cantidad.", Globales.TipoMensaje.Advertencia)
            Exit Sub

        End If

        ' Intenta convertir el texto de Txt_Cantidad a un número decimal cantidad
        Dim cantidad As Decimal
        ' Parses with the current culture; the row below stores the original text, and the parsed
        ' value is used only for these checks.
        If Not Decimal.TryParse(Txt_Cantidad.Text.Trim(), cantidad) Then
            MensajeLocal("La cantidad debe ser un número válido.", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        If Not cantidad > 0 Then
            MensajeLocal("La cantidad debe ser mayor a 0", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        If String.IsNullOrWhiteSpace(Cbo_tipo.Text) Then
            MensajeLocal("Por favor seleccione un tipo.", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        If Cbo_MotivosAj.SelectedValue Is Nothing OrElse Cbo_MotivosAj.SelectedIndex = -1 Then
            MensajeLocal("Por favor seleccione un motivo de ajuste.", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        If cmb_AlmOrigen.SelectedValue Is Nothing OrElse cmb_AlmOrigen.SelectedIndex = -1 Then
            MensajeLocal("Por favor seleccione un almacén de origen.", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        ' -1 means the article is not yet in the grid, so each article can appear once per
        ' adjustment.
        If ObtenerIndice(Txt_Articulo.Text) = -1 Then


            ' Obtener información adicional usando el motivo seleccionado
            Dim DsCuentaCont As DataSet
            ' The first returned row supplies the ledger account and motive description for the
            ' selected motive code.
            DsCuentaCont = Ws.GetCuentaContableMotivoAjuste(Cbo_MotivosAj.SelectedValue)
            Dim CuentaContable As String = If(String.IsNullOrEmpty(DsCuentaCont.Tables(0).Rows(0)("CuentaContable").ToString()), "", DsCuentaCont.Tables(0).Rows(0)("CuentaContable").ToString())
            Dim MotivoContable As String = If(String.IsNullOrEmpty(DsCuentaCont.Tables(0).Rows(0)("DescripcionMotivo").ToString()), "", DsCuentaCont.Tables(0).Rows(0)("DescripcionMotivo").ToString())

            ' Values are positional and must follow Tables(1)'s column order. The motive
            ' description goes in here, which is what BuscarAjuste later compares against
            ' DescripcionMotivo.
            Datos.Tables(1).Rows.Add(Txt_Codigo.Text, Cbo_tipo.Text, Txt_Articulo.Text, Txt_Descripcion.Text,
                                     cmb_AlmOrigen.SelectedValue, Txt_Cantidad.Text, CuentaContable, MotivoContable, Date.Today, 0)
            ' Also locks warehouse, type and motive, so every later line shares them.
            LimpiarTxt_Botones()

        Else
            MensajeLocal("El artículo seleccionado ya se encuentra en la lista", Globales.TipoMensaje.Advertencia)
        End If


    End Sub

    ''' <summary>
    ''' Full reset for a new adjustment, called from Load, Cancel and after a successful save.
    ''' </summary>
    Public Sub limpiarcontroles()

        Txt_Codigo.Text = ""
        Txt_comentario.Text = ""

        cmb_AlmOrigen.SelectedIndex = -1
        cmb_AlmOrigen.Enabled = True

        Cbo_MotivosAj.SelectedIndex = -1
        Cbo_MotivosAj.Enabled = True

        ' Rebuilt because BuscarAjuste leaves only one item in the type combo.
        Cbo_tipo.Items.Clear()
        LlenarTipoAjuste()
        Cbo_tipo.SelectedIndex = -1
        Cbo_tipo.Enabled = True

        DateDesde.Value = Date.Today
        DateDesde.Enabled = True

        btn_Imprimir.Enabled = False

        'Botones'
        Btn_Guardar.Enabled = True
        Btn_BuscarArticulo.Enabled = True
        Btn_Agregar.Enabled = True
        Btn_Eliminar.Enabled = True
        Txt_comentario.Enabled = True
        Txt_Cantidad.Enabled = True


        Txt_Articulo.Text = ""
        Txt_Descripcion.Text = ""
        Txt_Cantidad.Text = ""
        Txt_Existencia.Text = ""

        ' Replaces any loaded or saved adjustment with a fresh line table, then rebinds and
        ' reformats the grid.
        Datos = Ws.GetAjusteInventarioLineSelect("")
        Grd_Articulos.DataSource = Datos.Tables(1)
        DarFormato()
        Btn_Guardar.Enabled = True
        ' Refills the code cleared at the top with the next proposed number.
        Correlativos()

    End Sub
    Private Sub LimpiarTxt_Botones()

        Txt_Articulo.Text = ""
        Txt_Descripcion.Text = ""
        Txt_Existencia.Text = ""
        Txt_Cantidad.Text = ""

        cmb_AlmOrigen.Enabled = False
        Cbo_tipo.Enabled = False
        Cbo_MotivosAj.Enabled = False
    End Sub
    ''' <summary>
    ''' Shows the next code from Ws as a proposal; after a save, Txt_Codigo is replaced by the code
    ''' the save actually returns.
    ''' </summary>
    Private Sub Correlativos()

        Dim Correlativo As String

        Correlativo = Ws.GetNextCodAjusteInventario
        Txt_Codigo.Text = Correlativo

    End Sub

    ''' <summary>
    ''' Linear scan of the grid's CodArticulo cells, returning the row index or -1. The grid shows
    ''' the table's default view, which hides rows marked Deleted, so a removed article can be added
    ''' again.
    ''' </summary>
    Private Function ObtenerIndice(Codigo As String) As Decimal

        For X As Integer = 0 To Grd_Articulos.RowCount - 1
            If Grd_Articulos.Rows(X).Cells("CodArticulo").Value = Codigo Then
                Return X
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Fires once per message: MensajeLocal starts the timer, and stopping it here keeps the panel
    ''' from being hidden repeatedly.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Mensaje.Visible = False 'no es visible
        Timer1.Stop() 'detengo el timer para que no ciclee

    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        limpiarcontroles()
    End Sub

    ''' <summary>
    ''' Every column named here must exist in the bound table; a missing name returns Nothing and
    ''' the property access throws.
    ''' </summary>
    Private Sub DarFormato()

        'Visibilidad de columnas-------------------------------------------'
        Grd_Articulos.Columns("CodArticulo").Visible = True
        Grd_Articulos.Columns("NomArticulo").Visible = True
        Grd_Articulos.Columns("TipoAjuste").Visible = True
        Grd_Articulos.Columns("Cantidad").Visible = True

        Grd_Articulos.Columns("CodAjuste").Visible = False
        Grd_Articulos.Columns("CuentaContable").Visible = False
        Grd_Articulos.Columns("Motivo").Visible = False
        Grd_Articulos.Columns("Fecha").Visible = False
        Grd_Articulos.Columns("EnviadoASAP").Visible = False

        'Ordenar Columnas--------------------------------------------------'
        Grd_Articulos.Columns("CodArticulo").DisplayIndex = 0
        Grd_Articulos.Columns("NomArticulo").DisplayIndex = 1
        Grd_Articulos.Columns("TipoAjuste").DisplayIndex = 2
        Grd_Articulos.Columns("CodigoAlmacen").DisplayIndex = 3
        Grd_Articulos.Columns("Cantidad").DisplayIndex = 4

        'Nombre de columnas-------------------------------------------------'
        Grd_Articulos.Columns("CodArticulo").HeaderText = "Cod. Artículo"
        Grd_Articulos.Columns("NomArticulo").HeaderText = "Descripción"
        Grd_Articulos.Columns("CodigoAlmacen").HeaderText = "Cod. Almacén"
        ' N2 shows, for example, 3 as "3.00".
        Grd_Articulos.Columns("Cantidad").DefaultCellStyle.Format = "N2"
        Grd_Articulos.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

    End Sub

    ''' <summary>
    ''' Saves the whole Datos set with the header fields. A numeric reply is taken as the new
    ''' adjustment code; any other reply is shown to the user as the error text.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        Dim resultado As String

        If Grd_Articulos.Rows.Count = 0 Then
            MensajeLocal("Debe de agregar un articulo", Globales.TipoMensaje.Advertencia)
            Txt_Descripcion.Focus()
            Exit Sub
        End If

        Try
            'aca guardo el ajuste
            Dim tipoAjuste As String

            ' Anything other than "Entrada", including an empty selection, is sent as "SA".
            If Cbo_tipo.SelectedItem = "Entrada" Then
                tipoAjuste = "EN"
            Else
                tipoAjuste = "SA"
            End If

            ' The date sent is today's date; DateDesde is not read.
            resultado = Ws.CreateUpdateAjusteInventarioSalida(
                Txt_Codigo.Text, Date.Today,
                Txt_comentario.Text, tipoAjuste,
                cmb_AlmOrigen.SelectedValue,
                ds_Sucursal.Tables(0).Rows(0)("CodSucursal"),
                ds_Sucursal.Tables(0).Rows(0)("NomSucursal"), Datos)

            If IsNumeric(resultado) Then
                Txt_Codigo.Text = resultado
                ' Writes the returned code into every live line so the PDF name, report contents
                ' and email subject use it. Rows marked Deleted are skipped because their fields
                ' cannot be accessed.
                For Each filaAjuste As DataRow In Datos.Tables(1).Rows
                    If filaAjuste.RowState <> DataRowState.Deleted Then filaAjuste("CodAjuste") = resultado
                Next
                Dim resultadoReport As String
                ' The PDF name uses the CodAjuste stored in the first line row, which now holds the
                ' code just returned.
                resultadoReport = ConsolidarReportes()
                ' The email needs the PDF on disk as an attachment, so it is sent only when the
                ' export returned "0"; the Boolean it returns is not used here.
                If resultadoReport = "0" Then
                    EnviarCorreoAjuste()
                End If
                '--graba el movimiento en la auditoria------------------------------------------------------------------'
                CreateAuditoria(Usuario, Me.Text, "Genero Ajuste de Inv: " & Txt_Codigo.Text, DateTime.Now, "Creacion/Modificacion", Usuario)
                '----------------------------------------------------------------------------------------------------'

                MensajeLocal($"Ajuste de inventario Nro. {resultado} fue generada correctamente", Globales.TipoMensaje.Exito)
                Dim message As String = "Operación exitosa ¿Desea visualizar el documento?"
                Dim caption As String = "Información del Sistema"
                Dim buttons As MessageBoxButtons = MessageBoxButtons.YesNo
                Dim icon As MessageBoxIcon = MessageBoxIcon.Question
                Dim result As DialogResult = MessageBox.Show(message, caption, buttons, icon)
                If result = DialogResult.Yes Then
                    ' Must run before limpiarcontroles, which replaces the Datos rows that
                    ' Visualizar reads the file name from.
                    Visualizar()
                End If
                limpiarcontroles()
            Else
                MensajeLocal("Error guardando ajuste de inventario, contacte al personal de soporte", Globales.TipoMensaje.Advertencia)
                MsgBox(resultado)
            End If
        Catch ex As Exception
            ' Catches exceptions from the save call and from the steps after it.
            ' ConsolidarReportes and EnviarCorreoAjuste handle their own exceptions.
            MessageBox.Show("Error guardando ajuste de inventario: " & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Binds warehouses by name with CodigoAlmacen as value and preselects the first entry.
    ''' </summary>
    Private Sub LLenarAlmacenOrigen()
        Dim Dts As DataSet = New DataSet
        Dts = Ws.GetAlmacenesAll

        cmb_AlmOrigen.DataSource = Dts.Tables(0)
        cmb_AlmOrigen.DisplayMember = Trim(Dts.Tables(0).Columns("NombreAlmacen").ColumnName)
        cmb_AlmOrigen.ValueMember = Trim(Dts.Tables(0).Columns("CodigoAlmacen").ColumnName)
        cmb_AlmOrigen.DropDownStyle = ComboBoxStyle.DropDownList
        cmb_AlmOrigen.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' With no type text the current motive list is left as it is. "Entrada" queries with "E" and
    ''' "Salida" with "S"; any other text queries with an empty string.
    ''' </summary>
    Private Sub LlenarMotivos()
        If Cbo_tipo.Text = "" Then
        Else

            Dim Dts As DataSet = New DataSet

            ' Determinar el parámetro según el tipo de ajuste seleccionado
            Dim Tipo As String = ""
            If Cbo_tipo.Text = "Entrada" Then
                Tipo = "E"
            ElseIf Cbo_tipo.Text = "Salida" Then
                Tipo = "S"
            End If

            Dts = Ws.GetMotivosAjuste(Tipo)


            Cbo_MotivosAj.DataSource = Dts.Tables(0)
            Cbo_MotivosAj.DisplayMember = Trim(Dts.Tables(0).Columns("DescripcionMotivo").ColumnName)
            Cbo_MotivosAj.ValueMember = Trim(Dts.Tables(0).Columns("CodMotivo").ColumnName)
            Cbo_MotivosAj.DropDownStyle = ComboBoxStyle.DropDownList
            ' No motive is preselected, so Btn_Agregar's motive check forces the user to pick one
            ' after every type change.
            Cbo_MotivosAj.SelectedIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' Same description-to-code matching as in BuscarAjuste, driven by the motive of the first line
    ''' in Datos.Tables(1); at least one line must exist.
    ''' </summary>
    Private Sub SeleccionarMotivo()

        ' Obtener el Motivo de la grilla
        Dim CodMotivo As String
        CodMotivo = Datos.Tables(1).Rows(0)("Motivo").ToString

        ' los traigo todos 
        Dim MotivosAjuste As New DataSet
        MotivosAjuste = Ws.GetMotivosAjusteALl()

        ' Variable para controlar si encontramos el motivo
        Dim Encontrado As Boolean = False


        ' Iterar  buscando el coincidente
        For Each fila As DataRow In MotivosAjuste.Tables(0).Rows
            If fila("DescripcionMotivo").ToString() = CodMotivo Then
                Cbo_MotivosAj.SelectedValue = fila("CodMotivo")
                Encontrado = True
                Exit For
            End If
        Next

        If Not Encontrado Then
            Cbo_MotivosAj.SelectedIndex = -1
        End If
        Cbo_MotivosAj.Enabled = False

    End Sub
    ''' <summary>
    ''' Shows a banner: warnings in red for 10 seconds, successes in green for 5 seconds; any other
    ''' Tipo value shows nothing. Timer1_Tick hides it.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)

        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 10000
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

    Private Sub Visualizar()

        ' For example, code 125 and warehouse 01 give "AjusteDeInventario 125 Almacen 01 .pdf",
        ' with a space before the extension.
        Dim ruta As String = rutaArchivosPDF & "AjusteDeInventario " & Datos.Tables(1).Rows(0)("CodAjuste") & " " & "Almacen" & " " & Datos.Tables(1).Rows(0)("CodigoAlmacen") & " " & ".pdf"
        ' Also stored in the shared Reporte value.
        Reporte = ruta
        'Verificar si el archivo PDF existe
        If File.Exists(ruta) Then
            Try
                ' Any failure while closing the splash is ignored so the PDF can still be opened.
                CerrarSplashRobusto()
            Catch ex As Exception
            End Try
            Try
                ' Starting a file path opens it with the program associated with .pdf files.
                Process.Start(ruta)
            Catch ex As Exception
                MessageBox.Show("Error al abrir el archivo PDF: " & ex.Message)
            End Try
        Else
            MessageBox.Show("El archivo no existe en la ruta especificada.")
        End If
    End Sub

    ''' <summary>
    ''' Emails the exported PDF to the addresses registered for "AjusteDeInventario". Returns False
    ''' on any exception and True otherwise. Message, attachment and client are disposed in Finally
    ''' on both paths.
    ''' </summary>
    Private Function EnviarCorreoAjuste() As Boolean

        Dim Dato As String

        Dim Dts As DataSet = New DataSet
        Dim SMTPCorreo As SmtpClient = Nothing
        Dim CorreoMensaje As MailMessage = Nothing
        Dim datosadjunto As Attachment = Nothing  'creación del adjunto PDF
        Try
            Dato = Today.Day & Today.Month & Today.Year
            SMTPCorreo = New SmtpClient()

            ' On the save path, TipoAjuste holds the combo text ("Entrada" or "Salida") that
            ' Btn_Agregar stored.
            Dim Msg As String = "Se ha generado un Ajuste de Inventario de Tipo: " & Datos.Tables(1).Rows(0)("TipoAjuste") & " con el Codigo: " & Datos.Tables(1).Rows(0)("CodAjuste") & " " & "en la Sucursal indicada."

            Dim primeraruta2 As String = rutaArchivosPDF & "AjusteDeInventario " & Datos.Tables(1).Rows(0)("CodAjuste") & " " & "Almacen" & " " & Datos.Tables(1).Rows(0)("CodigoAlmacen") & " " & ".pdf"

            ' Opens the PDF file, so it must already exist; a missing file throws and the method
            ' returns False.
            datosadjunto = New Attachment(primeraruta2)

            Dim DatosEmpresa As DataSet = New DataSet

            DatosEmpresa = Ws.GetParametrizacionSelectAll

            SMTPCorreo.Credentials = New System.Net.NetworkCredential(ConfigPOS.Email.EmailNotificacion,
                                                                     ConfigPOS.Email.PasswordEmailNotificacion)
            ' Port and SMTP host come from the "Principal" table of the company settings; the
            ' sender account comes from ConfigPOS.
            SMTPCorreo.Port = DatosEmpresa.Tables("Principal").Rows(0)("Puerto")  'puerto

            SMTPCorreo.EnableSsl = True
            SMTPCorreo.Host = DatosEmpresa.Tables("Principal").Rows(0)("SMTP") 'SMTP

            SMTPCorreo.DeliveryMethod = SmtpDeliveryMethod.Network
            ' Milliseconds: 10,000,000 ms is 10,000 seconds, about 2 hours 47 minutes.
            SMTPCorreo.Timeout = 10000000

            CorreoMensaje = New MailMessage()
            CorreoMensaje.From = New MailAddress(ConfigPOS.Email.EmailNotificacion)

            Dts = Ws.GetCorreoNotificacion("AjusteDeInventario")
            ' If no recipient rows come back, SmtpClient.Send throws for lack of a recipient and
            ' the method returns False.
            For c As Integer = 0 To Dts.Tables(0).Rows.Count - 1
                CorreoMensaje.To.Add(Dts.Tables(0).Rows(c)("Email"))
            Next

            CorreoMensaje.Subject = "Ajuste de Inventario con Codigo: " & Datos.Tables(1).Rows(0)("CodAjuste") & " en " & "Tienda:" & " " & ConfigEmpresa.Compañia
            CorreoMensaje.Attachments.Add(datosadjunto)
            CorreoMensaje.Body = Msg

            SMTPCorreo.Send(CorreoMensaje)
            CorreoMensaje.To.Clear()
            CorreoMensaje.CC.Clear()

        Catch ex As Exception
            Return False
        Finally
            If CorreoMensaje IsNot Nothing Then CorreoMensaje.Dispose()
            If datosadjunto IsNot Nothing Then datosadjunto.Dispose()
            If SMTPCorreo IsNot Nothing Then SMTPCorreo.Dispose()
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Exports the current lines to the PDF path, returning "0" on success or "1" after showing the
    ''' error.
    ''' </summary>
    Private Function ConsolidarReportes() As String
        Dim resultado As String
        Try
            If CRDocument IsNot Nothing Then
                CRDocument.Dispose()
            End If
            CRDocument = New ReportDocument()
            CRDocument.Load(rutaArchivos & "AjusteDeInventario.rpt")
            ' Parameters are set once before the data is bound and again with the company values
            ' after it; the values set last are the ones exported.
            CRDocument.SetParameterValue("Compañia", "")
            CRDocument.SetParameterValue("Rif", "")
            CRDocument.SetParameterValue("Direccion", "")
            CRDocument.SetParameterValue("Telefono", "")
            CRDocument.SetParameterValue("Web", "")
            CRDocument.SetParameterValue("Correo", "")
            CRDocument.SetParameterValue("Usuario", "")
            CRDocument.SetParameterValue("RutaLogo", "")

            CRDocument.SetDataSource(Datos)


            CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
            CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
            CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
            CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
            CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
            CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
            CRDocument.SetParameterValue("Usuario", Usuario)
            CRDocument.SetParameterValue("RutaLogo", rutaArchivos & ConfigPOS.LogoReportes)

            ' Built from the first line row, which must be a live row; reading a Deleted row
            ' throws and the method returns "1".
            rptDiskOptions.DiskFileName = rutaArchivosPDF & "AjusteDeInventario " & Datos.Tables(1).Rows(0)("CodAjuste") & " " & "Almacen" & " " & Datos.Tables(1).Rows(0)("CodigoAlmacen") & " " & ".pdf"
            rptOpciones = CRDocument.ExportOptions
            With rptOpciones
                .ExportDestinationType = ExportDestinationType.DiskFile
                .ExportFormatType = ExportFormatType.PortableDocFormat
                .DestinationOptions = rptDiskOptions
                .FormatOptions = CrFormatTypeOptions
            End With
            CRDocument.Export()
            resultado = "0"
        Catch ex As Exception
            resultado = "1"
            MessageBox.Show("Error al generar el archivo PDF del ajuste: " & ex.Message)
        End Try
        Return resultado
    End Function

    Private Sub btn_Imprimir_Click(sender As Object, e As EventArgs) Handles btn_Imprimir.Click
        ImprimirReporte()
    End Sub
    ''' <summary>
    ''' Prints through the shared report viewer instead of the saved PDF.
    ''' </summary>
    Private Sub ImprimirReporte()

        If Grd_Articulos.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", vbCritical)
            Exit Sub
        End If

        Call Show_Progress("Cargando reporte...", 30)

        Data_Reporte = New DataSet
        ' A copy is handed over, so later changes to Datos do not alter what is printed.
        Data_Reporte.Tables.Add(Datos.Tables(1).Copy)
        Reporte = "Reporte Ajuste de Inv"
        ' If the viewer is already open it is closed and shown again.
        If Not ReportsLaunch.Created Then ReportsLaunch.Show() Else ReportsLaunch.Close() : ReportsLaunch.Show()
        Try
            ' Closes the progress splash opened by Show_Progress above.
            CerrarSplashRobusto()
        Catch ex As Exception
            MsgBox("No se pudo cerrar el proceso anterior: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The form receives keys from focused child controls only when its KeyPreview is on.
    ''' PerformClick does nothing on a disabled button, so F2 is inert while a loaded adjustment is
    ''' shown.
    ''' </summary>
    Private Sub Frm_AjusteInventarioConERP_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode

            Case Keys.F2
                Btn_Guardar.PerformClick()
            Case Keys.F3
                Btn_BuscarAjuste.PerformClick()
            Case Keys.Escape
                Me.Close()
            Case Keys.F4
                Btn_Cancelar.PerformClick()

        End Select
    End Sub

    Private Sub Txt_Cantidad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Cantidad.KeyPress
        'Verifica que el caracter pulsado sea numerico con este metodo
        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True ' Caracter ignorado
        End If
    End Sub

    Private Sub Cbo_tipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_tipo.SelectedIndexChanged
        ' Reloads the motive list for the new type and clears the motive selection.
        LlenarMotivos()


    End Sub
End Class
