<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmNews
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
        Me.txtNews = New Telerik.WinControls.UI.RadTextBox()
        CType(Me.txtNews, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtNews
        '
        Me.txtNews.AutoSize = False
        Me.txtNews.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNews.Location = New System.Drawing.Point(0, 0)
        Me.txtNews.Multiline = True
        Me.txtNews.Name = "txtNews"
        Me.txtNews.ReadOnly = True
        Me.txtNews.Size = New System.Drawing.Size(640, 420)
        Me.txtNews.TabIndex = 0
        '
        'frmNews
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 420)
        Me.Controls.Add(Me.txtNews)
        Me.Name = "frmNews"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "News"
        CType(Me.txtNews, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtNews As Telerik.WinControls.UI.RadTextBox
End Class
