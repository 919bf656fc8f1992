''' <summary>
''' The rules that reading, editing and writing extensions rest on.
''' </summary>
Public Class RulesTests
    ''' <summary>
    ''' Text from a file becomes a Boolean as setObject reads it, and is written as ON or empty.
    ''' </summary>
    <Fact> Public Sub TextToBooleanRule()
        Dim dnd As New clsDnd
        Dim read As New List(Of String)
        For Each text As String In {"", "on", "TRUE", "maybe", "False", "ON"}
            dnd.dnd_notify_on = text
            read.Add(dnd.dnd_notify_on)
        Next
        Assert.Equal({"False", "True", "True", "True", "False", "True"}, read)
        Assert.Contains(".dnd_notify_on=ON", dnd.Base_output_ToString("extension.1.dnd"))
        dnd.dnd_notify_on = "FALSE"
        Assert.Contains(".dnd_notify_on=" & Environment.NewLine, dnd.Base_output_ToString("extension.1.dnd"))
    End Sub

    ''' <summary>
    ''' "default" values are not written, and a disabled voice mail leaves out the vms group.
    ''' </summary>
    <Fact> Public Sub DefaultsAndDisabledVoiceMailAreNotWritten()
        Dim ext As New clsMasterSettings(105)
        Assert.DoesNotContain("sipPassword=", ext.buildConfigFile())
        Assert.Contains("extension.105.vms.maxMailDuration=5", ext.buildConfigFile())
        ext.sipSettings.sipPassword = "4321"
        ext.UsermgmtVMSettings.voice_mail_type = "voicemail_type_disable"
        Assert.Contains("extension.105.usermgmtsipsettings.sipPassword=4321", ext.buildConfigFile())
        Assert.DoesNotContain(".vms.", ext.buildConfigFile())
    End Sub

    ''' <summary>
    ''' A confirmation must match its password, trimmed and in the same letter case; a mismatch
    ''' keeps the old confirmation.
    ''' </summary>
    <Fact> Public Sub PasswordConfirmations()
        Dim ext As New clsMasterSettings(105)
        ext.sipSettings.sipPassword = "Secret"
        ext.sipSettings.sipConfirmPassword = " Secret "
        Assert.Equal("Secret", ext.sipSettings.sipConfirmPassword)
        Assert.Equal("Password does not match please enter again", Assert.Throws(Of Exception)(Sub() ext.sipSettings.sipConfirmPassword = "other").Message)
        Assert.Equal("Secret", ext.sipSettings.sipConfirmPassword)
        ext.usermgmtgensettings.extPassword = "1234"
        Assert.Throws(Of Exception)(Sub() ext.usermgmtgensettings.extConfirmPassword = "9999")
        Assert.Equal("default", ext.usermgmtgensettings.extConfirmPassword)
    End Sub

    ''' <summary>
    ''' The next number follows the highest one, 1 for an empty list; a number is used once only.
    ''' </summary>
    <Fact> Public Sub NextNumberAndDuplicates()
        Dim list As New clsCustomCollection
        Assert.Equal(1, list.LastExtensionPlusOne())
        list.add(New clsMasterSettings(300))
        list.add(New clsMasterSettings(5))
        Assert.Equal(301, list.LastExtensionPlusOne())
        Assert.Throws(Of Exception)(Sub() list.add(New clsMasterSettings(5)))
        Assert.Equal(2, list.Count)
    End Sub
End Class
