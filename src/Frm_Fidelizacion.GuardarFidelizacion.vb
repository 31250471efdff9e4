' Checks the loyalty-program form and saves it as a single row through the web service object Ws.
' The click handler tests fields in a fixed order: code and name, the optional extra discount, and
' then, when points accumulate, the earning method and the fields of each checked redemption
' method. It stops at the first failure with a warning and focus on the offending control. When
' the form works by levels, it loads all existing programs from Ws and uses DataTable.Select
' filters to keep each active level unique and its point thresholds in ascending order. It then
' writes row 0 of the DatosFidelizacion table, either updating it or adding it, and sends the
' whole DataSet to Ws.CreateOrUpdateFidelizacion. On a "0" reply it records an audit entry, clears
' the form and calls Correlativo.
Imports System.Data
Imports System.Security.Cryptography
Imports System.Drawing.Printing


Partial Public Class Frm_Fidelizacion
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs as a chain of guard clauses. Each failing check calls MensajeLocal, moves focus to the
    ''' control at fault and leaves with Exit Sub. Only one warning appears per click, nothing later
    ''' runs, and nothing reaches the web service until every applicable check has passed.
    ''' </summary>
    Private Sub Btn_Guardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Guardar.Click

        'Validacion de Campos Fidelizacion
        If Len(Trim(Txt_CodFidelizacion.Text)) = 0 Then
            MensajeLocal("Debe ingresar un codigo de fidelización", Globales.TipoMensaje.Advertencia)
            Txt_CodFidelizacion.Focus()

            Exit Sub
        End If

        If Len(Trim(Txt_NombreFidelizacion.Text)) = 0 Then
            MensajeLocal("Debe ingresar un nombre de fidelización", Globales.TipoMensaje.Advertencia)
            Txt_NombreFidelizacion.Focus()
            Exit Sub
        End If

        'Validacion de Campos Descuento Adicional
        If Chk_Descuento.Checked Then
            ' The percentage is checked only when the extra discount is enabled. The accepted
            ' range is 0.000001 to 99.99 inclusive. For example, 99.99 passes, 99.995 fails the
            ' upper test and 0 fails the lower test.
            If Len(Trim(Txt_PorcDescFidelidad.Text)) = 0 Then
                MensajeLocal("Debe ingresar un porcenteje de descuento", Globales.TipoMensaje.Advertencia)
                Txt_PorcDescFidelidad.Focus()
                Exit Sub
            ElseIf Convert.ToDouble(CDec(Txt_PorcDescFidelidad.Text)) > 99.99 Then
                MensajeLocal("El porcentaje no puede ser mayor o igual a 100", Globales.TipoMensaje.Advertencia)
                Txt_PorcDescFidelidad.Focus()
                ' Selecting the whole text after focusing lets the user overwrite the rejected
                ' number by typing directly.
                Txt_PorcDescFidelidad.SelectAll()
                Exit Sub
            ElseIf Convert.ToDouble(CDec(Txt_PorcDescFidelidad.Text)) < 0.000001 Then
                MensajeLocal("El porcentaje no puede ser menor a 0,000001", Globales.TipoMensaje.Advertencia)
                Txt_PorcDescFidelidad.Focus()
                Txt_PorcDescFidelidad.SelectAll()
                Exit Sub
            End If
        End If


        'Validacion de campos Puntos de Fidelidad
        If Chk_AcumulaPuntos.Checked Then

            ' The maximum points per invoice only has to be non-empty. No numeric range is
            ' enforced on it here.
            If Len(Trim(Txt_MaxPuntosAGanar.Text)) = 0 Then
                MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
                Txt_MaxPuntosAGanar.Focus()
                Exit Sub
            End If

            'Valida en que Metodo de seleccion de Puntos ganar
            Select Case True
                'valida el metodo de puntos Por Consumo
                Case Rb_ConsumoEnFactura.Checked

                    ' Select Case True runs the first Case whose expression is True, so only the
                    ' branch of the checked earning radio button is validated. With neither button
                    ' checked, control falls to Case Else.
                    If Len(Trim(Txt_MinConsumo.Text)) = 0 Then
                        MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
                        Txt_MinConsumo.Focus()
                        Exit Sub
                    End If

                    If Len(Trim(Txt_PorCadaUsdConsumo.Text)) = 0 Then
                        MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
                        Txt_PorCadaUsdConsumo.Focus()
                        Exit Sub
                    End If

                    If Len(Trim(Txt_PuntosGanarPorConsumo.Text)) = 0 Then
                        MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
                        Txt_PuntosGanarPorConsumo.Focus()
                        Exit Sub
                    End If

                    ' The minimum consumption above only needs to be non-empty, so 0 is accepted.
                    ' The per-USD amount and the points earned for it must each be at least
                    ' 0.000001.
                    If Convert.ToDouble(CDec(Txt_PorCadaUsdConsumo.Text)) < 0.000001 Then
                        MensajeLocal("El monto debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                        Txt_PorCadaUsdConsumo.Focus()
                        Txt_PorCadaUsdConsumo.SelectAll()
                        Exit Sub
                    End If

                    If Convert.ToDouble(CDec(Txt_PuntosGanarPorConsumo.Text)) < 0.000001 Then
                        MensajeLocal("El monto debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                        Txt_PuntosGanarPorConsumo.Focus()
                        Txt_PuntosGanarPorConsumo.SelectAll()
                        Exit Sub
                    End If

                    'Valida el metodo de ganancia por producto si existe
                Case Rb_ProdSeleccionado.Checked

                    ' The per-product method needs a unit count and the points earned for that
                    ' count. Both must be filled and at least 0.000001, the same rule as the
                    ' consumption branch.
                    If Len(Trim(Txt_UnidadesProductoSelecionado.Text)) = 0 Then
                        MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
                        Txt_UnidadesProductoSelecionado.Focus()
                        Exit Sub
                    End If

                    If Len(Trim(Txt_PuntosGanarProdSelecionado.Text)) = 0 Then
                        MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
                        Txt_PuntosGanarProdSelecionado.Focus()
                        Exit Sub
                    End If

                    If Convert.ToDouble(CDec(Txt_UnidadesProductoSelecionado.Text)) < 0.000001 Then
                        MensajeLocal("El monto debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                        Txt_UnidadesProductoSelecionado.Focus()
                        Txt_UnidadesProductoSelecionado.SelectAll()
                        Exit Sub
                    End If

                    If Convert.ToDouble(CDec(Txt_PuntosGanarProdSelecionado.Text)) < 0.000001 Then
                        MensajeLocal("El monto debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                        Txt_PuntosGanarProdSelecionado.Focus()
                        Txt_PuntosGanarProdSelecionado.SelectAll()
                        Exit Sub
                    End If

                Case Else

                    ' Points accumulation is enabled but no earning method is chosen, so the save
                    ' is refused without focusing any control.
                    MensajeLocal("Debe Seleccionar un metodo de ganancia de puntos", Globales.TipoMensaje.Advertencia)
                    Exit Sub

            End Select


            ' At least one of the four redemption methods must be checked. Product redemption has
            ' no further fields, so checking only that box passes every redemption check below
            ' except the minimum-points field.
            If Not Chk_DescAdicionalPorCanje.Checked AndAlso Not Chk_PagoUsdPorCanje.Checked AndAlso Not Chk_CashBack.Checked AndAlso Not Chk_ProducctosPorPuntos.Checked Then
                MensajeLocal("Debe Seleccionar un metodo de canje de puntos", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' The minimum points needed to redeem is required whenever points accumulate,
            ' whichever redemption methods are checked.
            If Len(Trim(Txt_MinPtosCanje.Text)) = 0 Then
                MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
                Txt_MinPtosCanje.Focus()
                Exit Sub
            End If

            'Validacion de Canje por descuento Adicional
            If Chk_DescAdicionalPorCanje.Checked Then

                ' Redemption as extra discount needs three fields filled before any numeric checks
                ' run, so an empty later field is reported before a bad value in an earlier one.
                If Len(Trim(Txt_PorCadaPtoCanje.Text)) = 0 Then
                    MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
                    Txt_PorCadaPtoCanje.Focus()
                    Exit Sub
                End If

                If Len(Trim(Txt_PorcDescCanje.Text)) = 0 Then
                    MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
                    Txt_PorcDescCanje.Focus()
                    Exit Sub
                End If

                If Len(Trim(Txt_MaxPorcDescCanje.Text)) = 0 Then
                    MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
                    Txt_MaxPorcDescCanje.Focus()
                    Exit Sub
                End If

                If Convert.ToDouble(CDec(Txt_PorCadaPtoCanje.Text)) < 0.000001 Then
                    MensajeLocal("El monto debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                    Txt_PorCadaPtoCanje.Focus()
                    Txt_PorCadaPtoCanje.SelectAll()
                    Exit Sub
                End If

                ' The discount per redeemed block and the maximum discount share the 0.000001 to
                ' 99.99 range. For example, 100 is rejected and 50 is accepted. The two values are
                ' not compared with each other.
                If Convert.ToDouble(CDec(Txt_PorcDescCanje.Text)) > 99.99 Then
                    MensajeLocal("El porcentaje de decuento no puede ser mayor o igual a 100", Globales.TipoMensaje.Advertencia)
                    Txt_PorcDescCanje.Focus()
                    Txt_PorcDescCanje.SelectAll()
                    Exit Sub
                End If

                If Convert.ToDouble(CDec(Txt_PorcDescCanje.Text)) < 0.000001 Then
                    MensajeLocal("El porcentaje de decuento debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                    Txt_PorcDescCanje.Focus()
                    Txt_PorcDescCanje.SelectAll()
                    Exit Sub
                End If

                If Convert.ToDouble(CDec(Txt_MaxPorcDescCanje.Text)) > 99.99 Then
                    MensajeLocal("El porcentaje de decuento no puede ser mayor o igual a 100", Globales.TipoMensaje.Advertencia)
                    Txt_MaxPorcDescCanje.Focus()
                    Txt_MaxPorcDescCanje.SelectAll()
                    Exit Sub
                End If

                If Convert.ToDouble(CDec(Txt_MaxPorcDescCanje.Text)) < 0.000001 Then
                    MensajeLocal("El porcentaje de decuento debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                    Txt_MaxPorcDescCanje.Focus()
                    Txt_MaxPorcDescCanje.SelectAll()
                    Exit Sub
                End If


            End If

            'Validacion de Canje por Forma de Pago
            If Chk_PagoUsdPorCanje.Checked Then

                ' Redemption as USD payment needs the points per block, the USD amount per block
                ' and the maximum USD amount all filled in.
                If Len(Trim(Txt_PorCadaPtoCanjeFPUsd.Text)) = 0 Then
                    MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
                    Txt_PorCadaPtoCanjeFPUsd.Focus()
                    Exit Sub
                End If

                If Len(Trim(Txt_MontUsdCanje.Text)) = 0 Then
                    MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
                    Txt_MontUsdCanje.Focus()
                    Exit Sub
                End If

                If Len(Trim(Txt_MaxMontUsdCanje.Text)) = 0 Then
                    MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
                    Txt_MaxMontUsdCanje.Focus()
                    Exit Sub
                End If

                If Convert.ToDouble(CDec(Txt_PorCadaPtoCanjeFPUsd.Text)) < 0.000001 Then
                    MensajeLocal("El monto debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                    Txt_PorCadaPtoCanjeFPUsd.Focus()
                    Txt_PorCadaPtoCanjeFPUsd.SelectAll()
                    Exit Sub
                End If

                ' The upper limit 9999999999.99999 is compared as a Double. The message shows the
                ' limit formatted as currency with two decimals through USAFormat.
                If Convert.ToDouble(CDec(Txt_MontUsdCanje.Text)) > 9999999999.99999 Then
                    MensajeLocal(String.Format("El Monto ha obtener no puede ser mayor o igual a {0}", (9999999999.99).ToString("C2", USAFormat)), Globales.TipoMensaje.Advertencia)
                    Txt_MontUsdCanje.Focus()
                    Txt_MontUsdCanje.SelectAll()
                    Exit Sub
                End If

                If Convert.ToDouble(CDec(Txt_MontUsdCanje.Text)) < 0.000001 Then
                    ' The USD amount per redeemed block must also be at least 0.000001, so 0 is
                    ' rejected.
                    MensajeLocal("El Monto ha obtener debe ser mayor a 0.000001", Globales.TipoMensaje.Advertencia)
                    Txt_MontUsdCanje.Focus()
                    Txt_MontUsdCanje.SelectAll()
                    Exit Sub
                End If

                ' Only an upper bound is checked for the maximum USD amount, so a value of 0
                ' passes this block.
                If Convert.ToDouble(CDec(Txt_MaxMontUsdCanje.Text)) > 9999999999.99999 Then
                    MensajeLocal(String.Format("El Monto Max. ha obtener no puede ser mayor o igual a {0}", (9999999999.99).ToString("C2", USAFormat)), Globales.TipoMensaje.Advertencia)
                    Txt_MaxMontUsdCanje.Focus()
                    Txt_MaxMontUsdCanje.SelectAll()
                    Exit Sub
                End If

            End If

            ' Cashback redemption repeats the USD-payment rules on its own three fields: all must
            ' be filled, points per block at least 0.000001, amount between 0.000001 and the upper
            ' limit, and the maximum under the upper limit only.
            If Chk_CashBack.Checked Then

                If Len(Trim(Txt_PorCadaPtoCashBackUsd.Text)) = 0 Then
                    MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
                    Txt_PorCadaPtoCashBackUsd.Focus()
                    Exit Sub
                End If

                If Len(Trim(Txt_MontUsdCashBack.Text)) = 0 Then
                    MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
                    Txt_MontUsdCashBack.Focus()
                    Exit Sub
                End If


                If Len(Trim(Txt_MaxMontUsdCashBack.Text)) = 0 Then
                    MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
                    Txt_MaxMontUsdCashBack.Focus()
                    Exit Sub
                End If

                If Convert.ToDouble(CDec(Txt_PorCadaPtoCashBackUsd.Text)) < 0.000001 Then
                    MensajeLocal("El monto debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                    Txt_PorCadaPtoCashBackUsd.Focus()
                    Txt_PorCadaPtoCashBackUsd.SelectAll()
                    Exit Sub
                End If

                If Convert.ToDouble(CDec(Txt_MontUsdCashBack.Text)) > 9999999999.99999 Then
                    MensajeLocal(String.Format("El Monto ha obtener no puede ser mayor o igual a {0}", (9999999999.99).ToString("C2", USAFormat)), Globales.TipoMensaje.Advertencia)
                    Txt_MontUsdCashBack.Focus()
                    Txt_MontUsdCashBack.SelectAll()
                    Exit Sub
                End If

                If Convert.ToDouble(CDec(Txt_MontUsdCashBack.Text)) < 0.000001 Then
                    MensajeLocal("El Monto ha obtener debe ser mayor a 0.000001", Globales.TipoMensaje.Advertencia)
                    Txt_MontUsdCashBack.Focus()
                    Txt_MontUsdCashBack.SelectAll()
                    Exit Sub
                End If

                If Convert.ToDouble(CDec(Txt_MaxMontUsdCashBack.Text)) > 9999999999.99999 Then
                    MensajeLocal(String.Format("El Monto Max. ha obtener no puede ser mayor o igual a {0}", (9999999999.99).ToString("C2", USAFormat)), Globales.TipoMensaje.Advertencia)
                    Txt_MaxMontUsdCashBack.Focus()
                    Txt_MaxMontUsdCashBack.SelectAll()
                    Exit Sub
                End If

            End If

        End If


        ' The level checks sit inside Try so that a failed conversion or a failed service call
        ' becomes a warning and ends the save, instead of escaping the handler.
        If FidelizacionPorNivel Then

            Try

                ' A SelectedIndex of -1 means no level is chosen. The list is opened with
                ' DroppedDown so the user can pick one at once.
                If Cbo_Nivel.SelectedIndex < 0 Then
                    MensajeLocal("Debe seleccionar un nivel", Globales.TipoMensaje.Advertencia)
                    Cbo_Nivel.Focus()
                    Cbo_Nivel.DroppedDown = True
                    Exit Sub
                End If

                ' Entries after the first in the level list must require a positive number of
                ' points to reach.
                If Cbo_Nivel.SelectedIndex > 0 Then

                    ' An empty threshold for a higher level is refused. A value of 0 or less is
                    ' refused by the ElseIf that follows.
                    If Len(Trim(Txt_PtosParaNivel.Text)) = 0 Then
                        MensajeLocal("Debe ingresar un cantidad de puntos a acumular mayor a cero", Globales.TipoMensaje.Advertencia)
                        Txt_PtosParaNivel.Focus()
                        Txt_PtosParaNivel.SelectAll()
                        Exit Sub

                    ElseIf CDec(Txt_PtosParaNivel.Text) <= 0 Then
                        MensajeLocal("Debe ingresar un cantidad de puntos mayor a cero", Globales.TipoMensaje.Advertencia)
                        Txt_PtosParaNivel.Focus()
                        Txt_PtosParaNivel.SelectAll()
                        Exit Sub
                    End If

                Else

                    ' For the first list entry an empty threshold is filled with FormatNumber(0,
                    ' 2), and the handler returns at that point. A later click goes on with that
                    ' zero value.
                    If Len(Trim(Txt_PtosParaNivel.Text)) = 0 Then
                        Txt_PtosParaNivel.Text = FormatNumber(0, 2)
                        Exit Sub
                    ElseIf CDec(Txt_PtosParaNivel.Text) > 0 Then
                        ' The first entry must require no points, so any positive threshold is
                        ' refused.
                        MensajeLocal("Los puntos a acumular para nivel uno no pueden ser mayor a cero", Globales.TipoMensaje.Advertencia)
                        Txt_PtosParaNivel.Focus()
                        Txt_PtosParaNivel.SelectAll()
                        Exit Sub
                    End If


                End If

                ' This catches positive values too small for the floor. For example, 0.0000005 is
                ' greater than 0 as a Decimal but below 0.000001 as a Double, so it is refused. A
                ' zero value passes, which suits the first level.
                If CDec(Txt_PtosParaNivel.Text) > 0 AndAlso Convert.ToDouble(CDec(Txt_PtosParaNivel.Text)) < 0.000001 Then
                    MensajeLocal("Debe ingresar un cantidad de puntos mayor o igual a 0,000001", Globales.TipoMensaje.Advertencia)
                    Txt_PtosParaNivel.Focus()
                    Txt_PtosParaNivel.SelectAll()
                    Exit Sub
                End If

                Dim Fidelizacion As New DataSet
                ' The service returns every program, and the four filters below run against its
                ' first table. Each filter looks only at rows with Bloqueado = False and skips the
                ' row whose Codigo equals the one being saved, so editing a program never collides
                ' with itself. Single quotes in the code are doubled to keep the filter expression
                ' valid.
                Fidelizacion = Ws.GetFidelizacionSelectAll

                'Valida si ya exista un la misma Fidelizacion con el Nivel de fidelizacion que se piensa crear
                If Fidelizacion.Tables(0).Select(String.Format("NivelJerarquia = {0} and Bloqueado = {1} and Codigo <> '{2}'", Cbo_Nivel.SelectedValue, False, Txt_CodFidelizacion.Text.Replace("'", "''"))).Length > 0 Then
                    ' Another active program already holds the selected NivelJerarquia. For
                    ' example, code "A" at level 2 blocks saving code "B" at level 2 until "A" is
                    ' blocked or moved.
                    MensajeLocal("Ya se encuentra una fidelizacion activa con el mismo Nivel seleccionado", Globales.TipoMensaje.Advertencia)
                    Cbo_Nivel.Focus()
                    Cbo_Nivel.DroppedDown = True
                    Exit Sub
                End If

                'Valida si ya exista un la misma Fidelizacion con los mismos Puntos para acumular que se piensan almacenar
                If Fidelizacion.Tables(0).Select(String.Format("PtosParaNivel = '{0}' and Bloqueado = {1} and Codigo <> '{2}'", CDec(Txt_PtosParaNivel.Text), False, Txt_CodFidelizacion.Text.Replace("'", "''"))).Length > 0 Then
                    ' Two active programs may not share the same point threshold, even at
                    ' different levels.
                    MensajeLocal("La cantidad de puntos a acumular para el nivel no puede ser igual al de otra una fidelizacion activa. ", Globales.TipoMensaje.Advertencia)
                    Txt_PtosParaNivel.Focus()
                    Txt_PtosParaNivel.SelectAll()
                    Exit Sub
                End If

                'Valida que los puntos a acumular de niveles superiores no sean menores a la nueva fidelizacion
                If Fidelizacion.Tables(0).Select(String.Format("NivelJerarquia > {0} and Bloqueado = {1} and PtosParaNivel < '{2}' and Codigo <> '{3}'", Cbo_Nivel.SelectedValue, False, CDec(Txt_PtosParaNivel.Text), Txt_CodFidelizacion.Text.Replace("'", "''"))).Length > 0 Then
                    ' An active higher level must not need fewer points than the one being saved.
                    ' For example, if level 3 needs 300 and the new level 2 asks 500, the save is
                    ' refused.
                    MensajeLocal("Los puntos a acumalar para el nivel seleccionado no pueden ser mayor a de un nivel de fidelizacion mayor", Globales.TipoMensaje.Advertencia)
                    Txt_PtosParaNivel.Focus()
                    Txt_PtosParaNivel.SelectAll()
                    Exit Sub
                End If

                'Valida que los puntos a acumular de niveles inferiores no sean mayores a la nueva fidelizacion
                If Fidelizacion.Tables(0).Select(String.Format("NivelJerarquia < {0} and Bloqueado = {1} and PtosParaNivel > '{2}' and Codigo <> '{3}'", Cbo_Nivel.SelectedValue, False, CDec(Txt_PtosParaNivel.Text), Txt_CodFidelizacion.Text.Replace("'", "''"))).Length > 0 Then
                    ' An active lower level must not need more points than the one being saved.
                    ' For example, if level 1 needs 600 and the new level 2 asks 500, the save is
                    ' refused. Together with the previous check, thresholds must rise strictly
                    ' with level.
                    MensajeLocal("Los puntos a acumalar para el nivel seleccionado no pueden ser menor a de un nivel de fidelizacion menor", Globales.TipoMensaje.Advertencia)
                    Txt_PtosParaNivel.Focus()
                    Txt_PtosParaNivel.SelectAll()
                    Exit Sub
                End If


            Catch ex As Exception
                ' Any exception in the level block is shown as a warning message, and the save
                ' stops with the data unchanged.
                MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
                Exit Sub
            End Try

        End If


        ' DatosFidelizacion must already hold at least one table whose schema supplies the columns
        ' written below. Without it, nothing can be saved.
        If Not DatosFidelizacion.Tables.Count > 0 Then
            MsgBox("Error: No se ha cargado la estructura de datos")
            Exit Sub
        End If

        ' An existing row 0 means an edit, so its columns are overwritten in place. Otherwise a
        ' new row is built. Both branches write the same columns from the same controls, so a
        ' column added to one must be added to the other.
        If DatosFidelizacion.Tables(0).Rows.Count > 0 Then

            DatosFidelizacion.Tables(0).Rows(0)("Codigo") = Txt_CodFidelizacion.Text
            DatosFidelizacion.Tables(0).Rows(0)("Nombre") = Txt_NombreFidelizacion.Text
            DatosFidelizacion.Tables(0).Rows(0)("Bloqueado") = Chk_Bloqueado.Checked

            'Guarda Datos Descuento Adicional
            DatosFidelizacion.Tables(0).Rows(0)("DescuentoFidelidad") = Chk_Descuento.Checked
            ' Every field is stored whether or not its option is enabled. The booleans saved
            ' beside them, such as DescuentoFidelidad, record which options apply.
            DatosFidelizacion.Tables(0).Rows(0)("PorcDescuentoFidelidad") = CDec(Txt_PorcDescFidelidad.Text)

            'Guarda los datos de Puntos de Fidelidad
            DatosFidelizacion.Tables(0).Rows(0)("PuntosFidelidad") = Chk_AcumulaPuntos.Checked
            ' Numeric text is stored as Decimal through CDec, which reads the value under the
            ' current culture.
            DatosFidelizacion.Tables(0).Rows(0)("MaxPuntosGanadosPorFactura") = CDec(Txt_MaxPuntosAGanar.Text)

            'Guarda los datos de Puntos de Fidelidad por metodo de ganancia (Consumo)
            DatosFidelizacion.Tables(0).Rows(0)("GananciaPorConsumo") = Rb_ConsumoEnFactura.Checked
            ' Both earning methods have their values stored. GananciaPorConsumo and
            ' GananciaPorArtSeleccionados come from the two radio buttons, so at most one of them
            ' is True.
            DatosFidelizacion.Tables(0).Rows(0)("MontoMinEnConsumo") = CDec(Txt_MinConsumo.Text)
            DatosFidelizacion.Tables(0).Rows(0)("PorCadaUSD") = CDec(Txt_PorCadaUsdConsumo.Text)
            DatosFidelizacion.Tables(0).Rows(0)("PuntosGanadosPorCadaUSD") = CDec(Txt_PuntosGanarPorConsumo.Text)

            'Guarda los datos de Puntos de Fidelidad por metodo de ganancia (Producto Selccionado)
            DatosFidelizacion.Tables(0).Rows(0)("GananciaPorArtSeleccionados") = Rb_ProdSeleccionado.Checked
            DatosFidelizacion.Tables(0).Rows(0)("PorCadaXUnidades") = CDec(Txt_UnidadesProductoSelecionado.Text)
            DatosFidelizacion.Tables(0).Rows(0)("PuntosGanadosPorCadaXUnidades") = CDec(Txt_PuntosGanarProdSelecionado.Text)

            'Guarda Datos de la fidelizacion por metodo de canje de puntos (Descuento Adicional)
            DatosFidelizacion.Tables(0).Rows(0)("CanjePtosPorDescuentoAdicional") = Chk_DescAdicionalPorCanje.Checked
            ' The minimum points to redeem is shared by all redemption methods and is stored once,
            ' with the extra-discount group.
            DatosFidelizacion.Tables(0).Rows(0)("MinPtosParaCaje") = CDec(Txt_MinPtosCanje.Text)
            DatosFidelizacion.Tables(0).Rows(0)("PorCadaXPtosCanjeado") = CDec(Txt_PorCadaPtoCanje.Text)
            DatosFidelizacion.Tables(0).Rows(0)("PorcDescPorCadaXPtosCanjeado") = CDec(Txt_PorcDescCanje.Text)
            DatosFidelizacion.Tables(0).Rows(0)("MaxPorcDescAdicional") = CDec(Txt_MaxPorcDescCanje.Text)

            'Guarda Datos de la fidelizacion por metodo de canje de puntos (Productos)
            DatosFidelizacion.Tables(0).Rows(0)("CanjePtosPorProductos") = Chk_ProducctosPorPuntos.Checked

            'Guarda Datos de la fidelizacion por metodo de canje de puntos (Nivel)
            DatosFidelizacion.Tables(0).Rows(0)("NivelJerarquia") = If(IsNothing(Cbo_Nivel.SelectedValue), 0, Cbo_Nivel.SelectedValue)
            ' The level saved just above falls back to 0 when no level is selected, which is
            ' always possible when the form is not working by levels.
            DatosFidelizacion.Tables(0).Rows(0)("PtosParaNivel") = CDec(Txt_PtosParaNivel.Text)

            'Guarda Datos de la fidelizacion por metodo de canje de puntos (Monto en Usd)
            DatosFidelizacion.Tables(0).Rows(0)("CanjePtosPorUSD") = Chk_PagoUsdPorCanje.Checked
            ' The USD-payment and cashback groups each store a points block, an amount per block
            ' and a maximum amount, mirroring the validation groups above.
            DatosFidelizacion.Tables(0).Rows(0)("PorCadaPtsCanjeFomaPagoUSD") = CDec(Txt_PorCadaPtoCanjeFPUsd.Text)
            DatosFidelizacion.Tables(0).Rows(0)("MontoUsdPorCadaPtsCanjeado") = CDec(Txt_MontUsdCanje.Text)
            DatosFidelizacion.Tables(0).Rows(0)("MaxMontoUsdPorCanje") = CDec(Txt_MaxMontUsdCanje.Text)
            'Guarda Datos de la fidelizacion por metodo de canje de puntos (CashBack en Usd)
            DatosFidelizacion.Tables(0).Rows(0)("CanjePtosCashBack") = Chk_CashBack.Checked
            DatosFidelizacion.Tables(0).Rows(0)("PorCadaPtsCashBack") = CDec(Txt_PorCadaPtoCashBackUsd.Text)
            DatosFidelizacion.Tables(0).Rows(0)("MontoUsdPorCadaPtsCashBack") = CDec(Txt_MontUsdCashBack.Text)
            DatosFidelizacion.Tables(0).Rows(0)("MaxMontoUsdCashBack") = CDec(Txt_MaxMontUsdCashBack.Text)


        Else
            ' NewRow gives a row with the table's schema, but the row is not part of the table
            ' until it is added.
            Dim newRowFidelizacion As DataRow

            newRowFidelizacion = DatosFidelizacion.Tables(0).NewRow()

            newRowFidelizacion("Codigo") = Txt_CodFidelizacion.Text
            newRowFidelizacion("Nombre") = Txt_NombreFidelizacion.Text
            newRowFidelizacion("Bloqueado") = Chk_Bloqueado.Checked

            'Guarda Datos Descuento Adicional
            newRowFidelizacion("DescuentoFidelidad") = Chk_Descuento.Checked
            newRowFidelizacion("PorcDescuentoFidelidad") = CDec(Txt_PorcDescFidelidad.Text)

            'Guarda los datos de Puntos de Fidelidad
            newRowFidelizacion("PuntosFidelidad") = Chk_AcumulaPuntos.Checked
            newRowFidelizacion("MaxPuntosGanadosPorFactura") = CDec(Txt_MaxPuntosAGanar.Text)

            'Guarda los datos de Puntos de Fidelidad por metodo de ganancia (Consumo)
            newRowFidelizacion("GananciaPorConsumo") = Rb_ConsumoEnFactura.Checked
            newRowFidelizacion("MontoMinEnConsumo") = CDec(Txt_MinConsumo.Text)
            newRowFidelizacion("PorCadaUSD") = CDec(Txt_PorCadaUsdConsumo.Text)
            newRowFidelizacion("PuntosGanadosPorCadaUSD") = CDec(Txt_PuntosGanarPorConsumo.Text)

            'Guarda los datos de Puntos de Fidelidad por metodo de ganancia (Producto Selccionado)
            newRowFidelizacion("GananciaPorArtSeleccionados") = Rb_ProdSeleccionado.Checked
            newRowFidelizacion("PorCadaXUnidades") = CDec(Txt_UnidadesProductoSelecionado.Text)
            newRowFidelizacion("PuntosGanadosPorCadaXUnidades") = CDec(Txt_PuntosGanarProdSelecionado.Text)

            'Guarda Datos de la fidelizacion por metodo de canje de puntos (Descuento Adicional)
            newRowFidelizacion("CanjePtosPorDescuentoAdicional") = Chk_DescAdicionalPorCanje.Checked
            newRowFidelizacion("MinPtosParaCaje") = CDec(Txt_MinPtosCanje.Text)
            newRowFidelizacion("PorCadaXPtosCanjeado") = CDec(Txt_PorCadaPtoCanje.Text)
            newRowFidelizacion("PorcDescPorCadaXPtosCanjeado") = CDec(Txt_PorcDescCanje.Text)
            newRowFidelizacion("MaxPorcDescAdicional") = CDec(Txt_MaxPorcDescCanje.Text)

            'Guarda Datos de la fidelizacion por metodo de canje de puntos (Productos)
            newRowFidelizacion("CanjePtosPorProductos") = Chk_ProducctosPorPuntos.Checked

            'Guarda Datos de la fidelizacion por metodo de canje de puntos (Nivel)
            newRowFidelizacion("NivelJerarquia") = If(IsNothing(Cbo_Nivel.SelectedValue), 0, Cbo_Nivel.SelectedValue)
            newRowFidelizacion("PtosParaNivel") = CDec(Txt_PtosParaNivel.Text)

            'Guarda Datos de la fidelizacion por metodo de canje de puntos (Monto en Usd)
            newRowFidelizacion("CanjePtosPorUSD") = Chk_PagoUsdPorCanje.Checked
            newRowFidelizacion("PorCadaPtsCanjeFomaPagoUSD") = CDec(Txt_PorCadaPtoCanjeFPUsd.Text)
            newRowFidelizacion("MontoUsdPorCadaPtsCanjeado") = CDec(Txt_MontUsdCanje.Text)
            newRowFidelizacion("MaxMontoUsdPorCanje") = CDec(Txt_MaxMontUsdCanje.Text)

            'Guarda Datos de la fidelizacion por metodo de canje de puntos (CashBack en Usd)
            newRowFidelizacion("CanjePtosCashBack") = Chk_CashBack.Checked
            newRowFidelizacion("PorCadaPtsCashBack") = CDec(Txt_PorCadaPtoCashBackUsd.Text)
            newRowFidelizacion("MontoUsdPorCadaPtsCashBack") = CDec(Txt_MontUsdCashBack.Text)
            newRowFidelizacion("MaxMontoUsdCashBack") = CDec(Txt_MaxMontUsdCashBack.Text)


            ' Adding the row makes it row 0 of the table, which is the row the service receives as
            ' the program to create.
            DatosFidelizacion.Tables(0).Rows.Add(newRowFidelizacion)

        End If

        ' The whole DataSet goes to the service. A reply of "0" means success, and any other text
        ' is treated as an error message to show the user.
        Dim Msg As String = Ws.CreateOrUpdateFidelizacion(DatosFidelizacion)

        If Msg = "0" Then
            ' The audit entry records the user, the form caption, the saved code, the current time
            ' and the action label.
            CreateAuditoria(Usuario, Me.Text, "Guardo/Actualizó Fidelizacion: " + Txt_CodFidelizacion.Text, Date.Now, "Agregar/Actualizar", Usuario)
            MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
            ' The form is cleared before Correlativo runs, so whatever Correlativo puts into the
            ' controls is not wiped by the clear.
            LimpiarControles()
            Correlativo()
        Else
            ' On failure the form keeps its values, so the user can correct them and click again.
            MensajeLocal(Msg, Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
    End Sub

End Class
