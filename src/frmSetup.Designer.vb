<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetup
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetup))
        Me.tbMain = New System.Windows.Forms.TabControl
        Me.tbWelcome = New System.Windows.Forms.TabPage
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.cmdBeginSetup = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtPreWarning = New System.Windows.Forms.TextBox
        Me.tbLicenseAgreement = New System.Windows.Forms.TabPage
        Me.rtbLicense = New System.Windows.Forms.RichTextBox
        Me.cmdDeclineLicense = New System.Windows.Forms.Button
        Me.cmdAcceptLicense = New System.Windows.Forms.Button
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.tbActivation = New System.Windows.Forms.TabPage
        Me.lnkCdKey = New System.Windows.Forms.LinkLabel
        Me.Label9 = New System.Windows.Forms.Label
        Me.pnlKey = New System.Windows.Forms.Panel
        Me.txtCdkey = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.cmdActivate = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbFinished = New System.Windows.Forms.TabPage
        Me.Label37 = New System.Windows.Forms.Label
        Me.cmdCloseAndLaunch = New System.Windows.Forms.Button
        Me.Label36 = New System.Windows.Forms.Label
        Me.lnk3Bit = New System.Windows.Forms.LinkLabel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblCopyright = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.cmdExit = New System.Windows.Forms.Button
        Me.bkWorkerCheckActivation = New System.ComponentModel.BackgroundWorker
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.pnlBanner = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label28 = New System.Windows.Forms.Label
        Me.tbMain.SuspendLayout()
        Me.tbWelcome.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbLicenseAgreement.SuspendLayout()
        Me.tbActivation.SuspendLayout()
        Me.pnlKey.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbFinished.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBanner, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbMain
        '
        Me.tbMain.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.tbMain.Controls.Add(Me.tbWelcome)
        Me.tbMain.Controls.Add(Me.tbLicenseAgreement)
        Me.tbMain.Controls.Add(Me.tbActivation)
        Me.tbMain.Controls.Add(Me.tbFinished)
        Me.tbMain.ItemSize = New System.Drawing.Size(55, 18)
        Me.tbMain.Location = New System.Drawing.Point(12, 81)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.SelectedIndex = 0
        Me.tbMain.Size = New System.Drawing.Size(584, 337)
        Me.tbMain.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tbMain.TabIndex = 0
        '
        'tbWelcome
        '
        Me.tbWelcome.BackColor = System.Drawing.Color.White
        Me.tbWelcome.Controls.Add(Me.PictureBox2)
        Me.tbWelcome.Controls.Add(Me.cmdBeginSetup)
        Me.tbWelcome.Controls.Add(Me.Label1)
        Me.tbWelcome.Controls.Add(Me.Label14)
        Me.tbWelcome.Controls.Add(Me.txtPreWarning)
        Me.tbWelcome.Location = New System.Drawing.Point(4, 22)
        Me.tbWelcome.Name = "tbWelcome"
        Me.tbWelcome.Padding = New System.Windows.Forms.Padding(3)
        Me.tbWelcome.Size = New System.Drawing.Size(576, 311)
        Me.tbWelcome.TabIndex = 0
        Me.tbWelcome.Text = "Welcom"
        Me.tbWelcome.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(54, 169)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(220, 136)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 12
        Me.PictureBox2.TabStop = False
        '
        'cmdBeginSetup
        '
        Me.cmdBeginSetup.BackColor = System.Drawing.Color.LightGray
        Me.cmdBeginSetup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBeginSetup.Image = CType(resources.GetObject("cmdBeginSetup.Image"), System.Drawing.Image)
        Me.cmdBeginSetup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdBeginSetup.Location = New System.Drawing.Point(365, 218)
        Me.cmdBeginSetup.Name = "cmdBeginSetup"
        Me.cmdBeginSetup.Size = New System.Drawing.Size(136, 32)
        Me.cmdBeginSetup.TabIndex = 11
        Me.cmdBeginSetup.Text = "Begin Setup"
        Me.cmdBeginSetup.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Lucida Console", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(48, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(320, 38)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Management Software"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(28, 18)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(533, 53)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "Welcome to obsaTia Quadro Manager Setup."
        '
        'txtPreWarning
        '
        Me.txtPreWarning.BackColor = System.Drawing.Color.White
        Me.txtPreWarning.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPreWarning.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtPreWarning.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPreWarning.Location = New System.Drawing.Point(51, 98)
        Me.txtPreWarning.Multiline = True
        Me.txtPreWarning.Name = "txtPreWarning"
        Me.txtPreWarning.ReadOnly = True
        Me.txtPreWarning.Size = New System.Drawing.Size(464, 85)
        Me.txtPreWarning.TabIndex = 3
        Me.txtPreWarning.Text = resources.GetString("txtPreWarning.Text")
        '
        'tbLicenseAgreement
        '
        Me.tbLicenseAgreement.BackColor = System.Drawing.Color.White
        Me.tbLicenseAgreement.Controls.Add(Me.rtbLicense)
        Me.tbLicenseAgreement.Controls.Add(Me.cmdDeclineLicense)
        Me.tbLicenseAgreement.Controls.Add(Me.cmdAcceptLicense)
        Me.tbLicenseAgreement.Controls.Add(Me.Label40)
        Me.tbLicenseAgreement.Controls.Add(Me.Label39)
        Me.tbLicenseAgreement.Controls.Add(Me.Label32)
        Me.tbLicenseAgreement.Location = New System.Drawing.Point(4, 22)
        Me.tbLicenseAgreement.Name = "tbLicenseAgreement"
        Me.tbLicenseAgreement.Size = New System.Drawing.Size(576, 311)
        Me.tbLicenseAgreement.TabIndex = 7
        Me.tbLicenseAgreement.Text = "License Agreement"
        Me.tbLicenseAgreement.UseVisualStyleBackColor = True
        '
        'rtbLicense
        '
        Me.rtbLicense.Location = New System.Drawing.Point(32, 78)
        Me.rtbLicense.Name = "rtbLicense"
        Me.rtbLicense.Size = New System.Drawing.Size(514, 146)
        Me.rtbLicense.TabIndex = 17
        Me.rtbLicense.Text = ""
        '
        'cmdDeclineLicense
        '
        Me.cmdDeclineLicense.BackColor = System.Drawing.Color.LightGray
        Me.cmdDeclineLicense.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDeclineLicense.Image = CType(resources.GetObject("cmdDeclineLicense.Image"), System.Drawing.Image)
        Me.cmdDeclineLicense.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdDeclineLicense.Location = New System.Drawing.Point(146, 257)
        Me.cmdDeclineLicense.Name = "cmdDeclineLicense"
        Me.cmdDeclineLicense.Size = New System.Drawing.Size(136, 32)
        Me.cmdDeclineLicense.TabIndex = 16
        Me.cmdDeclineLicense.Text = "Decline"
        Me.cmdDeclineLicense.UseVisualStyleBackColor = False
        '
        'cmdAcceptLicense
        '
        Me.cmdAcceptLicense.BackColor = System.Drawing.Color.LightGray
        Me.cmdAcceptLicense.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAcceptLicense.Image = CType(resources.GetObject("cmdAcceptLicense.Image"), System.Drawing.Image)
        Me.cmdAcceptLicense.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAcceptLicense.Location = New System.Drawing.Point(288, 257)
        Me.cmdAcceptLicense.Name = "cmdAcceptLicense"
        Me.cmdAcceptLicense.Size = New System.Drawing.Size(136, 32)
        Me.cmdAcceptLicense.TabIndex = 15
        Me.cmdAcceptLicense.Text = "Accept"
        Me.cmdAcceptLicense.UseVisualStyleBackColor = False
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(66, 227)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(421, 18)
        Me.Label40.TabIndex = 9
        Me.Label40.Text = "Click 'Accept' to accept the terms and conditions of this license"
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Lucida Console", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(29, 37)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(424, 38)
        Me.Label39.TabIndex = 7
        Me.Label39.Text = "Please read the following agreement carefully "
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(13, 4)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(533, 53)
        Me.Label32.TabIndex = 6
        Me.Label32.Text = "License Agreement"
        '
        'tbActivation
        '
        Me.tbActivation.BackColor = System.Drawing.Color.White
        Me.tbActivation.Controls.Add(Me.lnkCdKey)
        Me.tbActivation.Controls.Add(Me.Label9)
        Me.tbActivation.Controls.Add(Me.pnlKey)
        Me.tbActivation.Controls.Add(Me.Label13)
        Me.tbActivation.Controls.Add(Me.Label15)
        Me.tbActivation.Controls.Add(Me.PictureBox8)
        Me.tbActivation.Controls.Add(Me.cmdActivate)
        Me.tbActivation.Controls.Add(Me.Label2)
        Me.tbActivation.Location = New System.Drawing.Point(4, 22)
        Me.tbActivation.Name = "tbActivation"
        Me.tbActivation.Padding = New System.Windows.Forms.Padding(3)
        Me.tbActivation.Size = New System.Drawing.Size(576, 311)
        Me.tbActivation.TabIndex = 1
        Me.tbActivation.Text = "Activation"
        Me.tbActivation.UseVisualStyleBackColor = True
        '
        'lnkCdKey
        '
        Me.lnkCdKey.AutoSize = True
        Me.lnkCdKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkCdKey.Location = New System.Drawing.Point(357, 215)
        Me.lnkCdKey.Name = "lnkCdKey"
        Me.lnkCdKey.Size = New System.Drawing.Size(32, 13)
        Me.lnkCdKey.TabIndex = 48
        Me.lnkCdKey.TabStop = True
        Me.lnkCdKey.Text = "here"
        Me.ToolTip1.SetToolTip(Me.lnkCdKey, "Link to website")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(77, 215)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(398, 13)
        Me.Label9.TabIndex = 47
        Me.Label9.Text = "If you haven't got your free cd key, please click          to obtain one."
        '
        'pnlKey
        '
        Me.pnlKey.BackColor = System.Drawing.Color.Transparent
        Me.pnlKey.Controls.Add(Me.txtCdkey)
        Me.pnlKey.Location = New System.Drawing.Point(87, 146)
        Me.pnlKey.Name = "pnlKey"
        Me.pnlKey.Size = New System.Drawing.Size(396, 48)
        Me.pnlKey.TabIndex = 46
        '
        'txtCdkey
        '
        Me.txtCdkey.Location = New System.Drawing.Point(8, 12)
        Me.txtCdkey.Name = "txtCdkey"
        Me.txtCdkey.Size = New System.Drawing.Size(380, 20)
        Me.txtCdkey.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.DarkOrange
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(84, 111)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(399, 32)
        Me.Label13.TabIndex = 43
        Me.Label13.Text = "        Please enter your License Activation Number"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(92, 79)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(358, 32)
        Me.Label15.TabIndex = 42
        Me.Label15.Text = "Product Key code (Demo Key already provided)"
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(474, 17)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(86, 76)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 39
        Me.PictureBox8.TabStop = False
        '
        'cmdActivate
        '
        Me.cmdActivate.BackColor = System.Drawing.Color.Silver
        Me.cmdActivate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdActivate.Image = CType(resources.GetObject("cmdActivate.Image"), System.Drawing.Image)
        Me.cmdActivate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdActivate.Location = New System.Drawing.Point(408, 263)
        Me.cmdActivate.Name = "cmdActivate"
        Me.cmdActivate.Size = New System.Drawing.Size(138, 32)
        Me.cmdActivate.TabIndex = 15
        Me.cmdActivate.Text = "Activate"
        Me.cmdActivate.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(18, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(457, 53)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Please enter you CD-Key for this product"
        '
        'tbFinished
        '
        Me.tbFinished.BackColor = System.Drawing.Color.White
        Me.tbFinished.Controls.Add(Me.Label37)
        Me.tbFinished.Controls.Add(Me.cmdCloseAndLaunch)
        Me.tbFinished.Controls.Add(Me.Label36)
        Me.tbFinished.Location = New System.Drawing.Point(4, 22)
        Me.tbFinished.Name = "tbFinished"
        Me.tbFinished.Size = New System.Drawing.Size(576, 311)
        Me.tbFinished.TabIndex = 6
        Me.tbFinished.Text = "Finished"
        Me.tbFinished.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(150, 138)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(260, 13)
        Me.Label37.TabIndex = 12
        Me.Label37.Text = "Please click finished to finish the installation"
        '
        'cmdCloseAndLaunch
        '
        Me.cmdCloseAndLaunch.BackColor = System.Drawing.Color.Silver
        Me.cmdCloseAndLaunch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCloseAndLaunch.Image = CType(resources.GetObject("cmdCloseAndLaunch.Image"), System.Drawing.Image)
        Me.cmdCloseAndLaunch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCloseAndLaunch.Location = New System.Drawing.Point(197, 166)
        Me.cmdCloseAndLaunch.Name = "cmdCloseAndLaunch"
        Me.cmdCloseAndLaunch.Size = New System.Drawing.Size(168, 41)
        Me.cmdCloseAndLaunch.TabIndex = 11
        Me.cmdCloseAndLaunch.Text = "Finished"
        Me.cmdCloseAndLaunch.UseVisualStyleBackColor = False
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Lucida Console", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(19, 32)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(539, 32)
        Me.Label36.TabIndex = 10
        Me.Label36.Text = "obsaTia Quadro Manager setup is complete!"
        '
        'lnk3Bit
        '
        Me.lnk3Bit.AutoSize = True
        Me.lnk3Bit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk3Bit.LinkColor = System.Drawing.Color.MidnightBlue
        Me.lnk3Bit.Location = New System.Drawing.Point(178, 14)
        Me.lnk3Bit.Name = "lnk3Bit"
        Me.lnk3Bit.Size = New System.Drawing.Size(183, 20)
        Me.lnk3Bit.TabIndex = 7
        Me.lnk3Bit.TabStop = True
        Me.lnk3Bit.Text = "www.productpage.example"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lblCopyright)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.cmdExit)
        Me.Panel2.Controls.Add(Me.lnk3Bit)
        Me.Panel2.Location = New System.Drawing.Point(12, 424)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(584, 68)
        Me.Panel2.TabIndex = 18
        '
        'lblCopyright
        '
        Me.lblCopyright.AutoSize = True
        Me.lblCopyright.Location = New System.Drawing.Point(214, 49)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(63, 13)
        Me.lblCopyright.TabIndex = 16
        Me.lblCopyright.Text = "© Copyright"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(437, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(108, 51)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.Gray
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.Color.White
        Me.cmdExit.Image = CType(resources.GetObject("cmdExit.Image"), System.Drawing.Image)
        Me.cmdExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdExit.Location = New System.Drawing.Point(14, 17)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(112, 32)
        Me.cmdExit.TabIndex = 15
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'bkWorkerCheckActivation
        '
        '
        'ErrorProvider
        '
        Me.ErrorProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.ErrorProvider.ContainerControl = Me
        '
        'pnlBanner
        '
        Me.pnlBanner.BackColor = System.Drawing.Color.SlateGray
        Me.pnlBanner.Location = New System.Drawing.Point(12, 10)
        Me.pnlBanner.Name = "pnlBanner"
        Me.pnlBanner.Size = New System.Drawing.Size(584, 73)
        Me.pnlBanner.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pnlBanner.TabIndex = 20
        Me.pnlBanner.TabStop = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.SlateGray
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(43, 33)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(311, 33)
        Me.Label28.TabIndex = 21
        Me.Label28.Text = "obsaTia Quadro Manager"
        '
        'frmSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(608, 496)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.pnlBanner)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.tbMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSetup"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "obsaTia Quadro Manager"
        Me.tbMain.ResumeLayout(False)
        Me.tbWelcome.ResumeLayout(False)
        Me.tbWelcome.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbLicenseAgreement.ResumeLayout(False)
        Me.tbLicenseAgreement.PerformLayout()
        Me.tbActivation.ResumeLayout(False)
        Me.tbActivation.PerformLayout()
        Me.pnlKey.ResumeLayout(False)
        Me.pnlKey.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbFinished.ResumeLayout(False)
        Me.tbFinished.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBanner, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbMain As System.Windows.Forms.TabControl
    Friend WithEvents tbWelcome As System.Windows.Forms.TabPage
    Friend WithEvents tbActivation As System.Windows.Forms.TabPage
    Friend WithEvents txtPreWarning As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmdBeginSetup As System.Windows.Forms.Button
    Friend WithEvents lnk3Bit As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdActivate As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents bkWorkerCheckActivation As System.ComponentModel.BackgroundWorker
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents tbFinished As System.Windows.Forms.TabPage
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents cmdCloseAndLaunch As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents tbLicenseAgreement As System.Windows.Forms.TabPage
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents rtbLicense As System.Windows.Forms.RichTextBox
    Friend WithEvents cmdDeclineLicense As System.Windows.Forms.Button
    Friend WithEvents cmdAcceptLicense As System.Windows.Forms.Button
    Friend WithEvents pnlKey As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents pnlBanner As System.Windows.Forms.PictureBox
    Friend WithEvents lnkCdKey As System.Windows.Forms.LinkLabel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtCdkey As System.Windows.Forms.TextBox

End Class
