<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNetworkInformation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNetworkInformation))
        Me.txtHostName = New Telerik.WinControls.UI.RadTextBox()
        Me.txtLocalIP = New Telerik.WinControls.UI.RadTextBox()
        Me.txtExternalIP = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel6 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        CType(Me.txtHostName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLocalIP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExternalIP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtHostName
        '
        Me.txtHostName.Location = New System.Drawing.Point(133, 77)
        Me.txtHostName.Name = "txtHostName"
        Me.txtHostName.ReadOnly = True
        Me.txtHostName.Size = New System.Drawing.Size(170, 24)
        Me.txtHostName.TabIndex = 14
        Me.txtHostName.Text = "NA"
        '
        'txtLocalIP
        '
        Me.txtLocalIP.Location = New System.Drawing.Point(133, 51)
        Me.txtLocalIP.Name = "txtLocalIP"
        Me.txtLocalIP.ReadOnly = True
        Me.txtLocalIP.Size = New System.Drawing.Size(100, 24)
        Me.txtLocalIP.TabIndex = 13
        Me.txtLocalIP.Text = "0.0.0.0"
        '
        'txtExternalIP
        '
        Me.txtExternalIP.Location = New System.Drawing.Point(133, 24)
        Me.txtExternalIP.Name = "txtExternalIP"
        Me.txtExternalIP.ReadOnly = True
        Me.txtExternalIP.Size = New System.Drawing.Size(100, 24)
        Me.txtExternalIP.TabIndex = 12
        Me.txtExternalIP.Text = "0.0.0.0"
        '
        'RadLabel6
        '
        Me.RadLabel6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadLabel6.Location = New System.Drawing.Point(41, 77)
        Me.RadLabel6.Name = "RadLabel6"
        Me.RadLabel6.Size = New System.Drawing.Size(86, 18)
        Me.RadLabel6.TabIndex = 11
        Me.RadLabel6.Text = "Local Hostname"
        '
        'RadLabel4
        '
        Me.RadLabel4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadLabel4.Location = New System.Drawing.Point(39, 52)
        Me.RadLabel4.Name = "RadLabel4"
        Me.RadLabel4.Size = New System.Drawing.Size(88, 18)
        Me.RadLabel4.TabIndex = 10
        Me.RadLabel4.Text = "Local IP Address"
        '
        'RadLabel1
        '
        Me.RadLabel1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadLabel1.Location = New System.Drawing.Point(26, 26)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(101, 18)
        Me.RadLabel1.TabIndex = 9
        Me.RadLabel1.Text = "External IP Address"
        '
        'FrmNetworkInformation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(323, 131)
        Me.Controls.Add(Me.txtHostName)
        Me.Controls.Add(Me.txtLocalIP)
        Me.Controls.Add(Me.txtExternalIP)
        Me.Controls.Add(Me.RadLabel6)
        Me.Controls.Add(Me.RadLabel4)
        Me.Controls.Add(Me.RadLabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmNetworkInformation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Network Information"
        CType(Me.txtHostName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLocalIP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExternalIP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtHostName As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtLocalIP As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtExternalIP As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
End Class
