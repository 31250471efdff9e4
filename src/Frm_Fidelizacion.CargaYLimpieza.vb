' Sets up the loyalty-program entry form on load: it fetches existing loyalty data and the next
' program code from Ws, fills the level combo, resets every input, then reads the service
' parametrization to show or hide the level controls. LimpiarControles calls Correlativo itself,
' so each reset also refreshes the code; the combo is filled before the reset clears its
' selection.
Partial Public Class Frm_Fidelizacion
    Inherits System.Windows.Forms.Form

    Private Sub Frm_Fidelizacion_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        DatosFidelizacion = Ws.GetFidelizacionSelectByCodigo("")

        'Fidelizacion automatica o Activacion manual al momento de crear el cliente
        Call Correlativo()
        Call LlenarComboNivel()
        Call LimpiarControles()

        Dim dataParm As New DataSet
        dataParm = Ws.GetParametrizacionFidelizacion()
        ' With no table or no row, both flags keep the values they had before load.
        If dataParm.Tables.Count > 0 AndAlso dataParm.Tables(0).Rows.Count > 0 Then
            ' A database null counts as False; any other value is converted to Boolean on
            ' assignment.
            FidelizacionPorNivel = If(IsDBNull(dataParm.Tables(0).Rows(0)("FidelizarPorNivel")), False, dataParm.Tables(0).Rows(0)("FidelizarPorNivel"))
            AutoFidelizarCliente = If(IsDBNull(dataParm.Tables(0).Rows(0)("AutoFidelizarCliente")), False, dataParm.Tables(0).Rows(0)("AutoFidelizarCliente"))
        End If

        If FidelizacionPorNivel Then
            Cbo_Nivel.Visible = True
            Txt_PtosParaNivel.Visible = True
            Label18.Visible = True
            Label19.Visible = True
            Label20.Visible = True
        Else
            Cbo_Nivel.Visible = False
            Txt_PtosParaNivel.Visible = False
            Label18.Visible = False
            Label19.Visible = False
            Label20.Visible = False
        End If
    End Sub

    Private Sub LlenarComboNivel()
        Try
            Dim dtNivel As New DataTable

            dtNivel.TableName = "Niveles"
            dtNivel.Columns.Add("Value", GetType(Integer))
            dtNivel.Columns.Add("Display", GetType(String))

            ' Row i shows as "NIVEL i", so value 3 displays "NIVEL 3".
            For i As Integer = 1 To 10 'Niveles de fidelizacion
                dtNivel.Rows.Add(i, $"NIVEL {i}")
            Next

            Cbo_Nivel.DataSource = dtNivel
            Cbo_Nivel.DisplayMember = Trim(dtNivel.Columns("Display").ColumnName)
            Cbo_Nivel.ValueMember = Trim(dtNivel.Columns("Value").ColumnName)
            ' Index -1 leaves no level selected until the user picks one.
            Cbo_Nivel.SelectedIndex = -1

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Correlativo()
        Txt_CodFidelizacion.Text = Ws.GetNextFidelizacionNumber()
    End Sub

    Private Sub LimpiarControles()
        Call Correlativo()
        Txt_NombreFidelizacion.Text = ""
        Chk_Bloqueado.Checked = False
        Chk_Descuento.Checked = False
        GrpBx_DescuentoFidelidad.Enabled = False
        ' Zero is written with two decimals in the current culture, such as "0.00".
        Txt_PorcDescFidelidad.Text = FormatNumber(0, 2)
        Chk_AcumulaPuntos.Checked = False
        GrpBx_AcumulacionPuntos.Enabled = False
        Txt_MaxPuntosAGanar.Text = FormatNumber(0, 2)
        Rb_ConsumoEnFactura.Checked = False
        Rb_ProdSeleccionado.Checked = False
        Cbo_Nivel.SelectedIndex = -1
        Txt_PtosParaNivel.Text = FormatNumber(0, 2)
    End Sub

End Class
