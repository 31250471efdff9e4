' Stands in for DevComponents DotNetBar's RibbonTabItem: one tab of a RibbonControl, shown as a button in
' the ribbon's tab strip (in bold with FontBold); checking or clicking it shows its Panel. Colour, style and
' customisation members only hold their value.
Namespace DevComponents.DotNetBar

    Public Class RibbonTabItem
        Inherits BaseItem

        Private _checked As Boolean
        Private _panel As RibbonPanel
        Private _image As Image
        Private _fontBold As Boolean

        ' The ribbon whose Items hold this tab.
        Friend Ribbon As RibbonControl

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(ByVal value As Boolean)
                _checked = value
                If value AndAlso Ribbon IsNot Nothing Then Ribbon.SelectTab(Me) Else UpdateView()
            End Set
        End Property

        Public Property Panel As RibbonPanel
            Get
                Return _panel
            End Get
            Set(ByVal value As RibbonPanel)
                _panel = value
                If _panel IsNot Nothing Then _panel.Visible = _checked
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(ByVal value As Image)
                _image = value
                UpdateView()
            End Set
        End Property

        Public Property ImageFixedSize As Size = Size.Empty
        Public Property ButtonStyle As eButtonStyle
        Public Property CanCustomize As Boolean = True
        Public Property ColorTable As eRibbonTabColor
        Public Property FontBold As Boolean
            Get
                Return _fontBold
            End Get
            Set(ByVal value As Boolean)
                _fontBold = value
                UpdateView()
            End Set
        End Property

        ' Acts as a click on the tab: selects it and raises Click.
        Public Sub RaiseClick(ByVal source As eEventSource)
            If Ribbon IsNot Nothing Then Ribbon.SelectTab(Me)
            OnClick()
        End Sub

        Friend Sub SetChecked(ByVal value As Boolean)
            _checked = value
            If _panel IsNot Nothing Then _panel.Visible = value
            UpdateView()
        End Sub

        Friend Overrides Sub UpdateView()
            MyBase.UpdateView()
            Dim button = TryCast(View, ToolStripButton)
            If button Is Nothing Then Return
            button.Image = _image
            button.Checked = _checked
            button.Font = New Font(button.Font, If(_fontBold, FontStyle.Bold, FontStyle.Regular))
        End Sub
    End Class

End Namespace
