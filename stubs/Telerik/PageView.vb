' Part of the plain stand-in for Telerik UI for WinForms: the page view is a TabControl and its
' pages are TabPages. Its view element (strip or backstage, by ViewMode) only keeps look settings.

Namespace Telerik.WinControls.UI

    ''' <summary>
    ''' Only Strip and Backstage exist here; Telerik's PageViewMode also has other modes, such as
    ''' Stack, Outlook and ExplorerBar.
    ''' </summary>
    Public Enum PageViewMode
        Strip
        Backstage
    End Enum

    Public Enum StripViewButtons
        None
        All
    End Enum

    Public MustInherit Class RadPageViewElement
    End Class

    Public Class RadPageViewStripElement
        Inherits RadPageViewElement

        Public Property StripButtons As StripViewButtons
    End Class

    Public Class RadPageViewBackstageElement
        Inherits RadPageViewElement

        Public ReadOnly Property ItemContainer As New PageViewItemContainer()
    End Class

    Public Class PageViewItemContainer
        Public ReadOnly Property ItemLayout As New StripViewItemLayout()
    End Class

    Public Class StripViewItemLayout
        Public Property BackColor As Color
    End Class

    Public Class RadPageViewPage
        Inherits TabPage

        Public Property ItemSize As SizeF
    End Class

    Public Class RadPageView
        Inherits TabControl
        Implements ISupportInitialize

        Private mode As PageViewMode = PageViewMode.Strip
        Private element As RadPageViewElement

        Public Property DefaultPage As RadPageViewPage

        ''' <summary>Backstage lets the page tabs wrap onto several rows.</summary>
        Public Property ViewMode As PageViewMode
            Get
                Return mode
            End Get
            Set(value As PageViewMode)
                If value <> mode Then element = Nothing
                mode = value
                Multiline = (value = PageViewMode.Backstage)
            End Set
        End Property

        Public ReadOnly Property ViewElement As RadPageViewElement
            Get
                If element Is Nothing Then
                    element = If(mode = PageViewMode.Backstage, CType(New RadPageViewBackstageElement(), RadPageViewElement), New RadPageViewStripElement())
                End If
                Return element
            End Get
        End Property

        ''' <summary>The view element is the page view's only child.</summary>
        Public Function GetChildAt(index As Integer) As RadPageViewElement
            If index <> 0 Then Throw New ArgumentOutOfRangeException(NameOf(index))
            Return ViewElement
        End Function

        ''' <summary>
        ''' Telerik's Pages is a collection of RadPageViewPage. Here it is the TabControl's own page
        ''' collection, so it also accepts plain TabPages.
        ''' </summary>
        Public ReadOnly Property Pages As TabPageCollection
            Get
                Return TabPages
            End Get
        End Property

        Public Property SelectedPage As RadPageViewPage
            Get
                Return TryCast(SelectedTab, RadPageViewPage)
            End Get
            Set(value As RadPageViewPage)
                SelectedTab = value
            End Set
        End Property

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
