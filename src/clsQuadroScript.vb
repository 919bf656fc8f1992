''' <summary>
''' Holds several groups of per-user telephony settings, with one serializable class per group, each
''' derived from clsBaseExtension and exposing every setting as a String property marked with
''' QuadroSetting. Each class has two constructors: a parameterless one that keeps the field
''' defaults, and one that passes a script string and a fixed section name (such as "vms" or
''' "usermgmtsipsettings") to the inherited newReadIn. Only the user-settings class also writes
''' itself back out, through Base_output_ToString, using the same section name it reads. Boolean
''' settings are stored in Boolean fields, shown as "True" or "False", and their setters send the
''' incoming text through the inherited setObject. Text settings are stored either as given or
''' trimmed, and the two password-confirmation setters require their password to be set first.
''' </summary>
<Serializable()> Public Class clsUserSettings
    Inherits clsBaseExtension

    ''' <summary>
    ''' Has no initializer, so it stays Nothing until a value is assigned or read in; the getter
    ''' then returns Nothing rather than an empty string.
    ''' </summary>
    Private mUserDisplayName As String
    ''' <summary>
    ''' Leaves every field at its declared initial value, with mUserDisplayName at Nothing.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal quadroScript As String)
        ' In VB, field initializers run before this constructor body, so any setting that the
        ' "usersettings" section leaves out keeps its default.
        newReadIn(quadroScript, "usersettings")
    End Sub

    Public Function output_toString() As String
        ' Uses the same "usersettings" tag that the constructor reads, so output and read-in agree
        ' only while the two literals match exactly.
        output_toString = Base_output_ToString("usersettings")
    End Function


    <QuadroSetting()> Public Property UserDisplayName() As String
        Get
            UserDisplayName = mUserDisplayName
        End Get
        Set(ByVal value As String)
            mUserDisplayName = value
        End Set
    End Property

    Private mremoteExtEnable As Boolean = False
    ''' <summary>
    ''' The value is stored as a Boolean but exposed as a String, so the getter returns
    ''' Boolean.ToString, which is "True" or "False"; the default reads "False".
    ''' </summary>
    <QuadroSetting()> Public Property remoteExtEnable() As String
        Get
            remoteExtEnable = mremoteExtEnable.ToString
        End Get
        Set(ByVal value As String)
            ' setObject receives both the backing field and the raw text, and the conversion from
            ' text to Boolean is decided there, not in this property.
            setObject(mremoteExtEnable, value)
        End Set
    End Property
    Private mPPFIC As Boolean = False
    ''' <summary>
    ''' Follows the same Boolean-behind-String pattern as remoteExtEnable and also starts as
    ''' "False".
    ''' </summary>
    <QuadroSetting()> Public Property PPFIC() As String
        Get
            PPFIC = mPPFIC.ToString
        End Get
        Set(ByVal value As String)
            setObject(mPPFIC, value)
        End Set
    End Property


    Private mPPFOC As Boolean = False
    ''' <summary>
    ''' Same pattern again, with a default of "False"; it is independent of PPFIC, and nothing here
    ''' links the two flags.
    ''' </summary>
    <QuadroSetting()> Public Property PPFOC() As String
        Get
            PPFOC = mPPFOC.ToString
        End Get
        Set(ByVal value As String)
            setObject(mPPFOC, value)
        End Set
    End Property

End Class


' =========================================================================================================== VMS Setting

<Serializable()> Public Class clsVMS
    Inherits clsBaseExtension

    ''' <summary>
    ''' The Integer literal 5 is implicitly converted to the String "5" when the object is built, so
    ''' maxMailDuration reads "5" until it is changed.
    ''' </summary>
    Private mMaxMailDuration As String = 5

    Public Sub New(ByVal quadroScript As String)
        ' Reads the "vms" section; settings absent from the script keep the defaults declared on
        ' the fields below.
        newReadIn(quadroScript, "vms")
    End Sub

    ''' <summary>
    ''' Keeps every default, so a new object reports, for example, askPassword "False" and
    ''' askRemotePassword "True".
    ''' </summary>
    Public Sub New()

    End Sub

    <QuadroSetting()> Public Property maxMailDuration() As String
        Get
            maxMailDuration = mMaxMailDuration
        End Get
        Set(ByVal value As String)
            ' Stored verbatim, with no trimming and no numeric check, unlike the SIP settings,
            ' which trim their input.
            mMaxMailDuration = value
        End Set
    End Property

    Private mAskPassword As Boolean = False
    <QuadroSetting()> Public Property askPassword() As String
        Get
            askPassword = mAskPassword.ToString
        End Get
        Set(ByVal value As String)
            setObject(mAskPassword, value)
        End Set
    End Property

    Private mAskRemotePassword As Boolean = True
    ''' <summary>
    ''' Defaults to True, unlike askPassword, so the two flags start out different on a fresh
    ''' object.
    ''' </summary>
    <QuadroSetting()> Public Property askRemotePassword() As String
        Get
            askRemotePassword = mAskRemotePassword.ToString
        End Get
        Set(ByVal value As String)
            setObject(mAskRemotePassword, value)
        End Set
    End Property

    Private mSendWelcome As Boolean = False
    <QuadroSetting()> Public Property sendWelcome() As String
        Get
            sendWelcome = mSendWelcome.ToString
        End Get
        Set(ByVal value As String)
            setObject(mSendWelcome, value)
        End Set
    End Property


    Private mplayVMHelp As Boolean = True
    <QuadroSetting()> Public Property playVMHelp() As String
        Get
            playVMHelp = mplayVMHelp.ToString
        End Get
        Set(ByVal value As String)
            setObject(mplayVMHelp, value)
        End Set
    End Property

    Private mAutoPlayMail As Boolean = True
    <QuadroSetting()> Public Property autoPlayMail() As String
        Get
            autoPlayMail = mAutoPlayMail.ToString
        End Get
        Set(ByVal value As String)
            setObject(mAutoPlayMail, value)
        End Set
    End Property

    Private mSendMailsCount As Boolean = False
    <QuadroSetting()> Public Property sendMailsCount() As String
        Get
            sendMailsCount = mSendMailsCount.ToString
        End Get
        Set(ByVal value As String)
            setObject(mSendMailsCount, value)
        End Set
    End Property

    Private mSendDateTimeMes As Boolean = True
    <QuadroSetting()> Public Property sendDateTimeMes() As String
        Get
            ' Assigns the Boolean directly to the String result, which relies on implicit
            ' conversion; the text is the same "True"/"False" that ToString gives in the other
            ' getters.
            sendDateTimeMes = mSendDateTimeMes
        End Get
        Set(ByVal value As String)
            setObject(mSendDateTimeMes, value)
        End Set
    End Property

    Private mSendVMStop As Boolean = True
    <QuadroSetting()> Public Property sendVMStop() As String
        Get
            ' Uses the same implicit Boolean-to-String conversion as sendDateTimeMes and reads
            ' "True" by default.
            sendVMStop = mSendVMStop
        End Get
        Set(ByVal value As String)
            setObject(mSendVMStop, value)
        End Set
    End Property

    Private msendVMViaEmail As Boolean = False
    <QuadroSetting()> Public Property sendVMViaEmail() As String
        Get
            ' Also converts implicitly and reads "False" by default; mailAddress is kept
            ' separately and is not checked against this flag.
            sendVMViaEmail = msendVMViaEmail
        End Get
        Set(ByVal value As String)
            setObject(msendVMViaEmail, value)
        End Set
    End Property

    Private mMailAddress As String = ""

    ''' <summary>
    ''' Stored as given with an empty default; the setter does not consult sendVMViaEmail.
    ''' </summary>
    <QuadroSetting()> Public Property mailAddress() As String
        Get
            mailAddress = mMailAddress
        End Get
        Set(ByVal value As String)
            mMailAddress = value
        End Set
    End Property
    Private mRemoveMailOnSend As Boolean = False
    <QuadroSetting()> Public Property removeMailOnSend() As String
        Get
            removeMailOnSend = mRemoveMailOnSend.ToString
        End Get
        Set(ByVal value As String)
            setObject(mRemoveMailOnSend, value)
        End Set
    End Property

    Private mNotifyViaSMS As Boolean = False
    <QuadroSetting()> Public Property notifyViaSMS() As String
        Get
            notifyViaSMS = mNotifyViaSMS.ToString
        End Get
        Set(ByVal value As String)
            setObject(mNotifyViaSMS, value)
        End Set
    End Property

    Private mSMSAddress As String = ""
    <QuadroSetting()> Public Property SMSAddress() As String
        Get
            ' Returns a new String built from the field's characters, with the same content as the
            ' field; as a precondition, mSMSAddress must not be Nothing, because ToCharArray is
            ' called on it.
            SMSAddress = New String(mSMSAddress.ToCharArray)
        End Get
        Set(ByVal value As String)
            ' Stored untrimmed, and it is independent of notifyViaSMS, so either can be set
            ' without the other.
            mSMSAddress = value
        End Set
    End Property

    Private mVisualIndication As Boolean = False
    <QuadroSetting()> Public Property visualIndication() As String
        Get
            visualIndication = mVisualIndication.ToString
        End Get
        Set(ByVal value As String)
            setObject(mVisualIndication, value)
        End Set
    End Property


    Private mtoneIndication As Boolean = False
    <QuadroSetting()> Public Property toneIndication() As String
        Get
            toneIndication = mtoneIndication.ToString
        End Get
        Set(ByVal value As String)
            setObject(mtoneIndication, value)
        End Set
    End Property


    Private mringingIndication As Boolean = False
    <QuadroSetting()> Public Property ringingIndication() As String
        Get
            ringingIndication = mringingIndication.ToString
        End Get
        Set(ByVal value As String)
            setObject(mringingIndication, value)
        End Set
    End Property

    ''' <summary>
    ''' The property is named ringDuration while its field is mRingingDuration; the value "0.2" is
    ''' kept as text and not parsed here.
    ''' </summary>
    Private mRingingDuration As String = "0.2"
    <QuadroSetting()> Public Property ringDuration() As String
        Get
            ringDuration = mRingingDuration
        End Get
        Set(ByVal value As String)
            mRingingDuration = value
        End Set
    End Property

    Private mSilenceDuration As String = "10"

    ''' <summary>
    ''' Stored as text with a default of "10"; no range or number check is applied in the setter.
    ''' </summary>
    <QuadroSetting()> Public Property silenceDuration() As String
        Get
            silenceDuration = mSilenceDuration
        End Get
        Set(ByVal value As String)
            mSilenceDuration = value
        End Set
    End Property


    Private mEnableZeroOut As Boolean = False
    <QuadroSetting()> Public Property enableZeroOut() As String
        Get
            enableZeroOut = mEnableZeroOut.ToString
        End Get
        Set(ByVal value As String)
            setObject(mEnableZeroOut, value)
        End Set
    End Property


    ''' <summary>
    ''' Defaults to "Auto"; the setter accepts any text, so nothing here limits it to a fixed set of
    ''' choices.
    ''' </summary>
    Private mSelectzeroOut As String = "Auto"

    <QuadroSetting()> Public Property SelectZeroOut() As String
        Get
            SelectZeroOut = mSelectzeroOut.ToString
        End Get
        Set(ByVal value As String)
            mSelectzeroOut = value
        End Set
    End Property

    Private mSIPzeroOut As String = ""

    ''' <summary>
    ''' Calling ToString on a String returns the same string, so the getter yields the stored value
    ''' unchanged, starting as "".
    ''' </summary>
    <QuadroSetting()> Public Property SIPzeroOut() As String
        Get
            SIPzeroOut = mSIPzeroOut.ToString
        End Get
        Set(ByVal value As String)
            mSIPzeroOut = value
        End Set
    End Property

    Private mEnableFaxRedirection As Boolean = False
    <QuadroSetting()> Public Property enableFaxRedirection() As String
        Get
            enableFaxRedirection = mEnableFaxRedirection.ToString
        End Get
        Set(ByVal value As String)
            setObject(mEnableFaxRedirection, value)
        End Set
    End Property
    Private mextensionToRedirectFax As String = ""
    ''' <summary>
    ''' Stored verbatim and independent of enableFaxRedirection; setting one does not change the
    ''' other.
    ''' </summary>
    <QuadroSetting()> Public Property extensionToRedirectFax() As String
        Get
            extensionToRedirectFax = mextensionToRedirectFax
        End Get
        Set(ByVal value As String)
            mextensionToRedirectFax = value
        End Set
    End Property

    Private mEnableOutofOffice As Boolean = False
    <QuadroSetting()> Public Property enableOutOfOffice() As String
        Get
            enableOutOfOffice = mEnableOutofOffice.ToString
        End Get
        Set(ByVal value As String)
            setObject(mEnableOutofOffice, value)
        End Set
    End Property


    Private mRestoreDefaultOutOfOffice As Boolean = False
    ''' <summary>
    ''' An ordinary flag with a default of "False"; setting it does not touch enableOutOfOffice or
    ''' any other field in this class.
    ''' </summary>
    <QuadroSetting()> Public Property restoreDefaultOutOfOffice() As String
        Get
            restoreDefaultOutOfOffice = mRestoreDefaultOutOfOffice.ToString
        End Get
        Set(ByVal value As String)
            setObject(mRestoreDefaultOutOfOffice, value)
        End Set
    End Property

End Class

' =========================================================================================================== Queue Settings

<Serializable()> Public Class clsQueueSettings
    Inherits clsBaseExtension

    ''' <summary>
    ''' This field's default of False makes callQueueEnable read "False" on a new object.
    ''' </summary>
    Private mCallQueueEnable As Boolean = False

    Public Sub New(ByVal quadroScript As String)
        ' Reads the section tagged "usermgmtcallqueuesettings"; the queue size and appearance keep
        ' "8" and "2" if the script leaves them out.
        newReadIn(quadroScript, "usermgmtcallqueuesettings")

    End Sub

    Public Sub New()

    End Sub

    <QuadroSetting()> Public Property callQueueEnable() As String
        Get
            callQueueEnable = mCallQueueEnable.ToString
        End Get
        Set(ByVal value As String)
            setObject(mCallQueueEnable, value)
        End Set
    End Property
    ''' <summary>
    ''' The size is held as the text "8"; the setter stores any string without parsing it or
    ''' checking its range.
    ''' </summary>
    Private mCallQueueSize As String = "8"

    <QuadroSetting()> Public Property callqueuesize() As String
        Get
            callqueuesize = mCallQueueSize
        End Get
        Set(ByVal value As String)
            mCallQueueSize = value
        End Set
    End Property

    ''' <summary>
    ''' Another text setting, with a default of "2"; it is not checked against callqueuesize.
    ''' </summary>
    Private mCallQueueAppearance As String = "2"
    <QuadroSetting()> Public Property callqueueappearance() As String
        Get
            callqueueappearance = mCallQueueAppearance
        End Get
        Set(ByVal value As String)
            mCallQueueAppearance = value
        End Set
    End Property


End Class


' =========================================================================================================== usermgmtremotesettins 

<Serializable()> Public Class clsRemoteSettings
    Inherits clsBaseExtension

    ''' <summary>
    ''' This field belongs only to this class; clsUserSettings keeps its own separate
    ''' remoteExtEnable, and the two do not share state.
    ''' </summary>
    Private mRemoteExtEnable As Boolean = False

    Public Sub New(ByVal quadroScript As String)
        ' Reads the "usermgmtremotesettings" section into the fields below.
        newReadIn(quadroScript, "usermgmtremotesettings")
    End Sub

    Public Sub New()

    End Sub

    <QuadroSetting()> Public Property remoteExtEnable() As String
        Get
            remoteExtEnable = mRemoteExtEnable.ToString
        End Get
        Set(ByVal value As String)
            setObject(mRemoteExtEnable, value)
        End Set
    End Property

    Private mRemoteExtUN As String = ""
    ''' <summary>
    ''' Stored untrimmed with an empty default, whereas the SIP classes trim their text settings.
    ''' </summary>
    <QuadroSetting()> Public Property remoteExtUN() As String
        Get
            remoteExtUN = mRemoteExtUN
        End Get
        Set(ByVal value As String)
            mRemoteExtUN = value
        End Set
    End Property


    Private mRemoteExtPswd As String = "default"
    ''' <summary>
    ''' The default text is "default", and it is stored untrimmed; no confirmation property exists
    ''' for this password in this class.
    ''' </summary>
    <QuadroSetting()> Public Property remoteExtPswd() As String
        Get
            remoteExtPswd = mRemoteExtPswd
        End Get
        Set(ByVal value As String)
            mRemoteExtPswd = value
        End Set
    End Property


    Private mRemoteRtpProxy As Boolean = False
    <QuadroSetting()> Public Property remoteRtpProxy() As String
        Get
            remoteRtpProxy = mRemoteRtpProxy.ToString
        End Get
        Set(ByVal value As String)
            setObject(mRemoteRtpProxy, value)
        End Set
    End Property


    Private mRemoteExtExclusive As Boolean = False
    <QuadroSetting()> Public Property remoteExtExclusive() As String
        Get
            remoteExtExclusive = mRemoteExtExclusive.ToString
        End Get
        Set(ByVal value As String)
            setObject(mRemoteExtExclusive, value)
        End Set
    End Property


    Private mSymmetricRTP As Boolean = False
    ''' <summary>
    ''' A flag like remoteRtpProxy with a default of "False"; the two are set independently.
    ''' </summary>
    <QuadroSetting()> Public Property symmetricRTP() As String
        Get
            symmetricRTP = mSymmetricRTP.ToString
        End Get
        Set(ByVal value As String)
            setObject(mSymmetricRTP, value)
        End Set
    End Property

End Class


' =========================================================================================================== usermgmtsipadvsettins 

<Serializable()> Public Class clsSipAdvSettings
    Inherits clsBaseExtension

    ''' <summary>
    ''' Set through user_id, which trims, so a value read in as " 1001 " is stored as "1001".
    ''' </summary>
    Private mUser_id As String = ""

    Public Sub New(ByVal quadroScript As String)
        ' Reads the "usermgmtsipadvsettings" section; each text setter below trims what it
        ' receives.
        newReadIn(quadroScript, "usermgmtsipadvsettings")
    End Sub

    Public Sub New()

    End Sub


    <QuadroSetting()> Public Property user_id() As String
        Get
            user_id = mUser_id
        End Get
        Set(ByVal Value As String)
            ' The VB Trim function returns "" for Nothing, so assigning Nothing stores an empty
            ' string rather than Nothing.
            mUser_id = Trim(Value)
        End Set
    End Property

    Private mNeed_ping_Server As Boolean = False
    <QuadroSetting()> Public Property need_ping_server() As String
        Get
            need_ping_server = mNeed_ping_Server.ToString
        End Get
        Set(ByVal Value As String)
            setObject(mNeed_ping_Server, Value)
        End Set
    End Property


    ''' <summary>
    ''' Kept as the text "60"; trimming is the only normalization, and no numeric check is made.
    ''' </summary>
    Private mPingTimeout As String = "60"
    <QuadroSetting()> Public Property ping_timeout() As String
        Get
            ping_timeout = mPingTimeout
        End Get
        Set(ByVal Value As String)
            mPingTimeout = Trim(Value)
        End Set
    End Property

    Private mRTPPriority As String = "medium"
    <QuadroSetting()> Public Property rtpPriority() As String
        Get
            ' The default is "medium"; the setter trims but accepts any word.
            rtpPriority = mRTPPriority.ToString
        End Get
        Set(ByVal Value As String)
            mRTPPriority = Trim(Value)
        End Set
    End Property

    Private mHost_address As String = ""
    <QuadroSetting()> Public Property host_address() As String
        Get
            host_address = mHost_address
        End Get
        Set(ByVal Value As String)
            mHost_address = Trim(Value)
        End Set
    End Property

    Private mPort As String = ""
    ''' <summary>
    ''' Starts empty and is stored as trimmed text, so " 5060 " becomes "5060"; it is not checked as
    ''' a number.
    ''' </summary>
    <QuadroSetting()> Public Property port() As String
        Get
            port = mPort
        End Get
        Set(ByVal Value As String)
            mPort = Trim(Value)
        End Set
    End Property

    Private mBackup_host_address As String = ""
    ''' <summary>
    ''' The backup address and backup_port are set independently; nothing requires both or neither.
    ''' </summary>
    <QuadroSetting()> Public Property backup_host_address() As String
        Get
            backup_host_address = mBackup_host_address
        End Get
        Set(ByVal Value As String)
            mBackup_host_address = Trim(Value)
        End Set
    End Property


    Private mBackup_port As String = ""
    <QuadroSetting()> Public Property backup_port() As String
        Get
            backup_port = mBackup_port
        End Get
        Set(ByVal Value As String)
            mBackup_port = Trim(Value)
        End Set
    End Property

    Private mOutBound_backup_host_address As String = ""
    ''' <summary>
    ''' Stored trimmed and separately from backup_host_address, so the inbound and outbound backups
    ''' can differ.
    ''' </summary>
    <QuadroSetting()> Public Property outbound_backup_host_address() As String
        Get
            outbound_backup_host_address = mOutBound_backup_host_address
        End Get
        Set(ByVal Value As String)
            mOutBound_backup_host_address = Trim(Value)
        End Set
    End Property


    Private mOutBound_backup_port As String = ""
    <QuadroSetting()> Public Property outbound_backup_port() As String
        Get
            outbound_backup_port = mOutBound_backup_port
        End Get
        Set(ByVal Value As String)
            mOutBound_backup_port = Trim(Value)
        End Set
    End Property

