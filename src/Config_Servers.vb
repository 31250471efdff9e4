''' <summary>
''' Keeps a list of server names and URLs in a DataSet read from an XML file in the application
''' folder, shows it in a grid, and edits it through two text boxes. The button captions act as the
''' form's state: Btn_Nuevo switches between "Nuevo" and "Cancelar", and Btn_Modificar moves among
''' "Modificar", "Guardar" (adding a row) and "Guardar Cambios" (editing the selected row). The
''' handlers branch on these exact strings, so changing a caption changes behaviour. Adds, edits and
''' deletes all end in Save_Changes, which commits the DataSet and rewrites the whole file.
''' </summary>
Public Class Config_Servers
    'Declaracion y creacion del dataset servers
    Dim servers As New DataSet
    ''' <summary>
    ''' The file sits next to the executable; Load creates it when absent and Save_Changes
    ''' overwrites it after each change.
    ''' </summary>
    Protected config_file As String = My.Application.Info.DirectoryPath + "\config_file.xml"
    'Al activar el formulario de configuración se rellenan los campos servidor y URL
    Private Sub Config_Servers_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        Try
            ' Column 0 holds the server name and column 1 the URL. If the grid has no current row,
            ' reading CurrentRow throws, and both fields are cleared instead.
            Txt_Server.Text = Tabla_Servers.Item(0, Tabla_Servers.CurrentRow.Index).Value
            Txt_URL.Text = Tabla_Servers.Item(1, Tabla_Servers.CurrentRow.Index).Value
        Catch ex As Exception
            Txt_Server.Text = ""
            Txt_URL.Text = ""
        End Try
    End Sub
    'Al cargar el formulario de configuracion se llena la tabla de servidores con los datos del  archivo config_file.xml
    Private Sub Config_Servers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormatearGrid(Tabla_Servers)
        Try
            If My.Computer.FileSystem.FileExists(config_file) = False Then
                ' Create_config_file is only called when the file is missing, so ReadXml below
                ' always has a file to read.
                Create_config_file()
            End If
            'Leer archivo 
            servers.ReadXml(config_file)
            'Linkeamos el  dataset a la tabla de servidores
            Tabla_Servers.DataSource = servers.Tables(0)
            'Setear tamaño de columnas de la tabla de servidores
            Tabla_Servers.Columns(0).Width = 95
            Tabla_Servers.Columns(1).Width = 255
            Tabla_Servers.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Catch ex As Exception
            ' Any failure here, such as unreadable XML or a file with no table, is only reported,
            ' and the grid is left unbound.
            MsgBox(ex.Message)
        End Try
    End Sub
    'Al seleccionar un servidor en la tabla este se muestra en su respectivo campos del panel
    Private Sub Tabla_Servers_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Tabla_Servers.CellClick
        Try
            Txt_Server.Text = Tabla_Servers.Item(0, Tabla_Servers.CurrentRow.Index).Value
            Txt_URL.Text = Tabla_Servers.Item(1, Tabla_Servers.CurrentRow.Index).Value
        Catch ex As Exception
            Txt_Server.Text = ""
            Txt_URL.Text = ""
        End Try
    End Sub
    'agregar nuevo servidor
    Private Sub Btn_Nuevo_Click(sender As Object, e As EventArgs) Handles Btn_Nuevo.Click
        Try
            ' Entering new-server mode unlocks and clears the fields and renames Modificar to
            ' "Guardar", so the next click on it adds a row. Delete stays disabled until the entry
            ' is saved or cancelled.
            If Btn_Nuevo.Text = "Nuevo" Then
                Txt_Server.ReadOnly = False
                Txt_URL.ReadOnly = False
                Txt_Server.Text = ""
                Txt_URL.Text = ""
                Txt_Server.Focus()
                Btn_Modificar.Text = "Guardar"
                Btn_Nuevo.Text = "Cancelar"
                Btn_Eliminar.Enabled = False
            ElseIf Btn_Nuevo.Text = "Cancelar" Then
                Txt_Server.ReadOnly = True
                Txt_URL.ReadOnly = True
                Txt_Server.Text = ""
                Txt_URL.Text = ""
                Tabla_Servers.Focus()
                Btn_Modificar.Text = "Modificar"
                Btn_Nuevo.Text = "Nuevo"
                Btn_Eliminar.Enabled = True
                Txt_Server.Text = Tabla_Servers.Item(0, Tabla_Servers.CurrentRow.Index).Value
                Txt_URL.Text = Tabla_Servers.Item(1, Tabla_Servers.CurrentRow.Index).Value
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try
        ' The labels are recoloured after either branch, even when an error was shown.
        Label1.ForeColor = Color.DarkBlue
        Label2.ForeColor = Color.DarkBlue
    End Sub


    Private Sub Txt_Server_GotFocus(sender As Object, e As EventArgs) Handles Txt_Server.GotFocus
        ' The second argument is 1 when the box gains focus and 2 when it loses it; the same
        ' pairing is used for Txt_URL.
        FocoTexto(Txt_Server, 1)
    End Sub

    Private Sub Txt_Server_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Server.KeyDown
        ' Escape only acts while Btn_Nuevo reads "Cancelar", that is, during an add or an edit,
        ' and it repeats the Cancelar branch of Btn_Nuevo_Click.
        If Btn_Nuevo.Text = "Cancelar" And e.KeyCode = Keys.Escape Then
            Txt_Server.ReadOnly = True
            Txt_URL.ReadOnly = True
            Txt_Server.Text = ""
            Txt_URL.Text = ""
            Tabla_Servers.Focus()
            Btn_Modificar.Text = "Modificar"
            Btn_Nuevo.Text = "Nuevo"
            Btn_Eliminar.Enabled = True
            Txt_Server.Text = Tabla_Servers.Item(0, Tabla_Servers.CurrentRow.Index).Value
            Txt_URL.Text = Tabla_Servers.Item(1, Tabla_Servers.CurrentRow.Index).Value
        End If
    End Sub

    Private Sub Txt_URL_GotFocus(sender As Object, e As EventArgs) Handles Txt_URL.GotFocus
        FocoTexto(Txt_URL, 1)
    End Sub

    Private Sub Txt_URL_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_URL.KeyDown
        If Btn_Nuevo.Text = "Cancelar" And e.KeyCode = Keys.Escape Then
            Txt_Server.ReadOnly = True
            Txt_URL.ReadOnly = True
            Txt_Server.Text = ""
            Txt_URL.Text = ""
            Tabla_Servers.Focus()
            Btn_Modificar.Text = "Modificar"
            Btn_Nuevo.Text = "Nuevo"
            Btn_Eliminar.Enabled = True
            Txt_Server.Text = Tabla_Servers.Item(0, Tabla_Servers.CurrentRow.Index).Value
            Txt_URL.Text = Tabla_Servers.Item(1, Tabla_Servers.CurrentRow.Index).Value
        End If
    End Sub

    Private Sub Btn_Modificar_Click(sender As Object, e As EventArgs) Handles Btn_Modificar.Click
        ' These checks run before the caption branch, so even the plain "Modificar" click that
        ' only unlocks the fields is refused when a field is empty.
        If Txt_Server.Text = "" Then
            MsgBox("Debe introducir el nombre del servidor", MsgBoxStyle.Critical, msg_user_error)
            Return
        End If
        If Txt_URL.Text = "" Then
            MsgBox("Debe introducir la url del servidor", MsgBoxStyle.Critical, msg_user_error)
            Return
        End If
        Try
            If Btn_Modificar.Text = "Guardar" And Btn_Nuevo.Text = "Cancelar" Then
                ' The array order must match the table's column order: name first, then URL. The
                ' bound grid shows the new row at once.
                servers.Tables(0).Rows.Add(New Object() {Txt_Server.Text, Txt_URL.Text})
                Txt_Server.ReadOnly = True
                Txt_URL.ReadOnly = True
                Txt_Server.Text = ""
                Txt_URL.Text = ""
                Tabla_Servers.Focus()
                Btn_Modificar.Text = "Modificar"
                Btn_Nuevo.Text = "Nuevo"
                Btn_Eliminar.Enabled = True
                Txt_Server.Text = Tabla_Servers.Item(0, Tabla_Servers.CurrentRow.Index).Value
                Txt_URL.Text = Tabla_Servers.Item(1, Tabla_Servers.CurrentRow.Index).Value
            ElseIf Btn_Modificar.Text = "Modificar" Then
                Txt_Server.ReadOnly = False
                Txt_URL.ReadOnly = False
                Txt_Server.Focus()
                Btn_Modificar.Text = "Guardar Cambios"
                Btn_Nuevo.Text = "Cancelar"
                Btn_Eliminar.Enabled = False
            ElseIf Btn_Modificar.Text = "Guardar Cambios" Then
                ' The table row is taken from the grid row's bound item, so it matches even when
                ' the grid is sorted.
                CType(Tabla_Servers.CurrentRow.DataBoundItem, DataRowView).Row(0) = Txt_Server.Text
                CType(Tabla_Servers.CurrentRow.DataBoundItem, DataRowView).Row(1) = Txt_URL.Text
                Txt_Server.ReadOnly = True
                Txt_URL.ReadOnly = True
                Txt_Server.Text = ""
                Txt_URL.Text = ""
                Tabla_Servers.Focus()
                Btn_Modificar.Text = "Modificar"
                Btn_Nuevo.Text = "Nuevo"
                Btn_Eliminar.Enabled = True
                Txt_Server.Text = Tabla_Servers.Item(0, Tabla_Servers.CurrentRow.Index).Value
                Txt_URL.Text = Tabla_Servers.Item(1, Tabla_Servers.CurrentRow.Index).Value
            End If
            ' This runs after whichever branch was taken, so every accepted click persists the
            ' table.
            Save_Changes()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try
    End Sub

    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Try
            ' At least one server is always kept. With 2 rows, one is removed and 1 remains; with
            ' 1 row, the message below is shown instead.
            If Tabla_Servers.RowCount > 1 Then
                ' The row to remove is found through the bound item, so the correct DataRow is
                ' removed even when the grid is sorted.
                servers.Tables(0).Rows.Remove(CType(Tabla_Servers.CurrentRow.DataBoundItem, DataRowView).Row)
                Txt_Server.Text = ""
                Txt_URL.Text = ""
                Tabla_Servers.Focus()
                Btn_Modificar.Text = "Modificar"
                Btn_Nuevo.Text = "Nuevo"
                Btn_Eliminar.Enabled = True
                ' After the removal the grid moves its current row to a remaining row, and the
                ' fields are reloaded from it.
                Txt_Server.Text = Tabla_Servers.Item(0, Tabla_Servers.CurrentRow.Index).Value
                Txt_URL.Text = Tabla_Servers.Item(1, Tabla_Servers.CurrentRow.Index).Value
                Save_Changes()
            ElseIf Tabla_Servers.RowCount = 1 Then
                MsgBox(msg_cannot_erase_all, MsgBoxStyle.Critical, msg_user_error)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try
    End Sub

    Private Sub Save_Changes()
        ' Validation and EndEdit push any pending grid cell edit into the DataTable first, so the
        ' written file includes it.
        Me.ValidateChildren()
        Tabla_Servers.EndEdit()
        ' AcceptChanges marks every row unchanged, and WriteXml then writes the table's current
        ' rows over the previous file.
        servers.AcceptChanges()
        servers.WriteXml(config_file)
    End Sub

    Private Sub Txt_Server_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Server.KeyPress
        ' Enter in the name field moves focus to the URL field; setting Handled stops the key from
        ' being processed further.
        If e.KeyChar = ControlChars.Cr Then
            e.Handled = True
            Txt_URL.Focus()
        End If
    End Sub

    Private Sub Txt_URL_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_URL.KeyPress
        ' Enter submits only while adding a new server ("Guardar"), not while editing.
        ' PerformClick goes through the same empty-field checks as a mouse click.
        If e.KeyChar = ControlChars.Cr And Btn_Modificar.Text = "Guardar" Then
            e.Handled = True
            Btn_Modificar.PerformClick()
        End If
    End Sub

    Private Sub Txt_Server_LostFocus(sender As Object, e As EventArgs) Handles Txt_Server.LostFocus
        FocoTexto(Txt_Server, 2)

    End Sub

    Private Sub Txt_URL_LostFocus(sender As Object, e As EventArgs) Handles Txt_URL.LostFocus
        FocoTexto(Txt_URL, 2)
    End Sub
End Class
