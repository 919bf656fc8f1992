Public Class frmQuadroSplash
    ''' <summary>
    ''' Stays empty unless OK is pressed with non-empty combo text.
    ''' </summary>
    Public SelectedModel As String = ""
    Private Sub frmQuadroSplash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If My.Application.Info.Title <> "" Then
                ApplicationTitle.Text = My.Application.Info.Title
            Else
                ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
            End If
            cmbSelectModel.SelectedIndex = 0
            Dim loadSettings As New clsLoadSettings

            Version.Text = System.String.Format("Version: " & loadSettings.AppVersion)
            Copyright.Text = My.Application.Info.Copyright & " -" & Now.Year
        Catch ex As Exception
            'do nothing
        End Try

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        End
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            Dim modelText As String = cmbSelectModel.Text
            If modelText = "" Then
                ' Goes to the Catch below, which shows the message and leaves the form open for
                ' another choice.
                Throw New Exception("Please select a quadro model from the combo-box")
            Else
                SelectedModel = modelText
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "Message")
        End Try

    End Sub
End Class
