<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDebug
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDebug))
        Me.btnGatherInfo = New Telerik.WinControls.UI.RadButton()
        Me.txtContent = New Telerik.WinControls.UI.RadTextBox()
        Me.btnCopyToClipboard = New Telerik.WinControls.UI.RadButton()
        Me.ttDebug = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.btnGatherInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCopyToClipboard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnGatherInfo
        '
        Me.btnGatherInfo.Location = New System.Drawing.Point(30, 24)
        Me.btnGatherInfo.Name = "btnGatherInfo"
        Me.btnGatherInfo.Size = New System.Drawing.Size(110, 24)
        Me.btnGatherInfo.TabIndex = 0
        Me.btnGatherInfo.Text = "Gather Info"
        '
        'txtContent
        '
        Me.txtContent.Location = New System.Drawing.Point(30, 54)
        Me.txtContent.Multiline = True
        Me.txtContent.Name = "txtContent"
        Me.txtContent.RootElement.StretchVertically = True
        Me.txtContent.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtContent.Size = New System.Drawing.Size(447, 216)
        Me.txtContent.TabIndex = 1
        '
        'btnCopyToClipboard
        '
        Me.btnCopyToClipboard.Image = CType(resources.GetObject("btnCopyToClipboard.Image"), System.Drawing.Image)
        Me.btnCopyToClipboard.Location = New System.Drawing.Point(446, 15)
        Me.btnCopyToClipboard.Name = "btnCopyToClipboard"
        Me.btnCopyToClipboard.Size = New System.Drawing.Size(31, 33)
        Me.btnCopyToClipboard.TabIndex = 2
        Me.ttDebug.SetToolTip(Me.btnCopyToClipboard, "Copy content to clipboard")
        '
        'FrmDebug
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(505, 308)
        Me.Controls.Add(Me.btnCopyToClipboard)
        Me.Controls.Add(Me.txtContent)
        Me.Controls.Add(Me.btnGatherInfo)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmDebug"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PALA Debug"
        CType(Me.btnGatherInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCopyToClipboard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnGatherInfo As Telerik.WinControls.UI.RadButton
    Friend WithEvents txtContent As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnCopyToClipboard As Telerik.WinControls.UI.RadButton
    Friend WithEvents ttDebug As ToolTip

End Class
