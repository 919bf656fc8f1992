''' <summary>
''' Jobs run from the main window's menus, buttons and controls, as a user runs them.
''' </summary>
Public Class MainWindowTests
    ''' <summary>
    ''' J3: the program runs as the trial edition, with the save and output commands disabled.
    ''' </summary>
    <Fact> Public Sub StartsAsTrialEditionWithOutputCommandsDisabled()
        Dim messages As New List(Of String)
        Dim main As frmMain = MainWindow.Start(messages:=messages)
        Assert.EndsWith(" - Trial Edition", main.Text)
        Assert.Contains("Some deployment options have been disabled in this version and deployment is limited to 1 IP line", messages)
        Assert.False(main.SaveQuadroConfigFileToolStripMenuItem.Enabled)
        Assert.False(main.ExtensionCreationToolStripMenuItem.Enabled)
        Assert.False(main.ExtensionConfigurationToolStripMenuItem.Enabled)
        Assert.False(main.cmdToolSaveToolStrip.Enabled)
    End Sub

    ''' <summary>
    ''' J2: the model and expansion key chosen on the splash give the attached-line list, at start
    ''' and again through Edit > Reload Splash Screen.
    ''' </summary>
    <Fact> Public Sub SplashModelFillsTheAttachedLines()
        Dim main As frmMain = MainWindow.Start("Quadro16x", True)
        Assert.Equal(16 + 50, main.cmbextAttachedLine.Items.Count)
        Assert.Equal("Line 1", main.cmbextAttachedLine.Items(0).ToString())
        Dim answers As New Dialogs(Sub(f) AnswerSplash(f, "Quadro2x", False))
        answers.Run(Sub() main.ReloadSplashScreenToolStripMenuItem.PerformClick())
        Assert.Equal(2 + 8, main.cmbextAttachedLine.Items.Count)
        Assert.Equal("IP Line 8", main.cmbextAttachedLine.Items(9).ToString())
    End Sub

    ''' <summary>
    ''' J4: New Extension suggests the next number, checks it and adds the extension to the list.
    ''' </summary>
    <Fact> Public Sub NewExtensionIsCheckedAndListed()
        Dim main As frmMain = MainWindow.Start()
        Assert.Empty(AddExtension(main, "201", "Reception"))
        Assert.Equal({"201 Reception"}, Listed(main))
        Assert.True(main.lstViewItems.Items(0).Selected)
        Assert.Equal({"Please enter numeric numbers only!"}, AddExtension(main, "abc", "Bad"))
        Assert.Equal({"Extension number already used please select another"}, AddExtension(main, "201", "Again"))

        Dim suggested As String = Nothing
        Dim answers As New Dialogs(Sub(f)
                                       suggested = CType(f, frmNewExt).txtExtension.Text
                                       CType(f, frmNewExt).cmdCancel.PerformClick()
                                   End Sub)
        answers.Run(Sub() main.cmdToolNewExtension.PerformClick())
        Assert.Equal("202", suggested)
        Assert.Equal({"201 Reception"}, Listed(main))
    End Sub

    ''' <summary>
    ''' J5 and J8: Load fills the list, Append adds another file's extensions to the list on screen
    ''' (also to one made with New Extension), the lines they use are marked, and Save writes every extension, line settings
    ''' included, to the file shown as loaded.
    ''' </summary>
    <Fact> Public Sub LoadAppendAndSaveThroughTheMenus()
        Dim main As frmMain = MainWindow.Start()
        AddExtension(main, "100", "Lobby")
        Dim first As String = WriteSample(TwoExtensions)
        Dim second As String = WriteSample("VERSION=4.1.52" & vbCrLf & "extension.203.usersettings.UserDisplayName=Stores" & vbCrLf)
        Handler(main, "lstViewItems_MouseDown", main.lstViewItems, New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
        Dim append As New Dialogs(Sub(f) Dialogs.PickFile(f, first))
        append.Run(Sub() main.AppendToolStripMenuItem.PerformClick())
        Assert.Equal({"100 Lobby", "201 Reception", "202 Front desk"}, Listed(main))

        Dim load As New Dialogs(Sub(f) Dialogs.PickFile(f, first))
        load.Run(Sub() main.LoadQuadroConfigFileToolStripMenuItem.PerformClick())
        Assert.Contains("File Loaded", load.Messages)
        Assert.Equal({"201 Reception", "202 Front desk"}, Listed(main))
        Assert.Contains("IP Line 2 -- Line being used by 202", main.cmbextAttachedLine.Items.Cast(Of Object).Select(Function(i) i.ToString()))
        Dim appendSecond As New Dialogs(Sub(f) Dialogs.PickFile(f, second))
        appendSecond.Run(Sub() main.AppendToolStripMenuItem.PerformClick())
        Assert.Equal({"201 Reception", "202 Front desk", "203 Stores"}, Listed(main))

        Assert.True(main.SaveToolStripMenuItem.Available AndAlso main.SaveToolStripMenuItem.Enabled)
        Dim save As New Dialogs
        save.Run(Sub() main.SaveToolStripMenuItem.PerformClick())
        Assert.Contains("File Saved", save.Messages)
        Dim saved As New clsReadWrite
        saved.GetFileContentsQuadroFile(main.lblLoadPath.Text)
        Assert.Equal(3, saved.ExtensionCollection.Count)
        Assert.Equal("Snom 320", saved.ExtensionCollection.Item(0).lineSetting.sip_phonemodel)
        Assert.Contains("extension.201.linesettings.SIPLine=3", File.ReadAllText(main.lblLoadPath.Text))
    End Sub

    ''' <summary>
    ''' J6: the tabs show the selected extension and write edits back to it; number and password
    ''' checks report bad input.
    ''' </summary>
    <Fact> Public Sub TabsEditTheSelectedExtension()
        Dim main As frmMain = MainWindow.Start()
        AddExtension(main, "201", "Reception")
        AddExtension(main, "202", "Front desk")
        SelectRows(main, 0)
        Dim ext As clsMasterSettings = Extension(main, 0)
        Assert.Equal("Reception", main.txtUserDisplayName.Text)
        main.txtping_timeout.Text = "45"
        main.chkSipRegistration.Checked = True
        main.cmbDND_Duration.SelectedItem = "2 hour"
        main.txtextPassword.Text = "1234"
        main.txtextConfirmPassword.Text = "9999"
        Assert.Equal("Password doesn't match", main.errorMessage.GetError(main.txtextConfirmPassword))
        main.txtextConfirmPassword.Text = "1234"
        Assert.Equal("", main.errorMessage.GetError(main.txtextConfirmPassword))
        Assert.Equal({"45", "True", "False", "2 hour", "1234", "1234"},
                     {ext.sipAdvSettings.ping_timeout, ext.sipSettings.sipReg, ext.sipAdvSettings.need_ping_server, ext.DND.dnd_duration, ext.usermgmtgensettings.extPassword, ext.usermgmtgensettings.extConfirmPassword})

        Dim answers As New Dialogs
        answers.Run(Sub() main.txtPort.Text = "5o60")
        Assert.Equal({"Please enter numeric text only!"}, answers.Messages)
        Assert.NotEqual("5o60", ext.sipAdvSettings.port)
        SelectRows(main, 1)
        Assert.Equal("Front desk", main.txtUserDisplayName.Text)
        Assert.Equal("30 min", main.cmbDND_Duration.Text)
        Assert.False(main.chkSipRegistration.Checked)
        main.chkRemoteExtEnabled.Checked = True
        SelectRows(main, 0, 1)
        Assert.Equal({"False", "True"}, {ext.UserSettings.remoteExtEnable, Extension(main, 1).UserSettings.remoteExtEnable})
    End Sub

    ''' <summary>
    ''' J7: every tagged control names a setting, and applying its value reaches every selected
    ''' extension.
    ''' </summary>
    <Fact> Public Sub ApplyValueToSelectedExtensions()
        Dim main As frmMain = ThreeExtensions()
        Dim tagged As New List(Of Control)
        Dim walk As Action(Of Control) = Sub(c)
                                             If c.ContextMenuStrip Is main.cntxtUpdateListItems AndAlso c.Tag IsNot Nothing Then tagged.Add(c)
                                             For Each child As Control In c.Controls
                                                 walk(child)
                                             Next
                                         End Sub
        walk(main.tbMain)
        Assert.Contains(main.cmbMailBoxSize, tagged)
        Assert.Null(main.cmbextAttachedLine.Tag)
        Dim groups As Object() = {New clsVMS, New clsUserSettings, New clsDnd, New clshold, New clsRedial, New clsSipSettings, New clsSipAdvSettings, New clsRemoteSettings, New clsVMSettings, New clsQueueSettings, New clsUserMgmtGenSettings}
        For Each c As Control In tagged
            Assert.True(groups.Any(Function(g) g.GetType().GetProperty(CStr(c.Tag), Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase) IsNot Nothing), c.Name & " names no setting: " & CStr(c.Tag))
        Next

        SelectRows(main, 0)
        main.cmbMailBoxSize.Text = "10"
        main.chkDNDNotify.Checked = False
        SelectRows(main, 0, 2)
        Dim answers As New Dialogs
        For Each source As Control In {main.cmbMailBoxSize, main.chkDNDNotify}
            ' What a right-click on the control records before its menu opens.
            GetType(ContextMenuStrip).GetMethod("SetSourceControl", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(main.cntxtUpdateListItems, {source})
            answers.Run(Sub() Handler(main, "cntxtUpdateListItems_Click", main.cntxtUpdateListItems, EventArgs.Empty))
        Next
        Assert.Equal({"Update complete", "Update complete"}, answers.Messages)
        Assert.Equal({"10", "1", "10"}, {0, 1, 2}.Select(Function(i) Extension(main, i).usermgmtgensettings.mailboxSize))
        Assert.Equal({"False", "True", "False"}, {0, 1, 2}.Select(Function(i) Extension(main, i).DND.dnd_notify_on))
        Assert.Equal("30 min", Extension(main, 2).DND.dnd_duration)
    End Sub

    ''' <summary>
    ''' J9: the toolbar's Remove removes the selected extensions, and Clear list empties the list.
    ''' </summary>
    <Fact> Public Sub RemoveSelectedAndClearList()
        Dim main As frmMain = ThreeExtensions()
        SelectRows(main, 0, 2)
        main.cmdToolDeleteExt.PerformClick()
        Assert.Equal({"202 Front desk"}, Listed(main))
        main.ClearListToolStripMenuItem.PerformClick()
        Assert.Empty(Listed(main))
        Assert.False(main.tbMain.Enabled)
    End Sub

    ''' <summary>
    ''' J10: Clone lists a copy under the new number, name and mail address, with the other
    ''' settings of the source and no attached line.
    ''' </summary>
    <Fact> Public Sub CloneCopiesTheSelectedExtension()
        Dim main As frmMain = MainWindow.Start()
        AddExtension(main, "201", "Reception")
        SelectRows(main, 0)
        main.cmbDND_Duration.SelectedItem = "1 day"
        Extension(main, 0).usermgmtgensettings.extAttachedLine = "IP Line 1"
        Dim answers As New Dialogs(Sub(f)
                                       With CType(f, frmClone)
                                           .txtExtension.Text = "202"
                                           .txtExtensionName.Text = "Front desk"
                                           .txtEmailAddress.Text = "desk@example.com"
                                           .cmdOK.PerformClick()
                                       End With
                                   End Sub)
        answers.Run(Sub() main.CloneToolStripMenuItem.PerformClick())
        Assert.Equal({"201 Reception", "202 Front desk"}, Listed(main))
        Dim clone As clsMasterSettings = Extension(main, 1)
        Assert.Equal({"1 day", "desk@example.com", "", "IP Line 1"},
                     {clone.DND.dnd_duration, clone.vms.mailAddress, clone.usermgmtgensettings.extAttachedLine, Extension(main, 0).usermgmtgensettings.extAttachedLine})

        Dim cancel As New Dialogs(Sub(f) CType(f, frmClone).cmdCancel.PerformClick())
        cancel.Run(Sub() main.cmdToolStripClone.PerformClick())
        Assert.Equal(2, main.lstViewItems.Items.Count)
    End Sub

    ''' <summary>
    ''' J21: "/u=&lt;package&gt;" starts Windows Installer (the stand-in .ci/run puts at /msiexec.exe)
    ''' with "/i &lt;package&gt;" and ends the program.
    ''' </summary>
    <Fact> Public Sub UninstallArgumentStartsWindowsInstallerAndEnds()
        Dim log As String = Path.Combine(NewFolder(), "msiexec.log")
        Dim start As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "QuadroExtensionManager.exe") & """ /u=QuadroManager.msi") With {.UseShellExecute = False}
        start.EnvironmentVariables("MSIEXEC_LOG") = log
        Using program As Process = Process.Start(start)
            Assert.True(program.WaitForExit(60000))
        End Using
        For i As Integer = 1 To 50
            If File.Exists(log) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Equal("/i QuadroManager.msi", File.ReadAllText(log).Trim())
    End Sub
End Class
