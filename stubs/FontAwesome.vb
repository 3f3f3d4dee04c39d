' Stand-in for the icon font library behind the FontAwesome.Sharp namespace, written for this
' project because that library is not available here. The icons are drawn as a plain Unicode
' symbol of the system's sans-serif font, in IconColor, IconSize pixels high.
Imports System.ComponentModel
Imports System.Drawing.Text

Namespace FontAwesome.Sharp

    Public Enum IconChar
        None
        PaperPlane
        MailBulk
        Share
        ExclamationTriangle
    End Enum

    Public Enum IconFont
        Auto
    End Enum

    Friend Module IconImages
        ' Draws the symbol standing for an icon on a square transparent bitmap.
        Function Render(icon As IconChar, color As Color, size As Integer) As Bitmap
            If icon = IconChar.None OrElse size <= 0 Then Return Nothing
            Dim symbol = If(icon = IconChar.PaperPlane, ChrW(&H2708), If(icon = IconChar.MailBulk, ChrW(&H2709),
                         If(icon = IconChar.Share, ChrW(&H21AA), ChrW(&H26A0))))
            Dim image As New Bitmap(size, size)
            Using g = Graphics.FromImage(image), font As New Font(FontFamily.GenericSansSerif, size * 0.75F, GraphicsUnit.Pixel),
                  brush As New SolidBrush(color),
                  layout As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                g.TextRenderingHint = TextRenderingHint.AntiAlias
                g.DrawString(symbol, font, brush, New RectangleF(0, 0, size, size), layout)
            End Using
            Return image
        End Function
    End Module

    Public Class IconPictureBox
        Inherits PictureBox
        Implements ISupportInitialize

        Public Sub New()
            SizeMode = PictureBoxSizeMode.CenterImage
        End Sub

        Public Property IconFont As IconFont
        Public Property IconChar As IconChar
        Public Property IconColor As Color = Color.Black
        Public Property IconSize As Integer = 32

        ''' <summary>The icon is drawn once the designer has set it, when the control is shown.</summary>
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            Image = Render(IconChar, IconColor, IconSize)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class IconButton
        Inherits Button

        Public Property IconFont As IconFont
        Public Property IconChar As IconChar
        Public Property IconColor As Color = Color.Black
        Public Property IconSize As Integer = 32

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            Image = Render(IconChar, IconColor, IconSize)
        End Sub
    End Class

End Namespace
