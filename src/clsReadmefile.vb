' Produces the plain-text deployment instructions telling the user which generated files to upload
' to the PBX and in which order.
Imports System.Text
Public Class clsReadmefile


    Sub New()
    End Sub
    ''' <summary>
    ''' The builder is a field rather than a local, so each call to AsDeploymentReadMe appends to
    ''' text from earlier calls instead of starting fresh.
    ''' </summary>
    Private sb As New System.Text.StringBuilder
    Public Function AsDeploymentReadMe() As String
        sb.AppendLine("Order to upload onto the Quadro PBX")
        sb.AppendLine()
        sb.AppendLine("1 upload the extension builder file first (QuadroExtensionBuilder.txt) to create the extensions")
        sb.AppendLine("2 upload line settings file (Extension - Lines.txt) - if you have made one")
        sb.AppendLine("3 upload the extensions configuration file last (Quadro_Manager_Extensions.txt)")
        sb.AppendLine()
        sb.AppendLine("Each extension may also be outputed you can upload these as well if you would like to only deploy a few extensions onto the Quadro PBX")
        Return sb.ToString
    End Function



End Class
