''' <summary>
''' Search dialog of the offers screens. Form says which list to load and which caller gets the
''' chosen row back.
''' </summary>
Public Class Frm_BusquedaOfertas
    ''' <summary>
    ''' The whole list loaded for Form when the dialog opens. Buscar filters this copy in memory.
    ''' </summary>
    Dim DatosBusqueda As New DataSet
    Public Form As String = ""

    Private Sub Frm_BusquedaOfertas_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Btn_Aceptar.PerformClick()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub Frm_BusquedaOfertas_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            FormatearGrid(Grd_Busqueda)
            Select Case Form
                Case "BUSCARPROMOCION"
                    DatosBusqueda = Ws.GetConsultarPromocionHDR()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, msg_app_error)
        End Try
        Buscar()
    End Sub

    ''' <summary>
    ''' Shows the rows whose code or description contains the typed text, ignoring case. An empty
    ''' filter shows them all.
    ''' </summary>
    Private Sub Buscar()
        Try
            If DatosBusqueda.Tables.Count = 0 Then Exit Sub
            Dim Texto As String = Txt_Filtro.Text.Trim.ToLower
            Dim Filas = DatosBusqueda.Tables(0).AsEnumerable().Where(Function(Row) Texto = "" OrElse Row.Item("Codigo").ToString.ToLower.Contains(Texto) OrElse Row.Item("Descripcion").ToString.ToLower.Contains(Texto))
            If Filas.Any() Then
                Grd_Busqueda.DataSource = Filas.CopyToDataTable
            Else
                Grd_Busqueda.DataSource = DatosBusqueda.Tables(0).Clone
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try
    End Sub

    ''' <summary>
    ''' Hands the chosen row back to the form that opened the dialog, then closes it.
    ''' </summary>
    Private Sub pasar()
        If Grd_Busqueda.CurrentRow Is Nothing Then Exit Sub
        Select Case Form
            Case "BUSCARPROMOCION"
                Frm_Promociones.BuscarPromocion(Trim(Grd_Busqueda.CurrentRow.Cells("Codigo").Value))
        End Select
        Me.Close()
    End Sub

    Private Sub Txt_Filtro_TextChanged(sender As Object, e As EventArgs) Handles Txt_Filtro.TextChanged
        ' Restarting the timer on every keystroke delays Buscar until the typing pauses.
        TimerSearch.Stop()
        TimerSearch.Start()
    End Sub

    Private Sub TimerSearch_Tick(sender As Object, e As EventArgs) Handles TimerSearch.Tick
        TimerSearch.Stop()
        Buscar()
    End Sub

    Private Sub Txt_Filtro_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Filtro.KeyDown
        ' Down moves into the list, Enter takes the current row.
        Select Case e.KeyCode
            Case Keys.Down
                Grd_Busqueda.Focus()
            Case Keys.Enter
                e.Handled = True
                pasar()
        End Select
    End Sub

    Private Sub Grd_Busqueda_KeyDown(sender As Object, e As KeyEventArgs) Handles Grd_Busqueda.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            pasar()
        End If
    End Sub

    Private Sub Grd_Busqueda_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Busqueda.CellDoubleClick
        If e.RowIndex >= 0 Then pasar()
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        pasar()
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Me.Close()
    End Sub
End Class
