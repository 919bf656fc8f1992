<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExtensionWizard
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExtensionWizard))
        Me.dgViewItems = New System.Windows.Forms.DataGridView
        Me.colExt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.userDisplayName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSendVMviaEmail = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.emailaddress = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.removeonsend = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.sipRegistration = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.SipName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sipPassword = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sipServer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sipPort = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmdFinished = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        CType(Me.dgViewItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgViewItems
        '
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.dgViewItems.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgViewItems.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgViewItems.BackgroundColor = System.Drawing.Color.SteelBlue
        Me.dgViewItems.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgViewItems.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colExt, Me.userDisplayName, Me.colSendVMviaEmail, Me.emailaddress, Me.removeonsend, Me.sipRegistration, Me.SipName, Me.sipPassword, Me.sipServer, Me.sipPort})
        Me.dgViewItems.Location = New System.Drawing.Point(0, 0)
        Me.dgViewItems.Name = "dgViewItems"
        Me.dgViewItems.Size = New System.Drawing.Size(1043, 382)
        Me.dgViewItems.TabIndex = 0
        '
        'colExt
        '
        Me.colExt.HeaderText = "Extension"
        Me.colExt.Name = "colExt"
        '
        'userDisplayName
        '
        Me.userDisplayName.HeaderText = "Extension Name"
        Me.userDisplayName.Name = "userDisplayName"
        '
        'colSendVMviaEmail
        '
        Me.colSendVMviaEmail.HeaderText = "Send VM via Email"
        Me.colSendVMviaEmail.Name = "colSendVMviaEmail"
        '
        'emailaddress
        '
        Me.emailaddress.HeaderText = "Email Address"
        Me.emailaddress.Name = "emailaddress"
        '
        'removeonsend
        '
        Me.removeonsend.HeaderText = "Remove Email on Send"
        Me.removeonsend.Name = "removeonsend"
        '
        'sipRegistration
        '
        Me.sipRegistration.HeaderText = "Sip Registration"
        Me.sipRegistration.Name = "sipRegistration"
        Me.sipRegistration.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.sipRegistration.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'SipName
        '
        Me.SipName.HeaderText = "Sip User Name"
        Me.SipName.Name = "SipName"
        '
        'sipPassword
        '
        Me.sipPassword.HeaderText = "Sip Password"
        Me.sipPassword.Name = "sipPassword"
        '
        'sipServer
        '
        Me.sipServer.HeaderText = "Sip Server"
        Me.sipServer.Name = "sipServer"
        '
        'sipPort
        '
        Me.sipPort.HeaderText = "Sip Port"
        Me.sipPort.Name = "sipPort"
        '
        'cmdFinished
        '
        Me.cmdFinished.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdFinished.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFinished.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFinished.Image = CType(resources.GetObject("cmdFinished.Image"), System.Drawing.Image)
        Me.cmdFinished.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdFinished.Location = New System.Drawing.Point(199, 388)
        Me.cmdFinished.Name = "cmdFinished"
        Me.cmdFinished.Size = New System.Drawing.Size(147, 37)
        Me.cmdFinished.TabIndex = 1
        Me.cmdFinished.Text = "Finished"
        Me.cmdFinished.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
        Me.cmdCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCancel.Location = New System.Drawing.Point(46, 388)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(147, 37)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'frmExtensionWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1043, 428)
        Me.Controls.Add(Me.dgViewItems)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdFinished)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmExtensionWizard"
        Me.Text = "Builder"
        CType(Me.dgViewItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgViewItems As System.Windows.Forms.DataGridView
    Friend WithEvents cmdFinished As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents colExt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents userDisplayName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSendVMviaEmail As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents emailaddress As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents removeonsend As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents sipRegistration As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents SipName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sipPassword As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sipServer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sipPort As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
