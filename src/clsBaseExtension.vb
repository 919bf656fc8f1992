' Reads and writes one settings group of the subclass by reflection. newReadIn picks a script's
' lines for one group and passes each to readUserSettings, which finds the public property named
' before '=' and sets it to the text after it. Base_output_ToString goes the other way, writing
' each QuadroSetting property as prefix.name=value. Boolean settings sit in Boolean fields behind
' text properties and go through setObject.
Imports System.Reflection
Imports System.Text

<Serializable()> Public Class clsBaseExtension
    Private mLoadSettings As clsLoadSettings
    Private mKey As clsKeyCode
    Private mProEdition As Boolean = True

    ''' <summary>
    ''' Every subclass constructor runs this, so building any group fails when these application
    ''' members can't be read, and the failure is rethrown with the message prefixed.
    ''' </summary>
    Sub New()
        Try
            Me.mLoadSettings = My.Application.LoadSettings
            Me.mKey = My.Application.Key
        Catch ex As Exception
            Throw New Exception("Failed to find CD-KEY" & vbNewLine & ex.Message)
        End Try
    End Sub


    Public Sub newReadIn(ByVal quadroScript As String, ByVal findProperty As String)
        For Each x In quadroScript.Split(ControlChars.Cr)
            Dim extension As String = Trim(x.Split("."c)(0))
            ' Right keeps the last nine characters, so text before "extension" doesn't stop the
            ' match, such as the line feed left by splitting CrLf text on Cr alone.
            extension = Strings.Right(extension, Len("extension"))
            If LCase(extension) = "extension" Then
                Dim extNumber As Integer = CInt(x.Split("."c)(1))

                Dim propertyName As String = mySplit(x, 2, ".")
                ' The lowercased third part is the group, e.g. "dnd" in
                ' "extension.105.dnd.dnd_duration=45 min", so findProperty must be given in
                ' lowercase to match.
                Select Case LCase(propertyName)
                    Case findProperty
                        readUserSettings(x)
                End Select
            End If
        Next
    End Sub

    Public Function Base_output_ToString(ByVal prefix As String) As String
        Dim sb As New StringBuilder
        Dim t As Type = Me.GetType
        ' An exception ends the loop, and the lines built so far are returned.
        Try
            For Each pp In t.GetProperties
                Dim attributes() As Object = pp.GetCustomAttributes(GetType(QuadroSetting), True)
                If attributes.Length > 0 Then
                    Dim str As String = CStr(pp.GetValue(Me, Nothing))
                    ' False becomes an empty value, which setObject reads back as False; Replace
                    ' acts on any string, so "True" inside a text value changes too.
                    If Not str = Nothing Then
                        str = str.Replace("True", "ON")
                        str = str.Replace("False", "")
                    End If

                    If str <> "default" Then
                        If Me.mProEdition = True Then
                            sb.AppendLine(prefix & String.Format(".{0}={1}", pp.Name, str))
                        Else
                            sb.AppendLine(prefix & String.Format(".{0}={1}", pp.Name, "Demo Only"))
                        End If
                    End If
                End If
            Next
        Catch ex As Exception

        End Try

        Return sb.ToString

    End Function


    ''' <summary>
    ''' A value other than an empty one, or ON, TRUE or FALSE in any case, leaves the field as it
    ''' was.
    ''' </summary>
    Public Sub setObject(ByRef obj As Boolean, ByVal value As String)
        If value = "" Then obj = False
        If UCase(value) = "ON" Then obj = True
        If UCase(value) = "TRUE" Then
            obj = True
        ElseIf UCase(value) = "FALSE" Then
            obj = False
        End If

    End Sub

    Public Sub readUserSettings(ByVal part As String)

        ' For the line above, the fourth dot part is "dnd_duration=45 min", and the text before
        ' '=' names the property, which is matched ignoring case.
        Dim propertyName As String = LCase(Me.readSplit(part, 3, 0, "."))
        Dim t As Type = Me.GetType
        Try
            Dim p As PropertyInfo = t.GetProperty(propertyName, BindingFlags.Public Or BindingFlags.IgnoreCase Or BindingFlags.Instance)
            If Not p Is Nothing Then
                p.SetValue(Me, Me.getvalue(part), Nothing)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Public Sub ApplyChange(ByVal name As String, ByVal value As Object)
        Dim t As Type = Me.GetType
        Try
            Dim p As PropertyInfo = t.GetProperty(name, BindingFlags.Public Or BindingFlags.IgnoreCase Or BindingFlags.Instance)
            If Not p Is Nothing Then
                p.SetValue(Me, CStr(value), Nothing)

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Function readSplit(ByVal s As String, ByVal index As Integer, ByVal isolateindex As Integer, Optional ByVal schar As String = ".") As Object
        Try
            Dim ret As String = s.Split(CChar(schar))(index)
            Return ret.Split("="c)(isolateindex)
        Catch ex As Exception
            Return ""
        End Try
    End Function
    Function mySplit(ByVal s As String, ByVal index As Integer, Optional ByVal schar As String = ".") As String
        Try
            Dim ret As String = s.Split(CChar(schar))(index)
            Return ret
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Private Function getvalue(ByVal part As String) As String
        ' Keeps only the text between the first and second '=', so "a=b=c" yields "b".
        Return CStr(readSplit(part, 1, 0, "="))
    End Function
End Class
