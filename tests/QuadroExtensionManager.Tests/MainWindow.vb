''' <summary>
''' Starts the main window as the program does: the setup wizard (when no settings file can be
''' read) is activated with the key it fills in, the model splash is answered with the model
''' given, and the edition message is closed.
''' </summary>
Public Module MainWindow
    Public Function Start(Optional ByVal model As String = "Quadro4x", Optional ByVal expansionKey As Boolean = False) As frmMain
        Dim main As frmMain = Nothing
        Dim answers As New Dialogs(Sub(f)
                                       If TypeOf f Is frmSetup Then
                                           CType(f, frmSetup).cmdActivate.PerformClick()
                                       ElseIf TypeOf f Is frmQuadroSplash Then
                                           With CType(f, frmQuadroSplash)
                                               .cmbSelectModel.Text = model
                                               .chkExpKey.Checked = expansionKey
                                               .cmdOK.PerformClick()
                                           End With
                                       End If
                                   End Sub)
        answers.Run(Sub() main = New frmMain())
        main.CreateControl()
        Return main
    End Function
End Module
