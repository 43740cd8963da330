<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmRemoteLogViewer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRemoteLogViewer))
        Me.lstLogFiles = New Telerik.WinControls.UI.RadListControl()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.rdoInternalViewer = New Telerik.WinControls.UI.RadRadioButton()
        Me.rdoSystemDefaultViewer = New Telerik.WinControls.UI.RadRadioButton()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.txtLogContent = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.btnFontSmaller = New Telerik.WinControls.UI.RadButton()
        Me.btnFontLarger = New Telerik.WinControls.UI.RadButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.lstLogFiles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoInternalViewer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoSystemDefaultViewer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLogContent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnFontSmaller, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnFontLarger, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstLogFiles
        '
        Me.lstLogFiles.ItemHeight = 24
        Me.lstLogFiles.Location = New System.Drawing.Point(23, 36)
        Me.lstLogFiles.Name = "lstLogFiles"
        Me.lstLogFiles.Size = New System.Drawing.Size(216, 569)
        Me.lstLogFiles.TabIndex = 0
        '
        'RadLabel1
        '
        Me.RadLabel1.AutoSize = False
        Me.RadLabel1.Location = New System.Drawing.Point(26, 12)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(213, 18)
        Me.RadLabel1.TabIndex = 1
        Me.RadLabel1.Text = "Log Files"
        Me.RadLabel1.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rdoInternalViewer
        '
        Me.rdoInternalViewer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rdoInternalViewer.Location = New System.Drawing.Point(84, 644)
        Me.rdoInternalViewer.Name = "rdoInternalViewer"
        Me.rdoInternalViewer.Size = New System.Drawing.Size(96, 18)
        Me.rdoInternalViewer.TabIndex = 2
        Me.rdoInternalViewer.Text = "Internal Viewer"
        Me.rdoInternalViewer.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On
        '
        'rdoSystemDefaultViewer
        '
        Me.rdoSystemDefaultViewer.Location = New System.Drawing.Point(84, 669)
        Me.rdoSystemDefaultViewer.Name = "rdoSystemDefaultViewer"
        Me.rdoSystemDefaultViewer.Size = New System.Drawing.Size(94, 18)
        Me.rdoSystemDefaultViewer.TabIndex = 3
        Me.rdoSystemDefaultViewer.TabStop = False
        Me.rdoSystemDefaultViewer.Text = "Default Viewer"
        '
        'RadLabel2
        '
        Me.RadLabel2.Location = New System.Drawing.Point(43, 620)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Size = New System.Drawing.Size(100, 18)
        Me.RadLabel2.TabIndex = 4
        Me.RadLabel2.Text = "Display Logs Using"
        '
        'txtLogContent
        '
        Me.txtLogContent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtLogContent.AutoSize = False
        Me.txtLogContent.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLogContent.Location = New System.Drawing.Point(282, 36)
        Me.txtLogContent.Multiline = True
        Me.txtLogContent.Name = "txtLogContent"
        Me.txtLogContent.ReadOnly = True
        Me.txtLogContent.Size = New System.Drawing.Size(744, 666)
        Me.txtLogContent.TabIndex = 1
        '
        'RadLabel3
        '
        Me.RadLabel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadLabel3.AutoSize = False
        Me.RadLabel3.Location = New System.Drawing.Point(282, 12)
        Me.RadLabel3.Name = "RadLabel3"
        Me.RadLabel3.Size = New System.Drawing.Size(744, 18)
        Me.RadLabel3.TabIndex = 6
        Me.RadLabel3.Text = "Log Content"
        Me.RadLabel3.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnFontSmaller
        '
        Me.btnFontSmaller.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFontSmaller.Image = CType(resources.GetObject("btnFontSmaller.Image"), System.Drawing.Image)
        Me.btnFontSmaller.Location = New System.Drawing.Point(966, 6)
        Me.btnFontSmaller.Name = "btnFontSmaller"
        Me.btnFontSmaller.Size = New System.Drawing.Size(25, 24)
        Me.btnFontSmaller.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.btnFontSmaller, "Decrease font size")
        '
        'btnFontLarger
        '
        Me.btnFontLarger.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFontLarger.Image = CType(resources.GetObject("btnFontLarger.Image"), System.Drawing.Image)
        Me.btnFontLarger.Location = New System.Drawing.Point(997, 6)
        Me.btnFontLarger.Name = "btnFontLarger"
        Me.btnFontLarger.Size = New System.Drawing.Size(25, 24)
        Me.btnFontLarger.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.btnFontLarger, "Increase font size")
        '
        'frmRemoteLogViewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1051, 727)
        Me.Controls.Add(Me.btnFontLarger)
        Me.Controls.Add(Me.btnFontSmaller)
        Me.Controls.Add(Me.RadLabel3)
        Me.Controls.Add(Me.txtLogContent)
        Me.Controls.Add(Me.RadLabel2)
        Me.Controls.Add(Me.rdoSystemDefaultViewer)
        Me.Controls.Add(Me.rdoInternalViewer)
        Me.Controls.Add(Me.RadLabel1)
        Me.Controls.Add(Me.lstLogFiles)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmRemoteLogViewer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Log Viewer"
        CType(Me.lstLogFiles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoInternalViewer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoSystemDefaultViewer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLogContent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnFontSmaller, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnFontLarger, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lstLogFiles As Telerik.WinControls.UI.RadListControl
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents rdoInternalViewer As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoSystemDefaultViewer As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtLogContent As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnFontSmaller As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnFontLarger As Telerik.WinControls.UI.RadButton
    Friend WithEvents ToolTip1 As ToolTip
End Class
