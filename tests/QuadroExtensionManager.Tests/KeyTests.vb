''' <summary>
''' The setup wizard's free key, the edition check and Install New Key. Each test puts the
''' settings file back as it found it.
''' </summary>
Public Class KeyTests
    Implements IDisposable

    Private ReadOnly mSettingsFile As String = New clsLoadSettings().SetupPath()
    Private ReadOnly mSaved As String = If(File.Exists(mSettingsFile), File.ReadAllText(mSettingsFile), Nothing)

    Public Sub Dispose() Implements IDisposable.Dispose
        If mSaved Is Nothing Then
            File.Delete(mSettingsFile)
        Else
            File.WriteAllText(mSettingsFile, mSaved)
        End If
    End Sub

    ''' <summary>
    ''' J1 and J3: the wizard refuses a changed key, saves the free key it fills in, and that key
    ''' reads back as a valid trial key, not a professional one.
    ''' </summary>
    <Fact> Public Sub SetupWizardSavesTheFreeKey()
        Dim filledIn As String = Nothing
        Dim stillOpen As Boolean
        Dim answers As New Dialogs(Sub(f)
                                       With CType(f, frmSetup)
                                           filledIn = .txtCdkey.Text
                                           .cmdBeginSetup.PerformClick()
                                           .cmdAcceptLicense.PerformClick()
                                           .txtCdkey.Text = "X" & filledIn
                                           .cmdActivate.PerformClick()
                                           stillOpen = .Visible
                                           .txtCdkey.Text = filledIn
                                           .cmdActivate.PerformClick()
                                       End With
                                   End Sub)
        answers.Run(Sub() Call New frmSetup().ShowDialog())
        Assert.True(stillOpen)
        Assert.Equal({"The Keycode you entered is not valid!" & vbCrLf & "Please enter a valid keycode to continue", "Would you like to try again?",
                      "Thank you for trying the free edition of the obsaTia Quadro Manager"}, answers.Messages)
        Dim settings As New clsLoadSettings
        Assert.True(settings.XMLLoadedSucs)
        Assert.Equal(filledIn, settings.CDKey)
        Dim key As New clsKeyCode
        Assert.True(key.ValidateKeyCode(settings.CDKey, True))
        Assert.False(key.CheckProEdtion(settings.CDKey))
    End Sub

    ''' <summary>
    ''' J19: Install New Key refuses an invalid key and saves nothing; the About box shows the
    ''' program's details; the manual ships beside the program.
    ''' </summary>
    <Fact> Public Sub InstallNewKeyRefusesAnInvalidKey()
        Dim main As frmMain = MainWindow.Start()
        Dim before As String = File.ReadAllText(mSettingsFile)
        Dim answers As New Dialogs(Sub(f)
                                       CType(f, frmKeyUpgrade).txtKeyCode.Text = "H12W-B2G6-D1W5-3J69"
                                       CType(f, frmKeyUpgrade).cmdUpgrade.PerformClick()
                                   End Sub)
        answers.Run(Sub() main.InstallNewKeyToolStripMenuItem.PerformClick())
        Assert.Equal({"The Keycode you entered is not valid!" & vbNewLine & "Please enter a valid keycode to continue"}, answers.Messages)
        Assert.Equal(before, File.ReadAllText(mSettingsFile))

        Dim about As String() = Nothing
        Dim aboutBox As New Dialogs(Sub(f)
                                        With CType(f, frmAbout)
                                            about = {.Text, .LabelCompanyName.Text, .LabelVersion.Text}
                                            .OKButton.PerformClick()
                                        End With
                                    End Sub)
        aboutBox.Run(Sub() main.AboutToolStripMenuItem.PerformClick())
        Assert.Equal({"About Quadro Manager", "obsaTia Solutions ltd", "Version 1.65"}, about)
        Assert.True(main.HelpFileToolStripMenuItem.Available)
        Assert.True(File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "documents", "Quadro Manager.pdf")))
    End Sub
End Class
