Imports System.Reflection

' The tests answer the windows that open on one message loop, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the modal windows that a job opens while it runs, as a user would: each message box is
''' read into Messages and answered Yes, which the program's callers take as OK as well, and every
''' other window is handed to the answer the test gives, which fills it in and closes it.
''' </summary>
Public Class Dialogs
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly mAnswer As Action(Of Form)

    Public Sub New(Optional ByVal answer As Action(Of Form) = Nothing)
        mAnswer = answer
    End Sub

    ''' <summary>
    ''' Answers an open or save file dialog with the file given, as a user types it in.
    ''' </summary>
    Public Shared Sub PickFile(ByVal dialog As Form, ByVal file As String)
        dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = file
        dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
    End Sub

    ''' <summary>
    ''' Answers a folder dialog with the folder given, as a user picks it and presses OK.
    ''' </summary>
    Public Shared Sub PickFolder(ByVal dialog As Form, ByVal folder As String)
        Dim owner As FolderBrowserDialog = dialog.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialog)
        owner.SelectedPath = folder
        dialog.DialogResult = DialogResult.OK
    End Sub

    Public Sub Run(ByVal job As Action)
        Dim handled As New HashSet(Of Form)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If Not f.Modal OrElse Not handled.Add(f) Then Continue For
                                   Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                                   If text IsNot Nothing Then
                                       Messages.Add(CStr(text.GetValue(f)))
                                       f.DialogResult = DialogResult.Yes
                                   ElseIf mAnswer IsNot Nothing Then
                                       ' Posted, so that a window the answer opens is answered too.
                                       f.BeginInvoke(Sub() mAnswer(f))
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            job()
        Finally
            t.Stop()
            t.Dispose()
        End Try
    End Sub
End Class
