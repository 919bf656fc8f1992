''' <summary>
''' Shows one grid row for each item in the caller's settings collection, lets the user edit line
''' settings, and writes them back to those items. Load fills dgViewItems from mCollection. Edits
''' are written back to mCollection whenever the default phone type changes (before the grid is
''' rebuilt for that type), when a row is deleted, and when the form closes. SaveToCollection turns
''' every grid row into a clsLineSetting through returnLines and gives each item the one whose
''' extension matches, via getLine. The file button writes a VERSION line plus settings lines from
''' the grid to a fixed file name in a folder the user picks.
''' </summary>
Public Class frmLineWizard

    Private mCollection As clsCustomCollection

    Private mVersion As String = ""
    Private misProVersion As Boolean = False
    ''' <summary>
    ''' Stays False until Load has filled the grid, and is never reset afterwards.
    ''' </summary>
    Private formloaded As Boolean = False

    Public Sub New(ByVal isProVersion As Boolean, ByVal version As String, ByRef col As clsCustomCollection)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        mCollection = col
        mVersion = version
        misProVersion = isProVersion
    End Sub

    Private Sub frmLineWizard_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Runs however the form is closed, so the grid is always written back to the items; an
            ' error is only shown, since the form is already closed.
            SaveToCollection()
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub frmLineWizard_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub frmLineWizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim item As clsMasterSettings
        If Not mCollection Is Nothing Then
            For Each item In mCollection
                ' Passes an empty phone type and the item itself, unlike the rebuild after a phone
                ' type change, which passes the selected type and Nothing.
                Me.dgViewItems.Rows.Add(item.asDataGridLineViewRow(Me.dgViewItems, "", item))
            Next
        End If
        formloaded = True
    End Sub


    Private Sub cmdSavetoFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSavetoFile.Click
        Try
            Dim buildingClass As New clsSaveBuild(mVersion)
            Dim folder As String = ""
            With buildingClass
                folder = .FolderBrowerDialog
                ' An empty folder string ends the handler before anything is built or written.
                If folder = "" Then Exit Sub
            End With

            '// setup a generic string builder:
            Dim setupData As New System.Text.StringBuilder
            Dim settingString As String


            setupData.AppendLine("VERSION=" & mVersion)

            '// traverse through the phone 
            Dim dataGridRow As DataGridViewRow
            Dim aline As clsLineSetting
            Dim nomacaddress As Boolean = False
            Dim noSIPaddress As Boolean = False
            Dim aCounter As Integer = 0

            ' The upper bound Count - 2 leaves out the grid's last row; with 5 rows i runs 0 to 3,
            ' and with 0 or 1 rows the loop body never runs.
            For i As Integer = 0 To Me.dgViewItems.Rows.Count - 2
                aCounter += 1
                dataGridRow = Me.dgViewItems.Rows(i)


                aline = New clsLineSetting(dataGridRow, Me.dgViewItems)
                ' Rows with an empty SIPLine are not written, but they set the warning flag shown
                ' after saving.
                If aline.SIPLine <> "" Then
                    settingString = aline.asLineSettingLine
                    If aline.MacAddressSkipped = True Then
                        nomacaddress = True
                    End If
                    ' "commit=1" is joined straight onto the text from asLineSettingLine; no
                    ' separator is added here.
                    settingString += "commit=1"
                    setupData.AppendLine(settingString)
                Else
                    noSIPaddress = True
                End If
                ' aCounter is at least 1 after the first pass, so the non-pro version writes at
                ' most the first row, even when that row was skipped for an empty SIPLine.
                If misProVersion = False And aCounter >= 1 Then
                    Exit For
                End If
            Next

            With buildingClass
                .SaveToDisk(setupData.ToString, folder & "\Extension - Lines.txt")


                MsgBox("Files saved!", MsgBoxStyle.Information)
                Dim Message As String = ""

                ' The warnings appear only after the "Files saved!" message, and only when a flag
                ' was set.
                If nomacaddress = True Or noSIPaddress = True Then
                    Message = "Please note:" & vbNewLine
                End If
                If nomacaddress = True Then
                    Message += "One or more lines were saved without a MAC address" & vbNewLine
                End If
                If noSIPaddress = True Then
                    Message += "One or more lines were exluded because they contained an invalid number" & vbNewLine

                End If

                If Message <> "" Then
                    MsgBox(Message, MsgBoxStyle.Exclamation, "Warning")
                End If
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' An item whose extension matches no row gets Nothing, so a deleted row clears that item's
    ''' lineSetting.
    ''' </summary>
    Private Sub SaveToCollection()
        '// saving to the collection
        Dim collectionLines As Collection = Me.returnLines()

        If Not mCollection Is Nothing Then
            For Each item As clsMasterSettings In mCollection
                item.lineSetting = Me.getLine(item, collectionLines)
            Next
        End If

    End Sub

    Private Function getLine(ByVal item As clsMasterSettings, ByVal col As Collection) As clsLineSetting
        For Each line As clsLineSetting In col
            ' The first match wins, so with duplicate extensions the earlier row is used.
            If line.extension = item.extensionNumber Then
                Return line
            End If
        Next
        Return Nothing
    End Function

    Private Function returnLines() As Collection
        Dim aCollection As New Collection
        ' Unlike the file save loop, this loop takes every row, including the last one.
        For Each dataGridRow As DataGridViewRow In Me.dgViewItems.Rows
            Dim aline As New clsLineSetting(dataGridRow, Me.dgViewItems)
            ' Passing Nothing for key, before and after simply appends the line in row order.
            aCollection.Add(aline, Nothing, Nothing, Nothing)
        Next
        Return aCollection
    End Function


    Private Sub cmdFinished_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFinished.Click
        '// We don't have to save to clsline settings-, since of the last refreshed it's already saved to.
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub cmbDefaultPhoneType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDefaultPhoneType.SelectedIndexChanged
        ' Edits are saved before the rows are cleared; otherwise changes made in the grid would be
        ' lost when it is rebuilt for the new type.
        If Me.cmbDefaultPhoneType.SelectedItem.ToString <> "" Then
            Me.SaveToCollection()
            Me.dgViewItems.Rows.Clear()
            If Not mCollection Is Nothing Then
                For Each item As clsMasterSettings In mCollection
                    Me.dgViewItems.Rows.Add(item.asDataGridLineViewRow(Me.dgViewItems, Me.cmbDefaultPhoneType.SelectedItem.ToString, Nothing))
                Next
            End If
        End If
    End Sub

    Private Sub dgViewItems_UserDeletedRow(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgViewItems.UserDeletedRow
        ' Skips UserDeletedRow events raised while the form's controls are created, before Load
        ' adds the rows.
        If Not formloaded Then Return
        ' Writes the grid back right away, so the item whose row was removed loses its line
        ' setting.
        Me.SaveToCollection()
    End Sub
End Class
