' Stands in for DevComponents DotNetBar's BaseItem, the menu item that ribbon bars and drop-downs hold.
' Here an item is shown by a plain ToolStrip item (its View) that the holding bar or drop-down builds;
' changes to the item's text, state or sub-items reach that view.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    Public Class BaseItem
        Inherits Component

        Private _text As String = ""
        Private _visible As Boolean = True
        Private _enabled As Boolean = True

        Public Event Click As EventHandler

        Public Sub New()
            SubItems = New SubItemsCollection(AddressOf SubItemsChanged)
        End Sub

        Public Property Name As String = ""

        Public Property Tag As Object

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value
                UpdateView()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                UpdateView()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(ByVal value As Boolean)
                _enabled = value
                UpdateView()
            End Set
        End Property

        Public ReadOnly Property SubItems As SubItemsCollection

        ' The ToolStrip item that shows this item now, the item whose drop-down holds it, and the bar
        ' that holds it at the top level.
        Friend View As ToolStripItem
        Friend ParentItem As BaseItem
        Friend Bar As RibbonBar

        ' True when a click on the item in a bar only opens its sub-items.
        Friend Overridable ReadOnly Property ExpandsOnClick As Boolean
            Get
                Return False
            End Get
        End Property

        Friend Sub OnClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        ' Builds a fresh view: in a bar a button (a drop-down or split button when there are
        ' sub-items), in a drop-down a menu item; sub-items become the view's drop-down items.
        Friend Function CreateView(ByVal inBar As Boolean) As ToolStripItem
            Dim v As ToolStripItem
            If Not inBar Then
                v = New ToolStripMenuItem()
            ElseIf SubItems.Count = 0 Then
                v = New ToolStripButton()
            ElseIf ExpandsOnClick Then
                v = New ToolStripDropDownButton()
            Else
                v = New ToolStripSplitButton()
            End If
            If inBar Then
                v.TextImageRelation = TextImageRelation.ImageAboveText
                v.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            End If
            Dim split = TryCast(v, ToolStripSplitButton)
            If split IsNot Nothing Then
                AddHandler split.ButtonClick, Sub(s, e) OnClick()
            Else
                AddHandler v.Click, Sub(s, e) OnClick()
            End If
            Dim dropDown = TryCast(v, ToolStripDropDownItem)
            If dropDown IsNot Nothing Then
                For Each item As BaseItem In SubItems
                    dropDown.DropDownItems.Add(item.CreateView(False))
                Next
            End If
            View = v
            UpdateView()
            Return v
        End Function

        Friend Overridable Sub UpdateView()
            If View Is Nothing Then Return
            View.Text = _text
            View.Available = _visible
            View.Enabled = _enabled
        End Sub

        Private Sub SubItemsChanged()
            For Each item As BaseItem In SubItems
                item.ParentItem = Me
                item.Bar = Nothing
            Next
            StructureChanged()
        End Sub

        ' Sub-items changed somewhere below: the bar on top builds its views again.
        Friend Sub StructureChanged()
            If ParentItem IsNot Nothing Then
                ParentItem.StructureChanged()
            ElseIf Bar IsNot Nothing Then
                Bar.ItemsChanged()
            End If
        End Sub
    End Class

    ' The items of a bar, a ribbon or an item's drop-down; tells its holder when it changes.
    Public Class SubItemsCollection
        Inherits Collection(Of BaseItem)

        Private ReadOnly changed As Action

        Friend Sub New(ByVal changed As Action)
            Me.changed = changed
        End Sub

        Public Sub AddRange(ByVal items As BaseItem())
            For Each item As BaseItem In items
                MyBase.InsertItem(Count, item)
            Next
            changed()
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As BaseItem)
            MyBase.InsertItem(index, item)
            changed()
        End Sub
    End Class

End Namespace
