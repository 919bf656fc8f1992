''' <summary>
''' A setup wizard moves the user through the pages of tbMain by changing SelectedIndex from button
''' handlers, with the tab headers squashed on load so the buttons are the only way between pages.
''' On load it shows a license document from the application path, or the pre-warning text if that
''' fails, and fills the key box with a key from the shared clsKeyCode instance. Activation checks
''' the typed key with that instance, stores it on the shared settings object, saves it and closes
''' the form. Declining, exiting, or refusing to retry after an invalid key stops the whole
''' application with End.
''' </summary>
Public Class frmSetup

    ''' <summary>
    ''' Starts True and is only read by the activation-next handler, so that handler advances as the
    ''' code stands.
    ''' </summary>
    Private mKeyAccpted As Boolean = True

    Dim setup As clsLoadSettings = My.Application.LoadSettings
    Dim key As clsKeyCode = New clsKeyCode

    Private Sub loadLicenseAgreement()
        Try
            Dim licenseFile As String = setup.AppPath + "\documents\license.rtf"
            ' Collapses the doubled separator that appears when AppPath already ends in a
            ' backslash, so "C:\App\" plus "\documents\license.rtf" becomes
            ' "C:\App\documents\license.rtf".
            licenseFile = licenseFile.Replace("\\", "\")
            rtbLicense.LoadFile(licenseFile)
        Catch ex As Exception
            ' Any load failure, such as a missing or malformed file, leaves txtPreWarning's text
            ' on the license page instead.
            rtbLicense.Text = txtPreWarning.Text
        End Try
    End Sub

    Private Sub cmdActivationBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        tbMain.SelectedIndex = tbMain.SelectedIndex - 1
    End Sub

    Private Sub cmdNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("Please contact: support@vendor.example", MsgBoxStyle.Information, "Support")
    End Sub

    Private Sub cmdBeginSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBeginSetup.Click
        tbMain.SelectedIndex = tbMain.SelectedIndex + 1
    End Sub

    ''' <summary>
    ''' Opens the link with the shell's default handler and shows any exception's message rather
    ''' than letting it escape.
    ''' </summary>
    Private Sub launchLink(ByVal link As String)
        Try
            System.Diagnostics.Process.Start(link)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdAcceptLicense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAcceptLicense.Click
        tbMain.SelectedIndex = tbMain.SelectedIndex + 1
    End Sub

    Private Sub frmSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            loadLicenseAgreement()
            ' A height of one pixel hides the tab headers. The Catch repeats this so they stay
            ' hidden even if an earlier step throws.
            tbMain.ItemSize = New System.Drawing.Size(0, 1)
            lblCopyright.Text &= " " & Now.Year & " obsaTia Solutions ltd"
            ' Pressing Activate without editing the box submits this free-edition key.
            txtCdkey.Text = key.buildFreeEditionKey
        Catch ex As Exception
            tbMain.ItemSize = New System.Drawing.Size(0, 1)
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        End
    End Sub

    Private Sub cmdActivationNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not mKeyAccpted Then Return

        'Goto next tab
        tbMain.SelectedIndex += 1
    End Sub

    ''' <summary>
    ''' Joins the text of the TextBoxes in pnlKey whose Tag is 1 to 4, in Tag order. For example,
    ''' boxes tagged 2, 1, 4 and 3 holding "BB", "AA", "DD" and "CC" give "AABBCCDD". For each
    ''' number only the first matching box counts, and a missing number adds nothing.
    ''' </summary>
    Private Function buildKeyCode() As String
        Dim key As String
        key = ""
        For i = 1 To 4
            For Each ctrl As Control In pnlKey.Controls
                If TypeOf ctrl Is TextBox AndAlso CInt(CType(ctrl, TextBox).Tag) = i Then
                    key += CType(ctrl, TextBox).Text
                    Exit For
                End If
            Next
        Next
        Return key
    End Function

    Private Sub txtCompanyName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Sender is an Object, so Text is read late-bound. Setting an empty error string removes
        ' the icon.
        If sender.text = "" Then
            ErrorProvider.SetError(sender, "Required Field")
        Else
            ErrorProvider.SetError(sender, "")
        End If
    End Sub

    Private Sub cmdClientServerNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        tbMain.SelectedIndex += 1
    End Sub

    Private Sub cmdDeclineLicense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeclineLicense.Click
        End
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        launchLink("http://www.vendor.example")
    End Sub

    Private Sub cmdQuickPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim code As String = InputBox("Please paste KeyCode", "Paste KeyCode")
            ' InputBox also returns an empty string on Cancel, so cancelling ends here.
            If code = "" Then Exit Sub
            QuickPasteDecompile(code)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub QuickPasteDecompile(ByVal code As String)
        Dim editedCode As String = Trim(code)
    End Sub

    Private Sub cmdActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdActivate.Click
        Dim keycode As String
        keycode = txtCdkey.Text

        ' When the key fails, the form stays open for another try unless the user answers No,
        ' which ends the application.
        If Not key.ValidateKeyCode(keycode, True) Then
            MsgBox("The Keycode you entered is not valid!" + vbCrLf + "Please enter a valid keycode to continue", MsgBoxStyle.Critical, "PRODUCT KEY")
            If MsgBox("Would you like to try again?", MsgBoxStyle.YesNo, "Try again?") = MsgBoxResult.No Then
                End
            End If
        Else
            ' The key is saved before the edition check, so it persists whichever message follows.
            setup.CDKey = keycode
            setup.SaveME()
            If Not key.CheckProEdtion(keycode) Then
                MsgBox("Thank you for trying the free edition of the obsaTia Quadro Manager", MsgBoxStyle.Information, "obsaTia Quadro Manager")
            Else
                MsgBox("Thank you for installing Quadro Manager", MsgBoxStyle.Information, "obsaTia Quadro Manager")
            End If
            Me.Close()
        End If
    End Sub

    Private Sub lnk3Bit_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk3Bit.LinkClicked
        launchLink("http://www.productpage.example")
    End Sub

    Private Sub lnkCdKey_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCdKey.LinkClicked
        launchLink("http://www.productpage.example")
    End Sub

End Class
