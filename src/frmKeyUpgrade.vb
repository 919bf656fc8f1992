''' <summary>
''' Collects a key code: Upgrade copies the text box into ReturnKey and closes, while Cancel sets
''' ReturnKey to vbNullString, so callers read ReturnKey after the form closes.
''' </summary>
Public Class frmKeyUpgrade
    Public ReturnKey As String = ""

    Private Sub cmdUpgrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpgrade.Click
        ReturnKey = txtKeyCode.Text
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ReturnKey = vbNullString
        Me.Close()
    End Sub
End Class
