''' <summary>
''' Loads two permission sets, Front and BackOffice, from the Ws service, each keyed by a module
''' code ("01" or "02"). Each set is attached as a table named "Permisos" to its module DataSet and
''' drawn into its own checkbox tree. On load, the form reuses permissions that Frm_Usuarios already
''' holds; otherwise, when the service reports the user exists, it merges the user's stored flags
''' onto the rows fetched for "KLKPOS". Check events keep parent and child nodes consistent. Save
''' writes the tree state back into RegistrosFront and RegistrosBackOffice and hands both to
''' Frm_Usuarios.
''' </summary>
Public Class Frm_SeguridadFront
    ''' <summary>
    ''' Save reads this set and passes it to Frm_Usuarios, and VerificaAllSelectedFront reads it to
    ''' set the select-all box.
    ''' </summary>
    Public RegistrosFront As New DataSet
    Public RegistrosBackOffice As New DataSet
    ''' <summary>
    ''' Set in Load from Ws.GetUserLevelBoolFRONT; it chooses between merging the user's stored
    ''' permissions and leaving the tree as built.
    ''' </summary>
    Public existenteFront As Boolean
    Public existenteBackOffice As Boolean
    Private Resultado As String
    Private Existe As String
    ''' <summary>
    ''' Holds the level text read from Frm_Usuarios; the value "CAJERO" disables the second tab
    ''' page.
    ''' </summary>
    Private Nivel As String
    Private ModulosFront As New DataSet
    Private ModulosBacOffice As New DataSet
    ''' <summary>
    ''' Clears only the tree nodes and leaves every DataSet unchanged.
    ''' </summary>
    Private Sub limpiar()
        Arbol_Front.Nodes.Clear()
        Arbol_BackOffice.Nodes.Clear()
    End Sub

    ''' <summary>
    ''' Builds ModulosFront from scratch, so adding "Permisos" cannot hit a duplicate table name
    ''' here; the tree is then drawn from the modules plus a copy of the rows fetched for "KLKPOS".
    ''' </summary>
    Private Sub CrearClaseFront()
        ModulosFront = Ws.GetModulosSecurity("01")
        RegistrosFront = Ws.GetUserSecurityFront("KLKPOS")
        RegistrosFront.Tables(0).TableName = "Permisos"
        ModulosFront.Tables.Add(RegistrosFront.Tables(0).Copy)
        Call DataSet2TreeViewSeguridad(ModulosFront, Arbol_Front)
    End Sub
    ''' <summary>
    ''' Same as CrearClaseFront, for module code "02" and the BackOffice tree.
    ''' </summary>
    Private Sub CrearClaseBackOffice()
        ModulosBacOffice = Ws.GetModulosSecurity("02")
        RegistrosBackOffice = Ws.GetUserSecurityBackOffice("KLKPOS")
        RegistrosBackOffice.Tables(0).TableName = "Permisos"
        ModulosBacOffice.Tables.Add(RegistrosBackOffice.Tables(0).Copy)
        Call DataSet2TreeViewSeguridad(ModulosBacOffice, Arbol_BackOffice)
    End Sub

    ''' <summary>
    ''' Fetches a fresh ModulosFront so the "Permisos" table added below is the only one with that
    ''' name.
    ''' </summary>
    Public Sub BuscarClaseFront()
        Dim ModulosConsultaFront As New DataSet
        Dim UserFront As New DataSet
        ModulosFront = Ws.GetModulosSecurity("01")
        ModulosConsultaFront = Ws.GetUserSecurityFront("KLKPOS")
        UserFront = Ws.GetUserSecurityFront(Txt_id.Text)
        ' Each row from the "KLKPOS" set takes the current id in column 0. It then takes column 1
        ' from the first user row whose column 2 matches after trimming. Example: a row with
        ' column 2 "A " and column 1 False meets a user row with "A" and True, so it ends as True.
        ' Rows with no match keep their original column 1.
        For i = 0 To ModulosConsultaFront.Tables(0).Rows.Count - 1
            ModulosConsultaFront.Tables(0).Rows(i).Item(0) = Txt_id.Text
            For j = 0 To UserFront.Tables(0).Rows.Count - 1
                If Trim(ModulosConsultaFront.Tables(0).Rows(i).Item(2)) = Trim(UserFront.Tables(0).Rows(j).Item(2)) Then
                    ModulosConsultaFront.Tables(0).Rows(i).Item(1) = UserFront.Tables(0).Rows(j).Item(1)
                    Exit For
                End If
            Next
        Next
        RegistrosFront = ModulosConsultaFront
        RegistrosFront.Tables(0).TableName = "Permisos"
        ModulosFront.Tables.Add(RegistrosFront.Tables(0).Copy)
        ' With zero rows there is nothing to merge, so the tree is rebuilt by CrearClaseFront
        ' instead.
        If RegistrosFront.Tables(0).Rows.Count > 0 Then
            Call DataSet2TreeViewSeguridad(ModulosFront, Arbol_Front)
        Else
            Call CrearClaseFront()
        End If
    End Sub

    ''' <summary>
    ''' Same merge as BuscarClaseFront, for module code "02" and the BackOffice tree.
    ''' </summary>
    Public Sub BuscarClaseBackOffice()
        Dim ModulosConsultaBackOffice As New DataSet
        Dim UserBackOffice As New DataSet
        ModulosBacOffice = Ws.GetModulosSecurity("02")
        ModulosConsultaBackOffice = Ws.GetUserSecurityBackOffice("KLKPOS")
        UserBackOffice = Ws.GetUserSecurityBackOffice(Txt_id.Text)
        For i = 0 To ModulosConsultaBackOffice.Tables(0).Rows.Count - 1
            ModulosConsultaBackOffice.Tables(0).Rows(i).Item(0) = Txt_id.Text
            For j = 0 To UserBackOffice.Tables(0).Rows.Count - 1
                If Trim(ModulosConsultaBackOffice.Tables(0).Rows(i).Item(2)) = Trim(UserBackOffice.Tables(0).Rows(j).Item(2)) Then
                    ModulosConsultaBackOffice.Tables(0).Rows(i).Item(1) = UserBackOffice.Tables(0).Rows(j).Item(1)
                    Exit For
                End If
            Next
        Next
        RegistrosBackOffice = ModulosConsultaBackOffice
        RegistrosBackOffice.Tables(0).TableName = "Permisos"
        ModulosBacOffice.Tables.Add(RegistrosBackOffice.Tables(0).Copy)
        If RegistrosBackOffice.Tables(0).Rows.Count > 0 Then
            Call DataSet2TreeViewSeguridad(ModulosBacOffice, Arbol_BackOffice)
        Else
            Call CrearClaseBackOffice()
        End If
    End Sub

    ''' <summary>
    ''' Checks the select-all box only when no row has False in column 1. It never unchecks the box,
    ''' and an empty table leaves it as it is. Checking the box raises Chk_select_CheckedChanged,
    ''' which checks every node.
    ''' </summary>
    Public Sub VerificaAllSelectedFront()
        Dim isAllSelected As Boolean = True
        If RegistrosFront.Tables(0).Rows.Count > 0 Then
            For j = 0 To RegistrosFront.Tables(0).Rows.Count - 1
                If RegistrosFront.Tables(0).Rows(j).Item(1) = False Then
                    isAllSelected = False
                    Exit For
                End If
            Next
            If isAllSelected = True Then
                Chk_select.Checked = True
            End If
        End If
    End Sub
    Public Sub VerificaAllSelectedBackOffice()
        Dim isAllSelected As Boolean = True
        If RegistrosBackOffice.Tables(0).Rows.Count > 0 Then
            For j = 0 To RegistrosBackOffice.Tables(0).Rows.Count - 1
                If RegistrosBackOffice.Tables(0).Rows(j).Item(1) = False Then
                    isAllSelected = False
                    Exit For
                End If
            Next
            If isAllSelected = True Then
                Chk_selectBackOffice.Checked = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Disposes the form on every close: Escape, Save or Cancel.
    ''' </summary>
    Private Sub Frm_Seguridad_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dispose()
    End Sub
    Private Sub Frm_Seguridad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' F1 saves, F3 cancels and Escape closes without copying anything to Frm_Usuarios.
        Select Case e.KeyCode
            Case Keys.F1
                Btn_Guardar.PerformClick()
            Case Keys.F3
                Btn_Cancelar.PerformClick()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub Frm_Seguridad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Nivel = Frm_Usuarios.Cbo_nivel.Text
        If Nivel = "CAJERO" Then
            TabControl1.TabPages(1).Enabled = False
        End If

        ' These modules are fetched again inside CrearClaseFront and CrearClaseBackOffice, which
        ' replace them.
        ModulosFront = Ws.GetModulosSecurity("01")
        ModulosBacOffice = Ws.GetModulosSecurity("02")
        Call CrearClaseFront()
        Call CrearClaseBackOffice()

        ' Permissions already held by Frm_Usuarios, for example from an earlier Save in this form,
        ' take priority over the service.
        If Frm_Usuarios.RegistrosFront.Tables.Count > 0 Then
            If Frm_Usuarios.RegistrosFront.Tables(0).Rows.Count > 0 Then
                RegistrosFront.Clear()
                ' RegistrosFront now refers to the same DataSet as Frm_Usuarios, so the rename
                ' below also applies there.
                RegistrosFront = Frm_Usuarios.RegistrosFront
                RegistrosFront.Tables(0).TableName = "Permisos"
                ' CrearClaseFront already added a "Permisos" table; it must be removed first, or
                ' adding the new copy would fail with a duplicate name.
                ModulosFront.Tables.Remove("Permisos")
                ModulosFront.AcceptChanges()
                ModulosFront.Tables.Add(RegistrosFront.Tables(0).Copy)
                Call DataSet2TreeViewSeguridad(ModulosFront, Arbol_Front)
                Call VerificaAllSelectedFront()
            Else
                existenteFront = Ws.GetUserLevelBoolFRONT(Txt_id.Text)
                If existenteFront = True Then
                    Call BuscarClaseFront()
                    Call VerificaAllSelectedFront()
                Else
                    ' The user has no stored Front permissions, so the tree stays as
                    ' CrearClaseFront built it and select-all starts unchecked.
                    Arbol_Front.Enabled = True
                    Chk_select.Checked = False
                    Chk_select.Enabled = True
                End If
            End If
        Else
            existenteFront = Ws.GetUserLevelBoolFRONT(Txt_id.Text)
            If existenteFront = True Then
                Call BuscarClaseFront()
                Call VerificaAllSelectedFront()
            Else
                Arbol_Front.Enabled = True
                Chk_select.Checked = False
                Chk_select.Enabled = True
            End If
        End If

        ' Same decision as the Front block, using the BackOffice set and service call.
        If Frm_Usuarios.RegistrosBackOffice.Tables.Count > 0 Then
            If Frm_Usuarios.RegistrosBackOffice.Tables(0).Rows.Count > 0 Then
                RegistrosBackOffice.Clear()
                RegistrosBackOffice = Frm_Usuarios.RegistrosBackOffice
                RegistrosBackOffice.Tables(0).TableName = "Permisos"
                ' Removes the "Permisos" table that CrearClaseBackOffice added, so the copy below
                ' does not collide.
                ModulosBacOffice.Tables.Remove("Permisos")
                ModulosBacOffice.AcceptChanges()
                ModulosBacOffice.Tables.Add(RegistrosBackOffice.Tables(0).Copy)
                Call DataSet2TreeViewSeguridad(ModulosBacOffice, Arbol_BackOffice)
                Call VerificaAllSelectedBackOffice()
            Else
                existenteBackOffice = Ws.GetUserlevelboolBackOffice(Txt_id.Text)
                If existenteBackOffice = True Then
                    Call BuscarClaseBackOffice()
                    Call VerificaAllSelectedBackOffice()
                Else
                    Arbol_BackOffice.Enabled = True
                    Chk_selectBackOffice.Checked = False
                    Chk_selectBackOffice.Enabled = True
                End If
            End If
        Else
            existenteBackOffice = Ws.GetUserlevelboolBackOffice(Txt_id.Text)
            If existenteBackOffice = True Then
                Call BuscarClaseBackOffice()
                Call VerificaAllSelectedBackOffice()
            Else
                Arbol_BackOffice.Enabled = True
                Chk_selectBackOffice.Checked = False
                Chk_selectBackOffice.Enabled = True
            End If
        End If
    End Sub

    Private Sub Btn_Guardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Guardar.Click
        ' Each tree's check state is written into its DataSet under the current id before the
        ' references are handed to Frm_Usuarios.
        Call TreeView2DatasetSeguridad(Arbol_Front, RegistrosFront, Txt_id.Text)
        Call TreeView2DatasetSeguridad(Arbol_BackOffice, RegistrosBackOffice, Txt_id.Text)
        Frm_Usuarios.RegistrosFront = RegistrosFront
        Frm_Usuarios.RegistrosBackOffice = RegistrosBackOffice
        ' Marks for Frm_Usuarios that the permission sets it now holds came from this form.
        Frm_Usuarios.PermisosModificados = True
        Me.Close()
    End Sub
    ''' <summary>
    ''' Only rebuilds this form's trees and DataSets; nothing is copied to Frm_Usuarios, so its
    ''' permissions stay as they were.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click
        Call limpiar()
        Call CrearClaseFront()
        Call CrearClaseBackOffice()
        Txt_id.Focus()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Setting Checked in code raises AfterCheck with Action Unknown, which the tree handler
    ''' ignores, so child nodes are checked here explicitly.
    ''' </summary>
    Private Sub Chk_select_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_select.CheckedChanged
        Try
            For i = 0 To Arbol_Front.Nodes.Count - 1
                Arbol_Front.Nodes(i).Checked = Chk_select.Checked
                CheckAllChildNodes(Arbol_Front.Nodes(i), Chk_select.Checked)
            Next
        Catch
        End Try
    End Sub

    Private Sub Chk_selectBackOffice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_selectBackOffice.CheckedChanged
        Try
            For i = 0 To Arbol_BackOffice.Nodes.Count - 1
                Arbol_BackOffice.Nodes(i).Checked = Chk_selectBackOffice.Checked
                CheckAllChildNodes(Arbol_BackOffice.Nodes(i), Chk_selectBackOffice.Checked)
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Runs once per message: it hides the banner, restores both trees to height 422 and stops the
    ''' timer.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Arbol_Front.Height = 422
        Arbol_BackOffice.Height = 422
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
    ''' <summary>
    ''' A warning shows on red for 10 seconds and a success message on green for 5 seconds; any
    ''' other type does nothing. The parameter hides the control of the same name, so the control is
    ''' reached through Me.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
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

    'FUNCION ESCRITA PARA QUE EL MENSAJE DEL NODO EN EL ARBOL NO TE PERMITA TILDAR CHECKEAR Y  TILDAR EL NODO PADRE 
    Private Sub Arbol_Front_AfterCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles Arbol_Front.AfterCheck
        ' Only user clicks pass this test. Changes made in code, by CheckAllChildNodes or the
        ' parent updates below, arrive with Action Unknown and are skipped, so they do not
        ' recurse.
        If e.Action <> TreeViewAction.Unknown Then
            If e.Node.Nodes.Count > 0 Then
                'Si el nodo tiene hijos, Marcar los hijos SEGÚN SI MISMO
                CheckAllChildNodes(e.Node, e.Node.Checked)
            Else
                'Si es un nodo hijo
                Dim parentNode As TreeNode = e.Node.Parent
                If parentNode IsNot Nothing Then
                    ' Unchecking one child unchecks its parent. Because that change is made in
                    ' code, it does not spread to the siblings.
                    If e.Node.Checked = False Then
                        parentNode.Checked = False
                    Else
                        Dim arr As TreeNode() = (From item In parentNode.Nodes.OfType(Of TreeNode)() Where item.Checked).Select(Function(item) item).ToArray()
                        ' The parent is checked only when every child is checked: with 3 children
                        ' and 2 checked, 2 is not 3, so it stays unchecked. Only the direct parent
                        ' is updated, not higher ancestors.
                        parentNode.Checked = arr.Count() = parentNode.Nodes.Count()
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same parent and child rules as Arbol_Front_AfterCheck, applied to the BackOffice tree.
    ''' </summary>
    Private Sub Arbol_BackOffice_AfterCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles Arbol_BackOffice.AfterCheck
        If e.Action <> TreeViewAction.Unknown Then
            If e.Node.Nodes.Count > 0 Then
                'Si el nodo tiene hijos, Marcar los hijos SEGÚN SI MISMO
                CheckAllChildNodes(e.Node, e.Node.Checked)
            Else
                'Si es un nodo hijo
                Dim parentNode As TreeNode = e.Node.Parent
                If parentNode IsNot Nothing Then
                    If e.Node.Checked = False Then
                        parentNode.Checked = False
                    Else
                        Dim arr As TreeNode() = (From item In parentNode.Nodes.OfType(Of TreeNode)() Where item.Checked).Select(Function(item) item).ToArray()
                        parentNode.Checked = arr.Count() = parentNode.Nodes.Count()
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets every descendant depth-first to the given state. These changes are made in code, so
    ''' each raises AfterCheck with Action Unknown and the handlers ignore it.
    ''' </summary>
    Private Sub CheckAllChildNodes(ByVal treeNode As TreeNode, ByVal nodeChecked As Boolean)
        For Each node As TreeNode In treeNode.Nodes
            node.Checked = nodeChecked
            If node.Nodes.Count > 0 Then
                CheckAllChildNodes(node, nodeChecked)
            End If
        Next node
    End Sub

End Class
