''' <summary>
''' Turns clsMasterSettings objects into the text files uploaded to the PBX and writes them to disk.
''' The constructor fixes a "VERSION=" header line that every multi-extension output begins with.
''' buildExtension wraps clsExtensionBuilder for one extension, and BuildLCF concatenates each
''' extension's config text. BuildExtension_List walks a ListView whose item tags hold
''' clsMasterSettings, asks for a path through a save dialog unless one is given, and writes the
''' combined builder text through clsReadWrite.
''' </summary>
Public Class clsSaveBuild


    Private mVersion As String
    Private mReadWrite As clsReadWrite
    Sub New(ByVal version As String)
        mReadWrite = New clsReadWrite
        If version = "" Then
            Throw New Exception("Invalid Quadro Version!")
        End If
        ' A version of "X" gives "VERSION=X" followed by CRLF, so any text appended after the
        ' header starts on its own line.
        mVersion = "VERSION=" & version & vbCrLf

    End Sub
    ''' <summary>
    ''' Builds an extension builder file that will automatically add multiple users to the system
    ''' </summary>
    ''' <param name="master"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function buildExtension(ByVal master As clsMasterSettings) As String
        Dim sb As String = ""
        ' A Nothing master yields an empty string, so a caller concatenating results simply gets
        ' nothing added for it.
        If Not master Is Nothing Then
            Dim ext As New clsExtensionBuilder(mVersion, master)
            sb = ext.BuilderFile
        End If
        Return sb
    End Function

    Public Function BuildLCF(ByVal collection As Collection) As String
        Dim sb As String = mVersion
        For Each master As clsMasterSettings In collection
            sb = sb & master.buildConfigFile(False)
        Next
        Return sb
    End Function

    ''' <summary>
    ''' With printversion True the header precedes this single extension's text, matching the
    ''' collection overload; False returns the bare text for appending to output that already has a
    ''' header.
    ''' </summary>
    Public Function BuildLCF(ByVal item As clsMasterSettings, Optional ByVal printversion As Boolean = True) As String
        Dim sb As String = ""
        If printversion Then
            sb = mVersion
            sb = sb & item.buildConfigFile(False)
        Else
            sb = item.buildConfigFile(False)
        End If
        Return sb
    End Function
    ''' <summary>
    ''' Builds a cumulative file of each extension's information
    ''' </summary>
    ''' <param name="listitem"></param>
    ''' <param name="selectedItemsOnly"></param>
    ''' <param name="isProEdition"></param>
    ''' <param name="outputPath"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function BuildExtension_List(ByVal listitem As ListView, ByVal selectedItemsOnly As Boolean, isProEdition As Boolean, Optional outputPath As String = "") As Integer
        Dim result As MsgBoxResult
        ' An empty outputPath means interactive use: the user is asked first and then picks the
        ' file; a supplied path skips both prompts.
        If outputPath = "" Then
            result = MsgBox("Would you like to save extension builder file?", MsgBoxStyle.YesNo, "Builder File")
        Else
            result = MsgBoxResult.Yes
        End If

        If result = MsgBoxResult.Yes Then

            Dim path As String
            If outputPath = "" Then
                path = SaveFileDialogPath("QuadroExtensionBuilder", "Quadro Config File (*.txt)|*.txt")
            Else
                path = outputPath
            End If
            ' A cancelled dialog gives an empty path, so nothing is written and 0 is returned;
            ' declining the first prompt also ends with 0, the Integer default.
            If path = "" Then
                Return 0
            End If

            Dim extCount As Integer = 0
            Dim sbExtension As String = mVersion
            Dim itemCount As Integer = 0
            For i As Integer = 0 To listitem.Items.Count - 1
                itemCount += 1

                'Only creates the selected item if the option follows through
                If selectedItemsOnly Then
                    If listitem.Items(i).Selected = True Then
                        sbExtension = sbExtension & buildExtension(listitem.Items(i).Tag)
                        extCount = extCount + 1
                    End If
                Else
                    sbExtension += buildExtension(listitem.Items(i).Tag)
                    extCount = extCount + 1
                End If
                ' itemCount reaches 1 on the first pass, so outside the pro edition only the first
                ' row is considered; with selectedItemsOnly and that row unselected, a file
                ' holding just the header is written and 0 is returned.
                If isProEdition = False And itemCount >= 1 Then
                    Exit For
                End If
            Next
            mReadWrite.SaveTextToFile(sbExtension, path, "")
            Return extCount
        End If
    End Function


    Public Sub SaveToDisk(ByVal file As String, ByVal path As String)
        mReadWrite.SaveTextToFile(file, path, "")

    End Sub
    Public Function SaveFileDialogPath(Optional ByVal filename As String = "", Optional ByVal filter As String = "Quadro Config File (*.txt)|*.txt") As String
        Dim result As String = ""
        Dim s As New SaveFileDialog()
        With s
            .Filter = filter
            .FileName = filename
            .FilterIndex = 2
            .RestoreDirectory = True
        End With

        If s.ShowDialog() = DialogResult.OK Then
            result = s.FileName
            Return result
        End If
        Return ""
    End Function
    Public Function asExtensionFilename(ByVal master As clsMasterSettings) As String
        Dim result As String = "Ext_" & master.extensionNumber & ".txt"
        Return result
    End Function
    ''' <summary>
    ''' Retreives the file path of where a user wants to save the extension settings.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FolderBrowerDialog() As String
        Dim p As New FolderBrowserDialog
        With p
            .ShowDialog()
        End With
        Dim path As String = p.SelectedPath
        Return path
    End Function
End Class
