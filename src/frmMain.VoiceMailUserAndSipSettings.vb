' Copies edits from the voice-mail, user-management and SIP controls into the settings objects
' behind the list view, with each handler passing a settings member and the control's value to
' control_Selected. Check boxes and most combo boxes loop over every object that getItems returns,
' while text boxes and a few others write only to SelLstItem; the SIP handlers instead walk the
' selected rows of lstViewItems and use each row's Tag. The sender's checked and text values are
' read through late binding on the Object parameter. Most handlers end quietly on error, some show
' a message box, and the two confirm-password handlers use the errorMessage provider instead.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "VMS"

    Private Sub chksendDateTimeMes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chksendDateTimeMes.CheckedChanged
        Try
            ' A Nothing entry ends the whole handler, so entries after it in getItems are not
            ' updated either.
            For Each ext As clsMasterSettings In getItems()
                If ext Is Nothing Then Exit Sub
                With ext.vms
                    ' CBool turns the late-bound Checked value into a Boolean; if sender has no
                    ' such property the exception is caught below and nothing is reported.
                    control_Selected(.sendDateTimeMes, CBool(sender.checked))
                End With
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkSendVMStop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSendVMStop.CheckedChanged
        Try
            For Each ext As clsMasterSettings In getItems()
                If ext Is Nothing Then Exit Sub
                With ext.vms
                    control_Selected(.sendVMStop, CBool(sender.checked))
                End With
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkremoveMailOnSend_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkremoveMailOnSend.CheckedChanged
        Try
            For Each ext As clsMasterSettings In getItems()
                If ext Is Nothing Then Exit Sub
                With ext.vms
                    control_Selected(.removeMailOnSend, CBool(sender.checked))
                End With
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unlike the check boxes above, text edits go only to the single object from SelLstItem, which
    ''' is fetched once for the guard and again for the With block.
    ''' </summary>
    Private Sub txtmailAddress_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtmailAddress.TextChanged
        Try
            If SelLstItem() Is Nothing Then Exit Sub
            With SelLstItem.vms
                control_Selected(.mailAddress, sender.text)
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Passes the combo box's displayed text, not its index, so the stored value is whatever string
    ''' the list item shows.
    ''' </summary>
    Private Sub cmbSelectZeroOut_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSelectZeroOut.SelectedIndexChanged
        Try
            If SelLstItem() Is Nothing Then Exit Sub
            With SelLstItem.vms
                control_Selected(.SelectZeroOut, sender.text)
            End With
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtSIPzeroOut_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSIPzeroOut.TextChanged
        Try
            If SelLstItem() Is Nothing Then Exit Sub
            With SelLstItem.vms
                control_Selected(.SIPzeroOut, sender.text)
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The text box and the settings member have different names: this edit goes into
    ''' extensionToRedirectFax.
    ''' </summary>
    Private Sub txtExtensionToRedirectTo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtExtensionToRedirectTo.TextChanged
        Try
            If SelLstItem() Is Nothing Then Exit Sub
            With SelLstItem.vms
                control_Selected(.extensionToRedirectFax, sender.text)
            End With
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkRestoreDefaultOutOfOffice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRestoreDefaultOutOfOffice.CheckedChanged
        Try
            If SelLstItem() Is Nothing Then Exit Sub
            With SelLstItem.vms
                control_Selected(.restoreDefaultOutOfOffice, CBool(sender.checked))
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same loop as the other check boxes, but a failure here shows its message in a box instead of
    ''' being discarded.
    ''' </summary>
    Private Sub chkVisualIndication_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVisualIndication.CheckedChanged
        Try
            For Each ext As clsMasterSettings In getItems()
                If ext Is Nothing Then Exit Sub
                With ext.vms
                    control_Selected(.visualIndication, CBool(sender.checked))
                End With
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub chkToneIndication_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkToneIndication.CheckedChanged
        Try
            For Each ext As clsMasterSettings In getItems()
                If ext Is Nothing Then Exit Sub
                With ext.vms
                    control_Selected(.toneIndication, CBool(sender.checked))
                End With
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbRingingDuration_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRingingDuration.SelectedIndexChanged
        Try
            ' Both duration combos write only while ringing indication is checked; with it
            ' cleared, selections are dropped and nothing in this file applies them later.
            If Not chkRingingIndication.Checked Then Exit Sub
            For Each ext As clsMasterSettings In getItems()
                If ext Is Nothing Then Exit Sub
                With ext.vms
                    control_Selected(.ringDuration, sender.text)
                End With
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbSilenceDuration_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSilenceDuration.SelectedIndexChanged
        Try
            If Not chkRingingIndication.Checked Then Exit Sub
            For Each ext As clsMasterSettings In getItems()
                If ext Is Nothing Then Exit Sub
                With ext.vms
                    control_Selected(.silenceDuration, sender.text)
                End With
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checks the address only when focus leaves the box: with SMS notification on and the box
    ''' empty, the thrown exception is caught at once to show the message, and focus still moves on.
    ''' </summary>
    Private Sub txtSMSAddress_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSMSAddress.LostFocus
        Try
            If chkNotifyViaSMS.Checked AndAlso txtSMSAddress.Text = "" Then
                Throw New Exception("Must enter a valid SMS address")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Every keystroke stores the partial text, so an empty box is stored too; only the focus check
    ''' above warns about it.
    ''' </summary>
    Private Sub txtSMSAddress_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSMSAddress.TextChanged
        Try
            If SelLstItem() Is Nothing Then Exit Sub
            With SelLstItem.vms
                control_Selected(.SMSAddress, sender.text)
            End With
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "user management"

    Private Sub cmbextAttachedLine_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbextAttachedLine.SelectedIndexChanged
        Try
            ' Needs both a selected list object and mSelectedExtension; if either is Nothing the
            ' combo change is ignored.
            If SelLstItem() Is Nothing OrElse mSelectedExtension Is Nothing Then Exit Sub
            ' Assigning SelectedItem to clsAttachedLines assumes the combo holds only that type;
            ' any other item throws and its message is shown.
            Dim selectedItem As clsAttachedLines = cmbextAttachedLine.SelectedItem
            If selectedItem Is Nothing Then Exit Sub
            With SelLstItem.usermgmtgensettings
                ' Stores the item's ToSaveString form rather than the object itself.
                control_Selected(.extAttachedLine, selectedItem.ToSaveString)
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtextDisplayName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtextDisplayName.TextChanged
        Try
            If SelLstItem() Is Nothing Then Exit Sub
            With SelLstItem.usermgmtgensettings
                control_Selected(.extDisplayName, sender.text)

            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtextPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtextPassword.TextChanged
        Try
            If SelLstItem() Is Nothing Then Exit Sub
            With SelLstItem.usermgmtgensettings
                ' The check runs before control_Selected, so text that fails validNumber is never
                ' stored, and a message box appears on each change that fails.
                If Not validNumber(sender.text) Then Throw New Exception("Please enter numeric text only")
                control_Selected(.extPassword, sender.text)

            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' These flags and the mailbox size apply to every object from getItems, while the name and
    ''' password above go only to the single selected object.
    ''' </summary>
    Private Sub chkCallRelay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCallRelay.CheckedChanged
        Try
            For Each ext As clsMasterSettings In getItems()
                If ext Is Nothing Then Exit Sub
                With ext.usermgmtgensettings
                    control_Selected(.callRelay, CBool(sender.checked))
                End With
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub chkCallPolicy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCallPolicy.CheckedChanged
        Try
            For Each ext As clsMasterSettings In getItems()
                If ext Is Nothing Then Exit Sub
                With ext.usermgmtgensettings
                    control_Selected(.callPolicy, CBool(sender.checked))
                End With
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub chkShowOnPublicDirectory_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowOnPublicDirectory.CheckedChanged
        Try
            For Each ext As clsMasterSettings In getItems()
                If ext Is Nothing Then Exit Sub
                With ext.usermgmtgensettings
                    control_Selected(.showPublicDir, CBool(sender.checked))
                End With
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmbMailBoxSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMailBoxSize.SelectedIndexChanged
        Try
            For Each ext As clsMasterSettings In getItems()
                If ext Is Nothing Then Exit Sub
                With ext.usermgmtgensettings
                    control_Selected(.mailboxSize, sender.text)
                End With
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtextConfirmPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtextConfirmPassword.TextChanged
        Try
            If SelLstItem() Is Nothing Then Exit Sub
            ' A failed numeric check jumps to the Catch, which flags the box with the mismatch
            ' text even though no comparison with the password is made here.
            If Not validNumber(sender.text) Then Throw New Exception("Please enter numeric text only")
            With SelLstItem.usermgmtgensettings
                control_Selected(.extConfirmPassword, sender.text)
            End With
            ' Reached only when the value was stored, so it clears any earlier flag; an early exit
            ' with no selected object leaves the previous flag in place.
            errorMessage.SetError(sender, "")
        Catch ex As Exception
            ' Any exception, including one from control_Selected, sets the same message on the
            ' box.
            errorMessage.SetError(sender, "Password doesn't match")
        End Try
    End Sub

