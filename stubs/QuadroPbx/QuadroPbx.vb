' Stand-in for the Quadro IP-PBX, a device that is not rebuilt here: a small HTTP server on
' 127.0.0.1 that answers hiddenputconf.cgi as clsDevice calls it. do_getinfo answers one
' ';'-separated line holding its software version when the user name and password match its own;
' do_upload stores the uploaded file's contents, under the file's own name, in its uploads folder.
' Start: mono QuadroPbx.exe [port] [uploads folder] [user name] [password]
' (defaults: 8080, ./uploads, admin, PASSWORD).
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading

Public Module Program
    Public Sub Main(ByVal args As String())
        Dim setting = Function(i As Integer, fallback As String) If(args.Length > i, args(i), fallback)
        Dim pbx As New PbxStandIn(CInt(setting(0, "8080")), setting(1, "uploads"), setting(2, "admin"), setting(3, "PASSWORD"))
        pbx.Start()
        Console.WriteLine("Quadro stand-in on http://127.0.0.1:{0}/hiddenputconf.cgi, uploads in {1}", pbx.Port, pbx.UploadFolder)
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module

Public Class PbxStandIn
    Public Const SoftwareLine As String = "Software Version 4.1.52"
    Public ReadOnly Port As Integer
    Public ReadOnly UploadFolder As String
    Private ReadOnly mUser As String
    Private ReadOnly mPassword As String
    Private ReadOnly mListener As New HttpListener

    Public Sub New(ByVal port As Integer, ByVal uploadFolder As String, ByVal user As String, ByVal password As String)
        Me.Port = port
        Me.UploadFolder = Path.GetFullPath(uploadFolder)
        mUser = user
        mPassword = password
        mListener.Prefixes.Add("http://127.0.0.1:" & port & "/")
    End Sub

    Public Sub Start()
        Directory.CreateDirectory(UploadFolder)
        mListener.Start()
        Dim loopThread As New Thread(Sub()
                                         While mListener.IsListening
                                             Try
                                                 Answer(mListener.GetContext())
                                             Catch ex As Exception When Not mListener.IsListening
                                             End Try
                                         End While
                                     End Sub)
        loopThread.IsBackground = True
        loopThread.Start()
    End Sub

    Public Sub [Stop]()
        mListener.Close()
    End Sub

    Private Sub Answer(ByVal context As HttpListenerContext)
        Dim fields As New Dictionary(Of String, String)
        Dim fileName As String = Nothing
        For Each key As String In context.Request.QueryString.AllKeys
            If key IsNot Nothing Then fields(key) = context.Request.QueryString(key)
        Next
        If context.Request.HasEntityBody Then
            Dim body As String
            Using reader As New StreamReader(context.Request.InputStream, Encoding.GetEncoding(28591))
                body = reader.ReadToEnd()
            End Using
            ReadForm(context.Request.ContentType, body, fields, fileName)
        End If

        Dim reply As String
        context.Response.StatusCode = 200
        If Not context.Request.Url.AbsolutePath.EndsWith("/hiddenputconf.cgi") Then
            context.Response.StatusCode = 404
            reply = "Not found"
        ElseIf Value(fields, "username") <> mUser OrElse Value(fields, "passwd") <> mPassword Then
            context.Response.StatusCode = 403
            reply = "Access denied"
        ElseIf Value(fields, "cgiaction") = "do_getinfo" Then
            reply = "Quadro stand-in;" & SoftwareLine & ";Serial 000000"
        ElseIf Value(fields, "cgiaction") = "do_upload" AndAlso fileName IsNot Nothing Then
            File.WriteAllText(Path.Combine(UploadFolder, fileName), fields("upload_file"), Encoding.GetEncoding(28591))
            reply = "Upload OK: " & fileName
        Else
            context.Response.StatusCode = 400
            reply = "Unknown action"
        End If
        Dim bytes As Byte() = Encoding.ASCII.GetBytes(reply & vbCrLf)
        context.Response.ContentLength64 = bytes.Length
        context.Response.OutputStream.Write(bytes, 0, bytes.Length)
        context.Response.Close()
    End Sub

    Private Shared Function Value(ByVal fields As Dictionary(Of String, String), ByVal name As String) As String
        Dim found As String = Nothing
        fields.TryGetValue(name, found)
        Return found
    End Function

    ''' <summary>
    ''' Reads a multipart/form-data body: each part's value ends with the CR LF before the next
    ''' boundary.
    ''' </summary>
    Private Shared Sub ReadForm(ByVal contentType As String, ByVal body As String, ByVal fields As Dictionary(Of String, String), ByRef fileName As String)
        Dim at As Integer = If(contentType, "").IndexOf("boundary=")
        If at < 0 Then Return
        Dim boundary As String = "--" & contentType.Substring(at + 9).Trim(""""c)
        For Each part As String In body.Split({boundary}, StringSplitOptions.None)
            Dim headerEnd As Integer = part.IndexOf(vbCrLf & vbCrLf)
            Dim nameAt As Integer = part.IndexOf("name=""")
            If headerEnd < 0 OrElse nameAt < 0 OrElse nameAt > headerEnd Then Continue For
            Dim header As String = part.Substring(0, headerEnd)
            Dim name As String = header.Substring(nameAt + 6).Split(""""c)(0)
            Dim content As String = part.Substring(headerEnd + 4)
            Dim fileAt As Integer = header.IndexOf("filename=""")
            If fileAt >= 0 Then
                fileName = header.Substring(fileAt + 10).Split(""""c)(0).Split("\"c, "/"c).Last()
            End If
            If content.EndsWith(vbCrLf) Then content = content.Substring(0, content.Length - 2)
            fields(name) = content
        Next
    End Sub
End Class
