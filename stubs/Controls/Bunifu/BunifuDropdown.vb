' Stands in for Bunifu's Framework.UI.BunifuDropdown: a drop-down list (a ComboBox inside a UserControl)
' of its Items; picking an item raises onItemSelected, setting selectedIndex in code does not. The
' radius and colour members only hold their value.
Namespace Bunifu.Framework.UI

    Public Class BunifuDropdown
        Inherits UserControl

        Private ReadOnly list As New ComboBox()

        Public Event onItemSelected As EventHandler

        Public Sub New()
            list.DropDownStyle = ComboBoxStyle.DropDownList
            list.Dock = DockStyle.Fill
            list.BackColor = SystemColors.Window
            list.ForeColor = SystemColors.WindowText
            AddHandler list.SelectionChangeCommitted, Sub(s, e) RaiseEvent onItemSelected(Me, EventArgs.Empty)
            Controls.Add(list)
        End Sub

        Public Property Items As String()
            Get
                Return list.Items.Cast(Of Object)().Select(Function(o) CStr(o)).ToArray()
            End Get
            Set(ByVal value As String())
                list.Items.Clear()
                list.Items.AddRange(value)
            End Set
        End Property

        Public Property selectedIndex As Integer
            Get
                Return list.SelectedIndex
            End Get
            Set(ByVal value As Integer)
                list.SelectedIndex = value
            End Set
        End Property

        Public ReadOnly Property selectedValue As String
            Get
                Return CStr(list.SelectedItem)
            End Get
        End Property

        Public Property BorderRadius As Integer
        Public Property NomalColor As Color
        Public Property onHoverColor As Color
    End Class

End Namespace
