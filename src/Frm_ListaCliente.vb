' Shows a client list in a grid, loaded through Ws.GetListadoClientesTipo with a client-type code
' picked in cbo_tipo. Typing in Txt_Filtro filters the loaded rows by RIF or name through a
' DataView. Printing copies the whole loaded DataSet into the shared Data_Reporte and opens
' ReportsLaunch.
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports System.Text
Imports DevComponents.Editors
Imports DevComponents.Editors.DateTimeAdv
Imports NORVALOR_ComponentesVisuales
Public Class Frm_ListaCliente
    ''' <summary>
    ''' Holds the last DataSet loaded by Btn_Aceptar_Click. buscar filters its first table, and
    ''' printing copies all of it, so the report ignores the text filter.
    ''' </summary>
    Dim datos As New DataSet
    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        ' Counts the rows the grid shows after filtering, not the rows in datos.
        If Me.Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Call Globales.Show_Progress(msg_loading, 30)

        Data_Reporte = Nothing
        Reporte = "Listado Clientes"
        Data_Reporte = datos.Copy
        ' An open report window is closed and shown again rather than only brought forward.
        If ReportsLaunch.Created Then
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Show()
        End If
        Try
            Call CerrarSplashRobusto()
        Catch
        End Try
    End Sub

    Private Sub Frm_Auditoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Globales.FormatearGrid(Data_Auditoria)
        Call LLenar()
        Me.Btn_Aceptar.PerformClick()
        Me.Timer1.Start()
    End Sub
    Private Sub LLenar()
        Me.cbo_tipo.Items.Add("TODOS")
        Me.cbo_tipo.Items.Add("CRÉDITO")
        Me.cbo_tipo.Items.Add("CONTADO")
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        Dim TipoCliente As Integer = -1
        If Me.cbo_tipo.SelectedIndex = 0 Then
            TipoCliente = -1
        ElseIf Me.cbo_tipo.SelectedIndex = 1 Then
            TipoCliente = 1
        ElseIf Me.cbo_tipo.SelectedIndex = 2 Then
            TipoCliente = 0
        Else
            TipoCliente = -1
        End If
        datos = Ws.GetListadoClientesTipo(TipoCliente)
        ' The header and sizing lines below need at least five columns in the first table.
        Me.Data_Auditoria.DataSource = datos.Tables(0)
        Me.Data_Auditoria.Columns(0).HeaderText = "Rif/Cédula"
        Me.Data_Auditoria.Columns(1).HeaderText = "Nombre"
        Me.Data_Auditoria.Columns(2).HeaderText = "Teléfono"
        Me.Data_Auditoria.Columns(3).HeaderText = "Dirección"
        Me.Data_Auditoria.Columns(4).HeaderText = "Correo"
        Me.Data_Auditoria.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Me.Data_Auditoria.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Me.Data_Auditoria.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Me.Data_Auditoria.Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Me.Data_Auditoria.Columns(4).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Me.Txt_Filtro.Focus()

    End Sub

    Private Sub buscar()
        Try
            Dim dv As New DataView()
            Dim Filtro As String = String.Empty
            dv.Table = datos.Tables(0)
            Dim texto As New StringBuilder()
            ' Escapes the text for a RowFilter LIKE: *, %, [ and ] are wrapped in brackets and
            ' quotes are doubled, so "50%" becomes "50[%]".
            For Each c As Char In Me.Txt_Filtro.Text
                Select Case c
                    Case "*"c, "%"c, "["c, "]"c
                        texto.Append("[").Append(c).Append("]")
                    Case "'"c
                        texto.Append("''")
                    Case Else
                        texto.Append(c)
                End Select
            Next
            ' Empty text gives '%%', which matches every row.
            Filtro = "RifCliente LIKE '%" & texto.ToString() & "%' or NomCliente LIKE '%" & texto.ToString() & "%'"
            dv.RowFilter = Filtro
            Me.Data_Auditoria.DataSource = dv
            Me.Data_Auditoria.Update()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try
    End Sub

    Private Sub Txt_Filtro_Click(sender As Object, e As EventArgs) Handles Txt_Filtro.Click

    End Sub

    Private Sub Txt_Filtro_TextChanged(sender As Object, e As EventArgs) Handles Txt_Filtro.TextChanged
        Call buscar()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Runs once after load, then stops, to put focus on the filter box.
        Me.Txt_Filtro.Focus()
        Me.Timer1.Stop()
    End Sub

End Class
