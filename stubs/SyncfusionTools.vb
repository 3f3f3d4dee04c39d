' Stand-in for the commercial control library behind the Syncfusion.Windows.Forms, .Tools,
' Syncfusion.Drawing and Syncfusion.WinForms.Controls namespaces, written for this project because
' that library is not available here. Each control is the matching Windows Forms control; the
' theme and look settings the designer sets are kept but not drawn.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports Syncfusion.Drawing
Imports Syncfusion.Windows.Forms

Namespace Syncfusion.Drawing

    Public Enum GradientStyle
        ForwardDiagonal
    End Enum

    ''' <summary>A gradient over the given colours.</summary>
    Public Class BrushInfo
        Friend ReadOnly GradientStyle As GradientStyle
        Friend ReadOnly Colors As Color()

        Public Sub New(style As GradientStyle, colors As Color())
            GradientStyle = style
            Me.Colors = colors
        End Sub
    End Class

End Namespace

Namespace Syncfusion.Windows.Forms

    Public Enum VisualStyle
        Metro
    End Enum

    ''' <summary>Scroll bar colours of the metro look; nothing is drawn with them here.</summary>
    Public Class MetroColorTable
    End Class

End Namespace

Namespace Syncfusion.Windows.Forms.Tools

    ''' <summary>Tab look named by TabControlAdv.TabStyle; the tabs keep the plain look.</summary>
    Public Class TabRendererDockingWhidbey
    End Class

    Public Class TabControlAdv
        Inherits TabControl
        Implements ISupportInitialize

        Public Property ActiveTabFont As Font
        Public Property BeforeTouchSize As Size
        Public Property TabPanelBackColor As Color
        Public Property TabStyle As Type
        Public Property ThemeName As String

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class TabPageAdv
        Inherits TabPage

        Public Property Image As Image
        Public Property ImageSize As Size
        Public Property ShowCloseButton As Boolean
        Public Property ThemesEnabled As Boolean
    End Class

    ''' <summary>A combo box over DataSource showing DisplayMember.</summary>
    Public Class MultiColumnComboBox
        Inherits ComboBox
        Implements ISupportInitialize

        Public Property AllowFiltering As Boolean
        Public Property AllowNewText As Boolean
        Public Property AlphaBlendSelectionColor As Color
        Public Property BeforeTouchSize As Size
        Public Property Border3DStyle As Border3DStyle
        Public Property Filter As Predicate(Of Object)
        Public Property MetroColor As Color
        Public Property ScrollMetroColorTable As MetroColorTable
        Public Property Style As VisualStyle
        Public Property ThemeName As String

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A panel painted with the gradient of BackgroundColor.</summary>
    Public Class GradientPanel
        Inherits Panel
        Implements ISupportInitialize

        Private brush As BrushInfo

        Public Sub New()
            ResizeRedraw = True
        End Sub

        Public Property Border3DStyle As Border3DStyle

        Public Property BackgroundColor As BrushInfo
            Get
                Return brush
            End Get
            Set(value As BrushInfo)
                brush = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            Dim area = ClientRectangle
            If brush Is Nothing OrElse brush.Colors Is Nothing OrElse brush.Colors.Length = 0 OrElse area.Width = 0 OrElse area.Height = 0 Then
                MyBase.OnPaintBackground(e)
            ElseIf brush.Colors.Length = 1 Then
                Using fill As New SolidBrush(brush.Colors(0))
                    e.Graphics.FillRectangle(fill, area)
                End Using
            Else
                ' Colors.Length is at least two on this branch, so last is at least 1 and i / last
                ' never divides by zero. Three colours sit at positions 0, 0.5 and 1. The blend
                ' always runs top-left to bottom-right, because GradientStyle is never read.
                Dim last = brush.Colors.Length - 1
                Using fill As New LinearGradientBrush(area, brush.Colors(0), brush.Colors(last), LinearGradientMode.ForwardDiagonal)
                    fill.InterpolationColors = New ColorBlend With {
                        .Colors = brush.Colors,
                        .Positions = Enumerable.Range(0, last + 1).Select(Function(i) CSng(i / last)).ToArray()}
                    e.Graphics.FillRectangle(fill, area)
                End Using
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace Syncfusion.WinForms.Controls

    ''' <summary>A flat button; Style.BackColor and Style.ForeColor colour the button itself.</summary>
    Public Class SfButton
        Inherits Button

        Public Sub New()
            FlatStyle = FlatStyle.Flat
            Style = New ButtonStyleInfo(Me)
        End Sub

        Public ReadOnly Property Style As ButtonStyleInfo
    End Class

    Public Class ButtonStyleInfo
        Private ReadOnly owner As Button

        Friend Sub New(owner As Button)
            Me.owner = owner
        End Sub

        Public Property BackColor As Color
            Get
                Return owner.BackColor
            End Get
            Set(value As Color)
                owner.BackColor = value
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return owner.ForeColor
            End Get
            Set(value As Color)
                owner.ForeColor = value
            End Set
        End Property
    End Class

End Namespace
