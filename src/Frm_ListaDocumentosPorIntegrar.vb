''' <summary>
''' Shows the documents still waiting for integration, filtered by document type and branch, in a
''' grid, and can send them to a report window. On load the grid is styled, both combos are filled
''' with an "all" row at the top, and a first query runs with the literal filter values "XXXX".
''' Consultar replaces the shared Datos set and rebinds the grid. DarFormato must run after each
''' query because it looks up the grid columns by name. The Resize handler reruns DarFormato only
''' once Loaded has been set.
''' </summary>
Public Class Frm_ListaDocumentosPorIntegrar
    Public Datos As New DataSet
    Dim Loaded As Boolean = False
 
    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        ' An empty grid stops here, before the progress splash is shown.
        If Grd_Datos.Rows.Count = 0 Then MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical) : Exit Sub

        Show_Progress(msg_loading, 30)

        Data_Reporte = Nothing
        Reporte = "Listado Documentos por Integrar"

        ' The report gets a copy, so later queries that clear or replace Datos don't change the
        ' data already handed to it.
        Data_Reporte = Datos.Copy
        ' An already existing report window is closed and shown again, not just brought forward.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()

        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        Try
            ' Errors while closing the splash are ignored, so printing never fails after the
            ' report is shown.
            CerrarSplashRobusto()
        Catch : End Try

    End Sub
    Private Sub Frm_Auditoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' This is set before the steps that can throw, so Resize will format even after a
            ' failed load; its errors are swallowed there.
            Loaded = True

            FormatearGrid(Grd_Datos)
            LlenarComboTipoDocumento()
            LlenarComboSucursales()
            Consultar("XXXX", "XXXX")
            DarFormato()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub LlenarComboSucursales()
        Dim dts As New DataSet
        dts = Ws.GetSucursalesAll()

        ' The "TODAS" row at index 0 lets SelectedIndex 0 mean every branch. It is the same value
        ' Btn_Aceptar falls back on, so the BPLId column must accept a string.
        Dim nuevaFila As DataRow = dts.Tables(0).NewRow()
        nuevaFila("BPLId") = "TODAS"
        nuevaFila("NomSucursal") = "TODAS"
        dts.Tables(0).Rows.InsertAt(nuevaFila, 0)

        Cbo_Sucursal.DataSource = dts.Tables(0)
        Cbo_Sucursal.DisplayMember = Trim(dts.Tables(0).Columns("NomSucursal").ColumnName)
        Cbo_Sucursal.ValueMember = Trim(dts.Tables(0).Columns("BPLId").ColumnName)

        Cbo_Sucursal.SelectedIndex = 0
    End Sub
    Private Sub LlenarComboTipoDocumento()
        Dim Tabla As New DataTable
        Tabla.TableName = "Tipo"
        Tabla.Columns.Add("Value", GetType(System.String))
        Tabla.Columns.Add("Display", GetType(System.String))
        Tabla.Rows.Add("TODOS", "TODOS")
        Tabla.Rows.Add("FA", "FACTURAS")
        Tabla.Rows.Add("NC", "NOTAS DE CREDITO")
        Tabla.Rows.Add("C", "COBROS")

        Cbo_TipoDoc.DataSource = Tabla
        Cbo_TipoDoc.DisplayMember = Trim(Tabla.Columns("Display").ColumnName)
        Cbo_TipoDoc.ValueMember = Trim(Tabla.Columns("Value").ColumnName)
        Cbo_TipoDoc.SelectedIndex = 0
    End Sub


    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        ' Both combos go back to their "all" rows, but the query reruns with "XXXX" as on load,
        ' not with those selections.
        Cbo_TipoDoc.SelectedIndex = 0
        Cbo_Sucursal.SelectedIndex = 0
        Datos.Clear()
        Consultar("XXXX", "XXXX")
        DarFormato()

    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        Try
            ' "0" means both combos have a selection; any other result aborts the query.
            If Not ValidarConsultar() = "0" Then Exit Sub

            ' A null SelectedValue falls back to the same "all" values used by the combo's first
            ' row.
            Dim TipoDoc As String = If(IsNothing(Cbo_TipoDoc.SelectedValue), "TODOS", Cbo_TipoDoc.SelectedValue)
            Dim Sucursal As String = If(IsNothing(Cbo_Sucursal.SelectedValue), "TODAS", Cbo_Sucursal.SelectedValue)

            Consultar(TipoDoc, Sucursal)
            DarFormato()
            Grd_Datos.Focus()
            Grd_Datos.Select()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Function ValidarConsultar() As String
        If Cbo_TipoDoc.SelectedIndex < 0 Then
            MensajeLocal("Debe seleccionar un Tipo de Documento", Globales.TipoMensaje.Advertencia)
            ' Only the first missing filter is reported; its list is dropped open and focused.
            Cbo_TipoDoc.DroppedDown = True
            Cbo_TipoDoc.Focus()
            Return "1"
        ElseIf Cbo_Sucursal.SelectedIndex < 0 Then
            MensajeLocal("Debe seleccionar una Sucursal", Globales.TipoMensaje.Advertencia)
            Cbo_Sucursal.DroppedDown = True
            Cbo_Sucursal.Focus()
            Return "1"
        End If

        Return "0"
    End Function
    Private Sub Consultar(ByVal TipoDoc As String, ByVal Sucursal As String)
        If Datos.Tables.Count > 0 Then
            Datos.Tables.Clear()
        End If

        ' If the result has no tables, the grid keeps its previous DataSource.
        Datos = Ws.GetListadoDocumentosPorIntegrar(TipoDoc, Sucursal)

        If Datos.Tables.Count > 0 Then
            Grd_Datos.DataSource = Datos.Tables(0)
        End If
    End Sub
    Private Sub DarFormato()
        ' Columns are found by name, so a result without any of them throws; Load and Btn_Aceptar
        ' catch this, Btn_Salir does not.
        Grd_Datos.Columns("Tipo").HeaderText = "Tipo Documento"
        Grd_Datos.Columns("NumDocInterno").HeaderText = "Num. Doc. Sistema"
        Grd_Datos.Columns("NumDoc").HeaderText = "Num. Documento"
        Grd_Datos.Columns("Fecha").HeaderText = "Fecha"
        Grd_Datos.Columns("CodCliente").HeaderText = "Cod.Cliente"
        Grd_Datos.Columns("Sucursal").HeaderText = "Sucursal"
        Grd_Datos.Columns("NomCaja").HeaderText = "Caja"
        Grd_Datos.Columns("LogErrorIntegrador").HeaderText = "Error"

        Grd_Datos.Columns("Fecha").DefaultCellStyle.Format = "d"
        '-----------------------------------------
        ' Ajuste especial para la columna "Error"
        '-----------------------------------------
        Grd_Datos.Columns("LogErrorIntegrador").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        Grd_Datos.Columns("LogErrorIntegrador").Width = 200

        ' The sum includes the 200 just set for Error. Example: grid 900 wide and visible columns
        ' 700 gives Fill, so Error takes the spare 200. Columns at 1000 keep Error at 200, and the
        ' grid scrolls.
        Dim AnchoColumnas As Integer = Grd_Datos.Columns.OfType(Of DataGridViewColumn)().Where(Function(Col) Col.Visible).Select(Function(Col) Col.Width).Sum
        If Grd_Datos.Width > AnchoColumnas Then
            Grd_Datos.Columns("LogErrorIntegrador").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Else
            Grd_Datos.Columns("LogErrorIntegrador").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Grd_Datos.Columns("LogErrorIntegrador").Width = 200
        End If
    End Sub
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        ' Tipo values other than Advertencia and Exito show nothing.
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                ' Warnings stay 10 seconds in red, successes 5 in green; Timer1_Tick hides the
                ' banner and stops the timer, so it fires once.
                Timer1.Interval = 10000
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

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Private Sub Frm_ListaDocumentosPorIntegrar_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Formatting errors during resize are ignored.
        Try
            If Loaded Then
                DarFormato()
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
