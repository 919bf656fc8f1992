Imports System.Text
Imports System.Windows.Forms
<Serializable> Partial Public Class clsLineSetting
    Inherits clsBaseExtension

    ''' <summary>
    ''' Defaults used when a field is not supplied: SIP gateway, model "Other", appearance 1.
    ''' </summary>
    Private mgateway As String = "gateway_sip"
    Private msip_phonemodel As String = "Other"
    Private msip_macaddress As String = ""
    Private mline_appearance As String = "1"
    Private msip_username As String = ""
    Private msip_password As String = ""
    Private msession_timer As String = ""
    Private mextension As String = ""
    Private mSIPLine As String = ""
    ''' <summary>
    ''' Set to True by asLineSettingLine whenever the MAC address line is written empty; nothing in
    ''' this class sets it back to False, so it stays True across later calls.
    ''' </summary>
    Public MacAddressSkipped As Boolean = False

    Public Sub New(ByVal quadroScript As String)
        MyBase.New()
        ' Passes the script text and the section name "linesettings" to the base class reader; any
        ' field the reader does not fill keeps its default from above.
        newReadIn(quadroScript, "linesettings")
    End Sub
    <QuadroSetting()> Public Property SIPLine As String
        Get
            Return mSIPLine
        End Get
        Set(ByVal value As String)
            mSIPLine = value
        End Set
    End Property
    <QuadroSetting()> Public Property extension As String
        Get
            Return mextension
        End Get
        Set(ByVal value As String)
            mextension = value
        End Set
    End Property
    <QuadroSetting()> Public Property session_timer As String
        Get
            Return msession_timer
        End Get
        Set(ByVal value As String)
            msession_timer = value
        End Set
    End Property
    <QuadroSetting()> Public Property sip_password As String
        Get
            Return msip_password
        End Get
        Set(ByVal value As String)
            msip_password = value
        End Set
    End Property
    <QuadroSetting()> Public Property sip_username As String
        Get
            Return msip_username
        End Get
        Set(ByVal value As String)
            msip_username = value
        End Set
    End Property
    <QuadroSetting()> Public Property line_appearance As String
        Get
            Return mline_appearance
        End Get
        Set(ByVal value As String)
            mline_appearance = value
        End Set
    End Property
    <QuadroSetting()> Public Property sip_phonemodel As String
        Get
            Return msip_phonemodel
        End Get
        Set(ByVal value As String)
            msip_phonemodel = value
        End Set
    End Property
    <QuadroSetting()> Public Property gateway As String
        Get
            Return mgateway
        End Get
        Set(ByVal value As String)
            mgateway = value
        End Set
    End Property
    ''' <summary>
    ''' Columns are looked up by name, so grid column order may change but every named column must
    ''' exist.
    ''' </summary>
    Public Sub New(ByVal row As DataGridViewRow, ByVal dgv As DataGridView)
        Try
            With Me
                ' Each cell's Value is an Object that is converted implicitly to String on
                ' assignment; CIndex resolves the column name to its current index.
                .SIPLine = row.Cells.Item(CIndex(dgv, "line")).Value
                .extension = row.Cells.Item(CIndex(dgv, "colExt")).Value
                .sip_phonemodel = row.Cells.Item(CIndex(dgv, "PhoneModel")).Value
                .line_appearance = row.Cells.Item(CIndex(dgv, "LineAppearance")).Value
                .sip_username = row.Cells.Item(CIndex(dgv, "username")).Value
                .sip_password = row.Cells.Item(CIndex(dgv, "password")).Value
                ' Written to the field directly, not through the property, so the placeholder
                ' check below sees the raw cell value before any formatting.
                msip_macaddress = row.Cells.Item(CIndex(dgv, "macaddress")).Value
                ' VB treats a Nothing cell value as equal to "", so empty and Nothing both get the
                ' all-zero placeholder.
                If msip_macaddress = "" Then msip_macaddress = "00:00:00:00:00:00"
                ' Passes the raw value through the setter so that a bare 12-character address gets
                ' its colons.
                sip_macaddress = .sip_macaddress
            End With

        Catch ex As Exception
            ' Any failure, including a missing column name, comes out as a base Exception carrying
            ' only the original message, without the original exception type or stack trace.
            Throw New Exception(ex.Message)
        End Try
    End Sub
    Private Function CIndex(ByVal dgv As DataGridView, ByVal colname As String) As Integer
        ' With no grid, the function ends without a Return and yields 0, so the caller reads the
        ' row's first cell.
        If dgv Is Nothing Then Exit Function
        Return dgv.Columns.Item(colname).Index
    End Function
    <QuadroSetting()> Public Property sip_macaddress As String
        Get
            Return msip_macaddress
        End Get
        Set(ByVal value As String)
            ' Value must not be Nothing, because .Length below is read unconditionally.
            If value = "" Then msip_macaddress = ""
            ' Only the untrimmed length counts. For example, "001122AABBCC" becomes
            ' "00:11:22:AA:BB:CC". Other lengths are stored trimmed and unchanged.
            If Trim(value.Length) = 12 Then
                ' count holds how many characters have been emitted since the last colon. When it
                ' reaches 2, a colon is inserted before the current character and count restarts,
                ' so "001122AABBCC" becomes "00:", then "00:11:", and so on up to
                ' "00:11:22:AA:BB:CC". Characters are copied as they are, without any check that
                ' they are hex digits.
                Dim count As Integer = 0
                Dim mac As String = ""
                For Each t As Char In value
                    If count = 2 Then
                        mac &= ":"
                        mac &= t
                        count = 0
                    Else
                        mac &= t
                    End If
                    count += 1
                Next
                msip_macaddress = mac
            Else
                ' An empty value also ends up here and is stored as "", the same as the branch
                ' above.
                msip_macaddress = Trim(value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Builds one line per setting in the form "linesettings.lineipsettingsadd.(line:N).key=value".
    ''' With SIPLine "3" and the default gateway, the first line is
    ''' "linesettings.lineipsettingsadd.(line:3).gateway_type=gateway_sip". The extension is not
    ''' written, and values are inserted without escaping.
    ''' </summary>
    Public Function asLineSettingLine() As String
        Dim template As String = "linesettings.lineipsettingsadd.(line:" & SIPLine & ")"
        Dim str As New StringBuilder
        ' The gateway property is written under the key "gateway_type", not "gateway".
        str.AppendLine(template & String.Format(".{0}={1}", "gateway_type", Me.gateway))
        str.AppendLine(template & String.Format(".{0}={1}", "sip_phonemodel", Me.sip_phonemodel))
        ' The all-zero placeholder is written as an empty value.
        If Trim(Me.sip_macaddress) <> "" And Trim(Me.sip_macaddress) <> "00:00:00:00:00:00" Then
            str.AppendLine(template & String.Format(".{0}={1}", "sip_macaddress", Me.sip_macaddress))
        Else
            ' Also reached when the address is only whitespace; the key is still written, with an
            ' empty value.
            MacAddressSkipped = True
            str.AppendLine(template & String.Format(".{0}={1}", "sip_macaddress", ""))
        End If

        str.AppendLine(template & String.Format(".{0}={1}", "line_appearance", Me.line_appearance))
        str.AppendLine(template & String.Format(".{0}={1}", "sip_username", Me.sip_username))
        str.AppendLine(template & String.Format(".{0}={1}", "sip_password", Me.sip_password))
        ' session_timer defaults to "", so unless it is set, this line ends in "=" with no value.
        str.AppendLine(template & String.Format(".{0}={1}", "session_timer", Me.session_timer))
        Return str.ToString
    End Function


End Class
