' Main form startup and its list of extensions. The constructor first scans command-line arguments
' for "/u=", which starts msiexec and ends the process. Otherwise it loads settings, shows setup
' if the XML did not load, then shows the splash to choose a model, builds the list columns and
' enables or locks menus from the key check. Loading a file reads into mReadWrite, copies or
' appends its extensions into mCustomCollection, and fillFromcollection rebuilds lstViewItems from
' it. Each row's Tag holds its clsMasterSettings object, which is how selection maps back to data.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Dim mReadWrite As clsReadWrite = New clsReadWrite

    ''' <summary>
    ''' Declared WithEvents, so assigning a different collection here moves this form's handlers to
    ''' the new object.
    ''' </summary>
    Private WithEvents mCustomCollection As clsCustomCollection = New clsCustomCollection

    Dim mPath As String = ""
    ''' <summary>
    ''' Set by the constructor from the CD key check; stays False if that check throws.
    ''' </summary>
    Dim mProEdition As Boolean = False


    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim argument As String
        Try

            ' The first element is the program path, which never matches "/u" and is passed over.
            Dim aCmdLine As String() = Environment.GetCommandLineArgs()
            For Each argument In aCmdLine

                ' Examine args  here
                If argument.Split("=")(0).ToLower = "/u" Then
                    ' Only the text between the first and second "=" is kept. An argument of "/u"
                    ' with no "=" throws here, and the catch below shows the non-critical message.
                    Dim fileLocation As String = argument.Split("=")(1)
                    Dim path As String = Environment.GetFolderPath(Environment.SpecialFolder.System) 'c:\windows\system32

                    ' /i = install
                    Dim processInfo As New ProcessStartInfo(path & "\msiexec.exe", "/i " & fileLocation)
                    Process.Start(processInfo) 'start msiexec to uninstall 
                    ' End stops the whole process, so settings, splash and list setup never run on
                    ' this path.
                    Me.Close()
                    End
                End If
            Next
        Catch ex As Exception
            MsgBox("Error Loading uninstall module - Non critical error", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Uninstall")
        End Try


        ' Any exception here is discarded silently, and the remaining steps in this block are
        ' skipped.
        Try

            mLoadSettings = My.Application.LoadSettings

            If mLoadSettings.XMLLoadedSucs = False Then
                Dim FormSetup As frmSetup = New frmSetup
                FormSetup.ShowDialog()
            End If

            Dim SplashForm As frmQuadroSplash = New frmQuadroSplash
            ' ShowDialog blocks until the splash closes; its SelectedModel and checkbox are then
            ' read to build mModels.
            SplashForm.ShowDialog()
            With SplashForm
                mModels = New clsModels(Me.cmbextAttachedLine, .SelectedModel, .chkExpKey.Checked)
            End With

            setupListView()
            ' Failing the check leaves mProEdition False and disables every save and output entry
            ' below.
            If My.Application.Key.CheckProEdtion(mLoadSettings.CDKey) = False Then
                'lockdown trial
                Me.Text &= " - Trial Edition"
                Me.ExtensionCreationToolStripMenuItem.Enabled = False
                Me.ExtentionConfigFileToolStripMenuItem.Enabled = False
                Me.SaveExtensionBuilderFileToolStripMenuItem.Enabled = False
                Me.ExtensionConfigurationToolStripMenuItem.Enabled = False
                Me.cmdToolSaveToolStrip.Enabled = False
                Me.toolStripOutputExt.Enabled = False
                Me.SaveQuadroConfigFileToolStripMenuItem.Enabled = False
                mProEdition = False
                MsgBox("Some deployment options have been disabled in this version and deployment is limited to 1 IP line", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Trial Edition")

            Else
                mProEdition = True
                Me.Text &= " - Professional Edition"

            End If
        Catch ex As Exception

        End Try


    End Sub

    Private Sub frmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            ' Ctrl+N creates a new user; errors are shown rather than raised.
            If e.Control AndAlso e.KeyCode = Keys.N Then
                CreateNewUser()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub LoadQuadroConfigFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadQuadroConfigFileToolStripMenuItem.Click

        Try

            loadFile()
        Catch ex As Exception
            Me.Cursor = Cursors.Default

            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' With Append True the file's extensions are added to the current list and the "File Loaded"
    ''' box is skipped. An empty path from FilePath reads nothing, but the first row is still
    ''' selected if any exist.
    ''' </summary>
    Private Sub loadFile(Optional ByVal Append As Boolean = False)


        Dim newfile As String = FilePath()
        If newfile <> "" Then
            Me.Cursor = Cursors.WaitCursor
            mReadWrite.GetFileContentsQuadroFile(newfile, False, "")
            ' Version is read from mReadWrite after the file contents are fetched.
            Me.txtQuadroVersion.Text = mReadWrite.Version
            loadConfig_UserSettings(Append)
            If Append = False Then
                MsgBox("File Loaded", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly)

            End If
            Me.lblLoadPath.Text = newfile
            Me.Cursor = Cursors.Default

            mCustomCollection.checkItemCount()
        End If
        If lstViewItems.Items.Count > 0 Then
            lstViewItems.Items(0).Selected = True

        End If
    End Sub


    Private Sub loadConfig_UserSettings(Optional ByVal Append As Boolean = False)
        ' Append adds the file's extensions to the list on screen. Otherwise, assigning to the
        ' WithEvents field moves its event handlers over to the collection just read.
        If Append Then
            For Each item As clsMasterSettings In mReadWrite.ExtensionCollection
                mCustomCollection.add(item)
            Next
        Else
            mCustomCollection = mReadWrite.ExtensionCollection
        End If
        fillFromcollection(, Append)
        ' The line combo is rebuilt from the collection after the list, so both show the same
        ' extensions.
        mModels.SetupLineCombo(Me.cmbextAttachedLine, mCustomCollection)

    End Sub

    ''' <summary>
    ''' Rows are always cleared and rebuilt in collection order. If mCustomCollection is Nothing it
    ''' exits before col is applied, so a passed col is then ignored.
    ''' </summary>
    Private Sub fillFromcollection(Optional ByVal col As clsCustomCollection = Nothing, Optional ByVal Append As Boolean = False)
        If mCustomCollection Is Nothing Then
            Exit Sub
        End If
        lstViewItems.Items.Clear()
        If col Is Nothing = False Then
            mCustomCollection = col
        End If

        For Each item As clsMasterSettings In mCustomCollection

            addExtensionToListView(item)
        Next
        mCustomCollection.checkItemCount()
    End Sub

    ''' <summary>
    ''' Must run before any row is added; returnListItem supplies text for exactly these two
    ''' columns.
    ''' </summary>
    Private Sub setupListView()
        With lstViewItems

            .View = View.Details

            'add columns with specified length
            .Columns.Add("Extension Number", 50, HorizontalAlignment.Center)
            .Columns.Add("Extension Name", 150, HorizontalAlignment.Center)

        End With

    End Sub

    Private Sub addExtensionToListView(ByVal item As clsMasterSettings)
        Try

            Dim lstItm As ListViewItem = returnListItem(item)
            lstViewItems.Items.Add(lstItm)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Matches by reference with Is, so only the same object, not an equal copy, is selected; every
    ''' other row is deselected. Errors are ignored.
    ''' </summary>
    Private Sub SelectListviewItem(ByVal item As clsMasterSettings)
        Try
            For x As Integer = 0 To lstViewItems.Items.Count - 1
                Dim listitem As ListViewItem = lstViewItems.Items(x)
                Dim listExtension As clsMasterSettings = listitem.Tag
                If listExtension Is item Then
                    lstViewItems.Items(x).Selected = True
                Else
                    lstViewItems.Items(x).Selected = False
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Function returnListItem(ByVal item As clsMasterSettings) As ListViewItem

        ' The row text is the extension number and its Tag is the settings object itself, which
        ' SelLstItem returns.
        Dim lstItem As New ListViewItem(item.extensionNumber)
        lstItem.Tag = item
        Dim subItem As ListViewItem.ListViewSubItemCollection = lstItem.SubItems
        subItem.Add(item.UserSettings.UserDisplayName)
        lstItem.ForeColor = Color.Black

        Return lstItem
    End Function

    ''' <summary>
    ''' Returns the first selected row's object, or Nothing when no row is selected.
    ''' </summary>
    Private Function SelLstItem() As clsMasterSettings
        If lstViewItems.SelectedItems.Count > 0 Then
            If lstViewItems.SelectedItems(0).Selected = True Then
                Dim item As ListViewItem = lstViewItems.SelectedItems(0)
                Return item.Tag

            End If
        Else
            Return Nothing
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Changes only the first selected row's shown text; the clsMasterSettings in its Tag is left
    ''' as it is.
    ''' </summary>
    Public Sub EditListViewItem(ByVal ext As String, ByVal name As String)
        If lstViewItems.SelectedItems.Count > 0 Then
            If lstViewItems.SelectedItems(0).Selected = True Then
                lstViewItems.SelectedItems(0).SubItems(0).Text = ext
                lstViewItems.SelectedItems(0).SubItems(1).Text = name

            End If
        End If
    End Sub

End Class
