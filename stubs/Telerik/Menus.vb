' Part of the plain stand-in for Telerik UI for WinForms: items (menu, command bar, status bar)
' each wrap the ToolStripItem that shows them; menus, context menus and the status strip hold
' them through RadItemCollection, which keeps the ToolStrip's own items in step.

Namespace Telerik.WinControls

    Public MustInherit Class RadItem
        Inherits Component

        Friend ReadOnly ToolItem As ToolStripItem
        Private shownState As ElementVisibility = ElementVisibility.Visible

        Public Event Click As EventHandler

        Protected Sub New(toolItem As ToolStripItem)
            Me.ToolItem = toolItem
            AddHandler toolItem.Click, AddressOf OnToolItemClick
        End Sub

        Private Sub OnToolItemClick(sender As Object, e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        Public Property Name As String
            Get
                Return ToolItem.Name
            End Get
            Set(value As String)
                ToolItem.Name = value
            End Set
        End Property

        Public Property Text As String
            Get
                Return ToolItem.Text
            End Get
            Set(value As String)
                ToolItem.Text = value
            End Set
        End Property

        Public Property Image As Image
            Get
                Return ToolItem.Image
            End Get
            Set(value As Image)
                ToolItem.Image = value
            End Set
        End Property

        Public Property ImageKey As String
            Get
                Return ToolItem.ImageKey
            End Get
            Set(value As String)
                ToolItem.ImageKey = value
            End Set
        End Property

        Public Property ImageAlignment As ContentAlignment
            Get
                Return ToolItem.ImageAlign
            End Get
            Set(value As ContentAlignment)
                ToolItem.ImageAlign = value
            End Set
        End Property

        Public Property TextAlignment As ContentAlignment
            Get
                Return ToolItem.TextAlign
            End Get
            Set(value As ContentAlignment)
                ToolItem.TextAlign = value
            End Set
        End Property

        Public Property TextImageRelation As TextImageRelation
            Get
                Return ToolItem.TextImageRelation
            End Get
            Set(value As TextImageRelation)
                ToolItem.TextImageRelation = value
            End Set
        End Property

        Public Property ToolTipText As String
            Get
                Return ToolItem.ToolTipText
            End Get
            Set(value As String)
                ToolItem.ToolTipText = value
            End Set
        End Property

        ''' <summary>
        ''' UseCompatibleTextRendering is only stored and is never passed to the ToolStripItem.
        ''' </summary>
        Public Property UseCompatibleTextRendering As Boolean

        ''' <summary>Hidden and Collapsed both take the item off its strip.</summary>
        Public Property Visibility As ElementVisibility
            Get
                Return shownState
            End Get
            Set(value As ElementVisibility)
                shownState = value
                UpdateShown()
            End Set
        End Property

        ''' <summary>
        ''' In Telerik, Hidden keeps the item's space and only Collapsed gives it up. Here both
        ''' values simply make the ToolStripItem invisible.
        ''' </summary>
        Protected Overridable Function IsShown() As Boolean
            Return shownState = ElementVisibility.Visible
        End Function

        Protected Sub UpdateShown()
            ToolItem.Visible = IsShown()
        End Sub
    End Class

    Public Class RadItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of RadItem)

        Private target As ToolStripItemCollection

        Friend Sub New(Optional target As ToolStripItemCollection = Nothing)
            Me.target = target
        End Sub

        ''' <summary>Routes the items (present and later) to a ToolStrip's item collection.</summary>
        Friend Sub SetTarget(newTarget As ToolStripItemCollection)
            target = newTarget
            For Each item As RadItem In Me
                target.Add(item.ToolItem)
            Next
        End Sub

        Public Sub AddRange(ParamArray items As RadItem())
            For Each item As RadItem In items
                Add(item)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As RadItem)
            If target IsNot Nothing Then
                If index < Count Then
                    target.Insert(target.IndexOf(Me(index).ToolItem), item.ToolItem)
                Else
                    target.Add(item.ToolItem)
                End If
            End If
            MyBase.InsertItem(index, item)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            If target IsNot Nothing Then target.Remove(Me(index).ToolItem)
            MyBase.RemoveItem(index)
        End Sub

        Protected Overrides Sub ClearItems()
            If target IsNot Nothing Then
                For Each item As RadItem In Me
                    target.Remove(item.ToolItem)
                Next
            End If
            MyBase.ClearItems()
        End Sub
    End Class

End Namespace

Namespace Telerik.WinControls.UI

    Public Class RadMenuItem
        Inherits RadItem

        Public ReadOnly Property Items As RadItemCollection

        Public Sub New()
            MyBase.New(New ToolStripMenuItem())
            Items = New RadItemCollection(MenuItem.DropDownItems)
        End Sub

        Private ReadOnly Property MenuItem As ToolStripMenuItem
            Get
                Return DirectCast(ToolItem, ToolStripMenuItem)
            End Get
        End Property

        Public Property IsChecked As Boolean
            Get
                Return MenuItem.Checked
            End Get
            Set(value As Boolean)
                MenuItem.Checked = value
            End Set
        End Property
    End Class

    Public Class RadMenuSeparatorItem
        Inherits RadItem

        Public Sub New()
            MyBase.New(New ToolStripSeparator())
        End Sub
    End Class

    Public Class RadMenu
        Inherits MenuStrip
        Implements ISupportInitialize

        Public Shadows ReadOnly Property Items As RadItemCollection

        Public Sub New()
            Items = New RadItemCollection(MyBase.Items)
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A context menu on ContextMenuStrip (DropDown).</summary>
    Public Class RadContextMenu
        Inherits Component

        Public ReadOnly Property DropDown As New ContextMenuStrip()
        Public ReadOnly Property Items As RadItemCollection

        Public Sub New()
            Items = New RadItemCollection(DropDown.Items)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then DropDown.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>Gives a control a RadContextMenu, shown on right-click.</summary>
    Public Class RadContextMenuManager
        Inherits Component

        Public Sub SetRadContextMenu(control As Control, menu As RadContextMenu)
            control.ContextMenuStrip = If(menu Is Nothing, Nothing, menu.DropDown)
        End Sub
    End Class

    Public Class RadStatusStrip
        Inherits StatusStrip
        Implements ISupportInitialize

        Public Shadows ReadOnly Property Items As RadItemCollection

        Public Sub New()
            Items = New RadItemCollection(MyBase.Items)
        End Sub

        Public Sub SetSpring(item As RadItem, spring As Boolean)
            ' Spring is applied only when the item wraps a ToolStripStatusLabel. For any other
            ' item the call does nothing.
            Dim label = TryCast(item.ToolItem, ToolStripStatusLabel)
            If label IsNot Nothing Then label.Spring = spring
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A status bar label on ToolStripStatusLabel.</summary>
    Public Class RadLabelElement
        Inherits RadItem

        ''' <summary>
        ''' TextWrap and Alignment are only stored, and the ToolStripStatusLabel neither wraps nor
        ''' aligns by them.
        ''' </summary>
        Public Property TextWrap As Boolean
        Public Property Alignment As ContentAlignment

        Public Sub New()
            MyBase.New(New ToolStripStatusLabel())
        End Sub
    End Class

End Namespace
