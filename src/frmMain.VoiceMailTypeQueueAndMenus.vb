' Event handlers on the main form copy edits from the voice mail and call queue controls into the
' clsMasterSettings object stored in the Tag of each list item selected in lstViewItems, passing
' every new value through control_Selected. Menu handlers export those settings through
' clsSaveBuild, print them through clsPrintExtensions, install a product key, reload the model
' list from the splash dialog and open the About form. The list view, mCustomCollection,
' mProEdition and mLoadSettings are form state shared with the rest of the class. Loading the form
' attaches the shared context menu to tagged controls.
Imports System.Runtime
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region

#Region "Events and subs"

    Private Sub rdoDisableVoiceMail_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoDisableVoiceMail.CheckedChanged
        Try
            Dim ext As clsMasterSettings
            ' Nothing is written unless at least one list item is selected, so changing the radio
            ' buttons with an empty selection only moves the UI.
            If SelLstItem() Is Nothing Then Exit Sub
            ' The external voice mail group follows the external radio button, not the sender, so
            ' it is refreshed whichever button in the set fires.
            grpExternalVoiceMail.Enabled = rdoUseExternalVoiceMail.Checked
            Dim i As Integer
            ' Every selected item receives the same value, which is how one click edits several
            ' extensions at once.
            For i = 0 To lstViewItems.Items.Count - 1

                If lstViewItems.Items(i).Selected = True Then

                    ' Tag is assigned to a clsMasterSettings variable, so each list item's Tag
                    ' must hold that type or the cast fails into the Catch below.
                    ext = lstViewItems.Items(i).Tag
                    With ext.UsermgmtVMSettings

                        ' CheckedChanged fires for the button being cleared as well as the one
                        ' being set, so only the newly checked button writes its value.
                        If sender.checked = True Then
                            control_Selected(.voice_mail_type, "voicemail_type_disable")
                        End If

                    End With

                End If

            Next i

        Catch ex As Exception
            ' Errors, including a bad Tag cast, are shown to the user rather than propagated, and
            ' items already updated in the loop keep their new value.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub rdoUseInternalVoiceMail_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoUseInternalVoiceMail.CheckedChanged
        Try

            Dim ext As clsMasterSettings

            If SelLstItem() Is Nothing Then Exit Sub

            Dim i As Integer
            For i = 0 To lstViewItems.Items.Count - 1

                If lstViewItems.Items(i).Selected = True Then

                    ext = lstViewItems.Items(i).Tag
                    With ext.UsermgmtVMSettings

                        If sender.checked = True Then
                            ' The internal option writes to the same voice_mail_type field as the
                            ' disable option, so the two are mutually exclusive values of one
                            ' setting.
                            control_Selected(.voice_mail_type, "voicemail_type_internal")
                        End If

                    End With

                End If

            Next i

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub rdoExtVoice_mail_type_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoExtVoice_mail_type.CheckedChanged
        Try

            Dim ext As clsMasterSettings
            If SelLstItem() Is Nothing Then Exit Sub
            ' The independent panel is enabled only while this button is checked, and the
            ' unchecking event disables it again.
            pnlIndependent.Enabled = sender.checked
            Dim i As Integer
            For i = 0 To lstViewItems.Items.Count - 1

                If lstViewItems.Items(i).Selected = True Then

                    ext = lstViewItems.Items(i).Tag
                    With ext.UsermgmtVMSettings

                        If sender.checked = True Then
                            ' This writes extvoice_mail_type, a separate field from
                            ' voice_mail_type, so the external sub-type is kept independently of
                            ' the main voice mail choice.
                            control_Selected(.extvoice_mail_type, "voicemail_type_extindependent")
                        End If
                    End With


                End If
            Next i

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub rdoProxyControlledMailBoxType_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoProxyControlledMailBoxType.CheckedChanged
        Try

            Dim ext As clsMasterSettings

            If SelLstItem() Is Nothing Then Exit Sub
            ' The proxy panel follows this button's state, mirroring how pnlIndependent follows
            ' the independent button.
            pnlProxyControlled.Enabled = sender.checked

            Dim i As Integer
            For i = 0 To lstViewItems.Items.Count - 1

                If lstViewItems.Items(i).Selected = True Then

                    ext = lstViewItems.Items(i).Tag
                    With ext.UsermgmtVMSettings
                        control_Selected(.extvoice_mail_type, "voicemail_type_extonproxy")
                    End With
                End If
            Next i

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtVoiceMailURI_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVoiceMailURI.TextChanged
        Try

            If SelLstItem() Is Nothing Then Exit Sub
            Dim ext As clsMasterSettings

            Dim i As Integer
            For i = 0 To lstViewItems.Items.Count - 1

                If lstViewItems.Items(i).Selected = True Then

                    ext = lstViewItems.Items(i).Tag
                    With ext.UsermgmtVMSettings
                        ' TextChanged fires on every keystroke, so each partial entry is written
                        ' to all selected items as the user types.
                        control_Selected(.VoiceMailURI, sender.text)
                    End With

                End If
            Next i

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtMailBoxURI_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMailBoxURI.TextChanged
        Try
            If SelLstItem() Is Nothing Then Exit Sub

            Dim ext As clsMasterSettings
            Dim i As Integer
            For i = 0 To lstViewItems.Items.Count - 1

                If lstViewItems.Items(i).Selected = True Then

                    ext = lstViewItems.Items(i).Tag
                    With ext.UsermgmtVMSettings
                        ' The mailbox URI is handled the same way as the voice mail URI, one write
                        ' per keystroke to each selected item.
                        control_Selected(.MailBoxURI, sender.text)
                    End With

                End If
            Next i

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ReloadSplashScreenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReloadSplashScreenToolStripMenuItem.Click
        Dim Frm As New frmQuadroSplash
        ' ShowDialog blocks until the splash form closes, so SelectedModel and chkExpKey are read
        ' only after the user has made a choice.
        Frm.ShowDialog()
        With Frm
            ' The combo is cleared before clsModels is built on it, so the new model list replaces
            ' the old one instead of being appended.
            cmbextAttachedLine.Items.Clear()
            mModels = New clsModels(cmbextAttachedLine, .SelectedModel, .chkExpKey.Checked)
        End With
    End Sub


    '// call queue events

    Private Sub chkcallQueueEnable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkcallQueueEnable.CheckedChanged
        Try

            Dim ext As clsMasterSettings

            ' getItems supplies the settings objects here instead of walking lstViewItems directly
            ' as the voice mail handlers do.
            For Each ext In getItems()

                ' A Nothing entry ends the whole handler, which also skips the grpQueueSettings
                ' update below.
                If ext Is Nothing Then Exit Sub

                With ext.QueueSettings
                    control_Selected(.callQueueEnable, CBool(sender.checked))
                End With

            Next


            ' The queue settings group is enabled to match the checkbox after all selected items
            ' have been updated.
            grpQueueSettings.Enabled = CBool(sender.checked)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#Region "call queue "

    Private Sub txtCallQueueSize_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCallQueueSize.TextChanged
        Try

            Dim ext As clsMasterSettings
            If SelLstItem() Is Nothing Then Exit Sub

            ' Validation runs before the loop, so non-numeric text updates no item; the thrown
            ' exception is caught by this handler's own Catch and shown as a message.
            If Not validNumber(sender.text) Then
                Throw New Exception("Please enter numeric data only")
            End If

            For Each ext In getItems()

                If ext Is Nothing Then Exit Sub

                With ext.QueueSettings
                    control_Selected(.callqueuesize, sender.text)
                End With

            Next


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtCallQueueappearance_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCallQueueappearance.TextChanged
        Try

            Dim ext As clsMasterSettings

            If SelLstItem() Is Nothing Then Exit Sub

            If Not validNumber(sender.text) Then
                Throw New Exception("Please enter numeric data only")
            End If

            For Each ext In getItems()

                If ext Is Nothing Then Exit Sub

                With ext.QueueSettings
                    ' Queue appearance uses the same numeric check and write path as queue size.
                    control_Selected(.callqueueappearance, sender.text)
                End With

            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region


    ' End call queue

