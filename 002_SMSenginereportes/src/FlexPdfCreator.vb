Imports C1.C1Pdf
Imports C1.Win.C1FlexGrid

''' <summary>
''' Writes a grid to a landscape PDF: the caption row, then the rows as shown. A row whose
''' UserData is "*" starts a new page, and each page begins with the caption row.
''' </summary>
Public Class FlexPdfCreator

    Private Const Margin As Single = 36
    Private ReadOnly grid As C1FlexGrid
    Private textFont, captionFont As Font
    Private total As Single

    Public Sub New(grid As C1FlexGrid)
        Me.grid = grid
    End Sub

    Public Sub Save(filename As String)
        Dim pdf As New C1PdfDocument(Printing.PaperKind.A4, True)
        Dim page As RectangleF = pdf.PageRectangle
        page.Inflate(-Margin, -Margin)
        total = 0
        For c As Integer = grid.Cols.Fixed To grid.Cols.Count - 1
            total += grid.Cols(c).Width
        Next
        ' A grid wider than the page (its pixels at 3/4 point) gets a smaller type, so what it shows whole stays whole.
        Dim size As Single = Math.Min(7, grid.Font.SizeInPoints * page.Width / (total * 0.75F))
        textFont = New Font("Arial", size)
        captionFont = New Font("Arial", size, FontStyle.Bold)
        Dim y As Single = DrawRow(pdf, 0, page, page.Top, captionFont)
        Dim top As Single = y
        For r As Integer = grid.Rows.Fixed To grid.Rows.Count - 1
            ' The rows a filter hides are left out; a row shown that no longer fits starts a page too.
            If Not grid.Rows(r).Visible Then Continue For
            If y > top AndAlso ("*".Equals(grid.Rows(r).UserData) OrElse y + size * 1.2F > page.Bottom) Then
                pdf.NewPage()
                y = DrawRow(pdf, 0, page, page.Top, captionFont)
            End If
            y = DrawRow(pdf, r, page, y, textFont)
        Next
        pdf.Save(filename)
    End Sub

    ''' <summary>Draws the row's cells side by side, as wide as the grid shows them; returns where the next row goes.</summary>
    Private Function DrawRow(pdf As C1PdfDocument, row As Integer, page As RectangleF, y As Single, font As Font) As Single
        Dim height As Single = font.SizeInPoints * 1.2F
        Dim x As Single = page.Left
        For c As Integer = grid.Cols.Fixed To grid.Cols.Count - 1
            Dim width As Single = page.Width * grid.Cols(c).Width / total
            pdf.DrawString(grid.GetDataDisplay(row, c), font, Brushes.Black, New RectangleF(x, y, width - 2, height))
            x += width
        Next
        Return y + height
    End Function
End Class
