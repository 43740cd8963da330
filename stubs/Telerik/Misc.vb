' Part of the plain stand-in for Telerik UI for WinForms: enums, message box, theme service,
' tray icon, folder dialog and overlay, built on their Windows Forms counterparts.

Namespace Telerik.WinControls

    Public Enum ElementVisibility
        Visible
        Hidden
        Collapsed
    End Enum

    Public Enum RadMessageIcon
        None
        Info
        Question
        Exclamation
        [Error]
    End Enum

    Public Enum RadDropDownStyle
        DropDown
        DropDownList
    End Enum

    ''' <summary>Layout flags of a control's root element; kept, not applied.</summary>
    Public Class RootRadElement
        Public Property StretchVertically As Boolean
    End Class

    ''' <summary>Shows a standard MessageBox and returns the button pressed.</summary>
    Public NotInheritable Class RadMessageBox
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As RadMessageIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, ToIcon(icon))
        End Function

        Public Shared Function Show(owner As IWin32Window, text As String, caption As String, buttons As MessageBoxButtons, Optional icon As RadMessageIcon = RadMessageIcon.None) As DialogResult
            Return MessageBox.Show(owner, text, caption, buttons, ToIcon(icon))
        End Function

        Private Shared Function ToIcon(icon As RadMessageIcon) As MessageBoxIcon
            Select Case icon
                Case RadMessageIcon.Info : Return MessageBoxIcon.Information
                Case RadMessageIcon.Question : Return MessageBoxIcon.Question
                Case RadMessageIcon.Exclamation : Return MessageBoxIcon.Exclamation
                Case RadMessageIcon.Error : Return MessageBoxIcon.Error
                Case Else : Return MessageBoxIcon.None
            End Select
        End Function
    End Class

    ''' <summary>Themes are not applied: a package is only checked for existence.</summary>
    Public NotInheritable Class ThemeResolutionService
        Public Shared Property ApplicationThemeName As String

        Public Shared Function LoadPackageFile(path As String) As Boolean
            Return IO.File.Exists(path)
        End Function
    End Class

End Namespace

Namespace Telerik.WinControls.Enumerations

    Public Enum ToggleState
        Off = 0
        [On] = 1
        Indeterminate = 2
    End Enum

    Public Enum SortStyle
        None
        Ascending
        Descending
    End Enum

End Namespace

Namespace Telerik.WinControls.UI.Docking

    Public Class DocumentContainer
        Inherits Panel
        Implements ISupportInitialize

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace Telerik.WinControls.UI

    ''' <summary>Tray icon on NotifyIcon.</summary>
    Public Class RadNotifyIcon
        Inherits Component

        Private ReadOnly notify As New NotifyIcon()
        Private menu As RadContextMenu

        Public Event TrayIconMouseDoubleClick As MouseEventHandler

        Public Sub New()
            AddHandler notify.MouseDoubleClick, AddressOf OnNotifyDoubleClick
        End Sub

        Private Sub OnNotifyDoubleClick(sender As Object, e As MouseEventArgs)
            RaiseEvent TrayIconMouseDoubleClick(Me, e)
        End Sub

        Public Property TrayIcon As Icon
            Get
                Return notify.Icon
            End Get
            Set(value As Icon)
                notify.Icon = value
            End Set
        End Property

        Public Property TrayContextMenu As RadContextMenu
            Get
                Return menu
            End Get
            Set(value As RadContextMenu)
                menu = value
                notify.ContextMenuStrip = If(value Is Nothing, Nothing, value.DropDown)
            End Set
        End Property

        Public Property ShowTrayIcon As Boolean
            Get
                Return notify.Visible
            End Get
            Set(value As Boolean)
                notify.Visible = value
            End Set
        End Property

        ''' <summary>
        ''' GuidItem is only stored, and the NotifyIcon does not use it.
        ''' </summary>
        Public Property GuidItem As Guid

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then notify.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>Folder picker on FolderBrowserDialog; FileName is the chosen folder.</summary>
    Public Class RadOpenFolderDialog
        Inherits Component

        Private ReadOnly dialog As New FolderBrowserDialog()

        ''' <summary>
        ''' MultiSelect is stored but ignored, because FolderBrowserDialog picks a single folder, so
        ''' FileName never holds more than one path.
        ''' </summary>
        Public Property MultiSelect As Boolean

        Public Property FileName As String
            Get
                Return dialog.SelectedPath
            End Get
            Set(value As String)
                dialog.SelectedPath = value
            End Set
        End Property

        Public Function ShowDialog() As DialogResult
            Return dialog.ShowDialog()
        End Function

        Public Function ShowDialog(owner As IWin32Window) As DialogResult
            Return dialog.ShowDialog(owner)
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then dialog.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>Covers a form with a busy panel until Close is called.</summary>
    Public NotInheritable Class RadOverlayManager
        Private Shared overlay As Panel

        Public Shared Sub Show(form As Form)
            Close()
            overlay = New Panel With {.Dock = DockStyle.Fill, .BackColor = SystemColors.ControlDark, .Cursor = Cursors.WaitCursor}
            form.Controls.Add(overlay)
            overlay.BringToFront()
        End Sub

        Public Shared Sub Close()
            If overlay Is Nothing Then Return
            overlay.Dispose()
            overlay = Nothing
        End Sub
    End Class

End Namespace
