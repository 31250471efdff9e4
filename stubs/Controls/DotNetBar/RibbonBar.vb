' Stands in for DevComponents DotNetBar's RibbonBar: here a plain row of buttons (a ToolStrip) showing
' its items' text and images; items with sub-items open them as a drop-down, and a click raises the
' item's Click. The overflow, dialog-key and style members only hold their value.
Namespace DevComponents.DotNetBar

    Public Class RibbonBar
        Inherits Control

        Private ReadOnly strip As New ToolStrip()
        Private built As Boolean

        Public Sub New()
            Items = New SubItemsCollection(AddressOf ItemsChanged)
            strip.Dock = DockStyle.Fill
            strip.GripStyle = ToolStripGripStyle.Hidden
            Controls.Add(strip)
        End Sub

        Public ReadOnly Property Items As SubItemsCollection

        Public Property AutoOverflowEnabled As Boolean
        Public Property ContainerControlProcessDialogKey As Boolean
        Public Property Style As eDotNetBarStyle

        ' Views are built once the bar is on screen, and again whenever its items change after that.
        Friend Sub ItemsChanged()
            built = False
            If IsHandleCreated Then Build()
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            If Not built Then Build()
        End Sub

        Private Sub Build()
            strip.SuspendLayout()
            strip.Items.Clear()
            Dim imageSize As Size = strip.ImageScalingSize
            For Each item As BaseItem In Items
                item.Bar = Me
                item.ParentItem = Nothing
                Dim button = TryCast(item, ButtonItem)
                If button IsNot Nothing AndAlso Not button.ImageFixedSize.IsEmpty Then
                    imageSize = New Size(Math.Max(imageSize.Width, button.ImageFixedSize.Width), Math.Max(imageSize.Height, button.ImageFixedSize.Height))
                End If
                strip.Items.Add(item.CreateView(True))
            Next
            strip.ImageScalingSize = imageSize
            strip.ResumeLayout()
            ' A bar is at least as wide as its row of buttons, so none of them hides in the overflow.
            Dim needed As Integer = strip.GetPreferredSize(Size.Empty).Width + Width - ClientSize.Width
            If needed > Width Then Width = needed
            built = True
        End Sub
    End Class

End Namespace
