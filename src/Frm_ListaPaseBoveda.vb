' Shows vault passes (pases a bóveda) for a date range, a status and a cash register, and lets the
' user approve, reject or print them. Btn_Aceptar_Click asks the web service for the list and
' keeps the result in datos. It binds the first table to Data_Auditoria, then Darformato arranges
' the grid's columns and totalizar sums the amounts into approved, pending and rejected totals.
' The approve and reject handlers act on the selected grid row through the web service, then click
' Btn_Aceptar again so the grid and totals are reloaded. The print handler copies datos for the
' report form.
Imports System.Windows.Forms.DataGridView
Public Class Frm_ListaPaseBoveda

    ''' <summary>
    ''' Last query result, shared by the grid binding, totalizar and the print copy; Btn_Salir_Click
    ''' empties its rows and Btn_Aceptar_Click replaces it.
    ''' </summary>
    Dim datos As New DataSet
    ''' <summary>
    ''' Dates actually sent to the service; fechadesde is one day before the picked start date, set
    ''' in Btn_Aceptar_Click.
    ''' </summary>
    Dim fechadesde As Date
    Dim fechahasta As Date
    ''' <summary>
    ''' Raw picker values, used for the from/to order check before the query.
    ''' </summary>
    Dim fecha1 As Date
    Dim fecha2 As Date
    Dim Estatus As Boolean
    Public MOTIVO As String
#Region "imprimir"
    ''' <summary>
    ''' Rejects the selected pass: it refuses passes already approved, rejected or annulled, asks
    ''' for a reason in Frm_Motivo, sends the rejection with that reason and the current user, then
    ''' reloads the list.
    ''' </summary>
    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_rechaza.Click

        ' With an empty grid the click does nothing.
        If Data_Auditoria.Rows.Count = 0 Then
        Else
            Try

                Dim Dta_MovMesa As New DataSet
                Dim Dta_Denominaciones As New DataSet
                Dim Dta_DatosApertura As New DataSet
                Dim FilaActual As Integer
                Dim Distribucion As String = ""


                'PASO 1: VALIDAR EL ESTATUS DE LA SELECCION DEL PASE SI ES ANULADO O RECHAZADO 
                If Data_Auditoria.Rows.Count = 1 Then
                    ' A single row is used directly; otherwise the row of the current cell is
                    ' used, so a row must be selected.
                    FilaActual = 0
                Else
                    FilaActual = Data_Auditoria.CurrentCell.RowIndex()
                End If

                Try
                    ' Status comparisons are exact, so a value in another letter case is not
                    ' stopped here; if reading the cell throws, the checks are passed over and the
                    ' flow continues.
                    If Data_Auditoria.Rows(FilaActual).Cells("Status").Value = "Aprobado" Then
                        FrmMensaje_SoloAceptar.Show("El pase seleccionado ya ha sido aprobado", "Informacion del Sistema")
                        Return
                    End If
                    If Data_Auditoria.Rows(FilaActual).Cells("Status").Value = "Rechazado" Then
                        FrmMensaje_SoloAceptar.Show("El pase seleccionado ya ha sido rechazado", "Informacion del Sistema")
                        Return
                    End If
                    If Data_Auditoria.Rows(FilaActual).Cells("Status").Value = "Anulado" Then
                        FrmMensaje_SoloAceptar.Show("El pase seleccionado ya ha sido anulado", "Informacion del Sistema")
                        Return
                    End If
                Catch ex As Exception

                End Try


                ' Cleared first so a reason left over from an earlier rejection is never sent with
                ' this one.
                MOTIVO = ""

                ' ShowDialog blocks until the reason form closes, so the update below sees what
                ' that form leaves in MOTIVO. When the form already exists it is brought forward
                ' and nothing is sent until the reject action is run again.
                If Not Frm_Motivo.Created Then
                    Frm_Motivo.StartPosition = FormStartPosition.CenterScreen
                    Frm_Motivo.Caso = "RECHAZAR_PASE_BOVEDA"
                    Frm_Motivo.TopMost = True
                    Frm_Motivo.BringToFront()
                    Frm_Motivo.Txt_Motivo.Focus()
                    Frm_Motivo.ShowDialog()
                Else
                    Frm_Motivo.Caso = "RECHAZAR_PASE_BOVEDA"
                    Frm_Motivo.BringToFront()
                    Frm_Motivo.Txt_Motivo.Focus()
                    Return
                End If

                'PASO 2: ACTUALIZAR ESTATUS DEL PASE A "RECHAZADO"
                If Globales.Ws.UpdatePaseBovedaLineRechazado(Trim(Data_Auditoria.Rows(FilaActual).Cells("NroPase").Value), Trim(Data_Auditoria.Rows(FilaActual).Cells("CodCaja").Value), Trim(Data_Auditoria.Rows(FilaActual).Cells("CodApertura").Value), MOTIVO, Usuario) = "0" Then
                    ' Reached only when the service returns "0"; any other reply shows no message.
                    ' PerformClick re-runs the query so the row shows its new status.
                    FrmMensaje_SoloAceptar.Show("Pase rechazado satisfactoriamente", "Informacion del Sistema")
                    Btn_Aceptar.PerformClick()
                End If


            Catch err As Exception
                FrmMensaje_SoloAceptar.Show(err.Message, "Informacion del Sistema")
            End Try

            ' Runs after success, failure or an exception alike, recomputing totals from whatever
            ' datos holds at that point.
            totalizar()

        End If
    End Sub
