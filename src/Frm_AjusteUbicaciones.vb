' Lets the user split the quantity of one inventory adjustment line across storage locations,
' collecting them as rows in DatosUbicaciones before copying them into the UBICACIONES table of
' Frm_AjusteInventario.DatosAjuste. The caller sets the public fields before showing the form, and
' Load binds the grid to DatosUbicaciones. Btn_Agregar_Click validates each entry against the
' line's quantity and, for "SPI", the stock on hand. Btn_Guardar_Click either replaces the line's
' existing location rows (edit mode) or first has the parent form add the article. It then
' renumbers the rows and sets Frm_AjusteInventario.ContinuaAgregarSeriales, which
' Btn_Cancelar_Click sets to False instead.
Imports System.Data.SqlClient
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D

Imports NORVALOR_ComponentesVisuales
Imports System.Math

Public Class Frm_AjusteUbicaciones

    ''' <summary>
    ''' Number of the LINE row whose quantity is being distributed; it filters LINE and UBICACIONES
    ''' and is stamped on every new location row.
    ''' </summary>
    Public NroLineaDoc As Integer = -1
    ''' <summary>
    ''' Units per entered unit: a quantity of 3 with factor 12 is stored as CantidadXUndMed 36 and
    ''' checked as 36 against the existence.
    ''' </summary>
    Public FactorUM As Integer = 1
    ''' <summary>
    ''' Picks the key filter for Txt_Cantidad and how many decimals the reset quantity shows (2 or
    ''' 0).
    ''' </summary>
    Public PermiteDecimales As Boolean = False
    Public ModoEdicion As Boolean = False
    ''' <summary>
    ''' Only "SPI" shows the existence box, enforces the stock check when adding and searches with
    ''' the negative-adjustment case.
    ''' </summary>
    Public TipoAjuste As String = ""
    ''' <summary>
    ''' Must already hold the columns NumDoc, NroLinea, NroLineaDoc, NroLineaUbic, CodArticulo,
    ''' CodUbicacion, Cantidad and CantidadXUndMed. Cantidad must never be null, because every sum
    ''' reads it with Field(Of Decimal).
    ''' </summary>
    Public DatosUbicaciones As New DataTable
    Public Shared ContinuarAgregarArticulo As Boolean = False

    Private Sub Frm_AjusteUbicaciones_Load(sender As Object, e As EventArgs) Handles Me.Load
        FormatearGrid(Grd_Ubicacion)
        DarFormato()

        ' Hidden unless "SPI", matching the existence check in Btn_Agregar_Click, which only runs
        ' for that type.
        If TipoAjuste <> "SPI" Then
            Label6.Visible = False
            Txt_Existencia.Visible = False
        End If

        Txt_CodUbicacion.Focus()

        ' Rows passed in by the caller are totalled at once; an empty table gives 0.
        Dim CantidadTotal As Decimal = DatosUbicaciones.AsEnumerable().Sum(Function(p) p.Field(Of Decimal)("Cantidad"))
        Txt_CantidadTotal.Text = FormatNumber(CantidadTotal, ConfigPOS.Interfaces.NumDecimalesCantidad)

    End Sub

    Private Sub Frm_AjusteUbicaciones_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        Try

            If ModoEdicion Then

                ' Select returns an array, so the rows can be removed from the table while looping
                ' over it without disturbing the loop.
                Dim LineasUbicaciones = Frm_AjusteInventario.DatosAjuste.Tables("UBICACIONES").Select($"CodArticulo = '{Lbl_CodArticulo.Text}' And NroLineaDoc = {NroLineaDoc}")

                If LineasUbicaciones.Length > 0 Then
                    For Each Linea As DataRow In LineasUbicaciones
                        Frm_AjusteInventario.DatosAjuste.Tables("UBICACIONES").Rows.Remove(Linea)
                    Next
                End If

                ' Commits the removals across the whole DataSet before the new rows are copied in.
                Frm_AjusteInventario.DatosAjuste.AcceptChanges()

                For Each Linea As DataRow In DatosUbicaciones.Rows
                    ' ImportRow copies the row, because a DataRow from DatosUbicaciones cannot be
                    ' added to another table directly.
                    Frm_AjusteInventario.DatosAjuste.Tables("UBICACIONES").ImportRow(Linea)
                Next

                Frm_AjusteInventario.DatosAjuste.AcceptChanges()

                ' Renumbers NroLinea 1..n over every UBICACIONES row, of all articles, replacing
                ' the 0 each row got when it was added; three rows become 1, 2 and 3.
                Dim NroLineaActual As Integer = 0
                For Each Linea As DataRow In Frm_AjusteInventario.DatosAjuste.Tables("UBICACIONES").Rows

                    NroLineaActual += 1
                    Linea.Item("NroLinea") = NroLineaActual

                Next

                Frm_AjusteInventario.DatosAjuste.AcceptChanges()
                Frm_AjusteInventario.TotalizarLineas()


        Else

            ' Hands the distributed total to the parent form so AgregarArticulo uses it. A
            ' non-numeric total makes CDec throw, and the Catch shows the message.
            Frm_AjusteInventario.Txt_Cantidad.Text = CDec(Txt_CantidadTotal.Text)

            ' Only the result "0" continues; any other result exits and leaves this form open
            ' without a message.
            Select Case Frm_AjusteInventario.ValidarArticuloAgregar()

                Case "0"

                    Dim NumLineaDoc As String = ""

                    ' A result of "0" goes on to copy the locations; any other text is shown as a
                    ' warning and in a message box.
                    NumLineaDoc = Frm_AjusteInventario.AgregarArticulo()

                    Select Case NumLineaDoc

                        Case "0"

                            Dim Registro = Frm_AjusteInventario.DatosAjuste.Tables("LINE").Select($"CodArticulo = '{Lbl_CodArticulo.Text}' And NroLinea = {NroLineaDoc}").First

                            ' Filters by this form's NroLineaDoc field, the same key stamped on
                            ' each row in DatosUbicaciones.
                            Dim LineasUbicaciones = Frm_AjusteInventario.DatosAjuste.Tables("UBICACIONES").Select($"CodArticulo = '{Lbl_CodArticulo.Text}' And NroLineaDoc = {NroLineaDoc}")

                            If LineasUbicaciones.Length > 0 Then
                                For Each Linea As DataRow In LineasUbicaciones
                                    Frm_AjusteInventario.DatosAjuste.Tables("UBICACIONES").Rows.Remove(Linea)
                                Next
                            End If

                            Frm_AjusteInventario.DatosAjuste.AcceptChanges()

                            For Each Linea As DataRow In DatosUbicaciones.Rows
                                Frm_AjusteInventario.DatosAjuste.Tables("UBICACIONES").ImportRow(Linea)
                            Next

                            Dim NroLineaActual As Integer = 0
                            For Each Linea As DataRow In Frm_AjusteInventario.DatosAjuste.Tables("UBICACIONES").Rows

                                NroLineaActual += 1
                                Linea.Item("NroLinea") = NroLineaActual

                            Next

                            Frm_AjusteInventario.DatosAjuste.AcceptChanges()


                        Case Else

                            MensajeLocal(NumLineaDoc, Globales.TipoMensaje.Advertencia)
                            MsgBox(NumLineaDoc)
                            Exit Sub

                    End Select

                Case Else

                    Exit Sub

            End Select
        End If
        ' Reached only after a successful save, so the parent form continues its flow.
        Frm_AjusteInventario.ContinuaAgregarSeriales = True
        Me.Close()
        Me.Dispose()
    Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        ' Tells the parent form not to continue, because the distribution was abandoned.
        Frm_AjusteInventario.ContinuaAgregarSeriales = False
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Binds the grid, hides every column and then shows only location and quantity. Any of the
    ''' named columns missing from DatosUbicaciones throws here.
    ''' </summary>
    Private Sub DarFormato()

        Grd_Ubicacion.DataSource = DatosUbicaciones

        For Col = 0 To Grd_Ubicacion.ColumnCount - 1
            Grd_Ubicacion.Columns(Col).Visible = False
        Next

        Grd_Ubicacion.Columns.Item("CodUbicacion").Visible = True
        Grd_Ubicacion.Columns.Item("Cantidad").Visible = True

        Grd_Ubicacion.Columns.Item("CodUbicacion").HeaderText = "Ubicación"
        Grd_Ubicacion.Columns.Item("Cantidad").HeaderText = "Cantidad"

        Grd_Ubicacion.Columns.Item("CodUbicacion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grd_Ubicacion.Columns.Item("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


        ' With NumDecimalesCantidad = 3 the format is "N3", so 1234.5 shows as 1,234.500.
        Grd_Ubicacion.Columns.Item("Cantidad").DefaultCellStyle.Format = $"N{ConfigPOS.Interfaces.NumDecimalesCantidad}"

        Grd_Ubicacion.Columns.Item("CodUbicacion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_Ubicacion.Columns.Item("Cantidad").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

    End Sub

    ''' <summary>
    ''' Applies the decimal or integer key filter, then lets Enter add the entry; Handled stops the
    ''' key from being processed further.
    ''' </summary>
    Private Sub Txt_Contidad_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Cantidad.KeyDown

        If PermiteDecimales Then
            SoloNum(sender, e)
        Else
            SoloNumEntero(sender, e)
        End If

        If e.KeyCode = Keys.Enter Then

            e.Handled = True

            Btn_Agregar.PerformClick()

        End If

    End Sub

    ''' <summary>
    ''' Checks run in order: location present, location not yet listed, quantity present and
    ''' positive, stock (SPI only), then the remaining line quantity; any failure exits without
    ''' adding.
    ''' </summary>
    Private Sub Btn_Agregar_Click(sender As Object, e As EventArgs) Handles Btn_Agregar.Click
        Try

            If Len(Trim(Txt_CodUbicacion.Text)) = 0 Then

                MensajeLocal("Debe introducir una Ubicación", Globales.TipoMensaje.Advertencia)
                Exit Sub

            Else

                ' A repeated location clears both inputs, so the user has to retype the location
                ' as well as the quantity.
                If ComprobarUbicacionAgregado(Txt_CodUbicacion.Text) Then

                    LimpiarControlesEntrada()
                    MensajeLocal("La Ubicación ya se encuntra agregada", Globales.TipoMensaje.Advertencia)
                    Exit Sub

                End If

            End If

            If Len(Trim(Txt_Cantidad.Text)) = 0 Then

                MensajeLocal("Debe introducir una cantidad", Globales.TipoMensaje.Advertencia)
                Exit Sub

            Else

                ' Anything below 0.000001 is rejected, which covers zero and negatives;
                ' non-numeric text makes CDec throw, and the Catch clears the inputs.
                If CDec(Txt_Cantidad.Text) = 0 Or CDec(Txt_Cantidad.Text) < 0.000001 Then

                    MensajeLocal("La cantidad a agregar debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                Else
                    If TipoAjuste = "SPI" Then
                        ' The existence is compared in base units: with existence 30, entering 3
                        ' at factor 12 gives 36, which is rejected.
                        If CDec(Txt_Existencia.Text) < CDec(Txt_Cantidad.Text) * FactorUM Then

                            MensajeLocal("La cantidad a agregar es mayor a la existencia actual", Globales.TipoMensaje.Advertencia)
                            Exit Sub

                        End If
                    End If


                End If

            End If

            ' Sums the LINE rows with this line number; if none match the sum is 0, and every
            ' addition is rejected. With a line of 10 and 6 already assigned, adding 5 fails (11 >
            ' 10) and adding 4 passes.
            Dim CantidadLinea As Decimal = Frm_AjusteInventario.DatosAjuste.Tables("LINE").AsEnumerable().Where(Function(p) p.Field(Of Integer)("NroLinea") = NroLineaDoc).Sum(Function(p) p.Field(Of Decimal)("Cantidad"))
            Dim CantidadUbicacion As Decimal = DatosUbicaciones.AsEnumerable().Sum(Function(p) p.Field(Of Decimal)("Cantidad"))

            If (CantidadUbicacion + CDec(Txt_Cantidad.Text)) > CantidadLinea Then

                MensajeLocal("La cantidad supera a la cantidad a asignar", Globales.TipoMensaje.Advertencia)
                Exit Sub

            End If

            Dim NewRow As DataRow = DatosUbicaciones.NewRow()
            NewRow("NumDoc") = Frm_AjusteInventario.Txt_NumDocumento.Text
            NewRow("NroLinea") = 0
            NewRow("NroLineaDoc") = NroLineaDoc
            ' Count + 1 stays unique because Btn_Eliminar_Click renumbers the remaining rows 1..n
            ' after each removal.
            NewRow("NroLineaUbic") = DatosUbicaciones.Rows.Count + 1
            NewRow("CodArticulo") = Lbl_CodArticulo.Text
            NewRow("CodUbicacion") = Txt_CodUbicacion.Text
            NewRow("Cantidad") = CDec(Txt_Cantidad.Text)
            NewRow("CantidadXUndMed") = CDec(Txt_Cantidad.Text) * FactorUM
            DatosUbicaciones.Rows.Add(NewRow)

            Dim CantUbicacion As Decimal = DatosUbicaciones.AsEnumerable().Sum(Function(p) p.Field(Of Decimal)("Cantidad"))
            Txt_CantidadTotal.Text = FormatNumber(CantUbicacion, ConfigPOS.Interfaces.NumDecimalesCantidad)

            LimpiarControlesEntrada()

        Catch ex As Exception

            MsgBox(ex.Message)
            LimpiarControlesEntrada()

        End Try

    End Sub

    Private Sub LimpiarControlesEntrada()

        Txt_CodUbicacion.Text = ""
        ' Resets to "0.00" or "0" depending on PermiteDecimales, and returns focus to the location
        ' box for the next entry.
        Txt_Cantidad.Text = FormatNumber(0, If(PermiteDecimales = True, 2, 0))
        Txt_CodUbicacion.Focus()

    End Sub

    Private Function ComprobarUbicacionAgregado(ByVal CodUbicacion As String) As Boolean

        ' Both sides are trimmed, so " A1 " counts as a duplicate of "A1".
        Dim Filas = DatosUbicaciones.AsEnumerable().Where(Function(p) Trim(p.Field(Of String)("CodUbicacion")) = Trim(CodUbicacion)).Count

        Return If(Filas > 0, True, False)

    End Function

    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Try

            If Grd_Ubicacion.Rows.Count > 0 Then

                Dim RowCurrent As DataGridViewRow

                Try

                    ' Falls back to the first grid row when there is no current row.
                    RowCurrent = If(Grd_Ubicacion.CurrentRow, Grd_Ubicacion.Rows(0))

                Catch ex As Exception

                    RowCurrent = Grd_Ubicacion.Rows(0)

                End Try

                ' The grid row is matched to its DataRow through NroLineaUbic; First throws if no
                ' row matches, and the outer Catch reports it.
                Dim Row As DataRow = DatosUbicaciones.Select($"NroLineaUbic='{RowCurrent.Cells("NroLineaUbic").Value}'").First

                DatosUbicaciones.Rows.Remove(Row)
                DatosUbicaciones.GetChanges()

                Dim NuLineaUbic As Integer = 0

                ' Renumbers NroLineaUbic 1..n, so removing row 2 of 3 turns the old row 3 into row
                ' 2.
                For Each Linea As DataRow In DatosUbicaciones.Rows
                    NuLineaUbic += 1
                    Linea.Item("NroLineaUbic") = NuLineaUbic
                Next

                DatosUbicaciones.GetChanges()
                Dim CantUbicacion As Decimal = DatosUbicaciones.AsEnumerable().Sum(Function(p) p.Field(Of Decimal)("Cantidad"))
                Txt_CantidadTotal.Text = FormatNumber(CantUbicacion, ConfigPOS.Interfaces.NumDecimalesCantidad)

            Else

                MensajeLocal("No se encuentra ningun registro para eliminar", Globales.TipoMensaje.Advertencia)

            End If

            ' Runs on both branches, committing the removal and renumbering in DatosUbicaciones.
            DatosUbicaciones.AcceptChanges()

            Txt_CodUbicacion.Focus()

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Fires once after the interval set in MensajeLocal and hides the message panel.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' A warning shows red for 10 seconds and a success shows green for 5 seconds; any other Tipo
    ''' changes nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)

        Select Case Tipo

            Case Globales.TipoMensaje.Advertencia

                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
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

    Private Sub Btn_Buscar_Click(sender As Object, e As EventArgs) Handles Btn_Buscar.Click

        Dim Buscar = New Frm_Busqueda

        Buscar.StartPosition = FormStartPosition.CenterScreen

        ' The search case follows the adjustment type, "SPI" using the negative-adjustment
        ' location search.
        If TipoAjuste = "SPI" Then
            Buscar.Caso = "BUSQUEDA_UBICACION_AJUSTE_MERCANCIA_NEGATIVO"
        Else
            Buscar.Caso = "BUSQUEDA_UBICACION_AJUSTE_MERCANCIA_POSITIVO"
        End If

        Buscar.Text = "Buscar Ubicaciones"
        Buscar.Lbl_Buscar.Text = "Ubicación"

        Buscar.TopMost = True
        Buscar.Txt_Filtro.Focus()
        Buscar.ShowDialog()

    End Sub


End Class
