''' <summary>
''' Collects, for one line of a goods transfer, the storage locations the item is taken from and the
''' quantity at each, keeping them in the local DatosUbicaciones table shown in Grd_Ubicacion.
''' Btn_Agregar checks each entry against the stock shown and against the line's quantity on
''' Frm_TrasladoMercancia before adding a row, and Btn_Eliminar removes the selected row and
''' renumbers NroLineaUbic. On save in edit mode, the line's rows in the parent's UBICACIONES table
''' are replaced by the local ones. Otherwise the item line is first added through the parent's
''' ValidarArticuloAgregar and AgregarArticulo, and then its location rows are replaced the same
''' way. DatosUbicaciones must already hold the columns this form reads and writes, such as
''' CodUbicacion, Cantidad and NroLineaUbic.
''' </summary>
Public Class Frm_TrasladoMercanciaUbicaciones
    ''' <summary>
    ''' Number of the parent document line these locations belong to; if no LINE row has NroLinea
    ''' -1, the default makes the limit in Btn_Agregar zero, so every quantity is rejected.
    ''' </summary>
    Public NroLineaDoc As Integer = -1
    ''' <summary>
    ''' Unit-of-measure multiplier: the entered quantity times this factor is checked against the
    ''' stock and stored in CantidadXUndMed.
    ''' </summary>
    Public FactorUM As Integer = 1
    ''' <summary>
    ''' Selects the keystroke filter for the quantity box and the number of decimals shown when it
    ''' is reset.
    ''' </summary>
    Public PermiteDecimales As Boolean = False
    Public ModoEdicion As Boolean = False
    Public DatosUbicaciones As New DataTable
    Public Shared ContinuarAgregarArticulo As Boolean = False

    Private Sub Frm_TrasladoMercanciaUbicaciones_Load(sender As Object, e As EventArgs) Handles Me.Load
        FormatearGrid(Grd_Ubicacion)
        DarFormato()
        Txt_CodUbicacion.Focus()
        ' Computed on load so that rows passed in beforehand, as in edit mode, show their total
        ' straight away.
        Dim TotalUbicaciones As Decimal = (From data In DatosUbicaciones Select data.Field(Of Decimal)("Cantidad")).Sum
        Txt_CantidadTotal.Text = FormatNumber(TotalUbicaciones, ConfigPOS.Interfaces.NumDecimalesCantidad)
    End Sub

    Private Sub Frm_TrasladoMercanciaUbicaciones_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        Try

            If ModoEdicion Then 'Si estoy en modo edición
                ' si el detalle anteriormente registrado tiene varias ubicaciones primero debo eliminar las que estaban registradas
                Dim UbicacionLineaOld As DataRow() = Frm_TrasladoMercancia.DatosTraslados.Tables("UBICACIONES").Select(String.Format("CodArticulo = '{0}' And NroLineaDoc = {1}", Lbl_CodArticulo.Text, NroLineaDoc))

                If UbicacionLineaOld.Length > 0 Then
                    For Each DataS As DataRow In UbicacionLineaOld
                        Frm_TrasladoMercancia.DatosTraslados.Tables("UBICACIONES").Rows.Remove(DataS)
                    Next
                End If

                ' AcceptChanges commits the whole DataSet, so pending changes in other tables are
                ' committed too.
                Frm_TrasladoMercancia.DatosTraslados.AcceptChanges()

                'Luego agregó las de la grilla local
                For Each DataS As DataRow In DatosUbicaciones.Rows
                    ' ImportRow copies each local row into UBICACIONES; these rows still carry
                    ' NroLinea 0 from Btn_Agregar until the loop below renumbers them.
                    Frm_TrasladoMercancia.DatosTraslados.Tables("UBICACIONES").ImportRow(DataS)
                Next

                Frm_TrasladoMercancia.DatosTraslados.AcceptChanges()

                'Ahora actualizó los numeros de lineas 
                Dim IndexLineaUbic As Integer = 0
                ' Renumbers every row in UBICACIONES, across all items, as 1..n in table order, so
                ' NroLinea is a running index over the whole table.
                For Each DataS As DataRow In Frm_TrasladoMercancia.DatosTraslados.Tables("UBICACIONES").Rows
                    IndexLineaUbic += 1
                    DataS("NroLinea") = IndexLineaUbic
                Next

                Frm_TrasladoMercancia.DatosTraslados.AcceptChanges()
                Frm_TrasladoMercancia.TotalizarLineas()
            Else
                ' Pushes the location total into the parent's quantity box so that AgregarArticulo
                ' adds the line with that amount; CDec reads the formatted text, so "1,250.00"
                ' becomes 1250.
                Frm_TrasladoMercancia.Txt_Cantidad.Text = CDec(Txt_CantidadTotal.Text)

                ' Both parent calls return "0" on success and a message otherwise; a failed
                ' validation exits and leaves this form open.
                If Frm_TrasladoMercancia.ValidarArticuloAgregar = "0" Then
                    Dim Mensaje As String = ""
                    Mensaje = Frm_TrasladoMercancia.AgregarArticulo()
                    If Mensaje = "0" Then

                        ' First throws if no LINE row has this item and NroLineaDoc, which sends
                        ' control to the Catch and keeps the form open before any location rows
                        ' change.
                        Dim Linea As DataRow = Frm_TrasladoMercancia.DatosTraslados.Tables("LINE").Select(String.Format("CodArticulo = '{0}' And NroLinea = {1}", Lbl_CodArticulo.Text, NroLineaDoc)).First
                        ' Same replacement as in edit mode: the old location rows of this line are
                        ' removed before the local ones are imported.
                        Dim UbicacionLineaOld As DataRow() = Frm_TrasladoMercancia.DatosTraslados.Tables("UBICACIONES").Select(String.Format("CodArticulo = '{0}' And NroLineaDoc = {1}", Lbl_CodArticulo.Text, NroLineaDoc))

                        If UbicacionLineaOld.Length > 0 Then
                            For Each DataS As DataRow In UbicacionLineaOld
                                Frm_TrasladoMercancia.DatosTraslados.Tables("UBICACIONES").Rows.Remove(DataS)
                            Next
                        End If

                        Frm_TrasladoMercancia.DatosTraslados.AcceptChanges()

                        'Luego agregó las de la grilla local
                        For Each DataS As DataRow In DatosUbicaciones.Rows
                            Frm_TrasladoMercancia.DatosTraslados.Tables("UBICACIONES").ImportRow(DataS)
                        Next

                        'Ahora actualizó los numeros de lineas 
                        Dim IndexLineaUbic As Integer = 0
                        For Each DataS As DataRow In Frm_TrasladoMercancia.DatosTraslados.Tables("UBICACIONES").Rows
                            IndexLineaUbic += 1
                            DataS("NroLinea") = IndexLineaUbic
                        Next

                        Frm_TrasladoMercancia.DatosTraslados.AcceptChanges()

                    Else
                        ' The message is shown both in the banner and in a modal box, and the form
                        ' stays open so the user can correct the entry.
                        MensajeLocal(Mensaje, Globales.TipoMensaje.Advertencia)
                        MsgBox(Mensaje)
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
            End If


            ' Save sets this flag to True, while Cancel sets it to False.
            Frm_TrasladoMercancia.ContinuaAgregarSeriales = True
            Me.Close()
            Me.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Frm_TrasladoMercancia.ContinuaAgregarSeriales = False
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub DarFormato()
        ' The grid creates one column per table column; all of them are hidden except location and
        ' quantity, so NroLineaUbic stays available as a hidden cell for Btn_Eliminar.
        Grd_Ubicacion.DataSource = DatosUbicaciones

        For i As Integer = 0 To Grd_Ubicacion.ColumnCount - 1
            Grd_Ubicacion.Columns.Item(i).Visible = False
        Next

        Grd_Ubicacion.Columns("CodUbicacion").Visible = True
        Grd_Ubicacion.Columns("Cantidad").Visible = True

        Grd_Ubicacion.Columns("CodUbicacion").HeaderText = "Ubicación"
        Grd_Ubicacion.Columns("Cantidad").HeaderText = "Cantidad"

        Grd_Ubicacion.Columns("CodUbicacion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grd_Ubicacion.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' For example, with 2 decimals the format is "N2" and 1250.5 shows as 1,250.50.
        Grd_Ubicacion.Columns("Cantidad").DefaultCellStyle.Format = $"N{ConfigPOS.Interfaces.NumDecimalesCantidad}"

        Grd_Ubicacion.Columns("CodUbicacion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_Ubicacion.Columns("Cantidad").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub
    Private Sub Txt_Contidad_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Cantidad.KeyDown
        If PermiteDecimales Then
            SoloNum(sender, e)
        Else
            SoloNumEntero(sender, e)
        End If

        ' Enter adds the entry, so a location can be added by typing the code, then the quantity,
        ' then pressing Enter.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Agregar.PerformClick()
        End If
    End Sub
    Private Sub Btn_Agregar_Click(sender As Object, e As EventArgs) Handles Btn_Agregar.Click
        Try
            ' Blank or whitespace-only codes are rejected.
            If Len(Trim(Txt_CodUbicacion.Text)) = 0 Then
                MensajeLocal("Debe introducir una Ubicación", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' Codes are compared after trimming, so " A1" counts as a duplicate of "A1"; the
            ' inputs are cleared before the warning.
            If ComprobarUbicacionAgregado(Txt_CodUbicacion.Text) = True Then
                LimpiarControlesEntrada()
                MensajeLocal("La Ubicación ya se encuntra agregada", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            If Len(Trim(Txt_Cantidad.Text)) = 0 Then
                MensajeLocal("Debe introducir una cantidad", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' CDec throws on text that is not a number, and the Catch below then clears the
            ' inputs; the second test rejects negatives and values below 0.000001, such as
            ' 0.0000005.
            If CDec(Txt_Cantidad.Text) = 0 Or CDbl(CDec(Txt_Cantidad.Text)) < 0.000001 Then
                MensajeLocal("La cantidad a agregar debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' Stock is compared in base units: with a stock of 30, a quantity of 3 and FactorUM
            ' 12, 36 > 30 is rejected.
            If CDec(Txt_Existencia.Text) < CDec(Txt_Cantidad.Text) * FactorUM Then
                MensajeLocal("La cantidad a agregar es mayor a la existencia actual", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' The limit is the sum of Cantidad over the parent LINE rows with this NroLineaDoc; if
            ' there are none, the limit is zero.
            Dim Cantidad As Decimal = (From Data In Frm_TrasladoMercancia.DatosTraslados.Tables("LINE") Where Data.Field(Of Integer)("NroLinea") = NroLineaDoc Select Data.Field(Of Decimal)("Cantidad")).Sum

            Dim CantidadUbicacionesAsignadas As Decimal = (From Data In DatosUbicaciones Select Data.Field(Of Decimal)("Cantidad")).Sum

            ' With a line quantity of 10 and 6 already assigned, entering 5 gives 11 > 10 and is
            ' rejected.
            If CantidadUbicacionesAsignadas + CDec(Txt_Cantidad.Text) > Cantidad Then
                MensajeLocal("La cantidad supera a la cantidad a asignar", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            Dim NewRow As DataRow = DatosUbicaciones.NewRow
            NewRow("NumDoc") = Frm_TrasladoMercancia.Txt_NumDocumento.Text
            ' Placeholder that the save renumbering overwrites; NroLineaUbic = count + 1 stays
            ' unique because Btn_Eliminar renumbers after each removal.
            NewRow("NroLinea") = 0
            NewRow("NroLineaDoc") = NroLineaDoc
            NewRow("NroLineaUbic") = DatosUbicaciones.Rows.Count + 1
            NewRow("CodArticulo") = Lbl_CodArticulo.Text
            NewRow("CodUbicacion") = Txt_CodUbicacion.Text
            NewRow("Cantidad") = CDec(Txt_Cantidad.Text)
            NewRow("CantidadXUndMed") = CDec(Txt_Cantidad.Text) * FactorUM
            DatosUbicaciones.Rows.Add(NewRow)

            Dim TotalUbicaciones As Decimal = (From data In DatosUbicaciones Select data.Field(Of Decimal)("Cantidad")).Sum
            Txt_CantidadTotal.Text = FormatNumber(TotalUbicaciones, ConfigPOS.Interfaces.NumDecimalesCantidad)

            LimpiarControlesEntrada()

        Catch ex As Exception
            MsgBox(ex.Message)
            LimpiarControlesEntrada()
        End Try
    End Sub
    Private Sub LimpiarControlesEntrada()
        Txt_CodUbicacion.Text = ""
        ' Resets the quantity to "0", or to "0.00" when decimals are allowed.
        Txt_Cantidad.Text = FormatNumber(0, If(PermiteDecimales, 2, 0))
        Txt_CodUbicacion.Focus()
    End Sub
    Private Function ComprobarUbicacionAgregado(CodUbicacion As String) As Boolean
        Return (From Data In DatosUbicaciones Where Trim(Data.Field(Of String)("CodUbicacion")) = Trim(CodUbicacion)).Count > 0
    End Function
    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click

        Try
            If Grd_Ubicacion.Rows.Count > 0 Then

                Dim Fila As DataGridViewRow
                Try
                    ' Falls back to the first row only if reading CurrentRow throws.
                    Fila = Grd_Ubicacion.CurrentRow
                Catch ex As Exception
                    Fila = Grd_Ubicacion.Rows(0)
                End Try

                ' The row is found through the hidden NroLineaUbic cell, which relies on that
                ' column being unique.
                Dim LineaUbic As DataRow = DatosUbicaciones.Select(String.Format("NroLineaUbic='{0}'", Fila.Cells("NroLineaUbic").Value)).First
                DatosUbicaciones.Rows.Remove(LineaUbic)
                DatosUbicaciones.GetChanges()

                ' Closes the gaps left by the removal: deleting 2 from 1,2,3 leaves 1,3, which are
                ' renumbered to 1,2.
                Dim IndexLineaUbic As Integer = 0
                For Each DataS As DataRow In DatosUbicaciones.Rows
                    IndexLineaUbic += 1
                    DataS("NroLineaUbic") = IndexLineaUbic
                Next

                DatosUbicaciones.GetChanges()
                Dim TotalUbicaciones As Decimal = (From data In DatosUbicaciones Select data.Field(Of Decimal)("Cantidad")).Sum
                Txt_CantidadTotal.Text = FormatNumber(TotalUbicaciones, ConfigPOS.Interfaces.NumDecimalesCantidad)
            Else
                MensajeLocal("No se encuentra ningun registro para eliminar", Globales.TipoMensaje.Advertencia)
            End If
            ' Runs on both branches and commits the removal and renumbering to the local table.
            DatosUbicaciones.AcceptChanges()

            Txt_CodUbicacion.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The banner shown by MensajeLocal is hidden once, on the first tick.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
    ''' <summary>
    ''' Advertencia shows a red banner for 10 seconds and Exito a green one for 5 seconds; any other
    ''' Tipo leaves the banner unchanged.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = System.Drawing.Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = System.Drawing.Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = System.Drawing.Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = System.Drawing.Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub
    Private Sub Btn_Buscar_Click(sender As Object, e As EventArgs) Handles Btn_Buscar.Click
        Dim Buscador As New Frm_Busqueda
        Buscador.StartPosition = FormStartPosition.CenterScreen
        ' Caso selects the search the dialog runs; the dialog is modal and TopMost, so it stays
        ' above this form.
        Buscador.Caso = "BUSQUEDA_UBICACION_TRASLADO_MERCANCIA"
        Buscador.Text = "Buscar Ubicaciones"
        Buscador.Lbl_Buscar.Text = "Ubicación"
        Buscador.TopMost = True
        Buscador.Txt_Filtro.Focus()
        Buscador.ShowDialog()
    End Sub
End Class
