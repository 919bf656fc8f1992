''' <summary>
''' Config files as the PBX and this program write them, and a folder of its own for each test.
''' </summary>
Public Module Samples
    ''' <summary>
    ''' Holds extensions 201 and 202, with one line of 201 placed after 202's lines, an empty value
    ''' for dnd_notify_on, and a CRLF after every line including the last.
    ''' </summary>
    Public Const TwoExtensions As String =
        "VERSION=4.1.52" & vbCrLf &
        "extension.201.usersettings.UserDisplayName=Reception" & vbCrLf &
        "extension.201.dnd.dnd_duration=45 min" & vbCrLf &
        "extension.201.dnd.dnd_notify_on=" & vbCrLf &
        "extension.201.vms.mailAddress=reception@example.com" & vbCrLf &
        "extension.201.usermgmtsipsettings.sipPassword=secret" & vbCrLf &
        "extension.201.usermgmtsipsettings.sipConfirmPassword=secret" & vbCrLf &
        "extension.201.linesettings.SIPLine=3" & vbCrLf &
        "extension.201.linesettings.sip_phonemodel=Snom 320" & vbCrLf &
        "extension.202.usersettings.UserDisplayName=Front desk" & vbCrLf &
        "extension.202.usermgmtgensettings.extAttachedLine=IP Line 2" & vbCrLf &
        "extension.201.hold.holdStates=Own_Music" & vbCrLf

    Public Function NewFolder() As String
        ' The "N" format gives 32 hex digits without hyphens, so each call yields a distinct
        ' folder under the temp path.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "qem-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    Public Function WriteSample(ByVal text As String) As String
        ' A fresh folder per call lets every sample use the same file name without clashing.
        Dim file As String = Path.Combine(NewFolder(), "Quadro.txt")
        System.IO.File.WriteAllText(file, text)
        Return file
    End Function
End Module
