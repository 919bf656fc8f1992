<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWizardOption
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWizardOption))
        Me.cmdExtensionWizard = New System.Windows.Forms.Button
        Me.cmdStandard = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.SuspendLayout()
        '
        'cmdExtensionWizard
        '
        Me.cmdExtensionWizard.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdExtensionWizard.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.cmdExtensionWizard.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExtensionWizard.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdExtensionWizard.Location = New System.Drawing.Point(150, 10)
        Me.cmdExtensionWizard.Name = "cmdExtensionWizard"
        Me.cmdExtensionWizard.Size = New System.Drawing.Size(252, 65)
        Me.cmdExtensionWizard.TabIndex = 0
        Me.cmdExtensionWizard.Text = "&Wizard"
        Me.cmdExtensionWizard.UseVisualStyleBackColor = False
        '
        'cmdStandard
        '
        Me.cmdStandard.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdStandard.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStandard.Location = New System.Drawing.Point(150, 81)
        Me.cmdStandard.Name = "cmdStandard"
        Me.cmdStandard.Size = New System.Drawing.Size(252, 65)
        Me.cmdStandard.TabIndex = 1
        Me.cmdStandard.Text = "&Standard"
        Me.cmdStandard.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Location = New System.Drawing.Point(3, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(121, 122)
        Me.Panel1.TabIndex = 2
        '
        'frmWizardOption
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(414, 150)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmdStandard)
        Me.Controls.Add(Me.cmdExtensionWizard)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWizardOption"
        Me.Text = "Quadro Extension Manager"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdExtensionWizard As System.Windows.Forms.Button
    Friend WithEvents cmdStandard As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
