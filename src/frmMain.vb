' Declares the main form's designer controls and the state the form's code shares. The controls
' are check boxes and text boxes for SIP registration, the call queue and the public directory,
' menu items for printing, keys, the wizard, help, uploads and extension creation and
' configuration, and a toolbar button. Three private fields hold the models, the loaded settings
' and the selected extension. A flag marks when the tabs are being filled from that extension.
Imports System.Runtime.InteropServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Holds the form's non-visual components. It is not declared WithEvents, so no Handles clause
    ''' can bind to its events.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Each control is declared WithEvents so that Handles clauses can bind to it. Assigning a new
    ''' object to one of these fields moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents chkSipRegistration As System.Windows.Forms.CheckBox
    Friend WithEvents grpQueueSettings As System.Windows.Forms.GroupBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents chkcallQueueEnable As System.Windows.Forms.CheckBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents txtCallQueueappearance As System.Windows.Forms.TextBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents txtCallQueueSize As System.Windows.Forms.TextBox
    Friend WithEvents PrintpreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InstallNewKeyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WizardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BuildLCFForEachExternsionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtensionCreationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtensionConfigurationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectedToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BothCreationConfigurationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtensionBuilderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LineBuilderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkShowOnPublicDirectory As System.Windows.Forms.CheckBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents AppendToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UploadOrderInformationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdPushToQuadro As System.Windows.Forms.ToolStripButton
#End Region
    ''' <summary>
    ''' Form-level state kept between event handlers. Like any class field, each stays Nothing until
    ''' it is assigned.
    ''' </summary>
    Private mModels As clsModels
    Private mLoadSettings As clsLoadSettings
    ''' <summary>
    ''' Holds the settings that the tabs are filled from while mShowingExtension is True.
    ''' </summary>
    Private mSelectedExtension As clsMasterSettings
    ''' <summary>
    ''' True while the tabs are filled from the selected extension, so that the change handlers
    ''' this fires write nothing.
    ''' </summary>
    Private mShowingExtension As Boolean = False
End Class
