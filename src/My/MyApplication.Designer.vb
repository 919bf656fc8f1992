Option Strict On
Option Explicit On

Namespace My

    Partial Friend Class MyApplication

        Private mLoadSettings As New QuadroExtensionManager.clsLoadSettings

        Private mKey As New QuadroExtensionManager.clsKeyCode

        Public ReadOnly Property LoadSettings() As QuadroExtensionManager.clsLoadSettings
            Get
                Return mLoadSettings
            End Get
        End Property

        Public ReadOnly Property Key() As QuadroExtensionManager.clsKeyCode
            Get
                Return mKey
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.QuadroExtensionManager.frmMain
        End Sub
    End Class
End Namespace
