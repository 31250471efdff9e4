' Part of the main form: it highlights the date, company and user status labels while the mouse is
' over them, chooses a seasonal logo from today's date, and polls for price changes that are still
' awaiting confirmation. The logo falls back to whatever image the picture box shows on entry. The
' timer resets its own interval on every tick, so later checks run every half hour.
Imports DevComponents.DotNetBar
Imports NORVALORCls
Imports NORVALORCls.Clases
Imports System.Windows.Forms
Imports UHFReader18
Partial Public Class Principal
    Inherits System.Windows.Forms.Form

    Private WithEvents Lbl_MontoFacturaPromedio As System.Windows.Forms.Label
    Private WithEvents Label17 As System.Windows.Forms.Label

#Region "Funciones"
    ''' <summary>
    ''' Each label gets a full border while the mouse moves over it, and loses it on leave, as a
    ''' hover cue.
    ''' </summary>
    Private Sub Lbl_Fecha_MouseLeave(sender As Object, e As EventArgs) Handles Lbl_Fecha.MouseLeave
        Lbl_Fecha.BorderSides = ToolStripStatusLabelBorderSides.None
    End Sub

    Private Sub Lbl_Fecha_MouseMove(sender As Object, e As MouseEventArgs) Handles Lbl_Fecha.MouseMove
        Lbl_Fecha.BorderSides = ToolStripStatusLabelBorderSides.All
    End Sub

    Private Sub Lbl_Compañia_MouseLeave(sender As Object, e As EventArgs) Handles Lbl_Compañia.MouseLeave
        Lbl_Compañia.BorderSides = ToolStripStatusLabelBorderSides.None
    End Sub

    Private Sub Lbl_Compañia_MouseMove(sender As Object, e As MouseEventArgs) Handles Lbl_Compañia.MouseMove
        Lbl_Compañia.BorderSides = ToolStripStatusLabelBorderSides.All
    End Sub

    Private Sub Lbl_Usuario_MouseLeave(sender As Object, e As EventArgs) Handles Lbl_Usuario.MouseLeave
        Lbl_Usuario.BorderSides = ToolStripStatusLabelBorderSides.None
    End Sub

    Private Sub Lbl_Usuario_MouseMove(sender As Object, e As MouseEventArgs) Handles Lbl_Usuario.MouseMove
        Lbl_Usuario.BorderSides = ToolStripStatusLabelBorderSides.All
    End Sub
    ''' <summary>
    ''' Picks a holiday image path from the month and day; when no path is chosen or the file is
    ''' missing, the previous image is kept.
    ''' </summary>
    Public Sub CargarLogoPrincipal()
        Dim fechaActual As Date
        fechaActual = Date.Now
        Dim rutaLogo As String = ""
        Dim LogoPorDefecto As Image
        LogoPorDefecto = PictureBox1.Image
        If fechaActual.Month = 12 Then
            ' Day 27 is tested before the December range, so the 27th shows the anniversary logo
            ' and every other December day shows the Christmas one.
            If fechaActual.Day = 27 Then
                rutaLogo = PathLogos & "AniversarioPrincipal.png"
            ElseIf (fechaActual.Day >= 1 AndAlso fechaActual.Day <= 31) Then
                rutaLogo = PathLogos & "NavidadPrincipal.png"
            End If
        ElseIf fechaActual.Month = 2 AndAlso (fechaActual.Day >= 17 AndAlso fechaActual.Day <= 28) Then
            rutaLogo = PathLogos & "CarnavalPrincipal.png"
        ElseIf fechaActual.Month = 2 AndAlso (fechaActual.Day >= 10 AndAlso fechaActual.Day <= 16) Then
            rutaLogo = PathLogos & "SanValenPrincipal.png"
        ElseIf fechaActual.Month = 1 Then
            If (fechaActual.Day >= 1 AndAlso fechaActual.Day <= 15) Then
                rutaLogo = PathLogos & "FelizAPrincipal.png"
            End If
        ElseIf fechaActual.Month = 10 Then
            If (fechaActual.Day >= 25 AndAlso fechaActual.Day <= 31) Then
                rutaLogo = PathLogos & "HalloPrincipal.png"
            End If
        End If
        Try
            If Not String.IsNullOrEmpty(rutaLogo) AndAlso System.IO.File.Exists(rutaLogo) Then
                PictureBox1.Image = Image.FromFile(rutaLogo)
            Else
                PictureBox1.Image = LogoPorDefecto
            End If
        Catch ex As Exception
            PictureBox1.Image = LogoPorDefecto 'Carga el logo predeterminado en caso de error
        End Try

    End Sub
#End Region

    Private Sub TimerNotificacionCambioPrecios_Tick(sender As Object, e As EventArgs) Handles TimerNotificacionCambioPrecios.Tick
        Try
            ' 3600000 / 2 gives 1800000 ms, which is 30 minutes.
            TimerNotificacionCambioPrecios.Interval = 3600000 / 2
            ' Any exception from the service call is ignored, and the check runs again on the next
            ' tick.
            If Globales.Ws.GetNotificacionCambiosDePreciosPorConfirmar > 0 Then
                NotificacionCambioPrecio(Me, "Existen cambios de precio por confirmar", "Confirmacion Cambio Precios", Me, True)
            End If
        Catch ex As Exception

        End Try
    End Sub


End Class
