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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.RadLabel102 = New Telerik.WinControls.UI.RadLabel()
        Me.txtSteamCMDPath = New Telerik.WinControls.UI.RadTextBox()
        Me.btnSetSteamCMDPath = New Telerik.WinControls.UI.RadButton()
        Me.btnSteamCMDInstall = New Telerik.WinControls.UI.RadButton()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.txtInstallFolder = New Telerik.WinControls.UI.RadTextBox()
        Me.btnSetInstallFolder = New Telerik.WinControls.UI.RadButton()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.rdoStableVersion = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoExperimentalVersion = New Telerik.WinControls.UI.RadRadioButton()
        Me.btnInstallGameServer = New Telerik.WinControls.UI.RadButton()
        Me.ofdMain = New Telerik.WinControls.UI.RadOpenFolderDialog()
        Me.ttInstall = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.RadLabel102, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSteamCMDPath, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSetSteamCMDPath, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSteamCMDInstall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInstallFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSetInstallFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoStableVersion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoExperimentalVersion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnInstallGameServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RadLabel102
        '
        Me.RadLabel102.Location = New System.Drawing.Point(12, 15)
        Me.RadLabel102.Name = "RadLabel102"
        Me.RadLabel102.Size = New System.Drawing.Size(90, 18)
        Me.RadLabel102.TabIndex = 0
        Me.RadLabel102.Text = "SteamCMD Folder"
        '
        'txtSteamCMDPath
        '
        Me.txtSteamCMDPath.Location = New System.Drawing.Point(140, 14)
        Me.txtSteamCMDPath.Name = "txtSteamCMDPath"
        Me.txtSteamCMDPath.Size = New System.Drawing.Size(360, 24)
        Me.txtSteamCMDPath.TabIndex = 1
        '
        'btnSetSteamCMDPath
        '
        Me.btnSetSteamCMDPath.Location = New System.Drawing.Point(506, 14)
        Me.btnSetSteamCMDPath.Name = "btnSetSteamCMDPath"
        Me.btnSetSteamCMDPath.Size = New System.Drawing.Size(32, 24)
        Me.btnSetSteamCMDPath.TabIndex = 2
        Me.btnSetSteamCMDPath.Text = "..."
        Me.ttInstall.SetToolTip(Me.btnSetSteamCMDPath, "Choose the folder SteamCMD is installed in.")
        '
        'btnSteamCMDInstall
        '
        Me.btnSteamCMDInstall.Location = New System.Drawing.Point(544, 14)
        Me.btnSteamCMDInstall.Name = "btnSteamCMDInstall"
        Me.btnSteamCMDInstall.Size = New System.Drawing.Size(140, 24)
        Me.btnSteamCMDInstall.TabIndex = 3
        Me.btnSteamCMDInstall.Text = "Download SteamCMD"
        Me.ttInstall.SetToolTip(Me.btnSteamCMDInstall, "Download SteamCMD into the SteamCMD folder.")
        '
        'RadLabel1
        '
        Me.RadLabel1.Location = New System.Drawing.Point(12, 50)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(123, 18)
        Me.RadLabel1.TabIndex = 4
        Me.RadLabel1.Text = "Server Install Folder"
        '
        'txtInstallFolder
        '
        Me.txtInstallFolder.Location = New System.Drawing.Point(140, 49)
        Me.txtInstallFolder.Name = "txtInstallFolder"
        Me.txtInstallFolder.Size = New System.Drawing.Size(360, 24)
        Me.txtInstallFolder.TabIndex = 5
        '
        'btnSetInstallFolder
        '
        Me.btnSetInstallFolder.Location = New System.Drawing.Point(506, 49)
        Me.btnSetInstallFolder.Name = "btnSetInstallFolder"
        Me.btnSetInstallFolder.Size = New System.Drawing.Size(32, 24)
        Me.btnSetInstallFolder.TabIndex = 6
        Me.btnSetInstallFolder.Text = "..."
        Me.ttInstall.SetToolTip(Me.btnSetInstallFolder, "Choose the folder the game server is installed in.")
        '
        'RadLabel4
        '
        Me.RadLabel4.Location = New System.Drawing.Point(12, 85)
        Me.RadLabel4.Name = "RadLabel4"
        Me.RadLabel4.Size = New System.Drawing.Size(85, 18)
        Me.RadLabel4.TabIndex = 7
        Me.RadLabel4.Text = "Server Version"
        '
        'rdoStableVersion
        '
        Me.rdoStableVersion.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rdoStableVersion.Location = New System.Drawing.Point(140, 85)
        Me.rdoStableVersion.Name = "rdoStableVersion"
        Me.rdoStableVersion.Size = New System.Drawing.Size(63, 18)
        Me.rdoStableVersion.TabIndex = 8
        Me.rdoStableVersion.Text = "Stable"
        '
        'rdoExperimentalVersion
        '
        Me.rdoExperimentalVersion.Location = New System.Drawing.Point(240, 85)
        Me.rdoExperimentalVersion.Name = "rdoExperimentalVersion"
        Me.rdoExperimentalVersion.Size = New System.Drawing.Size(102, 18)
        Me.rdoExperimentalVersion.TabIndex = 9
        Me.rdoExperimentalVersion.Text = "Experimental"
        '
        'btnInstallGameServer
        '
        Me.btnInstallGameServer.Location = New System.Drawing.Point(140, 118)
        Me.btnInstallGameServer.Name = "btnInstallGameServer"
        Me.btnInstallGameServer.Size = New System.Drawing.Size(200, 30)
        Me.btnInstallGameServer.TabIndex = 10
        Me.btnInstallGameServer.Text = "Install / Update Server"
        Me.ttInstall.SetToolTip(Me.btnInstallGameServer, "Install or update the game server with SteamCMD.")
        '
        'frmInstall
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 165)
        Me.Controls.Add(Me.btnInstallGameServer)
        Me.Controls.Add(Me.rdoExperimentalVersion)
        Me.Controls.Add(Me.rdoStableVersion)
        Me.Controls.Add(Me.RadLabel4)
        Me.Controls.Add(Me.btnSetInstallFolder)
        Me.Controls.Add(Me.txtInstallFolder)
        Me.Controls.Add(Me.RadLabel1)
        Me.Controls.Add(Me.btnSteamCMDInstall)
        Me.Controls.Add(Me.btnSetSteamCMDPath)
        Me.Controls.Add(Me.txtSteamCMDPath)
        Me.Controls.Add(Me.RadLabel102)
        Me.Name = "frmInstall"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Install / Update"
        CType(Me.RadLabel102, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSteamCMDPath, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSetSteamCMDPath, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSteamCMDInstall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInstallFolder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSetInstallFolder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoStableVersion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoExperimentalVersion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnInstallGameServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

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
