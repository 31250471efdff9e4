' Stands in for DevComponents DotNetBar's ExpandablePanel: a Panel with a title bar; a click on the title
' collapses it to its collapsed size (its contents hidden) or expands it back to ExpandedBounds' size,
' then raises ExpandedChanged. The colour and style members only hold their value.
Namespace DevComponents.DotNetBar

    Public Class ExpandablePanel
        Inherits Panel

        Private Const TitleHeight As Integer = 26

        Private _expanded As Boolean = True
        Private _titleText As String = ""
        Private collapsedSize As New Size(TitleHeight + 4, TitleHeight)
        Private ReadOnly hiddenControls As New List(Of Control)
        Private switching As Boolean

        Public Event ExpandedChanged(ByVal sender As Object, ByVal e As ExpandedChangeEventArgs)

        Public Sub New()
            ResizeRedraw = True
        End Sub

        Public Property CanvasColor As Color
        Public Property CollapseDirection As eCollapseDirection
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property ExpandedBounds As Rectangle
        Public ReadOnly Property Style As New ItemStyle
        Public ReadOnly Property TitleStyle As New ItemStyle

        Public Property TitleText As String
            Get
                Return _titleText
            End Get
            Set(ByVal value As String)
                _titleText = value
                Invalidate()
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(ByVal value As Boolean)
                If value = _expanded Then Return
                _expanded = value
                switching = True
                If value Then
                    For Each c As Control In hiddenControls
                        c.Visible = True
                    Next
                    hiddenControls.Clear()
                    If Not ExpandedBounds.IsEmpty Then ApplySize(ExpandedBounds.Size)
                Else
                    For Each c As Control In Controls
                        If c.Visible Then hiddenControls.Add(c)
                    Next
                    For Each c As Control In hiddenControls
                        c.Visible = False
                    Next
                    ApplySize(collapsedSize)
                End If
                switching = False
                Invalidate()
                RaiseEvent ExpandedChanged(Me, New ExpandedChangeEventArgs())
            End Set
        End Property

        ' Left-to-right and right-to-left panels change width only (a right-to-left one keeps its right
        ' edge); a top-to-bottom one takes the whole size.
        Private Sub ApplySize(ByVal target As Size)
            Select Case CollapseDirection
                Case eCollapseDirection.TopToBottom
                    Size = target
                Case eCollapseDirection.RightToLeft
                    SetBounds(Right - target.Width, Top, target.Width, Height)
                Case Else
                    Width = target.Width
            End Select
        End Sub

        ' Sizes given from outside while collapsed are the collapsed size; while expanded, the bounds
        ' to expand back to.
        Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
            MyBase.OnSizeChanged(e)
            If switching Then Return
            If _expanded Then
                If Not ExpandedBounds.IsEmpty Then ExpandedBounds = Bounds
            Else
                collapsedSize = Size
            End If
        End Sub

        Private ReadOnly Property TitleBounds As Rectangle
            Get
                If Not _expanded AndAlso CollapseDirection <> eCollapseDirection.TopToBottom Then Return ClientRectangle
                Return New Rectangle(0, 0, ClientSize.Width, TitleHeight)
            End Get
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim title As Rectangle = TitleBounds
            e.Graphics.FillRectangle(SystemBrushes.ControlDark, title)
            Dim caption As String = If(_expanded, "- ", "+ ") & _titleText
            Using format As New StringFormat()
                format.LineAlignment = StringAlignment.Center
                If title.Height > title.Width Then
                    ' A collapsed side strip: the caption runs down the strip.
                    e.Graphics.TranslateTransform(title.Width, 0)
                    e.Graphics.RotateTransform(90)
                    title = New Rectangle(0, 0, title.Height, title.Width)
                End If
                e.Graphics.DrawString(caption, Font, SystemBrushes.ControlLightLight, title, format)
                e.Graphics.ResetTransform()
            End Using
        End Sub

        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If TitleBounds.Contains(e.Location) Then Expanded = Not _expanded
        End Sub
    End Class

    ' Stands in for DotNetBar's ExpandedChangeEventArgs: the program only names the type.
    Public Class ExpandedChangeEventArgs
        Inherits EventArgs
    End Class

End Namespace
