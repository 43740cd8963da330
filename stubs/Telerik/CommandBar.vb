' Part of the plain stand-in for Telerik UI for WinForms: the command bar is a ToolStrip; its rows
' and strips only hold items, which end up as the ToolStrip's own items.

Namespace Telerik.WinControls.UI

    ''' <summary>A collection that tells its owner of each element added.</summary>
    Public Class RadElementCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)

        Private ReadOnly added As Action(Of T)

        Friend Sub New(added As Action(Of T))
            Me.added = added
        End Sub

        Public Sub AddRange(ParamArray items As T())
            For Each item As T In items
                Add(item)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            added(item)
        End Sub
    End Class

    Public Class RadCommandBar
        Inherits ToolStrip
        Implements ISupportInitialize

        Public ReadOnly Property Rows As RadElementCollection(Of CommandBarRowElement)

        Public Sub New()
            MyBase.New()
            Rows = New RadElementCollection(Of CommandBarRowElement)(Sub(row) row.Attach(Me))
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class CommandBarRowElement
        Private bar As ToolStrip

        Public Property Name As String
        Public Property MinSize As Size
        Public ReadOnly Property Strips As RadElementCollection(Of CommandBarStripElement)

        Public Sub New()
            Strips = New RadElementCollection(Of CommandBarStripElement)(Sub(strip) If bar IsNot Nothing Then strip.Attach(bar))
        End Sub

        Friend Sub Attach(toolStrip As ToolStrip)
            bar = toolStrip
            For Each strip As CommandBarStripElement In Strips
                strip.Attach(toolStrip)
            Next
        End Sub
    End Class

    Public Class CommandBarStripElement
        Public Property Name As String
        Public Property DisplayName As String
        ''' <summary>
        ''' Stored only, with no drag support, unlike Telerik, where users can drag strips around
        ''' the bar.
        ''' </summary>
        Public Property EnableDragging As Boolean = True
        Public ReadOnly Property Items As New RadItemCollection()
        Public ReadOnly Property OverflowButton As New CommandBarOverflowButton()

        Friend Sub Attach(toolStrip As ToolStrip)
            Items.SetTarget(toolStrip.Items)
            OverflowButton.Attach(toolStrip)
        End Sub
    End Class

    ''' <summary>Hiding it stops the ToolStrip from overflowing.</summary>
    Public Class CommandBarOverflowButton
        Private bar As ToolStrip
        Private shownState As ElementVisibility = ElementVisibility.Visible

        Public Property Visibility As ElementVisibility
            Get
                Return shownState
            End Get
            Set(value As ElementVisibility)
                shownState = value
                If bar IsNot Nothing Then bar.CanOverflow = (value = ElementVisibility.Visible)
            End Set
        End Property

        Friend Sub Attach(toolStrip As ToolStrip)
            bar = toolStrip
            Visibility = shownState
        End Sub
    End Class

    Public MustInherit Class RadCommandBarBaseItem
        Inherits RadItem

        Private inStrip As Boolean = True

        Protected Sub New(toolItem As ToolStripItem)
            MyBase.New(toolItem)
        End Sub

        Public Property DisplayName As String
        ''' <summary>
        ''' Stored only, since this stub has no overflow menu, unlike Telerik, which uses it to list
        ''' the item in that menu.
        ''' </summary>
        Public Property VisibleInOverflowMenu As Boolean = True

        Public Property VisibleInStrip As Boolean
            Get
                Return inStrip
            End Get
            Set(value As Boolean)
                inStrip = value
                UpdateShown()
            End Set
        End Property

        Protected Overrides Function IsShown() As Boolean
            Return MyBase.IsShown() AndAlso inStrip
        End Function
    End Class

    ''' <summary>An image-only button on ToolStripButton.</summary>
    Public Class CommandBarButton
        Inherits RadCommandBarBaseItem

        Public Sub New()
            MyBase.New(New ToolStripButton() With {.DisplayStyle = ToolStripItemDisplayStyle.Image})
        End Sub

        ''' <summary>
        ''' These colours are only stored and never drawn, unlike Telerik, which paints the button
        ''' border with them.
        ''' </summary>
        Public Property BorderColor As Color
        Public Property BorderColor2 As Color
        Public Property BorderColor3 As Color
        Public Property BorderColor4 As Color

        ''' <summary>Shows the text beside the image.</summary>
        Public Property DrawText As Boolean
            Get
                Return ToolItem.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            End Get
            Set(value As Boolean)
                ToolItem.DisplayStyle = If(value, ToolStripItemDisplayStyle.ImageAndText, ToolStripItemDisplayStyle.Image)
            End Set
        End Property
    End Class

    ''' <summary>An image-only drop-down button holding menu items.</summary>
    Public Class CommandBarDropDownButton
        Inherits RadCommandBarBaseItem

        Public ReadOnly Property Items As RadItemCollection

        Public Sub New()
            MyBase.New(New ToolStripDropDownButton() With {.DisplayStyle = ToolStripItemDisplayStyle.Image})
            Items = New RadItemCollection(DirectCast(ToolItem, ToolStripDropDownButton).DropDownItems)
        End Sub
    End Class

    Public Class CommandBarSeparator
        Inherits RadCommandBarBaseItem

        Public Sub New()
            MyBase.New(New ToolStripSeparator())
        End Sub
    End Class

End Namespace
