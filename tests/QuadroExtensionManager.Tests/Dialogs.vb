Imports System.Reflection

''' <summary>
''' Answers the modal windows that a job opens while it runs, as a user would: each message box is
''' read into Messages and answered with Reply, and every other window is handed to the answer
''' the test gives, which fills it in and closes it.
''' </summary>
Public Class Dialogs
    Public ReadOnly Messages As New List(Of String)
    Public Reply As DialogResult = DialogResult.Yes
    Private ReadOnly mAnswer As Action(Of Form)

    Public Sub New(Optional ByVal answer As Action(Of Form) = Nothing)
        mAnswer = answer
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
                                       f.DialogResult = Reply
                                   ElseIf mAnswer IsNot Nothing Then
                                       mAnswer(f)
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
