' Handles the main window's own events: the load sequence, keyboard shortcuts, the close
' confirmation, final disposal, and a helper that pops up a bottom-right alert with a sound. On
' load, back-office startup runs before the logo is loaded. F8 to F11 act as clicks on the four
' ribbon tabs, and Escape closes the form. Ctrl+Alt+O toggles the ribbon; showing it checks the
' user's sales and inventory permissions to pick the panel state and the background loads. Closing
' passes through the confirmation dialog before disposal ends the program.
Imports System.Windows.Forms
Imports BELRINIA.Globales
Imports DevComponents.DotNetBar
Imports System.Timers
Imports System.Threading
Imports DevComponents.DotNetBar.Controls
Imports System.Xml.Serialization
Imports Newtonsoft.JSON
Imports System.Net.Mail
Partial Public Class Principal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any exception is swallowed, so a failure to build the alert or play the sound never reaches
    ''' the caller.
    ''' </summary>
    Friend Sub NotificacionCambioPrecio(marco As System.Windows.Forms.Form, mensaje As String, caso As String, form As System.Windows.Forms.Form, Optional VisibleLink As Boolean = False)
        Try

            Dim _alert As AlertCustom = New AlertCustom()
            Dim tamanoMonitor As System.Drawing.Rectangle = Screen.GetWorkingArea(marco)
            _alert.labelX2.Text = mensaje
            _alert.Caso = caso
            ' Anchors the alert to the bottom-right of the working area of the screen holding
            ' marco; for example, a working area with Right 1920 and Bottom 1040 and a 300 by 100
            ' alert gives the location (1620, 940).
            _alert.Location = New System.Drawing.Point(tamanoMonitor.Right - AlertCustom.Width, tamanoMonitor.Bottom - AlertCustom.Height)
            _alert.AutoClose = True
            _alert.AutoCloseTimeOut = 180
            _alert.AlertAnimation = eAlertAnimation.BottomToTop
            _alert.AlertAnimationDuration = 5000
            _alert.linkLabel1.Visible = VisibleLink
            _alert.Show(False)

            ' Background play mode returns at once, so the sound does not delay the caller.
            My.Computer.Audio.Play(My.Resources.Windows_Logon, AudioPlayMode.Background)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Mensaje.Visible = False
        ' Stopping here makes each Start hide the message once instead of firing repeatedly.
        Timer1.Stop()
    End Sub

    Private Sub Mnu_Config_Salir_Click(sender As Object, e As EventArgs)

        Me.Close()
    End Sub

    Private Sub Principal_Activated(sender As Object, e As EventArgs) Handles Me.Activated

    End Sub

    ''' <summary>
    ''' End terminates the whole process, so any other open windows and running work stop with the
    ''' main form.
    ''' </summary>
    Private Sub Principal_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        End
    End Sub

    Private Sub Principal_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim respuesta As DialogResult = MessageBox.Show("Cerrar Punto de Venta para SAP B1 detendrá todos los process en ejecución y" & vbCrLf & "cerrará todas las ventanas abiertas. ¿Desea continuar?", msg_soft, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

        Select Case respuesta

            Case Windows.Forms.DialogResult.Yes
                'Matar el splash y manual de requerirse
                Try
                    ' One Try wraps the whole loop, so if a Kill throws, the remaining matching
                    ' processes in this group are left running.
                    Dim splash() As Process = Process.GetProcessesByName("splash")

                    For Each Proceso As Process In splash
                        Proceso.Kill()
                    Next
                Catch ex As Exception

                End Try
                Try
                    Dim splash() As Process = Process.GetProcessesByName("Manual")

                    For Each Proceso As Process In splash
                        Proceso.Kill()
                    Next
                Catch ex As Exception

                End Try

                ' Only an explicit Yes lets the close continue; No cancels it.
                e.Cancel = False
            Case Windows.Forms.DialogResult.No
                e.Cancel = True

        End Select
    End Sub

    Private Sub Principal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F8
                RibbonTabItem1.RaiseClick(eEventSource.Mouse)
            Case Keys.F9
                RibbonTabItem2.RaiseClick(eEventSource.Mouse)
            Case Keys.F10
                RibbonTabItem3.RaiseClick(eEventSource.Mouse)
            Case Keys.F11
                RibbonTabItem4.RaiseClick(eEventSource.Mouse)
            Case Keys.Escape
                Me.Close()
        End Select

        ' Both Ctrl and Alt must be held, and the key must be O.
        If e.Control = True And e.Alt = True Then
            If e.KeyCode = Keys.O Then
                RibbonControl1.Visible = Not RibbonControl1.Visible
                If RibbonControl1.Visible Then
                    Dim Ventas As Boolean = Ws.HasAccess(Usuario, "BELRINIA_Panel_Ventas")
                    Dim Inventario As Boolean = Ws.HasAccess(Usuario, "BELRINIA_Panel_Inventario")
                    ' With neither permission, the panels stay hidden; with both, sales loading
                    ' takes precedence over inventory.
                    If Not (Ventas Or Inventario) Then
                        PanelInvisible()

                        ' The lock timer starts in both permission branches unless TimeLocked is
                        ' exactly "Nunca".
                        If Not ConfigPOS.Interfaces.TimeLocked = "Nunca" Then
                            Timer4.Start()
                        End If
                    Else
                        PanelVisible()
                        If Ventas Then
                            CargarVentasAsincronas()
                        ElseIf Inventario Then
                            CargarInventariosAsincronos()
                        End If
                        If Not ConfigPOS.Interfaces.TimeLocked = "Nunca" Then
                            Timer4.Start()
                        End If
                    End If
                Else
                    ' Hiding the ribbon always hides the panels, whatever the user's permissions.
                    PanelInvisible()
                End If
            End If
        End If
    End Sub

    Private Sub Principal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CargarInicioBackOffice()

        Ws.Timeout = 1000000000
        CargarLogoPrincipal()

    End Sub

End Class