#End Region

#Region "context menu strip "


    Private Sub cntxtUpdateListItems_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cntxtUpdateListItems.Opening

        Dim ctrl As Object = sender.SourceControl
        If ctrl.tag Is Nothing Then Exit Sub

    End Sub

    ''' <summary>
    ''' Recursion goes down through every control that has children; only leaf controls whose Tag is
    ''' non-empty get the shared cntxtUpdateListItems menu, and containers themselves are never
    ''' given it.
    ''' </summary>
    Private Sub SetContextMenuStrip(ByVal cn As Control)
        If cn.Controls.Count > 0 Then
            For Each c As Control In cn.Controls
                SetContextMenuStrip(c)
            Next
        ElseIf TypeOf cn Is TabControl Then
            Dim tabctrl As TabControl
            tabctrl = cn
            For Each t As TabPage In tabctrl.TabPages
                SetContextMenuStrip(t)
            Next
        Else
            If cn.Tag <> "" Then

                cn.ContextMenuStrip = cntxtUpdateListItems
            End If
        End If
    End Sub

#End Region

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Starting from tbMain means only controls inside that tab control are considered for
            ' the context menu.
            SetContextMenuStrip(tbMain)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Three menu items share this handler, so all three produce the same output through
    ''' BuildExtension_List with True and no file path.
    ''' </summary>
    Private Sub SaveExtensionBuilderFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveExtensionBuilderFileToolStripMenuItem.Click, toolStripOutputExt.Click, SelectedToolStripMenuItem.Click
        Try
            Dim saveExt As New clsSaveBuild(txtQuadroVersion.Text)
            saveExt.BuildExtension_List(lstViewItems, True, mProEdition, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub PrintpreviewToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintpreviewToolStripMenuItem.Click
        Dim ppd As PrintPreviewDialog
        Dim pme As clsPrintExtensions

        Try

            ppd = New PrintPreviewDialog()
            ' The print document is built from mCustomCollection, so printing reflects the
            ' settings objects, not the list view contents.
            pme = New clsPrintExtensions(mCustomCollection)
            With ppd
                .Document = pme.pDoc
                .Icon = Me.Icon
                .WindowState = FormWindowState.Maximized
                .ShowDialog()
            End With
            ' Both the dialog and the print document are disposed once the modal preview closes.
            ppd.Dispose()
            pme.pDoc.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub PrintToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem1.Click
        Dim prnd As PrintDialog
        Dim pme As clsPrintExtensions

        Try

            prnd = New PrintDialog
            pme = New clsPrintExtensions(mCustomCollection)
            With prnd
                .Document = pme.pDoc
                ' The document prints only if the user confirms the print dialog, so cancelling
                ' makes this handler do nothing further.
                If .ShowDialog() = DialogResult.OK Then pme.pDoc.Print()
            End With

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub InstallNewKeyToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InstallNewKeyToolStripMenuItem.Click
        Try
            Dim mKeyCode As New clsKeyCode
            Dim frmUpgrade As New frmKeyUpgrade
            frmUpgrade.ShowDialog()
            Dim s As String = frmUpgrade.ReturnKey
            If s = "" Then Exit Sub
            ' The key is validated before anything is stored, so an invalid key leaves
            ' mLoadSettings untouched.
            If Not mKeyCode.ValidateKeyCode(s, True) Then
                MsgBox("The Keycode you entered is not valid!" & vbNewLine & _
                       "Please enter a valid keycode to continue", MsgBoxStyle.Critical, "PRODUCT KEY")

                Exit Sub
            End If

            ' The key is saved through mLoadSettings.SaveME, while mProEdition is not changed
            ' here, so the new edition takes effect only after restart as the message says.
            mLoadSettings.CDKey = s
            mLoadSettings.SaveME()

            ' CheckProEdtion only picks which message is shown; both branches follow the same
            ' successful save.
            If mKeyCode.CheckProEdtion(s) Then
                MsgBox("Professional Key Installed! - Thank you" & vbNewLine & _
                       "Please restart this application", MsgBoxStyle.Information, "Key Installed")
            Else
                MsgBox("Thank you for trying this trial edition of Quadro Extension Manager", MsgBoxStyle.Information, "Key Installed")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#Region "links"

    Private Sub lnk3Bit_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk3Bit.LinkClicked
        launchLink("http://www.tools.example")
    End Sub

    Private Sub launchLink(ByVal link As String)
        Try
            ' Process.Start on a URL opens it with the system's default handler, and any failure
            ' is reported rather than thrown.
            Process.Start(link)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region


    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Try
            Dim frmAb As New frmAbout
            frmAb.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub AllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AllToolStripMenuItem.Click
        Try

            Dim saveExt As New clsSaveBuild(txtQuadroVersion.Text)
            ' The return value of BuildExtension_List is shown as the number of extensions
            ' created.
            Dim readCount As Integer = saveExt.BuildExtension_List(lstViewItems, False, mProEdition, "")
            MsgBox("File Saved!" & vbNewLine & "Extensions created: " & readCount, MsgBoxStyle.Information)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub AllToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim Files As Integer
            Dim saveExt As New clsSaveBuild(txtQuadroVersion.Text)
            Dim toFolder As String = saveExt.FolderBrowerDialog()
            If toFolder = "" Then Exit Sub

            Files = 0

            ' Yes writes one file per extension; No concatenates every extension into a single
            ' Quadro_Manager_Extensions.txt.
            Dim mbRes As MsgBoxResult = MsgBox("Would you like to output in seperate txt files?", MsgBoxStyle.YesNo)
            Dim BuildLCF As String = ""
            Dim filename As String = ""
            If mbRes = MsgBoxResult.Yes Then
                For Each mCust As clsMasterSettings In mCustomCollection
                    With mCust
                        ' Each file is named by asExtensionFilename, and every extension is built
                        ' with True because each file stands alone.
                        filename = toFolder & "\" & saveExt.asExtensionFilename(mCust)
                        BuildLCF = saveExt.BuildLCF(mCust, True)
                        saveExt.SaveToDisk(BuildLCF, filename)
                        Files = Files + 1
                    End With
                Next
            Else
                filename = toFolder & "\Quadro_Manager_Extensions.txt"

                For Each mCust As clsMasterSettings In mCustomCollection
                    With mCust
                        ' Only the first extension is built with True; later ones get False and
                        ' are appended, so three extensions give True, False, False. The test is
                        ' on the accumulated text, so an empty first result makes the next
                        ' extension the one built with True.
                        If BuildLCF.Length = 0 Then
                            BuildLCF = saveExt.BuildLCF(mCust, True)
                        Else
                            BuildLCF = BuildLCF & saveExt.BuildLCF(mCust, False)
                        End If
                        ' A commit=1 line follows every extension block, so the combined file
                        ' holds one per extension.
                        BuildLCF = BuildLCF & "commit=1" & vbNewLine
                        Files = Files + 1
                    End With
                Next

                saveExt.SaveToDisk(BuildLCF, filename)

            End If

            MsgBox("File Saved!" & vbNewLine & "Extensions created: " & Files, MsgBoxStyle.Information)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try
    End Sub

    ' have both creation and configuration file
    Private Sub BothCreationConfigurationToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BothCreationConfigurationToolStripMenuItem.Click
        Try
            Dim Files As Integer
            Dim cnt As Integer
            Dim saveExt As New clsSaveBuild(txtQuadroVersion.Text)
            Dim filename As String
            Dim BuildLCF As String
            Dim folder As String = saveExt.FolderBrowerDialog()
            Dim creationFile As String
            If folder = "" Then Exit Sub
            creationFile = folder & "\QuadroExtensionBuilder.txt"
            ' The creation file is written first by BuildExtension_List, then the per-extension
            ' files and the combined file are written into the same folder.
            saveExt.BuildExtension_List(lstViewItems, False, mProEdition, creationFile)
            Files = 0
            cnt = 0

            For Each mCust As clsMasterSettings In mCustomCollection
                With mCust
                    ' quick fix to make only the first value work on the trial edition
                    cnt = cnt + 1
                    filename = folder & "\" & saveExt.asExtensionFilename(mCust)
                    BuildLCF = saveExt.BuildLCF(mCust, True)
                    ' The file is saved before the trial check, so in the trial edition exactly
                    ' one per-extension file is written and Files is never incremented in this
                    ' loop.
                    saveExt.SaveToDisk(BuildLCF, filename)

                    ' Because cnt is already 1 on the first pass, a non-Pro run always leaves
                    ' after the first extension; in the Pro edition this test never exits.
                    If (Not mProEdition) And (cnt >= 1) Then
                        Exit For
                    End If

                    Files = Files + 1

                End With
            Next


            filename = folder & "\Quadro_Manager_Extensions.txt"
            ' cnt is reset because this loop applies the same one-extension trial limit as the
            ' loop above, and Files because this loop counts the same extensions again.
            cnt = 0
            Files = 0
            BuildLCF = ""
            For Each mCust As clsMasterSettings In mCustomCollection
                With mCust
                    ' quick fix to make only the first value work on the trial edition
                    cnt = cnt + 1

                    If BuildLCF.Length = 0 Then
                        BuildLCF = saveExt.BuildLCF(mCust, True)
                    Else
                        BuildLCF = BuildLCF & saveExt.BuildLCF(mCust, False)
                    End If


                    ' Files is counted before the trial exit, so a trial run reports 1 while a Pro
                    ' run with three extensions reports 3.
                    Files = Files + 1
                    ' In the trial edition the loop exits before commit=1 is appended, so the
                    ' combined file holds the first extension's block with no commit line after
                    ' it.
                    If (Not mProEdition) And (cnt >= 1) Then
                        Exit For
                    End If
                    BuildLCF = BuildLCF & "commit=1" & vbNewLine
                End With
            Next
            ' The combined file is written once after the loop, holding whatever blocks were
            ' gathered under the edition limit.
            saveExt.SaveToDisk(BuildLCF, filename)

            Dim clsRf As New clsReadmefile
            ' create readme file
            saveExt.SaveToDisk(clsRf.AsDeploymentReadMe(), folder & "\Deployment Instructions.txt")

            MsgBox("File Saved!" & vbNewLine & "Extensions created: " & Files, MsgBoxStyle.Information)
            ' Trial users get a second message after the count, stating the one-line output limit
            ' applied by both loops.
            If Not mProEdition Then MsgBox("Output limited to 1 IP line in this version", MsgBoxStyle.Information, "Trial Edition")


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


End Class
