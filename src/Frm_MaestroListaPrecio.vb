''' <summary>
''' A Windows form that creates or edits a price list and then has its article prices derived from a
''' base list multiplied by a factor. Load fills the currency combo and calls Cancelar, which puts
''' the value from Ws.GetNextCodListaPrecio into the code box and clears everything else. The two
''' search buttons open Frm_Busqueda, copy what it leaves in the shared Ds_GBusqueda into ds_Lista,
''' and then copy row 0 into the controls. Saving runs Validarguardar, then Guardar, then the create
''' or update price call chosen by ValidarInsertaOActualiza; each step returns "0" for success and
''' "1" otherwise. The base field's TextChanged handler keeps the factor locked at 1 whenever the
''' base is empty or equals the list's own code.
''' </summary>
Public Class Frm_MaestroListaPrecio
    ''' <summary>
    ''' Correlativo sets this together with Txt_Codigo each time the form is reset.
    ''' </summary>
    Dim str_CodListaPrecio As String = ""
    Dim str_NomListaPrecio As String = "" 'nombre 50
    Dim str_NomListaPrecioBase As String = ""
    Dim str_Moneda As String = "" '2 
    Dim dec_Factor As Decimal = 1 ' decimal(14,4)
    Dim bool_Activo As Boolean = True
    ''' <summary>
    ''' Holds the last search result. Each search overwrites it, and only row 0 of its first table
    ''' is ever read.
    ''' </summary>
    Public ds_Lista As New DataSet

    Private Sub frm_ListaPrecio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LlenarComboMoneda()
        Cancelar()
    End Sub

    Private Sub Btn_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click
        Cancelar()
    End Sub

    Private Sub Btn_Guardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Guardar.Click
        Try
            ' Each step must report "0" for the next to run. Validarguardar shows its own message
            ' on failure, so nothing more is shown here when it fails.
            If Validarguardar() = "0" Then
                Dim accion As String = Guardar()
                If accion = "0" Then
                    Dim tipo As String = ValidarInsertaOActualiza()
                    ' Starting at "1" means a failed ValidarInsertaOActualiza, which returns "1"
                    ' and so matches neither branch, ends at the error message. For example, a
                    ' type of "1" skips both calls, resultado stays "1", and "Error al
                    ' crear/editar los precios" is shown.
                    Dim resultado As String = "1"
                    If tipo = "Actualiza" Then
                        resultado = ActualizarPreciosListaPrecio(Txt_Codigo.Text, txt_NomListaBase.Text, CDec(txt_Factor.Text))
                        ' This runs after the price call whatever that call returned, with "U" for
                        ' an existing list and "A" for a new one.
                        Ws.InsertOrUpdateTransaccionPOS("6", "U", 1, "CodigoListaPrecio", Txt_Codigo.Text)
                    ElseIf tipo = "Crea" Then
                        resultado = CrearPreciosListaPrecio(Txt_Codigo.Text, txt_NomListaBase.Text, CDec(txt_Factor.Text))
                        Ws.InsertOrUpdateTransaccionPOS("6", "A", 1, "CodigoListaPrecio", Txt_Codigo.Text)
                    End If

                    If resultado = "0" Then
                        MessageBox.Show($"La lista de precios '{txt_NomLista.Text}' ha sido creada exitosamente.",
                                "Información del Sistema", MessageBoxButtons.OK,
                                MessageBoxIcon.Information)
                        ' Resetting after a success takes a new code, so the next entry starts as
                        ' a new list.
                        Cancelar()
                    Else
                        MsgBox("Error al crear/editar los precios de la lista")
                    End If
                Else
                    MsgBox("Error al crear/editar la lista de precios")
                End If
            End If
        Catch ex As Exception
            MsgBox($"Error en: Btn_Guardar_Click {ex.Message}")
        End Try
    End Sub

    Private Sub Btn_BuscarCodigo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_BuscarCodigo.Click
        Try
            BuscarLista()
            AsignarListaBusqueda()
        Catch ex As Exception
            MsgBox($"Error en: Btn_BuscarCodigo_Click {ex.Message}")
        End Try
    End Sub

    Private Sub btn_BuscarLista_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_BuscarLista.Click
        Try
            BuscarListaBase()
            AsignarListaBase()
        Catch ex As Exception
            MsgBox($"Error en: btn_BuscarLista_Click {ex.Message}")
        End Try
    End Sub

    Private Sub BuscarLista()
        Try

            ' ds_Lista is loaded with the fixed-key result before the dialog opens. If the dialog
            ' leaves no rows, that result is what AsignarListaBusqueda sees.
            ds_Lista = Ws.GetListaPrecioById("0x0x0x")

            Dim f As New Frm_Busqueda()
            f.StartPosition = FormStartPosition.CenterScreen
            f.Caso = "LISTAPRECIO"
            f.Text = "Buscar Lista de Precio"
            f.Lbl_Buscar.Text = "Codigo/Nombre"
            f.ShowDialog()


            ' ShowDialog blocks until Frm_Busqueda closes, and its choice is then read from the
            ' shared Ds_GBusqueda. Copy keeps that choice after the Reset below.
            If Ds_GBusqueda.Tables.Count > 0 Then
                If Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
                    ds_Lista = Ds_GBusqueda.Copy
                End If
            End If

            ' Clearing the shared set means a later search that ends with nothing chosen finds no
            ' tables, rather than this result again.
            Ds_GBusqueda.Reset()

        Catch ex As Exception
            MsgBox($"Error en: BuscarLista {ex.Message}")
        End Try
    End Sub

    Private Sub BuscarListaBase()
        Try

            ' Same flow as BuscarLista but with the LISTAPRECIOBASE case. Afterwards only the
            ' CodListaBase column of the result is used.
            ds_Lista = Ws.GetListaPrecioById("0x0x0x")

            Dim f As New Frm_Busqueda()
            f.StartPosition = FormStartPosition.CenterScreen
            f.Caso = "LISTAPRECIOBASE"
            f.Text = "Buscar Lista de Precio"
            f.Lbl_Buscar.Text = "Codigo/Nombre"
            f.ShowDialog()


            If Ds_GBusqueda.Tables.Count > 0 Then
                If Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
                    ds_Lista = Ds_GBusqueda.Copy
                End If
            End If

            Ds_GBusqueda.Reset()

        Catch ex As Exception
            MsgBox($"Error en: BuscarListaBase {ex.Message}")
        End Try
    End Sub

    Private Sub AsignarListaBusqueda()
        Try
            If ds_Lista.Tables.Count > 0 Then
                If ds_Lista.Tables(0).Rows.Count > 0 Then
                    If IsDBNull(ds_Lista.Tables(0).Rows(0).Item("CodigoListaPrecio")) Then
                        Txt_Codigo.Text = ""
                    Else
                        Txt_Codigo.Text = ds_Lista.Tables(0).Rows(0).Item("CodigoListaPrecio")
                    End If

                    If IsDBNull(ds_Lista.Tables(0).Rows(0).Item("NombreListaPrecio")) Then
                        txt_NomLista.Text = ""
                    Else
                        txt_NomLista.Text = ds_Lista.Tables(0).Rows(0).Item("NombreListaPrecio")
                    End If

                    ' The base is assigned before the factor on purpose. Setting txt_NomListaBase
                    ' fires its TextChanged handler, which can reset the factor to 1, and the
                    ' stored factor below then overwrites that reset.
                    If IsDBNull(ds_Lista.Tables(0).Rows(0).Item("CodListaBase")) Then
                        txt_NomListaBase.Text = ""
                    Else
                        txt_NomListaBase.Text = ds_Lista.Tables(0).Rows(0).Item("CodListaBase")
                    End If

                    If IsDBNull(ds_Lista.Tables(0).Rows(0).Item("Factor")) Then
                        txt_Factor.Text = ""
                    Else
                        ' The factor is shown with 4 decimals, matching its stored precision.
                        ' That value is what a later save sends.
                        txt_Factor.Text = FormatNumber(ds_Lista.Tables(0).Rows(0).Item("Factor"), 4)
                    End If

                    If IsDBNull(ds_Lista.Tables(0).Rows(0).Item("Bloqueado")) Then
                        chk_Activo.Checked = False
                    Else
                        ' The Activo checkbox takes the stored Bloqueado value as it is, and
                        ' Guardar sends the checkbox state back as the active flag.
                        chk_Activo.Checked = ds_Lista.Tables(0).Rows(0).Item("Bloqueado")
                    End If

                    If IsDBNull(ds_Lista.Tables(0).Rows(0).Item("PermiteVenta")) Then
                        Chk_PermiteVenta.Checked = False
                    Else
                        Chk_PermiteVenta.Checked = ds_Lista.Tables(0).Rows(0).Item("PermiteVenta")
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox($"Error en: AsignarListaBusqueda {ex.Message}")
        End Try
    End Sub

    Private Sub AsignarListaBase()
        Try
            If ds_Lista.Tables.Count > 0 Then
                If ds_Lista.Tables(0).Rows.Count > 0 Then
                    ' Setting the base code fires txt_NomListaBase_TextChanged, which unlocks the
                    ' factor unless the chosen base is this same list's code.
                    If IsDBNull(ds_Lista.Tables(0).Rows(0).Item("CodListaBase")) Then
                        txt_NomListaBase.Text = ""
                    Else
                        txt_NomListaBase.Text = ds_Lista.Tables(0).Rows(0).Item("CodListaBase")
                    End If

                End If
            End If
        Catch ex As Exception
            MsgBox($"Error en: AsignarListaBase {ex.Message}")
        End Try
    End Sub

    Private Sub Correlativo()
        Try
            ' This is called from Cancelar, so every reset, including the one after a save,
            ' replaces the code shown with the returned value.
            str_CodListaPrecio = Ws.GetNextCodListaPrecio
            Txt_Codigo.Text = str_CodListaPrecio
        Catch ex As Exception
            MsgBox($"Error en: Correlativo {ex.Message}")
        End Try
    End Sub

    Private Sub LlenarComboMoneda()
        Try
            Dim Ds_CodigoMoneda As New DataSet
            Ds_CodigoMoneda = Ws.GetMonedasTiendaAll
            cmb_Moneda.DataSource = Ds_CodigoMoneda.Tables(0)
            cmb_Moneda.DisplayMember = Trim(Ds_CodigoMoneda.Tables(0).Columns("DescripcionMoneda").ColumnName)
            cmb_Moneda.ValueMember = Trim(Ds_CodigoMoneda.Tables(0).Columns("CodigoMoneda").ColumnName)
            ' -1 leaves no currency selected after binding.
            cmb_Moneda.SelectedIndex = -1
        Catch ex As Exception
            MsgBox($"Error en: LlenarComboMoneda {ex.Message}")
        End Try
    End Sub

    Private Sub Cancelar()
        Try
            ' The code is set first so that the TextChanged comparison against Txt_Codigo uses the
            ' new code. Clearing the base field, when that changes its text, disables the factor.
            Correlativo()
            txt_NomLista.Text = ""
            txt_NomListaBase.Text = ""
            txt_Factor.Text = FormatNumber(1, 2)
            chk_Activo.Checked = False
            Chk_PermiteVenta.Checked = False
            cmb_Moneda.SelectedIndex = -1

        Catch ex As Exception
            MsgBox($"Error en: Cancelar {ex.Message}")
        End Try
    End Sub

    Private Function ValidarDesActivar() As String
        Try
            Dim dt_Lista As New DataSet

            If chk_Activo.Checked = False Then
                If Txt_Codigo.Text = dt_Lista.Tables(0).Rows(0).Item("CodListaPrecio") Then
                    MsgBox("La lista de precio que quiere desactivar es la lista por defecto,
                        seleccione en parametrizaciones otra lista por defecto y luego proceda a desactivarla")
                    Return "1"
                End If
            End If
            Return "0"
        Catch ex As Exception
            MsgBox($"Error en: ValidarDesActivar {ex.Message}")
            Return "1"
        End Try
    End Function

    Private Function Validarguardar() As String
        Try
            If Txt_Codigo.Text = "" Then
                MsgBox("El código no debe estar vacío")
                Return "1"
            End If

            ' This check only catches an empty string. Text that is only spaces reaches the
            ' Len(Trim()) test, and non-numeric text makes CDbl throw, which the Catch turns into
            ' "1".
            If txt_Factor.Text = "" Then
                MsgBox("El factor no puede estar vacío o ser cero")
                Return "1"
            End If

            If txt_NomLista.Text = "" Then
                MsgBox("El nombre de la lista no debe estar vacío")
                Return "1"
            End If

            If Len(Trim(txt_Factor.Text)) = 0 Then
                MsgBox("El Factor no puede estar vacío")
                Return "1"
            End If

            If CDbl(txt_Factor.Text) <= 0 Then
                MsgBox("El Factor debe ser mayor a cero")
                Return "1"
            End If

            ' An empty base defaults to the list's own code. Example: code "0007" with no base
            ' sets the base to "0007", and TextChanged then forces the factor to 1 before Guardar
            ' reads it.
            If Len(Trim(txt_NomListaBase.Text)) = 0 Then
                txt_NomListaBase.Text = Txt_Codigo.Text
            End If

            Return "0"
        Catch ex As Exception
            MsgBox($"Error en: Validarguardar {ex.Message}")
            Return "1"
        End Try
    End Function

    Private Function Guardar() As String
        Try

            ' This local shadows the class field of the same name, so the field keeps its initial
            ' True.
            Dim bool_Activo As Boolean

            If chk_Activo.Checked = True Then
                bool_Activo = True
            Else
                bool_Activo = False
            End If

            ' Both date arguments are today's date and the currency is the literal "USD"; the
            ' cmb_Moneda selection is not read. CDec parses the factor using the current culture's
            ' decimal separator.
            Return Ws.CreateUpdate_ListaPrecio(Txt_Codigo.Text,
                                        txt_NomLista.Text,
                                        Date.Today,
                                        Date.Today,
                                        Usuario,
                                        txt_NomListaBase.Text,
                                        CDec(txt_Factor.Text),
                                        "USD",
                                        bool_Activo,
                                        Chk_PermiteVenta.Checked)
        Catch ex As Exception
            MsgBox($"Error en: Guardar {ex.Message}")
            Return "1"
        End Try
    End Function

    Private Function CrearPreciosListaPrecio(CodListaPrecio As String, CodListaPrecioBase As String, Factor As Decimal) As String
        ' Asegúrate de que estás manejando los precios con el mismo tipo de moneda en ambas listas.
        Try

            ' The callee's return value is passed through unchanged, and Btn_Guardar_Click treats
            ' only "0" as success.
            Return Ws.CreatePreciosArticulosByListaBase(CodListaPrecio, CodListaPrecioBase, Factor)

        Catch ex As Exception
            MsgBox($"Error en: CrearPreciosListaPrecio {ex.Message}")
            Return "1"
        End Try
    End Function

    Private Function ActualizarPreciosListaPrecio(CodListaPrecio As String, CodListaPrecioBase As String, Factor As Decimal) As String
        ' Asegúrate de que estás manejando los precios con el mismo tipo de moneda en ambas listas.
        Try

            Return Ws.UpdatePreciosArticulosByListaBase(CodListaPrecio, CodListaPrecioBase, Factor)

        Catch ex As Exception
            MsgBox($"Error en: CrearPreciosListaPrecio {ex.Message}")
            Return "1"
        End Try
    End Function

    Private Function ValidarInsertaOActualiza() As String
        Try
            Dim dt_Datos As New DataSet
            ' Whether the first returned table has any rows decides the branch. Having no table,
            ' or a table with no rows, both count as Crea.
            dt_Datos = Ws.VerificarExisteListaPrecioEnNORVALOR_SAP_PRECIOS(Txt_Codigo.Text)

            If dt_Datos.Tables.Count > 0 Then
                If dt_Datos.Tables(0).Rows.Count > 0 Then
                    Return "Actualiza"
                Else
                    Return "Crea"
                End If
            Else
                Return "Crea"
            End If

        Catch ex As Exception
            MsgBox($"Error en: CrearPreciosListaPrecio {ex.Message}")
            Return "1"
        End Try
    End Function

    Private Sub txt_Factor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_Factor.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    Private Sub txt_Factor_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_Factor.KeyDown
        SoloNum(sender, e)
    End Sub

    Private Sub Btn_ResetListaBase_Click(sender As Object, e As EventArgs) Handles Btn_ResetListaBase.Click
        txt_NomListaBase.Text = ""
    End Sub

    Private Sub txt_NomListaBase_TextChanged(sender As Object, e As EventArgs) Handles txt_NomListaBase.TextChanged
        ' sender.text is resolved at run time. Example: with code "0007", a base of "" or "0007"
        ' disables the factor and sets it to 1 with two decimals, while a base of "0003" enables
        ' it and leaves its text alone.
        If Len(Trim(sender.text)) = 0 Then
            txt_Factor.Text = FormatNumber(1, 2)
            txt_Factor.Enabled = False
        Else
            If sender.text <> Txt_Codigo.Text Then
                txt_Factor.Enabled = True
            Else
                txt_Factor.Enabled = False
                txt_Factor.Text = FormatNumber(1, 2)
            End If
        End If
    End Sub
End Class
