Imports System.Reflection

''' <summary>
''' Starts the main window as the program does: the setup wizard (when no settings file can be
''' read) is activated with the key it fills in, the model splash is answered with the model
''' given, and the edition message is closed; then the window shows.
''' </summary>
Public Module MainWindow
    Public Function Start(Optional ByVal model As String = "Quadro4x", Optional ByVal expansionKey As Boolean = False, Optional ByVal messages As List(Of String) = Nothing) As frmMain
        Dim main As frmMain = Nothing
        Dim answers As New Dialogs(Sub(f) AnswerSplash(f, model, expansionKey))
        answers.Run(Sub() main = New frmMain())
        If messages IsNot Nothing Then messages.AddRange(answers.Messages)
        main.Show()
        Return main
    End Function

    Public Sub AnswerSplash(ByVal f As Form, ByVal model As String, ByVal expansionKey As Boolean)
        If TypeOf f Is frmSetup Then
            With CType(f, frmSetup)
                .cmdBeginSetup.PerformClick()
                .cmdAcceptLicense.PerformClick()
                .cmdActivate.PerformClick()
            End With
        ElseIf TypeOf f Is frmQuadroSplash Then
            With CType(f, frmQuadroSplash)
                .cmbSelectModel.Text = model
                .chkExpKey.Checked = expansionKey
                .cmdOK.PerformClick()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Runs a handler of the window that no menu item or button reaches from a test, such as the
    ''' list's context menu click.
    ''' </summary>
    Public Sub Handler(ByVal main As frmMain, ByVal name As String, ByVal ParamArray args As Object())
        GetType(frmMain).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main, args)
    End Sub

    ''' <summary>
    ''' Adds an extension through File > New Extension.
    ''' </summary>
    Public Function AddExtension(ByVal main As frmMain, ByVal number As String, ByVal name As String) As List(Of String)
        Dim answers As New Dialogs(Sub(f)
                                       With CType(f, frmNewExt)
                                           .txtExtension.Text = number
                                           .txtExtensionName.Text = name
                                           .cmdOK.PerformClick()
                                       End With
                                   End Sub)
        answers.Run(Sub() main.NewUserToolStripMenuItem.PerformClick())
        Return answers.Messages
    End Function

    ''' <summary>
    ''' The main window with extensions 201 Reception, 202 Front desk and 203 Stores listed.
    ''' </summary>
    Public Function ThreeExtensions() As frmMain
        Dim main As frmMain = Start()
        AddExtension(main, "201", "Reception")
        AddExtension(main, "202", "Front desk")
        AddExtension(main, "203", "Stores")
        Return main
    End Function

    Public Function Listed(ByVal main As frmMain) As String()
        Return main.lstViewItems.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & " " & i.SubItems(1).Text).ToArray()
    End Function

    Public Sub SelectRows(ByVal main As frmMain, ByVal ParamArray rows As Integer())
        For i As Integer = 0 To main.lstViewItems.Items.Count - 1
            main.lstViewItems.Items(i).Selected = rows.Contains(i)
        Next
    End Sub

    Public Function Extension(ByVal main As frmMain, ByVal row As Integer) As clsMasterSettings
        Return CType(main.lstViewItems.Items(row).Tag, clsMasterSettings)
    End Function
End Module
