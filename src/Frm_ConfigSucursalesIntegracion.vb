Public Class Frm_ConfigSucursalesIntegracion
    Dim DatosSucursales As New DataSet

    Private Sub Frm_ConfigSucursalesIntegracion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormatearGrid(Grd_Sucursales)
        CargarDatos()
    End Sub

    ''' <summary>
    ''' One row per branch with its integration settings, edited in place in the grid. The first
    ''' column is the branch code and stays read-only, since the update finds each row by it.
    ''' </summary>
    Private Sub CargarDatos()
        DatosSucursales = Ws.GetConfiguracionSucursalesIntegracion()
        Grd_Sucursales.DataSource = DatosSucursales.Tables(0)
        Grd_Sucursales.Columns(0).ReadOnly = True
        For i = 0 To Grd_Sucursales.Columns.Count - 1
            Grd_Sucursales.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        Next
    End Sub

#Region "Guardar"
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        If Guardar() = True Then
            CargarDatos()
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the service answers "0". The whole table is sent, every branch, not
    ''' only the rows that changed.
    ''' </summary>
    Private Function Guardar() As Boolean
        Try
            ' Ends an edit still open in a cell so that its value reaches the table.
            Grd_Sucursales.EndEdit()
            Dim rs As String = ""
            rs = Ws.UpdateConfiguracionSucursalesIntegracion(DatosSucursales)

            If rs = "0" Then
                MensajeLocal("Datos guardados correctamente", Globales.TipoMensaje.Exito)
                Return True
            Else
                MensajeLocal("Error Guardando datos", Globales.TipoMensaje.Advertencia)
                Return False
            End If
        Catch ex As Exception
            MensajeLocal("Error Guardando datos", Globales.TipoMensaje.Advertencia)
            Return False
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Drops the unsaved edits and reads the settings again.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        CargarDatos()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Mensaje.Visible = False
        Me.Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Type 1 shows red for 10 seconds and type 2 shows green for 5 seconds.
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
End Class
