''' <summary>
''' Runs a Windows Forms screen for opening an operational cash box and reviewing its movements.
''' BuscarAperturaCajaOperativa copies one opening record into the text fields by column index and
''' keeps the already-transferred amount in TransferidoBase. Sumar then rebuilds the total and the
''' balance from those fields, while the TextChanged handler on the opening amount keeps a simpler
''' total in step as the user types. Btn_Procesar acts on its caption: "Abrir caja" saves through
''' CreateUpdateAperturaCajaEgreso, shows the transaction controls and sets the caption to
''' "Aceptar", which closes the form. Load fills DatosLinea, which Imprimir later copies into a
''' report table handed to the shared report form through Globales, and TipoCajaOperativa chooses
''' the grid layout and the name column printed.
''' </summary>
Public Class Frm_CajaO_Compacta
    ''' <summary>
    ''' Holds the string returned by the save call; Btn_Guardar_Click treats "0" as success and
    ''' anything else as a save error.
    ''' </summary>
    Private Resultado As String
    ''' <summary>
    ''' Shared by BuscarAperturaCajaOperativa and BuscarCajaOperativa, so each lookup replaces the
    ''' previous result.
    ''' </summary>
    Private DatosBusqueda As New DataSet
    ''' <summary>
    ''' Filled once in Load and read afterwards by Btn_Imprimir_Click and Imprimir; it stays the
    ''' report source even after the grid is rebound to Data_Linea_Hija.
    ''' </summary>
    Public DatosLinea As New DataSet
    Private Correlativo As String
    Private MontoResta As Decimal = 0
    ''' <summary>
    ''' Set only by BuscarAperturaCajaOperativa from column 15, or 0 when that column is null. Until
    ''' an opening is loaded it is 0, so Sumar's transferred total is just the txt_transferencia
    ''' value.
    ''' </summary>
    Private TransferidoBase As Decimal = 0
    ''' <summary>
    ''' Cuenta and Contra are filled from columns 2 and 3 by BuscarCajaOperativa and are both reset
    ''' to "" when the lookup returns no row.
    ''' </summary>
    Private Cuenta As String = ""
    Private Contra As String = ""
    Public DatosTranf1 As New DataSet
    Public CodigoCajaOperativa As String
    ''' <summary>
    ''' True selects the layout with Descripcion in darformato and makes Imprimir print Descripcion;
    ''' False, which Load sets, selects NombreConductor. Sumar computes the same figures in both
    ''' cases.
    ''' </summary>
    Public TipoCajaOperativa As Boolean
    Public CodigoCajaOperativaHija As String
    Private Monto As Decimal
    Private Principal As New DataSet
    Private Hija As New DataSet
    ''' <summary>
    ''' Both line tables get their column schema in Load; only Data_Linea_Hija is then bound to the
    ''' grid.
    ''' </summary>
    Private Data_Linea_Principal As New DataSet
    Private Data_Linea_Hija As New DataSet
    Public Id_CajaOperativaHija As String
    Private SaldoAnteriorCajaOperativaHija As Decimal
    Public CodigoGasto As String
    Public CodigoCierre As String
    Public TituloReporte As String

    ''' <summary>
    ''' Resets the concept combo and the child-box fields. Setting SelectedIndex to -1 raises
    ''' Cbo_concepto_caja_SelectedIndexChanged1, which does nothing for index -1.
    ''' </summary>
    Sub LimpiarToolstrip()
        Cbo_concepto_caja.SelectedIndex = -1
        Txt_CajaDesc_Hija.Text = ""
        Txt_MontoCajaHija.Text = ""
        Txt_Origen.Text = ""
    End Sub
    ''' <summary>
    ''' Recomputes the opening figures as total = opening + previous balance and balance = total -
    ''' debits + transferred. Each empty field counts as zero through ValorMonto.
    ''' </summary>
    Sub Sumar()
        ' Empty fields count as zero. A non-numeric field makes CDec throw; the catch then shows a
        ' message and the sum assigns none of its results.
        Try

            If TipoCajaOperativa = True Then

                ' Writing "0" into the empty opening field raises Txt_montoapertura_TextChanged
                ' before the sums below. That handler's total and balance are then overwritten by
                ' the assignments at the end of this branch.
                If Txt_montoapertura.Text = "" Then Txt_montoapertura.Text = 0
                ' The transferred total is the loaded amount plus txt_transferencia, so repeated
                ' calls give the same result: transferido 100 and transferencia 50 give 150 each time.
                Dim Transferido As Decimal = TransferidoBase + ValorMonto(txt_transferencia.Text)
                Dim Total As Decimal = ValorMonto(Txt_montoapertura.Text) + ValorMonto(Txt_saldoanterior.Text)

                ' Example: opening 100 and previous balance 50 give a total of 150; with debits 30
                ' and transferred 20 the balance is 150 - 30 + 20 = 140.
                Dim Saldo As Decimal = (Total - ValorMonto(Txt_debitos.Text)) + Transferido
                ' The Decimal results are turned back into text with the current culture, and CDec
                ' reads them back with the same culture on the next call.
                txt_transferido.Text = Transferido
                Txt_totalapertura.Text = Total
                Txt_saldo.Text = Saldo
            Else
                ' This branch repeats the calculation above unchanged, so TipoCajaOperativa has no
                ' effect on the figures.
                If Txt_montoapertura.Text = "" Then Txt_montoapertura.Text = 0
                Dim Transferido As Decimal = TransferidoBase + ValorMonto(txt_transferencia.Text)
                Dim Total As Decimal = ValorMonto(Txt_montoapertura.Text) + ValorMonto(Txt_saldoanterior.Text)

                Dim Saldo As Decimal = (Total - ValorMonto(Txt_debitos.Text)) + Transferido
                txt_transferido.Text = Transferido
                Txt_totalapertura.Text = Total
                Txt_saldo.Text = Saldo
            End If
        Catch
            MensajeLocal("Monto no válido", Globales.TipoMensaje.Advertencia)
        End Try

    End Sub
    ''' <summary>
    ''' Maps "" to 0 and otherwise converts with CDec, which throws on non-numeric text. Callers
    ''' depend on Sumar's Try to catch that error; whitespace-only text is not treated as empty.
    ''' </summary>
    Private Function ValorMonto(Texto As String) As Decimal
        If Texto = "" Then Return 0
        Return CDec(Texto)
    End Function
    ''' <summary>
    ''' Loads the opening record for Codigo and copies row 0's columns into the fields by position.
    ''' A null column becomes "". If there is no row, the previously shown values stay and the
    ''' opening amount becomes editable for a new entry.
    ''' </summary>
    Public Sub BuscarAperturaCajaOperativa(Codigo As String)
        DatosBusqueda = Ws.GetAperturaCajaOperativaEgresoSelect(Codigo)

        If DatosBusqueda.Tables(0).Rows.Count > 0 Then

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)(0)) = True Then
                Txt_AperturaCierre.Text = ""
            Else
                Txt_AperturaCierre.Text = DatosBusqueda.Tables(0).Rows(0)(0)
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)(1)) = True Then
                Txt_CajaDesc.Text = ""
            Else
                Txt_CajaDesc.Text = DatosBusqueda.Tables(0).Rows(0)(1)
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)(3)) = True Then
                Txt_fecha.Text = ""
            Else
                Txt_fecha.Text = DatosBusqueda.Tables(0).Rows(0)(3)
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)(4)) = True Then
                Txt_montoapertura.Text = ""
            Else
                ' Setting this field raises Txt_montoapertura_TextChanged, which recomputes total
                ' and balance from whatever the previous-balance field holds at that moment. The
                ' total and balance must therefore be assigned after this line so the loaded
                ' values win.
                Txt_montoapertura.Text = DatosBusqueda.Tables(0).Rows(0)(4)
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)(5)) = True Then
                Txt_saldoanterior.Text = ""
            Else
                Txt_saldoanterior.Text = DatosBusqueda.Tables(0).Rows(0)(5)
            End If



            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)(6)) = True Then
                Txt_totalapertura.Text = ""
            Else
                Txt_totalapertura.Text = DatosBusqueda.Tables(0).Rows(0)(6)
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)(11)) = True Then
                Txt_saldo.Text = ""
            Else
                ' The loaded balance is column 11 minus column 12, with a null column 12 counted
                ' as 0. For example, 500 and 120 give 380. Sumar at the end of this method
                ' replaces it with its own formula whenever all fields are numeric.
                Txt_saldo.Text = DatosBusqueda.Tables(0).Rows(0)(11) - If(IsDBNull(DatosBusqueda.Tables(0).Rows(0)(12)), 0, DatosBusqueda.Tables(0).Rows(0)(12))
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)(12)) = True Then
                Txt_debitos.Text = ""
            Else
                Txt_debitos.Text = DatosBusqueda.Tables(0).Rows(0)(12)
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)(14)) = True Then
                txt_transferencia.Text = ""
            Else
                txt_transferencia.Text = DatosBusqueda.Tables(0).Rows(0)(14)
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)(15)) = True Then
                txt_transferido.Text = ""
                TransferidoBase = 0
            Else
                txt_transferido.Text = DatosBusqueda.Tables(0).Rows(0)(15)
                ' The stored transferred amount becomes the base that Sumar adds the editable
                ' transfer to. It converts implicitly from the cell's Object value to Decimal.
                TransferidoBase = DatosBusqueda.Tables(0).Rows(0)(15)
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)(2)) = True Then
                Txt_codigocaja.Text = ""
            Else
                Txt_codigocaja.Text = DatosBusqueda.Tables(0).Rows(0)(2)
            End If


            ' Once an opening is loaded, only the transfer stays editable: the opening amount is
            ' locked and focus moves to the transfer field.
            Btn_visualizar_tranf.Enabled = True
            txt_transferencia.ReadOnly = False
            Txt_montoapertura.ReadOnly = True
            txt_transferencia.Focus()
            ' Rebuilds the total and balance from the freshly loaded fields so the screen shows
            ' Sumar's figures rather than the raw columns 6 and 11.
            Call Sumar()

        Else
            ' No opening exists for this code, so the amount is unlocked for a new opening.
            Txt_montoapertura.ReadOnly = False
            Txt_CajaDesc.Focus()
        End If
    End Sub

    Public Sub BuscarSaldos(Codigo As String)

    End Sub

    Public Sub SaldoAnterior(Codigo As String)


    End Sub

    Public Function Correlativos(Tipo As String) As String


    End Function

    Private Sub ObtenerFoco(sender As System.Object, e As System.EventArgs) Handles Txt_AperturaCierre.GotFocus, Txt_CajaDesc.GotFocus
    End Sub

    ''' <summary>
    ''' Enter in the balance field is swallowed (Handled = True) and triggers the process button
    ''' instead.
    ''' </summary>
    Private Sub Txt_saldo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            Btn_Procesar.PerformClick()
        End If
    End Sub

    Private Sub DejarFoco(sender As System.Object, e As System.EventArgs) Handles Txt_AperturaCierre.LostFocus, Txt_CajaDesc.LostFocus

    End Sub
    Private Sub LimpiarControles()


    End Sub
    ''' <summary>
    ''' Runs each time the form is activated, so focus returns to the description field on every
    ''' switch back to this form.
    ''' </summary>
    Private Sub Frm_CajaO_C_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Txt_CajaDesc.Focus()

    End Sub

    Private Sub Frm_CajaO_Compacta_ClientSizeChanged(sender As Object, e As System.EventArgs) Handles Me.ClientSizeChanged

    End Sub

    Private Sub Frm_CajaO_Compacta_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' F1 processes, F2 searches openings, F3 cancels and Esc closes. Keys typed inside child
    ''' controls reach this handler only when the form's KeyPreview is on.
    ''' </summary>
    Private Sub Frm_Destino_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                Btn_Procesar.PerformClick()
            Case Keys.F2
                Btn_BusquedaAperturaCierre.PerformClick()
            Case Keys.F3
                Btn_Cancelar.PerformClick()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' The order matters here: darformato indexes grid columns by name, so it must run while the
    ''' grid is bound to DatosLinea, whose columns it names. A missing name makes Columns return
    ''' Nothing and the property access throw. The grid is only then rebound to the local
    ''' Data_Linea_Hija table.
    ''' </summary>
    Private Sub Frm_CajaO_C_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call LimpiarControles()
        ' Stores today's date as text in the current culture's short date format.
        Txt_fecha.Text = Date.Today
        lbl_estatus.Text = "Sin estatus"
        DatosLinea = Ws.GetCajaOperativaLineCompactaHija("*123*")
        Grd_Busqueda.DataSource = DatosLinea.Tables(0)
        FormatearGrid(Grd_Busqueda)
        CargarCombo_cbo_concepto()
        ' Forces the layout without Descripcion before darformato and sets the name column that
        ' Imprimir uses unless another caller changes this field later.
        TipoCajaOperativa = False
        Call darformato()

        ' Each table is added as "Linea" to its own DataSet, so Tables(0) at the rebind below is
        ' that single table.
        Data_Linea_Principal.Tables.Add("Linea")
        Data_Linea_Principal.Tables("Linea").Columns.Add("Fecha", GetType(String))
        Data_Linea_Principal.Tables("Linea").Columns.Add("Tipodoc", GetType(String))
        Data_Linea_Principal.Tables("Linea").Columns.Add("Caja", GetType(String))
        Data_Linea_Principal.Tables("Linea").Columns.Add("Monto", GetType(Decimal))
        Data_Linea_Principal.Tables("Linea").Columns.Add("Ingreso", GetType(Decimal))
        Data_Linea_Principal.Tables("Linea").Columns.Add("Egreso", GetType(Decimal))
        Data_Linea_Principal.Tables("Linea").Columns.Add("Saldo", GetType(Decimal))
        Data_Linea_Principal.Tables("Linea").Columns.Add("CodigoCajaOperativa", GetType(String))


        Data_Linea_Hija.Tables.Add("Linea")
        Data_Linea_Hija.Tables("Linea").Columns.Add("Fecha", GetType(String))
        Data_Linea_Hija.Tables("Linea").Columns.Add("Conductor", GetType(String))
        Data_Linea_Hija.Tables("Linea").Columns.Add("Monto", GetType(Decimal))
        Data_Linea_Hija.Tables("Linea").Columns.Add("Tipodoc", GetType(String))
        Data_Linea_Hija.Tables("Linea").Columns.Add("Anulado", GetType(String))
        Data_Linea_Hija.Tables("Linea").Columns.Add("Saldo", GetType(Decimal))
        Grd_Busqueda.DataSource = Data_Linea_Hija.Tables(0)

    End Sub

    ''' <summary>
    ''' The item order is relied on elsewhere: Cbo_concepto_caja_SelectedIndexChanged1 identifies
    ''' "Abrir caja principal" by index 1. Items are appended, so a second call would duplicate
    ''' them.
    ''' </summary>
    Sub CargarCombo_cbo_concepto()
        Cbo_concepto_caja.Items.Add("Abrir caja hija")
        Cbo_concepto_caja.Items.Add("Abrir caja principal")
        Cbo_concepto_caja.Items.Add("Transferencia a caja hija")
        Cbo_concepto_caja.Items.Add("Transferencia propia")
    End Sub

    ''' <summary>
    ''' Opens the shared search form with Show, which does not wait, so nothing is read back in this
    ''' method. Caso is set before Show.
    ''' </summary>
    Private Sub Btn_buscarcaja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_buscarcaja.Click
        Dim Buscar As New Frm_Busqueda
        Buscar.StartPosition = FormStartPosition.CenterScreen
        Buscar.Caso = "CAJAOPERATIVACOMPACTA"
        Buscar.Text = "Buscar Caja Operativa"
        Buscar.Lbl_Buscar.Text = "Codigo/Nombre"
        Buscar.Show()
        Buscar.Txt_Filtro.Focus()
    End Sub

    Public Sub Saldos(Codigo As String)

    End Sub

    Public Sub CargarDatosLine(ByVal codigo As String)

    End Sub
    ''' <summary>
    ''' Applies one of two column layouts to Grd_Busqueda according to TipoCajaOperativa. Every
    ''' column named here must exist in the grid's current source, or the name lookup yields Nothing
    ''' and the call fails.
    ''' </summary>
    Private Sub darformato()
        If TipoCajaOperativa = True Then

            Me.Grd_Busqueda.Columns("Codigo").HeaderText = "Codigo"
            Me.Grd_Busqueda.Columns("Fecha").HeaderText = "Fecha"

            Me.Grd_Busqueda.Columns("TipoDoc").HeaderText = "Tipo documento"

            Me.Grd_Busqueda.Columns("Descripcion").HeaderText = "Caja operativa"
            Me.Grd_Busqueda.Columns("TotalRecibo").HeaderText = "Monto"
            Me.Grd_Busqueda.Columns("Observaciones").HeaderText = "Observaciones"

            Me.Grd_Busqueda.Columns("Ingreso").HeaderText = "Ingreso"
            Me.Grd_Busqueda.Columns("Egreso").HeaderText = "Egreso"
            Me.Grd_Busqueda.Columns("Saldo").HeaderText = "Saldo"
            Me.Grd_Busqueda.Columns("Anulado").HeaderText = "Anulado"

            ' These columns are hidden from view but stay in the bound data.
            Me.Grd_Busqueda.Columns("Ingreso").Visible = False
            Me.Grd_Busqueda.Columns("Egreso").Visible = False
            Me.Grd_Busqueda.Columns("Saldo").Visible = False
            Me.Grd_Busqueda.Columns("Id_CajaOperativaAfectada").Visible = False

            ' The Fill columns share the width left over, while Anulado is sized to its content.
            Me.Grd_Busqueda.Columns("Codigo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Me.Grd_Busqueda.Columns("Fecha").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            Me.Grd_Busqueda.Columns("TipoDoc").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            Me.Grd_Busqueda.Columns("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Me.Grd_Busqueda.Columns("TotalRecibo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Me.Grd_Busqueda.Columns("Observaciones").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Me.Grd_Busqueda.Columns("Anulado").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

            ' Amounts are right-aligned so the figures line up.
            Me.Grd_Busqueda.Columns("TotalRecibo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight

        Else

            Me.Grd_Busqueda.Columns("Codigo").HeaderText = "Codigo"
            Me.Grd_Busqueda.Columns("Fecha").HeaderText = "Fecha"
            Me.Grd_Busqueda.Columns("NombreConductor").HeaderText = "Beneficiario"
            Me.Grd_Busqueda.Columns("TotalRecibo").HeaderText = "Monto"
            Me.Grd_Busqueda.Columns("TipoDoc").HeaderText = "Tipo documento"
            Me.Grd_Busqueda.Columns("Observaciones").HeaderText = "Observaciones"
            Me.Grd_Busqueda.Columns("Saldo").HeaderText = "Saldo"
            Me.Grd_Busqueda.Columns("Anulado").HeaderText = "Anulado"
            ' In this layout only Saldo is hidden.
            Me.Grd_Busqueda.Columns("Saldo").Visible = False
            Me.Grd_Busqueda.Columns("Codigo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Me.Grd_Busqueda.Columns("Fecha").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Me.Grd_Busqueda.Columns("NombreConductor").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Me.Grd_Busqueda.Columns("TotalRecibo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Me.Grd_Busqueda.Columns("TipoDoc").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Me.Grd_Busqueda.Columns("Observaciones").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Me.Grd_Busqueda.Columns("Anulado").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            Me.Grd_Busqueda.Columns("TotalRecibo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight


        End If

    End Sub

    ''' <summary>
    ''' Looks up the cash box by code and keeps columns 2 and 3 of the first row in Cuenta and
    ''' Contra, using "" for null columns and for an empty result.
    ''' </summary>
    Public Sub BuscarCajaOperativa(Caja As String)
        DatosBusqueda = Ws.GetCajaOperativaSelect(Caja)

        If DatosBusqueda.Tables(0).Rows.Count > 0 Then


            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)(2)) = True Then
                Cuenta = ""
            Else
                Cuenta = DatosBusqueda.Tables(0).Rows(0)(2)
            End If
            If IsDBNull(DatosBusqueda.Tables(0).Rows(0)(3)) = True Then
                Contra = ""
            Else
                Contra = DatosBusqueda.Tables(0).Rows(0)(3)
            End If

        Else
            Cuenta = ""
            Contra = ""
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides the transaction strip together with the concept combo, child-box description,
    ''' search button and amount as one group.
    ''' </summary>
    Public Sub ActivarControlesCajaPrincipal(Valor As Boolean)
        ToolStrip_Transacciones.Visible = Valor
        Cbo_concepto_caja.Visible = Valor
        Txt_CajaDesc_Hija.Visible = Valor
        Btn_BuscarCajasHijas.Visible = Valor
        Txt_MontoCajaHija.Visible = Valor
    End Sub
    ''' <summary>
    ''' The button's caption selects the action, so any code that changes Btn_Procesar.Text also
    ''' changes what the next click or F1 press does.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Procesar.Click
        Select Case Btn_Procesar.Text
            Case "Abrir caja"
                ' The opening is saved as in Frm_CajaO_A, with this form's balance and debits.
                Resultado = Ws.CreateUpdateAperturaCajaEgreso(Txt_AperturaCierre.Text, Txt_CajaDesc.Text, Txt_fecha.Text,
                                                              Txt_montoapertura.Text, Txt_saldoanterior.Text, Txt_totalapertura.Text, False,
                                                              CodigoCajaOperativa, Date.Now, Date.Now, Usuario,
                                                              Txt_saldo.Text, Txt_debitos.Text, False, txt_transferencia.Text, txt_transferido.Text)
                If Resultado = "0" Then
                    ' The transaction strip is shown only once the opening is saved.
                    ActivarControlesCajaPrincipal(True)
                    ' The audit entry and success message are written only after the save returned
                    ' "0".
                    CreateAuditoria(Usuario, Me.Text, "Guardo/Actualizó Apertura de Caja Operativa: " & Txt_AperturaCierre.Text, Date.Now, "Agregar/Actualizar", Usuario)
                    MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
                    Txt_CajaDesc.Focus()
                    ' After a successful opening the caption becomes "Aceptar", so the next click
                    ' closes the form rather than saving again.
                    Btn_Procesar.Text = "Aceptar"
                    Btn_CerrarAnular.Text = "Cerrar"
                    Btn_Transacciones.Enabled = False
                    Btn_CerrarAnular.Enabled = True
                    Txt_montoapertura.ReadOnly = True

                    ' Expects both fields to hold numbers, since these CDec calls are outside any
                    ' Try. Example: 100 and 50 give 150 for both the total and the provisional
                    ' balance, and Sumar then overwrites the balance with debits and transfers
                    ' included.
                    Txt_totalapertura.Text = CDec(Txt_montoapertura.Text) + CDec(Txt_saldoanterior.Text)
                    Txt_saldo.Text = (CDec(Txt_montoapertura.Text) + CDec(Txt_saldoanterior.Text))
                    Call Sumar()

                Else
                    MensajeLocal(msg_app_save_error, Globales.TipoMensaje.Advertencia)
                End If
            Case "Guardar"
                Correlativos("Apertura")
            Case "Aceptar"
                Me.Close()
            Case "Anular caja"

            Case "Cerrar caja"


        End Select

    End Sub

    ''' <summary>
    ''' Same search launch as Btn_buscarcaja_Click but with the Caso for closed openings, so the
    ''' search form looks up a different kind of record.
    ''' </summary>
    Private Sub Btn_Busqueda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_BusquedaAperturaCierre.Click
        Dim Buscar As New Frm_Busqueda
        Buscar.StartPosition = FormStartPosition.CenterScreen
        Buscar.Caso = "CAJAOPERATIVACERRADA"
        Buscar.Text = "Buscar Cierre Caja Operativa"
        Buscar.Lbl_Buscar.Text = "Codigo/Nombre"
        Buscar.Show()
        Buscar.Txt_Filtro.Focus()
    End Sub

    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        ' This check counts the DatosLinea rows that Imprimir reads, not the grid rows: after Load
        ' the grid shows Data_Linea_Hija, so the two counts can differ.
        If DatosLinea.Tables(0).Rows.Count > 0 Then
            ' CodigoCierre and TituloReporte are set before Imprimir runs so these public values
            ' describe the summary report.
            CodigoCierre = ""
            TituloReporte = "RESUMEN"
            Imprimir()
        End If
    End Sub
    ''' <summary>
    ''' Copies each DatosLinea row into a fixed report schema and hands the result to the shared
    ''' report form. Rows.Add takes values positionally, so the argument order must match the column
    ''' order below. Any conversion failure, such as a null "anulado" passed to CBool, goes to the
    ''' outer Catch, which closes the splash and shows the message.
    ''' </summary>
    Private Sub Imprimir()
        Try
            Dim Dt_Reporte As New DataSet
            Dt_Reporte.Tables.Add("Table")

            ' Fecha is typed DateTime, so each source value must convert to a date; the
            ' NombreConductor column receives either Descripcion or NombreConductor depending on
            ' TipoCajaOperativa.
            Dt_Reporte.Tables(0).Columns.Add("Fecha", GetType(DateTime))
            Dt_Reporte.Tables(0).Columns.Add("NombreConductor", GetType(String))
            Dt_Reporte.Tables(0).Columns.Add("TotalRecibo", GetType(Decimal))
            Dt_Reporte.Tables(0).Columns.Add("TipoDoc", GetType(String))
            Dt_Reporte.Tables(0).Columns.Add("Codigo", GetType(String))
            Dt_Reporte.Tables(0).Columns.Add("Observaciones", GetType(String))
            Dt_Reporte.Tables(0).Columns.Add("Anulado", GetType(String))

            If TipoCajaOperativa = True Then

                For i As Integer = 0 To DatosLinea.Tables(0).Rows.Count - 1

                    Dt_Reporte.Tables(0).Rows.Add(DatosLinea.Tables(0).Rows(i)("Fecha"),
                                                  DatosLinea.Tables(0).Rows(i)("Descripcion"),
                                                  DatosLinea.Tables(0).Rows(i)("TotalRecibo"),
                                                  DatosLinea.Tables(0).Rows(i)("TipoDoc"),
                                                  DatosLinea.Tables(0).Rows(i)("Codigo"),
                                                  DatosLinea.Tables(0).Rows(i)("Observaciones"),
                                                  If(CBool(DatosLinea.Tables(0).Rows(i)("anulado")), "**", ""))
                Next

            Else

                For i As Integer = 0 To DatosLinea.Tables(0).Rows.Count - 1

                    Dt_Reporte.Tables(0).Rows.Add(DatosLinea.Tables(0).Rows(i)("Fecha"),
                                                  DatosLinea.Tables(0).Rows(i)("NombreConductor"),
                                                  DatosLinea.Tables(0).Rows(i)("TotalRecibo"),
                                                  DatosLinea.Tables(0).Rows(i)("TipoDoc"),
                                                  DatosLinea.Tables(0).Rows(i)("Codigo"),
                                                  DatosLinea.Tables(0).Rows(i)("Observaciones"),
                                                  If(CBool(DatosLinea.Tables(0).Rows(i)("anulado")), "**", ""))
                Next
            End If

            Globales.Show_Progress(msg_loading, 30)
            ' Globales.Data_Reporte is cleared and then given a copy made with DataSet.Copy, so
            ' the report reads a separate data set rather than the local Dt_Reporte.
            Globales.Data_Reporte = Nothing
            Globales.Reporte = "Cierre"
            Globales.Data_Reporte = Dt_Reporte.Copy()


            ' If the report form is already open it is closed and shown again. Closing disposes
            ' the default My.Forms instance, so the next access builds a new one that reads the
            ' new Globales data.
            If Not My.Forms.ReportsLaunch.Created Then
                My.Forms.ReportsLaunch.Show()
            Else
                My.Forms.ReportsLaunch.Close()
                My.Forms.ReportsLaunch.Show()
            End If
            CerrarSplashRobusto()

            Try
                CerrarSplashRobusto()
            Catch ex As Exception

            End Try


        Catch ex As Exception
            Try
                CerrarSplashRobusto()
            Catch
            End Try
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the message bar in red for 10 seconds on a warning or in green for 5 seconds on
    ''' success. Any other Tipo value leaves the bar unchanged.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()

            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()

        End Select
    End Sub
    ''' <summary>
    ''' Hides the bar and stops the timer on the first tick, so each message is shown for one
    ''' interval only.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
    ''' <summary>
    ''' Enter is swallowed and replaced with a Tab keystroke, which moves focus to the next control
    ''' in tab order.
    ''' </summary>
    Private Sub Campos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_CajaDesc.KeyPress, Txt_AperturaCierre.KeyPress, Txt_codigocaja.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send(ChrW(Keys.Tab))
        End If
    End Sub

    ''' <summary>
    ''' Opens the default Frm_CajaO_A instance, or brings it to the front if it is already open, and
    ''' loads the opening whose code is the current description text. Nothing happens when the
    ''' description is empty, and any error is ignored.
    ''' </summary>
    Private Sub Lbl_flete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lbl_AperturaCaja.Click
        Try
            If Txt_CajaDesc.TextLength > 0 Then
                If Not My.Forms.Frm_CajaO_A.Created Then
                    My.Forms.Frm_CajaO_A.StartPosition = FormStartPosition.CenterScreen
                    My.Forms.Frm_CajaO_A.Show()
                    My.Forms.Frm_CajaO_A.BuscarAperturaCajaOperativa(Txt_CajaDesc.Text)
                Else
                    My.Forms.Frm_CajaO_A.BringToFront()
                    My.Forms.Frm_CajaO_A.BuscarAperturaCajaOperativa(Txt_CajaDesc.Text)
                End If
            End If
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Does the same for Frm_CajaOperativa with the cash-box code, and returns early when no code
    ''' is shown.
    ''' </summary>
    Private Sub Lbl_aumento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Txt_codigocaja.Text = "" Then
            Exit Sub
        End If

        If Not My.Forms.Frm_CajaOperativa.Created Then
            My.Forms.Frm_CajaOperativa.StartPosition = FormStartPosition.CenterScreen
            My.Forms.Frm_CajaOperativa.Show()
            My.Forms.Frm_CajaOperativa.BuscarCajaOperativa(Txt_codigocaja.Text)
        Else

            My.Forms.Frm_CajaOperativa.BringToFront()
            My.Forms.Frm_CajaOperativa.BuscarCajaOperativa(Txt_codigocaja.Text)
        End If

    End Sub
    Private Sub Cbo_concepto_caja_SelectedIndexChanged(sender As Object, e As EventArgs)
        If Cbo_concepto_caja.SelectedItem = "Transferencia propia" Then
            Txt_CajaDesc_Hija.Text = Txt_CajaDesc.Text
        End If
    End Sub
    ''' <summary>
    ''' The child-box search opens only when a main description is present and the concept is one of
    ''' the two child-box options.
    ''' </summary>
    Private Sub Btn_BuscarCajasHijas_Click_1(sender As Object, e As EventArgs) Handles Btn_BuscarCajasHijas.Click

        If Txt_CajaDesc.Text.Trim.Length > 0 And (Cbo_concepto_caja.Text = "Abrir caja hija" Or Cbo_concepto_caja.Text = "Transferencia a caja hija") Then
            Dim Buscar As New Frm_Busqueda
            Buscar.StartPosition = FormStartPosition.CenterScreen
            Buscar.Caso = "CAJAOPERATIVACOMPACTAHIJAS"
            Buscar.Text = "Buscar Caja Operativa"
            Buscar.Lbl_Buscar.Text = "Codigo/Nombre"
            Buscar.Show()
            Buscar.Txt_Filtro.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Keeps the total and balance equal to previous balance + opening while the opening amount is
    ''' edited. An empty previous balance is first set to "0", and non-numeric text leaves both
    ''' fields unchanged because the error is ignored. Example: 50 and 10 give 60; debits and
    ''' transfers are added only by Sumar.
    ''' </summary>
    Private Sub Txt_montoapertura_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_montoapertura.TextChanged
        Try
            If Txt_saldoanterior.Text = "" Then Txt_saldoanterior.Text = 0
            Txt_totalapertura.Text = CDec(Txt_saldoanterior.Text) + CDec(Txt_montoapertura.Text)
            Txt_saldo.Text = CDec(Txt_saldoanterior.Text) + CDec(Txt_montoapertura.Text)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Cbo_concepto_caja_SelectedIndexChanged1(sender As Object, e As EventArgs) Handles Cbo_concepto_caja.SelectedIndexChanged

        ' Index 1 is "Abrir caja principal". While the status label reads "Abierta" that choice is
        ' refused and the selection cleared, which raises this handler again with index -1; that
        ' second call matches neither condition and does nothing.
        If Cbo_concepto_caja.SelectedIndex = 1 Then
            If lbl_estatus.Text = "Abierta" Then
                MsgBox("Opción solo disponible para abrir caja principal", MsgBoxStyle.Information)
                Cbo_concepto_caja.SelectedIndex = -1
                Txt_CajaDesc_Hija.Text = ""
                Txt_MontoCajaHija.Text = 0
                Exit Sub
            End If

        End If
        ' For the main opening or a self-transfer, the target is the main box itself, so its
        ' description is copied and the origin field is enabled.
        If Cbo_concepto_caja.SelectedItem = "Transferencia propia" Or Cbo_concepto_caja.SelectedItem = "Abrir caja principal" Then
            Txt_CajaDesc_Hija.Text = Txt_CajaDesc.Text
            Txt_Origen.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Key filtering for the child amount is left to SoloNum.
    ''' </summary>
    Private Sub Txt_MontoCajaHija_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_MontoCajaHija.KeyDown
        SoloNum(sender, e)
    End Sub
End Class
