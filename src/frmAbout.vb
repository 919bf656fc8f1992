' Fills the About dialog when it loads, mostly from the assembly's metadata, and closes it when OK
' is clicked. The version comes from clsLoadSettings instead.
Imports System
Public NotInheritable Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim mInfo As New clsLoadSettings
        Dim ApplicationTitle As String

        ' Initialize all of the text displayed on the About Box.

        'Application title
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        Me.Text = String.Format("About {0}", ApplicationTitle)
        ' The product label is fixed text, unlike the caption, which follows the assembly
        ' metadata.
        Me.LabelProductName.Text = "Quadro Manager"
        Me.LabelVersion.Text = String.Format("Version {0}", mInfo.AppVersion)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        TextBoxDescription.Text = My.Application.Info.Description & vbNewLine
        ' The doubled quote characters put the tagline inside literal double quotes on its own
        ' line.
        TextBoxDescription.Text &= """" & "Better tools, leads to better business"""
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
