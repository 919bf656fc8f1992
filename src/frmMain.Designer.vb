Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.lstViewItems = New System.Windows.Forms.ListView
        Me.cntxtListItems = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RemoveExtensionFromListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExtentionConfigFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveExtensionBuilderFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AppendToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.lnk3Bit = New System.Windows.Forms.LinkLabel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.cmdToolNewExtension = New System.Windows.Forms.ToolStripButton
        Me.cmdToolStripClone = New System.Windows.Forms.ToolStripButton
        Me.cmdToolSaveToolStrip = New System.Windows.Forms.ToolStripButton
        Me.cmdToolDeleteExt = New System.Windows.Forms.ToolStripButton
        Me.toolStripOutputExt = New System.Windows.Forms.ToolStripButton
        Me.cmdPushToQuadro = New System.Windows.Forms.ToolStripButton
        Me.txtQuadroVersion = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.tbMain = New System.Windows.Forms.TabControl
        Me.tbUserSettings = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.cmbHoldStates = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.chkHoldService = New System.Windows.Forms.CheckBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbDND_Duration = New System.Windows.Forms.ComboBox
        Me.cntxtUpdateListItems = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ApplyThisChangeToSelectedListItemsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label4 = New System.Windows.Forms.Label
        Me.chkDNDNotify = New System.Windows.Forms.CheckBox
        Me.txtUserDisplayName = New System.Windows.Forms.TextBox
        Me.chkRemoteExtEnabled = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.chkPPFIC = New System.Windows.Forms.CheckBox
        Me.chkPPFOC = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmbRedialPeriod = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmbRedialInterval = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.cmboNoAnswerTimeOut = New System.Windows.Forms.ComboBox
        Me.chkWaitingService = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.tbVoiceMail = New System.Windows.Forms.TabPage
        Me.tbVMS = New System.Windows.Forms.TabControl
        Me.tbvmsStandard = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.pnlEmail = New System.Windows.Forms.Panel
        Me.chkremoveMailOnSend = New System.Windows.Forms.CheckBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtmailAddress = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.chksendVMviaEmail = New System.Windows.Forms.CheckBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.chkSendVMStop = New System.Windows.Forms.CheckBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.chksendDateTimeMes = New System.Windows.Forms.CheckBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.chkSendMailsCount = New System.Windows.Forms.CheckBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.chkAutoPlayMail = New System.Windows.Forms.CheckBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.chkPlayVMHelp = New System.Windows.Forms.CheckBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.chkSendWelcome = New System.Windows.Forms.CheckBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.chkAskRemotePassword = New System.Windows.Forms.CheckBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.chkaskpassword = New System.Windows.Forms.CheckBox
        Me.cmbmaxMailDuration = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.tbMore = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.pnlEnableOutOfOffice = New System.Windows.Forms.Panel
        Me.chkRestoreDefaultOutOfOffice = New System.Windows.Forms.CheckBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.chkEnableOutOfOffice = New System.Windows.Forms.CheckBox
        Me.pnlFaxRedirection = New System.Windows.Forms.Panel
        Me.txtExtensionToRedirectTo = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.chkEnableFaxRedirection = New System.Windows.Forms.CheckBox
        Me.pnlZeroOut = New System.Windows.Forms.Panel
        Me.txtSIPzeroOut = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.cmbSelectZeroOut = New System.Windows.Forms.ComboBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.chkenableZeroOut = New System.Windows.Forms.CheckBox
        Me.tbvmsAdvanced = New System.Windows.Forms.TabPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.pnlRing = New System.Windows.Forms.Panel
        Me.cmbSilenceDuration = New System.Windows.Forms.ComboBox
        Me.cmbRingingDuration = New System.Windows.Forms.ComboBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.chkRingingIndication = New System.Windows.Forms.CheckBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.chkToneIndication = New System.Windows.Forms.CheckBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.chkVisualIndication = New System.Windows.Forms.CheckBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.pnlSmS = New System.Windows.Forms.Panel
        Me.txtSMSAddress = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.chkNotifyViaSMS = New System.Windows.Forms.CheckBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.tbusermgmt = New System.Windows.Forms.TabPage
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tbGeneralSettings = New System.Windows.Forms.TabPage
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.chkShowOnPublicDirectory = New System.Windows.Forms.CheckBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.cmbMailBoxSize = New System.Windows.Forms.ComboBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.chkCallPolicy = New System.Windows.Forms.CheckBox
        Me.chkCallRelay = New System.Windows.Forms.CheckBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.cmbextAttachedLine = New System.Windows.Forms.ComboBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtextConfirmPassword = New System.Windows.Forms.TextBox
        Me.txtextPassword = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtextDisplayName = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.tbSipSettings = New System.Windows.Forms.TabPage
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.chkSipRegistration = New System.Windows.Forms.CheckBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.txtsipPort = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.txtsipServer = New System.Windows.Forms.TextBox
        Me.txtSipConfirmPassword = New System.Windows.Forms.TextBox
        Me.txtsipPassword = New System.Windows.Forms.TextBox
        Me.txtsipName = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.sipAdvSettings = New System.Windows.Forms.TabPage
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.txtPort = New System.Windows.Forms.TextBox
        Me.txtOutBound_backup_port = New System.Windows.Forms.TextBox
        Me.txtOutBound_Backup_host_address = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.txtBackup_port = New System.Windows.Forms.TextBox
        Me.txtBackup_Host_Address = New System.Windows.Forms.TextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.txtHostAddress = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.cmbrtpPriority = New System.Windows.Forms.ComboBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.txtping_timeout = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.chkneed_ping_server = New System.Windows.Forms.CheckBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.txtuser_id = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.tbRemoteSettings = New System.Windows.Forms.TabPage
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.chkRemoteExtEnable = New System.Windows.Forms.CheckBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.grpRemoteSettings = New System.Windows.Forms.GroupBox
        Me.txtRemoteExtPswd = New System.Windows.Forms.TextBox
        Me.txtremoteExtUN = New System.Windows.Forms.TextBox
        Me.chkSymmetricRTP = New System.Windows.Forms.CheckBox
        Me.chkremoteExtExclusive = New System.Windows.Forms.CheckBox
        Me.chkRemoteRTPProxy = New System.Windows.Forms.CheckBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.tbVmSettings = New System.Windows.Forms.TabPage
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.rdoUseExternalVoiceMail = New System.Windows.Forms.RadioButton
        Me.rdoUseInternalVoiceMail = New System.Windows.Forms.RadioButton
        Me.rdoDisableVoiceMail = New System.Windows.Forms.RadioButton
        Me.grpExternalVoiceMail = New System.Windows.Forms.GroupBox
        Me.pnlIndependent = New System.Windows.Forms.Panel
        Me.txtMailBoxURI = New System.Windows.Forms.TextBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.pnlProxyControlled = New System.Windows.Forms.Panel
        Me.txtVoiceMailURI = New System.Windows.Forms.TextBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.rdoExtVoice_mail_type = New System.Windows.Forms.RadioButton
        Me.rdoProxyControlledMailBoxType = New System.Windows.Forms.RadioButton
        Me.tbQueueSettings = New System.Windows.Forms.TabPage
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.grpQueueSettings = New System.Windows.Forms.GroupBox
        Me.txtCallQueueappearance = New System.Windows.Forms.TextBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.txtCallQueueSize = New System.Windows.Forms.TextBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.chkcallQueueEnable = New System.Windows.Forms.CheckBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewUserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadQuadroConfigFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveQuadroConfigFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BuildLCFForEachExternsionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExtensionCreationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExtensionConfigurationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectedToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.BothCreationConfigurationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UploadOrderInformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintpreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReloadSplashScreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WizardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExtensionBuilderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LineBuilderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InstallNewKeyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.lblExtName = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblLoadPath = New System.Windows.Forms.ToolStripStatusLabel
        Me.errorMessage = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.cntxtListItems.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tbMain.SuspendLayout()
        Me.tbUserSettings.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.cntxtUpdateListItems.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tbVoiceMail.SuspendLayout()
        Me.tbVMS.SuspendLayout()
        Me.tbvmsStandard.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.pnlEmail.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.tbMore.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.pnlEnableOutOfOffice.SuspendLayout()
        Me.pnlFaxRedirection.SuspendLayout()
        Me.pnlZeroOut.SuspendLayout()
        Me.tbvmsAdvanced.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.pnlRing.SuspendLayout()
        Me.pnlSmS.SuspendLayout()
        Me.tbusermgmt.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tbGeneralSettings.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.tbSipSettings.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.sipAdvSettings.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.tbRemoteSettings.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.grpRemoteSettings.SuspendLayout()
        Me.tbVmSettings.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.grpExternalVoiceMail.SuspendLayout()
        Me.pnlIndependent.SuspendLayout()
        Me.pnlProxyControlled.SuspendLayout()
        Me.tbQueueSettings.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.grpQueueSettings.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.errorMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 24)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.lstViewItems)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.LightSlateGray
        Me.SplitContainer1.Panel2.Controls.Add(Me.lnk3Bit)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ToolStrip1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtQuadroVersion)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label13)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Size = New System.Drawing.Size(732, 507)
        Me.SplitContainer1.SplitterDistance = 243
        Me.SplitContainer1.TabIndex = 0
        '
        'lstViewItems
        '
        Me.lstViewItems.ContextMenuStrip = Me.cntxtListItems
        Me.lstViewItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstViewItems.FullRowSelect = True
        Me.lstViewItems.HideSelection = False
        Me.lstViewItems.Location = New System.Drawing.Point(0, 0)
        Me.lstViewItems.Name = "lstViewItems"
        Me.lstViewItems.Size = New System.Drawing.Size(243, 482)
        Me.lstViewItems.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lstViewItems.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.lstViewItems, "Right Click for more options")
        Me.lstViewItems.UseCompatibleStateImageBehavior = False
        '
        'cntxtListItems
        '
        Me.cntxtListItems.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RemoveExtensionFromListToolStripMenuItem, Me.ExtentionConfigFileToolStripMenuItem, Me.CloneToolStripMenuItem, Me.SaveExtensionBuilderFileToolStripMenuItem, Me.AppendToolStripMenuItem})
        Me.cntxtListItems.Name = "cntxtListItems"
        Me.cntxtListItems.Size = New System.Drawing.Size(295, 114)
        '
        'RemoveExtensionFromListToolStripMenuItem
        '
        Me.RemoveExtensionFromListToolStripMenuItem.Name = "RemoveExtensionFromListToolStripMenuItem"
        Me.RemoveExtensionFromListToolStripMenuItem.Size = New System.Drawing.Size(294, 22)
        Me.RemoveExtensionFromListToolStripMenuItem.Text = "Remove Extension(s) from list"
        '
        'ExtentionConfigFileToolStripMenuItem
        '
        Me.ExtentionConfigFileToolStripMenuItem.Name = "ExtentionConfigFileToolStripMenuItem"
        Me.ExtentionConfigFileToolStripMenuItem.Size = New System.Drawing.Size(294, 22)
        Me.ExtentionConfigFileToolStripMenuItem.Text = "Save this extension to file"
        '
        'CloneToolStripMenuItem
        '
        Me.CloneToolStripMenuItem.Name = "CloneToolStripMenuItem"
        Me.CloneToolStripMenuItem.Size = New System.Drawing.Size(294, 22)
        Me.CloneToolStripMenuItem.Text = "Clone"
        '
        'SaveExtensionBuilderFileToolStripMenuItem
        '
        Me.SaveExtensionBuilderFileToolStripMenuItem.Name = "SaveExtensionBuilderFileToolStripMenuItem"
        Me.SaveExtensionBuilderFileToolStripMenuItem.Size = New System.Drawing.Size(294, 22)
        Me.SaveExtensionBuilderFileToolStripMenuItem.Text = "Save 'Extension Build File' for this extension"
        '
        'AppendToolStripMenuItem
        '
        Me.AppendToolStripMenuItem.Enabled = False
        Me.AppendToolStripMenuItem.Name = "AppendToolStripMenuItem"
        Me.AppendToolStripMenuItem.Size = New System.Drawing.Size(294, 22)
        Me.AppendToolStripMenuItem.Text = "Append"
        '
        'lnk3Bit
        '
        Me.lnk3Bit.AutoSize = True
        Me.lnk3Bit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk3Bit.Location = New System.Drawing.Point(335, 460)
        Me.lnk3Bit.Name = "lnk3Bit"
        Me.lnk3Bit.Size = New System.Drawing.Size(127, 16)
        Me.lnk3Bit.TabIndex = 7
        Me.lnk3Bit.TabStop = True
        Me.lnk3Bit.Text = "obsaTia Solutions Ltd"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.Color.DimGray
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdToolNewExtension, Me.cmdToolStripClone, Me.cmdToolSaveToolStrip, Me.cmdToolDeleteExt, Me.toolStripOutputExt, Me.cmdPushToQuadro})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(485, 25)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cmdToolNewExtension
        '
        Me.cmdToolNewExtension.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdToolNewExtension.Image = CType(resources.GetObject("cmdToolNewExtension.Image"), System.Drawing.Image)
        Me.cmdToolNewExtension.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdToolNewExtension.Name = "cmdToolNewExtension"
        Me.cmdToolNewExtension.Size = New System.Drawing.Size(23, 22)
        Me.cmdToolNewExtension.Text = "ToolStripButton2"
        Me.cmdToolNewExtension.ToolTipText = "New Extension (ctrl-n)"
        '
        'cmdToolStripClone
        '
        Me.cmdToolStripClone.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdToolStripClone.Image = CType(resources.GetObject("cmdToolStripClone.Image"), System.Drawing.Image)
        Me.cmdToolStripClone.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdToolStripClone.Name = "cmdToolStripClone"
        Me.cmdToolStripClone.Size = New System.Drawing.Size(23, 22)
        Me.cmdToolStripClone.Text = "Clone Extension (ctrl-c)"
        Me.cmdToolStripClone.ToolTipText = "Clone Extension"
        '
        'cmdToolSaveToolStrip
        '
        Me.cmdToolSaveToolStrip.AutoSize = False
        Me.cmdToolSaveToolStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdToolSaveToolStrip.Image = CType(resources.GetObject("cmdToolSaveToolStrip.Image"), System.Drawing.Image)
        Me.cmdToolSaveToolStrip.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdToolSaveToolStrip.Name = "cmdToolSaveToolStrip"
        Me.cmdToolSaveToolStrip.Size = New System.Drawing.Size(30, 30)
        Me.cmdToolSaveToolStrip.Text = "ToolStripButton1"
        Me.cmdToolSaveToolStrip.ToolTipText = "Save this extension to file"
        '
        'cmdToolDeleteExt
        '
        Me.cmdToolDeleteExt.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdToolDeleteExt.Image = CType(resources.GetObject("cmdToolDeleteExt.Image"), System.Drawing.Image)
        Me.cmdToolDeleteExt.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdToolDeleteExt.Name = "cmdToolDeleteExt"
        Me.cmdToolDeleteExt.Size = New System.Drawing.Size(23, 22)
        Me.cmdToolDeleteExt.Text = "ToolStripButton1"
        Me.cmdToolDeleteExt.ToolTipText = "Remove Selected Extension"
        '
        'toolStripOutputExt
        '
        Me.toolStripOutputExt.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolStripOutputExt.Image = CType(resources.GetObject("toolStripOutputExt.Image"), System.Drawing.Image)
        Me.toolStripOutputExt.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolStripOutputExt.Name = "toolStripOutputExt"
        Me.toolStripOutputExt.Size = New System.Drawing.Size(23, 22)
        Me.toolStripOutputExt.Text = "ToolStripButton1"
        Me.toolStripOutputExt.ToolTipText = "Save 'Extension Build File' for selected " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "extensions."
        '
        'cmdPushToQuadro
        '
        Me.cmdPushToQuadro.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdPushToQuadro.Image = CType(resources.GetObject("cmdPushToQuadro.Image"), System.Drawing.Image)
        Me.cmdPushToQuadro.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdPushToQuadro.Name = "cmdPushToQuadro"
        Me.cmdPushToQuadro.Size = New System.Drawing.Size(23, 22)
        Me.cmdPushToQuadro.Text = "ToolStripButton1"
        Me.cmdPushToQuadro.ToolTipText = "Deploy to the Quadro"
        '
        'txtQuadroVersion
        '
        Me.txtQuadroVersion.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.txtQuadroVersion.BackColor = System.Drawing.Color.Red
        Me.txtQuadroVersion.Location = New System.Drawing.Point(119, 456)
        Me.txtQuadroVersion.Name = "txtQuadroVersion"
        Me.txtQuadroVersion.Size = New System.Drawing.Size(191, 20)
        Me.txtQuadroVersion.TabIndex = 4
        Me.txtQuadroVersion.Text = "4.1.52"
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(15, 459)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(98, 13)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "Quadro Version:"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.Controls.Add(Me.tbMain)
        Me.Panel1.Location = New System.Drawing.Point(2, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(483, 415)
        Me.Panel1.TabIndex = 1
        '
        'tbMain
        '
        Me.tbMain.Controls.Add(Me.tbUserSettings)
        Me.tbMain.Controls.Add(Me.tbVoiceMail)
        Me.tbMain.Controls.Add(Me.tbusermgmt)
        Me.tbMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbMain.Enabled = False
        Me.tbMain.Location = New System.Drawing.Point(0, 0)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.SelectedIndex = 0
        Me.tbMain.Size = New System.Drawing.Size(483, 415)
        Me.tbMain.TabIndex = 0
        '
        'tbUserSettings
        '
        Me.tbUserSettings.Controls.Add(Me.GroupBox4)
        Me.tbUserSettings.Controls.Add(Me.GroupBox3)
        Me.tbUserSettings.Controls.Add(Me.GroupBox2)
        Me.tbUserSettings.Controls.Add(Me.GroupBox1)
        Me.tbUserSettings.Location = New System.Drawing.Point(4, 22)
        Me.tbUserSettings.Name = "tbUserSettings"
        Me.tbUserSettings.Padding = New System.Windows.Forms.Padding(3)
        Me.tbUserSettings.Size = New System.Drawing.Size(475, 389)
        Me.tbUserSettings.TabIndex = 0
        Me.tbUserSettings.Text = "User Settings"
        Me.tbUserSettings.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.cmbHoldStates)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.chkHoldService)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 328)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(413, 75)
        Me.GroupBox4.TabIndex = 21
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "On Hold Settings"
        '
        'cmbHoldStates
        '
        Me.cmbHoldStates.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.cmbHoldStates.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHoldStates.FormattingEnabled = True
        Me.cmbHoldStates.Items.AddRange(New Object() {"Off", "Own_Music", "Caller_Music"})
        Me.cmbHoldStates.Location = New System.Drawing.Point(283, 38)
        Me.cmbHoldStates.Name = "cmbHoldStates"
        Me.cmbHoldStates.Size = New System.Drawing.Size(113, 21)
        Me.cmbHoldStates.TabIndex = 11
        Me.cmbHoldStates.Tag = "holdStates"
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 38)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(94, 13)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "Listen Hold Music:"
        Me.ToolTip1.SetToolTip(Me.Label12, resources.GetString("Label12.ToolTip"))
        '
        'chkHoldService
        '
        Me.chkHoldService.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chkHoldService.AutoSize = True
        Me.chkHoldService.Checked = True
        Me.chkHoldService.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHoldService.Location = New System.Drawing.Point(283, 15)
        Me.chkHoldService.Name = "chkHoldService"
        Me.chkHoldService.Size = New System.Drawing.Size(15, 14)
        Me.chkHoldService.TabIndex = 10
        Me.chkHoldService.Tag = "HoldService"
        Me.chkHoldService.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(68, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Hold Service"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.cmbDND_Duration)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.chkDNDNotify)
        Me.GroupBox3.Controls.Add(Me.txtUserDisplayName)
        Me.GroupBox3.Controls.Add(Me.chkRemoteExtEnabled)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(416, 113)
        Me.GroupBox3.TabIndex = 20
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "General Settings"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "User Display Name"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Remote Extention Enabled"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "DND duration"
        Me.ToolTip1.SetToolTip(Me.Label3, "Duration of DND")
        '
        'cmbDND_Duration
        '
        Me.cmbDND_Duration.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.cmbDND_Duration.ContextMenuStrip = Me.cntxtUpdateListItems
        Me.cmbDND_Duration.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDND_Duration.FormattingEnabled = True
        Me.cmbDND_Duration.Items.AddRange(New Object() {"30 min", "1 hour", "2 hour", "3 hour", "6 hour", "12 hours", "16 hours", "1 day", "Never"})
        Me.cmbDND_Duration.Location = New System.Drawing.Point(286, 64)
        Me.cmbDND_Duration.Name = "cmbDND_Duration"
        Me.cmbDND_Duration.Size = New System.Drawing.Size(113, 21)
        Me.cmbDND_Duration.TabIndex = 2
        Me.cmbDND_Duration.Tag = "dnd_duration"
        '
        'cntxtUpdateListItems
        '
        Me.cntxtUpdateListItems.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ApplyThisChangeToSelectedListItemsToolStripMenuItem})
        Me.cntxtUpdateListItems.Name = "cntxtUpdateListItems"
        Me.cntxtUpdateListItems.Size = New System.Drawing.Size(262, 26)
        '
        'ApplyThisChangeToSelectedListItemsToolStripMenuItem
        '
        Me.ApplyThisChangeToSelectedListItemsToolStripMenuItem.Name = "ApplyThisChangeToSelectedListItemsToolStripMenuItem"
        Me.ApplyThisChangeToSelectedListItemsToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.ApplyThisChangeToSelectedListItemsToolStripMenuItem.Text = "Apply this value to selected list items"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 91)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "DND Notify"
        Me.ToolTip1.SetToolTip(Me.Label4, "DND")
        '
        'chkDNDNotify
        '
        Me.chkDNDNotify.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chkDNDNotify.AutoSize = True
        Me.chkDNDNotify.Checked = True
        Me.chkDNDNotify.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDNDNotify.ContextMenuStrip = Me.cntxtUpdateListItems
        Me.chkDNDNotify.Location = New System.Drawing.Point(286, 91)
        Me.chkDNDNotify.Name = "chkDNDNotify"
        Me.chkDNDNotify.Size = New System.Drawing.Size(15, 14)
        Me.chkDNDNotify.TabIndex = 3
        Me.chkDNDNotify.Tag = "dnd_notify_on"
        Me.chkDNDNotify.UseVisualStyleBackColor = True
        '
        'txtUserDisplayName
        '
        Me.txtUserDisplayName.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtUserDisplayName.Location = New System.Drawing.Point(286, 19)
        Me.txtUserDisplayName.Name = "txtUserDisplayName"
        Me.txtUserDisplayName.Size = New System.Drawing.Size(113, 20)
        Me.txtUserDisplayName.TabIndex = 0
        '
        'chkRemoteExtEnabled
        '
        Me.chkRemoteExtEnabled.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chkRemoteExtEnabled.AutoSize = True
        Me.chkRemoteExtEnabled.ContextMenuStrip = Me.cntxtUpdateListItems
        Me.chkRemoteExtEnabled.Location = New System.Drawing.Point(286, 46)
        Me.chkRemoteExtEnabled.Name = "chkRemoteExtEnabled"
        Me.chkRemoteExtEnabled.Size = New System.Drawing.Size(15, 14)
        Me.chkRemoteExtEnabled.TabIndex = 1
        Me.chkRemoteExtEnabled.Tag = "remoteExtEnable"
        Me.chkRemoteExtEnabled.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.chkPPFIC)
        Me.GroupBox2.Controls.Add(Me.chkPPFOC)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 122)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(416, 78)
        Me.GroupBox2.TabIndex = 19
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Call Security"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(213, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "User Password Protection for incoming calls"
        Me.ToolTip1.SetToolTip(Me.Label5, "Asks user for their " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "password on incoming calls. ")
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(215, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "User Password Protection for out going calls"
        Me.ToolTip1.SetToolTip(Me.Label6, "Asks user for their password on out going calls")
        '
        'chkPPFIC
        '
        Me.chkPPFIC.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chkPPFIC.AutoSize = True
        Me.chkPPFIC.ContextMenuStrip = Me.cntxtUpdateListItems
        Me.chkPPFIC.Location = New System.Drawing.Point(287, 30)
        Me.chkPPFIC.Name = "chkPPFIC"
        Me.chkPPFIC.Size = New System.Drawing.Size(15, 14)
        Me.chkPPFIC.TabIndex = 4
        Me.chkPPFIC.Tag = "PPFIC"
        Me.chkPPFIC.UseVisualStyleBackColor = True
        '
        'chkPPFOC
        '
        Me.chkPPFOC.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chkPPFOC.AutoSize = True
        Me.chkPPFOC.ContextMenuStrip = Me.cntxtUpdateListItems
        Me.chkPPFOC.Location = New System.Drawing.Point(287, 52)
        Me.chkPPFOC.Name = "chkPPFOC"
        Me.chkPPFOC.Size = New System.Drawing.Size(15, 14)
        Me.chkPPFOC.TabIndex = 5
        Me.chkPPFOC.Tag = "PPFOC"
        Me.chkPPFOC.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.cmbRedialPeriod)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.cmbRedialInterval)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.cmboNoAnswerTimeOut)
        Me.GroupBox1.Controls.Add(Me.chkWaitingService)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 206)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(416, 118)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Redial Settings"
        '
        'cmbRedialPeriod
        '
        Me.cmbRedialPeriod.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.cmbRedialPeriod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRedialPeriod.FormattingEnabled = True
        Me.cmbRedialPeriod.Items.AddRange(New Object() {"1", "3", "5", "10", "15", "20", "30", "45", "60"})
        Me.cmbRedialPeriod.Location = New System.Drawing.Point(286, 93)
        Me.cmbRedialPeriod.Name = "cmbRedialPeriod"
        Me.cmbRedialPeriod.Size = New System.Drawing.Size(45, 21)
        Me.cmbRedialPeriod.TabIndex = 9
        Me.cmbRedialPeriod.Tag = "RedialPeriod"
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(14, 93)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(95, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Redial Period (min)"
        Me.ToolTip1.SetToolTip(Me.Label11, "The list Autoredial Period offers the total duration of redial attempts (counted" & _
                " in minutes).")
        '
        'cmbRedialInterval
        '
        Me.cmbRedialInterval.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.cmbRedialInterval.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRedialInterval.FormattingEnabled = True
        Me.cmbRedialInterval.Items.AddRange(New Object() {"1", "3", "5", "10", "15", "20", "30", "45", "60"})
        Me.cmbRedialInterval.Location = New System.Drawing.Point(286, 68)
        Me.cmbRedialInterval.Name = "cmbRedialInterval"
        Me.cmbRedialInterval.Size = New System.Drawing.Size(45, 21)
        Me.cmbRedialInterval.TabIndex = 8
        Me.cmbRedialInterval.Tag = "RedialInterval"
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(14, 71)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(101, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Redial Interval (sec)"
        Me.ToolTip1.SetToolTip(Me.Label10, "The list Autoredial Interval offers the time interval between redial attempts (co" & _
                "unted in seconds).")
        '
        'cmboNoAnswerTimeOut
        '
        Me.cmboNoAnswerTimeOut.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.cmboNoAnswerTimeOut.ContextMenuStrip = Me.cntxtUpdateListItems
        Me.cmboNoAnswerTimeOut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmboNoAnswerTimeOut.FormattingEnabled = True
        Me.cmboNoAnswerTimeOut.Items.AddRange(New Object() {"5", "10", "15", "20", "25", "30", "40", "50"})
        Me.cmboNoAnswerTimeOut.Location = New System.Drawing.Point(286, 19)
        Me.cmboNoAnswerTimeOut.Name = "cmboNoAnswerTimeOut"
        Me.cmboNoAnswerTimeOut.Size = New System.Drawing.Size(45, 21)
        Me.cmboNoAnswerTimeOut.TabIndex = 6
        '
        'chkWaitingService
        '
        Me.chkWaitingService.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chkWaitingService.AutoSize = True
        Me.chkWaitingService.Checked = True
        Me.chkWaitingService.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWaitingService.ContextMenuStrip = Me.cntxtUpdateListItems
        Me.chkWaitingService.Location = New System.Drawing.Point(295, 46)
        Me.chkWaitingService.Name = "chkWaitingService"
        Me.chkWaitingService.Size = New System.Drawing.Size(15, 14)
        Me.chkWaitingService.TabIndex = 7
        Me.chkWaitingService.Tag = "WaitingService"
        Me.chkWaitingService.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(14, 46)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Waiting Service"
        Me.ToolTip1.SetToolTip(Me.Label9, resources.GetString("Label9.ToolTip"))
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(14, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(129, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "No Answer Time out (sec)"
        Me.ToolTip1.SetToolTip(Me.Label8, "No Answer Timeout lists the possible timeout values for the incoming call " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ringing dur" & _
                "ation before the voice mail system answers.")
        '
        'tbVoiceMail
        '
        Me.tbVoiceMail.Controls.Add(Me.tbVMS)
        Me.tbVoiceMail.Location = New System.Drawing.Point(4, 22)
        Me.tbVoiceMail.Name = "tbVoiceMail"
        Me.tbVoiceMail.Padding = New System.Windows.Forms.Padding(3)
        Me.tbVoiceMail.Size = New System.Drawing.Size(475, 389)
        Me.tbVoiceMail.TabIndex = 1
        Me.tbVoiceMail.Text = "Voice Mail"
        Me.tbVoiceMail.UseVisualStyleBackColor = True
        '
        'tbVMS
        '
        Me.tbVMS.Controls.Add(Me.tbvmsStandard)
        Me.tbVMS.Controls.Add(Me.tbMore)
        Me.tbVMS.Controls.Add(Me.tbvmsAdvanced)
        Me.tbVMS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbVMS.Location = New System.Drawing.Point(3, 3)
        Me.tbVMS.Name = "tbVMS"
        Me.tbVMS.SelectedIndex = 0
        Me.tbVMS.Size = New System.Drawing.Size(469, 383)
        Me.tbVMS.TabIndex = 1
        '
        'tbvmsStandard
        '
        Me.tbvmsStandard.Controls.Add(Me.GroupBox6)
        Me.tbvmsStandard.Controls.Add(Me.GroupBox5)
        Me.tbvmsStandard.Location = New System.Drawing.Point(4, 22)
        Me.tbvmsStandard.Name = "tbvmsStandard"
        Me.tbvmsStandard.Padding = New System.Windows.Forms.Padding(3)
        Me.tbvmsStandard.Size = New System.Drawing.Size(461, 357)
        Me.tbvmsStandard.TabIndex = 0
        Me.tbvmsStandard.Text = "Standard"
        Me.tbvmsStandard.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.pnlEmail)
        Me.GroupBox6.Controls.Add(Me.chksendVMviaEmail)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.chkSendVMStop)
        Me.GroupBox6.Controls.Add(Me.Label22)
        Me.GroupBox6.Controls.Add(Me.chksendDateTimeMes)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Controls.Add(Me.chkSendMailsCount)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.chkAutoPlayMail)
        Me.GroupBox6.Controls.Add(Me.Label19)
        Me.GroupBox6.Controls.Add(Me.chkPlayVMHelp)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.chkSendWelcome)
        Me.GroupBox6.Controls.Add(Me.Label17)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 115)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(449, 252)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Mail Settings"
        '
        'pnlEmail
        '
        Me.pnlEmail.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlEmail.BackColor = System.Drawing.Color.Silver
        Me.pnlEmail.Controls.Add(Me.chkremoveMailOnSend)
        Me.pnlEmail.Controls.Add(Me.Label25)
        Me.pnlEmail.Controls.Add(Me.txtmailAddress)
        Me.pnlEmail.Controls.Add(Me.Label24)
        Me.pnlEmail.Enabled = False
        Me.pnlEmail.Location = New System.Drawing.Point(6, 164)
        Me.pnlEmail.Name = "pnlEmail"
        Me.pnlEmail.Size = New System.Drawing.Size(437, 68)
        Me.pnlEmail.TabIndex = 34
        '
        'chkremoveMailOnSend
        '
        Me.chkremoveMailOnSend.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chkremoveMailOnSend.AutoSize = True
        Me.chkremoveMailOnSend.Location = New System.Drawing.Point(328, 30)
        Me.chkremoveMailOnSend.Name = "chkremoveMailOnSend"
        Me.chkremoveMailOnSend.Size = New System.Drawing.Size(15, 14)
        Me.chkremoveMailOnSend.TabIndex = 35
        Me.chkremoveMailOnSend.Tag = "removeMailOnSend"
        Me.chkremoveMailOnSend.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(10, 31)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(144, 13)
        Me.Label25.TabIndex = 34
        Me.Label25.Text = "Remove Voice Mail On Send"
        Me.ToolTip1.SetToolTip(Me.Label25, "Remove Voice Mail on send removes the voice mail from the user mailbox after send" & _
                "ing it to the email recipient(s).")
        '
        'txtmailAddress
        '
        Me.txtmailAddress.Location = New System.Drawing.Point(206, 8)
        Me.txtmailAddress.Name = "txtmailAddress"
        Me.txtmailAddress.Size = New System.Drawing.Size(223, 20)
        Me.txtmailAddress.TabIndex = 33
        Me.txtmailAddress.Tag = "mailAddress"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(10, 8)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(73, 13)
        Me.Label24.TabIndex = 32
        Me.Label24.Text = "Email Address"
        Me.ToolTip1.SetToolTip(Me.Label24, resources.GetString("Label24.ToolTip"))
        '
        'chksendVMviaEmail
        '
        Me.chksendVMviaEmail.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chksendVMviaEmail.AutoSize = True
        Me.chksendVMviaEmail.Location = New System.Drawing.Point(334, 147)
        Me.chksendVMviaEmail.Name = "chksendVMviaEmail"
        Me.chksendVMviaEmail.Size = New System.Drawing.Size(15, 14)
        Me.chksendVMviaEmail.TabIndex = 31
        Me.chksendVMviaEmail.Tag = "SendVMviaEmail"
        Me.ToolTip1.SetToolTip(Me.chksendVMviaEmail, resources.GetString("chksendVMviaEmail.ToolTip"))
        Me.chksendVMviaEmail.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(24, 148)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(181, 13)
        Me.Label23.TabIndex = 30
        Me.Label23.Text = "Send new voice messages via e-mail"
        Me.ToolTip1.SetToolTip(Me.Label23, resources.GetString("Label23.ToolTip"))
        '
        'chkSendVMStop
        '
        Me.chkSendVMStop.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chkSendVMStop.AutoSize = True
        Me.chkSendVMStop.Checked = True
        Me.chkSendVMStop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSendVMStop.Location = New System.Drawing.Point(334, 126)
        Me.chkSendVMStop.Name = "chkSendVMStop"
        Me.chkSendVMStop.Size = New System.Drawing.Size(15, 14)
        Me.chkSendVMStop.TabIndex = 29
        Me.chkSendVMStop.Tag = "SendVMStop"
        Me.ToolTip1.SetToolTip(Me.chkSendVMStop, resources.GetString("chkSendVMStop.ToolTip"))
        Me.chkSendVMStop.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(24, 127)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(167, 13)
        Me.Label22.TabIndex = 28
        Me.Label22.Text = "Send beep at the end of message"
        Me.ToolTip1.SetToolTip(Me.Label22, "Send Beep at the End of Message is an optional parameter activating a ""beep"" soun" & _
                "d after each played message for the user.")
        '
        'chksendDateTimeMes
        '
        Me.chksendDateTimeMes.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chksendDateTimeMes.AutoSize = True
        Me.chksendDateTimeMes.Checked = True
        Me.chksendDateTimeMes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chksendDateTimeMes.Location = New System.Drawing.Point(334, 106)
        Me.chksendDateTimeMes.Name = "chksendDateTimeMes"
        Me.chksendDateTimeMes.Size = New System.Drawing.Size(15, 14)
        Me.chksendDateTimeMes.TabIndex = 27
        Me.chksendDateTimeMes.Tag = "SendDateTimeMes"
        Me.ToolTip1.SetToolTip(Me.chksendDateTimeMes, resources.GetString("chksendDateTimeMes.ToolTip"))
        Me.chksendDateTimeMes.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(24, 106)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(179, 13)
        Me.Label21.TabIndex = 26
        Me.Label21.Text = "Send date/time information message"
        Me.ToolTip1.SetToolTip(Me.Label21, "Send date/time information message announces the time/date voice message is receiv" & _
                "ed and is played upon navigating the messages.")
        '
        'chkSendMailsCount
        '
        Me.chkSendMailsCount.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chkSendMailsCount.AutoSize = True
        Me.chkSendMailsCount.Location = New System.Drawing.Point(334, 86)
        Me.chkSendMailsCount.Name = "chkSendMailsCount"
        Me.chkSendMailsCount.Size = New System.Drawing.Size(15, 14)
        Me.chkSendMailsCount.TabIndex = 25
        Me.chkSendMailsCount.Tag = "SendMailsCount"
        Me.ToolTip1.SetToolTip(Me.chkSendMailsCount, resources.GetString("chkSendMailsCount.ToolTip"))
        Me.chkSendMailsCount.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(24, 86)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(187, 13)
        Me.Label20.TabIndex = 24
        Me.Label20.Text = "Send mails count information message"
        Me.ToolTip1.SetToolTip(Me.Label20, "Send mails count information message announces the number of New (unread) voice m" & _
                "essages in the mailbox played upon entering the mailbox.")
        '
        'chkAutoPlayMail
        '
        Me.chkAutoPlayMail.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chkAutoPlayMail.AutoSize = True
        Me.chkAutoPlayMail.Checked = True
        Me.chkAutoPlayMail.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutoPlayMail.Location = New System.Drawing.Point(334, 64)
        Me.chkAutoPlayMail.Name = "chkAutoPlayMail"
        Me.chkAutoPlayMail.Size = New System.Drawing.Size(15, 14)
        Me.chkAutoPlayMail.TabIndex = 23
        Me.chkAutoPlayMail.Tag = "AutoPlayMail"
        Me.ToolTip1.SetToolTip(Me.chkAutoPlayMail, resources.GetString("chkAutoPlayMail.ToolTip"))
        Me.chkAutoPlayMail.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(24, 64)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(141, 13)
        Me.Label19.TabIndex = 22
        Me.Label19.Text = "Automatically play messages"
        Me.ToolTip1.SetToolTip(Me.Label19, resources.GetString("Label19.ToolTip"))
        '
        'chkPlayVMHelp
        '
        Me.chkPlayVMHelp.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chkPlayVMHelp.AutoSize = True
        Me.chkPlayVMHelp.Checked = True
        Me.chkPlayVMHelp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPlayVMHelp.Location = New System.Drawing.Point(334, 41)
        Me.chkPlayVMHelp.Name = "chkPlayVMHelp"
        Me.chkPlayVMHelp.Size = New System.Drawing.Size(15, 14)
        Me.chkPlayVMHelp.TabIndex = 21
        Me.chkPlayVMHelp.Tag = "PlayVMHelp"
        Me.ToolTip1.SetToolTip(Me.chkPlayVMHelp, resources.GetString("chkPlayVMHelp.ToolTip"))
        Me.chkPlayVMHelp.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(24, 42)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(102, 13)
        Me.Label18.TabIndex = 20
        Me.Label18.Text = "Play Voice Mail help"
        Me.ToolTip1.SetToolTip(Me.Label18, resources.GetString("Label18.ToolTip"))
        '
        'chkSendWelcome
        '
        Me.chkSendWelcome.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chkSendWelcome.AutoSize = True
        Me.chkSendWelcome.Location = New System.Drawing.Point(334, 19)
        Me.chkSendWelcome.Name = "chkSendWelcome"
        Me.chkSendWelcome.Size = New System.Drawing.Size(15, 14)
        Me.chkSendWelcome.TabIndex = 19
        Me.chkSendWelcome.Tag = "SendWelcome"
        Me.ToolTip1.SetToolTip(Me.chkSendWelcome, resources.GetString("chkSendWelcome.ToolTip"))
        Me.chkSendWelcome.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(24, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(125, 13)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "Send Welcome message"
        Me.ToolTip1.SetToolTip(Me.Label17, "Send Welcome Message enables a welcome message to be" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " played to user " & _
                "when accessing mailbox locally.")
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.chkAskRemotePassword)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.chkaskpassword)
        Me.GroupBox5.Controls.Add(Me.cmbmaxMailDuration)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(449, 103)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Voice Mail Security"
        '
        'chkAskRemotePassword
        '
        Me.chkAskRemotePassword.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chkAskRemotePassword.AutoSize = True
        Me.chkAskRemotePassword.Location = New System.Drawing.Point(334, 67)
        Me.chkAskRemotePassword.Name = "chkAskRemotePassword"
        Me.chkAskRemotePassword.Size = New System.Drawing.Size(15, 14)
        Me.chkAskRemotePassword.TabIndex = 19
        Me.chkAskRemotePassword.Tag = "askRemotePassword"
        Me.ToolTip1.SetToolTip(Me.chkAskRemotePassword, resources.GetString("chkAskRemotePassword.ToolTip"))
        Me.chkAskRemotePassword.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(24, 67)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(272, 13)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "Ask password before granting remote access to mail box"
        Me.ToolTip1.SetToolTip(Me.Label16, resources.GetString("Label16.ToolTip"))
        '
        'Label15
        '
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(24, 44)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(262, 13)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "Ask password before granting local access to mail box"
        Me.ToolTip1.SetToolTip(Me.Label15, resources.GetString("Label15.ToolTip"))
        '
        'chkaskpassword
        '
        Me.chkaskpassword.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chkaskpassword.AutoSize = True
        Me.chkaskpassword.Location = New System.Drawing.Point(334, 44)
        Me.chkaskpassword.Name = "chkaskpassword"
        Me.chkaskpassword.Size = New System.Drawing.Size(15, 14)
        Me.chkaskpassword.TabIndex = 18
        Me.chkaskpassword.Tag = "askPassword"
        Me.ToolTip1.SetToolTip(Me.chkaskpassword, resources.GetString("chkaskpassword.ToolTip"))
        Me.chkaskpassword.UseVisualStyleBackColor = True
        '
        'cmbmaxMailDuration
        '
        Me.cmbmaxMailDuration.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.cmbmaxMailDuration.ContextMenuStrip = Me.cntxtUpdateListItems
        Me.cmbmaxMailDuration.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmaxMailDuration.FormattingEnabled = True
        Me.cmbmaxMailDuration.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "10", "30", "Unlimited"})
        Me.cmbmaxMailDuration.Location = New System.Drawing.Point(334, 15)
        Me.cmbmaxMailDuration.Name = "cmbmaxMailDuration"
        Me.cmbmaxMailDuration.Size = New System.Drawing.Size(45, 21)
        Me.cmbmaxMailDuration.TabIndex = 16
        Me.cmbmaxMailDuration.Tag = "maxMailDuration"
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(24, 18)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(177, 13)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "Maximal mail message duration (min)"
        Me.ToolTip1.SetToolTip(Me.Label14, resources.GetString("Label14.ToolTip"))
        '
        'tbMore
        '
        Me.tbMore.Controls.Add(Me.GroupBox7)
        Me.tbMore.Location = New System.Drawing.Point(4, 22)
        Me.tbMore.Name = "tbMore"
        Me.tbMore.Size = New System.Drawing.Size(461, 357)
        Me.tbMore.TabIndex = 2
        Me.tbMore.Text = "More Settings"
        Me.tbMore.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.Controls.Add(Me.pnlEnableOutOfOffice)
        Me.GroupBox7.Controls.Add(Me.Label31)
        Me.GroupBox7.Controls.Add(Me.chkEnableOutOfOffice)
        Me.GroupBox7.Controls.Add(Me.pnlFaxRedirection)
        Me.GroupBox7.Controls.Add(Me.Label29)
        Me.GroupBox7.Controls.Add(Me.chkEnableFaxRedirection)
        Me.GroupBox7.Controls.Add(Me.pnlZeroOut)
        Me.GroupBox7.Controls.Add(Me.Label27)
        Me.GroupBox7.Controls.Add(Me.chkenableZeroOut)
        Me.GroupBox7.Location = New System.Drawing.Point(5, 12)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(449, 258)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Redirect"
        '
        'pnlEnableOutOfOffice
        '
        Me.pnlEnableOutOfOffice.BackColor = System.Drawing.Color.Silver
        Me.pnlEnableOutOfOffice.Controls.Add(Me.chkRestoreDefaultOutOfOffice)
        Me.pnlEnableOutOfOffice.Controls.Add(Me.Label32)
        Me.pnlEnableOutOfOffice.Enabled = False
        Me.pnlEnableOutOfOffice.Location = New System.Drawing.Point(6, 199)
        Me.pnlEnableOutOfOffice.Name = "pnlEnableOutOfOffice"
        Me.pnlEnableOutOfOffice.Size = New System.Drawing.Size(437, 41)
        Me.pnlEnableOutOfOffice.TabIndex = 28
        '
        'chkRestoreDefaultOutOfOffice
        '
        Me.chkRestoreDefaultOutOfOffice.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chkRestoreDefaultOutOfOffice.AutoSize = True
        Me.chkRestoreDefaultOutOfOffice.Location = New System.Drawing.Point(324, 14)
        Me.chkRestoreDefaultOutOfOffice.Name = "chkRestoreDefaultOutOfOffice"
        Me.chkRestoreDefaultOutOfOffice.Size = New System.Drawing.Size(15, 14)
        Me.chkRestoreDefaultOutOfOffice.TabIndex = 28
        Me.chkRestoreDefaultOutOfOffice.Tag = "RestoreDefaultOutOfOffice"
        Me.chkRestoreDefaultOutOfOffice.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(32, 14)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(195, 13)
        Me.Label32.TabIndex = 27
        Me.Label32.Text = "Restore default out of office greeting file"
        Me.ToolTip1.SetToolTip(Me.Label32, resources.GetString("Label32.ToolTip"))
        '
        'Label31
        '
        Me.Label31.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(20, 181)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(105, 13)
        Me.Label31.TabIndex = 26
        Me.Label31.Text = "Enable Out Of Office"
        Me.ToolTip1.SetToolTip(Me.Label31, resources.GetString("Label31.ToolTip"))
        '
        'chkEnableOutOfOffice
        '
        Me.chkEnableOutOfOffice.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chkEnableOutOfOffice.AutoSize = True
        Me.chkEnableOutOfOffice.Location = New System.Drawing.Point(330, 181)
        Me.chkEnableOutOfOffice.Name = "chkEnableOutOfOffice"
        Me.chkEnableOutOfOffice.Size = New System.Drawing.Size(15, 14)
        Me.chkEnableOutOfOffice.TabIndex = 27
        Me.chkEnableOutOfOffice.Tag = "EnableOutOfOffice"
        Me.chkEnableOutOfOffice.UseVisualStyleBackColor = True
        '
        'pnlFaxRedirection
        '
        Me.pnlFaxRedirection.BackColor = System.Drawing.Color.Silver
        Me.pnlFaxRedirection.Controls.Add(Me.txtExtensionToRedirectTo)
        Me.pnlFaxRedirection.Controls.Add(Me.Label30)
        Me.pnlFaxRedirection.Enabled = False
        Me.pnlFaxRedirection.Location = New System.Drawing.Point(6, 125)
        Me.pnlFaxRedirection.Name = "pnlFaxRedirection"
        Me.pnlFaxRedirection.Size = New System.Drawing.Size(437, 44)
        Me.pnlFaxRedirection.TabIndex = 25
        '
        'txtExtensionToRedirectTo
        '
        Me.txtExtensionToRedirectTo.Location = New System.Drawing.Point(324, 15)
        Me.txtExtensionToRedirectTo.Name = "txtExtensionToRedirectTo"
        Me.txtExtensionToRedirectTo.Size = New System.Drawing.Size(56, 20)
        Me.txtExtensionToRedirectTo.TabIndex = 25
        Me.txtExtensionToRedirectTo.Tag = "extensionToRedirectFax"
        '
        'Label30
        '
        Me.Label30.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(14, 15)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(107, 13)
        Me.Label30.TabIndex = 24
        Me.Label30.Text = "Redirect to extension"
        '
        'Label29
        '
        Me.Label29.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(20, 107)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(112, 13)
        Me.Label29.TabIndex = 23
        Me.Label29.Text = "Enable Fax redirection"
        Me.ToolTip1.SetToolTip(Me.Label29, resources.GetString("Label29.ToolTip"))
        '
        'chkEnableFaxRedirection
        '
        Me.chkEnableFaxRedirection.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chkEnableFaxRedirection.AutoSize = True
        Me.chkEnableFaxRedirection.Location = New System.Drawing.Point(330, 107)
        Me.chkEnableFaxRedirection.Name = "chkEnableFaxRedirection"
        Me.chkEnableFaxRedirection.Size = New System.Drawing.Size(15, 14)
        Me.chkEnableFaxRedirection.TabIndex = 24
        Me.chkEnableFaxRedirection.Tag = "EnableFaxRedirection"
        Me.chkEnableFaxRedirection.UseVisualStyleBackColor = True
        '
        'pnlZeroOut
        '
        Me.pnlZeroOut.BackColor = System.Drawing.Color.Silver
        Me.pnlZeroOut.Controls.Add(Me.txtSIPzeroOut)
        Me.pnlZeroOut.Controls.Add(Me.Label26)
        Me.pnlZeroOut.Controls.Add(Me.cmbSelectZeroOut)
        Me.pnlZeroOut.Controls.Add(Me.Label28)
        Me.pnlZeroOut.Enabled = False
        Me.pnlZeroOut.Location = New System.Drawing.Point(6, 39)
        Me.pnlZeroOut.Name = "pnlZeroOut"
        Me.pnlZeroOut.Size = New System.Drawing.Size(437, 58)
        Me.pnlZeroOut.TabIndex = 22
        '
        'txtSIPzeroOut
        '
        Me.txtSIPzeroOut.Location = New System.Drawing.Point(237, 35)
        Me.txtSIPzeroOut.Name = "txtSIPzeroOut"
        Me.txtSIPzeroOut.Size = New System.Drawing.Size(143, 20)
        Me.txtSIPzeroOut.TabIndex = 23
        Me.txtSIPzeroOut.Tag = "SipZeroOut"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(14, 35)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(87, 13)
        Me.Label26.TabIndex = 22
        Me.Label26.Text = "Redirect address"
        Me.ToolTip1.SetToolTip(Me.Label26, resources.GetString("Label26.ToolTip"))
        '
        'cmbSelectZeroOut
        '
        Me.cmbSelectZeroOut.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.cmbSelectZeroOut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSelectZeroOut.FormattingEnabled = True
        Me.cmbSelectZeroOut.Items.AddRange(New Object() {"Auto", "PBX", "SIP", "PSTN"})
        Me.cmbSelectZeroOut.Location = New System.Drawing.Point(324, 7)
        Me.cmbSelectZeroOut.Name = "cmbSelectZeroOut"
        Me.cmbSelectZeroOut.Size = New System.Drawing.Size(45, 21)
        Me.cmbSelectZeroOut.TabIndex = 21
        Me.cmbSelectZeroOut.Tag = "SelectZeroOut"
        '
        'Label28
        '
        Me.Label28.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(14, 7)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(89, 13)
        Me.Label28.TabIndex = 20
        Me.Label28.Text = "Redirect call type"
        Me.ToolTip1.SetToolTip(Me.Label28, resources.GetString("Label28.ToolTip"))
        '
        'Label27
        '
        Me.Label27.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(20, 14)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(82, 13)
        Me.Label27.TabIndex = 17
        Me.Label27.Text = "Enable ZeroOut"
        Me.ToolTip1.SetToolTip(Me.Label27, "Enable ZeroOut checkbox selection enables the ZeroOut feature and activates the " & _
                "following fields to be inserted:")
        '
        'chkenableZeroOut
        '
        Me.chkenableZeroOut.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chkenableZeroOut.AutoSize = True
        Me.chkenableZeroOut.Location = New System.Drawing.Point(330, 14)
        Me.chkenableZeroOut.Name = "chkenableZeroOut"
        Me.chkenableZeroOut.Size = New System.Drawing.Size(15, 14)
        Me.chkenableZeroOut.TabIndex = 18
        Me.chkenableZeroOut.Tag = "enablezeroOut"
        Me.ToolTip1.SetToolTip(Me.chkenableZeroOut, resources.GetString("chkenableZeroOut.ToolTip"))
        Me.chkenableZeroOut.UseVisualStyleBackColor = True
        '
        'tbvmsAdvanced
        '
        Me.tbvmsAdvanced.Controls.Add(Me.GroupBox8)
        Me.tbvmsAdvanced.Location = New System.Drawing.Point(4, 22)
        Me.tbvmsAdvanced.Name = "tbvmsAdvanced"
        Me.tbvmsAdvanced.Padding = New System.Windows.Forms.Padding(3)
        Me.tbvmsAdvanced.Size = New System.Drawing.Size(461, 357)
        Me.tbvmsAdvanced.TabIndex = 1
        Me.tbvmsAdvanced.Text = "Advanced"
        Me.tbvmsAdvanced.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox8.Controls.Add(Me.pnlRing)
        Me.GroupBox8.Controls.Add(Me.chkRingingIndication)
        Me.GroupBox8.Controls.Add(Me.Label37)
        Me.GroupBox8.Controls.Add(Me.chkToneIndication)
        Me.GroupBox8.Controls.Add(Me.Label36)
        Me.GroupBox8.Controls.Add(Me.chkVisualIndication)
        Me.GroupBox8.Controls.Add(Me.Label35)
        Me.GroupBox8.Controls.Add(Me.pnlSmS)
        Me.GroupBox8.Controls.Add(Me.chkNotifyViaSMS)
        Me.GroupBox8.Controls.Add(Me.Label33)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(449, 243)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Voice Mail Indication"
        '
        'pnlRing
        '
        Me.pnlRing.BackColor = System.Drawing.Color.Silver
        Me.pnlRing.Controls.Add(Me.cmbSilenceDuration)
        Me.pnlRing.Controls.Add(Me.cmbRingingDuration)
        Me.pnlRing.Controls.Add(Me.Label39)
        Me.pnlRing.Controls.Add(Me.Label38)
        Me.pnlRing.Enabled = False
        Me.pnlRing.Location = New System.Drawing.Point(6, 166)
        Me.pnlRing.Name = "pnlRing"
        Me.pnlRing.Size = New System.Drawing.Size(429, 66)
        Me.pnlRing.TabIndex = 30
        '
        'cmbSilenceDuration
        '
        Me.cmbSilenceDuration.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.cmbSilenceDuration.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSilenceDuration.FormattingEnabled = True
        Me.cmbSilenceDuration.Items.AddRange(New Object() {"1", "3", "5", "10", "15", "20", "30", "45", "60"})
        Me.cmbSilenceDuration.Location = New System.Drawing.Point(291, 33)
        Me.cmbSilenceDuration.Name = "cmbSilenceDuration"
        Me.cmbSilenceDuration.Size = New System.Drawing.Size(45, 21)
        Me.cmbSilenceDuration.TabIndex = 18
        Me.cmbSilenceDuration.Tag = "SilenceDuration"
        '
        'cmbRingingDuration
        '
        Me.cmbRingingDuration.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.cmbRingingDuration.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRingingDuration.FormattingEnabled = True
        Me.cmbRingingDuration.Items.AddRange(New Object() {"0.2", "0.4", "0.6", "0.8", "1.0", "1.2", "1.4", "1.6", "1.8", "2.0"})
        Me.cmbRingingDuration.Location = New System.Drawing.Point(291, 6)
        Me.cmbRingingDuration.Name = "cmbRingingDuration"
        Me.cmbRingingDuration.Size = New System.Drawing.Size(45, 21)
        Me.cmbRingingDuration.TabIndex = 17
        Me.cmbRingingDuration.Tag = "ringDuration"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(13, 30)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(108, 13)
        Me.Label39.TabIndex = 1
        Me.Label39.Text = "Silence duration (min)"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(13, 9)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(96, 13)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "Ring duration (sec)"
        '
        'chkRingingIndication
        '
        Me.chkRingingIndication.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chkRingingIndication.AutoSize = True
        Me.chkRingingIndication.Location = New System.Drawing.Point(327, 142)
        Me.chkRingingIndication.Name = "chkRingingIndication"
        Me.chkRingingIndication.Size = New System.Drawing.Size(15, 14)
        Me.chkRingingIndication.TabIndex = 29
        Me.chkRingingIndication.Tag = "RingingIndication"
        Me.chkRingingIndication.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(19, 142)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(91, 13)
        Me.Label37.TabIndex = 28
        Me.Label37.Text = "Ringing indication"
        Me.ToolTip1.SetToolTip(Me.Label37, resources.GetString("Label37.ToolTip"))
        '
        'chkToneIndication
        '
        Me.chkToneIndication.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chkToneIndication.AutoSize = True
        Me.chkToneIndication.Location = New System.Drawing.Point(327, 115)
        Me.chkToneIndication.Name = "chkToneIndication"
        Me.chkToneIndication.Size = New System.Drawing.Size(15, 14)
        Me.chkToneIndication.TabIndex = 27
        Me.chkToneIndication.Tag = "ToneIndication"
        Me.chkToneIndication.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(19, 116)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(81, 13)
        Me.Label36.TabIndex = 26
        Me.Label36.Text = "Tone Indication"
        Me.ToolTip1.SetToolTip(Me.Label36, "Tone Indication - the user will hear a specific tone when lifting the phone hands" & _
                "et.")
        '
        'chkVisualIndication
        '
        Me.chkVisualIndication.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chkVisualIndication.AutoSize = True
        Me.chkVisualIndication.Location = New System.Drawing.Point(327, 89)
        Me.chkVisualIndication.Name = "chkVisualIndication"
        Me.chkVisualIndication.Size = New System.Drawing.Size(15, 14)
        Me.chkVisualIndication.TabIndex = 25
        Me.chkVisualIndication.Tag = "VisualIndication"
        Me.chkVisualIndication.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(19, 90)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(81, 13)
        Me.Label35.TabIndex = 23
        Me.Label35.Text = "Lamp indication"
        Me.ToolTip1.SetToolTip(Me.Label35, "Lamp Indication depending on the type of phone a visual blinking signal will anno" & _
                "unce a new voice mail.")
        '
        'pnlSmS
        '
        Me.pnlSmS.BackColor = System.Drawing.Color.Silver
        Me.pnlSmS.Controls.Add(Me.txtSMSAddress)
        Me.pnlSmS.Controls.Add(Me.Label34)
        Me.pnlSmS.Enabled = False
        Me.pnlSmS.Location = New System.Drawing.Point(6, 49)
        Me.pnlSmS.Name = "pnlSmS"
        Me.pnlSmS.Size = New System.Drawing.Size(429, 31)
        Me.pnlSmS.TabIndex = 22
        '
        'txtSMSAddress
        '
        Me.txtSMSAddress.Location = New System.Drawing.Point(236, 3)
        Me.txtSMSAddress.Name = "txtSMSAddress"
        Me.txtSMSAddress.Size = New System.Drawing.Size(100, 20)
        Me.txtSMSAddress.TabIndex = 21
        Me.txtSMSAddress.Tag = "SMSAddress"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(13, 10)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(76, 13)
        Me.Label34.TabIndex = 20
        Me.Label34.Text = "Mobile number"
        '
        'chkNotifyViaSMS
        '
        Me.chkNotifyViaSMS.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chkNotifyViaSMS.AutoSize = True
        Me.chkNotifyViaSMS.Location = New System.Drawing.Point(327, 32)
        Me.chkNotifyViaSMS.Name = "chkNotifyViaSMS"
        Me.chkNotifyViaSMS.Size = New System.Drawing.Size(15, 14)
        Me.chkNotifyViaSMS.TabIndex = 19
        Me.chkNotifyViaSMS.Tag = "NotifyViaSMS"
        Me.chkNotifyViaSMS.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(19, 29)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(231, 13)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "Send new voice message notifications via SMS"
        '
        'tbusermgmt
        '
        Me.tbusermgmt.Controls.Add(Me.TabControl1)
        Me.tbusermgmt.Location = New System.Drawing.Point(4, 22)
        Me.tbusermgmt.Name = "tbusermgmt"
        Me.tbusermgmt.Size = New System.Drawing.Size(475, 389)
        Me.tbusermgmt.TabIndex = 2
        Me.tbusermgmt.Text = "User Management"
        Me.tbusermgmt.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tbGeneralSettings)
        Me.TabControl1.Controls.Add(Me.tbSipSettings)
        Me.TabControl1.Controls.Add(Me.sipAdvSettings)
        Me.TabControl1.Controls.Add(Me.tbRemoteSettings)
        Me.TabControl1.Controls.Add(Me.tbVmSettings)
        Me.TabControl1.Controls.Add(Me.tbQueueSettings)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(475, 389)
        Me.TabControl1.TabIndex = 0
        '
        'tbGeneralSettings
        '
        Me.tbGeneralSettings.Controls.Add(Me.GroupBox9)
        Me.tbGeneralSettings.Location = New System.Drawing.Point(4, 22)
        Me.tbGeneralSettings.Name = "tbGeneralSettings"
        Me.tbGeneralSettings.Padding = New System.Windows.Forms.Padding(3)
        Me.tbGeneralSettings.Size = New System.Drawing.Size(467, 363)
        Me.tbGeneralSettings.TabIndex = 1
        Me.tbGeneralSettings.Text = "General Settings"
        Me.tbGeneralSettings.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.chkShowOnPublicDirectory)
        Me.GroupBox9.Controls.Add(Me.Label77)
        Me.GroupBox9.Controls.Add(Me.cmbMailBoxSize)
        Me.GroupBox9.Controls.Add(Me.Label46)
        Me.GroupBox9.Controls.Add(Me.chkCallPolicy)
        Me.GroupBox9.Controls.Add(Me.chkCallRelay)
        Me.GroupBox9.Controls.Add(Me.Label45)
        Me.GroupBox9.Controls.Add(Me.Label44)
        Me.GroupBox9.Controls.Add(Me.cmbextAttachedLine)
        Me.GroupBox9.Controls.Add(Me.Label43)
        Me.GroupBox9.Controls.Add(Me.txtextConfirmPassword)
        Me.GroupBox9.Controls.Add(Me.txtextPassword)
        Me.GroupBox9.Controls.Add(Me.Label42)
        Me.GroupBox9.Controls.Add(Me.Label41)
        Me.GroupBox9.Controls.Add(Me.txtextDisplayName)
        Me.GroupBox9.Controls.Add(Me.Label40)
        Me.GroupBox9.Location = New System.Drawing.Point(11, 13)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(453, 255)
        Me.GroupBox9.TabIndex = 1
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "General Settings"
        '
        'chkShowOnPublicDirectory
        '
        Me.chkShowOnPublicDirectory.AutoSize = True
        Me.chkShowOnPublicDirectory.Location = New System.Drawing.Point(192, 230)
        Me.chkShowOnPublicDirectory.Name = "chkShowOnPublicDirectory"
        Me.chkShowOnPublicDirectory.Size = New System.Drawing.Size(15, 14)
        Me.chkShowOnPublicDirectory.TabIndex = 20
        Me.chkShowOnPublicDirectory.UseVisualStyleBackColor = True
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(23, 229)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(123, 13)
        Me.Label77.TabIndex = 19
        Me.Label77.Text = "Show on public directory"
        '
        'cmbMailBoxSize
        '
        Me.cmbMailBoxSize.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.cmbMailBoxSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMailBoxSize.FormattingEnabled = True
        Me.cmbMailBoxSize.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "10", "12", "15", "20", "25", "30", "35", "40", "45"})
        Me.cmbMailBoxSize.Location = New System.Drawing.Point(192, 203)
        Me.cmbMailBoxSize.Name = "cmbMailBoxSize"
        Me.cmbMailBoxSize.Size = New System.Drawing.Size(45, 21)
        Me.cmbMailBoxSize.TabIndex = 18
        Me.cmbMailBoxSize.Tag = "mailboxSize"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(23, 194)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(154, 13)
        Me.Label46.TabIndex = 12
        Me.Label46.Text = "Percentage of System Memory "
        '
        'chkCallPolicy
        '
        Me.chkCallPolicy.AutoSize = True
        Me.chkCallPolicy.Location = New System.Drawing.Point(192, 169)
        Me.chkCallPolicy.Name = "chkCallPolicy"
        Me.chkCallPolicy.Size = New System.Drawing.Size(15, 14)
        Me.chkCallPolicy.TabIndex = 11
        Me.chkCallPolicy.UseVisualStyleBackColor = True
        '
        'chkCallRelay
        '
        Me.chkCallRelay.AutoSize = True
        Me.chkCallRelay.Location = New System.Drawing.Point(192, 141)
        Me.chkCallRelay.Name = "chkCallRelay"
        Me.chkCallRelay.Size = New System.Drawing.Size(15, 14)
        Me.chkCallRelay.TabIndex = 10
        Me.chkCallRelay.UseVisualStyleBackColor = True
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(23, 170)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(55, 13)
        Me.Label45.TabIndex = 9
        Me.Label45.Text = "Call Policy"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(23, 141)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(54, 13)
        Me.Label44.TabIndex = 8
        Me.Label44.Text = "Call Relay"
        '
        'cmbextAttachedLine
        '
        Me.cmbextAttachedLine.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.cmbextAttachedLine.ContextMenuStrip = Me.cntxtUpdateListItems
        Me.cmbextAttachedLine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbextAttachedLine.FormattingEnabled = True
        Me.cmbextAttachedLine.Location = New System.Drawing.Point(192, 112)
        Me.cmbextAttachedLine.Name = "cmbextAttachedLine"
        Me.cmbextAttachedLine.Size = New System.Drawing.Size(244, 21)
        Me.cmbextAttachedLine.TabIndex = 7
        '
        'Label43
        '
        Me.Label43.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(23, 121)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(73, 13)
        Me.Label43.TabIndex = 6
        Me.Label43.Text = "Attached Line"
        '
        'txtextConfirmPassword
        '
        Me.txtextConfirmPassword.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtextConfirmPassword.Location = New System.Drawing.Point(192, 85)
        Me.txtextConfirmPassword.Name = "txtextConfirmPassword"
        Me.txtextConfirmPassword.Size = New System.Drawing.Size(126, 20)
        Me.txtextConfirmPassword.TabIndex = 5
        '
        'txtextPassword
        '
        Me.txtextPassword.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtextPassword.Location = New System.Drawing.Point(192, 58)
        Me.txtextPassword.Name = "txtextPassword"
        Me.txtextPassword.Size = New System.Drawing.Size(126, 20)
        Me.txtextPassword.TabIndex = 4
        '
        'Label42
        '
        Me.Label42.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(23, 88)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(91, 13)
        Me.Label42.TabIndex = 3
        Me.Label42.Text = "Confirm Password"
        '
        'Label41
        '
        Me.Label41.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(23, 61)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(53, 13)
        Me.Label41.TabIndex = 2
        Me.Label41.Text = "Password"
        '
        'txtextDisplayName
        '
        Me.txtextDisplayName.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtextDisplayName.Location = New System.Drawing.Point(192, 25)
        Me.txtextDisplayName.Name = "txtextDisplayName"
        Me.txtextDisplayName.Size = New System.Drawing.Size(244, 20)
        Me.txtextDisplayName.TabIndex = 1
        '
        'Label40
        '
        Me.Label40.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(23, 28)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(72, 13)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "Display Name"
        '
        'tbSipSettings
        '
        Me.tbSipSettings.Controls.Add(Me.GroupBox10)
        Me.tbSipSettings.Location = New System.Drawing.Point(4, 22)
        Me.tbSipSettings.Name = "tbSipSettings"
        Me.tbSipSettings.Size = New System.Drawing.Size(467, 363)
        Me.tbSipSettings.TabIndex = 3
        Me.tbSipSettings.Text = "SIP Settings"
        Me.tbSipSettings.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.chkSipRegistration)
        Me.GroupBox10.Controls.Add(Me.Label52)
        Me.GroupBox10.Controls.Add(Me.txtsipPort)
        Me.GroupBox10.Controls.Add(Me.Label51)
        Me.GroupBox10.Controls.Add(Me.txtsipServer)
        Me.GroupBox10.Controls.Add(Me.txtSipConfirmPassword)
        Me.GroupBox10.Controls.Add(Me.txtsipPassword)
        Me.GroupBox10.Controls.Add(Me.txtsipName)
        Me.GroupBox10.Controls.Add(Me.Label50)
        Me.GroupBox10.Controls.Add(Me.Label49)
        Me.GroupBox10.Controls.Add(Me.Label48)
        Me.GroupBox10.Controls.Add(Me.Label47)
        Me.GroupBox10.Location = New System.Drawing.Point(9, 13)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(455, 223)
        Me.GroupBox10.TabIndex = 0
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "SIP Registration Settings"
        '
        'chkSipRegistration
        '
        Me.chkSipRegistration.AutoSize = True
        Me.chkSipRegistration.Location = New System.Drawing.Point(207, 193)
        Me.chkSipRegistration.Name = "chkSipRegistration"
        Me.chkSipRegistration.Size = New System.Drawing.Size(15, 14)
        Me.chkSipRegistration.TabIndex = 11
        Me.chkSipRegistration.Tag = "SipReg"
        Me.chkSipRegistration.UseVisualStyleBackColor = True
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(15, 194)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(81, 13)
        Me.Label52.TabIndex = 10
        Me.Label52.Text = "Sip Registration"
        '
        'txtsipPort
        '
        Me.txtsipPort.Location = New System.Drawing.Point(207, 164)
        Me.txtsipPort.Name = "txtsipPort"
        Me.txtsipPort.Size = New System.Drawing.Size(147, 20)
        Me.txtsipPort.TabIndex = 9
        Me.txtsipPort.Tag = "SipPort"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(15, 167)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(44, 13)
        Me.Label51.TabIndex = 8
        Me.Label51.Text = "Sip Port"
        '
        'txtsipServer
        '
        Me.txtsipServer.Location = New System.Drawing.Point(207, 133)
        Me.txtsipServer.Name = "txtsipServer"
        Me.txtsipServer.Size = New System.Drawing.Size(147, 20)
        Me.txtsipServer.TabIndex = 7
        Me.txtsipServer.Tag = "SipServer"
        '
        'txtSipConfirmPassword
        '
        Me.txtSipConfirmPassword.Location = New System.Drawing.Point(207, 96)
        Me.txtSipConfirmPassword.Name = "txtSipConfirmPassword"
        Me.txtSipConfirmPassword.Size = New System.Drawing.Size(147, 20)
        Me.txtSipConfirmPassword.TabIndex = 6
        '
        'txtsipPassword
        '
        Me.txtsipPassword.Location = New System.Drawing.Point(207, 64)
        Me.txtsipPassword.Name = "txtsipPassword"
        Me.txtsipPassword.Size = New System.Drawing.Size(147, 20)
        Me.txtsipPassword.TabIndex = 5
        Me.txtsipPassword.Tag = "SipPassword"
        '
        'txtsipName
        '
        Me.txtsipName.Location = New System.Drawing.Point(207, 34)
        Me.txtsipName.Name = "txtsipName"
        Me.txtsipName.Size = New System.Drawing.Size(147, 20)
        Me.txtsipName.TabIndex = 4
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(15, 136)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(58, 13)
        Me.Label50.TabIndex = 3
        Me.Label50.Text = "SIP Server"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(15, 99)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(91, 13)
        Me.Label49.TabIndex = 2
        Me.Label49.Text = "Confirm Password"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(15, 67)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(53, 13)
        Me.Label48.TabIndex = 1
        Me.Label48.Text = "Password"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(15, 37)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(60, 13)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "User Name"
        '
        'sipAdvSettings
        '
        Me.sipAdvSettings.Controls.Add(Me.GroupBox11)
        Me.sipAdvSettings.Location = New System.Drawing.Point(4, 22)
        Me.sipAdvSettings.Name = "sipAdvSettings"
        Me.sipAdvSettings.Size = New System.Drawing.Size(467, 363)
        Me.sipAdvSettings.TabIndex = 4
        Me.sipAdvSettings.Text = "SIP Adv Settings"
        Me.sipAdvSettings.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.txtPort)
        Me.GroupBox11.Controls.Add(Me.txtOutBound_backup_port)
        Me.GroupBox11.Controls.Add(Me.txtOutBound_Backup_host_address)
        Me.GroupBox11.Controls.Add(Me.Label64)
        Me.GroupBox11.Controls.Add(Me.Label65)
        Me.GroupBox11.Controls.Add(Me.Label63)
        Me.GroupBox11.Controls.Add(Me.txtBackup_port)
        Me.GroupBox11.Controls.Add(Me.txtBackup_Host_Address)
        Me.GroupBox11.Controls.Add(Me.Label61)
        Me.GroupBox11.Controls.Add(Me.Label62)
        Me.GroupBox11.Controls.Add(Me.txtHostAddress)
        Me.GroupBox11.Controls.Add(Me.Label60)
        Me.GroupBox11.Controls.Add(Me.Label59)
        Me.GroupBox11.Controls.Add(Me.Label58)
        Me.GroupBox11.Controls.Add(Me.Label57)
        Me.GroupBox11.Controls.Add(Me.cmbrtpPriority)
        Me.GroupBox11.Controls.Add(Me.Label56)
        Me.GroupBox11.Controls.Add(Me.txtping_timeout)
        Me.GroupBox11.Controls.Add(Me.Label55)
        Me.GroupBox11.Controls.Add(Me.chkneed_ping_server)
        Me.GroupBox11.Controls.Add(Me.Label54)
        Me.GroupBox11.Controls.Add(Me.txtuser_id)
        Me.GroupBox11.Controls.Add(Me.Label53)
        Me.GroupBox11.Location = New System.Drawing.Point(8, 13)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(455, 347)
        Me.GroupBox11.TabIndex = 0
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "SIP Advanced Settings"
        '
        'txtPort
        '
        Me.txtPort.Location = New System.Drawing.Point(211, 168)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Size = New System.Drawing.Size(60, 20)
        Me.txtPort.TabIndex = 35
        '
        'txtOutBound_backup_port
        '
        Me.txtOutBound_backup_port.Location = New System.Drawing.Point(211, 314)
        Me.txtOutBound_backup_port.Name = "txtOutBound_backup_port"
        Me.txtOutBound_backup_port.Size = New System.Drawing.Size(60, 20)
        Me.txtOutBound_backup_port.TabIndex = 34
        '
        'txtOutBound_Backup_host_address
        '
        Me.txtOutBound_Backup_host_address.Location = New System.Drawing.Point(211, 288)
        Me.txtOutBound_Backup_host_address.Name = "txtOutBound_Backup_host_address"
        Me.txtOutBound_Backup_host_address.Size = New System.Drawing.Size(199, 20)
        Me.txtOutBound_Backup_host_address.TabIndex = 33
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label64.Location = New System.Drawing.Point(26, 317)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(26, 13)
        Me.Label64.TabIndex = 32
        Me.Label64.Text = "Port"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label65.Location = New System.Drawing.Point(26, 295)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(69, 13)
        Me.Label65.TabIndex = 31
        Me.Label65.Text = "Host address"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(18, 263)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(245, 13)
        Me.Label63.TabIndex = 30
        Me.Label63.Text = "Outbound Proxy for Secondary SIP Server"
        '
        'txtBackup_port
        '
        Me.txtBackup_port.Location = New System.Drawing.Point(211, 234)
        Me.txtBackup_port.Name = "txtBackup_port"
        Me.txtBackup_port.Size = New System.Drawing.Size(60, 20)
        Me.txtBackup_port.TabIndex = 29
        '
        'txtBackup_Host_Address
        '
        Me.txtBackup_Host_Address.Location = New System.Drawing.Point(211, 208)
        Me.txtBackup_Host_Address.Name = "txtBackup_Host_Address"
        Me.txtBackup_Host_Address.Size = New System.Drawing.Size(199, 20)
        Me.txtBackup_Host_Address.TabIndex = 28
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label61.Location = New System.Drawing.Point(26, 237)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(26, 13)
        Me.Label61.TabIndex = 27
        Me.Label61.Text = "Port"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label62.Location = New System.Drawing.Point(26, 215)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(69, 13)
        Me.Label62.TabIndex = 26
        Me.Label62.Text = "Host address"
        '
        'txtHostAddress
        '
        Me.txtHostAddress.Location = New System.Drawing.Point(211, 143)
        Me.txtHostAddress.Name = "txtHostAddress"
        Me.txtHostAddress.Size = New System.Drawing.Size(199, 20)
        Me.txtHostAddress.TabIndex = 24
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(18, 190)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(132, 13)
        Me.Label60.TabIndex = 23
        Me.Label60.Text = "Secondary SIP Server"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label59.Location = New System.Drawing.Point(26, 168)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(26, 13)
        Me.Label59.TabIndex = 22
        Me.Label59.Text = "Port"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label58.Location = New System.Drawing.Point(26, 146)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(69, 13)
        Me.Label58.TabIndex = 21
        Me.Label58.Text = "Host address"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(18, 122)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(97, 13)
        Me.Label57.TabIndex = 20
        Me.Label57.Text = "Outbound Proxy"
        '
        'cmbrtpPriority
        '
        Me.cmbrtpPriority.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.cmbrtpPriority.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbrtpPriority.FormattingEnabled = True
        Me.cmbrtpPriority.Items.AddRange(New Object() {"low", "medium", "high"})
        Me.cmbrtpPriority.Location = New System.Drawing.Point(211, 91)
        Me.cmbrtpPriority.Name = "cmbrtpPriority"
        Me.cmbrtpPriority.Size = New System.Drawing.Size(100, 21)
        Me.cmbrtpPriority.TabIndex = 19
        Me.cmbrtpPriority.Tag = "rtpPriority"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(18, 94)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(87, 13)
        Me.Label56.TabIndex = 6
        Me.Label56.Text = "RTP priority level"
        '
        'txtping_timeout
        '
        Me.txtping_timeout.Location = New System.Drawing.Point(211, 65)
        Me.txtping_timeout.Name = "txtping_timeout"
        Me.txtping_timeout.Size = New System.Drawing.Size(100, 20)
        Me.txtping_timeout.TabIndex = 5
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(18, 68)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(71, 13)
        Me.Label55.TabIndex = 4
        Me.Label55.Text = "Timeout (sec)"
        '
        'chkneed_ping_server
        '
        Me.chkneed_ping_server.AutoSize = True
        Me.chkneed_ping_server.Location = New System.Drawing.Point(211, 45)
        Me.chkneed_ping_server.Name = "chkneed_ping_server"
        Me.chkneed_ping_server.Size = New System.Drawing.Size(15, 14)
        Me.chkneed_ping_server.TabIndex = 3
        Me.chkneed_ping_server.UseVisualStyleBackColor = True
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(18, 45)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(176, 13)
        Me.Label54.TabIndex = 2
        Me.Label54.Text = "Send Keep-alive Messages to proxy"
        '
        'txtuser_id
        '
        Me.txtuser_id.Location = New System.Drawing.Point(211, 19)
        Me.txtuser_id.Name = "txtuser_id"
        Me.txtuser_id.Size = New System.Drawing.Size(192, 20)
        Me.txtuser_id.TabIndex = 1
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(18, 22)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(131, 13)
        Me.Label53.TabIndex = 0
        Me.Label53.Text = "Authentication User Name"
        '
        'tbRemoteSettings
        '
        Me.tbRemoteSettings.Controls.Add(Me.GroupBox12)
        Me.tbRemoteSettings.Location = New System.Drawing.Point(4, 22)
        Me.tbRemoteSettings.Name = "tbRemoteSettings"
        Me.tbRemoteSettings.Size = New System.Drawing.Size(467, 363)
        Me.tbRemoteSettings.TabIndex = 2
        Me.tbRemoteSettings.Text = "Remote Settings"
        Me.tbRemoteSettings.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.chkRemoteExtEnable)
        Me.GroupBox12.Controls.Add(Me.Label66)
        Me.GroupBox12.Controls.Add(Me.grpRemoteSettings)
        Me.GroupBox12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox12.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(467, 363)
        Me.GroupBox12.TabIndex = 1
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "SIP Remote Extension Settings"
        '
        'chkRemoteExtEnable
        '
        Me.chkRemoteExtEnable.AutoSize = True
        Me.chkRemoteExtEnable.Location = New System.Drawing.Point(160, 30)
        Me.chkRemoteExtEnable.Name = "chkRemoteExtEnable"
        Me.chkRemoteExtEnable.Size = New System.Drawing.Size(15, 14)
        Me.chkRemoteExtEnable.TabIndex = 2
        Me.chkRemoteExtEnable.UseVisualStyleBackColor = True
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(24, 27)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(40, 13)
        Me.Label66.TabIndex = 1
        Me.Label66.Text = "Enable"
        '
        'grpRemoteSettings
        '
        Me.grpRemoteSettings.Controls.Add(Me.txtRemoteExtPswd)
        Me.grpRemoteSettings.Controls.Add(Me.txtremoteExtUN)
        Me.grpRemoteSettings.Controls.Add(Me.chkSymmetricRTP)
        Me.grpRemoteSettings.Controls.Add(Me.chkremoteExtExclusive)
        Me.grpRemoteSettings.Controls.Add(Me.chkRemoteRTPProxy)
        Me.grpRemoteSettings.Controls.Add(Me.Label71)
        Me.grpRemoteSettings.Controls.Add(Me.Label70)
        Me.grpRemoteSettings.Controls.Add(Me.Label69)
        Me.grpRemoteSettings.Controls.Add(Me.Label68)
        Me.grpRemoteSettings.Controls.Add(Me.Label67)
        Me.grpRemoteSettings.Enabled = False
        Me.grpRemoteSettings.Location = New System.Drawing.Point(6, 50)
        Me.grpRemoteSettings.Name = "grpRemoteSettings"
        Me.grpRemoteSettings.Size = New System.Drawing.Size(446, 170)
        Me.grpRemoteSettings.TabIndex = 0
        Me.grpRemoteSettings.TabStop = False
        '
        'txtRemoteExtPswd
        '
        Me.txtRemoteExtPswd.Location = New System.Drawing.Point(174, 50)
        Me.txtRemoteExtPswd.Name = "txtRemoteExtPswd"
        Me.txtRemoteExtPswd.Size = New System.Drawing.Size(192, 20)
        Me.txtRemoteExtPswd.TabIndex = 11
        '
        'txtremoteExtUN
        '
        Me.txtremoteExtUN.Location = New System.Drawing.Point(174, 24)
        Me.txtremoteExtUN.Name = "txtremoteExtUN"
        Me.txtremoteExtUN.Size = New System.Drawing.Size(192, 20)
        Me.txtremoteExtUN.TabIndex = 10
        '
        'chkSymmetricRTP
        '
        Me.chkSymmetricRTP.AutoSize = True
        Me.chkSymmetricRTP.Location = New System.Drawing.Point(351, 134)
        Me.chkSymmetricRTP.Name = "chkSymmetricRTP"
        Me.chkSymmetricRTP.Size = New System.Drawing.Size(15, 14)
        Me.chkSymmetricRTP.TabIndex = 9
        Me.chkSymmetricRTP.UseVisualStyleBackColor = True
        '
        'chkremoteExtExclusive
        '
        Me.chkremoteExtExclusive.AutoSize = True
        Me.chkremoteExtExclusive.Location = New System.Drawing.Point(351, 111)
        Me.chkremoteExtExclusive.Name = "chkremoteExtExclusive"
        Me.chkremoteExtExclusive.Size = New System.Drawing.Size(15, 14)
        Me.chkremoteExtExclusive.TabIndex = 8
        Me.chkremoteExtExclusive.UseVisualStyleBackColor = True
        '
        'chkRemoteRTPProxy
        '
        Me.chkRemoteRTPProxy.AutoSize = True
        Me.chkRemoteRTPProxy.Location = New System.Drawing.Point(351, 82)
        Me.chkRemoteRTPProxy.Name = "chkRemoteRTPProxy"
        Me.chkRemoteRTPProxy.Size = New System.Drawing.Size(15, 14)
        Me.chkRemoteRTPProxy.TabIndex = 7
        Me.chkRemoteRTPProxy.UseVisualStyleBackColor = True
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(18, 134)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(73, 13)
        Me.Label71.TabIndex = 4
        Me.Label71.Text = "Symmetric RP"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(18, 111)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(247, 13)
        Me.Label70.TabIndex = 3
        Me.Label70.Text = "Fallback To Local Extension When Not Registered"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(18, 82)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(94, 13)
        Me.Label69.TabIndex = 2
        Me.Label69.Text = "Enable RTP Proxy"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(18, 57)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(53, 13)
        Me.Label68.TabIndex = 1
        Me.Label68.Text = "Password"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(18, 31)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(55, 13)
        Me.Label67.TabIndex = 0
        Me.Label67.Text = "Username"
        '
        'tbVmSettings
        '
        Me.tbVmSettings.Controls.Add(Me.GroupBox13)
        Me.tbVmSettings.Location = New System.Drawing.Point(4, 22)
        Me.tbVmSettings.Name = "tbVmSettings"
        Me.tbVmSettings.Size = New System.Drawing.Size(467, 363)
        Me.tbVmSettings.TabIndex = 5
        Me.tbVmSettings.Text = "Voice Mail Settings"
        Me.tbVmSettings.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.rdoUseExternalVoiceMail)
        Me.GroupBox13.Controls.Add(Me.rdoUseInternalVoiceMail)
        Me.GroupBox13.Controls.Add(Me.rdoDisableVoiceMail)
        Me.GroupBox13.Controls.Add(Me.grpExternalVoiceMail)
        Me.GroupBox13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox13.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(467, 363)
        Me.GroupBox13.TabIndex = 0
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Voice Mailbox Settings"
        '
        'rdoUseExternalVoiceMail
        '
        Me.rdoUseExternalVoiceMail.AutoSize = True
        Me.rdoUseExternalVoiceMail.Location = New System.Drawing.Point(43, 65)
        Me.rdoUseExternalVoiceMail.Name = "rdoUseExternalVoiceMail"
        Me.rdoUseExternalVoiceMail.Size = New System.Drawing.Size(137, 17)
        Me.rdoUseExternalVoiceMail.TabIndex = 6
        Me.rdoUseExternalVoiceMail.Text = "Use External Voice Mail"
        Me.rdoUseExternalVoiceMail.UseVisualStyleBackColor = True
        '
        'rdoUseInternalVoiceMail
        '
        Me.rdoUseInternalVoiceMail.AutoSize = True
        Me.rdoUseInternalVoiceMail.Checked = True
        Me.rdoUseInternalVoiceMail.Location = New System.Drawing.Point(43, 42)
        Me.rdoUseInternalVoiceMail.Name = "rdoUseInternalVoiceMail"
        Me.rdoUseInternalVoiceMail.Size = New System.Drawing.Size(134, 17)
        Me.rdoUseInternalVoiceMail.TabIndex = 5
        Me.rdoUseInternalVoiceMail.TabStop = True
        Me.rdoUseInternalVoiceMail.Text = "Use Internal Voice Mail"
        Me.rdoUseInternalVoiceMail.UseVisualStyleBackColor = True
        '
        'rdoDisableVoiceMail
        '
        Me.rdoDisableVoiceMail.AutoSize = True
        Me.rdoDisableVoiceMail.Location = New System.Drawing.Point(43, 19)
        Me.rdoDisableVoiceMail.Name = "rdoDisableVoiceMail"
        Me.rdoDisableVoiceMail.Size = New System.Drawing.Size(112, 17)
        Me.rdoDisableVoiceMail.TabIndex = 4
        Me.rdoDisableVoiceMail.TabStop = True
        Me.rdoDisableVoiceMail.Text = "Disable Voice Mail"
        Me.rdoDisableVoiceMail.UseVisualStyleBackColor = True
        '
        'grpExternalVoiceMail
        '
        Me.grpExternalVoiceMail.Controls.Add(Me.pnlIndependent)
        Me.grpExternalVoiceMail.Controls.Add(Me.pnlProxyControlled)
        Me.grpExternalVoiceMail.Controls.Add(Me.rdoExtVoice_mail_type)
        Me.grpExternalVoiceMail.Controls.Add(Me.rdoProxyControlledMailBoxType)
        Me.grpExternalVoiceMail.Enabled = False
        Me.grpExternalVoiceMail.Location = New System.Drawing.Point(8, 108)
        Me.grpExternalVoiceMail.Name = "grpExternalVoiceMail"
        Me.grpExternalVoiceMail.Size = New System.Drawing.Size(453, 154)
        Me.grpExternalVoiceMail.TabIndex = 0
        Me.grpExternalVoiceMail.TabStop = False
        '
        'pnlIndependent
        '
        Me.pnlIndependent.BackColor = System.Drawing.Color.Silver
        Me.pnlIndependent.Controls.Add(Me.txtMailBoxURI)
        Me.pnlIndependent.Controls.Add(Me.Label73)
        Me.pnlIndependent.Enabled = False
        Me.pnlIndependent.Location = New System.Drawing.Point(186, 91)
        Me.pnlIndependent.Name = "pnlIndependent"
        Me.pnlIndependent.Size = New System.Drawing.Size(258, 57)
        Me.pnlIndependent.TabIndex = 3
        '
        'txtMailBoxURI
        '
        Me.txtMailBoxURI.Location = New System.Drawing.Point(16, 26)
        Me.txtMailBoxURI.Name = "txtMailBoxURI"
        Me.txtMailBoxURI.Size = New System.Drawing.Size(226, 20)
        Me.txtMailBoxURI.TabIndex = 2
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(13, 10)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(68, 13)
        Me.Label73.TabIndex = 0
        Me.Label73.Text = "Mailbox URI "
        '
        'pnlProxyControlled
        '
        Me.pnlProxyControlled.BackColor = System.Drawing.Color.Silver
        Me.pnlProxyControlled.Controls.Add(Me.txtVoiceMailURI)
        Me.pnlProxyControlled.Controls.Add(Me.Label72)
        Me.pnlProxyControlled.Location = New System.Drawing.Point(186, 19)
        Me.pnlProxyControlled.Name = "pnlProxyControlled"
        Me.pnlProxyControlled.Size = New System.Drawing.Size(258, 57)
        Me.pnlProxyControlled.TabIndex = 2
        '
        'txtVoiceMailURI
        '
        Me.txtVoiceMailURI.Location = New System.Drawing.Point(16, 26)
        Me.txtVoiceMailURI.Name = "txtVoiceMailURI"
        Me.txtVoiceMailURI.Size = New System.Drawing.Size(226, 20)
        Me.txtVoiceMailURI.TabIndex = 3
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(13, 10)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(141, 13)
        Me.Label72.TabIndex = 0
        Me.Label72.Text = "Voice Mail Retrieve SIP URI"
        '
        'rdoExtVoice_mail_type
        '
        Me.rdoExtVoice_mail_type.AutoSize = True
        Me.rdoExtVoice_mail_type.Location = New System.Drawing.Point(13, 110)
        Me.rdoExtVoice_mail_type.Name = "rdoExtVoice_mail_type"
        Me.rdoExtVoice_mail_type.Size = New System.Drawing.Size(124, 17)
        Me.rdoExtVoice_mail_type.TabIndex = 1
        Me.rdoExtVoice_mail_type.TabStop = True
        Me.rdoExtVoice_mail_type.Text = "Independent Mailbox"
        Me.rdoExtVoice_mail_type.UseVisualStyleBackColor = True
        '
        'rdoProxyControlledMailBoxType
        '
        Me.rdoProxyControlledMailBoxType.AutoSize = True
        Me.rdoProxyControlledMailBoxType.Checked = True
        Me.rdoProxyControlledMailBoxType.Location = New System.Drawing.Point(13, 41)
        Me.rdoProxyControlledMailBoxType.Name = "rdoProxyControlledMailBoxType"
        Me.rdoProxyControlledMailBoxType.Size = New System.Drawing.Size(167, 17)
        Me.rdoProxyControlledMailBoxType.TabIndex = 0
        Me.rdoProxyControlledMailBoxType.TabStop = True
        Me.rdoProxyControlledMailBoxType.Text = "Proxy Controlled Mailbox Type"
        Me.rdoProxyControlledMailBoxType.UseVisualStyleBackColor = True
        '
        'tbQueueSettings
        '
        Me.tbQueueSettings.Controls.Add(Me.GroupBox14)
        Me.tbQueueSettings.Location = New System.Drawing.Point(4, 22)
        Me.tbQueueSettings.Name = "tbQueueSettings"
        Me.tbQueueSettings.Padding = New System.Windows.Forms.Padding(3)
        Me.tbQueueSettings.Size = New System.Drawing.Size(467, 363)
        Me.tbQueueSettings.TabIndex = 0
        Me.tbQueueSettings.Text = "Queue Settings"
        Me.tbQueueSettings.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.grpQueueSettings)
        Me.GroupBox14.Controls.Add(Me.chkcallQueueEnable)
        Me.GroupBox14.Controls.Add(Me.Label74)
        Me.GroupBox14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox14.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(461, 357)
        Me.GroupBox14.TabIndex = 0
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Queue Settings"
        '
        'grpQueueSettings
        '
        Me.grpQueueSettings.Controls.Add(Me.txtCallQueueappearance)
        Me.grpQueueSettings.Controls.Add(Me.Label76)
        Me.grpQueueSettings.Controls.Add(Me.txtCallQueueSize)
        Me.grpQueueSettings.Controls.Add(Me.Label75)
        Me.grpQueueSettings.Enabled = False
        Me.grpQueueSettings.Location = New System.Drawing.Point(6, 56)
        Me.grpQueueSettings.Name = "grpQueueSettings"
        Me.grpQueueSettings.Size = New System.Drawing.Size(443, 89)
        Me.grpQueueSettings.TabIndex = 5
        Me.grpQueueSettings.TabStop = False
        '
        'txtCallQueueappearance
        '
        Me.txtCallQueueappearance.Location = New System.Drawing.Point(180, 49)
        Me.txtCallQueueappearance.Name = "txtCallQueueappearance"
        Me.txtCallQueueappearance.Size = New System.Drawing.Size(100, 20)
        Me.txtCallQueueappearance.TabIndex = 7
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(34, 56)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(118, 13)
        Me.Label76.TabIndex = 6
        Me.Label76.Text = "Queue line appearance"
        '
        'txtCallQueueSize
        '
        Me.txtCallQueueSize.Location = New System.Drawing.Point(180, 23)
        Me.txtCallQueueSize.Name = "txtCallQueueSize"
        Me.txtCallQueueSize.Size = New System.Drawing.Size(100, 20)
        Me.txtCallQueueSize.TabIndex = 5
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(34, 30)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(82, 13)
        Me.Label75.TabIndex = 4
        Me.Label75.Text = "Call Queue Size"
        '
        'chkcallQueueEnable
        '
        Me.chkcallQueueEnable.AutoSize = True
        Me.chkcallQueueEnable.Location = New System.Drawing.Point(186, 36)
        Me.chkcallQueueEnable.Name = "chkcallQueueEnable"
        Me.chkcallQueueEnable.Size = New System.Drawing.Size(15, 14)
        Me.chkcallQueueEnable.TabIndex = 4
        Me.chkcallQueueEnable.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(24, 33)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(40, 13)
        Me.Label74.TabIndex = 3
        Me.Label74.Text = "Enable"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.WizardToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(732, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewUserToolStripMenuItem, Me.LoadQuadroConfigFileToolStripMenuItem, Me.SaveToolStripMenuItem, Me.SaveQuadroConfigFileToolStripMenuItem, Me.BuildLCFForEachExternsionToolStripMenuItem, Me.PrintToolStripMenuItem1, Me.PrintpreviewToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'NewUserToolStripMenuItem
        '
        Me.NewUserToolStripMenuItem.Image = CType(resources.GetObject("NewUserToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewUserToolStripMenuItem.Name = "NewUserToolStripMenuItem"
        Me.NewUserToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.NewUserToolStripMenuItem.Text = "New Extension"
        '
        'LoadQuadroConfigFileToolStripMenuItem
        '
        Me.LoadQuadroConfigFileToolStripMenuItem.Image = CType(resources.GetObject("LoadQuadroConfigFileToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LoadQuadroConfigFileToolStripMenuItem.Name = "LoadQuadroConfigFileToolStripMenuItem"
        Me.LoadQuadroConfigFileToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.LoadQuadroConfigFileToolStripMenuItem.Text = "Load Quadro Manager Config File"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Enabled = False
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'SaveQuadroConfigFileToolStripMenuItem
        '
        Me.SaveQuadroConfigFileToolStripMenuItem.Image = CType(resources.GetObject("SaveQuadroConfigFileToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveQuadroConfigFileToolStripMenuItem.Name = "SaveQuadroConfigFileToolStripMenuItem"
        Me.SaveQuadroConfigFileToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.SaveQuadroConfigFileToolStripMenuItem.Text = "Save As"
        '
        'BuildLCFForEachExternsionToolStripMenuItem
        '
        Me.BuildLCFForEachExternsionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExtensionCreationToolStripMenuItem, Me.ExtensionConfigurationToolStripMenuItem, Me.BothCreationConfigurationToolStripMenuItem, Me.UploadOrderInformationToolStripMenuItem})
        Me.BuildLCFForEachExternsionToolStripMenuItem.Name = "BuildLCFForEachExternsionToolStripMenuItem"
        Me.BuildLCFForEachExternsionToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.BuildLCFForEachExternsionToolStripMenuItem.Text = "Deployment"
        '
        'ExtensionCreationToolStripMenuItem
        '
        Me.ExtensionCreationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectedToolStripMenuItem, Me.AllToolStripMenuItem})
        Me.ExtensionCreationToolStripMenuItem.Name = "ExtensionCreationToolStripMenuItem"
        Me.ExtensionCreationToolStripMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.ExtensionCreationToolStripMenuItem.Text = "Extension Creation"
        Me.ExtensionCreationToolStripMenuItem.ToolTipText = "Builds an Extension"
        '
        'SelectedToolStripMenuItem
        '
        Me.SelectedToolStripMenuItem.Name = "SelectedToolStripMenuItem"
        Me.SelectedToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.SelectedToolStripMenuItem.Text = "Selected"
        '
        'AllToolStripMenuItem
        '
        Me.AllToolStripMenuItem.Name = "AllToolStripMenuItem"
        Me.AllToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.AllToolStripMenuItem.Text = "All"
        '
        'ExtensionConfigurationToolStripMenuItem
        '
        Me.ExtensionConfigurationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectedToolStripMenuItem1})
        Me.ExtensionConfigurationToolStripMenuItem.Name = "ExtensionConfigurationToolStripMenuItem"
        Me.ExtensionConfigurationToolStripMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.ExtensionConfigurationToolStripMenuItem.Text = "Extension Configuration"
        Me.ExtensionConfigurationToolStripMenuItem.ToolTipText = "Configure and extension"
        '
        'SelectedToolStripMenuItem1
        '
        Me.SelectedToolStripMenuItem1.Name = "SelectedToolStripMenuItem1"
        Me.SelectedToolStripMenuItem1.Size = New System.Drawing.Size(126, 22)
        Me.SelectedToolStripMenuItem1.Text = "Selected"
        '
        'BothCreationConfigurationToolStripMenuItem
        '
        Me.BothCreationConfigurationToolStripMenuItem.Image = CType(resources.GetObject("BothCreationConfigurationToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BothCreationConfigurationToolStripMenuItem.Name = "BothCreationConfigurationToolStripMenuItem"
        Me.BothCreationConfigurationToolStripMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.BothCreationConfigurationToolStripMenuItem.Text = "Both Creation & Configuration (ALL) "
        '
        'UploadOrderInformationToolStripMenuItem
        '
        Me.UploadOrderInformationToolStripMenuItem.Image = CType(resources.GetObject("UploadOrderInformationToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UploadOrderInformationToolStripMenuItem.Name = "UploadOrderInformationToolStripMenuItem"
        Me.UploadOrderInformationToolStripMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.UploadOrderInformationToolStripMenuItem.Text = "Upload order information"
        '
        'PrintToolStripMenuItem1
        '
        Me.PrintToolStripMenuItem1.Image = CType(resources.GetObject("PrintToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.PrintToolStripMenuItem1.Name = "PrintToolStripMenuItem1"
        Me.PrintToolStripMenuItem1.Size = New System.Drawing.Size(245, 22)
        Me.PrintToolStripMenuItem1.Text = "Print"
        '
        'PrintpreviewToolStripMenuItem
        '
        Me.PrintpreviewToolStripMenuItem.Name = "PrintpreviewToolStripMenuItem"
        Me.PrintpreviewToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.PrintpreviewToolStripMenuItem.Text = "Print Preview"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearListToolStripMenuItem, Me.ReloadSplashScreenToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'ClearListToolStripMenuItem
        '
        Me.ClearListToolStripMenuItem.Name = "ClearListToolStripMenuItem"
        Me.ClearListToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ClearListToolStripMenuItem.Text = "Clear list"
        '
        'ReloadSplashScreenToolStripMenuItem
        '
        Me.ReloadSplashScreenToolStripMenuItem.Name = "ReloadSplashScreenToolStripMenuItem"
        Me.ReloadSplashScreenToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ReloadSplashScreenToolStripMenuItem.Text = "Reload Splash Screen"
        '
        'WizardToolStripMenuItem
        '
        Me.WizardToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExtensionBuilderToolStripMenuItem, Me.LineBuilderToolStripMenuItem})
        Me.WizardToolStripMenuItem.Name = "WizardToolStripMenuItem"
        Me.WizardToolStripMenuItem.Size = New System.Drawing.Size(51, 20)
        Me.WizardToolStripMenuItem.Text = "Builder"
        '
        'ExtensionBuilderToolStripMenuItem
        '
        Me.ExtensionBuilderToolStripMenuItem.Image = CType(resources.GetObject("ExtensionBuilderToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExtensionBuilderToolStripMenuItem.Name = "ExtensionBuilderToolStripMenuItem"
        Me.ExtensionBuilderToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.ExtensionBuilderToolStripMenuItem.Text = "Quick Extension Builder"
        '
        'LineBuilderToolStripMenuItem
        '
        Me.LineBuilderToolStripMenuItem.Image = CType(resources.GetObject("LineBuilderToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LineBuilderToolStripMenuItem.Name = "LineBuilderToolStripMenuItem"
        Me.LineBuilderToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.LineBuilderToolStripMenuItem.Text = "Line Builder"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.InstallNewKeyToolStripMenuItem, Me.HelpFileToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'InstallNewKeyToolStripMenuItem
        '
        Me.InstallNewKeyToolStripMenuItem.Name = "InstallNewKeyToolStripMenuItem"
        Me.InstallNewKeyToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.InstallNewKeyToolStripMenuItem.Text = "Install New Key"
        '
        'HelpFileToolStripMenuItem
        '
        Me.HelpFileToolStripMenuItem.Name = "HelpFileToolStripMenuItem"
        Me.HelpFileToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.HelpFileToolStripMenuItem.Text = "Help File"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblExtName, Me.lblLoadPath})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 509)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(732, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblExtName
        '
        Me.lblExtName.ForeColor = System.Drawing.Color.Blue
        Me.lblExtName.Name = "lblExtName"
        Me.lblExtName.Size = New System.Drawing.Size(0, 17)
        '
        'lblLoadPath
        '
        Me.lblLoadPath.Name = "lblLoadPath"
        Me.lblLoadPath.Size = New System.Drawing.Size(0, 17)
        '
        'errorMessage
        '
        Me.errorMessage.ContainerControl = Me
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(732, 531)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "obsaTia Quadro Manager"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.cntxtListItems.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.tbMain.ResumeLayout(False)
        Me.tbUserSettings.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.cntxtUpdateListItems.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tbVoiceMail.ResumeLayout(False)
        Me.tbVMS.ResumeLayout(False)
        Me.tbvmsStandard.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.pnlEmail.ResumeLayout(False)
        Me.pnlEmail.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.tbMore.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.pnlEnableOutOfOffice.ResumeLayout(False)
        Me.pnlEnableOutOfOffice.PerformLayout()
        Me.pnlFaxRedirection.ResumeLayout(False)
        Me.pnlFaxRedirection.PerformLayout()
        Me.pnlZeroOut.ResumeLayout(False)
        Me.pnlZeroOut.PerformLayout()
        Me.tbvmsAdvanced.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.pnlRing.ResumeLayout(False)
        Me.pnlRing.PerformLayout()
        Me.pnlSmS.ResumeLayout(False)
        Me.pnlSmS.PerformLayout()
        Me.tbusermgmt.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tbGeneralSettings.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.tbSipSettings.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.sipAdvSettings.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.tbRemoteSettings.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.grpRemoteSettings.ResumeLayout(False)
        Me.grpRemoteSettings.PerformLayout()
        Me.tbVmSettings.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.grpExternalVoiceMail.ResumeLayout(False)
        Me.grpExternalVoiceMail.PerformLayout()
        Me.pnlIndependent.ResumeLayout(False)
        Me.pnlIndependent.PerformLayout()
        Me.pnlProxyControlled.ResumeLayout(False)
        Me.pnlProxyControlled.PerformLayout()
        Me.tbQueueSettings.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.grpQueueSettings.ResumeLayout(False)
        Me.grpQueueSettings.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.errorMessage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
