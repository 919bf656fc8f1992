' Handles the main form's menu and button commands. Selected list rows are written out as one
' configuration file each. The two builder wizards edit the shared mCustomCollection, and the list
' is then refreshed through fillFromcollection. Other commands append a loaded file, open the
' manual, show the upload order and open the deployment dialog. Most handlers catch any exception
' and show its message in a message box.
Imports System
Imports System.IO
Imports System.Xml.XPath
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Global Variables "
#End Region

#Region " Menu and Buttons Events "
    Private Sub SelectedToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectedToolStripMenuItem1.Click
        Try
            ' The version text typed on the form is handed to the builder that produces every file
            ' in this run.
            Dim mSaveBuild As New clsSaveBuild(txtQuadroVersion.Text)
            Dim mFolder As String = mSaveBuild.FolderBrowerDialog
            ' An empty path means the folder dialog was cancelled, so nothing is written and no
            ' message is shown.
            If mFolder = "" Then Exit Sub
            Dim mSaved As Integer = 0
            ' Each selected row keeps its clsMasterSettings in Tag. Its file name comes from
            ' asExtensionFilename and is joined to the chosen folder.
            For i As Integer = 0 To lstViewItems.Items.Count - 1
                If lstViewItems.Items(i).Selected Then
                    Dim mSetting As clsMasterSettings = CType(lstViewItems.Items(i).Tag, clsMasterSettings)
                    Dim mSavefileName As String = mFolder & "\" & mSaveBuild.asExtensionFilename(mSetting)
                    Dim configText As String = mSaveBuild.BuildLCF(mSetting, True)
                    mSaveBuild.SaveToDisk(configText, mSavefileName)
                    mSaved += 1
                End If
            Next
            ' If a save throws partway through, the files already written stay on disk and only
            ' the error message appears, not this count.
            MsgBox("File Saved!" & vbNewLine & "Extensions created: " & mSaved, MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try
    End Sub
    Private Sub HelpFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpFileToolStripMenuItem.Click
        Try
            ' The manual is found relative to the program's startup folder, and Process.Start
            ' opens it with the viewer the shell associates with PDF files.
            Dim manualPath As String = Application.StartupPath & "\documents\Quadro Manager.pdf"
            Process.Start(manualPath)
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub
    Private Sub ExtensionBuilderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtensionBuilderToolStripMenuItem.Click
        Try
            Dim mExtensionWizard As New frmExtensionWizard(mCustomCollection)
            mExtensionWizard.ShowDialog()
            With mExtensionWizard
                ' A Nothing Return_Collection, for example when the wizard is closed without a
                ' result, leaves the list as it was.
                If Not .Return_Collection Is Nothing Then fillFromcollection(.Return_Collection, False)
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LineBuilderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LineBuilderToolStripMenuItem.Click
        Try
            Dim mLineWizard As New frmLineWizard(mProEdition, txtQuadroVersion.Text, mCustomCollection)
            mLineWizard.ShowDialog()
            For Each mItem As clsMasterSettings In mCustomCollection
                ' An extension whose row was deleted in the builder has no line setting.
                If mItem.lineSetting Is Nothing Then Continue For
                Dim mAttachLine As String = "IP Line " & mItem.lineSetting.SIPLine
                If mItem.usermgmtgensettings.extAttachedLine = mAttachLine OrElse mItem.lineSetting.SIPLine = "" Then Continue For
                mItem.usermgmtgensettings.extAttachedLine = mAttachLine
            Next
            ' The loop has already changed the items in place, so Nothing is passed instead of a
            ' new collection.
            fillFromcollection(Nothing, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub AppendToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AppendToolStripMenuItem.Click
        Try
            loadFile(True)
        Catch ex As Exception
            ' Puts the cursor back to default, in case loading changed it before it failed.
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub UploadOrderInformationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UploadOrderInformationToolStripMenuItem.Click
        Dim mReadme As New clsReadmefile

        MsgBox(mReadme.AsDeploymentReadMe(), MsgBoxStyle.Information, "Order to upload files in")
    End Sub
    Private Sub cmdPushToQuadro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPushToQuadro.Click
        Dim mDeployment As New frmQuadroDeployment
        ' The dialog is modal and nothing is read back from it afterwards.
        mDeployment.ShowDialog()
    End Sub
#End Region

End Class
