' Stands in for DevComponents DotNetBar's Balloon, the pop-up alert window: a plain Form here that
' Show(focus) shows with or without taking the focus, and that closes itself AutoCloseTimeOut seconds
' later when AutoClose is set. The animation members only hold their value.
Namespace DevComponents.DotNetBar

    Public Class Balloon
        Inherits Form

        Private takeFocus As Boolean = True
        Private closeTimer As Timer

        Public Property AutoClose As Boolean
        Public Property AutoCloseTimeOut As Integer
        Public Property AlertAnimation As eAlertAnimation
        Public Property AlertAnimationDuration As Integer

        Public Overloads Sub Show(ByVal focus As Boolean)
            takeFocus = focus
            ' The balloon opens where its Location puts it (a plain Form would let the system place it).
            StartPosition = FormStartPosition.Manual
            MyBase.Show()
            If AutoClose AndAlso AutoCloseTimeOut > 0 Then
                closeTimer = New Timer()
                closeTimer.Interval = AutoCloseTimeOut * 1000
                AddHandler closeTimer.Tick, Sub(s, e)
                                                closeTimer.Stop()
                                                Close()
                                            End Sub
                closeTimer.Start()
            End If
        End Sub

        Protected Overrides ReadOnly Property ShowWithoutActivation As Boolean
            Get
                Return Not takeFocus
            End Get
        End Property
    End Class

End Namespace
