' Stand-in for the commercial PDF library these programs use (namespace C1.C1Pdf), written for this
' project because that library is not available here. It keeps the text drawn on each page and
' writes the pages with the iTextSharp.LGPLv2.Core package.
' Mono 6.8 hands no file to a file opener in Process.Start(file): it only runs a file that is
' executable. So on Unix the saved file begins with the line "#!/usr/bin/env xdg-open" (PDF readers
' skip what comes before the %PDF header) and is made executable, and Process.Start(file) then
' passes it to xdg-open (stubs/xdg-open, or the desktop's own).
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Namespace C1.C1Pdf

    Public Class C1PdfDocument
        Inherits System.ComponentModel.Component

        Private Class TextItem
            Public Text As String
            Public Font As System.Drawing.Font
            Public Bounds As System.Drawing.RectangleF
        End Class

        Private ReadOnly paper As Rectangle
        Private ReadOnly pages As New List(Of List(Of TextItem)) From {New List(Of TextItem)}

        Public Property RotateAngle As Single
        Public Property UseFastTextOut As Boolean
        Public Property UseFileCaching As Boolean

        Public Sub New()
            Me.New(System.Drawing.Printing.PaperKind.Letter, False)
        End Sub

        Public Sub New(paperKind As System.Drawing.Printing.PaperKind, landscape As Boolean)
            paper = If(paperKind = System.Drawing.Printing.PaperKind.A4, PageSize.A4, PageSize.Letter)
            If landscape Then paper = paper.Rotate()
        End Sub

        ''' <summary>The page in points, origin at the top left.</summary>
        Public ReadOnly Property PageRectangle As System.Drawing.RectangleF
            Get
                Return New System.Drawing.RectangleF(0, 0, paper.Width, paper.Height)
            End Get
        End Property

        ''' <summary>Draws text in black inside the rectangle (in points); what does not fit is cut.</summary>
        Public Sub DrawString(text As String, font As System.Drawing.Font, brush As System.Drawing.Brush, rc As System.Drawing.RectangleF)
            pages(pages.Count - 1).Add(New TextItem With {.Text = text, .Font = font, .Bounds = rc})
        End Sub

        Public Sub NewPage()
            pages.Add(New List(Of TextItem))
        End Sub

        Public Sub Save(fileName As String)
            Dim doc As New Document(paper, 0, 0, 0, 0)
            Dim onUnix As Boolean = Environment.OSVersion.Platform = PlatformID.Unix
            Using stream As New IO.FileStream(fileName, IO.FileMode.Create)
                If onUnix Then stream.Write(Text.Encoding.ASCII.GetBytes(Opener), 0, Opener.Length)
                Dim writer As PdfWriter = PdfWriter.GetInstance(doc, stream)
                doc.Open()
                For Each page In pages
                    doc.NewPage()
                    writer.PageEmpty = False
                    For Each item In page
                        Dim column As New ColumnText(writer.DirectContent)
                        Dim b = item.Bounds
                        column.SetSimpleColumn(b.Left, paper.Height - b.Bottom, b.Right, paper.Height - b.Top, item.Font.Size, Element.ALIGN_LEFT)
                        column.AddText(New Phrase(item.Text, FontFactory.GetFont(If(item.Font.Bold, FontFactory.HELVETICA_BOLD, FontFactory.HELVETICA), item.Font.SizeInPoints)))
                        column.Go()
                    Next
                Next
                doc.Close()
            End Using
            If onUnix Then chmod(fileName, &O755)
        End Sub

        Private Const Opener As String = "#!/usr/bin/env xdg-open" & vbLf

        <Runtime.InteropServices.DllImport("libc")>
        Private Shared Function chmod(path As String, mode As Integer) As Integer
        End Function
    End Class
End Namespace
