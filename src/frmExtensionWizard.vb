''' <summary>
''' Edits a list of extension settings in a grid. On load, each clsMasterSettings in the collection
''' given to the constructor becomes a row. Edits are checked for numeric extension and port values
''' and for duplicate extensions. A row the user adds takes its SIP server name and port from the
''' row above it. Finish turns each grid row back into a settings object and hands them out through
''' Return_Collection, while Cancel sets Return_Collection to Nothing.
''' </summary>
Public Class frmExtensionWizard

#Region "Variables"
    ''' <summary>
    ''' Validation does nothing until Load sets this flag, so value changes raised while the form is
    ''' being built are ignored.
    ''' </summary>
    Private formloaded As Boolean = False
    ''' <summary>
    ''' Holds the server name and port copied by smartAdd from the previous row. These are reused as
    ''' defaults for every later added row, even when the copy is skipped for the first row.
    ''' </summary>
    Private mSipServerName As String = ""
    Private mSipServerPort As String = ""
    Private mCollection As clsCustomCollection
#End Region

    Sub New(ByVal col As clsCustomCollection)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        mCollection = col
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
    End Sub

    Public Return_Collection As clsCustomCollection

#Region "Validation"
    Private Sub dgViewItems_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgViewItems.CellValueChanged
        validateform(e)
    End Sub

    Private Sub validateform(ByVal item As System.Windows.Forms.DataGridViewCellEventArgs)
        If Not formloaded Then Return

        ' Each check has its own Try, so a failure in one still lets the others run. The digit
        ' added to the message shows which check failed.
        Try
            validExtension(item.RowIndex, "colExt")
        Catch c As Exception
            MsgBox(c.Message + "1")
        End Try

        Try
            validExtension(item.RowIndex, "sipPort")
        Catch c As Exception
            MsgBox(c.Message + "2")
        End Try

        Try
            checkExtDosentExist(dgViewItems.Item(0, item.RowIndex).Value, item.RowIndex)
        Catch b As Exception
            MsgBox(b.Message + "3")
        End Try
    End Sub

    Private Function getLastRowAdded() As Integer
        Return dgViewItems.Rows.GetLastRow(DataGridViewElementStates.Displayed) - 1
    End Function

    Private Sub validExtension(ByVal rowindex As Integer, ByVal columnName As String)
        Dim cell As Object = dgViewItems.Item(columnName, rowindex)
        If cell Is Nothing Then Return
        ' Empty cells are accepted. Clearing a bad value sets the cell to empty, which raises
        ' CellValueChanged again and then passes this check.
        If CStr(cell.value) = "" Then Return

        If CStr(cell.value).Length > 0 AndAlso Not IsNumeric(cell.value) Then
            MsgBox("Please enter only numeric extension numbers!")
            dgViewItems.Item(columnName, rowindex).Value = ""
        End If
    End Sub

    Private Sub checkExtDosentExist(ByVal item As Object, ByVal index As Integer)

        If item Is Nothing Then Return

        ' Column 0 of every other row is compared by integer value, so "07" and "7" count as
        ' duplicates. Each clash shows a message and selects the other cell, but nothing is
        ' cleared.
        For itm As Integer = 0 To dgViewItems.Rows.Count - 1
            Dim cell As DataGridViewCell = dgViewItems.Item(0, itm)
            If itm <> index AndAlso CStr(cell.Value) <> "" Then
                ' An empty edited value ends the scan at the first non-empty row it meets.
                If CStr(item) = "" Then Exit For

                If CInt(item) = CInt(cell.Value) Then
                    MsgBox("Extension number already used!")
                    cell.Selected = True
                End If
            End If
            cell = Nothing
        Next
    End Sub

#End Region

    Private Sub frmExtensionWizard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        formloaded = True
        If mCollection IsNot Nothing Then
            For Each ms As clsMasterSettings In mCollection
                dgViewItems.Rows.Add(ms.asDataGridViewRow(dgViewItems))
            Next
        End If
    End Sub

    Private Sub dgViewItems_UserAddedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgViewItems.UserAddedRow
        ' e.Row is the fresh placeholder row, so Index - 1 is the row just started and Index - 2
        ' is the row above it. With rows 0 and 1 filled, typing in row 2 gives Index 3, so values
        ' from row 1 are copied into row 2.
        smartAdd(e.Row.Index - 2)
        If mSipServerName <> "" Then dgViewItems.Item(8, e.Row.Index - 1).Value = mSipServerName
        If mSipServerPort <> "" Then dgViewItems.Item(9, e.Row.Index - 1).Value = mSipServerPort
    End Sub

    Private Sub smartAdd(ByVal lastrow As Integer)

        ' A first row has no predecessor, so any earlier stored defaults are kept.
        If lastrow < 0 Then Return
        Try
            mSipServerName = dgViewItems.Item(8, lastrow).Value
            mSipServerPort = dgViewItems.Item(9, lastrow).Value
        Catch c As Exception
            MsgBox(c.Message)
        End Try
    End Sub

#Region "finished and Cancel Button"
    Private Sub cmdFinished_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFinished.Click
        Dim itmcounter As Integer = 0
        Try
            Dim col As New clsCustomCollection
            ' Count - 2 stops before the trailing new-row placeholder.
            For itm As Integer = 0 To dgViewItems.Rows.Count - 2
                Dim row As DataGridViewRow = dgViewItems.Rows(itm)
                Dim ms As clsMasterSettings = row.Tag
                ' A row whose Tag holds a settings object updates that object in place, and other
                ' rows build a new one from their cells.
                If ms IsNot Nothing Then
                    updateItem(ms, row)
                Else
                    ms = New clsMasterSettings(row, dgViewItems)
                End If

                itmcounter += 1
                col.add(ms)

            Next
            Return_Collection = col
            Me.Close()
        Catch d As Exception
            ' The counter gives the zero-based index of the failing row. The form stays open and
            ' Return_Collection is left unchanged.
            MsgBox(d.Message + vbCrLf + "row error line: " + CStr(itmcounter))
        End Try

    End Sub

    Private Sub updateItem(ByVal ms As clsMasterSettings, ByVal row As DataGridViewRow)
        With ms
            ' An empty or non-numeric extension throws here, and cmdFinished reports it.
            .extensionNumber = CType(row.Cells("colExt").Value, Integer)
            .UserSettings.UserDisplayName = row.Cells("userDisplayName").Value
            .usermgmtgensettings.extDisplayName = row.Cells("userDisplayName").Value
            .vms.mailAddress = row.Cells("emailaddress").Value
            ' Check box values are stored as the strings "True" or "False".
            .vms.sendVMViaEmail = CStr(CBool(row.Cells("colSendVMviaEmail").Value))
            .vms.removeMailOnSend = CStr(CBool(row.Cells("removeonsend").Value))
            .sipSettings.sipReg = CStr(CBool(row.Cells("sipRegistration").Value))
            .sipSettings.sipName = row.Cells("SipName").Value
            .sipSettings.sipPassword = row.Cells("sipPassword").Value
            .sipSettings.sipServer = row.Cells("sipServer").Value
            .sipSettings.sipPort = row.Cells("sipPort").Value

        End With
    End Sub
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Try
            Return_Collection = Nothing
            Me.Close()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

#End Region

End Class
