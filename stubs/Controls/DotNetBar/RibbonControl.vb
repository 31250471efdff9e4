' Stands in for DevComponents DotNetBar's RibbonControl: a tab strip (a ToolStrip across the top) with a
' button per RibbonTabItem; the chosen tab's RibbonPanel fills the rest. The key-tip font, style and
' tab-group height only hold their value.
Namespace DevComponents.DotNetBar

    Public Class RibbonControl
        Inherits Control

        Private ReadOnly tabStrip As New ToolStrip()

        Public Sub New()
            Items = New SubItemsCollection(AddressOf ItemsChanged)
            tabStrip.Dock = DockStyle.Top
            tabStrip.GripStyle = ToolStripGripStyle.Hidden
            Controls.Add(tabStrip)
        End Sub

        Public ReadOnly Property Items As SubItemsCollection

        Public Property KeyTipsFont As Font
        Public Property Style As eDotNetBarStyle
        Public Property TabGroupHeight As Integer

        ' Keeps the tab strip last in the z-order so it docks first, above the panels.
        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control IsNot tabStrip Then tabStrip.SendToBack()
        End Sub

        Private Sub ItemsChanged()
            tabStrip.Items.Clear()
            For Each item As BaseItem In Items
                Dim tab = TryCast(item, RibbonTabItem)
                If tab Is Nothing Then Continue For
                tab.Ribbon = Me
                Dim button As New ToolStripButton()
                button.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                AddHandler button.Click, Sub(s, e) tab.RaiseClick(eEventSource.Mouse)
                tab.View = button
                tab.UpdateView()
                tabStrip.Items.Add(button)
            Next
        End Sub

        ' Shows the given tab's panel and hides the others.
        Friend Sub SelectTab(ByVal selected As RibbonTabItem)
            For Each item As BaseItem In Items
                Dim tab = TryCast(item, RibbonTabItem)
                If tab IsNot Nothing Then tab.SetChecked(tab Is selected)
            Next
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            If Items.OfType(Of RibbonTabItem)().Any(Function(t) t.Checked) Then Return
            Dim first = Items.OfType(Of RibbonTabItem)().FirstOrDefault()
            If first IsNot Nothing Then SelectTab(first)
        End Sub
    End Class

End Namespace
