Imports System.Drawing.Printing

Public Class PrintTests
    Private Shared Function PrintJobs() As Integer
        Dim lpstat As Process = Process.Start(New ProcessStartInfo("lpstat", "-W all -o") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim jobs As String = lpstat.StandardOutput.ReadToEnd()
        lpstat.WaitForExit()
        Return jobs.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Length
    End Function

    ''' <summary>
    ''' J16: a list longer than a page prints on more pages, and again the same; Print Preview
    ''' shows the list, and Print sends it to the printer when the print dialog answers OK (a
    ''' CUPS PDF printer stands in for one, see .ci/run).
    ''' </summary>
    <Fact> Public Sub LongListPrintsOnSeveralPages()
        Dim list As New clsCustomCollection
        For n As Integer = 1 To 120
            list.add(New clsMasterSettings(100 + n))
        Next
        Dim printing As New clsPrintExtensions(list)
        Dim preview As New PreviewPrintController
        printing.pDoc.PrintController = preview
        printing.pDoc.Print()
        Dim pages As Integer = preview.GetPreviewPageInfo().Length
        Assert.True(pages > 1)
        printing.pDoc.Print()
        Assert.Equal(pages, preview.GetPreviewPageInfo().Length)

        Dim main As frmMain = MainWindow.Start()
        AddExtension(main, "201", "Reception")
        Dim shown As Boolean
        Dim answers As New Dialogs(Sub(f)
                                       shown = TypeOf f Is PrintPreviewDialog
                                       f.Close()
                                   End Sub)
        answers.Run(Sub() main.PrintpreviewToolStripMenuItem.PerformClick())
        Assert.True(shown)
        Assert.Empty(answers.Messages)

        Dim jobs As Integer = PrintJobs()
        Dim print As New Dialogs(Sub(f) f.DialogResult = DialogResult.OK)
        print.Run(Sub() main.PrintToolStripMenuItem1.PerformClick())
        Assert.Empty(print.Messages)
        Assert.Equal(jobs + 1, PrintJobs())
    End Sub
End Class
