' Stand-in for four parts of the commercial control library these programs use (namespaces
' C1.Win.C1SplitContainer, C1.Win.C1SuperTooltip, C1.Win.C1Input and C1.C1Excel), written for this
' project because that library is not available here.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Linq

Namespace C1.Win.C1SplitContainer

    Public Enum PanelDockStyle
        Fill
        Top
    End Enum

    Public Enum ToolTipGradient
        Blue
    End Enum

    ''' <summary>
    ''' Panels stacked from the top in the order added, each under a caption strip showing its Text.
    ''' A panel docked Top keeps its height (SizeRatio percent of the container when set, otherwise its
    ''' Height); the first panel docked Fill, or else the last, takes the rest. The bars between panels drag.
    ''' </summary>
    Public Class C1SplitContainer
        Inherits Panel
        Implements ISupportInitialize

        Private Const CaptionHeight As Integer = 21, BarHeight As Integer = 5
        Private _dragged As C1SplitterPanel

        Public Sub New()
            Panels = New C1SplitterPanelCollection(Me)
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        Public ReadOnly Property Panels As C1SplitterPanelCollection
        Public Property SplitterColor As Color = SystemColors.ControlDark
        Public Property FixedLineColor As Color = SystemColors.ControlDark
        Public Property CollapsingAreaColor As Color = SystemColors.ControlLight
        Public Property CollapsingCueColor As Color = SystemColors.ControlDarkDark
        Public Property ToolTipGradient As ToolTipGradient
        Public Property UseParentVisualStyle As Boolean = True

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
            PerformLayout()
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            If Panels.Count = 0 Then Return
            Dim room = Math.Max(0, ClientSize.Height - BarHeight * (Panels.Count - 1))
            Dim filler = Flexible()
            Dim heights = Panels.Select(Function(p) If(p Is filler, 0, Wanted(p, room))).ToList()
            heights(Panels.IndexOf(filler)) = Math.Max(CaptionHeight, room - heights.Sum())
            Dim top = 0
            For i = 0 To Panels.Count - 1
                Panels(i).SetBounds(0, top + CaptionHeight, ClientSize.Width, heights(i) - CaptionHeight)
                top += heights(i) + BarHeight
            Next
        End Sub

        ' The panel that takes the height the others leave: the first docked Fill, else the last.
        Private Function Flexible() As C1SplitterPanel
            Return If(Panels.FirstOrDefault(Function(p) p.Dock = PanelDockStyle.Fill), Panels(Panels.Count - 1))
        End Function

        Private Shared Function Wanted(p As C1SplitterPanel, room As Integer) As Integer
            Dim height = If(p.SizeRatio > 0, CInt(room * p.SizeRatio / 100), p.Height + CaptionHeight)
            Return Math.Max(CaptionHeight, Math.Min(height, room - CaptionHeight))
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using caption As New SolidBrush(CollapsingAreaColor), bar As New SolidBrush(SplitterColor), line As New Pen(FixedLineColor),
                  bold As New Font(Font, FontStyle.Bold)
                For i = 0 To Panels.Count - 1
                    Dim p = Panels(i)
                    Dim strip As New Rectangle(0, p.Top - CaptionHeight, ClientSize.Width, CaptionHeight)
                    e.Graphics.FillRectangle(caption, strip)
                    e.Graphics.DrawLine(line, strip.Left, strip.Bottom - 1, strip.Right, strip.Bottom - 1)
                    TextRenderer.DrawText(e.Graphics, p.Text, bold, strip, ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
                    If i < Panels.Count - 1 Then e.Graphics.FillRectangle(bar, 0, p.Bottom, ClientSize.Width, BarHeight)
                Next
            End Using
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            _dragged = PanelAboveBar(e.Y)
        End Sub

        ' Dragging a bar resizes the panel above it, or the one below when the one above is the flexible one.
        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If _dragged Is Nothing Then
                Cursor = If(PanelAboveBar(e.Y) Is Nothing, Cursors.Default, Cursors.HSplit)
                Return
            End If
            Dim resized = _dragged, height = e.Y - (_dragged.Top - CaptionHeight)
            If _dragged Is Flexible() Then
                resized = Panels(Panels.IndexOf(_dragged) + 1)
                height = resized.Bottom - e.Y - BarHeight
            End If
            height = Math.Max(CaptionHeight, height)
            If resized.SizeRatio > 0 Then
                resized.SizeRatio = height * 100.0 / Math.Max(1, ClientSize.Height - BarHeight * (Panels.Count - 1))
            Else
                resized.Height = height - CaptionHeight
            End If
            PerformLayout()
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            _dragged = Nothing
        End Sub

        Private Function PanelAboveBar(y As Integer) As C1SplitterPanel
            For i = 0 To Panels.Count - 2
                If y >= Panels(i).Bottom AndAlso y < Panels(i).Bottom + BarHeight Then Return Panels(i)
            Next
            Return Nothing
        End Function
    End Class

    Public Class C1SplitterPanelCollection
        Inherits Collection(Of C1SplitterPanel)

        Private ReadOnly _owner As Control

        Friend Sub New(owner As Control)
            _owner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As C1SplitterPanel)
            MyBase.InsertItem(index, item)
            _owner.Controls.Add(item)
            _owner.PerformLayout()
        End Sub
    End Class

    Public Class C1SplitterPanel
        Inherits Panel

        Private _dock As PanelDockStyle
        Private _sizeRatio As Double

        Public Sub New()
            AutoScroll = True
        End Sub

        Public Shadows Property Dock As PanelDockStyle
            Get
                Return _dock
            End Get
            Set(value As PanelDockStyle)
                _dock = value
                Parent?.PerformLayout()
            End Set
        End Property

        ''' <summary>Height as a percentage of the container; 0 uses Height instead.</summary>
        Public Property SizeRatio As Double
            Get
                Return _sizeRatio
            End Get
            Set(value As Double)
                _sizeRatio = value
                Parent?.PerformLayout()
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Parent?.Invalidate()
        End Sub
    End Class

End Namespace

Namespace C1.Win.C1SuperTooltip

    Public Enum BackgroundGradient
        Light
    End Enum

    ''' <summary>A plain tooltip: the text set for a control shows when the mouse rests on it.</summary>
    Public Class C1SuperTooltip
        Inherits ToolTip

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property BackgroundGradient As BackgroundGradient
        ''' <summary>Kept as given; the tip uses the system's tooltip font.</summary>
        Public Property Font As Font
    End Class

End Namespace

Namespace C1.Win.C1Input

    Public Enum VisualStyle
        Office2007Blue
        Professional
    End Enum

    ''' <summary>A TextBox whose Value is its text.</summary>
    Public Class C1TextBox
        Inherits TextBox
        Implements ISupportInitialize

        ''' <summary>Raised on every change of the text, just after TextChanged.</summary>
        Public Event ValueChanged As EventHandler

        Public Property Value As Object
            Get
                Return Text
            End Get
            Set(value As Object)
                Text = If(value Is Nothing OrElse TypeOf value Is DBNull, "", Convert.ToString(value))
            End Set
        End Property

        Public Property VisualStyle As VisualStyle
        Public Property VisualStyleBaseStyle As VisualStyle

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace

Namespace C1.C1Excel

    Public Enum CompatibilityMode
        Excel2007
    End Enum

    ''' <summary>An Excel workbook component; the programs only set it up.</summary>
    Public Class C1XLBook
        Inherits Component

        Public Property CompatibilityMode As CompatibilityMode
        Public Property KeepFormulas As Boolean = True
    End Class

End Namespace
