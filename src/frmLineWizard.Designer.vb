<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLineWizard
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLineWizard))
        Me.dgViewItems = New System.Windows.Forms.DataGridView()
        Me.macaddress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.line = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PhoneModel = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colExt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.userDisplayName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LineAppearance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.username = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.password = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sessiontimer = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cmdFinished = New System.Windows.Forms.Button()
        Me.cmdSavetoFile = New System.Windows.Forms.Button()
        Me.cmbDefaultPhoneType = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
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
        Me.dgViewItems.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.macaddress, Me.line, Me.PhoneModel, Me.colExt, Me.userDisplayName, Me.LineAppearance, Me.username, Me.password, Me.sessiontimer})
        Me.dgViewItems.Location = New System.Drawing.Point(0, 0)
        Me.dgViewItems.Name = "dgViewItems"
        Me.dgViewItems.Size = New System.Drawing.Size(844, 321)
        Me.dgViewItems.TabIndex = 1
        '
        'macaddress
        '
        Me.macaddress.HeaderText = "Mac Address"
        Me.macaddress.Name = "macaddress"
        '
        'line
        '
        Me.line.HeaderText = "line"
        Me.line.Name = "line"
        '
        'PhoneModel
        '
        Me.PhoneModel.HeaderText = "Phone Model"
        Me.PhoneModel.Items.AddRange(New Object() {"Snom 300", "Snom 320", "Snom 360", "Snom 370", "51i", "53i", "55i", "57iCT", "9133i", "480i", "GrandStream BT100", "GrandStream GXP2000", "Other"})
        Me.PhoneModel.Name = "PhoneModel"
        '
        'colExt
        '
        Me.colExt.HeaderText = "Extension"
        Me.colExt.Name = "colExt"
        Me.colExt.ReadOnly = True
        '
        'userDisplayName
        '
        Me.userDisplayName.HeaderText = "Extension Name"
        Me.userDisplayName.Name = "userDisplayName"
        Me.userDisplayName.ReadOnly = True
        '
        'LineAppearance
        '
        Me.LineAppearance.HeaderText = "Line Appearance"
        Me.LineAppearance.Name = "LineAppearance"
        '
        'username
        '
        Me.username.HeaderText = "username"
        Me.username.Name = "username"
        '
        'password
        '
        Me.password.HeaderText = "password"
        Me.password.Name = "password"
        '
        'sessiontimer
        '
        Me.sessiontimer.HeaderText = "session timer"
        Me.sessiontimer.Name = "sessiontimer"
        '
        'cmdFinished
        '
        Me.cmdFinished.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdFinished.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFinished.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFinished.Image = CType(resources.GetObject("cmdFinished.Image"), System.Drawing.Image)
        Me.cmdFinished.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdFinished.Location = New System.Drawing.Point(676, 351)
        Me.cmdFinished.Name = "cmdFinished"
        Me.cmdFinished.Size = New System.Drawing.Size(147, 37)
        Me.cmdFinished.TabIndex = 3
        Me.cmdFinished.Text = "Finished"
        Me.cmdFinished.UseVisualStyleBackColor = False
        '
        'cmdSavetoFile
        '
        Me.cmdSavetoFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdSavetoFile.Image = CType(resources.GetObject("cmdSavetoFile.Image"), System.Drawing.Image)
        Me.cmdSavetoFile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSavetoFile.Location = New System.Drawing.Point(15, 358)
        Me.cmdSavetoFile.Name = "cmdSavetoFile"
        Me.cmdSavetoFile.Size = New System.Drawing.Size(139, 30)
        Me.cmdSavetoFile.TabIndex = 5
        Me.cmdSavetoFile.Text = "Save to File"
        Me.cmdSavetoFile.UseVisualStyleBackColor = True
        '
        'cmbDefaultPhoneType
        '
        Me.cmbDefaultPhoneType.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbDefaultPhoneType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDefaultPhoneType.FormattingEnabled = True
        Me.cmbDefaultPhoneType.Items.AddRange(New Object() {"Snom 300", "Snom 320", "Snom 360", "Snom 370", "51i", "53i", "55i", "57iCT", "9133i", "480i", "GrandStream BT100", "GrandStream GXP2000", "Other"})
        Me.cmbDefaultPhoneType.Location = New System.Drawing.Point(427, 367)
        Me.cmbDefaultPhoneType.Name = "cmbDefaultPhoneType"
        Me.cmbDefaultPhoneType.Size = New System.Drawing.Size(218, 21)
        Me.cmbDefaultPhoneType.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(251, 370)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(170, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Default phone for nothing selected"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 326)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(330, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "* Please note: You don't have to enter colons with the MAC address."
        '
        'frmLineWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(844, 400)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbDefaultPhoneType)
        Me.Controls.Add(Me.cmdSavetoFile)
        Me.Controls.Add(Me.cmdFinished)
        Me.Controls.Add(Me.dgViewItems)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLineWizard"
        Me.Text = "Line Wizard"
        CType(Me.dgViewItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgViewItems As System.Windows.Forms.DataGridView
    Friend WithEvents cmdFinished As System.Windows.Forms.Button
    Friend WithEvents cmdSavetoFile As System.Windows.Forms.Button
    Friend WithEvents macaddress As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents line As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PhoneModel As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colExt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents userDisplayName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LineAppearance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents username As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents password As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sessiontimer As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cmbDefaultPhoneType As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
