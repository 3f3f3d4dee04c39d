' Stand-in for ComponentOne's C1.Win.C1Ribbon, written for this project (the vendor library is not available here).
' This file: the ribbon and status bar controls, their tabs, groups and collections.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace C1.Win.C1Ribbon

    Public Enum VisualStyle
        Office2010Black
        Office2016Colorful
    End Enum

    Public Enum ContextualTabColor
        Green
        Magenta
        Orange
        Purple
        Yellow
    End Enum

    ''' <summary>Base of every ribbon part that is a component: it knows its parent in the tree.</summary>
    Public MustInherit Class RibbonComponent
        Inherits Component

        Public Property Name As String
        Friend ParentNode As Object

        ''' <summary>The ribbon or status bar this part ends up in, if any.</summary>
        Friend ReadOnly Property Host As RibbonHostControl
            Get
                Dim node As Object = ParentNode
                Do While TypeOf node Is RibbonComponent
                    node = DirectCast(node, RibbonComponent).ParentNode
                Loop
                Return TryCast(node, RibbonHostControl)
            End Get
        End Property

        ''' <summary>Tells the host that what it shows must be rebuilt.</summary>
        Friend Sub Changed()
            Dim h = Host
            If h IsNot Nothing Then h.Changed()
        End Sub
    End Class

    ''' <summary>A list of ribbon parts; it sets each part's parent and reports every change.</summary>
    Public Class RibbonCollection(Of T As RibbonComponent)
        Inherits Collection(Of T)

        Private ReadOnly _owner As Object

        ''' <summary>index -1 means cleared; otherwise added and/or removed is set.</summary>
        Friend Event Changed(index As Integer, added As T, removed As T)

        Friend Sub New(owner As Object)
            _owner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            item.ParentNode = _owner
            RaiseEvent Changed(index, item, Nothing)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim item = Me(index)
            MyBase.RemoveItem(index)
            item.ParentNode = Nothing
            RaiseEvent Changed(index, Nothing, item)
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As T)
            RemoveItem(index)
            InsertItem(index, item)
        End Sub

        Protected Overrides Sub ClearItems()
            For Each part In Me
                part.ParentNode = Nothing
            Next
            MyBase.ClearItems()
            RaiseEvent Changed(-1, Nothing, Nothing)
        End Sub
    End Class

    Public Class RibbonItemCollection
        Inherits RibbonCollection(Of RibbonItem)

        Friend Sub New(owner As Object)
            MyBase.New(owner)
        End Sub

        ''' <summary>Adds a button showing the text (how a combo box gets its entries).</summary>
        Public Overloads Function Add(text As String) As RibbonButton
            Dim b As New RibbonButton() With {.Text = text}
            Add(b)
            Return b
        End Function

        Public Sub ClearAndDisposeItems()
            Dim old = Me.ToArray()
            Clear()
            For Each part In old
                part.Dispose()
            Next
        End Sub
    End Class

    ''' <summary>Base of the ribbon and the status bar: initialisation, rebuilding and layout of item controls.</summary>
    Public MustInherit Class RibbonHostControl
        Inherits Control
        Implements ISupportInitialize

        Private _init As Integer
        Private _busy As Boolean
        Private ReadOnly _placed As New List(Of Control)

        ''' <summary>
        ''' Nothing in either host control reads VisualStyle, so the ribbon and status bar keep the
        ''' plain WinForms look. ComponentOne's controls, by contrast, repaint themselves in the
        ''' chosen Office style.
        ''' </summary>
        Public Property VisualStyle As VisualStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _init = Math.Max(0, _init - 1)
            Changed()
        End Sub

        Friend ReadOnly Property Initializing As Boolean
            Get
                Return _init > 0
            End Get
        End Property

        ''' <summary>Rebuilds the shown controls, unless between BeginInit and EndInit.</summary>
        Friend Sub Changed()
            If _init > 0 OrElse _busy Then Return
            _busy = True
            SuspendLayout()
            Try
                Build()
            Finally
                ResumeLayout()
                _busy = False
            End Try
        End Sub

        Protected MustOverride Sub Build()

        ''' <summary>Lays out again after the control of an item changed size.</summary>
        Protected MustOverride Sub Arrange(view As Control)

        Protected Sub Place(item As RibbonItem, parent As Control, inStatusBar As Boolean)
            parent.Controls.Add(item.View)
            item.Prepare(inStatusBar)
            AddHandler item.View.SizeChanged, AddressOf ViewResized
            _placed.Add(item.View)
        End Sub

        ''' <summary>Takes every item control out of the shown controls (the items keep them).</summary>
        Protected Sub Release()
            For Each v In _placed
                RemoveHandler v.SizeChanged, AddressOf ViewResized
                If v.Parent IsNot Nothing Then v.Parent.Controls.Remove(v)
            Next
            _placed.Clear()
        End Sub

        Private Sub ViewResized(sender As Object, e As EventArgs)
            If _busy Then Return
            _busy = True
            Try
                Arrange(DirectCast(sender, Control))
            Finally
                _busy = False
            End Try
        End Sub
    End Class

    Public Class RibbonToolTipSettings
        Public Property IsBalloon As Boolean
            Get
                Return RibbonItem.Tips.IsBalloon
            End Get
            Set(value As Boolean)
                RibbonItem.Tips.IsBalloon = value
            End Set
        End Property
    End Class

    Public Class RibbonApplicationMenu
        Inherits RibbonComponent
        ''' <summary>
        ''' LargeImage is only kept, and no application menu button is drawn. ComponentOne's
        ''' C1Ribbon shows its application menu button with this image.
        ''' </summary>
        Public Property LargeImage As Image
    End Class

    Public Class RibbonConfigToolBar
        Inherits RibbonComponent
    End Class

    ''' <summary>
    ''' The Quick Access Toolbar here holds no items and is never drawn. In ComponentOne's ribbon it
    ''' shows its items next to the tabs.
    ''' </summary>
    Public Class RibbonQat
        Inherits RibbonComponent
    End Class

    Public Class RibbonGroup
        Inherits RibbonComponent

        Private _text As String

        Public Sub New()
            Items = New RibbonItemCollection(Me)
            AddHandler Items.Changed, Sub() Changed()
        End Sub

        Public ReadOnly Property Items As RibbonItemCollection

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                Changed()
            End Set
        End Property
    End Class

    Public Class RibbonTab
        Inherits RibbonComponent

        Private _text As String

        Public Event [Select] As EventHandler

        Public Sub New()
            Groups = New RibbonCollection(Of RibbonGroup)(Me)
            AddHandler Groups.Changed, Sub() Changed()
        End Sub

        Public ReadOnly Property Groups As RibbonCollection(Of RibbonGroup)
        Public Property Image As Image

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                Changed()
            End Set
        End Property

        Friend Sub OnSelect()
            RaiseEvent [Select](Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class RibbonContextualTabGroup
        Inherits RibbonComponent

        Private _text As String
        Private _visible As Boolean = True

        Public Sub New()
            Tabs = New RibbonCollection(Of RibbonTab)(Me)
            AddHandler Tabs.Changed, Sub() Changed()
        End Sub

        Public ReadOnly Property Tabs As RibbonCollection(Of RibbonTab)
        ''' <summary>
        ''' AddPage never reads Color, so a contextual group's tabs look like ordinary pages; only
        ''' the group's text appears, as each page's tooltip. ComponentOne's ribbon draws the
        ''' contextual group header and its tabs in this color.
        ''' </summary>
        Public Property Color As ContextualTabColor

        Public ReadOnly Property Ribbon As C1Ribbon
            Get
                Return TryCast(ParentNode, C1Ribbon)
            End Get
        End Property

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Changed()
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The ribbon: a TabControl docked at the top with one page per tab (its own tabs, then those of
    ''' each visible contextual group); each group is a GroupBox whose items stand in columns of three rows.
    ''' </summary>
    Public Class C1Ribbon
        Inherits RibbonHostControl

        Private Const Rows As Integer = 3
        Private Const GroupTop As Integer = 18
        Private ReadOnly _pages As New TabControl With {.Dock = DockStyle.Fill, .ShowToolTips = True}
        Private _current As RibbonTab
        Private _wanted As RibbonTab
        Private _building As Boolean

        Public Sub New()
            Tabs = New RibbonCollection(Of RibbonTab)(Me)
            ContextualTabGroups = New RibbonCollection(Of RibbonContextualTabGroup)(Me)
            AddHandler Tabs.Changed, Sub() Changed()
            AddHandler ContextualTabGroups.Changed, Sub() Changed()
            AddHandler _pages.SelectedIndexChanged, Sub() Announce()
            Controls.Add(_pages)
            Dock = DockStyle.Top
            Height = 150
        End Sub

        Public ReadOnly Property Tabs As RibbonCollection(Of RibbonTab)
        Public ReadOnly Property ContextualTabGroups As RibbonCollection(Of RibbonContextualTabGroup)
        Public ReadOnly Property ToolTipSettings As New RibbonToolTipSettings()
        Public Property ApplicationMenuHolder As RibbonApplicationMenu
        Public Property ConfigToolBarHolder As RibbonConfigToolBar
        Public Property QatHolder As RibbonQat

        Public Property SelectedTab As RibbonTab
            Get
                Dim page = _pages.SelectedTab
                Return If(page Is Nothing, _wanted, DirectCast(page.Tag, RibbonTab))
            End Get
            Set(value As RibbonTab)
                _wanted = value
                Dim page = PageOf(value)
                If page Is Nothing Then Return
                _pages.SelectedTab = page
                Announce()
            End Set
        End Property

        Private Function PageOf(tab As RibbonTab) As TabPage
            For Each page As TabPage In _pages.TabPages
                If page.Tag Is tab Then Return page
            Next
            Return Nothing
        End Function

        ''' <summary>Raises Select on the tab that has just become the selected one.</summary>
        Private Sub Announce()
            Dim page = _pages.SelectedTab
            Dim tab = If(page Is Nothing, Nothing, DirectCast(page.Tag, RibbonTab))
            If tab Is _current Then Return
            _current = tab
            If tab IsNot Nothing AndAlso Not _building AndAlso Not Initializing Then tab.OnSelect()
        End Sub

        Protected Overrides Sub Build()
            Dim keep = SelectedTab
            Dim before = _current
            _building = True
            Try
                Release()
                Dim old = _pages.TabPages.Cast(Of TabPage)().ToArray()
                _pages.TabPages.Clear()
                For Each page In old
                    page.Dispose()
                Next
                For Each rt In Tabs
                    AddPage(rt, Nothing)
                Next
                For Each cg In ContextualTabGroups
                    If Not cg.Visible Then Continue For
                    For Each rt In cg.Tabs
                        AddPage(rt, cg.Text)
                    Next
                Next
                Dim target = PageOf(keep)
                If target IsNot Nothing Then
                    _pages.SelectedTab = target
                ElseIf _pages.TabCount > 0 Then
                    _pages.SelectedIndex = 0
                End If
                _current = SelectedTab
            Finally
                _building = False
            End Try
            ' A shown tab that had to give way (its group hidden, say) hands the selection on.
            If before IsNot Nothing AndAlso _current IsNot Nothing AndAlso _current IsNot before Then _current.OnSelect()
        End Sub

        Private Sub AddPage(tab As RibbonTab, caption As String)
            Dim page As New TabPage(tab.Text) With {.Tag = tab, .AutoScroll = True, .ToolTipText = caption}
            For Each g In tab.Groups
                Dim box As New GroupBox With {.Text = g.Text, .Tag = g}
                page.Controls.Add(box)
                For Each item In g.Items
                    Place(item, box, False)
                Next
            Next
            _pages.TabPages.Add(page)
            ArrangePage(page)
        End Sub

        Protected Overrides Sub Arrange(view As Control)
            Dim page = TryCast(view.Parent?.Parent, TabPage)
            If page IsNot Nothing Then ArrangePage(page)
        End Sub

        ''' <summary>Puts the groups of a page side by side, each sized to its items.</summary>
        Private Sub ArrangePage(page As TabPage)
            Dim x = 3
            For Each box As GroupBox In page.Controls
                ArrangeGroup(box)
                box.Location = New Point(x + page.AutoScrollPosition.X, 2)
                x += box.Width + 3
            Next
        End Sub

        ''' <summary>Fills columns of three rows; large buttons and separators take a whole column.</summary>
        Private Sub ArrangeGroup(box As GroupBox)
            Dim height = Rows * RibbonItem.RowH
            Dim x = 6, y = GroupTop, column = 0
            For Each item In DirectCast(box.Tag, RibbonGroup).Items
                Dim v = item.View
                If v.Parent IsNot box Then Continue For
                If item.Tall OrElse y + RibbonItem.RowH > GroupTop + height Then
                    If y > GroupTop Then x += column + 4
                    y = GroupTop
                    column = 0
                End If
                If item.Tall Then
                    v.SetBounds(x, GroupTop, v.Width, height)
                    x += v.Width + 4
                    Continue For
                End If
                v.Location = New Point(x, y + (RibbonItem.RowH - v.Height) \ 2)
                column = Math.Max(column, v.Width)
                y += RibbonItem.RowH
            Next
            If y > GroupTop Then x += column + 4
            Dim caption = TextRenderer.MeasureText(If(box.Text, ""), box.Font).Width + 16
            box.Size = New Size(Math.Max(x + 2, caption), GroupTop + height + 6)
        End Sub
    End Class

    ''' <summary>The status bar: left pane items from the left edge, right pane items against the right edge.</summary>
    Public Class C1StatusBar
        Inherits RibbonHostControl

        Public Sub New()
            LeftPaneItems = New RibbonItemCollection(Me)
            RightPaneItems = New RibbonItemCollection(Me)
            AddHandler LeftPaneItems.Changed, Sub() Changed()
            AddHandler RightPaneItems.Changed, Sub() Changed()
            Dock = DockStyle.Bottom
            Height = 23
        End Sub

        Public ReadOnly Property LeftPaneItems As RibbonItemCollection
        Public ReadOnly Property RightPaneItems As RibbonItemCollection

        Protected Overrides Sub Build()
            Release()
            For Each item In LeftPaneItems.Concat(RightPaneItems)
                Place(item, Me, True)
            Next
            Arrange(Nothing)
        End Sub

        Protected Overrides Sub Arrange(view As Control)
            If LeftPaneItems Is Nothing Then Return
            Dim x = 2
            For Each item In LeftPaneItems
                x = Put(item, x)
            Next
            x = Width - 2 - RightPaneItems.Sum(Function(i) i.View.Width + 4)
            For Each item In RightPaneItems
                x = Put(item, x)
            Next
        End Sub

        Private Function Put(item As RibbonItem, x As Integer) As Integer
            Dim v = item.View
            If v.Parent IsNot Me Then Return x
            If item.Tall Then v.Height = Height - 6
            v.Location = New Point(x, (Height - v.Height) \ 2)
            Return x + v.Width + 4
        End Function

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            Arrange(Nothing)
        End Sub
    End Class

End Namespace
