<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUnbanPlayer
    Inherits Telerik.WinControls.UI.RadForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUnbanPlayer))
        Me.btnUnbanPlayer = New Telerik.WinControls.UI.RadButton()
        Me.lstBannedPlayers = New Telerik.WinControls.UI.RadListView()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        CType(Me.btnUnbanPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstBannedPlayers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnUnbanPlayer
        '
        Me.btnUnbanPlayer.Location = New System.Drawing.Point(213, 36)
        Me.btnUnbanPlayer.Name = "btnUnbanPlayer"
        Me.btnUnbanPlayer.Size = New System.Drawing.Size(110, 24)
        Me.btnUnbanPlayer.TabIndex = 5
        Me.btnUnbanPlayer.Text = "&Unban Player"
        '
        'lstBannedPlayers
        '
        Me.lstBannedPlayers.AllowColumnReorder = False
        Me.lstBannedPlayers.AllowColumnResize = False
        Me.lstBannedPlayers.AllowEdit = False
        Me.lstBannedPlayers.AllowRemove = False
        Me.lstBannedPlayers.EnableSorting = True
        Me.lstBannedPlayers.GroupItemSize = New System.Drawing.Size(200, 28)
        Me.lstBannedPlayers.ItemSize = New System.Drawing.Size(200, 28)
        Me.lstBannedPlayers.Location = New System.Drawing.Point(22, 36)
        Me.lstBannedPlayers.Name = "lstBannedPlayers"
        Me.lstBannedPlayers.Size = New System.Drawing.Size(185, 326)
        Me.lstBannedPlayers.TabIndex = 4
        '
        'RadLabel1
        '
        Me.RadLabel1.Location = New System.Drawing.Point(22, 12)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(214, 18)
        Me.RadLabel1.TabIndex = 3
        Me.RadLabel1.Text = "Select the SteamId of the player to unban"
        '
        'frmUnbanPlayer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(348, 374)
        Me.Controls.Add(Me.btnUnbanPlayer)
        Me.Controls.Add(Me.lstBannedPlayers)
        Me.Controls.Add(Me.RadLabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUnbanPlayer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Unban Player"
        CType(Me.btnUnbanPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstBannedPlayers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnUnbanPlayer As Telerik.WinControls.UI.RadButton
    Friend WithEvents lstBannedPlayers As Telerik.WinControls.UI.RadListView
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
End Class
