' Handles the final save of an inventory adjustment and the lists that support it.
' Btn_Guardar_Click asks for confirmation and passes DatosAjuste through LimpiarNulosDataSet. It
' then calls ValidacionesGuardar(False) and, only when that returns "0", calls Guardar, offers
' printing and resets the form. ValidacionesGuardar reads the shared DatosAjuste tables LINE,
' SERIAL, LOTES and UBICACIONES, and the Ws service for live stock, serial, IMEI, lot and location
' data. The selected value of Cbo_TipoDoc ("EMI" or "SPI") decides which checks apply.
' LlenarMotivos filters the reason list by that same value, and Correlativos fetches the next
' document number into Correlativo.
Partial Public Class Frm_AjusteInventario
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maps the selected document type to a one-letter filter: "EMI" gives "E" and "SPI" gives "S".
    ''' No selection, or any other value, leaves the empty initial value, which is passed to
    ''' Ws.GetMotivosAjuste unchanged.
    ''' </summary>
    Private Sub LlenarMotivos()
        Dim Ds_Datos As New DataSet
        Dim Tipo As String = ""

        If Cbo_TipoDoc.SelectedIndex <> -1 Then
            If Cbo_TipoDoc.SelectedValue = "EMI" Then
                Tipo = "E"
            ElseIf Cbo_TipoDoc.SelectedValue = "SPI" Then
                Tipo = "S"
            End If
        End If

        Ds_Datos = Ws.GetMotivosAjuste(Tipo)
        ' The first returned table must contain DescripcionMotivo and CodMotivo columns. A missing
        ' column makes the Columns lookup return Nothing, and reading ColumnName then throws.
        Me.Cbo_MotivosAj.DataSource = Ds_Datos.Tables(0)
        Cbo_MotivosAj.DisplayMember = Trim(Ds_Datos.Tables(0).Columns("DescripcionMotivo").ColumnName)   'MuestraCampo
        Cbo_MotivosAj.ValueMember = Trim(Ds_Datos.Tables(0).Columns("CodMotivo").ColumnName)   'ValorCampo
        Cbo_MotivosAj.DropDownStyle = ComboBoxStyle.DropDownList
        ' Starts with no reason selected, so the user must pick one. A final save is rejected by
        ' ValidacionesGuardar while SelectedIndex is still -1.
        Cbo_MotivosAj.SelectedIndex = -1
    End Sub
    ''' <summary>
    ''' Stores the next adjustment number in the form-level Correlativo and blanks the number box.
    ''' Txt_NumDocumento is filled again only after Guardar succeeds.
    ''' </summary>
    Private Sub Correlativos()
        Correlativo = Ws.GetNextAjusteInventarioNumber()
        Txt_NumDocumento.Text = ""
    End Sub

    ''' <summary>
    ''' Wired to both the toolbar button and the menu item, so either one runs the same confirm,
    ''' validate, save, print and reset sequence.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click, MenuItemGuardar.Click
        Dim Ans As New DialogResult
        Ans = MessageBox.Show("El documento no podra ser modificado,¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If Ans = Windows.Forms.DialogResult.No Then Exit Sub

        Dim Auxiliar As String
        ' DatosAjuste goes through LimpiarNulosDataSet before any validation reads its rows,
        ' because the checks below compare row fields directly with numbers and Booleans.
        LimpiarNulosDataSet(DatosAjuste)
        If ValidacionesGuardar(False) = "0" Then
            ' A return of "-1" from Guardar is treated as failure and leaves the form untouched.
            ' Any other value is shown as the document number before the print prompt.
            Auxiliar = Guardar(False)
            If Auxiliar <> "-1" Then
                Txt_NumDocumento.Text = Auxiliar
                Dim Ans1 As New DialogResult
                Ans1 = MessageBox.Show("Operación exitosa ¿Desea imprimir el documento?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If Ans1 = Windows.Forms.DialogResult.Yes Then
                    Imprimir()
                End If
                ' Reached only after a successful save, whether or not printing was chosen. A
                ' validation or save failure keeps the user's data on screen.
                LimpiarControles()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns "0" when every check passes. Otherwise it returns "1" at the first failing check,
    ''' after showing a warning and, where there is one, focusing the offending control. With
    ''' Preliminar True only the type, warehouse, grid and LINE-count checks run. Any exception is
    ''' reported and also yields "1".
    ''' </summary>
    Private Function ValidacionesGuardar(Preliminar As Boolean) As String
        Try
            If Trim(Cbo_TipoDoc.Text).Length = 0 Then
                MensajeLocal("Debe seleccionar un Tipo de Ajuste", Globales.TipoMensaje.Advertencia)
                Cbo_TipoDoc.Focus()
                ValidacionesGuardar = "1"
                Exit Function
            End If
            If Trim(Txt_CodAlmacen.Text).Length = 0 Then
                MensajeLocal("Debe seleccionar un Almacen", Globales.TipoMensaje.Advertencia)
                Txt_CodAlmacen.Focus()
                ValidacionesGuardar = "1"
                Exit Function
            End If

            ' The adjustment reason is demanded only for a final save; a preliminary validation
            ' accepts a blank reason.
            If Not Preliminar Then
                If Cbo_MotivosAj.SelectedIndex = -1 Then
                    MensajeLocal("Debe seleccionar un Motivo de Ajuste", Globales.TipoMensaje.Advertencia)
                    Cbo_MotivosAj.DroppedDown = True
                    Cbo_MotivosAj.Focus()
                    ValidacionesGuardar = "1"
                    Exit Function
                End If
            End If

            ' The visible grid and the LINE table are checked separately, so an empty grid fails
            ' here even if LINE has rows, and vice versa below.
            If Grd_Articulos.Rows.Count = 0 Then
                MensajeLocal("Debe agregar un articulo", Globales.TipoMensaje.Advertencia)
                Txt_CodArticulo.Focus()
                ValidacionesGuardar = "1"
                Exit Function
            End If
            ' At least one table must exist before LINE is read by name on the next check.
            If Not DatosAjuste.Tables.Count >= 1 Then
                MensajeLocal("Los datos para el Ajuste de inventario estan incompletos, por favor verifique", Globales.TipoMensaje.Advertencia)
                ValidacionesGuardar = "1"
                Exit Function
            End If
            If DatosAjuste.Tables("LINE").Rows.Count = 0 Then
                MensajeLocal("No tiene ningun articulo agregado a el Ajuste de inventario, por favor verifique", Globales.TipoMensaje.Advertencia)
                ValidacionesGuardar = "1"
                Exit Function
            End If

            ' Final checks run in two passes: first every line quantity, then the detailed
            ' per-line stock, serial, lot and location rules.
            If Preliminar = False Then
                Dim Salir As Boolean = False
                ' Stops at the first line whose Cantidad is zero or negative. For example,
                ' quantities 5, 0, -2 stop at the second line with the "no quantity" message. The
                ' third line is never reported.
                For Each filax As DataRow In DatosAjuste.Tables("LINE").Rows
                    If filax("Cantidad") = 0 Then
                        MensajeLocal(String.Format("No ha indicado la cantidad en el Articulo:{0}, Nro.Linea:{1}", filax("CodArticulo"), filax("NroLinea")), Globales.TipoMensaje.Advertencia)
                        Salir = "1"
                        Exit For
                    ElseIf filax("Cantidad") < 0 Then
                        MensajeLocal(String.Format("La cantidad no puede ser negativa en el Articulo:{0}, Nro.Linea:{1}", filax("CodArticulo"), filax("NroLinea")), Globales.TipoMensaje.Advertencia)
                        Salir = "1"
                        Exit For
                    Else
                        Salir = "0"
                    End If
                Next
                If Salir = "1" Then
                    ValidacionesGuardar = "1"
                    Exit Function
                End If

                ' For each line the order is fixed: SPI stock, serial/IMEI count, serial
                ' availability, IMEI availability, lot totals and stock, then location totals and
                ' stock. The first failure ends the whole validation.
                For Each fila1 As DataRow In DatosAjuste.Tables("LINE").Rows

                    ' For SPI the row's Existencia is overwritten with the service's current
                    ' value, which changes DatosAjuste itself. If the service returns no rows, the
                    ' row keeps whatever Existencia it already had.
                    If Cbo_TipoDoc.SelectedValue = "SPI" Then
                        Dim DS_1Art As New DataSet
                        DS_1Art = Ws.GetArticuloExistenciaPorAlmacen(fila1("CodArticulo"), fila1("CodAlmacen"))
                        If DS_1Art.Tables.Count > 0 Then
                            If DS_1Art.Tables(0).Rows.Count > 0 Then
                                fila1("Existencia") = DS_1Art.Tables(0).Rows(0)("Existencia")
                            End If
                        End If
                        ' Rejects when stock minus the line's CantidadXUndMed goes below zero. For
                        ' example, Existencia 10 with CantidadXUndMed 12 gives -2 and fails, while
                        ' 10 and 10 gives 0 and passes.
                        If fila1("Existencia") - fila1("CantidadXUndMed") < 0 Then
                            MensajeLocal(String.Format("El inventario recae en negativo para el articulo:{0}, Nro.Linea:{1}", fila1("CodArticulo"), fila1("NroLinea")), Globales.TipoMensaje.Advertencia)
                            ValidacionesGuardar = "1"
                            Exit Function
                        End If
                    End If

                    ' Serial and IMEI numbers both live in the SERIAL table, linked by NroLineaDoc
                    ' = NroLinea. The count must equal Cantidad exactly; for example, Cantidad 3
                    ' with two rows fails, and so does Cantidad 3 with four.
                    If fila1("Serializado") = True Or fila1("IMEI") = True Then
                        If DatosAjuste.Tables("SERIAL").AsEnumerable.Where(Function(x As DataRow) x IsNot Nothing AndAlso x.Field(Of Int32)("NroLineaDoc") = fila1("NroLinea")).Count <> fila1("Cantidad") Then
                            MensajeLocal(String.Format("No se han cargado los seriales para el articulo:{0}, Nro.Linea:{1}", fila1("CodArticulo"), fila1("NroLinea")), Globales.TipoMensaje.Advertencia)
                            ValidacionesGuardar = "1"
                            Exit Function
                        End If


                        If fila1("Serializado") Then
                            Dim Salir2 As Boolean = False


                            For Each fila2 As DataRow In DatosAjuste.Tables("SERIAL").Select(String.Format("NroLineaDoc = {0}", fila1("NroLinea")))
                                Dim ds_disp As New DataSet
                                ds_disp.Reset()
                                ds_disp = Ws.GetDisponiblidaSerial_Articulo(fila2("CodArticulo"), fila2("Serial"))
                                If ds_disp.Tables.Count > 0 Then
                                    If ds_disp.Tables(0).Rows.Count > 0 Then
                                        ' The Disponible filter flips with the type. For EMI, a
                                        ' serial the service already reports as available is
                                        ' rejected. For any other type, a serial reported as not
                                        ' available is rejected. The message uses the article and
                                        ' warehouse of the first matching row.
                                        Dim DR As DataRow() = ds_disp.Tables(0).Select(String.Format("Disponible ={0}", If(Cbo_TipoDoc.SelectedValue = "EMI", True, False)))
                                        If DR.Length > 0 Then
                                            Salir2 = True
                                            If Cbo_TipoDoc.SelectedValue = "EMI" Then
                                                MensajeLocal(String.Format("El Serial ya le pertenece al Artículo:{0}, en el Almacen:{1} en la base de datos", DR.First.Item("CodArticulo"), DR.First.Item("Almacen")), Globales.TipoMensaje.Advertencia)
                                                Exit For
                                            Else
                                                MensajeLocal(String.Format("El Serial:{0} del Artículo:{1}, en el Almacen:{2} no se encuentra disponible", fila2("Serial"), DR.First.Item("CodArticulo"), DR.First.Item("Almacen")), Globales.TipoMensaje.Advertencia)
                                                Exit For
                                            End If
                                        End If
                                    End If
                                End If


                                ' Second check for the same serial: whether it already appears in
                                ' a preliminary adjustment. It fails only when that NumDoc differs
                                ' from the number in Txt_NumDocumento, comparing both trimmed.
                                Dim ds_Serial As DataSet = Ws.GetVerificacionSerial_Articulo_AjusteInventarioPreliminar(fila2("CodArticulo"), fila2("Serial"))
                                If ds_Serial.Tables.Count > 0 Then
                                    If ds_Serial.Tables(0).Rows.Count > 0 Then
                                        If Trim(ds_Serial.Tables(0).Rows(0)("NumDoc")) <> Trim(Txt_NumDocumento.Text) Then
                                            Salir2 = True
                                            MensajeLocal("El serial ya está ingresado en el Ajuste de Inventario preliminar: " & ds_Serial.Tables(0).Rows(0)("NumDoc"), Globales.TipoMensaje.Advertencia)
                                            Exit For
                                        End If
                                    End If
                                End If
                            Next
                            ' Salir2 records that either check failed inside the loop; Exit For
                            ' only leaves the loop, so this turns the failure into the "1" result.
                            If Salir2 Then
                                ValidacionesGuardar = "1"
                                Exit Function
                            End If
                        End If
                        ' Mirrors the serial branch using the IMEI column and the IMEI service
                        ' methods. A line flagged both Serializado and IMEI runs both loops over
                        ' the same SERIAL rows.
                        If fila1("IMEI") Then

                            Dim Salir2 As Boolean = False
                            For Each fila2 As DataRow In DatosAjuste.Tables("SERIAL").Select(String.Format("NroLineaDoc = {0}", fila1("NroLinea")))
                                Dim ds_disp As New DataSet
                                ds_disp.Reset()
                                ds_disp = Ws.GetDisponiblidaIMEI_Articulo(fila2("CodArticulo"), fila2("IMEI"))
                                If ds_disp.Tables.Count > 0 Then
                                    If ds_disp.Tables(0).Rows.Count > 0 Then
                                        Dim DR As DataRow() = ds_disp.Tables(0).Select(String.Format("Disponible ={0}", If(Cbo_TipoDoc.SelectedValue = "EMI", True, False)))
                                        If DR.Length > 0 Then
                                            Salir2 = True
                                            If Cbo_TipoDoc.SelectedValue = "EMI" Then
                                                MensajeLocal(String.Format("El IMEI ya le pertenece al Artículo:{0}, en el Almacen:{1} en la base de datos", DR.First.Item("CodArticulo"), DR.First.Item("Almacen")), Globales.TipoMensaje.Advertencia)
                                                Exit For
                                            Else
                                                MensajeLocal(String.Format("El IMEI:{0} del Artículo:{1}, en el Almacen:{2} no se encuentra disponible", fila2("IMEI"), DR.First.Item("CodArticulo"), DR.First.Item("Almacen")), Globales.TipoMensaje.Advertencia)
                                                Exit For
                                            End If
                                        End If
                                    End If
                                End If

                                Dim ds_Serial As DataSet = Ws.GetVerificacionIMEI_Articulo_AjusteInventarioPreliminar(fila2("CodArticulo"), fila2("IMEI"))
                                If ds_Serial.Tables.Count > 0 Then
                                    If ds_Serial.Tables(0).Rows.Count > 0 Then
                                        If Trim(ds_Serial.Tables(0).Rows(0)("NumDoc")) <> Trim(Txt_NumDocumento.Text) Then
                                            MensajeLocal("El IMEI ya está ingresado en el Ajuste de Inventario preliminar: " & ds_Serial.Tables(0).Rows(0)("NumDoc"), Globales.TipoMensaje.Advertencia)
                                            Salir2 = True
                                            Exit For
                                        End If
                                    End If
                                End If
                            Next
                            If Salir2 Then
                                ValidacionesGuardar = "1"
                                Exit Function
                            End If
                        End If
                    End If

                    ' Lot lines require the LOTES quantities for this NroLinea to add up exactly
                    ' to the line's Cantidad. For example, Cantidad 10 with lots of 4 and 6
                    ' passes; 4 and 5 fails. Field(Of Int32) and Field(Of Decimal) throw on other
                    ' column types, which lands in the Catch below.
                    If fila1("ArtLote") Then

                        Dim CantidadAcumulada As Decimal = DatosAjuste.Tables("LOTES").AsEnumerable.Where(Function(s As DataRow) s.Field(Of Int32)("NroLineaDoc") = fila1("NroLinea")).Sum(Function(s) s.Field(Of Decimal)("Cantidad"))

                        If CantidadAcumulada <> fila1("Cantidad") Then
                            MensajeLocal(String.Format("No se han cargado los Números de Lote para el articulo:{0}, Nro.Linea:{1}", fila1("CodArticulo"), fila1("NroLinea")), Globales.TipoMensaje.Advertencia)
                            ValidacionesGuardar = "1"
                            Exit Function
                        End If

                        ' For SPI each lot row is checked on its own: the lot's Exist_Disponible
                        ' must cover that row's CantidadXUndMed. For example, 3 available against
                        ' 5 requested gives -2 and fails.
                        If Cbo_TipoDoc.SelectedValue = "SPI" Then
                            For Each fila2 As DataRow In DatosAjuste.Tables("LOTES").Select(String.Format("NroLineaDoc = {0}", fila1("NroLinea")))
                                Dim DS_Lote As New DataSet
                                DS_Lote.Reset()
                                DS_Lote = Ws.GetLoteByCodigo(fila2("Lote"), fila1("CodArticulo"), fila1("CodAlmacen"), "")
                                If DS_Lote.Tables.Count > 0 AndAlso DS_Lote.Tables(0).Rows.Count > 0 Then

                                    ' The empty Then branch is the passing case. A lot the service
                                    ' does not find is rejected with the same negative-stock
                                    ' message as a lot with too little stock.
                                    If Not (DS_Lote.Tables(0).Rows(0).Item("Exist_Disponible") - fila2("CantidadXUndMed") < 0) Then

                                    Else
                                        MensajeLocal(String.Format("El inventario recae en negativo para el Lote:{0} del articulo:{1} en el almacen:{2}, Nro.Linea:{3}", fila2("Lote"), fila1("CodArticulo"), fila1("CodAlmacen"), fila1("NroLinea")), Globales.TipoMensaje.Advertencia)
                                        ValidacionesGuardar = "1"
                                        Exit Function
                                    End If
                                Else
                                    MensajeLocal(String.Format("El inventario recae en negativo para el Lote:{0} del articulo:{1} en el almacen:{2}, Nro.Linea:{3}", fila2("Lote"), fila1("CodArticulo"), fila1("CodAlmacen"), fila1("NroLinea")), Globales.TipoMensaje.Advertencia)
                                    ValidacionesGuardar = "1"
                                    Exit Function
                                End If
                            Next
                        End If
                    End If
                    ' Same rules as lots, applied to the UBICACIONES table and keyed by
                    ' CodUbicacion. The location quantities must sum to Cantidad, and for SPI each
                    ' location needs enough Exist_Disponible.
                    If fila1("RequiereUbicacion") Then
                        Dim CantidadAcumulada As Decimal = DatosAjuste.Tables("UBICACIONES").AsEnumerable.Where(Function(s As DataRow) s.Field(Of Int32)("NroLineaDoc") = fila1("NroLinea")).Sum(Function(s) s.Field(Of Decimal)("Cantidad"))

                        If CantidadAcumulada <> fila1("Cantidad") Then
                            MensajeLocal(String.Format("No se han cargado las Ubicaciones para el articulo:{0}, Nro.Linea:{1}", fila1("CodArticulo"), fila1("NroLinea")), Globales.TipoMensaje.Advertencia)
                            ValidacionesGuardar = "1"
                            Exit Function
                        End If

                        If Cbo_TipoDoc.SelectedValue = "SPI" Then

                            For Each fila2 As DataRow In DatosAjuste.Tables("UBICACIONES").Select(String.Format("NroLineaDoc = {0}", fila1("NroLinea")))
                                Dim DS_Ubic As New DataSet
                                DS_Ubic.Reset()
                                DS_Ubic = Ws.GetExistenciaUbicacionArticuloByCodigo(fila2("CodUbicacion"), fila1("CodArticulo"), fila1("CodAlmacen"), "")
                                If DS_Ubic.Tables.Count > 0 AndAlso DS_Ubic.Tables(0).Rows.Count > 0 Then

                                    If Not (DS_Ubic.Tables(0).Rows(0).Item("Exist_Disponible") - fila2("CantidadXUndMed") < 0) Then

                                    Else
                                        MensajeLocal(String.Format("El inventario recae en negativo en la Ubicación:{0} del articulo:{1} en el almacen:{2}, Nro.Linea:{3}", fila2("CodUbicacion"), fila1("CodArticulo"), fila1("CodAlmacen"), fila1("NroLinea")), Globales.TipoMensaje.Advertencia)
                                        ValidacionesGuardar = "1"
                                        Exit Function
                                    End If
                                Else
                                    MensajeLocal(String.Format("El inventario recae en negativo en la Ubicación:{0} del articulo:{1} en el almacen:{2}, Nro.Linea:{3}", fila2("CodUbicacion"), fila1("CodArticulo"), fila1("CodAlmacen"), fila1("NroLinea")), Globales.TipoMensaje.Advertencia)
                                    ValidacionesGuardar = "1"
                                    Exit Function
                                End If
                            Next
                        End If


                    End If
                Next
            End If
            ' Reached only when no check above exited early. For a preliminary call that means the
            ' header, grid and LINE-count checks passed.
            ValidacionesGuardar = "0"
        Catch ex As Exception
            ' Service errors, cast failures and any other exception are shown as a raw message box
            ' and count as a failed validation, so Btn_Guardar_Click never reaches Guardar.
            MsgBox(ex.Message)
            ValidacionesGuardar = "1"
        End Try
    End Function

End Class