#End Region

#Region "Sip"

    ''' <summary>
    ''' SelLstItem only guards against having no selection; the values are written to the Tag of
    ''' each selected row instead. With four rows of which rows 0 and 2 are selected, the loop
    ''' checks all four and updates rows 0 and 2.
    ''' </summary>
    Private Sub txtsipName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsipName.TextChanged
        Try
            If SelLstItem() Is Nothing Then Exit Sub
            For i As Integer = 0 To lstViewItems.Items.Count - 1
                If lstViewItems.Items(i).Selected Then
                    ' A row whose Tag is Nothing makes item.sipSettings throw, which stops the
                    ' loop and shows the message, so later selected rows keep their old value.
                    Dim item As clsMasterSettings = lstViewItems.Items(i).Tag
                    With item.sipSettings
                        control_Selected(.sipName, sender.text)
                    End With
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The password is copied as typed to every selected row, with no numeric check like the one on
    ''' the extension password.
    ''' </summary>
    Private Sub txtsipPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsipPassword.TextChanged
        Try
            If SelLstItem() Is Nothing Then Exit Sub
            For i As Integer = 0 To lstViewItems.Items.Count - 1
                If lstViewItems.Items(i).Selected Then
                    Dim item As clsMasterSettings = lstViewItems.Items(i).Tag
                    With item.sipSettings
                        control_Selected(.sipPassword, sender.text)
                    End With
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtSipConfirmPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSipConfirmPassword.TextChanged
        Try
            If SelLstItem() Is Nothing Then Exit Sub
            For i As Integer = 0 To lstViewItems.Items.Count - 1
                If lstViewItems.Items(i).Selected Then
                    Dim item As clsMasterSettings = lstViewItems.Items(i).Tag
                    With item.sipSettings
                        control_Selected(.sipConfirmPassword, sender.text)
                    End With
                End If
            Next
            ' The error flag is cleared once the loop over the selected rows finishes; this
            ' handler never compares the confirmation with txtsipPassword.
            errorMessage.SetError(sender, "")
        Catch ex As Exception
            ' Any failure in the loop, such as a Tag that is Nothing or not a clsMasterSettings,
            ' shows up as the mismatch flag rather than a message box.
            errorMessage.SetError(sender, "Password doesn't match")
        End Try
    End Sub

#End Region

End Class
