<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmInstall
    Inherits Telerik.WinControls.UI.RadForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadPanel1 As Telerik.WinControls.UI.RadPanel
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnInstallGameServer As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtInstallFolder As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnSetInstallFolder As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel101 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadPanel17 As Telerik.WinControls.UI.RadPanel
    Friend WithEvents txtSteamCMDPath As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel102 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel66 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnSetSteamCMDPath As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSteamCMDInstall As Telerik.WinControls.UI.RadButton
    Friend WithEvents ofdMain As Telerik.WinControls.UI.RadOpenFolderDialog
    Friend WithEvents rdoExperimentalVersion As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoStableVersion As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ttInstall As ToolTip
End Class
