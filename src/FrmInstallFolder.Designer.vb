<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInstallFolder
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInstallFolder))
        Me.lblInstallFolderStatus = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel66 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel65 = New Telerik.WinControls.UI.RadLabel()
        Me.txtInstallFolder = New Telerik.WinControls.UI.RadTextBox()
        Me.btnSetInstallFolder = New Telerik.WinControls.UI.RadButton()
        Me.ofdInstallFolder = New Telerik.WinControls.UI.RadOpenFolderDialog()
        Me.RadGroupBox1 = New Telerik.WinControls.UI.RadGroupBox()
        CType(Me.lblInstallFolderStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInstallFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSetInstallFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox1.SuspendLayout()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblInstallFolderStatus
        '
        Me.lblInstallFolderStatus.AutoSize = False
        Me.lblInstallFolderStatus.Location = New System.Drawing.Point(158, 54)
        Me.lblInstallFolderStatus.Name = "lblInstallFolderStatus"
        Me.lblInstallFolderStatus.Size = New System.Drawing.Size(405, 151)
        Me.lblInstallFolderStatus.TabIndex = 281
        Me.lblInstallFolderStatus.Text = "Install Folder Status: "
        Me.lblInstallFolderStatus.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        '
        'RadLabel66
        '
        Me.RadLabel66.AutoSize = False
        Me.RadLabel66.ForeColor = System.Drawing.Color.SandyBrown
        Me.RadLabel66.Location = New System.Drawing.Point(19, 21)
        Me.RadLabel66.Name = "RadLabel66"
        Me.RadLabel66.Size = New System.Drawing.Size(560, 129)
        Me.RadLabel66.TabIndex = 280
        Me.RadLabel66.Text = resources.GetString("RadLabel66.Text")
        Me.RadLabel66.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        '
        'RadLabel65
        '
        Me.RadLabel65.Location = New System.Drawing.Point(22, 25)
        Me.RadLabel65.Name = "RadLabel65"
        Me.RadLabel65.Size = New System.Drawing.Size(130, 18)
        Me.RadLabel65.TabIndex = 277
        Me.RadLabel65.Text = "Server Installation Folder"
        '
        'txtInstallFolder
        '
        Me.txtInstallFolder.Location = New System.Drawing.Point(158, 24)
        Me.txtInstallFolder.Name = "txtInstallFolder"
        Me.txtInstallFolder.Size = New System.Drawing.Size(405, 24)
        Me.txtInstallFolder.TabIndex = 278
        '
        'btnSetInstallFolder
        '
        Me.btnSetInstallFolder.Image = CType(resources.GetObject("btnSetInstallFolder.Image"), System.Drawing.Image)
        Me.btnSetInstallFolder.Location = New System.Drawing.Point(569, 25)
        Me.btnSetInstallFolder.Name = "btnSetInstallFolder"
        Me.btnSetInstallFolder.Size = New System.Drawing.Size(32, 24)
        Me.btnSetInstallFolder.TabIndex = 279
        '
        'RadGroupBox1
        '
        Me.RadGroupBox1.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox1.Controls.Add(Me.RadLabel66)
        Me.RadGroupBox1.HeaderMargin = New System.Windows.Forms.Padding(1)
        Me.RadGroupBox1.HeaderText = "[ INSTALL FOLDER INFO ]"
        Me.RadGroupBox1.Location = New System.Drawing.Point(22, 211)
        Me.RadGroupBox1.Name = "RadGroupBox1"
        Me.RadGroupBox1.Size = New System.Drawing.Size(599, 155)
        Me.RadGroupBox1.TabIndex = 282
        Me.RadGroupBox1.Text = "[ INSTALL FOLDER INFO ]"
        '
        'FrmInstallFolder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(647, 384)
        Me.Controls.Add(Me.RadGroupBox1)
        Me.Controls.Add(Me.lblInstallFolderStatus)
        Me.Controls.Add(Me.RadLabel65)
        Me.Controls.Add(Me.txtInstallFolder)
        Me.Controls.Add(Me.btnSetInstallFolder)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInstallFolder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Palworld Installation Folder"
        CType(Me.lblInstallFolderStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInstallFolder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSetInstallFolder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox1.ResumeLayout(False)
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblInstallFolderStatus As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel66 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel65 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtInstallFolder As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnSetInstallFolder As Telerik.WinControls.UI.RadButton
    Friend WithEvents ofdInstallFolder As Telerik.WinControls.UI.RadOpenFolderDialog
    Friend WithEvents RadGroupBox1 As Telerik.WinControls.UI.RadGroupBox
End Class
