Imports System.Drawing.Printing

''' <summary>
''' Prints the extension list from a clsCustomCollection of clsMasterSettings. Each PrintPage event
''' draws a header, the column titles and as many rows as fit, picking up where the previous page
''' stopped.
''' </summary>
Public Class clsPrintExtensions

    Public WithEvents pDoc As PrintDocument
    Dim mFont As Font = New Font("arial", 10, FontStyle.Regular)
    Dim mCol As clsCustomCollection
    Dim leftMargin As Single
    Dim topMargin As Single
    Dim rightMargin As Single
    ''' <summary>
    ''' Index of the next collection item to print. It carries over between PrintPage calls so each
    ''' page resumes there, and is reset to 0 after the last item so the document can be printed
    ''' again.
    ''' </summary>
    Dim mcount As Integer = 0
    ''' <summary>
    ''' Shared vertical cursor; PrintHeader leaves it 50 units below the date line, where the column
    ''' titles go.
    ''' </summary>
    Dim yPos As Single = 0
    Dim mPageCount As Integer = 1

    Public Sub New(ByVal col As clsCustomCollection)
        pDoc = New PrintDocument
        mCol = col
    End Sub

    Private Sub pDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pDoc.PrintPage
        printBody(e)
    End Sub

    ''' <summary>
    ''' The local yPos hides the field until the last line copies its value back.
    ''' </summary>
    Private Sub PrintHeader(ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        Dim yPos As Single = topMargin
        Dim Brush As New SolidBrush(Color.Black)
        Dim linePen As New Pen(Color.Black)
        With ev
            .Graphics.DrawString("Quadro Manager - Extension List", mFont, Brush, leftMargin + 20, yPos)
            yPos += mFont.GetHeight(ev.Graphics)
            .Graphics.DrawLine(linePen, leftMargin, yPos, rightMargin, yPos)
            .Graphics.DrawString(Now.ToLongDateString, mFont, Brushes.Black, leftMargin + 20, yPos)
            yPos += mFont.GetHeight(ev.Graphics) / 1.5
        End With
        Brush.Dispose()
        linePen.Dispose()
        Me.yPos = yPos + 50
    End Sub

    Private Sub PrintFooter(ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        Me.yPos = ev.MarginBounds.Bottom - 10
        Dim linePen As New Pen(Color.Black)
        With ev
            .Graphics.DrawLine(linePen, leftMargin, Me.yPos, rightMargin, Me.yPos)
        End With
        linePen.Dispose()
    End Sub

    Private Sub printBody(ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        Dim linesAvailable As Single = 0
        Dim count As Integer
        leftMargin = ev.MarginBounds.Left
        topMargin = ev.MarginBounds.Top
        rightMargin = ev.MarginBounds.Right
        count = 0


        PrintHeader(ev)
        ' The columns start at the left margin, at a quarter of the right margin's x, and at three
        ' quarters of it.
        Dim qtrPage As Single = ev.MarginBounds.Right / 4
        Dim fontTableHeader As Font = New Font("arial", 11, FontStyle.Bold)
        ev.Graphics.DrawString("Ext No.", fontTableHeader, Brushes.Black, leftMargin, Me.yPos, New StringFormat)
        ev.Graphics.DrawString("Extension Name", fontTableHeader, Brushes.Black, qtrPage, Me.yPos, New StringFormat)
        ev.Graphics.DrawString("Attached Line", fontTableHeader, Brushes.Black, qtrPage * 3, Me.yPos, New StringFormat)
        fontTableHeader.Dispose()
        Me.yPos += mFont.GetHeight(ev.Graphics)
        ' Rows start 10 units below the column titles and are spaced one font height plus 3 apart.
        topMargin = Me.yPos + 10
        ' For example, height 1000, topMargin 190 and a line height of 15 give 810/15 = 54 rows.
        linesAvailable = (ev.MarginBounds.Height - topMargin) / (mFont.GetHeight(ev.Graphics) + 3)
        While count < linesAvailable
            ' When the collection runs out, printing ends and the counters are reset for the next
            ' print.
            If mcount > mCol.Count - 1 Then
                ev.HasMorePages = False
                mcount = 0
                Me.yPos = 0
                Exit Sub
            End If

            Dim item As clsMasterSettings
            item = mCol.Item(mcount)
            With item

                Me.yPos = topMargin + (count * (mFont.GetHeight(ev.Graphics) + 3))
                ev.Graphics.DrawString(.extensionNumber, mFont, Brushes.Black, leftMargin, Me.yPos, New StringFormat)
                ev.Graphics.DrawString(.UserSettings.UserDisplayName, mFont, Brushes.Black, qtrPage, Me.yPos, New StringFormat)
                ev.Graphics.DrawString(.usermgmtgensettings.extAttachedLine, mFont, Brushes.Black, qtrPage * 3, Me.yPos, New StringFormat)
            End With
            mcount += 1
            count += 1
        End While
        ' If items remain after a full page, HasMorePages requests another PrintPage call.
        If mcount <= mCol.Count - 1 Then
            ev.HasMorePages = True
        Else
            ev.HasMorePages = False
            mcount = 0
        End If
    End Sub
End Class