End Class

' =========================================================================================================== usermgmtsipsettings 

<Serializable()> Public Class clsSipSettings
    Inherits clsBaseExtension
    ''' <summary>
    ''' Has no initializer, so sipName reads Nothing on a new object; after any assignment, Trim
    ''' guarantees that it is at least "".
    ''' </summary>
    Private mSipName As String

    Public Sub New(ByVal quadroScript As String)
        ' Reads the "usermgmtsipsettings" section. Because sipConfirmPassword checks against the
        ' current sipPassword, the order in which the script supplies these two settings matters.
        newReadIn(quadroScript, "usermgmtsipsettings")
    End Sub

    Public Sub New()

    End Sub

    <QuadroSetting()> Public Property sipName() As String
        Get
            sipName = mSipName
        End Get
        Set(ByVal Value As String)
            mSipName = Trim(Value)
        End Set
    End Property

    ''' <summary>
    ''' The default of "default" matches mSipConfirmPassword's default, so a fresh object starts
    ''' with a consistent pair.
    ''' </summary>
    Private mSipPassword As String = "default"
    <QuadroSetting()> Public Property sipPassword() As String
        Get
            sipPassword = mSipPassword
        End Get
        Set(ByVal Value As String)
            ' Trimmed before it is stored; sipConfirmPassword compares against this stored,
            ' trimmed value.
            mSipPassword = Trim(Value)
        End Set
    End Property

    Private mSipConfirmPassword As String = "default"
    <QuadroSetting()> Public Property sipConfirmPassword() As String
        Get
            sipConfirmPassword = mSipConfirmPassword
        End Get
        Set(ByVal Value As String)
            ' The check compares against whatever mSipPassword holds at this moment, so
            ' sipPassword must be assigned before sipConfirmPassword. Both sides are trimmed,
            ' so " Abc" matches "Abc" but not "abc". On a mismatch the exception leaves the
            ' previous confirmation unchanged. Changing sipPassword afterwards does not
            ' re-check or clear the confirmation.
            If Trim(Value) <> Trim(mSipPassword) Then ' Password does not match
                Throw New Exception("Password does not match please enter again")
            End If
            mSipConfirmPassword = Trim(Value)
        End Set
    End Property

    Private mSipServer As String = ""
    <QuadroSetting()> Public Property sipServer() As String
        Get
            sipServer = mSipServer
        End Get
        Set(ByVal Value As String)
            mSipServer = Trim(Value)
        End Set
    End Property


    Private mSipPort As String = "5060"
    ''' <summary>
    ''' Defaults to the text "5060" and is stored trimmed, without any range check.
    ''' </summary>
    <QuadroSetting()> Public Property sipPort() As String
        Get
            sipPort = mSipPort
        End Get
        Set(ByVal Value As String)
            mSipPort = Trim(Value)
        End Set
    End Property


    Private mSipReg As Boolean = False
    <QuadroSetting()> Public Property sipReg() As String
        Get
            sipReg = mSipReg.ToString
        End Get
        Set(ByVal Value As String)
            ' setObject receives the field and the raw text, as in the other Boolean settings.
            setObject(mSipReg, Value)
        End Set
    End Property

End Class

' =========================================================================================================== usermgmtgensettings 


<Serializable()> Public Class clsUserMgmtGenSettings
    Inherits clsBaseExtension

    ''' <summary>
    ''' Set only through the trimming setter, so an assigned display name never has leading or
    ''' trailing spaces.
    ''' </summary>
    Private mExtDisplayName As String = ""

    Public Sub New(ByVal quadroScript As String)
        ' Reads the "usermgmtgensettings" section. As with the SIP pair, extPassword must be
        ' applied before extConfirmPassword, or the confirmation setter throws.
        newReadIn(quadroScript, "usermgmtgensettings")
    End Sub

    Public Sub New()

    End Sub

    <QuadroSetting()> Public Property extDisplayName() As String
        Get
            extDisplayName = mExtDisplayName
        End Get
        Set(ByVal Value As String)
            mExtDisplayName = Trim(Value)
        End Set
    End Property

    ''' <summary>
    ''' Starts equal to mConfirmPassword's default, "default", so a new object holds a matching
    ''' pair.
    ''' </summary>
    Private mExtPassword As String = "default"
    <QuadroSetting()> Public Property extPassword() As String
        Get
            extPassword = mExtPassword
        End Get
        Set(ByVal Value As String)
            mExtPassword = Trim(Value)
        End Set
    End Property

    Private mConfirmPassword As String = "default"
    <QuadroSetting()> Public Property extConfirmPassword() As String
        Get
            extConfirmPassword = mConfirmPassword
        End Get
        Set(ByVal Value As String)
            ' Same rule as the SIP confirmation: extPassword must already hold the intended
            ' value. The comparison is trimmed and case-sensitive, and a mismatch throws
            ' before anything is stored. A later change to extPassword leaves mConfirmPassword
            ' as it was.
            If Trim(Value) <> Trim(mExtPassword) Then ' Password does not match
                Throw New Exception("Password does not match please enter again")
            End If
            mConfirmPassword = Trim(Value)
        End Set
    End Property

    Private mExtAttachedLine As String = ""
    <QuadroSetting()> Public Property extAttachedLine() As String
        Get
            extAttachedLine = mExtAttachedLine
        End Get
        Set(ByVal Value As String)
            ' Stored trimmed; no check is made here that the line exists.
            mExtAttachedLine = Trim(Value)
        End Set
    End Property

    ''' <summary>
    ''' Its backing field, mshowPublicDir, is declared at the end of the class; where it is declared
    ''' does not matter, because its initializer sets it to True before any constructor body runs.
    ''' </summary>
    <QuadroSetting()> Public Property showPublicDir() As String
        Get
            showPublicDir = mshowPublicDir.ToString
        End Get
        Set(ByVal Value As String)
            setObject(mshowPublicDir, Value)
        End Set
    End Property


    ''' <summary>
    ''' Has no initializer, so it takes the Boolean default of False and callRelay reads "False" on
    ''' a new object.
    ''' </summary>
    Private mCallRelay As Boolean
    <QuadroSetting()> Public Property callRelay() As String
        Get
            callRelay = mCallRelay.ToString
        End Get
        Set(ByVal Value As String)
            setObject(mCallRelay, Value)
        End Set
    End Property


    ''' <summary>
    ''' Also defaults to False; it is independent of callRelay.
    ''' </summary>
    Private mCallPolicy As Boolean
    <QuadroSetting()> Public Property callPolicy() As String
        Get
            callPolicy = mCallPolicy.ToString
        End Get
        Set(ByVal Value As String)
            setObject(mCallPolicy, Value)
        End Set
    End Property

    Private mMailBoxSize As String = "1"
    ''' <summary>
    ''' Held as the trimmed text "1"; no unit conversion or numeric check happens here.
    ''' </summary>
    <QuadroSetting()> Public Property mailboxSize() As String
        Get
            mailboxSize = mMailBoxSize
        End Get
        Set(ByVal Value As String)
            mMailBoxSize = Trim(Value)
        End Set
    End Property

    ''' <summary>
    ''' Declared with True, so showPublicDir reads "True" unless it is set or read in otherwise.
    ''' </summary>
    Private mshowPublicDir As Boolean = True


