''' <summary>
''' Dialog that asks for an extension number and name: OK stores both in the public fields and
''' closes, and Cancel just closes.
''' </summary>
Public Class frmNewExt
    ''' <summary>
    ''' Both stay empty unless OK closes the form.
    ''' </summary>
    Public Return_ExtensionNumber As String = ""
    Public Return_ExtensionName As String = ""

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Only the number is trimmed; the name keeps any spaces typed around it.
        Return_ExtensionNumber = Trim(txtExtension.Text)
        Return_ExtensionName = txtExtensionName.Text
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
