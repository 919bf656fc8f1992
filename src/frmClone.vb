Public Class frmClone
    ''' <summary>
    ''' Stays Nothing unless OK closes the form, which tells the caller the clone was cancelled.
    ''' </summary>
    Public Return_ExtensionNumber As String = Nothing
    Public Return_ExtensionName As String = ""
    Public Return_EmailAddress As String = ""

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Return_ExtensionNumber = Trim(txtExtension.Text)
        Return_ExtensionName = txtExtensionName.Text
        Return_EmailAddress = Trim(txtEmailAddress.Text)
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
