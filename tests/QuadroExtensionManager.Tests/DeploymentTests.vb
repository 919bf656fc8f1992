Imports System.Net
Imports System.Net.Sockets
Imports QuadroPbx

Public Class DeploymentTests
    Private Shared Function FreePort() As Integer
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        FreePort = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
    End Function

    ''' <summary>
    ''' J20: the deploy dialog reads the PBX's software line, reports a wrong password as not
    ''' available, and checks again after it; a file uploaded through clsDevice arrives at the PBX
    ''' unchanged.
    ''' </summary>
    <Fact> Public Sub DialogChecksThePbxAndAFileIsUploaded()
        Dim uploads As String = NewFolder()
        Dim port As Integer = FreePort()
        Dim pbx As New PbxStandIn(port, uploads, "admin", "s3&cret")
        pbx.Start()
        Try
            Dim shown As New List(Of String)
            ' The check runs with the right password, then a wrong one, then the right one again,
            ' reading the status label after each Check; this shows that a failure does not stick.
            Dim checks As New Dialogs(Sub(f)
                                          Dim dialog As frmQuadroDeployment = f
                                          dialog.txtHostAddress.Text = "127.0.0.1"
                                          dialog.txtPort.Text = CStr(port)
                                          dialog.txtUsername.Text = "admin"
                                          dialog.txtPassword.Text = "s3&cret"
                                          dialog.cmdCheck.PerformClick()
                                          shown.Add(dialog.lblStatus.Text)
                                          dialog.txtPassword.Text = "wrong"
                                          dialog.cmdCheck.PerformClick()
                                          shown.Add(dialog.lblStatus.Text)
                                          dialog.txtPassword.Text = "s3&cret"
                                          dialog.cmdCheck.PerformClick()
                                          shown.Add(dialog.lblStatus.Text)
                                          dialog.cmdClose.PerformClick()
                                      End Sub)
            ' The dialog is shown modally so that Dialogs finds it and runs the answer inside it.
            checks.Run(Sub() Call New frmQuadroDeployment().ShowDialog())
            Assert.Equal({PbxStandIn.SoftwareLine, "The Quadro is not available", PbxStandIn.SoftwareLine}, shown)

            Dim extFile As String = Path.Combine(NewFolder(), "Ext_201.txt")
            ' A VERSION line plus the text of a new extension 201, so there is real config content
            ' to compare.
            File.WriteAllText(extFile, "VERSION=4.1.52" & vbCrLf & New clsMasterSettings(201).buildConfigFile())
            Dim device As New clsDevice With {.HostAddress = "127.0.0.1", .hostport = CStr(port), .username = "admin", .password = "s3&cret"}
            ' With no answer given, only the message boxes that uploadFile shows are recorded.
            Dim answers As New Dialogs
            answers.Run(Sub() device.uploadFile(extFile))
            Assert.Equal(File.ReadAllText(extFile), File.ReadAllText(Path.Combine(uploads, "Ext_201.txt")))
            Assert.StartsWith("Upload OK: Ext_201.txt", answers.Messages.Last())
        Finally
            ' Stops the listener even when an assertion fails, so the port is released for the
            ' next test.
            pbx.Stop()
        End Try
    End Sub
End Class
