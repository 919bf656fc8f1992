' Copies edits from the SIP, advanced SIP, remote-extension and voice-mail controls into the
' settings object held in the Tag of each selected row of lstViewItems. Every handler follows the
' same path. It returns early when SelLstItem() yields Nothing. Otherwise it walks all rows, casts
' the Tag of each selected row to clsMasterSettings, opens one sub-settings object (sipSettings,
' sipAdvSettings, remoteSettings or UsermgmtVMSettings), and passes the target field with the
' control's current value to control_Selected. Because the loop covers every selected row, one
' edit reaches all of them at once. Any exception, including a failed cast or a rejected port, is
' caught in the same handler and shown with MsgBox.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TextChanged fires on every keystroke, so the selected rows receive the box's full current
    ''' text after each character, not just the newest character.
    ''' </summary>
    Private Sub txtsipServer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsipServer.TextChanged
        Try
            ' When SelLstItem() yields Nothing the handler leaves before touching any row, so
            ' filling or clearing the box with nothing selected writes nothing.
            If SelLstItem() Is Nothing Then
                Return
            End If

            ' The loop scans every row rather than only the selected ones. With two of five rows
            ' selected it runs five times and calls control_Selected twice.
            For i = 0 To lstViewItems.Items.Count - 1

                If lstViewItems.Items(i).Selected = True Then
                    ' If a selected row's Tag is not a clsMasterSettings the cast throws, and a
                    ' Tag of Nothing casts to Nothing, so the member access then throws. Either
                    ' way the Catch reports it, and rows after that one are not reached while
                    ' earlier rows keep their new value.
                    With CType(lstViewItems.Items(i).Tag, clsMasterSettings).sipSettings
                        ' sender is typed Object, so .text is resolved at run time by late binding
                        ' and reads the TextBox that raised the event.
                        control_Selected(.sipServer, sender.text)
                    End With
                End If

            Next

        Catch ex As Exception
            ' Only the message text is shown; rows already updated in this pass are not rolled
            ' back.
            MsgBox(ex.Message)

        End Try


    End Sub

    ''' <summary>
    ''' Unlike the three advanced port boxes further down, this port text is not passed through
    ''' validNumber before it reaches control_Selected.
    ''' </summary>
    Private Sub txtsipPort_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsipPort.TextChanged
        Try
            If SelLstItem() Is Nothing Then
                Return
            End If

            For i = 0 To lstViewItems.Items.Count - 1

                If lstViewItems.Items(i).Selected = True Then
                    With CType(lstViewItems.Items(i).Tag, clsMasterSettings).sipSettings
                        control_Selected(.sipPort, sender.text)
                    End With
                End If

            Next

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try


    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when the box is ticked and when it is cleared, so both states are
    ''' written.
    ''' </summary>
    Private Sub chkSipRegistration_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSipRegistration.CheckedChanged
        Try
            If SelLstItem() Is Nothing Then
                Return
            End If

            For i = 0 To lstViewItems.Items.Count - 1

                If lstViewItems.Items(i).Selected = True Then
                    With CType(lstViewItems.Items(i).Tag, clsMasterSettings).sipSettings
                        ' CBool converts the late-bound Checked value to a Boolean before passing
                        ' it on: ticking gives True and clearing gives False.
                        control_Selected(.sipReg, CBool(sender.checked))
                    End With
                End If

            Next

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try


    End Sub

    ''' <summary>
    ''' From here through the rtpPriority handler, the With target is sipAdvSettings instead of
    ''' sipSettings.
    ''' </summary>
    Private Sub txtuser_id_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtuser_id.TextChanged
        Try
            If SelLstItem() Is Nothing Then
                Return
            End If

            For i = 0 To lstViewItems.Items.Count - 1

                If lstViewItems.Items(i).Selected = True Then
                    With CType(lstViewItems.Items(i).Tag, clsMasterSettings).sipAdvSettings
                        control_Selected(.user_id, sender.text)
                    End With
                End If

            Next

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub chkneed_ping_server_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkneed_ping_server.CheckedChanged
        Try
            If SelLstItem() Is Nothing Then
                Return
            End If

            For i = 0 To lstViewItems.Items.Count - 1

                If lstViewItems.Items(i).Selected = True Then
                    With CType(lstViewItems.Items(i).Tag, clsMasterSettings).sipAdvSettings
                        ' Same Boolean path as the registration tick box, but it writes into
                        ' sipAdvSettings.
                        control_Selected(.need_ping_server, CBool(sender.checked))
                    End With
                End If

            Next

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' ping_timeout gets the raw text with no numeric check, so an emptied box passes an empty
    ''' string.
    ''' </summary>
    Private Sub txtping_timeout_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtping_timeout.TextChanged
        Try
            If SelLstItem() Is Nothing Then
                Return
            End If

            For i = 0 To lstViewItems.Items.Count - 1

                If lstViewItems.Items(i).Selected = True Then
                    With CType(lstViewItems.Items(i).Tag, clsMasterSettings).sipAdvSettings
                        control_Selected(.ping_timeout, sender.text)
                    End With
                End If

            Next

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub txtHostAddress_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHostAddress.TextChanged
        Try
            If SelLstItem() Is Nothing Then
                Return
            End If

            For i = 0 To lstViewItems.Items.Count - 1

                If lstViewItems.Items(i).Selected = True Then
                    With CType(lstViewItems.Items(i).Tag, clsMasterSettings).sipAdvSettings
                        ' host_address and backup_host_address are fed by separate handlers, so
                        ' editing one box never changes the other field.
                        control_Selected(.host_address, sender.text)
                    End With
                End If

            Next

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Validation runs before the loop, so a value that validNumber rejects reaches no row at all.
    ''' </summary>
    Private Sub txtPort_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPort.TextChanged
        Try
            If SelLstItem() Is Nothing Then
                Return
            End If

            ' If, for example, "50" passes and "50a" fails, typing the "a" raises the message, and
            ' the rows keep "50" from the previous keystroke.
            If Not validNumber(sender.text) Then
                ' The exception is used only to jump to this handler's own Catch, which displays
                ' the message; it does not leave the method.
                Throw New Exception("Please enter numeric text only!")
            End If

            For i = 0 To lstViewItems.Items.Count - 1

                If lstViewItems.Items(i).Selected = True Then
                    With CType(lstViewItems.Items(i).Tag, clsMasterSettings).sipAdvSettings
                        control_Selected(.port, sender.text)
                    End With
                End If

            Next

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub txtBackup_Host_Address_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBackup_Host_Address.TextChanged
        Try
            If SelLstItem() Is Nothing Then
                Return
            End If

            For i = 0 To lstViewItems.Items.Count - 1

                If lstViewItems.Items(i).Selected = True Then
                    With CType(lstViewItems.Items(i).Tag, clsMasterSettings).sipAdvSettings
                        control_Selected(.backup_host_address, sender.text)
                    End With
                End If

            Next

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Follows the same validate-then-loop order as txtPort, but writes backup_port.
    ''' </summary>
    Private Sub txtBackup_port_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBackup_port.TextChanged
        Try
            If SelLstItem() Is Nothing Then
                Return
            End If

            If Not validNumber(sender.text) Then
                Throw New Exception("Please enter numeric text only!")

            End If


            ' This point is reached only after validNumber has accepted the text.
            For i = 0 To lstViewItems.Items.Count - 1

                If lstViewItems.Items(i).Selected = True Then
                    With CType(lstViewItems.Items(i).Tag, clsMasterSettings).sipAdvSettings
                        control_Selected(.backup_port, sender.text)
                    End With
                End If

            Next

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub txtOutBound_Backup_host_address_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOutBound_Backup_host_address.TextChanged
        Try
            If SelLstItem() Is Nothing Then
                Return
            End If

            For i = 0 To lstViewItems.Items.Count - 1

                If lstViewItems.Items(i).Selected = True Then
                    With CType(lstViewItems.Items(i).Tag, clsMasterSettings).sipAdvSettings
                        control_Selected(.outbound_backup_host_address, sender.text)
                    End With
                End If

            Next

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Outbound backup port is gated by validNumber just like the other two advanced ports.
    ''' </summary>
    Private Sub txtOutBound_backup_port_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOutBound_backup_port.TextChanged
        Try
            If SelLstItem() Is Nothing Then
                Return
            End If

            If Not validNumber(sender.text) Then
                Throw New Exception("Please enter numeric text only!")

            End If


            For i = 0 To lstViewItems.Items.Count - 1

                If lstViewItems.Items(i).Selected = True Then
                    With CType(lstViewItems.Items(i).Tag, clsMasterSettings).sipAdvSettings
                        control_Selected(.outbound_backup_port, sender.text)
                    End With
                End If

            Next

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' This reads sender.text, the combo box's displayed text for the new selection, so rtpPriority
    ''' receives that text and not the index.
    ''' </summary>
    Private Sub cmbrtpPriority_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbrtpPriority.SelectedIndexChanged
        Try
            If SelLstItem() Is Nothing Then
                Return
            End If

            For i = 0 To lstViewItems.Items.Count - 1

                If lstViewItems.Items(i).Selected = True Then
                    With CType(lstViewItems.Items(i).Tag, clsMasterSettings).sipAdvSettings
                        control_Selected(.rtpPriority, sender.text)
                    End With
                End If

            Next

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub chkRemoteExtEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRemoteExtEnable.CheckedChanged
        ' The group is enabled or disabled before the selection check, so it follows the tick box
        ' even with no row selected. The external voice-mail handler below does this only after
        ' its check.
        grpRemoteSettings.Enabled = chkRemoteExtEnable.Checked
        Try
            If SelLstItem() Is Nothing Then
                Return
            End If

            For i = 0 To lstViewItems.Items.Count - 1

                If lstViewItems.Items(i).Selected = True Then
                    ' remoteSettings is written by this handler and the next five.
                    With CType(lstViewItems.Items(i).Tag, clsMasterSettings).remoteSettings
                        control_Selected(.remoteExtEnable, CBool(sender.checked))
                    End With
                End If

            Next

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub chkSymmetricRTP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSymmetricRTP.CheckedChanged
        Try
            If SelLstItem() Is Nothing Then
                Return
            End If

            For i = 0 To lstViewItems.Items.Count - 1

                If lstViewItems.Items(i).Selected = True Then
                    With CType(lstViewItems.Items(i).Tag, clsMasterSettings).remoteSettings
                        ' Symmetric RTP is stored as a Boolean, like the other tick boxes in
                        ' remoteSettings.
                        control_Selected(.symmetricRTP, CBool(sender.checked))
                    End With
                End If

            Next

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub grpRemoteSettings_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grpRemoteSettings.Enter

    End Sub

    Private Sub txtremoteExtUN_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtremoteExtUN.TextChanged
        Try
            If SelLstItem() Is Nothing Then
                Return
            End If

            For i = 0 To lstViewItems.Items.Count - 1

                If lstViewItems.Items(i).Selected = True Then
                    With CType(lstViewItems.Items(i).Tag, clsMasterSettings).remoteSettings
                        ' The user-name text goes to remoteExtUN exactly as typed, one call per
                        ' keystroke.
                        control_Selected(.remoteExtUN, sender.text)
                    End With
                End If

            Next

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub txtRemoteExtPswd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRemoteExtPswd.TextChanged
        Try
            If SelLstItem() Is Nothing Then
                Return
            End If

            For i = 0 To lstViewItems.Items.Count - 1

                If lstViewItems.Items(i).Selected = True Then
                    With CType(lstViewItems.Items(i).Tag, clsMasterSettings).remoteSettings
                        ' The password text is passed on unchanged, with one call per keystroke
                        ' like the other text boxes.
                        control_Selected(.remoteExtPswd, sender.text)
                    End With
                End If

            Next

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub chkRemoteRTPProxy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRemoteRTPProxy.CheckedChanged
        Try
            If SelLstItem() Is Nothing Then
                Return
            End If

            For i = 0 To lstViewItems.Items.Count - 1

                If lstViewItems.Items(i).Selected = True Then
                    With CType(lstViewItems.Items(i).Tag, clsMasterSettings).remoteSettings
                        ' Note the field name remoteRtpProxy differs in case from the control
                        ' chkRemoteRTPProxy.
                        control_Selected(.remoteRtpProxy, CBool(sender.checked))
                    End With
                End If

            Next

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub chkremoteExtExclusive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkremoteExtExclusive.CheckedChanged
        Try
            If SelLstItem() Is Nothing Then
                Return
            End If

            For i = 0 To lstViewItems.Items.Count - 1

                If lstViewItems.Items(i).Selected = True Then
                    With CType(lstViewItems.Items(i).Tag, clsMasterSettings).remoteSettings
                        ' Exclusivity is written per selected row, so several rows can be set in
                        ' one click.
                        control_Selected(.remoteExtExclusive, CBool(sender.checked))
                    End With
                End If

            Next

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' A radio button raises CheckedChanged both when it gains and when it loses the check, so this
    ''' runs on each transition.
    ''' </summary>
    Private Sub rdoUseExternalVoiceMail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoUseExternalVoiceMail.CheckedChanged
        Try
            If SelLstItem() Is Nothing Then
                Return
            End If
            ' Because this comes after the selection check, the group's Enabled state stays as it
            ' was when no row is selected.
            grpExternalVoiceMail.Enabled = rdoUseExternalVoiceMail.Checked

            For i = 0 To lstViewItems.Items.Count - 1

                If lstViewItems.Items(i).Selected = True Then
                    ' UsermgmtVMSettings is the only sub-settings object this file touches outside
                    ' the SIP and remote groups.
                    With CType(lstViewItems.Items(i).Tag, clsMasterSettings).UsermgmtVMSettings
                        ' Only the transition to checked writes a value. When the button is
                        ' cleared, voice_mail_type is left unchanged here.
                        If sender.checked = True Then
                            ' A fixed string is stored instead of the control's value, so
                            ' voice_mail_type holds a named type rather than a Boolean.
                            control_Selected(.voice_mail_type, "voicemail_type_external")
                        End If

                    End With
                End If

            Next

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub


End Class
