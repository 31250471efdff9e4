' Handles the cash register form's events: integer-only entry for the document numbering boxes,
' the scale settings, and the payment gateway settings. TipoPasarelaActual is shared between the
' gateway checkbox and the gateway type combo. It holds the last applied type so that a repeated
' SelectedValueChanged for the same value keeps what the user already typed. Clearing it forces
' the next selection to be applied in full.
Partial Public Class Frm_Caja
    Inherits System.Windows.Forms.Form

#Region "EVENTOS"

    ''' <summary>
    ''' One handler covers every invoice, credit note, debit note, X and Z counter box, and hands
    ''' each key press to SoloNumEntero.
    ''' </summary>
    Private Sub Txt_CorteZ_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_NroFinalNC.KeyDown, Txt_NroActualNC.KeyDown, Txt_NroInicialNC.KeyDown, Txt_NumFinalFact.KeyDown, Txt_NumActualFact.KeyDown, Txt_NumInicialFact.KeyDown, Txt_NroInicialND.KeyDown, Txt_NroActualND.KeyDown, Txt_NroFinalND.KeyDown, Txt_CierreX.KeyDown, Txt_CorteZ.KeyDown
        SoloNumEntero(sender, e)
    End Sub

    Private Sub Chk_Balanza_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_Balanza.CheckedChanged
        ' sender is read late-bound. Both branches reset model and port to no selection, so every
        ' toggle discards the earlier choice.
        If sender.Checked Then
            Cbo_ModeloBalanza.SelectedIndex = -1
            Cbo_ModeloBalanza.Enabled = True
            Cbo_PuertoBalanza.SelectedIndex = -1
            Cbo_PuertoBalanza.Enabled = True
        Else
            Cbo_ModeloBalanza.SelectedIndex = -1
            Cbo_ModeloBalanza.Enabled = False
            Cbo_PuertoBalanza.SelectedIndex = -1
            Cbo_PuertoBalanza.Enabled = False
        End If
    End Sub

    Private Sub Chk_PasarelaPago_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_PasarelaPago.CheckedChanged
        If sender.Checked Then
            GrpBoxPasarelaPago.Enabled = True
        Else
            GrpBoxPasarelaPago.Enabled = False
            TipoPasarelaActual = ""
            Cbo_TipoPasarela.SelectedIndex = -1
            GrpBox_Megasoft.Enabled = False
            Chk_MerchantCaja.Checked = False
            Chk_CasheaMegaSoft.Checked = False
            GrpBox_Sitef.Enabled = False
            Txt_CodCajaSitef.Text = ""
            Txt_UsuarioSitef.Text = ""
            Txt_PasswordSitef.Text = ""
            Cbo_ImpresionVoucherSitef.SelectedIndex = -1
        End If
    End Sub

    Private Sub Cbo_TipoPasarela_SelectedValueChanged(sender As Object, e As EventArgs) Handles Cbo_TipoPasarela.SelectedValueChanged

        Try
            If Cbo_TipoPasarela.SelectedIndex = -1 Then
                TipoPasarelaActual = ""
                GrpBox_Megasoft.Enabled = False
                Chk_MerchantCaja.Checked = False
                Chk_CasheaMegaSoft.Checked = False
                GrpBox_Sitef.Enabled = False
                Txt_CodCajaSitef.Text = ""
                Txt_UsuarioSitef.Text = ""
                Txt_PasswordSitef.Text = ""
                Cbo_ImpresionVoucherSitef.SelectedIndex = -1
            Else
                ' If the value equals the remembered type, nothing changes. For example, with "S"
                ' already applied, another "S" event leaves the Sitef fields intact.
                If Cbo_TipoPasarela.SelectedValue <> TipoPasarelaActual Then

                    ' "M" enables MegaSoft and wipes the Sitef credentials. "S" does the reverse.
                    ' Any other value toggles neither group but is still recorded below.
                    If Cbo_TipoPasarela.SelectedValue = "M" Then
                        GrpBox_Megasoft.Enabled = True
                        GrpBox_Sitef.Enabled = False
                        Txt_CodCajaSitef.Text = ""
                        Txt_UsuarioSitef.Text = ""
                        Txt_PasswordSitef.Text = ""
                        Cbo_ImpresionVoucherSitef.SelectedIndex = -1
                    End If

                    If Cbo_TipoPasarela.SelectedValue = "S" Then
                        GrpBox_Sitef.Enabled = True
                        GrpBox_Megasoft.Enabled = False
                        Chk_MerchantCaja.Checked = False
                        Chk_CasheaMegaSoft.Checked = False
                    End If


                    TipoPasarelaActual = CStr(Cbo_TipoPasarela.SelectedValue)

                End If

            End If
        Catch ex As Exception

        End Try

    End Sub

#End Region

End Class
