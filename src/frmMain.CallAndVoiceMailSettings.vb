' Event handlers on the main form copy edits from the redial, hold, do-not-disturb and voice-mail
' controls into clsMasterSettings objects. Most handlers loop over the sequence from getItems()
' and write the control's value into each entry, while a few act only on the single object from
' SelLstItem(). Checkbox states are stored as the strings "True" or "False" and combo box values
' as their displayed text, both read late-bound through sender, so Option Strict must stay off for
' these bodies to compile. Voice-mail handlers route values through control_Selected and also
' enable or disable a panel of dependent controls. A context-menu command pushes one control's
' value, keyed by its Tag, to every selected list-view row through applyChanges.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Redial"
    ''' <summary>
    ''' The checkbox state is read late-bound through sender rather than through the named control,
    ''' so the body works for any sender that exposes Checked.
    ''' </summary>
    Private Sub chkDNDNotify_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDNDNotify.CheckedChanged
        Try
            For Each ext As clsMasterSettings In getItems()
                ' Returning at the first Nothing entry leaves any later entries in the sequence
                ' unchanged.
                If ext Is Nothing Then Exit Sub
                ' CBool then CStr stores the state as text: checked gives "True" and unchecked
                ' gives "False".
                ext.DND.dnd_notify_on = CStr(CBool(sender.checked))
            Next
        Catch ex As Exception
            ' The exception message is followed on a new line by a fixed marker that differs from
            ' handler to handler.
            MsgBox(ex.Message & vbNewLine & "4")
        End Try
    End Sub

    ''' <summary>
    ''' Stores the combo box's displayed text, not its selected index, as the no-answer timeout of
    ''' each object.
    ''' </summary>
    Private Sub cmboNoAnswerTimeOut_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmboNoAnswerTimeOut.SelectedIndexChanged
        Try
            For Each ext As clsMasterSettings In getItems()
                If ext Is Nothing Then Exit Sub
                ' CStr on the late-bound Text keeps the exact string shown, so any unit or
                ' formatting in the list entry is stored with it.
                ext.Redial.noAnswerTimeout = CStr(sender.text)
            Next
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & "5")
        End Try
    End Sub

    Private Sub chkWaitingService_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWaitingService.CheckedChanged
        Try
            For Each ext As clsMasterSettings In getItems()
                If ext Is Nothing Then Exit Sub
                ext.Redial.waitingService = CStr(CBool(sender.checked))
            Next
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & "6")
        End Try
    End Sub

    ''' <summary>
    ''' Redial interval and period follow the same pattern: the displayed text is copied into each
    ''' object's Redial settings.
    ''' </summary>
    Private Sub cmbRedialInterval_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRedialInterval.SelectedIndexChanged
        Try
            For Each ext As clsMasterSettings In getItems()
                If ext Is Nothing Then Exit Sub
                ext.Redial.redialInterval = CStr(sender.text)
            Next
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & "7")
        End Try
    End Sub

    Private Sub cmbRedialPeriod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRedialPeriod.SelectedIndexChanged
        Try
            For Each ext As clsMasterSettings In getItems()
                If ext Is Nothing Then Exit Sub
                ext.Redial.redialPeriod = CStr(sender.text)
            Next
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & "8")
        End Try
    End Sub

#End Region

