' Loads and saves application settings as an XML file in a fixed folder under the common
' application data directory. The constructor reads the file through clsReadXmlSettings, which
' turns element names and texts into a customObjectsCollection of xmlItem pairs, and then takes
' the CD key from that collection. SaveME works in the other direction: SettingsAsCollection
' builds the pairs, and clsWriteXmlSettings creates the folder and writes them out. Lookups by
' name ignore case, so the key written as CDKEY is read back under CDkey.
Imports System.Xml
Imports System.IO
Imports System.Xml.XPath

<Serializable> Public Class clsLoadSettings

    Private mCDKey As String = ""
    ''' <summary>
    ''' Set to True only when the constructor has read the file; any load or parse error leaves it
    ''' False instead of throwing.
    ''' </summary>
    Public XMLLoadedSucs As Boolean = False
    Public AppVersion As String = "1.65"
 
    Public Sub New()
        Try
            Dim setupXML As New clsReadXmlSettings(SetupPath)
            If setupXML.SettingsCollection() IsNot Nothing Then
                With setupXML.SettingsCollection
                    ' GetItemValue returns Nothing when the file has no such entry, which leaves
                    ' mCDKey as Nothing rather than an empty string.
                    mCDKey = .GetItemValue("CDkey")
                End With
                XMLLoadedSucs = True
            End If
        Catch ex As Exception
            XMLLoadedSucs = False
        End Try
    End Sub
    ''' <summary>
    ''' SaveAsXml rethrows its errors; they are caught here and turned into a False result.
    ''' </summary>
    Public Function SaveME() As Boolean
        Try
            Dim asXML As New clsWriteXmlSettings(Me)
            With asXML
                .SaveAsXml()
            End With
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Property CDKey As String
        Get
            Return mCDKey
        End Get
        Set(ByVal value As String)
            mCDKey = value
        End Set
    End Property
    ''' <summary>
    ''' Every setting written to the file must appear here, because the writer serialises exactly
    ''' the pairs in this collection.
    ''' </summary>
    Public Function SettingsAsCollection() As customObjectsCollection
        Dim col As New customObjectsCollection
        With col
            .add("CDKEY", mCDKey)
        End With
        Return col
    End Function

    Public Class clsReadXmlSettings
        Private mDoc As XmlDocument = New XmlDocument
        Private mCol As customObjectsCollection

        Public Sub New(ByVal settingspath As String)
            Try
                ' With no resolver, external resources referenced by the file are not fetched
                ' while it loads.
                mDoc.XmlResolver = Nothing
                mDoc.Load(settingspath)
            Catch ex As Exception
                ' Only the message survives; the exception type and stack trace are lost, and
                ' clsLoadSettings catches this to mark the load as failed.
                Throw New Exception(ex.Message)
            End Try
        End Sub
        Public Function SettingsCollection() As customObjectsCollection
            ' The collection is built once and cached, so later calls return the same object
            ' without reading the document again.
            If mCol Is Nothing Then
                mCol = New customObjectsCollection
            Else
                Return mCol
            End If
            ' Walks the children of the document's first node, then their children, using each
            ' inner element's name and text as a name/value pair.
            For Each element As XmlNode In mDoc.FirstChild
                mCol = New customObjectsCollection
                For Each node As XmlNode In element
                    Dim test As String = node.InnerXml
                    Dim newitem As New xmlItem
                    mCol.add(node.Name, node.InnerText)
                Next
            Next
            Return mCol
        End Function
    End Class
    Public Class clsWriteXmlSettings
        Private mSettings As clsLoadSettings
        Private mDoc As XmlDocument = New XmlDocument
        Public Sub New(ByVal settings As clsLoadSettings)
            mSettings = settings
        End Sub
        Public Function SaveAsXml() As Boolean
            Try
                mDoc = New XmlDocument
                Dim ele As XmlElement
                Dim rootelement As XmlElement
                rootelement = mDoc.CreateElement("QuadroManagerSettings")

                ele = mDoc.CreateElement("Settings")
                ' Each pair becomes a child of a single Settings element, so the file has the form
                ' QuadroManagerSettings, then Settings, then one element per setting.
                For Each i As xmlItem In mSettings.SettingsAsCollection
                    append(ele, i)
                    rootelement.AppendChild(ele)
                Next

                mDoc.AppendChild(rootelement)

                ' The folder is created before saving, because saving to a path whose folder does
                ' not exist would fail.
                Me.CheckFolderExists(mSettings.SetupFolder, True)

                mDoc.Save(mSettings.SetupPath)
                Return True
            Catch ex As Exception
                Throw New Exception(ex.Message)
            End Try
        End Function
        ''' <summary>
        ''' Returns True if the folder already existed; if it had to create the folder, or was told
        ''' not to, it returns False.
        ''' </summary>
        Public Function CheckFolderExists(ByVal sFolderName As String, ByVal createfolderifnotexist As Boolean) As Boolean
            Dim fso
            fso = CreateObject("Scripting.FileSystemObject")
            If fso.FolderExists(sFolderName) = True Then
                CheckFolderExists = True
            Else
                If createfolderifnotexist Then
                    System.IO.Directory.CreateDirectory(sFolderName)
                End If
                CheckFolderExists = False
            End If
            fso = Nothing
        End Function
        ''' <summary>
        ''' The item's name becomes the element name, so a name that is not a valid XML name makes
        ''' CreateElement throw.
        ''' </summary>
        Private Sub append(ByVal e As XmlElement, ByVal item As xmlItem)
            Dim ea As XmlElement
            With item
                ea = mDoc.CreateElement(.Name)
                ea.AppendChild(mDoc.CreateTextNode(.Item))
            End With
            With e
                .AppendChild(ea)
            End With
        End Sub
    End Class

    ''' <summary>
    ''' Uses late binding on the Scripting file system COM object for the existence check, but
    ''' creates the folder through System.IO.
    ''' </summary>
    Public Function CheckFolderExists(ByVal sFolderName As String, ByVal createfolderifnotexist As Boolean) As Boolean
        Dim fso
        fso = CreateObject("Scripting.FileSystemObject")
        If fso.FolderExists(sFolderName) = True Then
            CheckFolderExists = True
        Else
            If createfolderifnotexist Then
                System.IO.Directory.CreateDirectory(sFolderName)
            End If
            CheckFolderExists = False
        End If
        fso = Nothing
    End Function

    Public Function AppPath() As String
        Return System.AppDomain.CurrentDomain.BaseDirectory
    End Function
    ''' <summary>
    ''' The settings file path is SetupFolder plus the file name, so the two functions must name the
    ''' same folder.
    ''' </summary>
    Public Function SetupPath() As String
        Return Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\obsatia\quadro manager\setupfile.xml"
    End Function
    Public Function SetupFolder() As String
        Return Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\obsatia\quadro manager"
    End Function

End Class

''' <summary>
''' A single name/value pair; Item is an Object, and it is converted to text when written as an XML
''' text node.
''' </summary>
Public Class xmlItem
    Public Name As String
    Public Item As Object
End Class
Public Class customObjectsCollection
    Inherits System.Collections.CollectionBase
    Private mApplicationName As String
    Public Sub New(ByVal ApplicationName As String)
        mApplicationName = ApplicationName
    End Sub
    Public Sub New()
    End Sub
    Public Sub add(ByVal Name As String, ByVal value As Object)
        Dim newitem As New xmlItem
        With newitem
            .Name = Name
            .Item = value
        End With
        Me.List.Add(newitem)
    End Sub
    Public Function GetItemValue(ByVal Name As String) As Object
        For Each i As xmlItem In Me
            ' Names are compared without regard to case, and the first match wins when a name
            ' occurs more than once.
            If LCase(i.Name) = LCase(Name) Then
                Return i.Item
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns True only if some item named ProductName has the given name, and some item, not
    ''' necessarily the same one, has NodeName equal to value. For example, the pairs
    ''' ProductName=Foo and Ver=2 with arguments Foo, Ver and 2 return True.
    ''' </summary>
    Public Function ItemExists(ByVal name As String, ByVal NodeName As String, ByVal value As String) As Boolean
        Dim namefound As Boolean = False
        Dim valuefound As Boolean = False
        Dim currentItem As xmlItem
        For Each currentItem In Me
            If LCase(currentItem.Name) = LCase("ProductName") And LCase(currentItem.Item) = LCase(name) Then
                namefound = True
            End If
            If LCase(currentItem.Name) = LCase(NodeName) And LCase(currentItem.Item) = LCase(value) Then
                valuefound = True
            End If
        Next
        If namefound And valuefound Then
            Return True
        End If
        Return False
    End Function

End Class
