Partial Class frmMain
    Inherits Telerik.WinControls.UI.RadForm

    Friend WithEvents niMain As Telerik.WinControls.UI.RadNotifyIcon
    Friend WithEvents ctxPALATray As Telerik.WinControls.UI.RadContextMenu
    Friend WithEvents mnuShowPALA As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuPlayerListCopy As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents RadMenuSeparatorItem3 As Telerik.WinControls.UI.RadMenuSeparatorItem
    Friend WithEvents mnuPlayerListDeletePALARecord As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents RadMenuSeparatorItem4 As Telerik.WinControls.UI.RadMenuSeparatorItem
    Friend WithEvents mnuPlayersTeleportToPlayer As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuPlayersTeleportPlayerToYou As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuPlayerFileOptions As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuPlayerFileOptionsCopyFile As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuPlayerFileOptionsCopyPlayerFileName As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuPlayerFileOptionsCopyPlayerFilePathToClipboard As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuPlayerFileOptionsBrowseToPlayerFileLocation As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents ssMain As Telerik.WinControls.UI.RadStatusStrip
    Friend WithEvents RadLabelElement1 As Telerik.WinControls.UI.RadLabelElement
    Friend WithEvents CommandBarSeparator1 As Telerik.WinControls.UI.CommandBarSeparator
    Friend WithEvents RadLabelElement2 As Telerik.WinControls.UI.RadLabelElement
    Friend WithEvents CommandBarSeparator5 As Telerik.WinControls.UI.CommandBarSeparator
    Friend WithEvents lblSBTelnet As Telerik.WinControls.UI.RadLabelElement
    Friend WithEvents RadLabelElement3 As Telerik.WinControls.UI.RadLabelElement
    Friend WithEvents pvMain As Telerik.WinControls.UI.RadPageView
    Friend WithEvents pvpPlayerList As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents pvpPALALogs As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents txtPALALogs As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents mnuMainAdmin As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuMainAdminLoginText As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents gbServerInfo As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents txtServerMessage As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents cbarDiscord As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents cbarMainScheduledEvents As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents tmrScheduledEvents As System.Windows.Forms.Timer
End Class
