' Stand-in for the commercial tab and command library these programs use (namespace C1.Win.C1Command),
' written for this project because that library is not available here.
' The docking tab is a TabControl and its pages are TabPages. A page raises Click when a person
' picks its tab, by mouse or keyboard; selecting it from code raises nothing.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Linq

Namespace C1.Win.C1Command

    Public Enum TabStyleEnum
        NonTransparent
        Office2003
    End Enum

    Public Enum VisualStyle
        Office2007Blue
        Office2010Black
        Office2016Colorful
    End Enum

    Public Class C1DockingTab
        Inherits TabControl
        Implements ISupportInitialize

        Private ReadOnly _pages As New List(Of C1DockingTabPage)   ' every page in order, hidden ones too
        Private ReadOnly _images As New ImageList() With {.ColorDepth = ColorDepth.Depth32Bit, .ImageSize = New Size(16, 16)}
        Private _initializing, _userPick, _hiding As Boolean

        ''' <summary>Kept as given; the tabs are drawn in the regular style.</summary>
        Public Property SelectedTabBold As Boolean
        Public Property TabsSpacing As Integer
        Public Property TabStyle As TabStyleEnum
        Public Property VisualStyle As VisualStyle
        Public Property VisualStyleBase As VisualStyle

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
        End Sub

        ' A mouse press or key press on the tab strip is a person picking a tab.
        Protected Overrides Sub WndProc(ByRef m As Message)
            Const WM_KEYDOWN As Integer = &H100, WM_LBUTTONDOWN As Integer = &H201
            Dim pick = m.Msg = WM_LBUTTONDOWN OrElse m.Msg = WM_KEYDOWN
            If pick Then _userPick = True
            Try
                MyBase.WndProc(m)
            Finally
                If pick Then _userPick = False
            End Try
        End Sub

        Protected Overrides Function ProcessKeyPreview(ByRef m As Message) As Boolean
            _userPick = True
            Try
                Return MyBase.ProcessKeyPreview(m)
            Finally
                _userPick = False
            End Try
        End Function

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If _userPick AndAlso Not _initializing Then TryCast(SelectedTab, C1DockingTabPage)?.RaiseTabClick()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Dim page = TryCast(e.Control, C1DockingTabPage)
            If page Is Nothing Then Return
            page.Owner = Me
            If Not _pages.Contains(page) Then _pages.Add(page)
            ShowImage(page)
            If Not page.TabVisible Then UpdateTab(page)
        End Sub

        Protected Overrides Sub OnControlRemoved(e As ControlEventArgs)
            MyBase.OnControlRemoved(e)
            Dim page = TryCast(e.Control, C1DockingTabPage)
            If page Is Nothing OrElse _hiding Then Return
            _pages.Remove(page)
            page.Owner = Nothing
        End Sub

        ' Takes a page's tab out of the strip, or puts it back in its place, keeping the selected page.
        Friend Sub UpdateTab(page As C1DockingTabPage)
            If page.TabVisible = TabPages.Contains(page) Then Return
            Dim selected = SelectedTab
            _hiding = True
            Try
                If page.TabVisible Then
                    TabPages.Insert(_pages.TakeWhile(Function(p) p IsNot page).Count(Function(p) TabPages.Contains(p)), page)
                Else
                    TabPages.Remove(page)
                End If
            Finally
                _hiding = False
            End Try
            If selected IsNot Nothing AndAlso selected IsNot SelectedTab AndAlso TabPages.Contains(selected) Then SelectedTab = selected
        End Sub

        Friend Sub ShowImage(page As C1DockingTabPage)
            If page.Image Is Nothing Then
                page.ImageIndex = -1
                Return
            End If
            If ImageList Is Nothing Then ImageList = _images
            _images.Images.Add(page.Image)
            page.ImageIndex = _images.Images.Count - 1
        End Sub
    End Class

    Public Class C1DockingTabPage
        Inherits TabPage

        Private _image As Image
        Private _tabVisible As Boolean = True
        Friend Owner As C1DockingTab

        ''' <summary>Shown on the page's tab, at 16 by 16 pixels.</summary>
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                Owner?.ShowImage(Me)
            End Set
        End Property

        ''' <summary>False takes the page's tab out of the strip; True puts it back in its place.</summary>
        Public Property TabVisible As Boolean
            Get
                Return _tabVisible
            End Get
            Set(value As Boolean)
                _tabVisible = value
                Owner?.UpdateTab(Me)
            End Set
        End Property

        Friend Sub RaiseTabClick()
            OnClick(EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>Holds the form's commands.</summary>
    Public Class C1CommandHolder
        Inherits Component
        Implements ISupportInitialize

        Public ReadOnly Property Commands As New Collection(Of C1Command)
        Public Property Owner As Form

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class C1Command
        Inherits Component

        Public Property Name As String
        Public Property Text As String
        Public Property ShortcutText As String
    End Class

End Namespace
