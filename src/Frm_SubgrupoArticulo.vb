' Maintains article subgroups. On load the form asks the WS service for the next subgroup number.
' The user fills in a description and picks a parent group through a modal search, then saves or
' deletes through WS calls. BuscarCodigo fills the fields from one subgroup code and remembers the
' parent group loaded in SubGrupo, which the save step uses to block re-parenting a subgroup that
' is already assigned. LimpiarControles resets everything and fetches a fresh number after each
' successful save or delete, and status messages appear in a coloured panel that Timer1 hides
' again.
Imports DevComponents.DotNetBar

Public Class Frm_SubgrupoArticulo
    Dim Resultado As String
    Dim Datos As New System.Data.DataSet
    Dim DatosBusqueda As New System.Data.DataSet
    Private Correlativo As String
    ''' <summary>
    ''' Parent group code as loaded by BuscarCodigo; it stays empty for a record not loaded that
    ''' way, which makes the save step skip the re-parenting check.
    ''' </summary>
    Private SubGrupo As String = ""

    ''' <summary>
    ''' Function keys go through PerformClick, so the same button handlers and their validations run
    ''' as for a mouse click.
    ''' </summary>
    Private Sub Frm_MaestroTipoArticulo_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode

            Case Keys.F2
                Btn_Guardar.PerformClick()

            Case Keys.F3
                Btn_Buscar.PerformClick()

            Case Keys.F4
                Btn_Cancelar.PerformClick()

            Case Keys.Escape
                Me.Close()

        End Select
    End Sub

    Private Sub Frm_MaestroTipoArticulo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Correlativos()
    End Sub

    Private Sub Correlativos()
        ' Only a suggestion: the save and delete steps use whatever is in Txt_Codigo, so an edited
        ' code is saved as typed.
        Correlativo = WS.GetNextSubgrupoNumber
        Txt_Codigo.Text = Correlativo
    End Sub

    Private Sub Btn_Buscar_Click(sender As Object, e As EventArgs) Handles Btn_Buscar.Click

        Dim Frm As New Frm_Busqueda With {
            .StartPosition = FormStartPosition.CenterScreen,
            .Caso = "BUSQUEDASUBGRUPO",
            .Text = "Subgrupo de articulos"
        }
        Frm.Lbl_Buscar.Text = "Código/Descripción"
        ' Show rather than ShowDialog, so this form stays usable and nothing is read back here,
        ' unlike the group search further down.
        Frm.Show()
        Frm.Txt_Filtro.Focus()
    End Sub

    Public Sub BuscarCodigo(ByVal CodSubGrp As String)

        DatosBusqueda = WS.GetSUBGRUPO_SelectAllByCodigo(CodSubGrp)

        ' Only the first row is used; when none comes back, the fields keep their current values
        ' and the delete button keeps its current state.
        If DatosBusqueda.Tables(0).Rows.Count > 0 Then

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("Codigo")) Then
                Txt_Codigo.Text = ""
            Else
                Txt_Codigo.Text = DatosBusqueda.Tables(0).Rows(0).Item("Codigo")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("Descripcion")) Then
                Txt_Descrpcion.Text = ""
            Else
                Txt_Descrpcion.Text = DatosBusqueda.Tables(0).Rows(0).Item("Descripcion")
            End If

            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("CodigoGrupo")) Then
                Txt_GrupoArt.Text = ""
                SubGrupo = ""
            Else
                Txt_GrupoArt.Text = DatosBusqueda.Tables(0).Rows(0).Item("CodigoGrupo")
                ' Stored as the textbox's string so the save step compares like with like against
                ' Txt_GrupoArt.Text.
                SubGrupo = Txt_GrupoArt.Text
            End If


            If IsDBNull(DatosBusqueda.Tables(0).Rows(0).Item("NomGrupoArt")) Then
                Txt_NomGrupo.Text = ""
            Else
                Txt_NomGrupo.Text = DatosBusqueda.Tables(0).Rows(0).Item("NomGrupoArt")
            End If

            Txt_Descrpcion.Focus()
            Btn_Eliminar.Enabled = True
        Else
            Txt_Descrpcion.Focus()
        End If


    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click

        If String.IsNullOrWhiteSpace(Txt_Codigo.Text) Then
            MensajeLocal("Debe introducir un código", Globales.TipoMensaje.Advertencia)
            Txt_Codigo.Focus()
            Exit Sub
        End If

        If String.IsNullOrWhiteSpace(Txt_Descrpcion.Text) Then
            MensajeLocal("Debe de ingresar el nombre del subgrupo", Globales.TipoMensaje.Advertencia)
            Txt_Descrpcion.Focus()
            Exit Sub
        End If

        If String.IsNullOrWhiteSpace(Txt_GrupoArt.Text) Then
            MensajeLocal("Debe de seleccionar un Código de Grupo de Artículo", Globales.TipoMensaje.Advertencia)
            Txt_Codigo.Focus()
            Exit Sub
        End If

        ' For example, a subgroup loaded under group 03 and now set to 05 triggers the lookup, and
        ' any row returned by GetSubGrupoAsignado aborts the save with the fields left as they
        ' are.
        If Not String.IsNullOrWhiteSpace(SubGrupo) Then

            If SubGrupo <> Txt_GrupoArt.Text Then
                Dim DatosSubGrupoAsignado As New System.Data.DataSet
                DatosSubGrupoAsignado = WS.GetSubGrupoAsignado(Txt_Codigo.Text)

                If DatosSubGrupoAsignado.Tables(0).Rows.Count > 0 Then
                    MsgBox("No es posible modificar el Grupo padre del SubGrupo. El subgrupo de articulo ya ha sido asignado", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If
        End If

        ' The same call serves insert and update; "0" counts as success and clears the form, while
        ' any other reply shows the save error and keeps the entered data.
        Resultado = WS.CreateUpdateSubgrupo(Txt_Codigo.Text, Txt_Descrpcion.Text, Txt_GrupoArt.Text)

        If Resultado = "0" Then
            MensajeLocal("Registro agregado satisfactoriamente", Globales.TipoMensaje.Exito)
            LimpiarControles()

        Else
            MensajeLocal(msg_app_save_error, Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
    End Sub

    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click

        Dim DatosSubGrupoAsignado As New System.Data.DataSet
        Dim Result As DialogResult

        ' An assigned subgroup is refused before the user is even asked to confirm.
        DatosSubGrupoAsignado = WS.GetSubGrupoAsignado(Txt_Codigo.Text)

        If DatosSubGrupoAsignado.Tables(0).Rows.Count > 0 Then
            MsgBox("El subgrupo de articulo ya ha sido asignado", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Button2 (No) is the default, so pressing Enter does not delete.
        Result = MessageBox.Show("Esta acción borrara el subgrupo de articulo seleccionado. ¿Desea continuar?",
                                    msg_soft, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        If Result = DialogResult.No Then
            Exit Sub
        ElseIf Result = DialogResult.Yes Then
            Resultado = WS.DeleteSUBGRUPO(Txt_Codigo.Text)

            If Resultado = "0" Then

                ' The audit entry is written only after the service answers "0".
                CreateAuditoria(Usuario, Me.Text, "Elimino tipo de articulo: " & Txt_Codigo.Text, Date.Now, "Eliminar/Anular", Globales.Usuario)
                MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
                LimpiarControles()

            Else
                MensajeLocal(msg_app_delete_error, Globales.TipoMensaje.Advertencia)
            End If
        End If

    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    Public Sub LimpiarControles()
        Txt_Codigo.Text = ""
        Txt_Descrpcion.Text = ""
        Txt_GrupoArt.Text = ""
        Txt_NomGrupo.Text = ""
        SubGrupo = ""
        Btn_Eliminar.Enabled = False
        Txt_Descrpcion.Focus()
        ' Called last, so the code field is cleared and then given a new number.
        Correlativos()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Mensaje.Visible = False
        Timer1.Stop()

    End Sub

    ''' <summary>
    ''' A Tipo other than Advertencia or Exito leaves the panel unchanged.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)

        Select Case Tipo

            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                ' Each message restarts the 5000 ms countdown; Timer1_Tick hides the panel and
                ' stops the timer, so it fires once per message.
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

    Private Sub Btn_BuscarGrpArt_Click(sender As Object, e As EventArgs) Handles Btn_BuscarGrpArt.Click

        Dim Frm As New Frm_Busqueda With {
                                             .StartPosition = FormStartPosition.CenterScreen,
                                             .Caso = "GRUPO ARTICULO",
                                             .Text = "Buscar Grupo"
                                         }
        Frm.Lbl_Buscar.Text = "Codigo/Descripción"
        ' ShowDialog blocks until the search closes; the choice is then read from the shared
        ' Ds_GBusqueda dataset, taking the first row's Descripcion and id.
        Frm.ShowDialog()


        If Ds_GBusqueda.Tables.Count > 0 Then
            If Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
                Txt_NomGrupo.Text = Ds_GBusqueda.Tables(0).Rows(0).Item("Descripcion")
                Txt_GrupoArt.Text = Ds_GBusqueda.Tables(0).Rows(0).Item("id")
            End If
        End If

        ' Resetting the shared dataset keeps a later search from seeing this selection; if nothing
        ' was picked, both group fields stay unchanged.
        Ds_GBusqueda.Reset()
    End Sub
End Class
