''' <summary>
''' The files written for the PBX. The trial edition disables these commands, so their handlers are
''' run behind that check, as the trial edition runs them, and the professional edition's output
''' through clsSaveBuild, the class the handlers call.
''' </summary>
Public Class OutputFileTests
    ''' <summary>
    ''' J11: Save this extension to file writes the version line and that extension's settings.
    ''' </summary>
    <Fact> Public Sub OneExtensionConfigFile()
        Dim main As frmMain = ThreeExtensions()
        SelectRows(main, 1)
        Dim file As String = Path.Combine(NewFolder(), "Front desk_202_QuadroSettings.txt")
        Dim answers As New Dialogs(Sub(f) Dialogs.PickFile(f, file))
        answers.Run(Sub() Handler(main, "ExtentionConfigFileToolStripMenuItem_Click", Nothing, EventArgs.Empty))
        Assert.Equal({"File Saved!"}, answers.Messages)
        Assert.Equal("VERSION=4.1.52" & vbCrLf & Extension(main, 1).buildConfigFile(False), System.IO.File.ReadAllText(file))
    End Sub

    ''' <summary>
    ''' J12: the extension builder file for the selected or all extensions; the trial edition
    ''' writes the first row only.
    ''' </summary>
    <Fact> Public Sub ExtensionBuilderFile()
        Dim main As frmMain = ThreeExtensions()
        SelectRows(main, 0, 2)
        Dim trialFile As String = Path.Combine(NewFolder(), "QuadroExtensionBuilder.txt")
        Dim answers As New Dialogs(Sub(f) Dialogs.PickFile(f, trialFile))
        answers.Run(Sub() Handler(main, "SaveExtensionBuilderFileToolStripMenuItem_Click", Nothing, EventArgs.Empty))
        Assert.Equal({"Would you like to save extension builder file?"}, answers.Messages)
        Assert.Equal({"VERSION=4.1.52", "usermanagementadd.ext_name=201", "usermanagementadd.ext_type=1", "commit=1"}, System.IO.File.ReadAllLines(trialFile))

        Dim build As New clsSaveBuild("4.1.52")
        Dim selected As String = Path.Combine(NewFolder(), "selected.txt")
        Assert.Equal(2, build.BuildExtension_List(main.lstViewItems, True, True, selected))
        Assert.Equal({"201", "203"}, NamesIn(selected))
        Dim all As String = Path.Combine(NewFolder(), "all.txt")
        Assert.Equal(3, build.BuildExtension_List(main.lstViewItems, False, True, all))
        Assert.Equal({"201", "202", "203"}, NamesIn(all))
    End Sub

    Private Shared Function NamesIn(ByVal file As String) As String()
        Return System.IO.File.ReadAllLines(file).Where(Function(l) l.StartsWith("usermanagementadd.ext_name=")).Select(Function(l) l.Split("="c)(1)).ToArray()
    End Function

    ''' <summary>
    ''' J13: one Ext_&lt;n&gt;.txt per selected extension in the folder chosen.
    ''' </summary>
    <Fact> Public Sub OneConfigFilePerSelectedExtension()
        Dim main As frmMain = ThreeExtensions()
        SelectRows(main, 0, 2)
        Dim folder As String = NewFolder()
        Dim answers As New Dialogs(Sub(f) Dialogs.PickFolder(f, folder))
        answers.Run(Sub() Handler(main, "SelectedToolStripMenuItem1_Click", Nothing, EventArgs.Empty))
        Assert.Equal({"File Saved!" & vbCrLf & "Extensions created: 2"}, answers.Messages)
        Assert.Equal({"Ext_201.txt", "Ext_203.txt"}, Directory.GetFiles(folder).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f))
        Assert.Equal("VERSION=4.1.52" & vbCrLf & Extension(main, 2).buildConfigFile(False), File.ReadAllText(Path.Combine(folder, "Ext_203.txt")))
    End Sub

    ''' <summary>
    ''' J14 and J15: Both Creation &amp; Configuration writes the four deployment files, the trial
    ''' edition for the first extension only; the instructions give the upload order shown by
    ''' Upload order information.
    ''' </summary>
    <Fact> Public Sub AllDeploymentFilesWithTheTrialLimit()
        Dim main As frmMain = ThreeExtensions()
        Dim folder As String = NewFolder()
        Dim answers As New Dialogs(Sub(f) Dialogs.PickFolder(f, folder))
        answers.Run(Sub() main.BothCreationConfigurationToolStripMenuItem.PerformClick())
        Assert.Equal({"File Saved!" & vbCrLf & "Extensions created: 1", "Output limited to 1 IP line in this version"}, answers.Messages)
        Assert.Equal({"Deployment Instructions.txt", "Ext_201.txt", "QuadroExtensionBuilder.txt", "Quadro_Manager_Extensions.txt"},
                     Directory.GetFiles(folder).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f, StringComparer.Ordinal))
        Assert.Equal({"201"}, NamesIn(Path.Combine(folder, "QuadroExtensionBuilder.txt")))
        Assert.Equal("VERSION=4.1.52" & vbCrLf & Extension(main, 0).buildConfigFile(False), File.ReadAllText(Path.Combine(folder, "Quadro_Manager_Extensions.txt")))

        Dim order As New Dialogs
        order.Run(Sub() main.UploadOrderInformationToolStripMenuItem.PerformClick())
        Dim instructions As String = File.ReadAllText(Path.Combine(folder, "Deployment Instructions.txt"))
        Assert.Equal({instructions}, order.Messages)
        Assert.True(instructions.IndexOf("QuadroExtensionBuilder.txt") < instructions.IndexOf("Extension - Lines.txt") AndAlso
                    instructions.IndexOf("Extension - Lines.txt") < instructions.IndexOf("Quadro_Manager_Extensions.txt"))
    End Sub
End Class
