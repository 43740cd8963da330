<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScheduler
    Inherits Telerik.WinControls.UI.RadForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SchedulerDailyPrintStyle1 As Telerik.WinControls.UI.SchedulerDailyPrintStyle = New Telerik.WinControls.UI.SchedulerDailyPrintStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmScheduler))
        Me.calScheduledEvents = New Telerik.WinControls.UI.RadScheduler()
        Me.schNavEvents = New Telerik.WinControls.UI.RadSchedulerNavigator()
        CType(Me.calScheduledEvents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.schNavEvents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'calScheduledEvents
        '
        Me.calScheduledEvents.Location = New System.Drawing.Point(12, 106)
        Me.calScheduledEvents.Name = "calScheduledEvents"
        Me.calScheduledEvents.PrintStyle = SchedulerDailyPrintStyle1
        Me.calScheduledEvents.Size = New System.Drawing.Size(1020, 652)
        Me.calScheduledEvents.TabIndex = 0
        '
        'schNavEvents
        '
        Me.schNavEvents.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.schNavEvents.AssociatedScheduler = Me.calScheduledEvents
        Me.schNavEvents.DateFormat = "yyyy/MM/dd"
        Me.schNavEvents.Location = New System.Drawing.Point(12, 12)
        Me.schNavEvents.Name = "schNavEvents"
        Me.schNavEvents.NavigationStepType = Telerik.WinControls.UI.NavigationStepTypes.Month
        Me.schNavEvents.RootElement.StretchVertically = False
        Me.schNavEvents.Size = New System.Drawing.Size(1020, 78)
        Me.schNavEvents.TabIndex = 2
        '
        'frmScheduler
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1044, 805)
        Me.Controls.Add(Me.schNavEvents)
        Me.Controls.Add(Me.calScheduledEvents)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmScheduler"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Scheduled Events"
        CType(Me.calScheduledEvents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.schNavEvents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents calScheduledEvents As Telerik.WinControls.UI.RadScheduler
    Friend WithEvents schNavEvents As Telerik.WinControls.UI.RadSchedulerNavigator
End Class
