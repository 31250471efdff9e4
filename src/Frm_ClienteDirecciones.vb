''' <summary>
''' Edits one row of a client's address-and-contact table held in the shared DatosDireccionesCliente
''' data set and writes the result back to Frm_Clientes. On load it fills the country list, then
''' shows the row whose CodDireccion is "FISCAL" through CargarDatos, which is Public, so other rows
''' can be shown the same way. The country, state, county and district combos cascade: a value
''' picked in one fills the next from Ws. The loaded and CargandoBuscador flags stop that cascade
''' while loading is in progress. Accepting validates the inputs, updates the row with the same code
''' or appends a new one, and hands a copy of the whole data set to Frm_Clientes.
''' </summary>
Public Class Frm_ClienteDirecciones

    ''' <summary>
    ''' Client code written into CodCliente of rows added by Btn_Aceptar_Click; existing rows keep
    ''' their own value. It is Shared, so it must be set before a new address is accepted.
    ''' </summary>
    Public Shared CodCliente As String = ""

    ''' <summary>
    ''' Stays False until the country list is filled in Load, so combo events raised while binding
    ''' Cbo_Pais don't start a state lookup.
    ''' </summary>
    Dim loaded As Boolean = False
    ''' <summary>
    ''' True only while CargarDatos runs, and its Finally resets it. The cascade handlers skip work
    ''' while it is set, so they don't reload lists that CargarDatos fills itself or clear the saved
    ''' state, county and district with SelectedIndex = -1.
    ''' </summary>
    Dim CargandoBuscador As Boolean = False
    ''' <summary>
    ''' Shared data set whose first table holds the client's address rows. Load reads it,
    ''' Btn_Aceptar_Click changes it in place and then copies it to Frm_Clientes. If it has no
    ''' table, Load falls back to resetting the form.
    ''' </summary>
    Public Shared DatosDireccionesCliente As New DataSet

    ''' <summary>
    ''' Escape closes without saving; F2 runs the same validation and save as clicking Btn_Aceptar.
    ''' </summary>
    Private Sub Frm_ClienteDirecciones_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
            Case Keys.F2
                Btn_Aceptar.PerformClick()
        End Select
    End Sub

    Private Sub Frm_ClienteDirecciones_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The country list must be bound before CargarDatos sets Cbo_Pais.SelectedValue, or the
        ' saved country has nothing to select.
        LlenarComboPais()
        loaded = True

        Try

            ' Field(Of String) turns a DBNull code into Nothing, which does not equal "FISCAL", so
            ' such rows simply don't match.
            Dim DireccionesCliente = From direcciones In DatosDireccionesCliente.Tables(0)
                                     Where direcciones.Field(Of String)("CodDireccion") = "FISCAL"

            ' With no FISCAL row, FirstOrDefault gives Nothing. CargarDatos then fails on its
            ' first column read and catches the error without a message, because the row is
            ' Nothing.
            CargarDatos(DireccionesCliente.ToArray.FirstOrDefault)


        Catch ex As Exception
            ' Reached when the query itself throws, for example when DatosDireccionesCliente has
            ' no table yet; the form is then cleared to blank, editable fields.
            Me.Btn_Resetear.PerformClick()
        End Try

    End Sub

    ''' <summary>
    ''' Binds Cbo_Pais to the country table from Ws, showing NombrePais and returning IDPais as
    ''' SelectedValue. Any failure leaves the list unbound and shows no message.
    ''' </summary>
    Private Sub LlenarComboPais()
        Try
            Dim _Dataset As New DataSet
            _Dataset = Ws.GetPaises
            Cbo_Pais.DataSource = _Dataset.Tables(0)
            Cbo_Pais.DisplayMember = Trim(_Dataset.Tables(0).Columns.Item("NombrePais").ColumnName)
            Cbo_Pais.ValueMember = Trim(_Dataset.Tables(0).Columns.Item("IDPais").ColumnName)
            ' Starts with no country chosen, so the user or CargarDatos must pick one.
            Cbo_Pais.SelectedIndex = -1

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Copies each column of DrDireccion into its control, turning DBNull into empty text or
    ''' today's date, and fills the state, county and district lists for the saved values. Columns
    ''' are read in order, so an error stops at that column and the later controls keep their
    ''' previous contents.
    ''' </summary>
    Public Sub CargarDatos(ByVal DrDireccion As DataRow)

        Dim Rif() As String
        Try

            ' Blocks the cascade handlers while the combos are set below.
            CargandoBuscador = True

            ' A row with no code leaves the code box editable so one can be typed. An existing
            ' code is locked, because Btn_Aceptar_Click matches on it to choose between update and
            ' insert.
            If IsDBNull(DrDireccion("CodDireccion")) = True Then
                Txt_CodigoDireccion.Text = ""
                Txt_CodigoDireccion.Enabled = True
            Else
                Txt_CodigoDireccion.Text = DrDireccion("CodDireccion")
                Txt_CodigoDireccion.Enabled = False
            End If


            If IsDBNull(DrDireccion("Rif")) = True Then
                Txt_Rif.Text = ""
            Else
                ' Rif is stored as prefix-number: "A-123" splits into Rif(0) = "A" for Cbo_Prefijo
                ' and Rif(1) = "123" for Txt_Rif. A value without a hyphen has no Rif(1), so
                ' loading ends in the Catch.
                Rif = DrDireccion("Rif").ToString.Split("-")
                Txt_Rif.Text = Rif(1).ToString
            End If

            ' Reuses the array split just above; the same DBNull test keeps both parts in step.
            If IsDBNull(DrDireccion("Rif")) = True Then
                Cbo_Prefijo.Text = ""
            Else
                Cbo_Prefijo.Text = Rif(0).ToString
            End If

            ' The FISCAL address keeps its identity number and prefix locked, while any other
            ' address may carry its own.
            If Txt_CodigoDireccion.Text.Trim.ToUpper = "FISCAL" Then
                Txt_Rif.Enabled = False
                Cbo_Prefijo.Enabled = False
            Else
                Txt_Rif.Enabled = True
                Cbo_Prefijo.Enabled = True
            End If

            If IsDBNull(DrDireccion("Nombre")) = True Then
                Txt_Nombre.Text = ""
            Else
                Txt_Nombre.Text = DrDireccion("Nombre")
            End If

            If IsDBNull(DrDireccion("Direccion")) = True Then
                Txt_Direccion.Text = ""
            Else
                Txt_Direccion.Text = DrDireccion("Direccion")
            End If

            ' Levels load in order, country before state, because each child list is fetched from
            ' Ws with the parent's SelectedValue. A DBNull parent leaves the child list unbound.
            If IsDBNull(DrDireccion("Pais")) = True Then
                Cbo_Pais.SelectedValue = ""
                Cbo_Estado.DataSource = Nothing
            Else
                ' The state lookup uses the value Cbo_Pais actually accepted, not the raw column.
                Cbo_Pais.SelectedValue = DrDireccion("Pais")
                Dim _Dataset As New DataSet
                _Dataset = Ws.GetEstadosByCodPias(Cbo_Pais.SelectedValue)
                Cbo_Estado.DataSource = _Dataset.Tables(0)
                Cbo_Estado.DisplayMember = Trim(_Dataset.Tables(0).Columns.Item("NombreEstado").ColumnName)
                Cbo_Estado.ValueMember = Trim(_Dataset.Tables(0).Columns.Item("IDEstado").ColumnName)
            End If

            If IsDBNull(DrDireccion("Estado")) = True Then
                Cbo_Estado.SelectedValue = ""
                Cbo_Condado.DataSource = Nothing
            Else
                Cbo_Estado.SelectedValue = DrDireccion("Estado")
                Dim _Dataset As New DataSet
                _Dataset = Ws.GetCondadosByCodEstado(Cbo_Estado.SelectedValue)
                Cbo_Condado.DataSource = _Dataset.Tables(0)
                Cbo_Condado.DisplayMember = Trim(_Dataset.Tables(0).Columns.Item("NombreCondado").ColumnName)
                Cbo_Condado.ValueMember = Trim(_Dataset.Tables(0).Columns.Item("IDCondado").ColumnName)
            End If

            If IsDBNull(DrDireccion("Condado")) = True Then
                Cbo_Condado.SelectedValue = ""
                Cbo_Distrito.DataSource = Nothing
            Else
                Cbo_Condado.SelectedValue = DrDireccion("Condado")
                Dim _Dataset As New DataSet
                _Dataset = Ws.GetDistritosByCodCondado(Cbo_Condado.SelectedValue)
                Cbo_Distrito.DataSource = _Dataset.Tables(0)
                Cbo_Distrito.DisplayMember = Trim(_Dataset.Tables(0).Columns.Item("NombreDistrito").ColumnName)
                Cbo_Distrito.ValueMember = Trim(_Dataset.Tables(0).Columns.Item("IDDistrito").ColumnName)
            End If

            ' Distrito is the last level, so only its selection is set.
            If IsDBNull(DrDireccion("Distrito")) = True Then
                Cbo_Distrito.SelectedValue = ""
            Else
                Cbo_Distrito.SelectedValue = DrDireccion("Distrito")
            End If


            If IsDBNull(DrDireccion("Ciudad")) = True Then
                Txt_Ciudad.Text = ""
            Else
                Txt_Ciudad.Text = DrDireccion("Ciudad")
            End If

            If IsDBNull(DrDireccion("CodigoPostal")) = True Then
                Txt_CodPostal.Text = ""
            Else
                Txt_CodPostal.Text = DrDireccion("CodigoPostal")
            End If

            If IsDBNull(DrDireccion("PersonaContacto")) = True Then
                Txt_PersonaContacto.Text = ""
            Else
                Txt_PersonaContacto.Text = DrDireccion("PersonaContacto")
            End If

            If IsDBNull(DrDireccion("Telefono1")) = True Then
                Txt_Telefono.Text = ""
            Else
                Txt_Telefono.Text = DrDireccion("Telefono1")
            End If


            If IsDBNull(DrDireccion("Telefono2")) = True Then
                Txt_TelefonoLocal.Text = ""
            Else
                Txt_TelefonoLocal.Text = DrDireccion("Telefono2")
            End If


            If IsDBNull(DrDireccion("Telefono3")) = True Then
                Txt_TelefonoContacto.Text = ""
            Else
                Txt_TelefonoContacto.Text = DrDireccion("Telefono3")
            End If

            ' A missing birth date shows today, and since the picker always holds a value,
            ' Btn_Aceptar_Click will then save that date.
            If IsDBNull(DrDireccion("FechaNacimiento")) = True Then
                DTP_FechaNacimiento.Value = Date.Today
            Else
                DTP_FechaNacimiento.Value = DrDireccion("FechaNacimiento")
            End If

        Catch ex As Exception
            ' A Nothing row, as from Load with no FISCAL row, fails silently. Any other failure is
            ' reported, and the fields already loaded stay in place.
            If DrDireccion IsNot Nothing Then
                FrmMensaje_SoloAceptar.Show("No se pudieron cargar todos los datos de la dirección: " & ex.Message, "Información del Sistema")
            End If
        Finally
            ' Runs even after a failure, so the cascade handlers are never left disabled.
            CargandoBuscador = False
        End Try


    End Sub


    ''' <summary>
    ''' Validates the form, then writes the fields to the row whose CodDireccion equals the trimmed
    ''' code box, or to a new row. Each failed check shows a message, focuses the field and returns
    ''' before any data is changed.
    ''' </summary>
    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click

        ' TextLength counts spaces, so a Rif, name or address made only of spaces passes these
        ' three checks; the main phone uses IsNullOrWhiteSpace instead.
        If Me.Txt_Rif.TextLength = 0 Then
            FrmMensaje_SoloAceptar.Show("Debe ingresar la cédula o rif", "Información del Sistema")
            Me.Txt_Rif.Focus()
            Exit Sub
        End If

        If Me.Txt_Nombre.TextLength = 0 Then
            FrmMensaje_SoloAceptar.Show("Debe ingresar el nombre", "Información del Sistema")
            Me.Txt_Nombre.Focus()
            Exit Sub
        End If

        If Me.Txt_Direccion.TextLength = 0 Then
            FrmMensaje_SoloAceptar.Show("Debe ingresar la dirección", "Información del Sistema")
            Me.Txt_Direccion.Focus()
            Exit Sub
        End If

        If (String.IsNullOrWhiteSpace(Me.Txt_Telefono.Text)) Then
            FrmMensaje_SoloAceptar.Show("Debe ingresar un Número de telefono", "Información del Sistema")
            Me.Txt_Telefono.Focus()
            Exit Sub
        End If

        If (Me.Txt_Telefono.TextLength > 0) Then
            ' VB Or evaluates both calls, and the number is accepted if IsValidPhoneNumber
            ' approves it with either "3" or "7". The two optional phones below get the same
            ' check, but only when they are not empty.
            If Not (IsValidPhoneNumber(Trim(Me.Txt_Telefono.Text), "3") Or IsValidPhoneNumber(Trim(Me.Txt_Telefono.Text), "7")) Then
                FrmMensaje_SoloAceptar.Show("Formato de Telefono no valido", "Información del Sistema")
                Me.Txt_Telefono.Focus()
                Exit Sub
            End If
        End If

        If (Me.Txt_TelefonoLocal.TextLength > 0) Then
            If Not (IsValidPhoneNumber(Trim(Me.Txt_TelefonoLocal.Text), "3") Or IsValidPhoneNumber(Trim(Me.Txt_TelefonoLocal.Text), "7")) Then
                FrmMensaje_SoloAceptar.Show("Formato de Telefono no valido", "Información del Sistema")
                Me.Txt_TelefonoLocal.Focus()
                Exit Sub
            End If
        End If

        If (Me.Txt_TelefonoContacto.TextLength > 0) Then
            If Not (IsValidPhoneNumber(Trim(Me.Txt_TelefonoContacto.Text), "3") Or IsValidPhoneNumber(Trim(Me.Txt_TelefonoContacto.Text), "7")) Then
                FrmMensaje_SoloAceptar.Show("Formato de Telefono no valido", "Información del Sistema")
                Me.Txt_TelefonoContacto.Focus()
                Exit Sub
            End If
        End If

        ' A combo with no selection saves an empty string rather than DBNull.
        Dim Pais As String = ""
        If Cbo_Pais.SelectedValue IsNot Nothing Then
            Pais = Cbo_Pais.SelectedValue
        End If
        Dim Estado As String = ""
        If Cbo_Estado.SelectedValue IsNot Nothing Then
            Estado = Cbo_Estado.SelectedValue
        End If
        Dim Condado As String = ""
        If Cbo_Condado.SelectedValue IsNot Nothing Then
            Condado = Cbo_Condado.SelectedValue
        End If
        Dim Distrito As String = ""
        If Cbo_Distrito.SelectedValue IsNot Nothing Then
            Distrito = Cbo_Distrito.SelectedValue
        End If


        Dim DetallesNuevaDle As Data.DataRow()

        ' The code box text is trimmed before matching; only the first matching row is written
        ' below.
        DetallesNuevaDle = (From direcciones In DatosDireccionesCliente.Tables(0)
                            Where direcciones.Field(Of String)("CodDireccion") = Txt_CodigoDireccion.Text.Trim).ToArray

        If DetallesNuevaDle.Length > 0 Then


            ' Rebuilds the prefix-number form that CargarDatos splits, so prefix "A" and number
            ' "123" give "A-123". CodCliente, FechaCreacion, Longitud and the other columns not
            ' listed keep their stored values.
            DetallesNuevaDle.First.Item("Rif") = String.Format("{0}-{1}", Cbo_Prefijo.Text, Trim(Txt_Rif.Text))
            DetallesNuevaDle.First.Item("Nombre") = Trim(Txt_Nombre.Text)
            DetallesNuevaDle.First.Item("Direccion") = Trim(Txt_Direccion.Text)
            DetallesNuevaDle.First.Item("Pais") = Pais
            DetallesNuevaDle.First.Item("Estado") = Estado
            DetallesNuevaDle.First.Item("Ciudad") = Trim(Txt_Ciudad.Text)
            DetallesNuevaDle.First.Item("CodigoPostal") = Trim(Txt_CodPostal.Text)
            DetallesNuevaDle.First.Item("PersonaContacto") = Trim(Txt_PersonaContacto.Text)
            DetallesNuevaDle.First.Item("Telefono1") = Trim(Txt_Telefono.Text)
            DetallesNuevaDle.First.Item("Telefono2") = Trim(Txt_TelefonoLocal.Text)
            DetallesNuevaDle.First.Item("Telefono3") = Trim(Txt_TelefonoContacto.Text)


            DetallesNuevaDle.First.Item("FechaNacimiento") = Me.DTP_FechaNacimiento.Value.Date
            DetallesNuevaDle.First.Item("FechaModificado") = Date.Now
            DetallesNuevaDle.First.Item("Condado") = Condado
            DetallesNuevaDle.First.Item("Distrito") = Distrito


        Else

            ' A new row gets every column listed here; the ones with no control on this form get
            ' fixed defaults of zero coordinates and empty codes.
            Dim NuevaFila As DataRow = DatosDireccionesCliente.Tables(0).NewRow

            NuevaFila("CodCliente") = CodCliente
            NuevaFila("CodDireccion") = Trim(Txt_CodigoDireccion.Text)
            NuevaFila("Rif") = String.Format("{0}-{1}", Cbo_Prefijo.Text, Trim(Txt_Rif.Text))
            NuevaFila("Nombre") = Trim(Txt_Nombre.Text)
            NuevaFila("Direccion") = Trim(Txt_Direccion.Text)
            NuevaFila("Pais") = Pais
            NuevaFila("Estado") = Estado
            NuevaFila("Ciudad") = Trim(Txt_Ciudad.Text)
            NuevaFila("Longitud") = 0
            NuevaFila("Latitud") = 0
            NuevaFila("CodigoPostal") = Trim(Txt_CodPostal.Text)
            NuevaFila("CodigoLocalizacion") = ""
            NuevaFila("Territorio") = ""
            NuevaFila("CodSunagro") = ""
            NuevaFila("PersonaContacto") = Trim(Txt_PersonaContacto.Text)
            NuevaFila("Telefono1") = Trim(Txt_Telefono.Text)
            NuevaFila("Telefono2") = Trim(Txt_TelefonoLocal.Text)
            NuevaFila("Telefono3") = Trim(Txt_TelefonoContacto.Text)
            NuevaFila("FechaNacimiento") = Me.DTP_FechaNacimiento.Value.Date
            NuevaFila("FechaModificado") = Date.Now
            NuevaFila("FechaCreacion") = Date.Now
            NuevaFila("Condado") = Condado
            NuevaFila("Distrito") = Distrito

            DatosDireccionesCliente.Tables(0).Rows.Add(NuevaFila)

        End If

        ' Frm_Clientes gets its own copy of the data set, so later changes to this form's shared
        ' data set don't reach it until the next accept.
        Frm_Clientes.DatosDireccionesCliente = DatosDireccionesCliente.Copy

        ' Only the FISCAL address mirrors its name, address, two phones and birth date into the
        ' main client fields of Frm_Clientes.
        If Txt_CodigoDireccion.Text.Trim.ToUpper = "FISCAL" Then
            Frm_Clientes.Txt_Direccion.Text = Txt_Direccion.Text
            Frm_Clientes.Txt_Telefono.Text = Txt_Telefono.Text
            Frm_Clientes.Txt_TelefonoLocal.Text = Txt_TelefonoLocal.Text
            Frm_Clientes.Txt_Nombre.Text = Txt_Nombre.Text
            Frm_Clientes.DTP_FechaNacimiento.Value = Me.DTP_FechaNacimiento.Value.Date
        End If

        ' Disposed right after closing, so its controls can't be read afterwards.
        Me.Close()
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Leaves DatosDireccionesCliente and Frm_Clientes untouched.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Btn_Buscar_Click(sender As Object, e As EventArgs) Handles Btn_Buscar.Click

        ' Opens the search form in the mode named by Caso and waits for it to close; this handler
        ' does nothing with the outcome afterwards.
        Dim Busqueda As New Frm_Busqueda
        Busqueda.StartPosition = FormStartPosition.CenterScreen
        Busqueda.Caso = "LISTA_DIRECCIONES_CLIENTE"
        Busqueda.Text = "Buscar Direccines y Contactos"
        Busqueda.Lbl_Buscar.Text = "Codigo/Dir./Nombre"
        Busqueda.TopMost = True
        Busqueda.Txt_Filtro.Focus()
        Busqueda.ShowDialog()
        Busqueda.Dispose()

    End Sub

    ''' <summary>
    ''' Reloads the state list for the chosen country and clears the state selection. A Nothing
    ''' value, meaning no country, leaves the state list as it was.
    ''' </summary>
    Private Sub Cbo_Pais_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_Pais.SelectedIndexChanged

        If loaded = True Then
            If Not (CargandoBuscador = True) Then
                If Cbo_Pais.SelectedValue Is Nothing Then
                Else
                    Dim _Dataset As New DataSet
                    _Dataset = Ws.GetEstadosByCodPias(Cbo_Pais.SelectedValue)
                    Cbo_Estado.DataSource = _Dataset.Tables(0)
                    Cbo_Estado.DisplayMember = Trim(_Dataset.Tables(0).Columns.Item("NombreEstado").ColumnName)
                    Cbo_Estado.ValueMember = Trim(_Dataset.Tables(0).Columns.Item("IDEstado").ColumnName)
                    Cbo_Estado.SelectedIndex = -1
                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' Same pattern one level down: a chosen state fills Cbo_Condado from Ws and leaves no county
    ''' selected.
    ''' </summary>
    Private Sub Cbo_Estado_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_Estado.SelectedIndexChanged
        If loaded = True Then
            If Not (CargandoBuscador = True) Then
                If Cbo_Estado.SelectedValue Is Nothing Then
                Else
                    Dim _Dataset As New DataSet
                    _Dataset = Ws.GetCondadosByCodEstado(Cbo_Estado.SelectedValue)
                    Cbo_Condado.DataSource = _Dataset.Tables(0)
                    Cbo_Condado.DisplayMember = Trim(_Dataset.Tables(0).Columns.Item("NombreCondado").ColumnName)
                    Cbo_Condado.ValueMember = Trim(_Dataset.Tables(0).Columns.Item("IDCondado").ColumnName)
                    Cbo_Condado.SelectedIndex = -1
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Last link of the cascade: a chosen county fills Cbo_Distrito and leaves no district
    ''' selected.
    ''' </summary>
    Private Sub Cbo_Condado_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_Condado.SelectedIndexChanged
        If loaded = True Then
            If Not (CargandoBuscador = True) Then
                If Cbo_Condado.SelectedValue Is Nothing Then
                Else
                    Dim _Dataset As New DataSet
                    _Dataset = Ws.GetDistritosByCodCondado(Cbo_Condado.SelectedValue)
                    Cbo_Distrito.DataSource = _Dataset.Tables(0)
                    Cbo_Distrito.DisplayMember = Trim(_Dataset.Tables(0).Columns.Item("NombreDistrito").ColumnName)
                    Cbo_Distrito.ValueMember = Trim(_Dataset.Tables(0).Columns.Item("IDDistrito").ColumnName)
                    Cbo_Distrito.SelectedIndex = -1
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Clears the form for a new address. Every text box is emptied and enabled, including the code
    ''' box that CargarDatos may have locked, and the lists and date return to their start values.
    ''' </summary>
    Private Sub Btn_Resetear_Click(sender As Object, e As EventArgs) Handles Btn_Resetear.Click

        ' Controls.OfType only sees controls placed directly on the form; text boxes inside
        ' containers are not reached here.
        Dim textBoxes As IEnumerable(Of TextBox) = Controls.OfType(Of TextBox)()
        For Each tb As TextBox In textBoxes
            tb.Text = ""
            tb.Enabled = True
        Next

        Cbo_Pais.SelectedIndex = -1
        Cbo_Estado.SelectedIndex = -1
        ' Country and state keep their lists with no selection, while county and district are
        ' unbound because they depend on a parent choice.
        Cbo_Condado.DataSource = Nothing
        Cbo_Distrito.DataSource = Nothing
        Cbo_Prefijo.SelectedIndex = -1
        Cbo_Prefijo.Enabled = True

        DTP_FechaNacimiento.Value = Date.Today

    End Sub


    ''' <summary>
    ''' Key filtering for the identity number and both phones is delegated to SoloNumEntero.
    ''' </summary>
    Private Sub Txt_Rif_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Rif.KeyDown
        SoloNumEntero(sender, e)
    End Sub

    ''' <summary>
    ''' Enter moves to the next field; setting Handled stops further handling of that key.
    ''' </summary>
    Private Sub Txt_Telefono_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Telefono.KeyDown
        SoloNumEntero(sender, e)
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            Txt_TelefonoLocal.Focus()
        End If
    End Sub

    Private Sub Txt_TelefonoLocal_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_TelefonoLocal.KeyDown
        SoloNumEntero(sender, e)
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            Txt_PersonaContacto.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Shared by both phone boxes, with sender late-bound so either TextBox works. It warns and
    ''' returns focus when the trimmed text has fewer than 10 characters: "555123" (6) triggers it,
    ''' while an empty box does not.
    ''' </summary>
    Private Sub Txt_Telefono_LostFocus(ByVal sender As Object,
        ByVal e As System.EventArgs) Handles Txt_TelefonoLocal.LostFocus, Txt_Telefono.LostFocus

        If sender.TextLength > 0 Then

            Try
                If (Len(Trim(sender.Text)) < 10) Then ' Validate length.
                    FrmMensaje_SoloAceptar.Show("Formato de correo incorrecto", "Información del Sistema")
                    sender.Focus()
                End If
            Catch ex As Exception
                FrmMensaje_SoloAceptar.Show("Formato de correo incorrecto", "Información del Sistema")
                sender.Focus()
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Warns about the format when leaving the main phone but, unlike Btn_Aceptar_Click, does not
    ''' keep the focus there; the LostFocus length check runs separately.
    ''' </summary>
    Private Sub Txt_Telefono_Leave(sender As Object, e As EventArgs) Handles Txt_Telefono.Leave

        If Trim(sender.text).Length > 0 Then

            If Not (IsValidPhoneNumber(Trim(sender.Text), "3") Or IsValidPhoneNumber(Trim(sender.Text), "7")) Then
                FrmMensaje_SoloAceptar.Show("Formato de Telefono no valido", "Información del Sistema")
            End If

        End If

    End Sub

    ''' <summary>
    ''' Same format warning for the second phone; the contact phone is only checked on accept.
    ''' </summary>
    Private Sub Txt_TelefonoLocal_Leave(sender As Object, e As EventArgs) Handles Txt_TelefonoLocal.Leave

        If Trim(sender.text).Length > 0 Then

            If Not (IsValidPhoneNumber(Trim(sender.Text), "3") Or IsValidPhoneNumber(Trim(sender.Text), "7")) Then
                FrmMensaje_SoloAceptar.Show("Formato de Telefono no valido", "Información del Sistema")
            End If

        End If

    End Sub


End Class
