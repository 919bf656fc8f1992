''' <summary>
''' Dialog that points a clsDevice at a PBX using the typed host, port and login. Check shows the
''' device's reply string, or a fixed message when the device is not available, and Upload sends a
''' chosen .txt file. Each click builds a new device from the current text boxes, so edits made
''' between clicks take effect at once.
''' </summary>
Public Class frmQuadroDeployment

    ''' <summary>
    ''' A new clsDevice from the address, port and login typed into the form.
    ''' </summary>
    Private Function Device() As clsDevice
        Dim mDevice As New clsDevice
        With mDevice
            .HostAddress = Trim(txtHostAddress.Text)
            .hostport = Trim(txtPort.Text)
            .username = txtUsername.Text
            .password = txtPassword.Text
        End With
        Return mDevice
    End Function

    Private Sub cmdCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCheck.Click
        Dim mDevice As clsDevice = Device()
        If mDevice.checkAvalible Then
            lblStatus.Text = mDevice.mReturnString
        Else
            lblStatus.Text = "The Quadro is not available"
        End If
    End Sub

    Private Sub cmdUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpload.Click
        Dim op As New OpenFileDialog
        op.Filter = "Quadro Config File (*.txt)|*.txt"
        If op.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Cancelling the file dialog sends nothing, because the device is built only after a
            ' file is chosen.
            Device().uploadFile(op.FileName)
        End If
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
