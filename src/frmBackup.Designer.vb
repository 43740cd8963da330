<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmBackup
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
        Me.chkBackupEnabled = New Telerik.WinControls.UI.RadCheckBox()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.txtBackupOutputPath = New Telerik.WinControls.UI.RadTextBox()
        Me.btnSetBackupOutputPath = New Telerik.WinControls.UI.RadButton()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.spnBackupInterval = New Telerik.WinControls.UI.RadSpinEditor()
        Me.chkBackupDeleteOld = New Telerik.WinControls.UI.RadCheckBox()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.spnBackupKeepAmount = New Telerik.WinControls.UI.RadSpinEditor()
        Me.chkBackupCompression = New Telerik.WinControls.UI.RadCheckBox()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.lblLastBackup = New Telerik.WinControls.UI.RadLabel()
        Me.btnSave = New Telerik.WinControls.UI.RadButton()
        Me.ofdBackup = New Telerik.WinControls.UI.RadOpenFolderDialog()
        CType(Me.chkBackupEnabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBackupOutputPath, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSetBackupOutputPath, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnBackupInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBackupDeleteOld, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnBackupKeepAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBackupCompression, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLastBackup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkBackupEnabled
        '
        Me.chkBackupEnabled.Location = New System.Drawing.Point(140, 15)
        Me.chkBackupEnabled.Name = "chkBackupEnabled"
        Me.chkBackupEnabled.Size = New System.Drawing.Size(180, 18)
        Me.chkBackupEnabled.TabIndex = 0
        Me.chkBackupEnabled.Text = "Enable scheduled backups"
        '
        'RadLabel1
        '
        Me.RadLabel1.Location = New System.Drawing.Point(12, 48)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(79, 18)
        Me.RadLabel1.TabIndex = 1
        Me.RadLabel1.Text = "Backup Folder"
        '
        'txtBackupOutputPath
        '
        Me.txtBackupOutputPath.Location = New System.Drawing.Point(140, 45)
        Me.txtBackupOutputPath.Name = "txtBackupOutputPath"
        Me.txtBackupOutputPath.Size = New System.Drawing.Size(360, 24)
        Me.txtBackupOutputPath.TabIndex = 2
        '
        'btnSetBackupOutputPath
        '
        Me.btnSetBackupOutputPath.Location = New System.Drawing.Point(506, 45)
        Me.btnSetBackupOutputPath.Name = "btnSetBackupOutputPath"
        Me.btnSetBackupOutputPath.Size = New System.Drawing.Size(32, 24)
        Me.btnSetBackupOutputPath.TabIndex = 3
        Me.btnSetBackupOutputPath.Text = "..."
        '
        'RadLabel2
        '
        Me.RadLabel2.Location = New System.Drawing.Point(12, 81)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Size = New System.Drawing.Size(129, 18)
        Me.RadLabel2.TabIndex = 4
        Me.RadLabel2.Text = "Backup Every (Minutes)"
        '
        'spnBackupInterval
        '
        Me.spnBackupInterval.Location = New System.Drawing.Point(140, 78)
        Me.spnBackupInterval.Maximum = New Decimal(New Integer() {10080, 0, 0, 0})
        Me.spnBackupInterval.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnBackupInterval.Name = "spnBackupInterval"
        Me.spnBackupInterval.Size = New System.Drawing.Size(100, 24)
        Me.spnBackupInterval.TabIndex = 5
        '
        'chkBackupDeleteOld
        '
        Me.chkBackupDeleteOld.Location = New System.Drawing.Point(140, 114)
        Me.chkBackupDeleteOld.Name = "chkBackupDeleteOld"
        Me.chkBackupDeleteOld.Size = New System.Drawing.Size(141, 18)
        Me.chkBackupDeleteOld.TabIndex = 6
        Me.chkBackupDeleteOld.Text = "Delete old backups"
        '
        'RadLabel3
        '
        Me.RadLabel3.Location = New System.Drawing.Point(12, 141)
        Me.RadLabel3.Name = "RadLabel3"
        Me.RadLabel3.Size = New System.Drawing.Size(90, 18)
        Me.RadLabel3.TabIndex = 7
        Me.RadLabel3.Text = "Backups to Keep"
        '
        'spnBackupKeepAmount
        '
        Me.spnBackupKeepAmount.Location = New System.Drawing.Point(140, 138)
        Me.spnBackupKeepAmount.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.spnBackupKeepAmount.Name = "spnBackupKeepAmount"
        Me.spnBackupKeepAmount.Size = New System.Drawing.Size(100, 24)
        Me.spnBackupKeepAmount.TabIndex = 8
        '
        'chkBackupCompression
        '
        Me.chkBackupCompression.Location = New System.Drawing.Point(140, 174)
        Me.chkBackupCompression.Name = "chkBackupCompression"
        Me.chkBackupCompression.Size = New System.Drawing.Size(167, 18)
        Me.chkBackupCompression.TabIndex = 9
        Me.chkBackupCompression.Text = "Compress backups (zip)"
        '
        'RadLabel4
        '
        Me.RadLabel4.Location = New System.Drawing.Point(12, 204)
        Me.RadLabel4.Name = "RadLabel4"
        Me.RadLabel4.Size = New System.Drawing.Size(68, 18)
        Me.RadLabel4.TabIndex = 10
        Me.RadLabel4.Text = "Last Backup"
        '
        'lblLastBackup
        '
        Me.lblLastBackup.AutoSize = False
        Me.lblLastBackup.Location = New System.Drawing.Point(140, 204)
        Me.lblLastBackup.Name = "lblLastBackup"
        Me.lblLastBackup.Size = New System.Drawing.Size(300, 18)
        Me.lblLastBackup.TabIndex = 11
        Me.lblLastBackup.Text = "Never"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(140, 234)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(110, 28)
        Me.btnSave.TabIndex = 12
        Me.btnSave.Text = "&Save"
        '
        'frmBackup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(555, 280)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.lblLastBackup)
        Me.Controls.Add(Me.RadLabel4)
        Me.Controls.Add(Me.chkBackupCompression)
        Me.Controls.Add(Me.spnBackupKeepAmount)
        Me.Controls.Add(Me.RadLabel3)
        Me.Controls.Add(Me.chkBackupDeleteOld)
        Me.Controls.Add(Me.spnBackupInterval)
        Me.Controls.Add(Me.RadLabel2)
        Me.Controls.Add(Me.btnSetBackupOutputPath)
        Me.Controls.Add(Me.txtBackupOutputPath)
        Me.Controls.Add(Me.RadLabel1)
        Me.Controls.Add(Me.chkBackupEnabled)
        Me.Name = "frmBackup"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Backup Settings"
        CType(Me.chkBackupEnabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBackupOutputPath, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSetBackupOutputPath, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnBackupInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBackupDeleteOld, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnBackupKeepAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBackupCompression, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLastBackup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkBackupEnabled As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtBackupOutputPath As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnSetBackupOutputPath As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnBackupInterval As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents chkBackupDeleteOld As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnBackupKeepAmount As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents chkBackupCompression As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblLastBackup As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnSave As Telerik.WinControls.UI.RadButton
    Friend WithEvents ofdBackup As Telerik.WinControls.UI.RadOpenFolderDialog
End Class
