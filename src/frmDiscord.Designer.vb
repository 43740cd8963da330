<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDiscord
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
        components = New System.ComponentModel.Container()
        Dim RadListDataItem1 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem2 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem3 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem4 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem5 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem6 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem7 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem8 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem9 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem10 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem11 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem12 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem13 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem14 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem15 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDiscord))
        Me.lstWebHooks = New Telerik.WinControls.UI.RadListControl()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.txtHookName = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.txtHookURL = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.txtHookContent = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel5 = New Telerik.WinControls.UI.RadLabel()
        Me.cmbHookEventType = New Telerik.WinControls.UI.RadDropDownList()
        Me.chkHookEnabled = New Telerik.WinControls.UI.RadCheckBox()
        Me.RadLabel6 = New Telerik.WinControls.UI.RadLabel()
        Me.btnSaveHook = New Telerik.WinControls.UI.RadButton()
        Me.btnCancelHook = New Telerik.WinControls.UI.RadButton()
        Me.btnAddHook = New Telerik.WinControls.UI.RadButton()
        Me.btnDeleteHook = New Telerik.WinControls.UI.RadButton()
        Me.txtDefaultHook = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel7 = New Telerik.WinControls.UI.RadLabel()
        Me.chkIsEmbed = New Telerik.WinControls.UI.RadCheckBox()
        Me.RadLabel8 = New Telerik.WinControls.UI.RadLabel()
        Me.RadSeparator1 = New Telerik.WinControls.UI.RadSeparator()
        Me.lblEmbedBuilder = New Telerik.WinControls.UI.RadLabel()
        Me.ttDiscord = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblHowToCreateWebHooks = New Telerik.WinControls.UI.RadLabel()
        CType(Me.lstWebHooks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHookName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHookURL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHookContent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbHookEventType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHookEnabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSaveHook, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCancelHook, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAddHook, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDeleteHook, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDefaultHook, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIsEmbed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEmbedBuilder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHowToCreateWebHooks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstWebHooks
        '
        Me.lstWebHooks.ItemHeight = 24
        Me.lstWebHooks.Location = New System.Drawing.Point(12, 33)
        Me.lstWebHooks.Name = "lstWebHooks"
        Me.lstWebHooks.Size = New System.Drawing.Size(289, 768)
        Me.lstWebHooks.SortStyle = Telerik.WinControls.Enumerations.SortStyle.None
        Me.lstWebHooks.TabIndex = 0
        '
        'RadLabel1
        '
        Me.RadLabel1.Location = New System.Drawing.Point(343, 123)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(36, 18)
        Me.RadLabel1.TabIndex = 1
        Me.RadLabel1.Text = "Name"
        Me.ttDiscord.SetToolTip(Me.RadLabel1, "The name of this event.  This is only used so you can find your events easier, na" &
        "me it whatever you want.")
        '
        'txtHookName
        '
        Me.txtHookName.Location = New System.Drawing.Point(385, 122)
        Me.txtHookName.Name = "txtHookName"
        Me.txtHookName.Size = New System.Drawing.Size(260, 24)
        Me.txtHookName.TabIndex = 2
        '
        'RadLabel2
        '
        Me.RadLabel2.Location = New System.Drawing.Point(318, 152)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Size = New System.Drawing.Size(61, 18)
        Me.RadLabel2.TabIndex = 3
        Me.RadLabel2.Text = "Event Type"
        Me.ttDiscord.SetToolTip(Me.RadLabel2, "This determines when this event willl be called.")
        '
        'RadLabel3
        '
        Me.RadLabel3.Location = New System.Drawing.Point(333, 98)
        Me.RadLabel3.Name = "RadLabel3"
        Me.RadLabel3.Size = New System.Drawing.Size(46, 18)
        Me.RadLabel3.TabIndex = 5
        Me.RadLabel3.Text = "Enabled"
        Me.ttDiscord.SetToolTip(Me.RadLabel3, "Should this event fire or not?")
        '
        'txtHookURL
        '
        Me.txtHookURL.Location = New System.Drawing.Point(385, 182)
        Me.txtHookURL.Name = "txtHookURL"
        Me.txtHookURL.Size = New System.Drawing.Size(379, 24)
        Me.txtHookURL.TabIndex = 5
        '
        'RadLabel4
        '
        Me.RadLabel4.Location = New System.Drawing.Point(305, 183)
        Me.RadLabel4.Name = "RadLabel4"
        Me.RadLabel4.Size = New System.Drawing.Size(74, 18)
        Me.RadLabel4.TabIndex = 7
        Me.RadLabel4.Text = "Discord Hook"
        Me.ttDiscord.SetToolTip(Me.RadLabel4, "The Discord webhook to call when this event happens.  Will default to the Default" &
        " Hook URL.")
        '
        'txtHookContent
        '
        Me.txtHookContent.AcceptsReturn = True
        Me.txtHookContent.AcceptsTab = True
        Me.txtHookContent.Location = New System.Drawing.Point(385, 212)
        Me.txtHookContent.Multiline = True
        Me.txtHookContent.Name = "txtHookContent"
        Me.txtHookContent.RootElement.StretchVertically = True
        Me.txtHookContent.Size = New System.Drawing.Size(379, 522)
        Me.txtHookContent.TabIndex = 6
        Me.ttDiscord.SetToolTip(Me.txtHookContent, "The message you want to send to Discord.  If this is an embed, make sure you chec" &
        "k the Is Embed box.")
        '
        'RadLabel5
        '
        Me.RadLabel5.Location = New System.Drawing.Point(333, 213)
        Me.RadLabel5.Name = "RadLabel5"
        Me.RadLabel5.Size = New System.Drawing.Size(46, 18)
        Me.RadLabel5.TabIndex = 9
        Me.RadLabel5.Text = "Content"
        '
        'cmbHookEventType
        '
        Me.cmbHookEventType.DropDownAnimationEnabled = True
        Me.cmbHookEventType.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        RadListDataItem1.Text = "Server Automated Restart"
        RadListDataItem2.Text = "Server Force Stop Failed"
        RadListDataItem3.Text = "Server Force Stopped"
        RadListDataItem4.Text = "Server Manual Shutdown (Message)"
        RadListDataItem5.Text = "Server Manual Shutdown (No Message)"
        RadListDataItem6.Text = "Server Not Running"
        RadListDataItem7.Text = "Server Shutdown"
        RadListDataItem8.Text = "Server Shutdown 1 Minute"
        RadListDataItem9.Text = "Server Shutdown 10 Minutes"
        RadListDataItem10.Text = "Server Shutdown 5 Minutes"
        RadListDataItem11.Text = "Server Shutdown Final Seconds"
        RadListDataItem12.Text = "Server Start Error"
        RadListDataItem13.Text = "Server Started"
        RadListDataItem14.Text = "Server Starting"
        RadListDataItem15.Text = "Server Update Check"
        Me.cmbHookEventType.Items.Add(RadListDataItem1)
        Me.cmbHookEventType.Items.Add(RadListDataItem2)
        Me.cmbHookEventType.Items.Add(RadListDataItem3)
        Me.cmbHookEventType.Items.Add(RadListDataItem4)
        Me.cmbHookEventType.Items.Add(RadListDataItem5)
        Me.cmbHookEventType.Items.Add(RadListDataItem6)
        Me.cmbHookEventType.Items.Add(RadListDataItem7)
        Me.cmbHookEventType.Items.Add(RadListDataItem8)
        Me.cmbHookEventType.Items.Add(RadListDataItem9)
        Me.cmbHookEventType.Items.Add(RadListDataItem10)
        Me.cmbHookEventType.Items.Add(RadListDataItem11)
        Me.cmbHookEventType.Items.Add(RadListDataItem12)
        Me.cmbHookEventType.Items.Add(RadListDataItem13)
        Me.cmbHookEventType.Items.Add(RadListDataItem14)
        Me.cmbHookEventType.Items.Add(RadListDataItem15)
        Me.cmbHookEventType.Location = New System.Drawing.Point(385, 152)
        Me.cmbHookEventType.Name = "cmbHookEventType"
        Me.cmbHookEventType.Size = New System.Drawing.Size(260, 24)
        Me.cmbHookEventType.SortStyle = Telerik.WinControls.Enumerations.SortStyle.None
        Me.cmbHookEventType.TabIndex = 3
        '
        'chkHookEnabled
        '
        Me.chkHookEnabled.Location = New System.Drawing.Point(385, 98)
        Me.chkHookEnabled.Name = "chkHookEnabled"
        Me.chkHookEnabled.Size = New System.Drawing.Size(18, 18)
        Me.chkHookEnabled.TabIndex = 1
        '
        'RadLabel6
        '
        Me.RadLabel6.Location = New System.Drawing.Point(126, 9)
        Me.RadLabel6.Name = "RadLabel6"
        Me.RadLabel6.Size = New System.Drawing.Size(38, 18)
        Me.RadLabel6.TabIndex = 13
        Me.RadLabel6.Text = "Events"
        '
        'btnSaveHook
        '
        Me.btnSaveHook.Image = CType(resources.GetObject("btnSaveHook.Image"), System.Drawing.Image)
        Me.btnSaveHook.Location = New System.Drawing.Point(385, 740)
        Me.btnSaveHook.Name = "btnSaveHook"
        Me.btnSaveHook.Size = New System.Drawing.Size(110, 24)
        Me.btnSaveHook.TabIndex = 7
        Me.btnSaveHook.Text = "&Save"
        Me.ttDiscord.SetToolTip(Me.btnSaveHook, "Save the current hook")
        '
        'btnCancelHook
        '
        Me.btnCancelHook.Image = CType(resources.GetObject("btnCancelHook.Image"), System.Drawing.Image)
        Me.btnCancelHook.Location = New System.Drawing.Point(385, 770)
        Me.btnCancelHook.Name = "btnCancelHook"
        Me.btnCancelHook.Size = New System.Drawing.Size(110, 24)
        Me.btnCancelHook.TabIndex = 8
        Me.btnCancelHook.Text = "&Cancel"
        Me.ttDiscord.SetToolTip(Me.btnCancelHook, "Cancel any changes to the current hook")
        '
        'btnAddHook
        '
        Me.btnAddHook.Image = CType(resources.GetObject("btnAddHook.Image"), System.Drawing.Image)
        Me.btnAddHook.Location = New System.Drawing.Point(520, 740)
        Me.btnAddHook.Name = "btnAddHook"
        Me.btnAddHook.Size = New System.Drawing.Size(110, 24)
        Me.btnAddHook.TabIndex = 9
        Me.btnAddHook.Text = "&Add"
        Me.ttDiscord.SetToolTip(Me.btnAddHook, "Create a new hook")
        '
        'btnDeleteHook
        '
        Me.btnDeleteHook.Image = CType(resources.GetObject("btnDeleteHook.Image"), System.Drawing.Image)
        Me.btnDeleteHook.Location = New System.Drawing.Point(654, 740)
        Me.btnDeleteHook.Name = "btnDeleteHook"
        Me.btnDeleteHook.Size = New System.Drawing.Size(110, 24)
        Me.btnDeleteHook.TabIndex = 10
        Me.btnDeleteHook.Text = "&Delete"
        Me.ttDiscord.SetToolTip(Me.btnDeleteHook, "Delete the current hook")
        '
        'txtDefaultHook
        '
        Me.txtDefaultHook.Location = New System.Drawing.Point(383, 42)
        Me.txtDefaultHook.Name = "txtDefaultHook"
        Me.txtDefaultHook.Size = New System.Drawing.Size(379, 24)
        Me.txtDefaultHook.TabIndex = 19
        Me.txtDefaultHook.TabStop = False
        '
        'RadLabel7
        '
        Me.RadLabel7.Location = New System.Drawing.Point(307, 43)
        Me.RadLabel7.Name = "RadLabel7"
        Me.RadLabel7.Size = New System.Drawing.Size(72, 18)
        Me.RadLabel7.TabIndex = 18
        Me.RadLabel7.Text = "Default Hook"
        Me.ttDiscord.SetToolTip(Me.RadLabel7, "This webhok URL will be used by default when creating new webhooks.  You can alwa" &
        "ys change it to something else at any time.")
        '
        'chkIsEmbed
        '
        Me.chkIsEmbed.Location = New System.Drawing.Point(744, 123)
        Me.chkIsEmbed.Name = "chkIsEmbed"
        Me.chkIsEmbed.Size = New System.Drawing.Size(18, 18)
        Me.chkIsEmbed.TabIndex = 4
        '
        'RadLabel8
        '
        Me.RadLabel8.Location = New System.Drawing.Point(686, 123)
        Me.RadLabel8.Name = "RadLabel8"
        Me.RadLabel8.Size = New System.Drawing.Size(52, 18)
        Me.RadLabel8.TabIndex = 20
        Me.RadLabel8.Text = "Is Embed"
        Me.ttDiscord.SetToolTip(Me.RadLabel8, "Should the content be sent as plaintext, or as an embed?")
        '
        'RadSeparator1
        '
        Me.RadSeparator1.Location = New System.Drawing.Point(385, 72)
        Me.RadSeparator1.Name = "RadSeparator1"
        Me.RadSeparator1.Size = New System.Drawing.Size(377, 10)
        Me.RadSeparator1.TabIndex = 22
        '
        'lblEmbedBuilder
        '
        Me.lblEmbedBuilder.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Underline)
        Me.lblEmbedBuilder.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lblEmbedBuilder.Location = New System.Drawing.Point(686, 151)
        Me.lblEmbedBuilder.Name = "lblEmbedBuilder"
        Me.lblEmbedBuilder.Size = New System.Drawing.Size(79, 18)
        Me.lblEmbedBuilder.TabIndex = 23
        Me.lblEmbedBuilder.Text = "Embed Builder"
        Me.ttDiscord.SetToolTip(Me.lblEmbedBuilder, "You can use any embed builder that will generate JSON for a webhook, this one is " &
        "just an example.  Make sure that you click ""ENABLE WEBHOOKS"" at the bottom of th" &
        "e pae.")
        '
        'lblHowToCreateWebHooks
        '
        Me.lblHowToCreateWebHooks.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Underline)
        Me.lblHowToCreateWebHooks.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lblHowToCreateWebHooks.Location = New System.Drawing.Point(630, 18)
        Me.lblHowToCreateWebHooks.Name = "lblHowToCreateWebHooks"
        Me.lblHowToCreateWebHooks.Size = New System.Drawing.Size(135, 18)
        Me.lblHowToCreateWebHooks.TabIndex = 24
        Me.lblHowToCreateWebHooks.Text = "How to Create Webhooks"
        Me.ttDiscord.SetToolTip(Me.lblHowToCreateWebHooks, "Opened the Discord Support page on creating webhooks")
        '
        'frmDiscord
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 818)
        Me.Controls.Add(Me.lblHowToCreateWebHooks)
        Me.Controls.Add(Me.lblEmbedBuilder)
        Me.Controls.Add(Me.RadSeparator1)
        Me.Controls.Add(Me.chkIsEmbed)
        Me.Controls.Add(Me.RadLabel8)
        Me.Controls.Add(Me.txtDefaultHook)
        Me.Controls.Add(Me.RadLabel7)
        Me.Controls.Add(Me.btnDeleteHook)
        Me.Controls.Add(Me.btnAddHook)
        Me.Controls.Add(Me.btnCancelHook)
        Me.Controls.Add(Me.btnSaveHook)
        Me.Controls.Add(Me.RadLabel6)
        Me.Controls.Add(Me.chkHookEnabled)
        Me.Controls.Add(Me.cmbHookEventType)
        Me.Controls.Add(Me.txtHookContent)
        Me.Controls.Add(Me.RadLabel5)
        Me.Controls.Add(Me.txtHookURL)
        Me.Controls.Add(Me.RadLabel4)
        Me.Controls.Add(Me.RadLabel3)
        Me.Controls.Add(Me.RadLabel2)
        Me.Controls.Add(Me.txtHookName)
        Me.Controls.Add(Me.RadLabel1)
        Me.Controls.Add(Me.lstWebHooks)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDiscord"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Discord Configuration"
        CType(Me.lstWebHooks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHookName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHookURL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHookContent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbHookEventType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHookEnabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSaveHook, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCancelHook, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAddHook, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDeleteHook, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDefaultHook, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIsEmbed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEmbedBuilder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHowToCreateWebHooks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lstWebHooks As Telerik.WinControls.UI.RadListControl
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtHookName As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtHookURL As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtHookContent As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents cmbHookEventType As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents chkHookEnabled As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnSaveHook As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCancelHook As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnAddHook As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnDeleteHook As Telerik.WinControls.UI.RadButton
    Friend WithEvents txtDefaultHook As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel7 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents chkIsEmbed As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadLabel8 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadSeparator1 As Telerik.WinControls.UI.RadSeparator
    Friend WithEvents lblEmbedBuilder As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ttDiscord As ToolTip
    Friend WithEvents lblHowToCreateWebHooks As Telerik.WinControls.UI.RadLabel
End Class
