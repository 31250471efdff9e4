' Draws a GroupBox frame in a settable colour with the caption over it. OnPaint measures the
' caption height, draws a solid border starting from half that height, then renders the text inset
' 4 pixels on each side. Setting BorderColor triggers a repaint.
Imports System.Windows.Forms.TextRenderer

Public Class ColorGroupBox
    Inherits GroupBox

    Public Sub New()
        MyBase.New()
    End Sub

    Private ReadOnly flags As TextFormatFlags = TextFormatFlags.EndEllipsis Or TextFormatFlags.LeftAndRightPadding

    Private _BorderColor As Color = SystemColors.Window

    Public Property BorderColor As Color
        Get
            Return _BorderColor
        End Get
        Set(ByVal value As Color)
            _BorderColor = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        ' A 15-pixel caption gives 15 \ 2 + 2 = 9, so the top edge of the frame crosses near the
        ' middle of the text.
        Dim textSize As Integer = MeasureText(e.Graphics, Text, Font, ClientSize).Height \ 2 + 2
        Dim rect As Rectangle = New Rectangle(0, textSize, ClientSize.Width, ClientSize.Height - textSize)
        ControlPaint.DrawBorder(e.Graphics, rect, BorderColor, ButtonBorderStyle.Solid)

        Dim rect1 As Rectangle = Rectangle.Inflate(ClientRectangle, -4, 0)
        DrawText(e.Graphics, Text, Font, rect1, ForeColor, BackColor, flags)
    End Sub

End Class
