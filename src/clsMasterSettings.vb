''' <summary>
''' Holds every settings group of one extension and moves it between three forms. In the script,
''' each group reads and writes its own "extension.N.group.name=value" lines; grid rows show and
''' edit the values; and Clone gives a deep copy. The object can be built empty from a number, from
''' a whole script filtered to its own number, or from an edited grid row. buildConfigFile joins the
''' groups' output in a fixed order, and ApplySettingsChanges passes one named change to each group
''' in turn.
''' </summary>
<Serializable()> _
Public Class clsMasterSettings
    Public extensionNumber As Integer
    Public UserSettings As clsUserSettings
    Public Redial As clsRedial
    Public DND As clsDnd
    Public hold As clshold
    Public vms As clsVMS
    Public usermgmtgensettings As clsUserMgmtGenSettings
    ''' <summary>
    ''' Every constructor replaces these initial groups with fresh ones.
    ''' </summary>
    Public sipSettings As New clsSipSettings
    Public sipAdvSettings As New clsSipAdvSettings
    Public remoteSettings As New clsRemoteSettings
    Public UsermgmtVMSettings As New clsVMSettings
    Public QueueSettings As New clsQueueSettings
    ''' <summary>
    ''' Stays Nothing unless the object was built from a script, so readers check it first.
    ''' </summary>
    Public lineSetting As clsLineSetting
    ''' <summary>
    ''' Caches this extension's lines from the script, and once it is non-empty it is returned
    ''' without a rescan.
    ''' </summary>
    Private mLocalExtensionScript As String
    ''' <summary>
    ''' Fills cells by column name and stores this object in Tag, so a grid row leads back to the
    ''' settings it shows.
    ''' </summary>
    Public Function asDataGridViewRow(ByVal dgv As DataGridView) As DataGridViewRow
        Dim dgvr1 As New DataGridViewRow
        With dgvr1
            .CreateCells(dgv)
            .Cells(CIndex(dgv, "colExt")).Value = Me.extensionNumber
            .Cells(CIndex(dgv, "userDisplayName")).Value = Me.UserSettings.UserDisplayName
            .Cells(CIndex(dgv, "colSendVMviaEmail")).Value = CBool(Me.vms.sendVMViaEmail)
            .Cells(CIndex(dgv, "emailaddress")).Value = Me.vms.mailAddress
            .Cells(CIndex(dgv, "removeonsend")).Value = CBool(Me.vms.removeMailOnSend)
            .Cells(CIndex(dgv, "sipRegistration")).Value = CBool(Me.sipSettings.sipReg)
            .Cells(CIndex(dgv, "SipName")).Value = Me.sipSettings.sipName
            .Cells(CIndex(dgv, "sipPassword")).Value = Me.sipSettings.sipPassword
            .Cells(CIndex(dgv, "sipServer")).Value = Me.sipSettings.sipServer
            .Cells(CIndex(dgv, "sipPort")).Value = Me.sipSettings.sipPort
            .Tag = Me
        End With
        Return dgvr1
    End Function
    ''' <summary>
    ''' Builds a row for the line grid; when master is given, the line cell comes from the master's
    ''' attached line rather than from lineSetting.
    ''' </summary>
    Public Function asDataGridLineViewRow(ByVal dgv As DataGridView, Optional defaultPhone As String = "", Optional master As clsMasterSettings = Nothing) As DataGridViewRow
        Dim dgvr1 As New DataGridViewRow
        With dgvr1
            .CreateCells(dgv)
            .Cells(CIndex(dgv, "colExt")).Value = Me.extensionNumber
            If Not Me.lineSetting Is Nothing Then
                .Cells(CIndex(dgv, "macaddress")).Value = Me.lineSetting.sip_macaddress
                If master Is Nothing Then
                    .Cells(CIndex(dgv, "line")).Value = Me.lineSetting.SIPLine
                Else
                    'Insert searching for master line
                    Dim lineValue As String = System.Text.RegularExpressions.Regex.Match(master.usermgmtgensettings.extAttachedLine, "[0-9]{1,}").Value
                    ' Match takes the first run of digits, so an attached line of "x12y3" gives
                    ' "12", and text with no digits gives an empty cell.
                    .Cells(CIndex(dgv, "line")).Value = lineValue
                End If


                .Cells(CIndex(dgv, "PhoneModel")).Value = Me.lineSetting.sip_phonemodel
                ' An empty model falls back to defaultPhone, which is itself empty when not given.
                If Me.lineSetting.sip_phonemodel = "" Then
                    .Cells(CIndex(dgv, "PhoneModel")).Value = defaultPhone
                End If
            End If

            ' Runs even when lineSetting is Nothing, so an extension without line settings still
            ' gets the master's line.
            If Not master Is Nothing Then
                'Insert searching for master line
                Dim lineValue As String = System.Text.RegularExpressions.Regex.Match(master.usermgmtgensettings.extAttachedLine, "[0-9]{1,}").Value
                .Cells(CIndex(dgv, "line")).Value = lineValue
            End If

            .Cells(CIndex(dgv, "userDisplayName")).Value = Me.UserSettings.UserDisplayName
            ' The username is derived from the number, e.g. extension 105 gives "locext105"; the
            ' password is random, so it can't be guessed from the number.
            .Cells(CIndex(dgv, "username")).Value = "locext" & Me.extensionNumber
            ' An upper bound of 5 gives six bytes, which BitConverter writes as six dash-joined
            ' hex pairs; removing the dashes leaves twelve uppercase hex digits, and each call
            ' makes a new password.
            Dim passwordBytes(5) As Byte
            System.Security.Cryptography.RandomNumberGenerator.Create().GetBytes(passwordBytes)
            .Cells(CIndex(dgv, "password")).Value = BitConverter.ToString(passwordBytes).Replace("-", "")
            .Cells(CIndex(dgv, "LineAppearance")).Value = "2"
            .Tag = Me
        End With
        Return dgvr1
    End Function
    ''' <summary>
    ''' Returns 0 when dgv is Nothing, because the function ends without a Return and an Integer
    ''' defaults to zero.
    ''' </summary>
    Private Function CIndex(ByVal dgv As DataGridView, ByVal colname As String) As Integer
        If Not dgv Is Nothing Then
            Return dgv.Columns(colname).Index
        End If
    End Function
    ''' <summary>
    ''' The first cell must hold the extension number, because it is read by position before any
    ''' named column. Groups not set below keep the number constructor's defaults.
    ''' </summary>
    Public Sub New(ByVal row As DataGridViewRow, ByVal dgv As DataGridView)
        MyClass.New(CInt(row.Cells(0).Value))
        With Me
            .UserSettings.UserDisplayName = CStr(row.Cells(CIndex(dgv, "userDisplayName")).Value)
            ' Reads the cell by name instead of through CIndex, and copies the same display name
            ' into the general settings.
            .usermgmtgensettings.extDisplayName = CStr(row.Cells("userDisplayName").Value)
            .vms.sendVMViaEmail = CBool(row.Cells(CIndex(dgv, "colSendVMviaEmail")).Value)
            .vms.mailAddress = CStr(row.Cells(CIndex(dgv, "emailaddress")).Value)
            .vms.removeMailOnSend = CBool(row.Cells(CIndex(dgv, "removeonsend")).Value)
            .sipSettings.sipReg = CBool(row.Cells(CIndex(dgv, "sipRegistration")).Value)
            .sipSettings.sipName = CStr(row.Cells(CIndex(dgv, "SipName")).Value)
            .sipSettings.sipPassword = CStr(row.Cells(CIndex(dgv, "sipPassword")).Value)
            ' The confirmation is filled from the same cell, so it always equals the password.
            .sipSettings.sipConfirmPassword = CStr(row.Cells(CIndex(dgv, "sipPassword")).Value)
            .sipSettings.sipServer = CStr(row.Cells(CIndex(dgv, "sipServer")).Value)
            .sipSettings.sipPort = CStr(row.Cells(CIndex(dgv, "sipPort")).Value)
        End With
    End Sub
    Private Sub loader()

    End Sub

    Public Sub New(ByVal ExtensionNumber As Integer)
        Me.extensionNumber = ExtensionNumber
        Me.UserSettings = New clsUserSettings
        Me.Redial = New clsRedial
        Me.DND = New clsDnd
        Me.hold = New clshold
        Me.vms = New clsVMS
        Me.usermgmtgensettings = New clsUserMgmtGenSettings
        Me.sipSettings = New clsSipSettings
        Me.sipAdvSettings = New clsSipAdvSettings
        Me.remoteSettings = New clsRemoteSettings
        Me.UsermgmtVMSettings = New clsVMSettings
        Me.QueueSettings = New clsQueueSettings
    End Sub
    ''' <summary>
    ''' For extension 105 and the dnd group the prefix becomes "extension.105.dnd", giving lines
    ''' such as "extension.105.dnd.dnd_duration=30 min", the shape newReadIn parses back.
    ''' </summary>
    Public Function buildConfigFile(Optional ByVal IncludeLineSettings As Boolean = False) As String
        Dim extensionPrefix = "extension." & Me.extensionNumber & "."

        Dim buffstr As String
        ' Voicemail lines are left out when the voicemail type is disabled; buffstr then starts as
        ' Nothing, which &= treats as empty.
        If Me.UsermgmtVMSettings.voice_mail_type <> "voicemail_type_disable" Then
            buffstr = Me.vms.Base_output_ToString(extensionPrefix & "vms")
        End If
        buffstr &= Me.UserSettings.Base_output_ToString(extensionPrefix & "usersettings")
        buffstr &= Me.Redial.Base_output_ToString(extensionPrefix & "redial")
        buffstr &= Me.DND.Base_output_ToString(extensionPrefix & "dnd")
        buffstr &= Me.hold.Base_output_ToString(extensionPrefix & "hold")
        buffstr &= Me.QueueSettings.Base_output_ToString(extensionPrefix & "usermgmtcallqueuesettings")
        buffstr &= Me.usermgmtgensettings.Base_output_ToString(extensionPrefix & "usermgmtgensettings")
        buffstr &= Me.remoteSettings.Base_output_ToString(extensionPrefix & "usermgmtremotesettings")
        buffstr &= Me.sipAdvSettings.Base_output_ToString(extensionPrefix & "usermgmtsipadvsettings")
        buffstr &= Me.sipSettings.Base_output_ToString(extensionPrefix & "usermgmtsipsettings")
        buffstr &= Me.UsermgmtVMSettings.Base_output_ToString(extensionPrefix & "usermgmtvmsettings")
        ' Line settings are written only on request, and only when the object was read from a
        ' script.
        If IncludeLineSettings = True Then
            If Not Me.lineSetting Is Nothing Then
                buffstr &= Me.lineSetting.Base_output_ToString(extensionPrefix & "linesettings")
            End If
        End If
        Return buffstr
    End Function
    ''' <summary>
    ''' extensionNumber is set first because getScript_For_Extension filters on it; each group then
    ''' picks its own lines from the filtered text by group name.
    ''' </summary>
    Public Sub New(ByVal QuadroScript As String, ByVal ReadExtNumber As Integer)
        Me.extensionNumber = ReadExtNumber
        Dim x As String = Me.getScript_For_Extension(QuadroScript)
        Me.vms = New clsVMS(x)

        Me.UserSettings = New clsUserSettings(x)
        Me.Redial = New clsRedial(x)
        Me.DND = New clsDnd(x)
        Me.hold = New clshold(x)
        Me.usermgmtgensettings = New clsUserMgmtGenSettings(x)
        Me.sipSettings = New clsSipSettings(x)
        Me.sipAdvSettings = New clsSipAdvSettings(x)
        Me.remoteSettings = New clsRemoteSettings(x)
        Me.UsermgmtVMSettings = New clsVMSettings(x)
        Me.QueueSettings = New clsQueueSettings(x)

        Me.lineSetting = New clsLineSetting(x)
    End Sub

    ''' <summary>
    ''' Serialising and reading back copies every group and the cached script text, so every type
    ''' reached from here must be marked Serializable.
    ''' </summary>
    Public Function Clone() As clsMasterSettings
        Dim ms As System.IO.Stream = New System.IO.MemoryStream()
        Dim formatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter()
        formatter.Serialize(ms, Me)
        ms.Position = 0
        Clone = formatter.Deserialize(ms)
    End Function


    ''' <summary>
    ''' The name is matched case-insensitively in every listed group, and each group that has that
    ''' property takes the value. lineSetting is not updated here.
    ''' </summary>
    Public Sub ApplySettingsChanges(ByVal name As String, ByVal value As Object)
        ' A group whose property rejects the value simply keeps its old one, since ApplyChange
        ' swallows the exception.
        Me.vms.ApplyChange(name, value)
        Me.UserSettings.ApplyChange(name, value)
        Me.usermgmtgensettings.ApplyChange(name, value)
        Me.DND.ApplyChange(name, value)
        Me.hold.ApplyChange(name, value)
        Me.Redial.ApplyChange(name, value)
        Me.sipSettings.ApplyChange(name, value)
        Me.sipAdvSettings.ApplyChange(name, value)
        Me.remoteSettings.ApplyChange(name, value)
        Me.UsermgmtVMSettings.ApplyChange(name, value)
        Me.QueueSettings.ApplyChange(name, value)
    End Sub
    ''' <summary>
    ''' Keeps lines whose first dot part ends in "extension" and whose second part, read as a
    ''' number, equals extensionNumber, e.g. "extension.105.hold.holdService=ON" for 105; kept lines
    ''' are joined with vbNewLine.
    ''' </summary>
    Private Function getScript_For_Extension(ByVal quadroScript As String) As String
        Dim save As Boolean = True
        ' The scan runs only while the cache is empty, so a later call returns the same text even
        ' for a different script.
        If mLocalExtensionScript = "" Then
            For Each x In quadroScript.Split(ControlChars.Lf)
                Dim extension As String = Trim(x.Split(".")(0))
                extension = Strings.Right(extension, Len("extension"))
                If LCase(extension) = "extension" Then
                    Dim extNumber As Integer = x.Split(".")(1)

                    If extNumber = Me.extensionNumber Then
                        mLocalExtensionScript &= x & vbNewLine
                    End If
                End If
            Next
            mLocalExtensionScript = Trim(mLocalExtensionScript)
        End If
        Return mLocalExtensionScript

    End Function

    ''' <summary>
    ''' Returns an empty string when the text has fewer parts than index needs.
    ''' </summary>
    Function mySplit(ByVal s As String, ByVal index As Integer, Optional ByVal schar As String = ".") As String
        Try
            Dim ret As String = s.Split(schar)(index)
            Return ret
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public ReadOnly Property user As String
        Get
            ' Falls back to a fixed placeholder when no user settings exist.
            If Me.UserSettings Is Nothing Then Return "Unkown-User"
            Return Me.UserSettings.UserDisplayName
        End Get
    End Property
    ''' <summary>
    ''' Gives text such as "105: " followed by the display name.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Me.extensionNumber & ": " & Me.user
    End Function

End Class