End Class

' =========================================================================================================== usermgmtvmsettings 

<Serializable()> Public Class clsVMSettings
    Inherits clsBaseExtension

    ''' <summary>
    ''' The two type fields start with different identifier strings; their setters accept any text
    ''' without comparing it with these values.
    ''' </summary>
    Private mVoice_mail_type As String = "voicemail_type_internal"
    Private mExtvoice_mail_type As String = "voicemail_type_extonproxy"

    ''' <summary>
    ''' Both URIs start empty and are stored verbatim, without trimming, unlike the general and SIP
    ''' settings.
    ''' </summary>
    Private mVoiceMailURI As String = ""
    Private mMailBoxURI As String = ""

    Public Sub New(ByVal quadroScript As String)
        ' Reads the "usermgmtvmsettings" section; anything absent keeps the defaults above.
        newReadIn(quadroScript, "usermgmtvmsettings")
    End Sub

    ''' <summary>
    ''' Keeps the internal and extonproxy type defaults and the two empty URIs.
    ''' </summary>
    Public Sub New()
    End Sub

    <QuadroSetting()> Public Property voice_mail_type() As String
        Get
            voice_mail_type = mVoice_mail_type
        End Get
        Set(ByVal value As String)
            mVoice_mail_type = value
        End Set
    End Property


    <QuadroSetting()> Public Property extvoice_mail_type() As String
        Get
            extvoice_mail_type = mExtvoice_mail_type
        End Get
        Set(ByVal value As String)
            mExtvoice_mail_type = value
        End Set
    End Property


    <QuadroSetting()> Public Property VoiceMailURI() As String
        Get
            VoiceMailURI = mVoiceMailURI
        End Get
        Set(ByVal value As String)
            mVoiceMailURI = value
        End Set
    End Property


    <QuadroSetting()> Public Property MailBoxURI() As String
        Get
            MailBoxURI = mMailBoxURI
        End Get
        Set(ByVal value As String)
            mMailBoxURI = value
        End Set
    End Property

End Class
