Imports System.IO
Imports System.Xml
Imports System.Reflection
Imports System.Text
Imports System.Net

''' <summary>
''' Holds one device's connection settings, saves and loads them as a "Quadro" XML element, and
''' sends info, upload and save requests to hiddenputconf.cgi on the device.
''' </summary>
Public Class clsDevice
    Private mDeviceName As String = "Unnamed Device"
    Private mGroupId As Integer = 0
    Private mHostAddress As String
    ''' <summary>
    ''' Declared as String but initialised from the integer 80, which VB converts to "80"; when
    ''' addresses are built, mIsSecure decides whether this port or mHostPortSecure is used.
    ''' </summary>
    Private mHostPort As String = 80
    Private mHostPortSecure As String = "443"
    ''' <summary>
    ''' LoadXML and asXML neither read nor write this field, so after loading from XML it keeps its
    ''' value until IsSecure is set.
    ''' </summary>
    Private mIsSecure As Boolean = False
    Private musername As String
    Private mpassword As String
    ''' <summary>
    ''' asXML sets this, and CreateElement and append build their nodes from it, so those helpers
    ''' rely on asXML having run first with the target document.
    ''' </summary>
    Private mDoc As XmlDocument
    ''' <summary>
    ''' getReturnLine and upload3 set this to the first semicolon-separated segment of the device
    ''' reply that contains "Software".
    ''' </summary>
    Public mReturnString As String

    ''' <summary>
    ''' Initialises all values to their defaults
    ''' </summary>
    ''' <remarks>Password is not encrypted</remarks>
    Public Sub New()
    End Sub


    ''' <summary>
    ''' Populates clsdevice properties from passed in Xml Element
    ''' </summary>
    ''' <param name="xmlnode" Type="XmlElement"> A pre-loaded XmlElement</param>
    ''' <remarks>Populates the values found in xmlnode</remarks>
    Public Sub LoadXML(ByVal xmlnode As XmlElement)
        ' Only direct children are examined. Unknown element names are ignored and missing ones
        ' leave the current field values as they were. A repeated element overwrites the earlier
        ' one, so the last one wins.
        For Each Node As XmlNode In xmlnode.ChildNodes
            Select Case Node.Name
                Case "Device"
                    mDeviceName = Node.InnerText
                Case "HostAddress"
                    mHostAddress = Node.InnerText
                Case "HostPort"
                    mHostPort = Node.InnerText
                Case "Username"
                    musername = Node.InnerText
                Case "Password"
                    mpassword = Node.InnerText
                Case "HostPortSecure"
                    mHostPortSecure = Node.InnerText
            End Select
        Next Node
    End Sub


    ''' <summary>
    ''' Returns Xml Element of properties for this Quadro
    ''' </summary>
    ''' <param name="doc">Use this as Document</param>
    ''' <returns>Xml Element for config.xml - Quadro element</returns>
    ''' <remarks>Password is not encrypted
    ''' </remarks>
    Public Function asXML(ByVal doc As XmlDocument) As XmlNode
        ' The document is cached so that CreateElement builds nodes owned by it; nodes created by
        ' another document could not be appended to Quadro.
        mDoc = doc
        Dim Quadro As XmlElement = doc.CreateElement("Quadro")

        ' These element names match the ones LoadXML reads, so a round trip restores these six
        ' values; the password is written as plain text.
        Quadro.AppendChild(CreateElement("Device", mDeviceName))
        Quadro.AppendChild(CreateElement("HostAddress", mHostAddress))
        Quadro.AppendChild(CreateElement("HostPort", mHostPort))
        Quadro.AppendChild(CreateElement("HostPortSecure", mHostPortSecure))
        Quadro.AppendChild(CreateElement("Username", musername))
        Quadro.AppendChild(CreateElement("Password", mpassword))
        Return Quadro
    End Function

    ''' <summary>
    ''' Builds &lt;name&gt;value&lt;/name&gt; with the value as a child text node; mDoc must already
    ''' have been set by asXML.
    ''' </summary>
    Private Function CreateElement(ByVal name As String, ByVal value As String) As XmlElement
        Dim xmlel As XmlElement = mDoc.CreateElement(name)
        xmlel.AppendChild(mDoc.CreateTextNode(value))
        Return xmlel
    End Function

    ''' <summary>
    ''' Works like CreateElement but takes the name and text from an xmlItem and appends the new
    ''' element straight to e.
    ''' </summary>
    Private Sub append(ByVal e As XmlElement, ByVal item As xmlItem)
        Dim xmlel As XmlElement
        With item
            xmlel = mDoc.CreateElement(.Name)
            xmlel.AppendChild(mDoc.CreateTextNode(.Item))
        End With
        With e
            .AppendChild(xmlel)
        End With
    End Sub
    Public Property HostPortSecure() As String
        Get
            Return mHostPortSecure
        End Get
        Set(ByVal value As String)
            mHostPortSecure = value
        End Set

    End Property
    Public Property IsSecure() As Boolean
        Get
            Return mIsSecure
        End Get
        Set(ByVal value As Boolean)
            mIsSecure = value
        End Set

    End Property

    ''' <summary>
    ''' No type is declared, so the property is Object; the setter converts whatever is passed into
    ''' the String field implicitly.
    ''' </summary>
    Public Property DeviceName
        Get
            Return mDeviceName

        End Get
        Set(ByVal value)
            mDeviceName = value
        End Set
    End Property

    Public Property HostAddress() As String
        Get
            Return mHostAddress
        End Get
        Set(ByVal value As String)
            mHostAddress = value
        End Set
    End Property

    Public Property hostport() As String
        Get
            Return mHostPort
        End Get
        Set(ByVal value As String)
            mHostPort = value
        End Set
    End Property

    Public Property username() As String
        Get
            Return musername
        End Get
        Set(ByVal value As String)
            musername = value
        End Set
    End Property

    Public Property password() As String
        Get
            Return mpassword
        End Get
        Set(ByVal value As String)
            mpassword = value
        End Set
    End Property

    ''' <summary>
    ''' Posts the local file to UploadUrl as text, line by line, and returns the response stream,
    ''' which the caller must read and close. ReadLine and WriteLine rewrite line endings to the
    ''' writer's newline, so the body is not a byte-for-byte copy of the file.
    ''' </summary>
    Function SendFile(ByVal LocalFile As String, ByVal UploadUrl As String) As Stream
        Dim credentials As NetworkCredential
        Dim domain As String
        Dim line As String
        Dim loginPassword As String
        Dim fileReader As StreamReader
        Dim response As HttpWebResponse
        Dim loginName As String = "SomeLoginName"
        loginPassword = "SomePassword"
        domain = "DomainNamr-or-Machine"
        Dim request As HttpWebRequest = CType(WebRequest.Create(UploadUrl), HttpWebRequest)
        credentials = New NetworkCredential(loginName, loginPassword, domain)
        request.Method = "POST"
        request.AllowWriteStreamBuffering = True
        Dim writer As StreamWriter
        ' The request stream is opened only after Method is set, because HttpWebRequest rejects
        ' property changes once writing has started.
        Dim requestStream As Stream = request.GetRequestStream()
        writer = New StreamWriter(requestStream)
        fileReader = New StreamReader(LocalFile)
        line = fileReader.ReadLine()
        Do While line IsNot Nothing
            writer.WriteLine(line)
            line = fileReader.ReadLine()
        Loop
        fileReader.Close()
        writer.Close()
        ' The writer has to be closed before GetResponse so that the buffered body is complete
        ' when it is sent.
        response = CType(request.GetResponse(), HttpWebResponse)
        MsgBox(response.ToString)
        Return response.GetResponseStream()
    End Function

    ''' <summary>
    ''' Shared multipart upload: sends one file part under fileFormName with a generated boundary,
    ''' appends the querystring pairs to the URL, and returns the response body as text.
    ''' </summary>
    Public Shared Function UploadFileEx(ByVal uploadfile As String, ByVal url As String, ByVal fileFormName As String, ByVal contenttype As String, ByVal querystring As System.Collections.Specialized.NameValueCollection) As String
        If (fileFormName Is Nothing) OrElse (fileFormName.Length = 0) Then
            fileFormName = "file"
        End If

        If (contenttype Is Nothing) OrElse (contenttype.Length = 0) Then
            contenttype = "application/octet-stream"
        End If

        Dim postdata As String
        ' The query string always starts with "?" and each pair ends with "&"; for example {a:"1",
        ' b:"x y"} gives "?a=1&b=x+y&". With no pairs the URL gets just "?".
        postdata = "?"
        If Not querystring Is Nothing Then
            For Each key As String In querystring.Keys
                postdata += WebUtility.UrlEncode(key) + "=" + WebUtility.UrlEncode(querystring.Get(key)) + "&"
            Next
        End If
        Dim requestUri As New Uri(url + postdata)

        ' The boundary is ten dashes followed by the current tick count in hex, so it changes on
        ' each call and is unlikely to appear inside the file.
        Dim boundary As String = "----------" + DateTime.Now.Ticks.ToString("x")

        Dim request As HttpWebRequest = CType(HttpWebRequest.Create(requestUri), HttpWebRequest)
        request.ContentType = ("multipart/form-data; boundary=" + boundary)
        request.Method = "POST"
        ' The 3000 ms timeout covers both GetRequestStream and GetResponse.
        request.Timeout = 3000

        ' Build up the post message header
        Dim sb As New StringBuilder
        sb.Append("--")
        sb.Append(boundary)
        sb.Append(ControlChars.CrLf)
        sb.Append("Content-Disposition: form-data; name=""")
        sb.Append(fileFormName)
        sb.Append("""; filename=""")
        sb.Append(Path.GetFileName(uploadfile))
        sb.Append("""")
        sb.Append(ControlChars.CrLf)
        sb.Append("Content-Type: ")
        sb.Append(contenttype)
        sb.Append(ControlChars.CrLf)
        sb.Append(ControlChars.CrLf)
        ' The header ends with a blank line (two CRLFs), so the file bytes follow directly as the
        ' part body.
        Dim postHeader As String = sb.ToString()
        Dim postHeaderBytes As Byte() = Encoding.UTF8.GetBytes(postHeader)

        ' Build the trailing boundary string as a byte array
        ' ensuring the boundary appears on a line by itself
        Dim boundaryBytes As Byte() = Encoding.ASCII.GetBytes((ControlChars.CrLf + "--" + boundary + ControlChars.CrLf))

        Dim inputFile As New FileStream(uploadfile, FileMode.Open, FileAccess.Read)
        ' ContentLength must equal exactly the bytes written: header plus file plus trailer. For
        ' example 120 + 5000 + 46 = 5166. If the numbers differ, the request fails when the stream
        ' is closed.
        Dim length As Long = postHeaderBytes.Length + inputFile.Length + boundaryBytes.Length
        request.ContentLength = length

        Dim requestStream As Stream = request.GetRequestStream()

        ' Write out our post header
        requestStream.Write(postHeaderBytes, 0, postHeaderBytes.Length)

        ' Write out the file contents
        Dim chunk As Byte() = New Byte(Math.Min(4096, CInt(inputFile.Length)) - 1) {}
        ' The buffer holds at most 4096 bytes. For an empty file it has zero length, the first
        ' Read returns 0, and only the header and trailer are sent.
        Dim bytesRead As Integer = 0
        bytesRead = inputFile.Read(chunk, 0, chunk.Length)
        ' Read may return fewer bytes than requested, so only bytesRead bytes are forwarded; a
        ' return of 0 marks the end of the file.
        Do While bytesRead <> 0
            requestStream.Write(chunk, 0, bytesRead)
            bytesRead = inputFile.Read(chunk, 0, chunk.Length)
        Loop
        inputFile.Close()

        ' Write out the trailing boundary
        requestStream.Write(boundaryBytes, 0, boundaryBytes.Length)
        ' Closing the request stream completes the body before GetResponse sends it and waits for
        ' the reply.
        requestStream.Close()
        Dim response As WebResponse = request.GetResponse()
        Dim s As Stream = response.GetResponseStream()
        Dim sr As New StreamReader(s)

        Dim reply As String = sr.ReadToEnd()
        sr.Close()
        response.Close()
        Return reply
    End Function

    ''' <summary>
    ''' Posts a multipart form with username, passwd, cgiaction=do_upload and the file as
    ''' upload_file, then returns the response text. The whole body is built in memory before
    ''' anything is sent.
    ''' </summary>
    Public Function postUploadForm(ByVal path As String, ByVal strApiKey As String, ByVal uploadFilePath As String) As String

        Dim content As Byte()
        Dim fileContent As Byte()
        Dim tempContent As Byte()
        Dim newLineContent As Byte()
        Dim byteCount As Integer

        Dim utf8 As New UTF8Encoding

        Dim fileReader As BinaryReader
        Dim request As HttpWebRequest
        Dim response As HttpWebResponse

        Dim requestStream As Stream

        Dim chunkSizeBytes As Integer

        Dim numBytesToSend As Integer

        Dim reader As StreamReader
        Dim streamResponse As Stream
        Dim readResponse As String

        Dim sb As New StringBuilder

        request = HttpWebRequest.Create(path)
        ' Clearing Expect stops the 100-continue handshake, so the body is sent without waiting
        ' for the server's interim reply.
        request.Expect = String.Empty
        request.ContentType = "multipart/form-data; boundary=---------------------------19536BCB0FC9"
        request.UserAgent = "QCC Agent"
        request.KeepAlive = True
        request.Method = "POST"
        request.Headers.Add("Cache-Control", "no-cache")

        ' Each part boundary is the header boundary with two extra leading dashes, as multipart
        ' requires; the closing boundary also adds two trailing dashes.
        sb.Append("-----------------------------19536BCB0FC9" + ControlChars.CrLf)
        sb.Append("Content-Disposition: form-data; name=""username""" + ControlChars.CrLf)
        sb.Append(ControlChars.CrLf)
        sb.Append(musername + ControlChars.CrLf)

        sb.Append("-----------------------------19536BCB0FC9" + ControlChars.CrLf)
        sb.Append("Content-Disposition: form-data; name=""passwd""" + ControlChars.CrLf)
        sb.Append(ControlChars.CrLf)
        sb.Append(mpassword + ControlChars.CrLf)

        sb.Append("-----------------------------19536BCB0FC9" + ControlChars.CrLf)
        sb.Append("Content-Disposition: form-data; name=""cgiaction""" + ControlChars.CrLf)
        sb.Append(ControlChars.CrLf)

        sb.Append("do_upload" + ControlChars.CrLf)

        sb.Append("-----------------------------19536BCB0FC9" + ControlChars.CrLf)
        ' The filename sent is the full local path as passed in, not just the file name.
        sb.Append("Content-Disposition: form-data; name=""upload_file""; filename=""" + uploadFilePath + """" + ControlChars.CrLf)
        sb.Append("Content-Type: application/octet-stream" + ControlChars.CrLf)
        sb.Append(ControlChars.CrLf)

        fileReader = New BinaryReader(File.OpenRead(uploadFilePath))

        ' Reads the whole file into memory; CInt limits the length to what fits in an Integer.
        fileContent = fileReader.ReadBytes(CInt(fileReader.BaseStream.Length))

        fileReader.Close()

        tempContent = utf8.GetBytes(sb.ToString)

        newLineContent = utf8.GetBytes(ControlChars.CrLf + "-----------------------------19536BCB0FC9--" + ControlChars.CrLf)

        ' content is sized to hold the prefix, the file and the closing boundary back to back; the
        ' three BlockCopy calls fill it at offsets 0, prefix length, and prefix plus file length.
        ReDim content(tempContent.Length + fileContent.Length + newLineContent.Length - 1)

        Buffer.BlockCopy(tempContent, 0, content, 0, tempContent.Length)
        Buffer.BlockCopy(fileContent, 0, content, tempContent.Length, fileContent.Length)
        Buffer.BlockCopy(newLineContent, 0, content, tempContent.Length + fileContent.Length, newLineContent.Length)

        request.ContentLength = content.Length
        requestStream = request.GetRequestStream()

        'byte count for each 1/100 suze of item
        chunkSizeBytes = CInt(Math.Max(content.Length / 100, 51200))

        MsgBox(requestStream.ToString)
        ' Sends chunks of max(length/100, 51200) bytes. A 10,485,760-byte body gives 104,858-byte
        ' chunks, and a 1,048,576-byte body gives 51,200-byte chunks. numBytesToSend trims the
        ' final chunk, and once byteCount passes the length the loop ends.
        While byteCount < content.Length
            numBytesToSend = Math.Min(chunkSizeBytes, content.Length - byteCount)
            requestStream.Write(content, byteCount, numBytesToSend)
            byteCount = byteCount + chunkSizeBytes
        End While

        requestStream.Close()

        ' GetResponse returns a WebResponse, which is cast implicitly to HttpWebResponse here.
        response = request.GetResponse()
        streamResponse = response.GetResponseStream()
        reader = New StreamReader(streamResponse)
        readResponse = reader.ReadToEnd()

        streamResponse.Close()

        reader.Close()

        Return readResponse

    End Function

    ''' <summary>
    ''' Builds the same form as postUploadForm but with no file part and with cgiaction=do_getinfo,
    ''' then returns the reply body.
    ''' </summary>
    Public Function postGetInfoForm(ByVal path As String, ByVal strApiKey As String, ByVal uploadFilePath As String) As String

        Dim content As Byte()
        Dim tempContent As Byte()

        Dim utf8 As New UTF8Encoding

        Dim request As HttpWebRequest
        Dim response As HttpWebResponse

        Dim requestStream As Stream

        Dim reader As StreamReader
        Dim streamResponse As Stream
        Dim readResponse As String

        Dim sb As New StringBuilder

        request = HttpWebRequest.Create(path)
        request.AllowAutoRedirect = True
        request.ContentType = "multipart/form-data; boundary=---------------------------19536BCB0FC9"
        request.UserAgent = "QCC Agent"
        request.KeepAlive = True
        request.Method = "POST"

        sb.Append("-----------------------------19536BCB0FC9" + ControlChars.CrLf)
        sb.Append("Content-Disposition: form-data; name=""username""" + ControlChars.CrLf)
        sb.Append(ControlChars.CrLf)
        sb.Append(musername + ControlChars.CrLf)

        sb.Append("-----------------------------19536BCB0FC9" + ControlChars.CrLf)
        sb.Append("Content-Disposition: form-data; name=""passwd""" + ControlChars.CrLf)
        sb.Append(ControlChars.CrLf)
        sb.Append(mpassword + ControlChars.CrLf)

        sb.Append("-----------------------------19536BCB0FC9" + ControlChars.CrLf)
        sb.Append("Content-Disposition: form-data; name=""cgiaction""" + ControlChars.CrLf)
        sb.Append(ControlChars.CrLf)

        sb.Append("do_getinfo" + ControlChars.CrLf)

        tempContent = utf8.GetBytes(sb.ToString)

        ReDim content(tempContent.Length - 1)

        Buffer.BlockCopy(tempContent, 0, content, 0, tempContent.Length)

        request.ContentLength = content.Length
        requestStream = request.GetRequestStream()
        requestStream.Write(content, 0, content.Length)
        requestStream.Close()

        response = request.GetResponse()
        streamResponse = response.GetResponseStream()
        reader = New StreamReader(streamResponse)
        readResponse = reader.ReadToEnd()

        streamResponse.Close()

        reader.Close()

        Return readResponse

    End Function

    ''' <summary>
    ''' Sends a bodiless POST to the do_upload URL, passing the credentials both in the query string
    ''' and as a NetworkCredential. It returns the first ";" segment of the first reply line that
    ''' contains "Software", or "False".
    ''' </summary>
    Private Function upload3()

        Dim headerLine As String = asHTML_upload()
        Dim settingstring As New StringBuilder
        Dim getReq As System.Net.HttpWebRequest = _
           DirectCast(HttpWebRequest.Create(headerLine), _
           HttpWebRequest)

        'Get the response and response stream…

        getReq.UnsafeAuthenticatedConnectionSharing = True
        getReq.KeepAlive = False

        With getReq
            ' Replaces the certificate policy for the whole process, so it affects every later
            ' HTTPS request, not just this one.
            ServicePointManager.CertificatePolicy = New MyCertificateValidation()
            .Credentials = New System.Net.NetworkCredential(musername, mpassword)
            .AllowAutoRedirect = True
            .MaximumAutomaticRedirections = 10
            .Method = "POST"
            .UserAgent = "QCC Agent"
            ' Sixty seconds expressed in milliseconds (60000.0) and narrowed to Integer
            ' implicitly.
            .Timeout = New TimeSpan(0, 0, 60).TotalMilliseconds
        End With


        Dim getResp As System.Net.HttpWebResponse = _
           DirectCast(getReq.GetResponse(), HttpWebResponse)
        Dim sr As System.IO.StreamReader = _
           New System.IO.StreamReader(getResp.GetResponseStream())

        Dim content As String = sr.ReadLine
        sr.Close()
        getResp.Close()
        ' ReadLine returns Nothing for an empty reply, so that case is caught here before Split is
        ' called.
        If content Is Nothing Then Return "False"

        ' For a reply such as "Model=X;Software=abc;Hw=3" this returns "Software=abc".
        For Each item As String In content.Split(";")
            If item.Contains("Software") Then
                Me.mReturnString = item
                Return item
            End If
        Next

        Return "False"

    End Function
    ''' <summary>
    ''' Posts the file through postUploadForm to the bare cgi address and shows either the reply or
    ''' the exception message in a message box; no value is returned.
    ''' </summary>
    Public Function uploadFile(ByVal filepath As String)

        Try
            Dim headerLine As String = asHTML_upload2()
            MsgBox(postUploadForm(headerLine, "", filepath))
        Catch e As Exception
            MsgBox(e.Message)
        End Try

    End Function


    Public Function asHTML_connectInfo() As String
        Dim port As String = "80"
        If Me.mIsSecure = True Then
            port = mHostPortSecure
        Else
            port = mHostPort
        End If
        Dim address As String = Me.mHostAddress & ":" & port & _
        "/hiddenputconf.cgi?username=" & WebUtility.UrlEncode(musername) & "&passwd=" & WebUtility.UrlEncode(mpassword) & "&cgiaction=do_getinfo"
        If address.Contains("http://") = False Then
            If mIsSecure = True Then
                address = "https://" & address
            Else
                address = "http://" & address
            End If
        End If
        Return address
    End Function

    ''' <summary>
    ''' Reading this property makes a network request every time; it is True only when getReturnLine
    ''' finds a "Software" segment.
    ''' </summary>
    Public ReadOnly Property checkAvalible() As Boolean
        Get
            If Me.getReturnLine = "False" Then
                Return False
            End If
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Builds the same URL as asHTML_connectInfo but with cgiaction=do_upload; upload3 uses it.
    ''' </summary>
    Private Function asHTML_upload() As String
        Dim port As String = "80"
        If Me.mIsSecure = True Then
            port = mHostPortSecure
        Else
            port = mHostPort
        End If
        Dim address As String = Me.mHostAddress & ":" & port & _
        "/hiddenputconf.cgi?username=" & WebUtility.UrlEncode(musername) & "&passwd=" & WebUtility.UrlEncode(mpassword) & "&cgiaction=do_upload"
        If address.Contains("http://") = False Then
            If mIsSecure = True Then
                address = "https://" & address
            Else
                address = "http://" & address
            End If
        End If
        Return address
    End Function


    ''' <summary>
    ''' Returns the base cgi address with no query string; postUploadForm sends the credentials in
    ''' the body, and getWebRequest appends its own query.
    ''' </summary>
    Private Function asHTML_upload2() As String
        Dim port As String = "80"
        If Me.mIsSecure = True Then
            port = mHostPortSecure
        Else
            port = mHostPort
        End If
        Dim address As String = Me.mHostAddress & ":" & port & _
        "/hiddenputconf.cgi"
        If address.Contains("http://") = False Then
            If mIsSecure = True Then
                address = "https://" & address
            Else
                address = "http://" & address
            End If
        End If
        Return address
    End Function


    ''' <summary>
    ''' Fetches the do_getinfo URL and returns the first ";" segment of the first reply line that
    ''' contains "Software", also storing it in mReturnString. Any exception yields "False".
    ''' </summary>
    Private Function getReturnLine() As String


        Dim sr As System.IO.StreamReader
        Dim getReq As System.Net.HttpWebRequest
        Dim getResp As System.Net.HttpWebResponse
        Dim content As String
        Dim line As String

        Try
            Dim headerLine As String = asHTML_connectInfo()
            getReq = _
               DirectCast(HttpWebRequest.Create(headerLine), HttpWebRequest)
            getReq.UnsafeAuthenticatedConnectionSharing = True
            getReq.KeepAlive = False

            With getReq
                'get around auth
                ServicePointManager.CertificatePolicy = New MyCertificateValidation()
                .Credentials = New System.Net.NetworkCredential(musername, mpassword)
                .AllowAutoRedirect = True
                .MaximumAutomaticRedirections = 10
                .UserAgent = "Mozilla/3.0 (compatible; My Browser/1.0)"
                .Timeout = New TimeSpan(0, 0, 60).TotalMilliseconds
            End With

            getResp = DirectCast(getReq.GetResponse(), HttpWebResponse)
            sr = New System.IO.StreamReader(getResp.GetResponseStream())
            content = sr.ReadLine
            sr.Close()
            getResp.Close()

            ' If ReadLine returned Nothing, Split throws here and the Catch block returns "False".
            For Each line In content.Split(";")
                If line.Contains("Software") Then
                    mReturnString = line
                    Return line
                End If
            Next
            Return "False"


        Catch ex As Exception
            Return "False"
        End Try

    End Function

    ''' <summary>
    ''' Uses reflection on System.Net's internal settings object to set useUnsafeHeaderParsing,
    ''' which lets HttpWebRequest accept responses with non-conforming headers across the whole app
    ''' domain. It depends on internal framework member names and throws if they are missing.
    ''' </summary>
    Private Sub SetAllowUnsafeHeaderParsing20()
        'Get the assembly that contains the internal class
        Dim aSettingsSection As New System.Net.Configuration.SettingsSection()
        Dim aNetAssembly As [Assembly] = [Assembly].GetAssembly(aSettingsSection.GetType())
        Dim anInstance As Object
        'Use the assembly in order to get the internal type for 
        'the internal class
        Dim aSettingsType As Type = _
          aNetAssembly.GetType( _
          "System.Net.Configuration.SettingsSectionInternal")
        'Use the internal static property to get an instance 
        'of the internal settings class. If the static instance 
        'isn't created already the internal class is created
        anInstance = _
          aSettingsType.InvokeMember("Section", _
          BindingFlags.Static Or BindingFlags.NonPublic _
          Or BindingFlags.GetProperty, Nothing, Nothing, _
          Nothing)
        'Locate the private bool field that tells 
        'the framework is unsafe header parsing should be 
        'allowed or not
        Dim aUseUnsafeHeaderParsing As FieldInfo = _
          aSettingsType.GetField( _
          "useUnsafeHeaderParsing", _
          BindingFlags.Instance Or BindingFlags.NonPublic)
        ' Because anInstance comes from the static Section property, this changes the shared
        ' settings object that the framework itself uses.
        aUseUnsafeHeaderParsing.SetValue(anInstance, True)
    End Sub
    ''' <summary>
    ''' Tag holds this device so that code handling the tree node can get back to it; the node shows
    ''' the device name with image index 1.
    ''' </summary>
    Public Function TreeItem() As TreeNode
        Dim node As New TreeNode
        node.Tag = Me
        node.ImageIndex = 1
        node.Text = mDeviceName
        Return node
    End Function

    ''' <summary>
    ''' Sends a do_save request with the credentials in the query string and shows the first reply
    ''' line in a message box.
    ''' </summary>
    Public Function getWebRequest()
        Dim headerLine As String = asHTML_upload2() & "?username=" & WebUtility.UrlEncode(musername) & "&passwd=" & WebUtility.UrlEncode(mpassword) & "&cgiaction=do_save"
        Dim sr As System.IO.StreamReader
        Dim getReq = CType(WebRequest.Create(headerLine), HttpWebRequest)
        Dim getResp = CType(getReq.GetResponse(), HttpWebResponse)
        sr = New System.IO.StreamReader(getResp.GetResponseStream())
        Dim content As String = sr.ReadLine
        MsgBox(content)
    End Function
End Class

''' <summary>
''' A certificate policy that accepts a server certificate only when the reported problem code is 0.
''' </summary>
Public Class MyCertificateValidation
    Implements System.Net.ICertificatePolicy
    Public Function CheckValidationResult(ByVal srvPoint As System.Net.ServicePoint, ByVal certificate As System.Security.Cryptography.X509Certificates.X509Certificate, ByVal request As System.Net.WebRequest, ByVal certificateProblem As Integer) As Boolean _
            Implements System.Net.ICertificatePolicy.CheckValidationResult

        Return certificateProblem = 0
    End Function

End Class
