''' <summary>
''' Edits one mobile-app user's permissions as a checkable tree of modules. On load the tree is
''' built from the module list plus a "Permisos" table, taken from permissions already held by
''' Frm_UsuariosAppMovil, from the user's stored permissions merged onto the "KLKPOS" set, or from
''' the "KLKPOS" set alone. DsModulosApp and DsPermisosApp are shared by the loading methods, and
''' each path must leave exactly one "Permisos" table in DsModulosApp before the tree is drawn.
''' Saving copies the tree's checks into DsPermisosApp and hands it to Frm_UsuariosAppMovil; this
''' form sends nothing back through Ws itself.
''' </summary>
Public Class Frm_SeguridadAppMovil

    Public DsPermisosApp As New DataSet
    Public ExistenteRegistrosPermisos As Boolean
    Dim Resultado As String
    Dim Existe As String
    Dim DsModulosApp As New DataSet

    Private Sub limpiar()
        Arbol_AppPedidos.Nodes.Clear()
    End Sub
   
    Private Sub CrearClase()

        DsModulosApp = Ws.GetModulosSecurity("04")

        ' The "KLKPOS" permission set is the base every user's tree starts from; its table is
        ' renamed so the tree builder finds it as "Permisos".
        DsPermisosApp = Ws.GetUserSecurityAppMovil("KLKPOS")
        DsPermisosApp.Tables(0).TableName = "Permisos"
        DsModulosApp.Tables.Add(DsPermisosApp.Tables(0).Copy)

        DataSet2TreeViewSeguridad(DsModulosApp, Arbol_AppPedidos)

    End Sub
    Sub BuscarClase()


        Dim DsPermisosApp2 As New DataSet
        Dim DsPermisosAppUsuario As New DataSet

        DsModulosApp = Ws.GetModulosSecurity("04")


        ' The "KLKPOS" rows act as a template that lists every permission, and the user's own rows
        ' only supply checked values.
        DsPermisosApp2 = Ws.GetUserSecurityAppMovil("KLKPOS")
        DsPermisosAppUsuario = Ws.GetUserSecurityAppMovil(Txt_id.Text)

        ' For each template row, column 0 takes the user id, and column 1 takes the user's value
        ' from the first row whose trimmed column 2 matches. For example, a template row with "
        ' P01" picks up True from a user row "P01" = True. Template rows with no match keep the
        ' template's value.
        For i = 0 To DsPermisosApp2.Tables(0).Rows.Count - 1
            DsPermisosApp2.Tables(0).Rows(i).Item(0) = Txt_id.Text
            For J = 0 To DsPermisosAppUsuario.Tables(0).Rows.Count - 1
                If Trim(DsPermisosApp2.Tables(0).Rows(i).Item(2)) = Trim(DsPermisosAppUsuario.Tables(0).Rows(J).Item(2)) Then
                    DsPermisosApp2.Tables(0).Rows(i).Item(1) = DsPermisosAppUsuario.Tables(0).Rows(J).Item(1)
                    Exit For
                End If
            Next J
        Next i
        DsPermisosApp = DsPermisosApp2
        DsPermisosApp.Tables(0).TableName = "Permisos"
        DsModulosApp.Tables.Add(DsPermisosApp.Tables(0).Copy)

        ' An empty template falls back to CrearClase.
        If DsPermisosApp.Tables(0).Rows.Count > 0 Then
            DataSet2TreeViewSeguridad(DsModulosApp, Arbol_AppPedidos)
        Else
            CrearClase()
        End If


    End Sub
    Sub VerificaAllSelected()
        Dim allSelect As Boolean = True
        'Para saber si estan seleccionados todos los Permisos
        If DsPermisosApp.Tables(0).Rows.Count > 0 Then
            For l = 0 To DsPermisosApp.Tables(0).Rows.Count - 1
                ' Stops at the first unchecked permission; the box is only ever set here, never
                ' cleared.
                If DsPermisosApp.Tables(0).Rows(l).Item(1) = False Then
                    allSelect = False
                    Exit For
                End If
            Next
            If allSelect Then
                ' Setting the box raises its CheckedChanged handler, which checks every node in
                ' the tree.
                Chk_Select.Checked = True
            End If

        End If
    End Sub


    Private Sub Frm_Seguridad_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Me.Dispose()


    End Sub
    Private Sub Frm_Seguridad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F1 : Btn_Guardar.PerformClick()
            Case Keys.F3 : Btn_Cancelar.PerformClick()
            Case Keys.Escape : Me.Close()
        End Select
    End Sub

    Private Sub Frm_Seguridad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Permisos por Modulos de la APP
        DsModulosApp = Ws.GetModulosSecurity("04")

        CrearClase()
        'Verifica si el fue desde el evento delete para actualizar el Treeview
        If Frm_UsuariosAppMovil.RegistrosPermisosApp.Tables.Count > 0 Then

            If Frm_UsuariosAppMovil.RegistrosPermisosApp.Tables(0).Rows.Count > 0 Then

                ' Permissions already held by the users form take priority over the service, so
                ' edits saved earlier reappear when the form is reopened.
                DsPermisosApp.Clear()
                DsPermisosApp = Frm_UsuariosAppMovil.RegistrosPermisosApp
                DsPermisosApp.Tables(0).TableName = "Permisos"
                ' CrearClase has already added a "Permisos" table, and adding a second table with
                ' the same name to the DataSet would throw.
                DsModulosApp.Tables.Remove("Permisos")

                DsModulosApp.AcceptChanges()
                DsModulosApp.Tables.Add(DsPermisosApp.Tables(0).Copy)

                DataSet2TreeViewSeguridad(DsModulosApp, Arbol_AppPedidos)
                VerificaAllSelected()
                Exit Sub

            End If
        End If

        ' When the user has no stored permissions, the tree keeps the "KLKPOS" values drawn by
        ' CrearClase.
        ExistenteRegistrosPermisos = Ws.GetUserLevelBoolAppMovil(Txt_id.Text) ' Verifica existencia
        If ExistenteRegistrosPermisos Then
            'Esta funcion carga el treeview de los permisos existentes del usuario
            BuscarClase()
            VerificaAllSelected()
        Else
            Arbol_AppPedidos.Enabled = True
            Chk_Select.Checked = False
            Chk_Select.Enabled = True
        End If

    End Sub

    Private Sub Btn_Guardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Guardar.Click
        ' The tree's checks are written into DsPermisosApp for this user id before the dataset is
        ' handed to the users form, which is flagged so it knows the permissions changed.
        TreeView2DatasetSeguridad(Arbol_AppPedidos, DsPermisosApp, Txt_id.Text)
        Frm_UsuariosAppMovil.RegistrosPermisosApp = DsPermisosApp
        Frm_UsuariosAppMovil.PermisosModificados = True
        Me.Close()
    End Sub

    Private Sub Btn_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click
        ' Cancel redraws the "KLKPOS" tree and closes without touching the users form, so nothing
        ' edited here is kept.
        limpiar()
        CrearClase()
        Txt_id.Focus()
        Me.Close()
    End Sub
    Private Sub Chk_select_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Select.CheckedChanged
        Try
            ' Root nodes and all their child nodes are set.
            For i As Integer = 0 To Arbol_AppPedidos.Nodes.Count - 1
                ' Setting Checked in code raises AfterCheck with an Unknown action, which that
                ' handler ignores, so the descendants are set explicitly.
                Arbol_AppPedidos.Nodes(i).Checked = Chk_Select.Checked
                CheckAllChildNodes(Arbol_AppPedidos.Nodes(i), Chk_Select.Checked)
            Next
        Catch
        End Try
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Hides the message and restores the tree to a height of 422; the timer stops so this runs
        ' once per message.
        Arbol_AppPedidos.Height = 422
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        'Tipos
        Select Case Tipo
            'Error
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                ' Warnings stay on screen for 10 seconds and successes for 5; any other Tipo shows
                ' nothing.
                Me.Timer1.Interval = 10000
                Me.Timer1.Start()
                'OK
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select

    End Sub


    Private Sub Arbol_AppPedidos_AfterCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles Arbol_AppPedidos.AfterCheck
        ' Changes made in code arrive as Unknown and are skipped, so the parent and child updates
        ' below do not start a chain of further events.
        If e.Action = TreeViewAction.Unknown Then Exit Sub

        If e.Node.Nodes.Count > 0 Then

            CheckAllChildNodes(e.Node, e.Node.Checked)

        Else ' its a child node

            Dim parentNode As TreeNode = e.Node.Parent

            If Not parentNode Is Nothing Then

                ' Unchecking one child always unchecks its parent.
                If Not e.Node.Checked Then
                    parentNode.Checked = False
                    Exit Sub
                End If

                Dim childCheckedNodes() As TreeNode = _
                    (From item As TreeNode In parentNode.Nodes Where item.Checked Select item).ToArray

                ' A parent is checked only when all of its children are; for example, with 3
                ' children, checking the third when two are already checked gives 3 = 3.
                parentNode.Checked = (childCheckedNodes.Count = parentNode.Nodes.Count)

            End If
        End If

    End Sub
    ''' <summary>
    ''' Walks the whole subtree depth first, giving every descendant the same state.
    ''' </summary>
    Private Sub CheckAllChildNodes(ByVal treeNode As TreeNode, ByVal nodeChecked As Boolean)
        Dim node As TreeNode
        For Each node In treeNode.Nodes
            node.Checked = nodeChecked
            If node.Nodes.Count > 0 Then
                ' If the current node has child nodes,
                ' call the CheckAllChildsNodes method recursively.
                CheckAllChildNodes(node, nodeChecked)
            End If
        Next node
    End Sub

End Class
