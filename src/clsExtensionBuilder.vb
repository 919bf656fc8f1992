Option Strict On
Imports System.Text
Public Class clsExtensionBuilder
    Private mVersion As String
    ''' <summary>
    ''' Settings object read on every BuilderFile call, so the output reflects its extensionNumber
    ''' at that moment.
    ''' </summary>
    Private mMaster As clsMasterSettings
    Public Sub New(ByVal version As String, ByVal Master As clsMasterSettings)
        Me.mVersion = version
        Me.mMaster = Master
    End Sub
    ''' <summary>
    ''' For extension 105 this gives "usermanagementadd.ext_name=105", then ext_type=1, then
    ''' commit=1.
    ''' </summary>
    Public Function BuilderFile() As String
        Dim sb As New StringBuilder
        With sb
            .AppendLine("usermanagementadd.ext_name=" & mMaster.extensionNumber)
            ' The type is fixed at 1 whatever the settings hold.
            .AppendLine("usermanagementadd.ext_type=" & 1)
            .AppendLine("commit=1")
        End With
        ' AppendLine ends each line with Environment.NewLine, so the text ends with a trailing
        ' line break.
        Return sb.ToString
    End Function
End Class
