' Part of the plain stand-in for Telerik UI for WinForms: drop-down list on ComboBox, list
' control and list view on ListBox. Items show their Text; Tag stays with the item.
Imports Telerik.WinControls.Enumerations

Namespace Telerik.WinControls.UI

    Public Class RadListDataItem
        Public Property Text As String = ""
        Public Property Tag As Object

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    Public Class RadDropDownList
        Inherits ComboBox
        Implements ISupportInitialize

        ''' <summary>
        ''' SortStyle and DropDownAnimationEnabled are only stored, and items stay in the order they
        ''' were added. Telerik sorts the items by SortStyle.
        ''' </summary>
        Public Property SortStyle As SortStyle
        Public Property DropDownAnimationEnabled As Boolean

        Public Shadows Property DropDownStyle As RadDropDownStyle
            Get
                Return If(MyBase.DropDownStyle = ComboBoxStyle.DropDownList, RadDropDownStyle.DropDownList, RadDropDownStyle.DropDown)
            End Get
            Set(value As RadDropDownStyle)
                MyBase.DropDownStyle = If(value = RadDropDownStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property

        Public Shadows Property SelectedItem As RadListDataItem
            Get
                Return TryCast(MyBase.SelectedItem, RadListDataItem)
            End Get
            Set(value As RadListDataItem)
                MyBase.SelectedItem = value
            End Set
        End Property

        ''' <summary>In DropDownList style, setting Text selects the item with that text (none if absent).</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                If MyBase.DropDownStyle = ComboBoxStyle.DropDownList Then
                    SelectedIndex = If(String.IsNullOrEmpty(value), -1, FindStringExact(value))
                Else
                    MyBase.Text = value
                End If
            End Set
        End Property

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadListControl
        Inherits ListBox
        Implements ISupportInitialize

        Public Property SortStyle As SortStyle

        Public Shadows Property SelectedItem As RadListDataItem
            Get
                Return TryCast(MyBase.SelectedItem, RadListDataItem)
            End Get
            Set(value As RadListDataItem)
                MyBase.SelectedItem = value
            End Set
        End Property

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ListViewDataItem
        Public Property Text As String

        Public Sub New(text As String)
            Me.Text = text
        End Sub

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    ''' <summary>The list view's items, kept in the underlying ListBox.</summary>
    Public Class ListViewDataItemCollection
        Implements IEnumerable

        Private ReadOnly list As ListBox.ObjectCollection

        Friend Sub New(list As ListBox.ObjectCollection)
            Me.list = list
        End Sub

        Public Function Add(text As String) As ListViewDataItem
            Dim item As New ListViewDataItem(text)
            list.Add(item)
            Return item
        End Function

        Public Sub Clear()
            list.Clear()
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return list.GetEnumerator()
        End Function
    End Class

    Public Class RadListView
        Inherits ListBox
        Implements ISupportInitialize

        ''' <summary>
        ''' These settings are only stored and change nothing in the ListBox. No editing, removing,
        ''' sorting or item sizing follows from them.
        ''' </summary>
        Public Property AllowColumnReorder As Boolean
        Public Property AllowColumnResize As Boolean
        Public Property AllowEdit As Boolean
        Public Property AllowRemove As Boolean
        Public Property EnableSorting As Boolean
        Public Property GroupItemSize As Size
        Public Property ItemSize As Size

        Public Shadows ReadOnly Property Items As ListViewDataItemCollection

        Public Sub New()
            Items = New ListViewDataItemCollection(MyBase.Items)
        End Sub

        Public Shadows ReadOnly Property SelectedItem As ListViewDataItem
            Get
                Return TryCast(MyBase.SelectedItem, ListViewDataItem)
            End Get
        End Property

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
