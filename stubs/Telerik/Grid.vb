' Part of the plain stand-in for Telerik UI for WinForms: the grid is a full-row-select
' DataGridView; its MasterTemplate maps the template settings onto the grid, and its columns are
' DataGridView columns with text or check box cells.

Namespace Telerik.WinControls.UI

    Public Enum GridViewAutoSizeColumnsMode
        None
        Fill
    End Enum

    Public Class TableViewDefinition
    End Class

    Public Class ContextMenuOpeningEventArgs
        Inherits CancelEventArgs
    End Class

    Public Class RadGridView
        Inherits DataGridView

        Public ReadOnly Property MasterTemplate As GridViewTemplate
        ''' <summary>
        ''' AutoScroll, ShowGroupPanel, ShowGroupPanelScrollbars and TitleText are only stored in
        ''' this stub, and none of them changes what the DataGridView draws.
        ''' </summary>
        Public Property AutoScroll As Boolean
        Public Property ShowGroupPanel As Boolean
        Public Property ShowGroupPanelScrollbars As Boolean
        Public Property TitleText As String

        ''' <summary>Raised on right-click, before the control's context menu opens.</summary>
        Public Event ContextMenuOpening As EventHandler(Of ContextMenuOpeningEventArgs)

        Public Sub New()
            MasterTemplate = New GridViewTemplate(Me)
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            MultiSelect = False
        End Sub

        Public ReadOnly Property CurrentColumn As DataGridViewColumn
            Get
                Return If(CurrentCell Is Nothing, Nothing, CurrentCell.OwningColumn)
            End Get
        End Property

        ''' <summary>A right-click makes the row under the mouse current, then raises ContextMenuOpening.</summary>
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If e.Button = MouseButtons.Right Then
                Dim hit = HitTest(e.X, e.Y)
                If hit.RowIndex >= 0 AndAlso hit.ColumnIndex >= 0 Then CurrentCell = Rows(hit.RowIndex).Cells(hit.ColumnIndex)
                ' Handlers get a fresh args object whose Cancel is never read, so cancelling does
                ' not stop the control's ContextMenuStrip from opening. In Telerik, setting Cancel
                ' suppresses the menu.
                RaiseEvent ContextMenuOpening(Me, New ContextMenuOpeningEventArgs())
            End If
            MyBase.OnMouseDown(e)
        End Sub
    End Class

    Public Class GridViewTemplate
        Implements ISupportInitialize

        Private ReadOnly grid As RadGridView

        Friend Sub New(grid As RadGridView)
            Me.grid = grid
        End Sub

        ''' <summary>
        ''' These six settings are only stored. Unlike in Telerik, they produce no column chooser,
        ''' grouping, alternating row color, filtering row or view definition.
        ''' </summary>
        Public Property AllowColumnChooser As Boolean
        Public Property AllowDragToGroup As Boolean
        Public Property EnableAlternatingRowColor As Boolean
        Public Property EnableGrouping As Boolean
        Public Property ShowFilteringRow As Boolean
        Public Property ViewDefinition As TableViewDefinition

        Public ReadOnly Property Columns As DataGridViewColumnCollection
            Get
                Return grid.Columns
            End Get
        End Property

        Public Property AllowAddNewRow As Boolean
            Get
                Return grid.AllowUserToAddRows
            End Get
            Set(value As Boolean)
                grid.AllowUserToAddRows = value
            End Set
        End Property

        Public Property AllowDeleteRow As Boolean
            Get
                Return grid.AllowUserToDeleteRows
            End Get
            Set(value As Boolean)
                grid.AllowUserToDeleteRows = value
            End Set
        End Property

        Public Property AllowColumnReorder As Boolean
            Get
                Return grid.AllowUserToOrderColumns
            End Get
            Set(value As Boolean)
                grid.AllowUserToOrderColumns = value
            End Set
        End Property

        Public Property AllowEditRow As Boolean
            Get
                Return Not grid.ReadOnly
            End Get
            Set(value As Boolean)
                grid.ReadOnly = Not value
            End Set
        End Property

        Public Property AllowRowResize As Boolean
            Get
                Return grid.AllowUserToResizeRows
            End Get
            Set(value As Boolean)
                grid.AllowUserToResizeRows = value
            End Set
        End Property

        Public Property AutoSizeColumnsMode As GridViewAutoSizeColumnsMode
            Get
                Return If(grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, GridViewAutoSizeColumnsMode.Fill, GridViewAutoSizeColumnsMode.None)
            End Get
            Set(value As GridViewAutoSizeColumnsMode)
                grid.AutoSizeColumnsMode = If(value = GridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            End Set
        End Property

        Public Property ShowRowHeaderColumn As Boolean
            Get
                Return grid.RowHeadersVisible
            End Get
            Set(value As Boolean)
                grid.RowHeadersVisible = value
            End Set
        End Property

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public MustInherit Class GridViewDataColumn
        Inherits DataGridViewColumn

        Protected Sub New(cellTemplate As DataGridViewCell)
            MyBase.New(cellTemplate)
        End Sub

        ''' <summary>
        ''' MaxWidth and VisibleInColumnChooser are stored without effect, because
        ''' DataGridViewColumn caps no width here and there is no column chooser.
        ''' </summary>
        Public Property MaxWidth As Integer
        Public Property VisibleInColumnChooser As Boolean = True

        Public Property IsVisible As Boolean
            Get
                Return Visible
            End Get
            Set(value As Boolean)
                Visible = value
            End Set
        End Property

        Public Property MinWidth As Integer
            Get
                Return MinimumWidth
            End Get
            Set(value As Integer)
                MinimumWidth = value
            End Set
        End Property

        Public Property DataType As Type
            Get
                Return ValueType
            End Get
            Set(value As Type)
                ValueType = value
            End Set
        End Property

        ''' <summary>ContentAlignment and DataGridViewContentAlignment share their values.</summary>
        Public Property TextAlignment As ContentAlignment
            Get
                Return CType(CInt(DefaultCellStyle.Alignment), ContentAlignment)
            End Get
            Set(value As ContentAlignment)
                DefaultCellStyle.Alignment = CType(CInt(value), DataGridViewContentAlignment)
            End Set
        End Property
    End Class

    Public Class GridViewTextBoxColumn
        Inherits GridViewDataColumn

        Public Sub New()
            MyBase.New(New DataGridViewTextBoxCell())
            SortMode = DataGridViewColumnSortMode.Automatic
        End Sub
    End Class

    Public Class GridViewCheckBoxColumn
        Inherits GridViewDataColumn

        Public Sub New()
            MyBase.New(New DataGridViewCheckBoxCell())
        End Sub
    End Class

End Namespace
