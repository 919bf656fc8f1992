' Form code that manages a list of extension settings objects (clsMasterSettings) and writes them
' to text config files that start with a VERSION line. List-view rows carry their extension in
' Tag, and SelLstItem and getItems read the selection back from those tags. Collection events
' (added, cleared, removed, count) keep the list view, load-path label and toolbar in step, and
' the load-path label in turn enables the Save command. Selecting a row copies the extension's
' values into the editing controls with mShowingExtension raised, so that getItems returns nothing
' and the checkbox handlers write back to no extension.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Function FilePath() As String
        ' On OK this returns the chosen path and on Cancel an empty string; if an exception is
        ' caught, the message is shown and the function ends without a Return, so the caller gets
        ' Nothing.
        Try
            Dim op As New OpenFileDialog
            With op
                .Filter = "Quadro Config File (*.txt)|*.txt"
                .FilterIndex = 2
                .RestoreDirectory = True
            End With
            If op.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Return op.FileName
            Else
                Return ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub lstViewItems_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstViewItems.KeyDown
        ' Only the Delete key acts here; it removes every selected extension just as the menu and
        ' toolbar delete commands do.
        If e.KeyCode = Keys.Delete Then
            Call deleteExts()
        End If
    End Sub

    Private Sub deleteExts()
        Dim tempExt As clsMasterSettings
        ' The loop only collects selected tags and removes their extensions from the collection;
        ' the list view is refilled from the collection once, after the loop.
        For n As Integer = 0 To lstViewItems.Items.Count - 1
            If lstViewItems.Items(n).Selected Then
                tempExt = CType(lstViewItems.Items(n).Tag, clsMasterSettings)
                ' Rows whose Tag is not a clsMasterSettings come back as Nothing from the CType
                ' cast and are skipped.
                If Not tempExt Is Nothing Then
                    mCustomCollection.remove(tempExt, False)
                End If
            End If
        Next
        fillFromcollection(Nothing, False)
        ' When the last extension is gone the load path is cleared, and lblLoadPath_TextChanged
        ' then disables the Save command.
        If mCustomCollection.Count = 0 Then
            lblLoadPath.Text = ""
        End If
    End Sub

    Private Sub RemoveExtensionFromListToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveExtensionFromListToolStripMenuItem.Click, cmdToolDeleteExt.Click
        Call deleteExts()
    End Sub

    Private Sub mCustomCollection_ItemAddedToCollection(ByVal item As clsMasterSettings) Handles mCustomCollection.ItemAddedToCollection

        ' Each added extension gets its own row at once, rather than the whole list being rebuilt.
        addExtensionToListView(item)
    End Sub

    Private Sub mCustomCollection_ItemsCleared() Handles mCustomCollection.ItemsCleared
        ' Clearing lblLoadPath also disables Save through lblLoadPath_TextChanged, since no loaded
        ' file remains to save back to.
        Me.lstViewItems.Items.Clear()
        Me.lblLoadPath.Text = ""

    End Sub

    Private Sub mCustomCollection_ItemsInCollection(ByVal itemCount As Integer) Handles mCustomCollection.ItemsInCollection
        ' The main toolbar is usable only while at least one extension exists; for example, a
        ' count of 0 disables it and a count of 3 enables it.
        If itemCount > 0 Then
            Me.tbMain.Enabled = True
        Else
            Me.tbMain.Enabled = False
        End If
    End Sub

    Private Sub mCustomCollection_RemovedItem(ByVal item As clsMasterSettings) Handles mCustomCollection.RemovedItem
        ' The list is rebuilt from the collection instead of removing one row, so rows and their
        ' Tag objects always match what is left.
        Me.lstViewItems.Items.Clear()
        fillFromcollection(Nothing, False)
        If mCustomCollection.Count = 0 Then
            Me.lblLoadPath.Text = ""
        End If

    End Sub
    Private Sub CreateNewUser()
        Try
            Dim frmNewUser As frmNewExt = New frmNewExt()
            ' The dialog is pre-filled with the next extension number only when it is neither 0
            ' nor 1; for 0 or 1 the user types the number. `And` evaluates both comparisons, which
            ' is harmless here.
            Dim lastext As Integer = mCustomCollection.LastExtensionPlusOne
            If lastext <> 0 And lastext <> 1 Then
                frmNewUser.txtExtension.Text = CStr(lastext)
            End If
            frmNewUser.ShowDialog()
            ' An empty number means the dialog was left without input, so nothing is created.
            If frmNewUser.Return_ExtensionNumber = "" Then Exit Sub
            If Not IsNumeric(frmNewUser.Return_ExtensionNumber) Then Throw New Exception("Please enter numeric numbers only!")
            ' IsNumeric accepts decimals, and CInt rounds them to the nearest even integer on a
            ' tie; for example "101.5" becomes 102.
            Dim newExtension As New clsMasterSettings(CInt(frmNewUser.Return_ExtensionNumber))
            With newExtension
                ' The entered name is stored both as the user display name and as the extension
                ' display name, so the two start out equal.
                .UserSettings.UserDisplayName = frmNewUser.Return_ExtensionName
                .usermgmtgensettings.extDisplayName = frmNewUser.Return_ExtensionName
            End With
            mCustomCollection.add(newExtension)
            mCustomCollection.checkItemCount()
            ' The comparison reads as (Count > 0) = True, so the new extension is selected only
            ' when the list has rows.
            If lstViewItems.Items.Count > 0 = True Then
                Call SelectListviewItem(newExtension)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub NewUserToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewUserToolStripMenuItem.Click, cmdToolNewExtension.Click
        Try
            ' CreateNewUser shows its own errors; this outer Try only catches anything that
            ' escapes it.
            Call CreateNewUser()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ExtentionConfigFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtentionConfigFileToolStripMenuItem.Click, cmdToolSaveToolStrip.Click
        ' Only the selected extension is saved; with nothing selected the command does nothing.
        Dim tempextension As clsMasterSettings = SelLstItem()
        If tempextension Is Nothing Then Exit Sub
        Dim tempFilePath As String
        Dim saveExt As clsSaveBuild
        saveExt = New clsSaveBuild(txtQuadroVersion.Text)
        Try


            ' The suggested file name is the display name, an underscore, the extension number and
            ' "_QuadroSettings"; for example, name "Reception" and number 101 give
            ' "Reception_101_QuadroSettings".
            tempFilePath = saveExt.SaveFileDialogPath(tempextension.UserSettings.UserDisplayName + "_" + CStr(tempextension.extensionNumber) + "_QuadroSettings", "Quadro Config File (*.txt)|*.txt")
            If tempFilePath <> "" Then
                ' The version is checked only after a path is chosen, so an empty version aborts
                ' after the dialog and no file is written.
                If txtQuadroVersion.Text = "" Then
                    Throw New Exception("Please enter a valid quadro version!")
                End If
                Call buildExtension(txtQuadroVersion.Text, tempFilePath, tempextension)
                MsgBox("File Saved!", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub buildExtension(ByVal version As String, ByVal filepath As String, ByVal master As clsMasterSettings)
        ' Every saved file begins with the line "VERSION=" plus the version text, e.g.
        ' "VERSION=2.1", followed by the extension's own config text.
        Dim writer As String = "VERSION=" + version + vbNewLine
        ' False is passed here, unlike the whole-list saves.
        writer += master.buildConfigFile(False)
        mReadWrite.SaveTextToFile(writer, filepath, "")
    End Sub

    Private Sub SaveQuadroConfigFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveQuadroConfigFileToolStripMenuItem.Click
        Try
            ' An empty collection is refused before any dialog appears; the thrown message is
            ' shown by the Catch below.
            If mCustomCollection.Count = 0 Then Throw New Exception("Nothing to Save")
            Dim filePath As String
            Dim saveExt As clsSaveBuild
            saveExt = New clsSaveBuild(txtQuadroVersion.Text)
            ' No default file name is suggested for the whole-list save.
            filePath = saveExt.SaveFileDialogPath("", "Quadro Config File (*.txt)|*.txt")
            If filePath <> "" Then
                If txtQuadroVersion.Text = "" Then
                    Throw New Exception("Please enter a valid quadro version!")
                End If
                ' One VERSION line heads the file, followed by each extension's config text in
                ' collection order.
                Dim writer As String = "VERSION=" + txtQuadroVersion.Text + vbNewLine
                Dim tempextension As clsMasterSettings
                For Each tempextension In mCustomCollection
                    ' Save As and the save back to the loaded path pass True, so line settings
                    ' are kept; the single-extension save passes False.
                    writer += tempextension.buildConfigFile(True)
                Next
                mReadWrite.SaveTextToFile(writer, filePath, "")
                MsgBox("File Saved", MsgBoxStyle.Information, "File Saved!")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtQuadroVersion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuadroVersion.TextChanged
        Try
            ' sender is read late-bound as the version text box; it turns red while empty, because
            ' every save command refuses an empty version.
            If CStr(sender.text).Length > 0 Then
                sender.BackColor = Color.White
            Else
                sender.BackColor = Color.Red
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ClearListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearListToolStripMenuItem.Click
        ' The list view and load path are emptied through the ItemsCleared handler, not here.
        mCustomCollection.ClearCollection()
    End Sub

    Private Sub lblLoadPath_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblLoadPath.TextChanged
        ' Save (write back to the loaded file) is enabled only while a load path is shown; the
        ' delete, remove and clear paths empty the label and so disable it.
        If Me.lblLoadPath.Text.Length > 0 Then
            Me.SaveToolStripMenuItem.Enabled = True
        Else
            Me.SaveToolStripMenuItem.Enabled = False
        End If
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        Try
            ' The path is trimmed, and a blank label makes the command do nothing.
            Dim filePath As String = Trim(Me.lblLoadPath.Text)
            If filePath <> "" Then
                ' Save overwrites the loaded file, so the user must confirm; Cancel leaves the
                ' file as it was.
                Dim resp As MsgBoxResult = MsgBox("Are you sure you would like to save these settings?", MsgBoxStyle.OkCancel, "Save Settings?")
                If resp = MsgBoxResult.Cancel Then Exit Sub
                If txtQuadroVersion.Text = "" Then
                    Throw New Exception("Please enter a valid quadro version!")
                End If
                ' The file is built exactly as in Save As: one VERSION line, then every
                ' extension's config text.
                Dim writer As String = "VERSION=" + txtQuadroVersion.Text + vbNewLine
                Dim tempextension As clsMasterSettings
                For Each tempextension In mCustomCollection
                    writer += tempextension.buildConfigFile(True)
                Next
                mReadWrite.SaveTextToFile(writer, filePath, "")
                MsgBox("File Saved", MsgBoxStyle.Information, "File Saved!")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' End stops the program at once; FormClosing and FormClosed are not raised, and unsaved
    ''' changes are dropped without a prompt.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    Private Sub cloneUser()
        Dim tempextension As clsMasterSettings = SelLstItem()
        If tempextension Is Nothing Then Exit Sub
        ' The clone is taken before the dialog opens; if the dialog returns no number the clone is
        ' just discarded.
        Dim newextension As clsMasterSettings = tempextension.Clone
        Dim newextensionForm As New frmClone
        newextensionForm.ShowDialog()
        ' Unlike CreateNewUser, errors here are not caught locally; they reach
        ' CloneToolStripMenuItem_Click, which shows them.
        If newextensionForm.Return_ExtensionNumber Is Nothing Then Exit Sub
        If Not IsNumeric(newextensionForm.Return_ExtensionNumber) Then Throw New Exception("Please enter numeric numbers only!")
        With newextension
            ' The clone keeps every setting of the source except the number, display name and mail
            ' address given in the dialog.
            .extensionNumber = CInt(newextensionForm.Return_ExtensionNumber)
            .UserSettings.UserDisplayName = newextensionForm.Return_ExtensionName
            .vms.mailAddress = newextensionForm.Return_EmailAddress
            ' The attached line is cleared so that the clone does not share the source extension's
            ' line.
            .usermgmtgensettings.extAttachedLine = ""
        End With

        mCustomCollection.add(newextension)
    End Sub

    Private Sub CloneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloneToolStripMenuItem.Click, cmdToolStripClone.Click
        Try
            Call cloneUser()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Blank input, "default" in any letter case, or any numeric text is valid; for example "  "
    ''' and "DEFAULT" give True and "abc" gives False. " default" with a leading space fails,
    ''' because only the blank test trims.
    ''' </summary>
    Private Function validNumber(ByVal value As String) As Boolean
        If Trim(value) <> "" Then
            If LCase(value) = "default" Then Return True
            If Not IsNumeric(value) Then Return False
        Else
            Return True
        End If
        Return True
    End Function

    Private Function getItems() As Collection
        Dim temp As New Collection
        Dim tempitem As ListViewItem
        ' While the form is being filled from an extension, an empty collection is returned, so
        ' the checkbox handlers that loop over it change nothing.
        If mShowingExtension Then Return temp
        For n As Integer = 0 To lstViewItems.Items.Count - 1
            tempitem = lstViewItems.Items(n)
            If tempitem.Selected Then
                ' The Tag object is added as it is, so a row without a Tag adds Nothing; the
                ' checkbox handlers stop at such an entry.
                temp.Add(tempitem.Tag)
            End If
        Next
        Return temp
    End Function
    ''' <summary>
    ''' The field passed ByRef is set to value only when the two differ and no extension is being
    ''' shown; the late-bound = comparison can throw for types that cannot be compared, and that
    ''' message is shown.
    ''' </summary>
    Private Sub control_Selected(ByRef obj As Object, ByVal value As Object)
        If mShowingExtension Then Exit Sub
        Try
            If obj = value Then Exit Sub
            obj = value
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub lstViewItems_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstViewItems.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The Append command in the context menu is enabled only when the list already has
            ' rows; other mouse buttons change nothing.
            If Me.lstViewItems.Items.Count > 0 Then
                Me.cntxtListItems.Items("AppendToolStripMenuItem").Enabled = True
            Else
                Me.cntxtListItems.Items("AppendToolStripMenuItem").Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Setting each control here fires its TextChanged or CheckedChanged handler; while
    ''' mShowingExtension is set, those handlers change no extension.
    ''' </summary>
    Private Sub lstViewItems_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstViewItems.SelectedIndexChanged
        Try
            mSelectedExtension = SelLstItem()
            ' With no selection, the method leaves before mShowingExtension is set, so the
            ' controls keep their old values.
            If mSelectedExtension Is Nothing Then Exit Sub
            lblExtName.Text = mSelectedExtension.ToString()
            ' The flag is raised only after the extension is known and is cleared after the Try,
            ' so an exception while filling cannot leave it set.
            mShowingExtension = True
            With mSelectedExtension
                'vms
                Me.cmbmaxMailDuration.Text = .vms.maxMailDuration
                Me.chkaskpassword.Checked = .vms.askPassword
                Me.chkAskRemotePassword.Checked = .vms.askRemotePassword
                Me.chkSendWelcome.Checked = .vms.sendWelcome
                Me.chkPlayVMHelp.Checked = .vms.playVMHelp
                Me.chkAutoPlayMail.Checked = .vms.autoPlayMail
                Me.chkSendMailsCount.Checked = .vms.sendMailsCount
                Me.chksendDateTimeMes.Checked = .vms.sendDateTimeMes
                Me.chkSendVMStop.Checked = .vms.sendVMStop
                Me.chksendVMviaEmail.Checked = .vms.sendVMViaEmail
                Me.txtmailAddress.Text = .vms.mailAddress
                Me.chkremoveMailOnSend.Checked = .vms.removeMailOnSend
                Me.chkNotifyViaSMS.Checked = .vms.notifyViaSMS
                Me.txtSMSAddress.Text = .vms.SMSAddress
                Me.chkVisualIndication.Checked = .vms.visualIndication
                Me.chkToneIndication.Checked = .vms.toneIndication
                Me.chkRingingIndication.Checked = .vms.ringingIndication
                Me.cmbRingingDuration.Text = .vms.ringDuration
                Me.cmbSilenceDuration.Text = .vms.silenceDuration
                Me.chkenableZeroOut.Checked = .vms.enableZeroOut
                Me.cmbSelectZeroOut.Text = .vms.SelectZeroOut
                Me.txtSIPzeroOut.Text = .vms.SIPzeroOut
                Me.chkEnableFaxRedirection.Checked = .vms.enableFaxRedirection
                Me.txtExtensionToRedirectTo.Text = .vms.extensionToRedirectFax
                Me.chkEnableOutOfOffice.Checked = .vms.enableOutOfOffice
                Me.txtUserDisplayName.Text = .UserSettings.UserDisplayName
                'Remote Extension Capabilities
                Me.chkRemoteExtEnabled.Checked = .UserSettings.remoteExtEnable
                Me.chkPPFIC.Checked = .UserSettings.PPFIC
                Me.chkPPFOC.Checked = .UserSettings.PPFOC
                'Call Forward
                Me.cmboNoAnswerTimeOut.Text = .Redial.noAnswerTimeout
                Me.chkWaitingService.Checked = .Redial.waitingService
                Me.cmbRedialInterval.Text = .Redial.redialInterval
                Me.cmbRedialPeriod.Text = .Redial.redialPeriod
                'Do not disturb
                Me.cmbDND_Duration.Text = .DND.dnd_duration
                Me.chkDNDNotify.Checked = .DND.dnd_notify_on
                Me.chkHoldService.Checked = .hold.holdService
                Me.cmbHoldStates.Text = .hold.holdStates

                With .usermgmtgensettings
                    Me.txtextDisplayName.Text = .extDisplayName
                    ' The attached-line combo is set to the item returned by
                    ' mModels.SelectComboItem for the stored line, rather than to raw text.
                    Me.cmbextAttachedLine.SelectedItem = mModels.SelectComboItem(Me.cmbextAttachedLine, .extAttachedLine)
                    Me.txtextPassword.Text = .extPassword
                    Me.txtextConfirmPassword.Text = .extConfirmPassword
                    Me.chkCallRelay.Checked = .callRelay
                    Me.chkCallPolicy.Checked = .callPolicy
                    Me.cmbMailBoxSize.Text = .mailboxSize
                    Me.chkShowOnPublicDirectory.Checked = .showPublicDir
                End With

                With .sipSettings
                    Me.txtsipName.Text = .sipName
                    Me.txtsipPassword.Text = .sipPassword
                    Me.txtSipConfirmPassword.Text = .sipConfirmPassword
                    Me.txtsipServer.Text = .sipServer
                    Me.txtsipPort.Text = .sipPort
                    Me.chkSipRegistration.Checked = .sipReg
                End With
                'advsettings
                With .sipAdvSettings
                    Me.txtuser_id.Text = .user_id
                    Me.chkneed_ping_server.Checked = .need_ping_server
                    Me.txtping_timeout.Text = .ping_timeout
                    Me.cmbrtpPriority.Text = .rtpPriority
                    Me.txtHostAddress.Text = .host_address
                    Me.txtPort.Text = .port
                    Me.txtBackup_Host_Address.Text = .backup_host_address
                    Me.txtBackup_port.Text = .backup_port
                    Me.txtOutBound_Backup_host_address.Text = .outbound_backup_host_address
                    Me.txtOutBound_backup_port.Text = .outbound_backup_port
                End With
                With .remoteSettings
                    Me.chkRemoteExtEnable.Checked = .remoteExtEnable
                    Me.txtremoteExtUN.Text = .remoteExtUN
                    Me.txtRemoteExtPswd.Text = .remoteExtPswd
                    Me.chkremoteExtExclusive.Checked = .remoteExtExclusive
                    Me.chkSymmetricRTP.Checked = .symmetricRTP

                End With
                With .QueueSettings
                    Me.chkcallQueueEnable.Checked = .callQueueEnable
                    Me.txtCallQueueSize.Text = .callqueuesize
                    Me.txtCallQueueappearance.Text = .callqueueappearance
                End With
                With .UsermgmtVMSettings
                    ' Any voice-mail type other than the three known strings, including an empty
                    ' one, shows the internal voice-mail option.
                    Select Case .voice_mail_type
                        Case "voicemail_type_disable"
                            Me.rdoDisableVoiceMail.Checked = True
                        Case "voicemail_type_internal"
                            Me.rdoUseInternalVoiceMail.Checked = True
                        Case "voicemail_type_external"
                            Me.rdoUseExternalVoiceMail.Checked = True
                        Case Else
                            Me.rdoUseInternalVoiceMail.Checked = True

                    End Select
                    Me.txtVoiceMailURI.Text = .VoiceMailURI
                    Me.txtMailBoxURI.Text = .MailBoxURI
                End With
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        mShowingExtension = False
    End Sub

    Private Sub txtUserDisplayName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUserDisplayName.TextChanged
        Try
            ' This handler reads SelLstItem directly instead of getItems, so it acts on the
            ' selected extension whether or not mShowingExtension is set.
            Dim tempextension As clsMasterSettings = SelLstItem()
            If tempextension Is Nothing Then Exit Sub
            With tempextension.UserSettings
                .UserDisplayName = sender.text
                ' The list row is located by the extension number as text and gets the new display
                ' name, so the list follows typing.
                EditListViewItem(CStr(tempextension.extensionNumber), .UserDisplayName)
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub chkRemoteExtEnabled_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRemoteExtEnabled.CheckedChanged
        Try
            Dim tempitems As Collection = getItems()
            Dim tempextension As clsMasterSettings
            ' The checkbox value is applied to every selected extension; a Nothing entry ends the
            ' loop, and the extensions after it are left unchanged.
            For Each tempextension In tempitems
                If tempextension Is Nothing Then Exit Sub
                With tempextension.UserSettings
                    .remoteExtEnable = CBool(sender.checked)
                End With
            Next
        Catch ex As Exception
            ' The trailing digit tells which of the three checkbox handlers failed: 1 here, 2 for
            ' PPFIC and 3 for PPFOC.
            MsgBox(ex.Message + vbNewLine & "1")
        End Try
    End Sub

    Private Sub chkPPFIC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPPFIC.CheckedChanged
        Try
            Dim tempitems As Collection = getItems()
            Dim tempextension As clsMasterSettings
            For Each tempextension In tempitems
                If tempextension Is Nothing Then Exit Sub
                With tempextension.UserSettings
                    ' sender.checked is read late-bound and converted with CBool, so the sender
                    ' must be a control with a Checked property.
                    .PPFIC = CBool(sender.checked)
                End With
            Next
        Catch ex As Exception
            MsgBox(ex.Message + vbNewLine & "2")
        End Try
    End Sub

    Private Sub chkPPFOC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPPFOC.CheckedChanged
        Try
            Dim tempitems As Collection = getItems()
            Dim tempextension As clsMasterSettings
            For Each tempextension In tempitems
                If tempextension Is Nothing Then Exit Sub
                With tempextension.UserSettings
                    ' Like PPFIC, this writes to the UserSettings of each selected extension;
                    ' nothing is written while the form is being filled, because getItems is then
                    ' empty.
                    .PPFOC = CBool(sender.checked)
                End With
            Next
        Catch ex As Exception
            MsgBox(ex.Message + vbNewLine & "3")
        End Try
    End Sub

End Class
