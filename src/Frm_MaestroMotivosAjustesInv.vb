''' <summary>
''' Maintains inventory-adjustment motive records through a single form. The fields are filled
''' either with the next code from the Ws service or, through AsignarMotivo, from an existing
''' record, and are then saved or deleted through the same service. Service calls and helpers report
''' status as a string, where "0" means success and anything else means failure. Saving runs
''' ValidarGuardar before Guardar, and a successful save or delete writes an audit entry and then
''' clears the fields, which fetches a fresh code. Save and delete outcomes appear in a coloured
''' banner shown by MensajeLocal, while validation errors and exceptions use message boxes.
''' </summary>
Public Class Frm_MaestroMotivosAjustesInv

    ''' <summary>
    ''' Holds the last result of AsignarMotivo; only the first row of its first table is read.
    ''' </summary>
    Dim dS_Motivo As DataSet
    ''' <summary>
    ''' Status string from the last delete call, where "0" means success.
    ''' </summary>
    Dim Resultado As String

#Region "PROCEDIMIENTOS"

    Private Sub Frm_MaestroMotivosAjustesInv_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Any ERP other than SAP, or SAP with a subtype other than B1, hides the account label and
        ' box. ValidarGuardar applies the same test, so the account is never required while it is
        ' hidden.
        If UCase(ConfigPOS.TipoERP) <> UCase("SAP") OrElse UCase(ConfigPOS.SubTipoERP) <> "B1" Then
            Lbl_CtaContable.Visible = False
            Txt_CtaContable.Visible = False
        End If

        LLenarComboTipo()
        UltimoCorrelativo()
    End Sub

    Private Sub LLenarComboTipo()
        Dim Dt_Trans As New DataTable
        Dt_Trans.Reset()
        Dt_Trans.Columns.Add("TipoDoc", GetType(String))
        Dt_Trans.Columns.Add("Display", GetType(String))

        ' "E" and "S" are the values Guardar sends as the motive type; the second column is only
        ' display text.
        Dt_Trans.Rows.Add("E", "Entrada de Inventario")
        Dt_Trans.Rows.Add("S", "Salida de Inventario")
        Cbo_Tipo.DataSource = Dt_Trans
        Cbo_Tipo.DisplayMember = Trim(Dt_Trans.Columns.Item("Display").ColumnName)
        Cbo_Tipo.ValueMember = Trim(Dt_Trans.Columns.Item("TipoDoc").ColumnName)

        ' Leaving nothing selected forces the user to choose a type, since ValidarGuardar rejects
        ' index -1.
        Cbo_Tipo.SelectedIndex = -1
    End Sub

#End Region


#Region "BOTONES"

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        ' On failure ValidarGuardar has already shown its own message box, so nothing more is
        ' shown here.
        If ValidarGuardar() = "0" Then
            If Guardar() <> "0" Then
                MensajeLocal("No se pudo guardar el Motivo, Contacte soporte a técnico", Globales.TipoMensaje.Advertencia)
            Else
                MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
                LimpiarCampos()
            End If
        End If
    End Sub

    Private Sub Btn_Eliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Eliminar.Click
        Dim Answer As DialogResult

        ' Button2 makes No the default, so pressing Enter cancels the deletion.
        Answer = MessageBox.Show("Esta acción borrará el Motivo seleccionado. ¿Desea continuar?", msg_soft, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        If Answer = Windows.Forms.DialogResult.Yes Then
            ' Deletes by the code in txt_Id; the delete button is enabled only after AsignarMotivo
            ' has loaded a record.
            Resultado = Ws.DeleteMotivoAjusteInv(txt_Id.Text)
            If Resultado = "0" Then

                CreateAuditoria(Usuario, Me.Text, "Elimino Motivo: " & txt_Id.Text, Date.Now, "Eliminar/Anular", Usuario)

                MensajeLocal("Eliminado satisfactoriamente", Globales.TipoMensaje.Exito)
                LimpiarCampos()
                UltimoCorrelativo()
            Else
                MensajeLocal("Error al Eliminar", Globales.TipoMensaje.Advertencia)
            End If
        End If
    End Sub

    Private Sub Btn_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click
        LimpiarCampos()
    End Sub

    Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs) Handles Btn_Busqueda.Click
        Dim Frm As New Frm_Busqueda
        Frm.StartPosition = FormStartPosition.CenterScreen
        ' Caso selects what the search form looks up. Show opens it modelessly, so this form stays
        ' usable while it is open.
        Frm.Caso = "MOTIVOS_AjusteInv"
        Frm.Text = "Buscar Motivo Ajustes Inv."
        Frm.Lbl_Buscar.Text = "CodigoMotivo/DescripcionMotivo"
        Frm.Show()
        Frm.Txt_Filtro.Focus()
    End Sub

#End Region


    Private Sub UltimoCorrelativo()
        Dim Correlativo As String = ""

        ' The code is requested from the service on every call, so it reflects the database at
        ' that moment rather than a local counter.
        Correlativo = Ws.GetNextIdMotivosAjusteInv 'Este sale de la BD

        txt_Id.Text = Correlativo

    End Sub

    Private Function Guardar() As String

        Try
            Dim IfCliente As Boolean

            ' IfCliente mirrors the Activo check box and is passed right after the description.
            If chk_Activo.Checked = True Then
                IfCliente = True
            Else
                IfCliente = False
            End If

            ' The same call runs whether txt_Id holds a fresh code or one loaded by AsignarMotivo,
            ' and the audit text covers both cases. SelectedValue is "E" or "S" because validation
            ' has already rejected an empty selection.
            If Ws.InsertarMotivosAjustesInv(txt_Id.Text, txt_Nombre.Text, Txt_CtaContable.Text _
                                             , txt_Descripcion.Text, IfCliente, Cbo_Tipo.SelectedValue, Usuario) = "0" Then

                CreateAuditoria(Usuario, Me.Text, "Registro/Actualizó Motivo de Ajus. Inv: " & txt_Id.Text, Date.Now, "Creacion/Modificacion", Usuario)

                LimpiarCampos()
                UltimoCorrelativo()
                Return "0"
            Else
                Return "1"
            End If
        Catch ex As Exception
            MsgBox(String.Format("Error en Guardar {0}", ex.Message))
            Return "1"
        End Try
    End Function

    ''' <summary>
    ''' Has no declared return type, so it returns Object, and callers compare it with "0". Checks
    ''' stop at the first failure. For example, when both name and description are empty, only the
    ''' name message appears.
    ''' </summary>
    Private Function ValidarGuardar()
        If txt_Id.Text = "" Then
            MsgBox("Debe tener un Codigo asignado")
            Return "1"
        End If

        If txt_Nombre.Text = "" Then
            MsgBox("Debe colocar una Nombre de Motivo no vacío")
            Return "1"
        End If

        If txt_Descripcion.Text = "" Then
            MsgBox("Debe colocar una Descripcion no vacío")
            Return "1"
        End If

        ' The message says that "0" is accepted as an account when no real one applies.
        If UCase(ConfigPOS.TipoERP) = UCase("SAP") AndAlso UCase(ConfigPOS.SubTipoERP) = "B1" AndAlso Txt_CtaContable.Text = "" Then
            MsgBox("Debe colocar una Cuenta Contable, puede asignar 0")
            Return "1"
        End If

        If Cbo_Tipo.SelectedIndex = -1 Then
            MsgBox("Debe seleccionar un Tipo de Motivo")
            Return "1"
        End If

        Return "0"
    End Function

    Private Sub LimpiarCampos()
        txt_Id.Text = ""
        txt_Nombre.Text = ""
        txt_Descripcion.Text = ""
        Txt_CtaContable.Text = ""
        ' Resets to active, whereas AsignarMotivo unchecks the box when the stored flag is null.
        chk_Activo.Checked = True
        Cbo_Tipo.SelectedIndex = -1
        ' Delete stays disabled until AsignarMotivo loads an existing record.
        Btn_Eliminar.Enabled = False
        ' Clearing always ends with a newly fetched code, so the form is ready for a new record.
        UltimoCorrelativo()
    End Sub

    ''' <summary>
    ''' Public, so code outside this form can load a motive by its code. Null columns become empty
    ''' text, or an unchecked Activo box.
    ''' </summary>
    Public Sub AsignarMotivo(ByVal CodigoMotivo As String)
        dS_Motivo = Ws.GetMotivosAjusInvById(CodigoMotivo)

        If dS_Motivo.Tables(0).Rows.Count > 0 Then
            If IsDBNull(dS_Motivo.Tables(0).Rows(0)("CodMotivo")) Then
                txt_Id.Text = ""
            Else
                txt_Id.Text = dS_Motivo.Tables(0).Rows(0)("CodMotivo")
            End If

            If IsDBNull(dS_Motivo.Tables(0).Rows(0)("NombreMotivo")) Then
                txt_Nombre.Text = ""
            Else
                txt_Nombre.Text = dS_Motivo.Tables(0).Rows(0)("NombreMotivo")
            End If

            If IsDBNull(dS_Motivo.Tables(0).Rows(0)("CuentaContable")) Then
                Txt_CtaContable.Text = ""
            Else
                Txt_CtaContable.Text = dS_Motivo.Tables(0).Rows(0)("CuentaContable")
            End If


            If IsDBNull(dS_Motivo.Tables(0).Rows(0)("DescripcionMotivo")) Then
                txt_Descripcion.Text = ""
            Else
                txt_Descripcion.Text = dS_Motivo.Tables(0).Rows(0)("DescripcionMotivo")
            End If

            If IsDBNull(dS_Motivo.Tables(0).Rows(0)("Activo")) Then
                chk_Activo.Checked = False
            Else
                ' The comparison is late-bound, so the stored value must be convertible to
                ' Boolean.
                If dS_Motivo.Tables(0).Rows(0)("Activo") = True Then
                    chk_Activo.Checked = True
                Else
                    chk_Activo.Checked = False
                End If
            End If

            txt_Nombre.Focus()
            Btn_Eliminar.Enabled = True

        Else
            ' When no row matches, the current fields are left as they are and only the focus
            ' moves.
            txt_Nombre.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Only Advertencia (red) and Exito (green) are handled, and any other Tipo leaves the banner
    ''' unchanged. Both cases show white text and start Timer1 with a 5000 ms interval.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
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

    ''' <summary>
    ''' The shortcuts go through PerformClick, so they follow the same validation and confirmation
    ''' steps as the buttons.
    ''' </summary>
    Private Sub Frm_MaestroMotivosAjustesInv_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Btn_Guardar.PerformClick()
            Case Keys.F3
                Btn_Busqueda.PerformClick()
            Case Keys.F4
                Btn_Cancelar.PerformClick()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

End Class