#Region "HoldItemSetting"
    ''' <summary>
    ''' Hold service uses the same "True"/"False" text conversion as the DND notify checkbox.
    ''' </summary>
    Private Sub chkHoldService_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHoldService.CheckedChanged
        Try
            For Each ext As clsMasterSettings In getItems()
                If ext Is Nothing Then Exit Sub
                ext.hold.holdService = CStr(CBool(sender.checked))
            Next
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & "9")
        End Try
    End Sub

    Private Sub cmbHoldStates_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHoldStates.SelectedIndexChanged
        Try
            For Each ext As clsMasterSettings In getItems()
                If ext Is Nothing Then Exit Sub
                ext.hold.holdStates = CStr(sender.text)
            Next
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & "10")
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the handlers above, only the one object returned by SelLstItem() receives the new
    ''' duration, and other objects from getItems() are not touched here.
    ''' </summary>
    Private Sub cmbDND_Duration_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDND_Duration.SelectedIndexChanged
        Try
            Dim item As clsMasterSettings = SelLstItem()
            ' With no current item there is nothing to update, so the selection change is ignored.
            If item Is Nothing Then Exit Sub
            item.DND.dnd_duration = CStr(sender.text)
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & "11")
        End Try
    End Sub
#End Region

#Region "BulkEdit"
    ''' <summary>
    ''' Runs from a context menu: SourceControl is the control the menu was opened on, and its Tag
    ''' names the setting to push to every selected row.
    ''' </summary>
    Private Sub cntxtUpdateListItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cntxtUpdateListItems.Click
        Try
            Dim itmSource As Object = sender.SourceControl

            ' A control without a Tag has no setting name, so the command does nothing for it.
            If itmSource.tag Is Nothing Then Exit Sub
            Dim itmUserSettings As clsMasterSettings = SelLstItem()

            ' SelLstItem() must return an object before any change is applied, although that
            ' object is not used further.
            If itmUserSettings Is Nothing Then Exit Sub
            ' Text boxes and combo boxes send their text while check boxes send a Boolean, so
            ' ApplySettingsChanges receives an Object whose type depends on the control.
            If TypeOf sender.SourceControl Is TextBox Then
                Dim txt As TextBox = CType(sender.sourcecontrol, TextBox)
                applyChanges(CStr(txt.Tag), txt.Text)

            End If

            If TypeOf sender.sourcecontrol Is ComboBox Then
                Dim cmb As ComboBox = CType(sender.sourcecontrol, ComboBox)
                applyChanges(CStr(cmb.Tag), cmb.Text)

            End If

            If TypeOf sender.SourceControl Is CheckBox Then
                Dim chk As CheckBox = CType(sender.sourcecontrol, CheckBox)
                applyChanges(CStr(chk.Tag), chk.Checked)

            End If
            ' This confirmation appears whenever the checks above pass, including when the source
            ' control is none of the three handled types.
            MsgBox("Update complete", MsgBoxStyle.Information, "Complete")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Walks every row of lstViewItems by index and hands the setting name and value to the
    ''' clsMasterSettings stored in each selected row's Tag.
    ''' </summary>
    Private Sub applyChanges(ByVal name As String, ByVal value As Object)
        For i As Integer = 0 To lstViewItems.Items.Count - 1
            If lstViewItems.Items.Item(i).Selected Then
                ' With Option Strict off the Tag is converted implicitly, and a Tag of another
                ' type throws InvalidCastException, which reaches the caller's Catch.
                Dim ItmUser As clsMasterSettings = lstViewItems.Items.Item(i).Tag
                ' Rows whose Tag is Nothing are skipped rather than failing.
                If Not ItmUser Is Nothing Then

                    ItmUser.ApplySettingsChanges(name, value)

                End If

            End If
        Next
    End Sub
#End Region

#Region "VoiceMail"

    ''' <summary>
    ''' Each object's sendVMViaEmail entry goes through control_Selected with the new Boolean, and
    ''' the email panel is then enabled to match the checkbox.
    ''' </summary>
    Private Sub chksendVMviaEmail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chksendVMviaEmail.CheckedChanged
        Try
            For Each ext As clsMasterSettings In getItems()
                If ext Is Nothing Then Exit Sub
                Me.control_Selected(ext.vms.sendVMViaEmail, CBool(sender.checked))
            Next
            ' Set after the loop, so an early Exit Sub on a Nothing entry leaves the panel state
            ' unchanged.
            pnlEmail.Enabled = CBool(sender.checked)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The panel toggles before the selection check, so its enabled state follows the checkbox even
    ''' when no item is current.
    ''' </summary>
    Private Sub chkenableZeroOut_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkenableZeroOut.CheckedChanged
        Try
            pnlZeroOut.Enabled = CBool(sender.checked) : If SelLstItem() Is Nothing Then Exit Sub
            ' SelLstItem is called again here rather than reusing the checked result, and only
            ' that one object, not the whole getItems() sequence, is updated.
            Me.control_Selected(SelLstItem.vms.enableZeroOut, CBool(sender.checked))

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub chkEnableFaxRedirection_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnableFaxRedirection.CheckedChanged
        Try
            ' Enabled takes the late-bound Checked value directly, relying on implicit conversion
            ' to Boolean.
            pnlFaxRedirection.Enabled = sender.checked : If SelLstItem() Is Nothing Then Exit Sub
            Me.control_Selected(SelLstItem.vms.enableFaxRedirection, CBool(sender.checked))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkEnableOutOfOffice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnableOutOfOffice.CheckedChanged
        Try
            pnlEnableOutOfOffice.Enabled = sender.checked : If SelLstItem() Is Nothing Then Exit Sub
            Me.control_Selected(SelLstItem.vms.enableOutOfOffice, CBool(sender.checked))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkNotifyViaSMS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNotifyViaSMS.CheckedChanged
        Try
            pnlSmS.Enabled = CBool(sender.checked) : If SelLstItem() Is Nothing Then Exit Sub
            Me.control_Selected(SelLstItem.vms.notifyViaSMS, CBool(sender.checked))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Here the panel toggles only after the loop and only when a current item exists, the reverse
    ''' order from the zero-out, fax, out-of-office and SMS handlers.
    ''' </summary>
    Private Sub chkRingingIndication_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRingingIndication.CheckedChanged
        Try
            For Each ext As clsMasterSettings In getItems()
                If ext Is Nothing Then Exit Sub
                Me.control_Selected(ext.vms.ringingIndication, CBool(sender.checked))
            Next
            If SelLstItem() Is Nothing Then Exit Sub
            pnlRing.Enabled = CBool(sender.checked)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Passes the raw late-bound text, not a Boolean, to control_Selected for the maximum mail
    ''' duration.
    ''' </summary>
    Private Sub cmbmaxMailDuration_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbmaxMailDuration.SelectedIndexChanged
        Try
            For Each ext As clsMasterSettings In getItems()
                If ext Is Nothing Then Exit Sub
                Me.control_Selected(ext.vms.maxMailDuration, sender.text)
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This and the handlers below each forward one checkbox's Boolean to control_Selected for
    ''' every object from getItems(), with no dependent panel to toggle.
    ''' </summary>
    Private Sub chkaskpassword_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkaskpassword.CheckedChanged
        Try
            For Each ext As clsMasterSettings In getItems()
                If ext Is Nothing Then Exit Sub
                Me.control_Selected(ext.vms.askPassword, CBool(sender.checked))
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkAskRemotePassword_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAskRemotePassword.CheckedChanged
        Try
            For Each ext As clsMasterSettings In getItems()
                If ext Is Nothing Then Exit Sub
                Me.control_Selected(ext.vms.askRemotePassword, CBool(sender.checked))
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkSendWelcome_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSendWelcome.CheckedChanged
        Try
            For Each ext As clsMasterSettings In getItems()
                If ext Is Nothing Then Exit Sub
                Me.control_Selected(ext.vms.sendWelcome, CBool(sender.checked))
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkPlayVMHelp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlayVMHelp.CheckedChanged
        Try
            For Each ext As clsMasterSettings In getItems()
                If ext Is Nothing Then Exit Sub
                Me.control_Selected(ext.vms.playVMHelp, CBool(sender.checked))
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkAutoPlayMail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoPlayMail.CheckedChanged
        Try
            For Each ext As clsMasterSettings In getItems()
                If ext Is Nothing Then Exit Sub
                Me.control_Selected(ext.vms.autoPlayMail, CBool(sender.checked))
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkSendMailsCount_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSendMailsCount.CheckedChanged
        Try
            For Each ext As clsMasterSettings In getItems()
                If ext Is Nothing Then Exit Sub
                Me.control_Selected(ext.vms.sendMailsCount, CBool(sender.checked))
            Next
        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
