''' <summary>
''' Round-trips a Quadro config file. clsReadWrite parses a sample into clsMasterSettings entries,
''' and their buildConfigFile(True) text is joined under a VERSION line and saved. A second reader
''' then loads that file, so the first extension can be compared with its reloaded copy.
''' </summary>
Public Class ConfigFileTests
    ''' <summary>
    ''' J5 and J8: a loaded file is written back by Save with every setting it held, line settings
    ''' included, and reads back the same.
    ''' </summary>
    <Fact> Public Sub LoadedFileSavesBackAndReadsTheSame()
        Dim reader As New clsReadWrite
        reader.GetFileContentsQuadroFile(WriteSample(TwoExtensions))
        Assert.Equal("4.1.52", reader.Version)
        Dim first As clsMasterSettings = reader.ExtensionCollection.Item(0)
        ' Both extensions load, in file order.
        Assert.Equal({201, 202}, reader.ExtensionCollection.Cast(Of clsMasterSettings).Select(Function(m) m.extensionNumber))
        Assert.Equal("45 min", first.DND.dnd_duration)
        Assert.Equal("False", first.DND.dnd_notify_on)
        Assert.Equal("Own_Music", first.hold.holdStates)
        Assert.Equal("IP Line 2", reader.ExtensionCollection.Item(1).usermgmtgensettings.extAttachedLine)

        Dim saved As String = "VERSION=" & reader.Version & vbNewLine
        For Each m As clsMasterSettings In reader.ExtensionCollection
            saved &= m.buildConfigFile(True)
        Next
        Dim file As String = Path.Combine(NewFolder(), "saved.txt")
        reader.SaveTextToFile(saved, file)

        Dim again As New clsReadWrite
        again.GetFileContentsQuadroFile(file)
        Dim back As clsMasterSettings = again.ExtensionCollection.Item(0)
        ' Comparing the generated text rather than single fields catches any setting that was
        ' written but not read back, or read but not written.
        Assert.Equal(first.buildConfigFile(True), back.buildConfigFile(True))
        Assert.Equal("Snom 320", back.lineSetting.sip_phonemodel)
        Assert.Contains("extension.201.vms.mailAddress=reception@example.com", System.IO.File.ReadAllText(file))
    End Sub
End Class
