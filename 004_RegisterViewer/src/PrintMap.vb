Imports System.Drawing.Printing

''' <summary>
''' filePath is shared by all instances and must be set before Printing is called.
''' </summary>
Public Class PrintMap
    Private printFont As Font
    Private streamToPrint As System.IO.StreamReader
    Public Shared filePath As String

    ' The PrintPage event is raised for each page to be printed.
    Private Sub pd_PrintPage(ByVal sender As Object, _
       ByVal ev As System.Drawing.Printing.PrintPageEventArgs)

        Dim linesPerPage As Single = 0
        Dim yPos As Single = 0
        Dim count As Integer = 0
        Dim leftMargin As Single = ev.MarginBounds.Left
        Dim topMargin As Single = ev.MarginBounds.Top
        Dim line As String = Nothing

        ' Mono draws a print page in points, not in the hundredths of an inch that MarginBounds and
        ' the font height are given in, so its page is scaled to match.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then ev.Graphics.ScaleTransform(0.72F, 0.72F)

        ' Calculate the number of lines per page.
        linesPerPage = ev.MarginBounds.Height / _
           printFont.GetHeight(ev.Graphics)

        ' Print each line of the file.
        While count < linesPerPage
            ' The reader persists across PrintPage events, so each page continues where the
            ' previous one stopped.
            line = streamToPrint.ReadLine()
            If line Is Nothing Then Exit While
            yPos = topMargin + (count * printFont.GetHeight(ev.Graphics))
            ev.Graphics.DrawString(line, printFont, Brushes.Black, _
               leftMargin, yPos, New StringFormat())
            count += 1
        End While

        ' If more lines exist, print another page.
        If Not (line Is Nothing) Then
            ' line is non-null only when the loop stopped because the page was full.
            ev.HasMorePages = True
        Else
            ev.HasMorePages = False
        End If
    End Sub

    ' Print the file.
    Public Sub Printing()
        Try
            streamToPrint = New System.IO.StreamReader(PrintMap.filePath)
            Try
                ' A fixed-width font keeps the space-separated columns of the register map
                ' aligned.
                printFont = New Font("Courier New", 8)
                Dim pd As New System.Drawing.Printing.PrintDocument()
                AddHandler pd.PrintPage, AddressOf pd_PrintPage
                With pd.DefaultPageSettings.Margins
                    ' Margins are in hundredths of an inch, so 50 is half an inch.
                    .Top = 50
                    .Bottom = 50
                End With
                ' Print raises PrintPage for each page before returning, so the stream is
                ' closed only after the last page.
                pd.Print()
            Finally
                streamToPrint.Close()
            End Try
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
End Class
