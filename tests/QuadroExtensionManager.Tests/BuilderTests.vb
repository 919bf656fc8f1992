''' <summary>
''' The Builder menu's grid windows.
''' </summary>
Public Class BuilderTests
    ''' <summary>
    ''' J17: the Quick Extension Builder checks numbers, carries the SIP server and port to an added
    ''' row, and Finished replaces the list; Cancel keeps it.
    ''' </summary>
    <Fact> Public Sub QuickExtensionBuilderReplacesTheList()
        Dim main As frmMain = MainWindow.Start()
        ' Extension 201 exists before the wizard opens, which is what makes "201" a duplicate
        ' below.
        AddExtension(main, "201", "Reception")
        Dim carried As Object() = Nothing
        ' Dialogs hands this the modal wizard; any message boxes it raises are answered and
        ' recorded separately, in the order they appear.
        Dim answers As New Dialogs(Sub(f)
                                       Dim wizard As frmExtensionWizard = f
                                       Dim grid As DataGridView = wizard.dgViewItems
                                       ' Row 0 gets SIP values first, so the added row has
                                       ' something to inherit.
                                       grid.Item("sipServer", 0).Value = "sip.example.com"
                                       grid.Item("sipPort", 0).Value = "5070"
                                       Dim added As Integer = grid.Rows.Add()
                                       ' Rows.Add raises no UserAddedRow, so the handler is called
                                       ' by reflection. It is given the row after the added one,
                                       ' where a user's edit would leave the grid's new-row line.
                                       GetType(frmExtensionWizard).GetMethod("dgViewItems_UserAddedRow", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(wizard, {grid, New DataGridViewRowEventArgs(grid.Rows(added + 1))})
                                       ' These are read straight after the handler and before any
                                       ' edit, so the values can only have come from it.
                                       carried = {grid.Item("sipServer", added).Value, grid.Item("sipPort", added).Value}
                                       ' Three entries in turn: a non-numeric one, a number
                                       ' extension 201 already has, then a free one. The first two
                                       ' give the two messages checked below, and 202 stays.
                                       grid.Item("colExt", added).Value = "2o2"
                                       grid.Item("colExt", added).Value = "201"
                                       grid.Item("colExt", added).Value = "202"
                                       grid.Item("userDisplayName", added).Value = "Front desk"
                                       wizard.cmdFinished.PerformClick()
                                   End Sub)
        answers.Run(Sub() main.ExtensionBuilderToolStripMenuItem.PerformClick())
        Assert.Equal({"sip.example.com", "5070"}, carried)
        ' Exactly two messages appear, so the accepted 202 and Finished raise none.
        Assert.Equal({"Please enter only numeric extension numbers!", "Extension number already used!"}, answers.Messages)
        Assert.Equal({"201 Reception", "202 Front desk"}, Listed(main))
        ' Index 1 is the added extension 202, so the port set on row 0 reached its SIP settings.
        Assert.Equal("5070", Extension(main, 1).sipSettings.sipPort)

        Dim cancel As New Dialogs(Sub(f)
                                      Dim wizard As frmExtensionWizard = f
                                      ' Row 201 is removed and then Cancel is pressed; the
                                      ' unchanged list shows that the edit was dropped.
                                      wizard.dgViewItems.Rows.RemoveAt(0)
                                      wizard.cmdCancel.PerformClick()
                                  End Sub)
        cancel.Run(Sub() main.ExtensionBuilderToolStripMenuItem.PerformClick())
        Assert.Equal({"201 Reception", "202 Front desk"}, Listed(main))
    End Sub

    ''' <summary>
    ''' J18: the Line Builder writes "Extension - Lines.txt" with a bare MAC address given colons,
    ''' leaves out a row without a line, and closing it attaches the lines to the extensions.
    ''' </summary>
    <Fact> Public Sub LineBuilderWritesTheLinesFileAndAttachesLines()
        Dim main As frmMain = MainWindow.Start()
        AddExtension(main, "201", "Reception")
        Dim folder As String = NewFolder()
        Dim written As New List(Of String)
        Dim answers As New Dialogs(Sub(f)
                                       ' Saving opens a folder dialog, which also comes here. Only
                                       ' that dialog gets the folder; the wizard gets the steps
                                       ' below.
                                       If TypeOf f IsNot frmLineWizard Then
                                           Dialogs.PickFolder(f, folder)
                                           Return
                                       End If
                                       Dim wizard As frmLineWizard = f
                                       ' With no line, row 0 is left out of the file, so the first
                                       ' save holds only the VERSION line.
                                       wizard.dgViewItems.Item("line", 0).Value = ""
                                       wizard.cmdSavetoFile.PerformClick()
                                       ' Each save writes the same file name, so the file is read
                                       ' at once, before the next save replaces it.
                                       written.Add(File.ReadAllText(Path.Combine(folder, "Extension - Lines.txt")))
                                       wizard.dgViewItems.Item("line", 0).Value = "5"
                                       ' Twelve bare hex digits, which the file shows split into
                                       ' colon-separated pairs: 00:11:22:AA:BB:CC.
                                       wizard.dgViewItems.Item("macaddress", 0).Value = "001122AABBCC"
                                       wizard.cmdSavetoFile.PerformClick()
                                       written.Add(File.ReadAllText(Path.Combine(folder, "Extension - Lines.txt")))
                                       wizard.cmdFinished.PerformClick()
                                   End Sub)
        answers.Run(Sub() main.LineBuilderToolStripMenuItem.PerformClick())
        ' Three message boxes appear over the two saves, one of them the note that a row was left
        ' out.
        Assert.Equal({"Files saved!", "Please note:" & vbNewLine & "One or more lines were exluded because they contained an invalid number" & vbNewLine, "Files saved!"}, answers.Messages)
        Assert.Equal("VERSION=4.1.52", written(0).Trim())
        Assert.Contains("linesettings.lineipsettingsadd.(line:5).sip_macaddress=00:11:22:AA:BB:CC", written(1))
        Assert.Contains("linesettings.lineipsettingsadd.(line:5).gateway_type=gateway_sip", written(1))
        Assert.Contains("commit=1", written(1))
        Assert.Equal("IP Line 5", Extension(main, 0).usermgmtgensettings.extAttachedLine)
    End Sub

    ''' <summary>
    ''' J18: the Line Builder shows the loaded phone model and MAC address, and Finished without
    ''' edits keeps them for Save; a deleted row clears that extension's line, and closing still
    ''' attaches the others' lines.
    ''' </summary>
    <Fact> Public Sub LineBuilderKeepsLoadedLineSettings()
        Dim main As frmMain = MainWindow.Start()
        ' The sample gets a MAC address for 201, which the wizard must show.
        Dim file As String = WriteSample(TwoExtensions & "extension.201.linesettings.sip_macaddress=00:04:13:aa:bb:cc" & vbCrLf)
        Dim load As New Dialogs(Sub(f) Dialogs.PickFile(f, file))
        load.Run(Sub() main.LoadQuadroConfigFileToolStripMenuItem.PerformClick())
        Dim shown As Object() = Nothing
        Dim answers As New Dialogs(Sub(f)
                                       Dim wizard As frmLineWizard = f
                                       shown = {wizard.dgViewItems.Item("macaddress", 0).Value, wizard.dgViewItems.Item("PhoneModel", 0).Value, wizard.dgViewItems.Item("password", 0).Value}
                                       wizard.cmdFinished.PerformClick()
                                   End Sub)
        answers.Run(Sub() main.LineBuilderToolStripMenuItem.PerformClick())
        Assert.Equal({"00:04:13:aa:bb:cc", "Snom 320"}, shown.Take(2))
        ' The password cell holds twelve uppercase hex digits, not locext201.
        Assert.Matches("^[0-9A-F]{12}$", shown(2))
        Assert.NotEqual("locext201", shown(2))
        Dim save As New Dialogs
        ' Save opens no window that needs an answer here; it writes back to the loaded file, which
        ' is read next.
        save.Run(Sub() main.SaveToolStripMenuItem.PerformClick())
        Assert.Contains("extension.201.linesettings.sip_phonemodel=Snom 320", System.IO.File.ReadAllText(file))
        Assert.Contains("extension.201.linesettings.sip_macaddress=00:04:13:aa:bb:cc", System.IO.File.ReadAllText(file))

        Dim delete As New Dialogs(Sub(f)
                                      Dim wizard As frmLineWizard = f
                                      Dim grid As DataGridView = wizard.dgViewItems
                                      Dim row As DataGridViewRow = grid.Rows(0)
                                      grid.Rows.RemoveAt(0)
                                      ' RemoveAt raises no UserDeletedRow, so the handler is
                                      ' invoked by reflection with the removed row; after that,
                                      ' row 0 is extension 202.
                                      GetType(frmLineWizard).GetMethod("dgViewItems_UserDeletedRow", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(wizard, {grid, New DataGridViewRowEventArgs(row)})
                                      grid.Item("line", 0).Value = "5"
                                      wizard.cmdFinished.PerformClick()
                                  End Sub)
        delete.Run(Sub() main.LineBuilderToolStripMenuItem.PerformClick())
        ' Deleting a row and finishing raise no message box.
        Assert.Empty(delete.Messages)
        Assert.Null(Extension(main, 0).lineSetting)
        Assert.Equal("IP Line 5", Extension(main, 1).usermgmtgensettings.extAttachedLine)
    End Sub
End Class
