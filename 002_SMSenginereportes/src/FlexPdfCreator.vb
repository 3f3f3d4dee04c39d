Imports C1.C1Pdf
Imports C1.Win.C1FlexGrid

''' <summary>
''' Writes a grid to a landscape PDF: the caption row, then the rows as shown. A row whose
''' UserData is "*" starts a new page, and each page begins with the caption row.
''' </summary>
Public Class FlexPdfCreator

    Private Const Margin As Single = 36
    Private ReadOnly grid As C1FlexGrid
    Private ReadOnly textFont As New Font("Arial", 7)
    Private ReadOnly captionFont As New Font("Arial", 7, FontStyle.Bold)

    Public Sub New(grid As C1FlexGrid)
        Me.grid = grid
    End Sub

    Public Sub Save(filename As String)
        Dim pdf As New C1PdfDocument(Printing.PaperKind.A4, True)
        Dim page As RectangleF = pdf.PageRectangle
        page.Inflate(-Margin, -Margin)
        Dim y As Single = page.Top

        y = DrawRow(pdf, 0, page, y, captionFont)
        For r As Integer = grid.Rows.Fixed To grid.Rows.Count - 1
            If r > grid.Rows.Fixed AndAlso "*".Equals(grid.Rows(r).UserData) Then
                pdf.NewPage()
                y = DrawRow(pdf, 0, page, page.Top, captionFont)
            End If
            y = DrawRow(pdf, r, page, y, textFont)
        Next
        pdf.Save(filename)
    End Sub

    ''' <summary>Draws the row's cells side by side, as wide as the grid shows them; returns where the next row goes.</summary>
    Private Function DrawRow(pdf As C1PdfDocument, row As Integer, page As RectangleF, y As Single, font As Font) As Single
        Dim total As Single = 0
        For c As Integer = grid.Cols.Fixed To grid.Cols.Count - 1
            total += grid.Cols(c).Width
        Next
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
