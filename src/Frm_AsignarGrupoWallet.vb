''' <summary>
''' A form for choosing which wallet groups a user may access and saving those choices group by
''' group. On load, every group is bound to the grid and an unbound "Asignar" check column is put
''' first, so the ticks live only in grid cells. Loading a user clears all ticks, then ticks each
''' group found in that user's current accesses. Sorting by header rebuilds the rows, so MouseDown
''' stores the ticked group codes and Sorted restores them. Saving sends one call per row with true
''' or false, then clears the user and the ticks.
''' </summary>
Public Class Frm_AsignarGrupoWallet

    Private GruposWalletDataSet As New DataSet
    ''' <summary>
    ''' Group codes that were ticked when a column header was pressed. MouseDown clears and refills
    ''' it, and Sorted reads it.
    ''' </summary>
    Private asignadosAntesDeOrdenar As New HashSet(Of String)

    Private Sub tsb_BusquedaUsuario_Click(sender As Object, e As EventArgs) Handles tsb_BusquedaUsuario.Click
        Dim frm_B As New Frm_Busqueda With {.StartPosition = FormStartPosition.CenterScreen,
            .Caso = "USUARIO_WALLET",
            .Text = "Buscar usuario"}
        frm_B.Lbl_Buscar.Text = "Id. usuario/Nombre"
        ' Show is non-modal, so this handler returns at once and reads no user from the search
        ' form itself.
        frm_B.Show()
        frm_B.Txt_Filtro.Focus()
    End Sub

    Public Sub BuscarUsuario(IdUsuario As String)
        ' The user is put in the toolbar box because Btn_Guardar_Click reads it from there.
        tstb_Usuario.Text = IdUsuario
        CargarAccesosUsuario(IdUsuario)
    End Sub

    Public Sub CargarAccesosUsuario(idUsuario As String)

        ' Commits any pending tick and leaves edit mode, so an edited cell does not keep its old
        ' value over the reset below.
        grd_GrupoWallet.EndEdit()
        grd_GrupoWallet.CurrentCell = Nothing

        ' Ticks are cleared first, so an empty id or a user with no access rows leaves every group
        ' unticked.
        For Each row As DataGridViewRow In grd_GrupoWallet.Rows
            row.Cells("Asignar").Value = False
        Next

        If Not String.IsNullOrEmpty(idUsuario) Then
            Try
                Dim ds As DataSet = Ws.GetAccesosUsuarioWallet(idUsuario)
                If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
                    Dim accesosTable = ds.Tables(0)

                    For Each row As DataGridViewRow In grd_GrupoWallet.Rows
                        Dim grp = row.Cells("GrpWallet").Value.ToString()
                        ' Single quotes are doubled for DataTable.Select filter syntax, so group
                        ' O'X is searched as 'O''X'. Any matching row ticks the group.
                        Dim acceso = accesosTable.Select("GrpWallet = '" & grp.Replace("'", "''") & "'")
                        If acceso.Length > 0 Then
                            row.Cells("Asignar").Value = True
                        End If
                    Next
                End If
            Catch ex As Exception
                MensajeLocal("Error al cargar los accesos del usuario: " & ex.Message, Globales.TipoMensaje.Advertencia)
            End Try
        End If

    End Sub

    Private Sub AsignarGrupoWallet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormatearGrid(grd_GrupoWallet)

        ' The column names used below must come from the first table. A missing one throws here.
        GruposWalletDataSet = Ws.GetGrupoWalletAll()
        grd_GrupoWallet.DataSource = GruposWalletDataSet.Tables(0)


        ' This column is not part of the DataTable, so its values exist only in the grid rows.
        Dim col As New DataGridViewCheckBoxColumn()
        col.Name = "Asignar"
        col.HeaderText = "Acceso"
        col.Width = 60
        col.ReadOnly = False
        grd_GrupoWallet.Columns.Insert(0, col)

        grd_GrupoWallet.Columns("GrpWallet").HeaderText = "Grp.Wallet"
        grd_GrupoWallet.Columns("Nombre").HeaderText = "Nombre"
        grd_GrupoWallet.Columns("Moneda").HeaderText = "Moneda"
        grd_GrupoWallet.Columns("Saldo").HeaderText = "Saldo"
        ' N2 shows two decimals with group separators, so 1234.5 shows as 1,234.50 under a culture
        ' that uses those separators.
        grd_GrupoWallet.Columns("Saldo").DefaultCellStyle.Format = "N2"
        grd_GrupoWallet.Columns("Saldo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


        grd_GrupoWallet.Columns("Nombre").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        grd_GrupoWallet.Columns("GrpWallet").ReadOnly = True
        grd_GrupoWallet.Columns("Nombre").ReadOnly = True
        grd_GrupoWallet.Columns("Moneda").ReadOnly = True
        grd_GrupoWallet.Columns("Saldo").ReadOnly = True
    End Sub

    ' Sorting a bound column rebuilds the rows, so the ticks are kept by group when a header is
    ' pressed, before the sort, and written back after it.
    Private Sub grd_GrupoWallet_MouseDown(sender As Object, e As MouseEventArgs) Handles grd_GrupoWallet.MouseDown
        If grd_GrupoWallet.HitTest(e.X, e.Y).Type <> DataGridViewHitTestType.ColumnHeader Then Exit Sub
        ' Commits a tick still being edited, so it is captured before the sort.
        grd_GrupoWallet.EndEdit()
        asignadosAntesDeOrdenar.Clear()
        For Each row As DataGridViewRow In grd_GrupoWallet.Rows
            If True.Equals(row.Cells("Asignar").Value) Then asignadosAntesDeOrdenar.Add(row.Cells("GrpWallet").Value.ToString())
        Next
    End Sub

    Private Sub grd_GrupoWallet_Sorted(sender As Object, e As EventArgs) Handles grd_GrupoWallet.Sorted
        For Each row As DataGridViewRow In grd_GrupoWallet.Rows
            ' Rows are matched by group code, not position, so each group keeps its own tick in
            ' the new order.
            row.Cells("Asignar").Value = asignadosAntesDeOrdenar.Contains(row.Cells("GrpWallet").Value.ToString())
        Next
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        grd_GrupoWallet.EndEdit()
        grd_GrupoWallet.CurrentCell = Nothing

        Dim usuario = tstb_Usuario.Text.Trim()
        If String.IsNullOrEmpty(usuario) Then
            MensajeLocal("Debe seleccionar o buscar un usuario antes de guardar los accesos.", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        Try
            For Each row As DataGridViewRow In grd_GrupoWallet.Rows
                Dim asignar As Boolean = False
                ' Empty or DBNull cells count as unticked. Every row is sent, so unticked groups
                ' are saved as false.
                If row.Cells("Asignar").Value IsNot Nothing AndAlso Not DBNull.Value.Equals(row.Cells("Asignar").Value) Then
                    asignar = Convert.ToBoolean(row.Cells("Asignar").Value)
                End If

                Dim grp = row.Cells("GrpWallet").Value.ToString()
                Ws.GuardarAccesoWallet(usuario, grp, asignar)
            Next

            ' This runs only after every row is sent. CargarAccesosUsuario("") then skips the
            ' service and just clears ticks. If a call throws partway, earlier rows stay sent and
            ' the form keeps the user and ticks.
            tstb_Usuario.Text = ""
            CargarAccesosUsuario("")
            tsb_BusquedaUsuario.Select()
            MensajeLocal(msg_success, Globales.TipoMensaje.Exito)

        Catch ex As Exception
            MensajeLocal(msg_app_save_error, Globales.TipoMensaje.Advertencia)
        End Try
    End Sub

    Private Sub grd_GrupoWallet_ColumnHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles grd_GrupoWallet.ColumnHeaderMouseDoubleClick
        If grd_GrupoWallet.Columns(e.ColumnIndex).Name = "Asignar" Then
            If grd_GrupoWallet.Rows.Count = 0 Then Exit Sub

            grd_GrupoWallet.EndEdit()

            ' Row 0 decides the new state for all rows. If it is ticked, every row becomes
            ' unticked, whatever the other rows showed.
            Dim estadoActual As Boolean = False
            If grd_GrupoWallet.Rows(0).Cells("Asignar").Value IsNot Nothing AndAlso Not DBNull.Value.Equals(grd_GrupoWallet.Rows(0).Cells("Asignar").Value) Then
                estadoActual = Convert.ToBoolean(grd_GrupoWallet.Rows(0).Cells("Asignar").Value)
            End If

            Dim nuevoEstado As Boolean = Not estadoActual

            For Each row As DataGridViewRow In grd_GrupoWallet.Rows
                row.Cells("Asignar").Value = nuevoEstado
            Next
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        ' Stopping makes the timer one-shot. The panel hides after the interval MensajeLocal set.
        Timer1.Stop()
    End Sub

    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)

        ' Warnings show red for 10 seconds and successes green for 5 seconds. Any other Tipo value
        ' shows nothing.
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 10000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select
    End Sub

End Class
