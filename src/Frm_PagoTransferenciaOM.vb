''' <summary>
''' Records a USD transfer payment on behalf of Frm_PagoProveedores. On load it binds the
''' issuing-bank combo to the parent's payment-method rows whose TipoFPago matches "Transferencia
''' OM". It binds the destination-bank combo to web-service banks whose currency is not "BS". Accept
''' validates the amount, reference and destination, finds the chosen issuing-bank row and converts
''' the amount to bolivars with the parent's USD rate. It then passes everything to AgregarPago and
''' closes only when that returns True, while warnings show in a banner that Timer1 later hides.
''' </summary>
Public Class Frm_PagoTransferenciaOM
    Private ReadOnly MedioPago As String = "Transferencia OM"
    Private DtBancosEmisores As DataTable = New DataTable()
    Private Sub Frm_PagoTransferenciaOM_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Clone copies only the schema, so the filtered rows can be imported with the same
        ' columns, including CodFPago used for the lookup on Accept.
        DtBancosEmisores = Frm_PagoProveedores.DatosFormaPago.Tables(0).Clone


            For Each Row As DataRow In Frm_PagoProveedores.DatosFormaPago.Tables(0).Rows
                ' Both sides are uppercased, so a row typed "transferencia om" also matches.
                If Row!TipoFPago.ToString.ToUpper = MedioPago.ToUpper Then
                    DtBancosEmisores.ImportRow(Row)
                End If
            Next

            Cbo_BancoEmisor.DataSource = DtBancosEmisores
            Cbo_BancoEmisor.DisplayMember = Trim(DtBancosEmisores.Columns("Descripcion").ColumnName)
            Cbo_BancoEmisor.ValueMember = Trim(DtBancosEmisores.Columns("CodFPago").ColumnName)
            ' No issuing bank starts selected, and Accept does not require one.
            Cbo_BancoEmisor.SelectedIndex = -1

        Dim Ds As New DataSet
        Dim Data As New DataTable
        ' Keeps rows whose Moneda is not "BS" in any casing. CopyToDataTable throws
        ' InvalidOperationException when no rows remain.
        Data = Globales.Ws.GetBancosMerchantSelectAll.Tables(0).AsEnumerable().Where(Function(r) r.Field(Of String)("Moneda").ToUpper <> "BS").CopyToDataTable
        Cbo_BancoDestinatario.DataSource = Data
        Cbo_BancoDestinatario.DisplayMember = Trim(Data.Columns("Nombre").ColumnName)
        Cbo_BancoDestinatario.ValueMember = Trim(Data.Columns("Codigo").ColumnName)
        ' The first destination bank is preselected, so the index check on Accept fails only if
        ' the list is empty or the user clears it.
        Cbo_BancoDestinatario.SelectedIndex = 0

        Dt_fecha.Value = Date.Today
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Me.Close()
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        Try
            Dim BancoEmisorId As String
            If String.IsNullOrWhiteSpace(Txt_monto.Text) Then
                MensajeLocal("Debe indicar el monto", Globales.TipoMensaje.Advertencia) : Exit Sub
            End If

            ' CDec parses with the current culture. Non-numeric text throws, and the outer Catch
            ' shows the error in a critical message box.
            If CDec(Txt_monto.Text) <= 0 Then
                MensajeLocal("Debe indicar un monto valido", Globales.TipoMensaje.Advertencia) : Exit Sub
            End If

            If String.IsNullOrWhiteSpace(Txt_Referencia.Text) Then
                MensajeLocal("Debe indicar la referencia", Globales.TipoMensaje.Advertencia) : Exit Sub
            End If


            If Cbo_BancoDestinatario.SelectedIndex < 0 Then
                MensajeLocal("Debe seleccionar un banco destinatario", Globales.TipoMensaje.Advertencia) : Exit Sub
            End If
            BancoEmisorId = CStr(Cbo_BancoEmisor.SelectedValue)

            Try
                BancoEmisorId = CStr(Cbo_BancoEmisor.SelectedValue)
            Catch ex As Exception

            End Try

            ' Matches the selected value against CodFPago. With no selection or no match,
            ' FirstOrDefault yields Nothing, and that is passed to AgregarPago as is.
            Dim Banco = (From r In DtBancosEmisores Where r.Field(Of String)("CodFPago") = BancoEmisorId).FirstOrDefault


            Dim BancoDestinoId As String = Cbo_BancoDestinatario.SelectedValue

            Try
                BancoDestinoId = CStr(Cbo_BancoDestinatario.SelectedValue)
            Catch ex As Exception

            End Try
            ' For example, 100 at a rate of 36,5 gives 3650. The parent's rate text must also
            ' parse as a decimal, or the outer Catch reports it.
            Dim MontoBs As Decimal = CDec(Txt_monto.Text) * CDec(Frm_PagoProveedores.Txt_TasaUsd.Text)


            ' A False result keeps this form open so the user can correct the entry.
            If Not Frm_PagoProveedores.AgregarPago(MedioPago, Banco, "USD", MontoBs,
                                         CDec(Txt_monto.Text), CDec(Txt_monto.Text), Txt_Referencia.Text, Dt_fecha.Value, "", "", "", "", BancoDestinoId, Cbo_BancoDestinatario.Text, 0, 0) Then
                Exit Sub
            End If
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Frm_PagoTransferenciaOM_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Btn_Aceptar.PerformClick()
            Case Keys.Escape
                Btn_Cancelar.PerformClick()
        End Select
    End Sub

    Private Sub Txt_monto_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_monto.KeyDown
        Globales.SoloNum(sender, e)
        ' Enter is marked handled and moves the user straight to the reference field.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Referencia.Focus()
        End If
    End Sub

    Private Sub Frm_PagoTransferenciaOM_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Disposing on every close means this instance cannot be shown again after it closes.
        Me.Dispose()
    End Sub

    Private Sub Txt_monto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_monto.KeyPress
        Globales.DecimalPointComa(sender, e)
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Hides the banner once the interval set by MensajeLocal elapses.
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
    ''' <summary>
    ''' A warning shows a red banner for 10000 ms and a success shows a green one for 5000 ms. Any
    ''' other Tipo leaves the banner unchanged.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True : Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje : Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True : Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje : Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub

End Class
