' Stand-in for the Windows scripting runtime's FileSystemObject: there is no COM on this machine.
' clsLoadSettings makes it through CreateObject("Scripting.FileSystemObject") and calls only
' FolderExists, so that is all it holds. The build compiles it into the program.
<System.Runtime.InteropServices.ProgId("Scripting.FileSystemObject")>
Public Class FileSystemObject
    Public Function FolderExists(ByVal FolderSpec As String) As Boolean
        Return System.IO.Directory.Exists(FolderSpec)
    End Function
End Class
