Public Class clsModels
    Private mModelNumber As String

    ''' <summary>
    ''' Returns the number of IP lines available for the Quadro PBX
    ''' </summary>
    ''' <param name="modelNumber"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Return_IPLineCount(ByVal modelNumber As String, ByVal expKey As Boolean) As Integer
        ' Models are matched case-insensitively, and an expansion key raises the IP count; for
        ' example, quadro4x gives 30, or 62 with a key. An unlisted model gets 120 either way.
        Select Case LCase(modelNumber)
            Case "quadro2x", "quadro2xi"
                If expKey Then
                    Return 16
                End If
                Return 8
            Case "quadro4x", "quadro4x4"
                If expKey Then
                    Return 62
                End If
                Return 30
            Case "quadro16x", "quadro16xi"
                If expKey Then
                    Return 50
                End If
                Return 18
        End Select
        Return 120
    End Function


    ''' <summary>
    ''' Built specifically to return how many lines are possible on the quadro pbx
    ''' </summary>
    ''' <param name="modelnumber"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function return_LineCount(ByVal modelnumber As String) As Integer
        ' An unlisted model matches no case and returns 0, the Integer default, so no analog lines
        ' are listed.
        Select Case LCase(modelnumber)
            Case "quadro2x", "quadro2xi"
                Return 2
            Case "quadro4x", "quadro4x4"
                Return 4
            Case "quadro16x", "quadro16xi"
                Return 16
        End Select
    End Function


    ''' <summary>
    ''' Lines are appended to the combobox without clearing it, so pass an empty one.
    ''' </summary>
    Sub New(ByVal combobox As ComboBox, ByVal modelnumber As String, ByVal expKey As Boolean)
        mModelNumber = modelnumber
        fillLines(combobox, modelnumber, expKey)
    End Sub

    ''' <summary>
    ''' Fills in all the lines that'll be available to the phone system
    ''' </summary>
    ''' <param name="combobox"></param>
    ''' <param name="modelnumber"></param>
    ''' <remarks></remarks>
    Private Sub fillLines(ByVal combobox As ComboBox, ByVal modelnumber As String, ByVal expKey As Boolean, Optional ByVal usedCol As Collection = Nothing)
        Dim c As Integer = return_LineCount(modelnumber)
        Dim iplines As Integer = Return_IPLineCount(modelnumber, expKey)
        Dim line As clsAttachedLines
        For i As Integer = 1 To c
            Dim str As String = "Line " & i
            line = New clsAttachedLines(str, True)
            combobox.Items.Add(line)
        Next

        For i As Integer = 1 To iplines
            Dim str As String = "IP Line " & i
            line = New clsAttachedLines(str, True)
            combobox.Items.Add(line)
        Next
    End Sub

    ''' <summary>
    ''' Checks if a line is currently being used
    ''' </summary>
    ''' <param name="line"></param>
    ''' <param name="usedcol"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function active(ByVal line As String, ByVal usedcol As Collection) As Boolean
        For Each str As String In usedcol
            If LCase(line) = LCase(str) Then
                Return False
            End If
        Next
        Return True
    End Function

    Public Sub SetupLineCombo(ByVal combo As ComboBox, ByVal col As clsCustomCollection)
        Dim lines As New Collection
        If col Is Nothing Then Exit Sub
        'loops through each extension to find any used lines
        For Each master As clsMasterSettings In col
            If master.usermgmtgensettings.extAttachedLine <> "" Then
                lines.Add(master.usermgmtgensettings.extAttachedLine, Nothing, Nothing, Nothing)
            End If
        Next
        'if there is a used line then add it to the combobox and make them
        'unavailable to the user.
        For Each master As clsMasterSettings In col
            ' Matching ignores case. If two extensions claim the same line, the later one in col
            ' ends up as UsedByExt. Items with no match are not reset.
            For Each item As clsAttachedLines In combo.Items
                If LCase(master.usermgmtgensettings.extAttachedLine) = LCase(item.ToSaveString) Then
                    item.UsedByExt = master.extensionNumber
                    item.LineActive = False
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Returns an attach line based on the combobox item inputed into.
    ''' </summary>
    ''' <param name="cmb"></param>
    ''' <param name="LineName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectComboItem(ByVal cmb As ComboBox, ByVal LineName As String) As clsAttachedLines
        ' Matching ignores case, and Nothing is returned when no item matches.
        For Each item As clsAttachedLines In cmb.Items
            If LCase(item.ToSaveString) = LCase(LineName) Then
                Return item
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Flags the chosen line so no other extension can use it. If another extension
    ''' is trying to assign this line to it an error message will return stating that
    ''' it's already been taken.
    ''' </summary>
    ''' <param name="cmb"></param>
    ''' <param name="extension"></param>
    ''' <param name="master"></param>
    ''' <remarks></remarks>
    Public Sub ComboLineSelected(ByVal cmb As ComboBox, ByVal extension As String, ByVal master As clsMasterSettings)
        'Check if the extension already has a line selected to it, if it does clear the other
        For Each item As clsAttachedLines In cmb.Items
            ' This releases whatever line the extension already holds, so each extension keeps at
            ' most one line.
            If item.UsedByExt = extension Then
                item.UsedByExt = ""
                item.LineActive = True
            End If
        Next

        'Loop through each item in the cmb too see if the line is being used by another extension
        If extension <> master.extensionNumber Then
            For Each item As clsAttachedLines In cmb.Items
                If item.UsedByExt <> "" Then
                    If item Is cmb.SelectedItem Then
                        Throw New Exception("This line has already been assigned to extention " & item.UsedByExt)
                    End If
                End If
            Next
        End If
        'if line is already selected by another extension throw an error
        'otherwise mark the listitem to another extension and
        'Disable it from being assigned again
        Dim temp As clsAttachedLines
        ' SelectedItem must be a clsAttachedLines; with nothing selected, temp is Nothing and the
        ' next line throws NullReferenceException.
        temp = cmb.SelectedItem
        temp.UsedByExt = extension
        temp.LineActive = False

        'Refresh the item list to show that the selected line is no longer available
        Dim items As New Collection
        For Each item In cmb.Items
            items.Add(item)
        Next
        cmb.Items.Clear()
        Dim line As clsAttachedLines
        For Each line In items
            cmb.Items.Add(line)
        Next
    End Sub

End Class
