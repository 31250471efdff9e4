' Loads and edits the single company record. On load, the first row returned by Ws.CargarEmpresa
' fills the fields, which are then locked until Modificar is pressed; if there is no row or the
' Rif is null, the fields open for a first entry. Saving checks the required fields and the e-mail
' format, then sends the values to Ws.CreateUpdateEmpresa. A "0" reply refreshes the company
' configuration and the main window before closing. activar and inactivar switch editing on and
' off, and MensajeLocal shows a coloured panel that Timer1 hides again.
Imports System.Net.Mail

Public Class Frm_Empresa
    ''' <summary>
    ''' Holds what Ws.CargarEmpresa returns; only table 0, row 0 is ever read.
    ''' </summary>
    Dim DatosEmpresa As New DataSet
    ''' <summary>
    ''' Only the value "0" counts as success in Btn_Guardar_Click.
    ''' </summary>
    Dim resultado As String ' declaramos una variable que contendra el resultado 

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Me.Close()
    End Sub
    Private Sub Frm_Empresa_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' PerformClick does nothing on a disabled button, so F2 cannot save and F3 cannot unlock
        ' while those buttons are off.
        Select Case e.KeyCode
            Case Keys.F2
                Btn_Guardar.PerformClick()

            Case Keys.F3
                Btn_Modificar.PerformClick()

            Case Keys.F4
                Btn_Cancelar.PerformClick()

            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub Frm_Empresa_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        DatosEmpresa = Ws.CargarEmpresa()

        ' If no table comes back, nothing is enabled or disabled and the designer states stay.
        If DatosEmpresa.Tables.Count > 0 Then

            ' No row means a first-time setup: the fields open and Modificar is disabled because
            ' there is nothing to modify.
            If DatosEmpresa.Tables(0).Rows.Count = 0 Then
                activar()
                Btn_Modificar.Enabled = False
            Else

                ' A row with a null Rif is handled like no row, and Exit Sub skips filling the
                ' fields.
                If IsDBNull(DatosEmpresa.Tables(0).Rows(0).Item("Rif")) Then
                    activar()
                    Btn_Modificar.Enabled = False
                    Exit Sub
                End If
                ' llenamos los campos si retorna valores   
                txt_rif.Text = DatosEmpresa.Tables(0).Rows(0).Item("Rif") 'Rif  
                txt_razonsocial.Text = DatosEmpresa.Tables(0).Rows(0).Item("RazonSocial").ToString()  'Razon social  
                txt_direccion.Text = DatosEmpresa.Tables(0).Rows(0).Item("Direccion").ToString() 'Direccion  
                MsTxt_Telephone.Text = DatosEmpresa.Tables(0).Rows(0).Item("Telefono").ToString() ' telefono  
                msk_cel.Text = DatosEmpresa.Tables(0).Rows(0).Item("Telefono1").ToString() ' Fax  
                txt_correo.Text = DatosEmpresa.Tables(0).Rows(0).Item("Correo").ToString() ' Correo  
                txt_pagina.Text = DatosEmpresa.Tables(0).Rows(0).Item("PaginaWeb").ToString() ' Pagina web
                ' A null IGTF shows as unchecked; any other value is converted to Boolean.
                If IsDBNull(DatosEmpresa.Tables(0).Rows(0).Item("IGTF")) Then
                    Chk_IGTF.Checked = False
                Else
                    Chk_IGTF.Checked = DatosEmpresa.Tables(0).Rows(0).Item("IGTF") ' Chk IGTF  
                End If

                ' Null retention code and name become empty text.
                If IsDBNull(DatosEmpresa.Tables(0).Rows(0).Item("CodigoRetencion")) Then
                    txt_CodigoRet.Text = ""
                Else
                    txt_CodigoRet.Text = DatosEmpresa.Tables(0).Rows(0).Item("CodigoRetencion")
                End If

                If IsDBNull(DatosEmpresa.Tables(0).Rows(0).Item("NombreRetencion")) Then
                    Txt_NombreRet.Text = ""
                Else
                    Txt_NombreRet.Text = DatosEmpresa.Tables(0).Rows(0).Item("NombreRetencion")
                End If

                ' The percentage is shown with two decimals; for example, a stored 12.5 shows as
                ' 12.50, and null shows as 0.00. Separators follow the regional settings.
                If IsDBNull(DatosEmpresa.Tables(0).Rows(0).Item("PorcRetencion")) Then
                    Txt_PorcRet.Text = FormatNumber(0D, 2)
                Else
                    Txt_PorcRet.Text = FormatNumber(DatosEmpresa.Tables(0).Rows(0).Item("PorcRetencion"), 2)
                End If

                Btn_Guardar.Enabled = False ' inactivamos el boton guardar 
                ' inactivar does not touch Chk_IGTF or the three retention text boxes.
                inactivar()
                Btn_Modificar.Enabled = True

            End If

        End If

    End Sub
    ''' <summary>
    ''' Chk_IGTF is not among these controls; it is enabled only through the authorization in
    ''' Label10_Click.
    ''' </summary>
    Private Sub activar()
        txt_correo.Enabled = True
        txt_direccion.Enabled = True
        txt_razonsocial.Enabled = True
        txt_pagina.Enabled = True
        txt_rif.Enabled = True
        msk_cel.Enabled = True
        MsTxt_Telephone.Enabled = True
        Btn_BuscaRetencion.Enabled = True
        txt_rif.Focus()
    End Sub
    Private Sub inactivar()
        txt_correo.Enabled = False
        txt_direccion.Enabled = False
        txt_razonsocial.Enabled = False
        txt_pagina.Enabled = False
        txt_rif.Enabled = False
        msk_cel.Enabled = False
        MsTxt_Telephone.Enabled = False
        Btn_BuscaRetencion.Enabled = False
    End Sub

    ''' <summary>
    ''' Enter is swallowed and replaced by a Tab keystroke, so it moves to the next control.
    ''' </summary>
    Private Sub Campos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_razonsocial.KeyPress, txt_direccion.KeyPress, txt_correo.KeyPress, MsTxt_Telephone.KeyPress, msk_cel.KeyPress, txt_rif.KeyPress

        If e.KeyChar = ControlChars.Cr Then
            e.Handled = True
            SendKeys.Send(vbTab)
        End If

    End Sub

    ''' <summary>
    ''' Enter in the web page field triggers the save instead of moving on.
    ''' </summary>
    Private Sub txt_pagina_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_pagina.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            e.Handled = True
            Btn_Guardar.PerformClick()
        End If
    End Sub
    ''' <summary>
    ''' Unlocks the fields and swaps the buttons so that only Guardar is available.
    ''' </summary>
    Private Sub Btn_Modificar_Click(sender As Object, e As EventArgs) Handles Btn_Modificar.Click
        activar()
        Btn_Modificar.Enabled = False
        Btn_Guardar.Enabled = True
    End Sub
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click

        ' Checks run in this order: Rif, name, address, phone. The first empty field shows a
        ' warning, takes focus and stops the save.
        If txt_rif.TextLength = 0 Then
            MensajeLocal("Debe ingresar el rif de la empresa", Globales.TipoMensaje.Advertencia)
            txt_rif.Focus()
            Exit Sub
        End If
        If txt_razonsocial.TextLength = 0 Then
            MensajeLocal("Debe ingresar el nombre de la empresa", Globales.TipoMensaje.Advertencia)
            txt_razonsocial.Focus()
            Exit Sub
        End If
        If txt_direccion.TextLength = 0 Then
            MensajeLocal("Debe ingresar la dirección de la empresa", Globales.TipoMensaje.Advertencia)
            txt_direccion.Focus()
            Exit Sub
        End If
        If MsTxt_Telephone.TextLength = 0 Then
            MensajeLocal("Debe ingresar el teléfono de la empresa", Globales.TipoMensaje.Advertencia)
            MsTxt_Telephone.Focus()
            Exit Sub
        End If

        ' validamos que se haya ingresado un mail y que este sea correcto 
        If txt_correo.Text <> "" Then
            ' The MailAddress constructor throws on a badly formed address, so the object is only
            ' a format check. An empty e-mail is allowed.
            Try
                Dim correo As New MailAddress(txt_correo.Text)
            Catch ex As Exception
                MensajeLocal("Formato incorrecto de correo, Por favor verifique", Globales.TipoMensaje.Advertencia)
                Exit Sub

            End Try
        End If

        ' Copies the checkbox state into the value sent to the save call.
        Dim IGTF As Boolean
        IGTF = False
        ' validamos que si la empresa posee la opcion check del IGTF marcada, sino forzamos un no 
        If Chk_IGTF.Checked = True Then  '-----IGTF
            IGTF = True
        Else
            IGTF = False
        End If

        Try

            ' Of the retention fields, only the code is passed; the name and percentage are not
            ' sent.
            resultado = Ws.CreateUpdateEmpresa(txt_rif.Text, txt_razonsocial.Text, txt_direccion.Text, MsTxt_Telephone.Text, msk_cel.Text, txt_correo.Text, txt_pagina.Text, IGTF, txt_CodigoRet.Text)

            ' The configuration is reloaded before the title is rebuilt, so the title shows the
            ' newly saved ConfigEmpresa.Compañia.
            If resultado = "0" Then  'si el proceso es exitoso mostramos mensaje 
                MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
                ' The audit entry records the user, the company name and the current time with the
                ' action "Agregar/Actualizar".
                CreateAuditoria(Usuario, "Detalles de la empresa", "Registro empresa: " & txt_razonsocial.Text, Date.Now(), "Agregar/Actualizar", Usuario)
                ConfigEmpresa.CargarEmpresa()
                Principal.CargarInicioBackOffice()
                Principal.Text = "PUNTO DE VENTA PARA SAP B1 (BACKOFFICE) - " & ConfigEmpresa.Compañia & " - " & Login_Login1.lbl_Version.Text

                Me.Close()
            Else
                ' A non-"0" reply reopens the fields so the user can correct them and retry.
                MensajeLocal(msg_app_save_error, Globales.TipoMensaje.Advertencia)
                activar()
                Btn_Modificar.Enabled = False
            End If

        Catch ex As Exception
            ' Exceptions from the save or the follow-up calls appear as a warning; the form stays
            ' open with its field states unchanged.
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
        End Try


    End Sub

    ''' <summary>
    ''' The masked phone fields share FocoMascara, with 1 on entering and 2 on leaving.
    ''' </summary>
    Private Sub ObtenerFocoMascara(sender As Object, e As EventArgs) Handles MsTxt_Telephone.GotFocus, msk_cel.GotFocus
        FocoMascara(sender, 1) 'enfoque del control  
    End Sub

    Private Sub DejarFocoMascara(sender As Object, e As EventArgs) Handles MsTxt_Telephone.LostFocus, msk_cel.LostFocus
        FocoMascara(sender, 2) 'perdida del enfoque del control  
    End Sub

    ''' <summary>
    ''' The plain text fields use FocoTexto with the same 1/2 convention.
    ''' </summary>
    Private Sub ObtenerFoco(sender As Object, e As EventArgs) Handles txt_razonsocial.GotFocus, txt_rif.GotFocus, txt_direccion.GotFocus, txt_correo.GotFocus, txt_pagina.GotFocus, txt_correo.GotFocus
        FocoTexto(sender, 1) 'enfoque del control  
    End Sub

    Private Sub DejarFoco(sender As Object, e As EventArgs) Handles txt_razonsocial.LostFocus, txt_rif.LostFocus, txt_direccion.LostFocus, txt_correo.LostFocus, txt_pagina.LostFocus, txt_correo.LostFocus
        FocoTexto(sender, 2) 'perdida del enfoque del control  
    End Sub

    ''' <summary>
    ''' Acts as a one-shot timer: it hides the message panel after the interval set in MensajeLocal.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Warnings show red for 10 seconds and successes green for 5 seconds; any other Tipo shows
    ''' nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        'Tipo= 1 "ERROR"   
        'Tipo= 2 "OK"   
        '----------------------------   
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True  'rojo  
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True  'verde  
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()

        End Select

    End Sub

    Private Sub Label10_Click(sender As Object, e As EventArgs) Handles Label10.Click

        ' Autorizado is reset first so an earlier approval cannot carry over into this request.
        Autorizado = False
        Frm_Autorizacion.Caso = "CambioIGTFEmpresa"
        Frm_Autorizacion.StartPosition = FormStartPosition.CenterScreen
        ' ShowDialog blocks until the authorization form closes, so Autorizado is read only after
        ' the user has answered.
        Frm_Autorizacion.ShowDialog()
        Frm_Autorizacion.TopMost = True

        ' Only an approved request enables Chk_IGTF; otherwise it keeps its current state.
        If Autorizado = True Then   '------- Globales
            Chk_IGTF.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Opens the search form in RETENCIONES mode without waiting. Show is not modal, so this
    ''' handler returns at once and reads nothing back from the search.
    ''' </summary>
    Private Sub Btn_BuscaRetencion_Click(sender As Object, e As EventArgs) Handles Btn_BuscaRetencion.Click
        Dim Frm_Consultas As New Frm_Busqueda

        Frm_Consultas.StartPosition = FormStartPosition.CenterScreen
        Frm_Consultas.Caso = "RETENCIONES"
        Frm_Consultas.Text = "Buscar código de retención"
        Frm_Consultas.Lbl_Buscar.Text = "Id. retención/Descripción"
        Frm_Consultas.Show()
        Frm_Consultas.Txt_Filtro.Focus()

    End Sub

End Class
