<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmShutdown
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmShutdown))
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.txtShutdownReason = New Telerik.WinControls.UI.RadTextBox()
        Me.spnShutdownTimer = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.btnShutdown = New Telerik.WinControls.UI.RadButton()
        Me.btnCancel = New Telerik.WinControls.UI.RadButton()
        Me.chkFinal10Seconds = New Telerik.WinControls.UI.RadCheckBox()
        Me.btnClearShutdownMessage = New Telerik.WinControls.UI.RadButton()
        Me.ttShutdown = New System.Windows.Forms.ToolTip(Me.components)
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.txtShutdownAbortMessage = New Telerik.WinControls.UI.RadTextBox()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShutdownReason, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnShutdownTimer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnShutdown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFinal10Seconds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClearShutdownMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShutdownAbortMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RadLabel1
        '
        Me.RadLabel1.Location = New System.Drawing.Point(14, 15)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(114, 18)
        Me.RadLabel1.TabIndex = 0
        Me.RadLabel1.Text = "Seconds to shutdown"
        Me.ttShutdown.SetToolTip(Me.RadLabel1, "How many seconds until the shutdown happens?")
        '
        'txtShutdownReason
        '
        Me.txtShutdownReason.Location = New System.Drawing.Point(144, 47)
        Me.txtShutdownReason.Name = "txtShutdownReason"
        Me.txtShutdownReason.Size = New System.Drawing.Size(366, 24)
        Me.txtShutdownReason.TabIndex = 1
        '
        'spnShutdownTimer
        '
        Me.spnShutdownTimer.Location = New System.Drawing.Point(144, 12)
        Me.spnShutdownTimer.Maximum = New Decimal(New Integer() {720, 0, 0, 0})
        Me.spnShutdownTimer.Name = "spnShutdownTimer"
        Me.spnShutdownTimer.NullableValue = New Decimal(New Integer() {60, 0, 0, 0})
        Me.spnShutdownTimer.Size = New System.Drawing.Size(65, 24)
        Me.spnShutdownTimer.TabIndex = 2
        Me.spnShutdownTimer.TextAlignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.spnShutdownTimer.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'RadLabel2
        '
        Me.RadLabel2.Location = New System.Drawing.Point(24, 48)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Size = New System.Drawing.Size(104, 18)
        Me.RadLabel2.TabIndex = 3
        Me.RadLabel2.Text = "Shutdown Message"
        Me.ttShutdown.SetToolTip(Me.RadLabel2, "The message to display every time the shutdown counter hits a display time (10 mi" &
        "nutes, 5 minutes, 1 minute and 10- seconds)")
        '
        'btnShutdown
        '
        Me.btnShutdown.Location = New System.Drawing.Point(144, 129)
        Me.btnShutdown.Name = "btnShutdown"
        Me.btnShutdown.Size = New System.Drawing.Size(110, 24)
        Me.btnShutdown.TabIndex = 4
        Me.btnShutdown.Text = "&Shutdown"
        Me.ttShutdown.SetToolTip(Me.btnShutdown, "Begin the Shutdown")
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(299, 129)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(110, 24)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "&Cancel Shutdown"
        Me.ttShutdown.SetToolTip(Me.btnCancel, "If a shutdown count is in progress, clicking this will abort the shutdown.  Other" &
        "wise, just closes this window.")
        '
        'chkFinal10Seconds
        '
        Me.chkFinal10Seconds.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFinal10Seconds.Location = New System.Drawing.Point(361, 14)
        Me.chkFinal10Seconds.Name = "chkFinal10Seconds"
        Me.chkFinal10Seconds.Size = New System.Drawing.Size(184, 18)
        Me.chkFinal10Seconds.TabIndex = 6
        Me.chkFinal10Seconds.Text = "Display Final 10 Second Counter"
        Me.ttShutdown.SetToolTip(Me.chkFinal10Seconds, "Display the shutdown message and time left, every second for the last 10 seconds " &
        "before shutdown")
        '
        'btnClearShutdownMessage
        '
        Me.btnClearShutdownMessage.Image = CType(resources.GetObject("btnClearShutdownMessage.Image"), System.Drawing.Image)
        Me.btnClearShutdownMessage.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnClearShutdownMessage.Location = New System.Drawing.Point(516, 48)
        Me.btnClearShutdownMessage.Name = "btnClearShutdownMessage"
        Me.btnClearShutdownMessage.Size = New System.Drawing.Size(30, 24)
        Me.btnClearShutdownMessage.TabIndex = 7
        Me.ttShutdown.SetToolTip(Me.btnClearShutdownMessage, "Clear the shutdown message text.")
        '
        'RadLabel3
        '
        Me.RadLabel3.Location = New System.Drawing.Point(215, 15)
        Me.RadLabel3.Name = "RadLabel3"
        Me.RadLabel3.Size = New System.Drawing.Size(114, 18)
        Me.RadLabel3.TabIndex = 8
        Me.RadLabel3.Text = "0 = Instant Shutdown"
        Me.ttShutdown.SetToolTip(Me.RadLabel3, "How many seconds until the shutdown happens?")
        '
        'RadLabel4
        '
        Me.RadLabel4.Location = New System.Drawing.Point(46, 78)
        Me.RadLabel4.Name = "RadLabel4"
        Me.RadLabel4.Size = New System.Drawing.Size(82, 18)
        Me.RadLabel4.TabIndex = 10
        Me.RadLabel4.Text = "Abort Message"
        Me.ttShutdown.SetToolTip(Me.RadLabel4, "The message to display every time the shutdown counter hits a display time (10 mi" &
        "nutes, 5 minutes, 1 minute and 10- seconds)")
        '
        'txtShutdownAbortMessage
        '
        Me.txtShutdownAbortMessage.Location = New System.Drawing.Point(144, 77)
        Me.txtShutdownAbortMessage.Name = "txtShutdownAbortMessage"
        Me.txtShutdownAbortMessage.Size = New System.Drawing.Size(366, 24)
        Me.txtShutdownAbortMessage.TabIndex = 9
        '
        'FrmShutdown
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(557, 165)
        Me.Controls.Add(Me.RadLabel4)
        Me.Controls.Add(Me.txtShutdownAbortMessage)
        Me.Controls.Add(Me.RadLabel3)
        Me.Controls.Add(Me.btnClearShutdownMessage)
        Me.Controls.Add(Me.chkFinal10Seconds)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnShutdown)
        Me.Controls.Add(Me.RadLabel2)
        Me.Controls.Add(Me.spnShutdownTimer)
        Me.Controls.Add(Me.txtShutdownReason)
        Me.Controls.Add(Me.RadLabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmShutdown"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Shutdown Server"
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShutdownReason, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnShutdownTimer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnShutdown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFinal10Seconds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClearShutdownMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShutdownAbortMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtShutdownReason As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents spnShutdownTimer As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnShutdown As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents chkFinal10Seconds As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents ttShutdown As System.Windows.Forms.ToolTip
    Friend WithEvents btnClearShutdownMessage As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtShutdownAbortMessage As Telerik.WinControls.UI.RadTextBox
End Class
