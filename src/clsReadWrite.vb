' Loads a script file into a collection holding one clsMasterSettings per distinct extension
' number, records the script's version line, and writes text back to files.
' GetFileContentsQuadroFile reads the file, turns CrLf into Lf and hands the text to
' ReadInQuadroScript. That method finds the version, collects the extension numbers and builds
' each extension from the full text. Errors during loading are reported through ErrInfo rather
' than thrown.
Imports System.Text
Imports System.IO
Public Class clsReadWrite
    Private mVersionNumber As String = ""
    Private mExtensionNumber As String = ""
    Private mExtensionCollection As clsCustomCollection
    Private QuadroLF As Char = ControlChars.Lf


    Public ReadOnly Property Version As String
        Get
            Return mVersionNumber
        End Get

    End Property

    Public ReadOnly Property ExtensionCollection As clsCustomCollection
        Get
            Return mExtensionCollection
        End Get
    End Property
    ''' <summary>
    ''' ErrInfo is ByRef, so the caller sees the message, and failures raised while parsing in
    ''' ReadInQuadroScript end up here too.
    ''' </summary>
    Public Sub GetFileContentsQuadroFile(ByVal FullPath As String, Optional ByVal append As Boolean = False, Optional ByRef ErrInfo As String = "")

        Try
            Dim objReader As New StreamReader(FullPath, Encoding.Default, True)
            Dim sb As String = objReader.ReadToEnd()
            objReader.Close()
            'replace all new lines
            sb = sb.Replace(vbCrLf, vbLf)
            ReadInQuadroScript(sb, append)
        Catch Ex As Exception
            ErrInfo = Ex.Message

        End Try

    End Sub
    Private Sub ReadInQuadroScript(ByVal s As String, Optional ByVal append As Boolean = False)

        ReadVersionNumber(s)
        ' With append, the new extensions are added to a collection made by an earlier load
        ' without append.
        If append = False Then
            mExtensionCollection = New clsCustomCollection
        End If
        For Each x As Integer In readinExtensions(s)
            Dim MasterSettings As New clsMasterSettings(s, x)
            MasterSettings.extensionNumber = x
            mExtensionCollection.add(MasterSettings)
        Next
    End Sub
    Private Sub ReadVersionNumber(ByVal s As String)

        ' Uses the first line starting with "version" in any case and keeps the text between the
        ' first and second '=', minus any Cr. A version line without '=' throws, and if no version
        ' line exists the earlier version stays.
        For Each itr In s.Split(ControlChars.Lf)
            If Strings.Left(Strings.LCase(itr), 7) = "version" Then

                mVersionNumber = itr.Split("="c)(1)
                Dim buildstr As String = ""
                For Each ch In mVersionNumber

                    If ch <> ControlChars.Cr Then
                        buildstr &= ch
                    End If

                Next
                mVersionNumber = buildstr
                Exit For
            End If
        Next
    End Sub
    Private Function readinExtensions(ByVal s As String) As Collection
        Dim extensionCol As New Collection
        For Each itr In s.Split(ControlChars.Lf)
            ' Lines whose second dot part is not a number are skipped by the empty Catch.
            Try
                Dim extension As String = Trim(itr.Split("."c)(0))
                extension = Strings.Right(extension, Len("extension"))
                If LCase(extension) = "extension" Then
                    Dim extNumber As Integer = CInt(itr.Split("."c)(1))
                    Dim allow As Boolean = True
                    ' The linear search keeps numbers distinct in order of first appearance, so
                    ' lines for 105, 106 and 105 give 105 and 106.
                    For Each s2 In extensionCol
                        If CInt(s2) = extNumber Then
                            allow = False
                        End If
                    Next
                    If allow = True Then
                        extensionCol.Add(extNumber)
                    End If
                End If
            Catch ex As Exception

            End Try
        Next
        Return extensionCol
    End Function
    Public Function SaveTextToFile(ByVal strData As String, ByVal FullPath As String,
                                   Optional ByVal ErrInfo As String = "") As Boolean
        Dim bAns As Boolean = False
        Dim objWriter As StreamWriter
        Try
            ' Passing False overwrites any existing file rather than appending to it.
            objWriter = New StreamWriter(FullPath, False, Encoding.Default)
            objWriter.Write(strData)
            objWriter.Close()
            bAns = True
        Catch Ex As Exception
            ErrInfo = Ex.Message
        End Try
        Return bAns
    End Function
End Class
