Partial Public Class Frm_MaestroArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gates the article save: the button runs GuardarArticulo only when ValidarGuardar returns
    ''' "0". ValidarGuardar checks required fields in a fixed order, then asks ValidarCodBarra
    ''' whether the barcode belongs to another article, which calls the service. For an article
    ''' already loaded into MAESTRO_ART, it also refuses to change the serialized or IMEI option
    ''' unless VerificaExistenciaCero returns True, and puts the checkbox back to the stored value.
    ''' Results are the strings "0" and "1", not Booleans.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        If ValidarGuardar() = "0" Then
            GuardarArticulo()
        End If
    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, which shows a message, focuses that field
    ''' and returns "1". "0" means every check passed.
    ''' </summary>
    Private Function ValidarGuardar() As String

        ' TextLength is zero only for empty text, so a field holding only spaces passes this check
        ' and the similar checks below.
        If Txt_CodArticulo.TextLength = 0 Then
            MensajeLocal("Debe ingresar un código de articulo", Globales.TipoMensaje.Advertencia)
            Txt_CodArticulo.Focus()
            Return "1"

        ElseIf Txt_NomArticulo.TextLength = 0 Then
            MensajeLocal("Debe ingresar un nombre de articulo", Globales.TipoMensaje.Advertencia)
            Txt_NomArticulo.Focus()
            Return "1"

        ElseIf Me.Txt_CodBarra.TextLength = 0 Then
            MensajeLocal("Debe ingresar un codigo de barra", Globales.TipoMensaje.Advertencia)
            Me.Txt_CodBarra.Focus()
            Return "1"

        ElseIf Me.Txt_Precio.TextLength = 0 Then
            ' Only presence is checked here. GuardarArticulo saves the prices from the ART_PRECIOS
            ' row of the selected list, not from these boxes.
            MensajeLocal("Debe ingresar precio del articulo", Globales.TipoMensaje.Advertencia)
            Me.Txt_Precio.Focus()
            Return "1"

        ElseIf Me.Txt_PrecioUsd.TextLength = 0 Then
            MensajeLocal("Debe ingresar precio del articulo", Globales.TipoMensaje.Advertencia)
            Me.Txt_PrecioUsd.Focus()
            Return "1"

        ElseIf Me.Txt_Costo.TextLength = 0 Then
            ' Non-numeric cost text passes here and throws later, when GuardarArticulo converts
            ' it, which ends that save in its Catch.
            MensajeLocal("Debe ingresar Costo del articulo", Globales.TipoMensaje.Advertencia)
            Me.Txt_Costo.Focus()
            Return "1"

        ElseIf Me.Txt_CostoUSD.TextLength = 0 Then
            MensajeLocal("Debe ingresar Costo del articulo", Globales.TipoMensaje.Advertencia)
            Me.Txt_CostoUSD.Focus()
            Return "1"

        ElseIf Me.Cbo_Grupo.Text = "" Then
            MensajeLocal("Debe ingresar el grupo de artículo", Globales.TipoMensaje.Advertencia)
            Me.Cbo_Grupo.Focus()
            Return "1"

        ElseIf Me.Cbo_Impuesto.SelectedIndex < 0 Then
            ' SelectedIndex is used rather than Text because GuardarArticulo looks up the tax rate
            ' by SelectedValue, and that lookup throws when nothing is selected.
            MensajeLocal("Debe ingresar el impuesto del artículo", Globales.TipoMensaje.Advertencia)
            Me.Cbo_Impuesto.Focus()
            Return "1"

        ElseIf Me.Cbo_GrupoUM.Text = "" Then
            MensajeLocal("Debe seleccionar el grupo de unidades de medida", Globales.TipoMensaje.Advertencia)
            Me.Cbo_GrupoUM.Focus()
            Return "1"


        ElseIf Me.Txt_UMCompra.Text = "" Then
            MensajeLocal("Debe seleccionar una unidades de medida de compra", Globales.TipoMensaje.Advertencia)
            Me.Txt_UMCompra.Focus()
            Return "1"

        ElseIf Me.Txt_UMVenta.Text = "" Then
            MensajeLocal("Debe seleccionar una unidades de medida de venta", Globales.TipoMensaje.Advertencia)
            Me.Txt_UMVenta.Focus()
            Return "1"

        ElseIf Me.Txt_CantMayor.Text = "" Then
            ' Only emptiness is checked. The message mentions numbers, but any text passes.
            MensajeLocal("Debe escribir una cantidad válida (solo números)", Globales.TipoMensaje.Advertencia)
            Me.Txt_CantMayor.Focus()
            Return "1"

        ElseIf ValidarCodBarra() = "1" Then
            ' ValidarCodBarra shows its own message on a conflict. On a service error it returns
            ' "1" with no message, so the user sees only the focus move.
            Me.Txt_CodBarra.Focus()
            Return "1"


        Else
            ' With no MAESTRO_ART row the product is treated as new and the serialized and IMEI
            ' options may be set freely.
            If DatosArticulo.Tables.Count > 0 AndAlso DatosArticulo.Tables("MAESTRO_ART").Rows.Count > 0 Then
                ' Serial counts as set only when its upper-cased value is "SI"; any other value is
                ' read as not serialized.
                Dim UAArticuloBD As Boolean = If(UCase(DatosArticulo.Tables("MAESTRO_ART").Rows(0).Item("Serial")) = "SI", True, False)
                'Verificar cambio de Serialización
                If Not Chk_Serializado.Checked = UAArticuloBD And Not Globales.Ws.VerificaExistenciaCero(DatosArticulo.Tables("MAESTRO_ART").Rows(0).Item("CodArticulo")) Then 'Ya no es serializado
                    MensajeLocal("La existencia de este articulo debe ser 0 para cambiar esta opción (Serializado)", Globales.TipoMensaje.Advertencia)
                    Me.Txt_UMVenta.Focus()
                    ' The box goes back to the stored value, so a retry with no further change
                    ' does not hit this check again.
                    Me.Chk_Serializado.Checked = UAArticuloBD
                    Return "1"
                End If
            End If

            If DatosArticulo.Tables.Count > 0 AndAlso DatosArticulo.Tables("MAESTRO_ART").Rows.Count > 0 Then
                ' And evaluates both operands, so the stock check call runs on every save of a
                ' loaded product, even when the IMEI option is unchanged.
                If Me.Chk_Imei.Checked <> DatosArticulo.Tables("MAESTRO_ART").Rows(0).Item("HasImei") And Not Globales.Ws.VerificaExistenciaCero(DatosArticulo.Tables("MAESTRO_ART").Rows(0).Item("CodArticulo")) Then
                    MensajeLocal("La existencia de este articulo debe ser 0 para cambiar esta opción (IMEI)", Globales.TipoMensaje.Advertencia)
                    Me.Txt_UMVenta.Focus()
                    ' The same rule as for Serializado applies here. The stored HasImei value is
                    ' restored on the checkbox before the save is refused.
                    Me.Chk_Imei.Checked = CBool(DatosArticulo.Tables("MAESTRO_ART").Rows(0).Item("HasImei"))
                    Return "1"
                End If
            End If

            Return "0"
        End If

    End Function


End Class