#End Region

    ''' <summary>
    ''' Adjusts the layout for the COP (peso) display setting, starts both pickers on today, applies
    ''' the optional minimum date and fills the status and register combos.
    ''' </summary>
    Private Sub Frm_Auditoria_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' When pesos are hidden, the peso totals and their label are hidden and the bolivar totals
        ' move into their places.
        If Not ConfigPOS.Interfaces.VisibleCOP Then
            Me.Label6.Visible = False
            Me.Label7.Location = New Point(444, 602)
            Me.txt_COPaprobado.Visible = False
            Me.txt_COPpendiente.Visible = False
            Me.txt_COPrechazado.Visible = False
            Me.txt_BSaprobado.Location = New Point(672, 599)
            Me.txt_BSpendiente.Location = New Point(516, 599)
            Me.txt_BSrechazado.Location = New Point(827, 599)
        End If

        FormatearGrid(Data_Auditoria)

        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        ' With FiltroSENIAT on, neither picker can go earlier than FechaFiltroSENIAT.
        If ConfigPOS.FiltroSENIAT Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If

        llenarcombogrupos()
        llenarcombo()

    End Sub

    Private Sub llenarcombogrupos()
        cbo_EstatusPase.Items.Add("Todos")
        cbo_EstatusPase.Items.Add("Aprobado")
        cbo_EstatusPase.Items.Add("Entregado")
        cbo_EstatusPase.Items.Add("Rechazado")
    End Sub

    ''' <summary>
    ''' Resets the filters and the grid; datos.Clear removes the rows but keeps the tables, so
    ''' totalizar then shows every total as 0.00.
    ''' </summary>
    Private Sub Btn_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        Data_Auditoria.DataSource = Nothing
        cbo_EstatusPase.Text = ""

        datos.Clear()
        totalizar()
    End Sub
    ''' <summary>
    ''' Runs the query. It is also run by Enter in DateHasta and after each successful approval or
    ''' rejection.
    ''' </summary>
    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click
        ' Drops the previous result and unbinds the grid before validating, so a refused query
        ' leaves an empty grid.
        If datos.Tables.Count > 0 Then
            datos.Tables.Clear()
            Data_Auditoria.DataSource = Nothing
        End If

        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value

        ' The start date is shifted back one day before sending: picking the 10th to the 12th
        ' sends the 9th to the 12th.
        fechadesde = fecha1.AddDays(-1)
        fechahasta = fecha2

        If fecha1 > fecha2 Then
            MensajeLocal("La fecha desde no puede ser mayor que la fecha hasta", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
        ' With no status chosen, the list is opened for the user and nothing is queried.
        If cbo_EstatusPase.Text = "" Then
            cbo_EstatusPase.DroppedDown = True
            cbo_EstatusPase.Focus()
            Exit Sub
        End If
        datos = Nothing

        ' The register filter is the combo's text as shown, including "TODAS" or an empty string.
        If cbo_EstatusPase.Text = "Todos" Then
            datos = Globales.Ws.ListadoTodosPasesLiberadosRechazados(fechadesde, fechahasta, cbo_caja.Text)
        Else
            datos = Globales.Ws.ListadoPasesLiberadosRechazadosXEstatus(fechadesde, fechahasta, cbo_EstatusPase.Text, cbo_caja.Text)
        End If


        ' A result whose first table has no rows leaves the grid unbound, while totalizar still
        ' runs over the empty table.
        If datos.Tables.Count > 0 Then
            If datos.Tables(0).Rows.Count > 0 Then
                Data_Auditoria.DataSource = datos.Tables(0)
                Darformato()
            End If
        Else
            datos.Tables.Clear()
            Data_Auditoria.DataSource = Nothing
        End If

        totalizar()
        Data_Auditoria.Select()
    End Sub

    ''' <summary>
    ''' Relies on the returned table having at least 16 columns in this fixed order; the key columns
    ''' 2 and 3 are hidden but are still read by name in the approve and reject handlers.
    ''' </summary>
    Private Sub Darformato()
        Data_Auditoria.Columns(0).Visible = True
        Data_Auditoria.Columns(1).Visible = True
        Data_Auditoria.Columns(2).Visible = False
        Data_Auditoria.Columns(3).Visible = False
        Data_Auditoria.Columns(4).Visible = True
        Data_Auditoria.Columns(5).Visible = True
        Data_Auditoria.Columns(6).Visible = False
        Data_Auditoria.Columns(7).Visible = True
        Data_Auditoria.Columns(8).Visible = True
        Data_Auditoria.Columns(9).Visible = True
        Data_Auditoria.Columns(10).Visible = True
        ' The peso column follows the same COP setting used in the form's Load handler.
        If ConfigPOS.Interfaces.VisibleCOP Then
            Data_Auditoria.Columns(11).Visible = True
        Else
            Data_Auditoria.Columns(11).Visible = False
        End If
        Data_Auditoria.Columns(12).Visible = True
        Data_Auditoria.Columns(13).Visible = False
        Data_Auditoria.Columns(14).Visible = False
        Data_Auditoria.Columns(15).Visible = False

        Data_Auditoria.Columns(0).HeaderText = "Status"
        Data_Auditoria.Columns(1).HeaderText = "Nro Pase"
        Data_Auditoria.Columns(2).HeaderText = "Cod Apertura"
        Data_Auditoria.Columns(3).HeaderText = "Cod Caja"
        Data_Auditoria.Columns(4).HeaderText = "Nom Caja"
        Data_Auditoria.Columns(5).HeaderText = "Fecha"
        Data_Auditoria.Columns(6).HeaderText = "Usuario"
        Data_Auditoria.Columns(7).HeaderText = "Aprobado por"

        Data_Auditoria.Columns(8).HeaderText = "Recibido por"
        Data_Auditoria.Columns(9).HeaderText = "Dolares"
        Data_Auditoria.Columns(10).HeaderText = "Euros"
        Data_Auditoria.Columns(11).HeaderText = "Pesos Colombianos"
        Data_Auditoria.Columns(12).HeaderText = "Bolivares"
        Data_Auditoria.Columns(13).HeaderText = "Tipo Pase Efectivo"
        Data_Auditoria.Columns(14).HeaderText = "Tipo Pase Transferencia"
        Data_Auditoria.Columns(15).HeaderText = "Comentario"

        Data_Auditoria.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns(4).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        Data_Auditoria.Columns(7).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns(8).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns(9).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns(10).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns(11).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        Data_Auditoria.Columns(12).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns(13).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns(14).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Data_Auditoria.Columns(15).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill


        ' Group separators with two decimals, so 1234567.5 shows as 1,234,567.50 and zero as 0.00;
        ' separators follow the current culture.
        Data_Auditoria.Columns(9).DefaultCellStyle.Format = "###,###,###,##0.00"
        Data_Auditoria.Columns(10).DefaultCellStyle.Format = "###,###,###,##0.00"
        Data_Auditoria.Columns(11).DefaultCellStyle.Format = "###,###,###,##0.00"
        Data_Auditoria.Columns(12).DefaultCellStyle.Format = "###,###,###,##0.00"


        ' Moves Status near the right edge of the grid without changing its column index.
        Data_Auditoria.Columns(0).DisplayIndex = 14

    End Sub

    ''' <summary>
    ''' Enter moves from the start date to the end date, and Enter there runs the query, so the
    ''' filter can be filled from the keyboard.
    ''' </summary>
    Private Sub DateDesde_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub

    Private Sub DateHasta_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Shows Mensaje in red for 10 seconds for warnings or in green for 5 seconds for success; any
    ''' other Tipo value shows nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo

            Case Globales.TipoMensaje.Advertencia 'Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                ' Timer1_Tick hides the message and stops the timer, so each call shows it once.
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()

            Case Globales.TipoMensaje.Exito 'Informativo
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
    ''' Stopping here makes the timer fire only once per message.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Approves the selected pass: same row choice and status guards as rejection, then it reads
    ''' the pass's line data and sends it with the user's code and name.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_aprueba.Click

        If Data_Auditoria.Rows.Count = 0 Then
        Else
            Try
                Dim Dta_MovMesa As New DataGridView
                Dim FilaActual As Integer

                If Data_Auditoria.Rows.Count = 1 Then
                    FilaActual = 0
                Else
                    FilaActual = Data_Auditoria.CurrentCell.RowIndex()
                End If

                'PASO 1: VALIDAR EL ESTATUS DE LA SELECCION DEL PASE SI ES ANULADO O RECHAZADO 
                Dim Dta_Denominaciones As New DataSet
                Dim Dta_DatosApertura As New DataSet
                Dim Dta_Pase As New DataSet
                Dim Distribucion As String = ""
                Try
                    If Data_Auditoria.Rows(FilaActual).Cells("Status").Value = "Aprobado" Then
                        FrmMensaje_SoloAceptar.Show("El pase seleccionado ya ha sido Aprobado", "Informacion del Sistema")
                        Return
                    End If
                    If Data_Auditoria.Rows(FilaActual).Cells("Status").Value = "Rechazado" Then
                        FrmMensaje_SoloAceptar.Show("El pase seleccionado ya ha sido rechazado, no puede ser Aprobado", "Informacion del Sistema")
                        Return
                    End If
                    If Data_Auditoria.Rows(FilaActual).Cells("Status").Value = "Anulado" Then
                        FrmMensaje_SoloAceptar.Show("El pase seleccionado ya ha sido Anulado, no puede ser Aprobado", "Informacion del Sistema")
                        Return
                    End If
                Catch ex As Exception

                End Try

                Dim Dta_DatoLine As New DataSet
                ' The line data is looked up with the same three keys (NroPase, CodCaja,
                ' CodApertura) and is handed unchanged to the approval call below.
                Dta_DatoLine = Globales.Ws.GetBovedaLineSelectRow(Trim(Data_Auditoria.Rows(FilaActual).Cells("NroPase").Value), Trim(Data_Auditoria.Rows(FilaActual).Cells("CodCaja").Value), Trim(Data_Auditoria.Rows(FilaActual).Cells("CodApertura").Value))

                'PASO 2: ACTUALIZAR ESTATUS DEL PASE A "APROBADO POR AUDITORIA"
                If Globales.Ws.UpdatePaseBovedaAprobadoTrans(Trim(Data_Auditoria.Rows(FilaActual).Cells("NroPase").Value), Trim(Data_Auditoria.Rows(FilaActual).Cells("CodCaja").Value), Trim(Data_Auditoria.Rows(FilaActual).Cells("CodApertura").Value), Globales.Usuario, Globales.Nom_Usuario, Dta_DatoLine) = "0" Then
                    ' Only a "0" reply counts as success and triggers the reload; other replies
                    ' show nothing.
                    FrmMensaje_SoloAceptar.Show("Pase a Boveda Aprobado satisfactoriamente", "Informacion del Sistema")
                    Btn_Aceptar.PerformClick()
                End If

            Catch err As Exception
                FrmMensaje_SoloAceptar.Show(err.Message, "Informacion del Sistema")
            End Try

            totalizar()
        End If
    End Sub

    ''' <summary>
    ''' Prints the current list: a copy of datos goes into Data_Reporte under the report name, and
    ''' the report form is opened.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_imprimir.Click
        If Data_Auditoria.Rows.Count = 0 Then
        Else
            Show_Progress(msg_loading, 30)
            Data_Reporte = Nothing
            Reporte = "Listado Pase a Boveda"
            ' DataSet.Copy gives the report its own schema and rows, so later queries that clear
            ' datos do not empty it.
            Data_Reporte = datos.Copy()
            ' An already open report form is closed and reopened, so it is shown again for the new
            ' data.
            If Not ReportsLaunch.Created Then
                ReportsLaunch.Show()
            Else
                ReportsLaunch.Close()
                ReportsLaunch.Show()
            End If
            CerrarSplashRobusto()

            Try
                Call CerrarSplashRobusto()
            Catch
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Fills both register combos from the same rows, codes in cbo_caja and names in cbo_nombre,
    ''' each starting with "TODAS", so the same index refers to the same register in both.
    ''' </summary>
    Private Sub llenarcombo()
        Dim dt As DataSet

        dt = New DataSet
        dt = Globales.Ws.GetCajaSelectAll()

        cbo_caja.Items.Add("TODAS")
        cbo_nombre.Items.Add("TODAS")
        For i = 0 To dt.Tables(0).Rows.Count() - 1

            cbo_caja.Items.Add(dt.Tables(0).Rows(i)(0))
            cbo_nombre.Items.Add(dt.Tables(0).Rows(i)(1))

        Next
    End Sub

    ''' <summary>
    ''' Choosing a name selects the matching code, which is what the query sends.
    ''' </summary>
    Private Sub cbo_nombre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_nombre.SelectedIndexChanged

        cbo_caja.SelectedIndex = cbo_nombre.SelectedIndex
    End Sub

    ''' <summary>
    ''' Sums the four currency columns of datos by status: "APROBADO" rows go to approved,
    ''' "ENTREGADO" rows to pending, and every other status, annulled included, to rejected.
    ''' </summary>
    Private Sub totalizar()
        Dim dolaresAprobado As Decimal = 0
        Dim eurosAprobado As Decimal = 0
        Dim pesoAprobado As Decimal = 0
        Dim bolivaresAprobado As Decimal = 0

        Dim dolaresPendiente As Decimal = 0
        Dim eurosPendiente As Decimal = 0
        Dim pesoPendiente As Decimal = 0
        Dim bolivaresPendiente As Decimal = 0

        Dim dolaresRechazado As Decimal = 0
        Dim eurosRechazado As Decimal = 0
        Dim pesoRechazado As Decimal = 0
        Dim bolivaresRechazado As Decimal = 0

        ' With no tables or no rows, all twelve totals stay zero and are still written out.
        If datos.Tables.Count > 0 Then
            If datos.Tables(0).Rows.Count() > 0 Then
                For i = 0 To datos.Tables(0).Rows.Count - 1

                    ' Status is compared in upper case; for example rows Aprobado 100 USD,
                    ' Entregado 50 USD and Anulado 20 USD give 100.00 approved, 50.00 pending and
                    ' 20.00 rejected.
                    If datos.Tables(0).Rows(i)("Status").toupper() = "APROBADO" Then
                        ' Amounts are read by the column names dolares, Euros, Pesos and Bolivares
                        ' rather than by the grid's positions.
                        dolaresAprobado += datos.Tables(0).Rows(i)("dolares")
                        eurosAprobado += datos.Tables(0).Rows(i)("Euros")
                        pesoAprobado += datos.Tables(0).Rows(i)("Pesos")
                        bolivaresAprobado += datos.Tables(0).Rows(i)("Bolivares")

                    ElseIf datos.Tables(0).Rows(i)("Status").toupper() = "ENTREGADO" Then
                        dolaresPendiente += datos.Tables(0).Rows(i)("dolares")
                        eurosPendiente += datos.Tables(0).Rows(i)("Euros")
                        pesoPendiente += datos.Tables(0).Rows(i)("Pesos")
                        bolivaresPendiente += datos.Tables(0).Rows(i)("Bolivares")

                    Else
                        dolaresRechazado += datos.Tables(0).Rows(i)("dolares")
                        eurosRechazado += datos.Tables(0).Rows(i)("Euros")
                        pesoRechazado += datos.Tables(0).Rows(i)("Pesos")
                        bolivaresRechazado += datos.Tables(0).Rows(i)("Bolivares")

                    End If

                Next
            End If
        End If
        ' Uses the same number pattern as the grid, so totals and cells read alike.
        txt_BSaprobado.Text = Format(bolivaresAprobado, "###,###,###,##0.00")
        txt_USDaprobado.Text = Format(dolaresAprobado, "###,###,###,##0.00")
        txt_EURaprobado.Text = Format(eurosAprobado, "###,###,###,##0.00")
        txt_COPaprobado.Text = Format(pesoAprobado, "###,###,###,##0.00")

        txt_BSpendiente.Text = Format(bolivaresPendiente, "###,###,###,##0.00")
        txt_USDpendiente.Text = Format(dolaresPendiente, "###,###,###,##0.00")
        txt_EURpendiente.Text = Format(eurosPendiente, "###,###,###,##0.00")
        txt_COPpendiente.Text = Format(pesoPendiente, "###,###,###,##0.00")

        txt_BSrechazado.Text = Format(bolivaresRechazado, "###,###,###,##0.00")
        txt_USDrechazado.Text = Format(dolaresRechazado, "###,###,###,##0.00")
        txt_EURrechazado.Text = Format(eurosRechazado, "###,###,###,##0.00")
        txt_COPrechazado.Text = Format(pesoRechazado, "###,###,###,##0.00")
    End Sub
End Class
