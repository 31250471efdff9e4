' Runs the cash-count form's load sequence and its bank-transaction breakdown. On load,
' configuration flags decide which entry boxes can be edited. The amounts are then fetched from
' the web service for the current opening, seller and shift, and the totals are computed and
' formatted. When the breakdown flag is on, CargarTransaccionesBancaria filters the shared
' DataArqueo table "TRANS_BANCARIA" by payment type and shows that subset in Frm_BancoArqueo as a
' modal dialog. Afterwards it replays an Enter key on the matching box and refreshes that item.
' ActualizarRegistrosTransBancaria writes edited totals back into the same table, matching on
' payment type and code.
Partial Public Class Frm_ArqueoCaja_X
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does nothing unless the breakdown flag is set. If the dialog already exists, it is only
    ''' brought forward and pointed at the new payment type, so no second modal is opened.
    ''' </summary>
    Private Sub CargarTransaccionesBancaria(ByVal TipoFormaPago As String, ByVal EtiquetaTipoFormaPago As String, ByVal ControlFoco As System.Windows.Forms.Control)
        Dim MiTipoFormaPago As String = TipoFormaPago

        If Globales.ConfigPOS.Interfaces.DesglosarArqueoTransBancaria = True Then
            If Frm_BancoArqueo.Created = False Then
                Frm_BancoArqueo.StartPosition = FormStartPosition.CenterScreen
                Frm_BancoArqueo.Caso = MiTipoFormaPago
                Frm_BancoArqueo.TopMost = True
                Frm_BancoArqueo.Label1.Text = EtiquetaTipoFormaPago

                Dim Rows() As DataRow
                Dim tempMoneda As DataTable = New DataTable
                ' The dialog starts from a schema clone so it still gets the right columns when
                ' nothing matches. CopyToDataTable throws on an empty sequence, which is why the
                ' length check below guards it.
                tempMoneda = DataArqueo.Tables("TRANS_BANCARIA").Clone


                ' The match is an exact string comparison, so the type text must equal the stored
                ' TipoFormaPago value, for example "Tarjeta débito" with its accent.
                Rows = DataArqueo.Tables("TRANS_BANCARIA").AsEnumerable().Where(Function(row) row.Field(Of String)("TipoFormaPago") = MiTipoFormaPago).ToArray

                If Rows.Length > 0 Then
                    tempMoneda = Rows.CopyToDataTable
                End If

                ' CopyToDataTable produces new rows, so edits made in the dialog reach DataArqueo
                ' only if they are written back, as ActualizarRegistrosTransBancaria does.
                Frm_BancoArqueo.Dt_TransaccionesBanco = tempMoneda

                ' ShowDialog blocks until the dialog closes, so the focus change and refresh below
                ' run only after that.
                Frm_BancoArqueo.ShowDialog()

                ControlFoco.Focus()

                ' Each case fakes an Enter KeyDown on that payment type's handler, passing the
                ' focus control as sender. It then calls UpdateArqueoItem with the type's three
                ' boxes and its item key. A type not listed here gets no refresh. The *1 boxes are
                ' disabled on load when this flag is on, so the user cannot press Enter in them
                ' directly.
                If TypeOf ControlFoco Is TextBox Then
                    Dim Txt As TextBox = DirectCast(ControlFoco, TextBox)

                    Select Case MiTipoFormaPago
                        Case "Tarjeta débito"
                            Txt_TarjDebito1_KeyDown(Txt, New KeyEventArgs(Keys.Enter))
                            UpdateArqueoItem(Txt_TarjDebito1, Txt_TarjDebito, Txt_TarjDebito2, "Debito")

                        Case "Tarjeta crédito"
                            Txt_TarjCredito1_KeyDown(Txt, New KeyEventArgs(Keys.Enter))
                            UpdateArqueoItem(Txt_TarjCredito1, Txt_TarjCredito, Txt_TarjCredito2, "Credito")
                        Case "Tarjeta OM"
                            Txt_TarjetaUSD1_KeyDown(Txt, New KeyEventArgs(Keys.Enter))
                            UpdateArqueoItem(Txt_TarjetaUSD1, Txt_TarjetaUSD, Txt_TarjetaUSD2, "TarjetaUSD")

                        Case "Transferencia"
                            Txt_Transferencia1_KeyDown(Txt, New KeyEventArgs(Keys.Enter))
                            UpdateArqueoItem(Txt_Transferencia1, Txt_Transferencia, Txt_Transferencia2, "Transferencia")

                        Case "Transferencia OM"
                            Txt_TransferenciaUSD1_KeyDown(Txt, New KeyEventArgs(Keys.Enter))
                            UpdateArqueoItem(Txt_TransferenciaUSD1, Txt_TransferenciaUSD, Txt_TransferenciaUSD2, "TransferenciaUSD")
                        Case "Merchant"
                            Txt_Merchant1_KeyDown(Txt, New KeyEventArgs(Keys.Enter))
                            UpdateArqueoItem(Txt_Merchant1, Txt_Merchant, Txt_Merchant2, "TotalMerchant")

                        Case "Transferencia Merchant"
                            Txt_Megasoft1_KeyDown(Txt, New KeyEventArgs(Keys.Enter))
                            UpdateArqueoItem(Txt_Megasoft1, Txt_Megasoft, Txt_Megasoft2, "TotalMegaSoft")
                    End Select

                End If
            Else
                ' TopMost is set again so the existing window stays above this form.
                Frm_BancoArqueo.BringToFront()
                Frm_BancoArqueo.Caso = MiTipoFormaPago
                Frm_BancoArqueo.TopMost = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' For each row of the given table, every TRANS_BANCARIA row with the same TipoFormaPago and
    ''' CodFormaPago gets its Total overwritten. Rows with no match are ignored, and duplicate
    ''' matches all receive the same value. Nothing happens if either table is missing.
    ''' </summary>
    Public Sub ActualizarRegistrosTransBancaria(dtFiltrado As DataTable)
        If DataArqueo.Tables("TRANS_BANCARIA") IsNot Nothing AndAlso dtFiltrado IsNot Nothing Then

            For Each row As DataRow In dtFiltrado.AsEnumerable()

                Dim tipoFormaPago As String = row.Field(Of String)("TipoFormaPago")
                Dim codFormaPago As String = row.Field(Of String)("CodFormaPago")


                Dim rowsToUpdate = DataArqueo.Tables("TRANS_BANCARIA") _
                .AsEnumerable() _
                .Where(Function(r) r.Field(Of String)("TipoFormaPago") = tipoFormaPago AndAlso r.Field(Of String)("CodFormaPago") = codFormaPago) _
                .Select(Function(r) r)


                For Each r As DataRow In rowsToUpdate


                    r("Total") = row("Total")

                Next
            Next


            ' AcceptChanges marks every row of the table as Unchanged, so later RowState checks or
            ' adapter updates will not see these edits as pending.
            DataArqueo.Tables("TRANS_BANCARIA").AcceptChanges()
        End If
    End Sub

    ''' <summary>
    ''' Layout stays suspended for the whole sequence and is resumed even when a step throws,
    ''' because the Catch only shows a message.
    ''' </summary>
    Private Async Sub Frm_ArqueoCaja_X_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.SuspendLayout()
        Globales.Autorizado = False
        Try
            CargarLitasObtjetosEspeciales()
            ToolTip1.IsBalloon = True
            ToolTip1.UseFading = True
            ToolTip1.ToolTipIcon = ToolTipIcon.Info
            ToolTip1.InitialDelay = 500
            ToolTip1.AutoPopDelay = 5000
            ToolTip1.ReshowDelay = 200
            LlenarComboMoneda()
            DarFormatoPantalla()
            If Not Globales.ConfigPOS.Interfaces.TeoricoVisible Then
                OcultarTeorico()
            End If
            ' With the denomination calculator on, the dollar, euro and peso boxes are both
            ' disabled and read-only. Otherwise both properties are explicitly cleared.
            If Globales.ConfigPOS.Interfaces.CalculadorDenomEfectivo Then
                Txt_Dolares1.Enabled = False
                Txt_Dolares1.ReadOnly = True
                Txt_Euros1.Enabled = False
                Txt_Euros1.ReadOnly = True
                Txt_Pesos1.Enabled = False
                Txt_Pesos1.ReadOnly = True
            Else
                Txt_Dolares1.Enabled = True
                Txt_Dolares1.ReadOnly = False
                Txt_Euros1.Enabled = True
                Txt_Euros1.ReadOnly = False
                Txt_Pesos1.Enabled = True
                Txt_Pesos1.ReadOnly = False
            End If
            ' With the breakdown flag on, these seven boxes are locked, and their Enter processing
            ' is driven from CargarTransaccionesBancaria. There is no Else branch to re-enable
            ' them.
            If Globales.ConfigPOS.Interfaces.DesglosarArqueoTransBancaria Then
                Txt_TarjDebito1.Enabled = False
                Txt_TarjDebito1.ReadOnly = True
                Txt_TarjCredito1.Enabled = False
                Txt_TarjCredito1.ReadOnly = True
                Txt_TarjetaUSD1.Enabled = False
                Txt_TarjetaUSD1.ReadOnly = True
                Txt_Transferencia1.Enabled = False
                Txt_Transferencia1.ReadOnly = True
                Txt_TransferenciaUSD1.Enabled = False
                Txt_TransferenciaUSD1.ReadOnly = True
                Txt_Merchant1.Enabled = False
                Txt_Merchant1.ReadOnly = True
                Txt_Megasoft1.Enabled = False
                Txt_Megasoft1.ReadOnly = True
            End If
            ' Amounts are requested for the current opening code, seller code and shift number.
            DataMontos = Globales.Ws.GetArqueoCaja_MontosporVendedor(CodApertura, CodigoVendedorPOS, NroTurno)
            CargarMontosparaArqueo()
            Txt_Efectivo1.Focus()
            Txt_Efectivo1.SelectAll()
            Correlativo()
            ' Once started, Timer2 ticks every 100 ms.
            Timer2.Interval = 100
            Timer2.Enabled = True
            Timer2.Start()
            CargarMontos2()
            LlenarData()
            SumaArqueo()
            SumaArqueoTeorico()
            SumaTeoricoImpresora()
            FormatearMontosCargaInicial()
            ' "USD" selects index 1 and any other setting selects index 0, so the combo must
            ' already hold at least two items at this point.
            If Globales.ConfigPOS.Interfaces.MonedaVisualizaion = "USD" Then
                cmb_Moneda.SelectedIndex = 1
            Else
                cmb_Moneda.SelectedIndex = 0
            End If
            ' Loaded becomes True only if every step above succeeded. On any exception the message
            ' box is shown and Loaded keeps its earlier value.
            Loaded = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
