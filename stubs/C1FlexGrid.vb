' Stand-in for the commercial grid control library these programs use (namespace C1.Win.C1FlexGrid),
' written for this project because that library is not available here.
' The grid is a DataGridView. Row 0 is its column header row and column 0 its row header column, so
' Rows(r) is data row r - 1 and Cols(c) is data column c - 1. SaveGrid writes .xls files with NPOI.
Imports System.ComponentModel
Imports System.IO
Imports System.Linq
Imports System.Text
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel
Imports NPOI.SS.Util

Namespace C1.Win.C1FlexGrid

    Public Enum VisualStyle
        Custom
        Office2003Silver
        Office2007Blue
        Office2010Blue
        Office2016Colorful
    End Enum

    Public Enum AllowMergingEnum
        None
        Spill
    End Enum

    Public Enum AllowDraggingEnum
        None
        Columns
    End Enum

    Public Enum FileFormatEnum
        Excel
    End Enum

    <Flags>
    Public Enum FileFlags
        None = 0
        IncludeFixedCells = 1
    End Enum

    ''' <summary>A grid row, found by index; it keeps what the program stores in it.</summary>
    Public Class Row
        Private ReadOnly _grid As C1FlexGrid
        Private ReadOnly _index As Integer

        Friend Sub New(grid As C1FlexGrid, index As Integer)
            _grid = grid
            _index = index
        End Sub

        Public Property UserData As Object

        ''' <summary>False while a column filter hides the row.</summary>
        Public ReadOnly Property Visible As Boolean
            Get
                Return _index < _grid.Rows.Fixed OrElse _grid.DataRows(_index - _grid.Rows.Fixed).Visible
            End Get
        End Property
    End Class

    ''' <summary>A grid column, found by index; it keeps what the program stores in it.</summary>
    Public Class Column
        Private ReadOnly _grid As C1FlexGrid
        Private ReadOnly _index As Integer

        Friend Sub New(grid As C1FlexGrid, index As Integer)
            _grid = grid
            _index = index
        End Sub

        Public Property UserData As Object

        ''' <summary>Width in pixels as shown.</summary>
        Public ReadOnly Property Width As Integer
            Get
                Return If(_index < _grid.Cols.Fixed, _grid.RowHeadersWidth, _grid.Columns(_index - _grid.Cols.Fixed).Width)
            End Get
        End Property
    End Class

    ''' <summary>The grid's rows: the fixed header row, then one row per data row.</summary>
    Public Class RowCollection
        Private ReadOnly _grid As C1FlexGrid
        Private ReadOnly _rows As New Dictionary(Of Integer, Row)

        Friend Sub New(grid As C1FlexGrid)
            _grid = grid
        End Sub

        Public ReadOnly Property Fixed As Integer
            Get
                Return 1
            End Get
        End Property

        ''' <summary>Setting it sizes an unbound grid; a bound grid takes its rows from its data.</summary>
        Public Property Count As Integer
            Get
                Return _grid.DataRows.Count + Fixed
            End Get
            Set(value As Integer)
                _grid.SetDataRowCount(value - Fixed)
            End Set
        End Property

        ''' <summary>Height of the rows in pixels.</summary>
        Public Property DefaultSize As Integer
            Get
                Return _grid.RowTemplate.Height
            End Get
            Set(value As Integer)
                _grid.RowTemplate.Height = value
                For Each r As DataGridViewRow In _grid.DataRows
                    r.Height = value
                Next
            End Set
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Row
            Get
                If index < 0 OrElse index >= Count Then Throw New ArgumentOutOfRangeException(NameOf(index))
                If Not _rows.ContainsKey(index) Then _rows(index) = New Row(_grid, index)
                Return _rows(index)
            End Get
        End Property

        Friend Sub Reset()
            _rows.Clear()
        End Sub
    End Class

    ''' <summary>The grid's columns: the fixed row header column (when shown), then the data columns.</summary>
    Public Class ColumnCollection
        Private ReadOnly _grid As C1FlexGrid
        Private ReadOnly _cols As New Dictionary(Of Integer, Column)

        Friend Sub New(grid As C1FlexGrid)
            _grid = grid
        End Sub

        Public ReadOnly Property Fixed As Integer
            Get
                Return If(_grid.RowHeadersVisible, 1, 0)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _grid.Columns.Count + Fixed
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Column
            Get
                If index < 0 OrElse index >= Count Then Throw New ArgumentOutOfRangeException(NameOf(index))
                If Not _cols.ContainsKey(index) Then _cols(index) = New Column(_grid, index)
                Return _cols(index)
            End Get
        End Property

        Friend Sub Reset()
            _cols.Clear()
        End Sub
    End Class

    Public Class C1FlexGrid
        Inherits DataGridView

        Private Const MaxAutoWidth As Integer = 600
        Private ReadOnly _rows As RowCollection
        Private ReadOnly _cols As ColumnCollection
        Private ReadOnly _filters As New Dictionary(Of String, String)   ' column name -> text its cells must contain
        Private _specs As New Dictionary(Of Integer, Dictionary(Of String, String))
        Private _dataSource As Object
        Private _cleared, _autoResize, _extendLastCol, _extending, _refitDue, _hiding As Boolean
        Private _columnInfo, _dataMember As String
        Private _visualStyle As VisualStyle
        Private _lastCol As DataGridViewColumn
        Private _lastColWidth As Integer
        Private _filterMenu As ContextMenuStrip
        Private _filterBox As ToolStripTextBox
        Private _filterColumn As String

        Public Sub New()
            _rows = New RowCollection(Me)
            _cols = New ColumnCollection(Me)
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            RowHeadersWidth = 24
            EnableHeadersVisualStyles = False
            BackgroundColor = SystemColors.Window
            ApplyVisualStyle()
            AddHandler VerticalScrollBar.VisibleChanged, Sub() ExtendLastColumn()
        End Sub

        Public Shadows ReadOnly Property Rows As RowCollection
            Get
                Return _rows
            End Get
        End Property

        Public ReadOnly Property Cols As ColumnCollection
            Get
                Return _cols
            End Get
        End Property

        Friend ReadOnly Property DataRows As DataGridViewRowCollection
            Get
                Return MyBase.Rows
            End Get
        End Property

        Public Shadows Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                If value Is _dataSource AndAlso Not _cleared Then Return
                Watch(_dataSource, False)
                _dataSource = value
                _cleared = False
                Watch(value, True)
                If value IsNot Nothing AndAlso MyBase.DataSource Is Nothing Then
                    MyBase.Rows.Clear()
                    Columns.Clear()   ' the unbound columns that ColumnInfo made
                End If
                MyBase.DataSource = value
            End Set
        End Property

        Public Property AllowEditing As Boolean
            Get
                Return Not [ReadOnly]
            End Get
            Set(value As Boolean)
                [ReadOnly] = Not value
            End Set
        End Property

        ''' <summary>When on, a right click on a column header offers a text filter for that column.</summary>
        Public Property AllowFiltering As Boolean

        Public Property AllowMerging As AllowMergingEnum

        Public Property AllowDragging As AllowDraggingEnum
            Get
                Return If(AllowUserToOrderColumns, AllowDraggingEnum.Columns, AllowDraggingEnum.None)
            End Get
            Set(value As AllowDraggingEnum)
                AllowUserToOrderColumns = value <> AllowDraggingEnum.None
            End Set
        End Property

        ''' <summary>When on, the columns are sized to their content whenever the data is loaded.</summary>
        Public Property AutoResize As Boolean
            Get
                Return _autoResize
            End Get
            Set(value As Boolean)
                _autoResize = value
                If value Then SizeColumns()
            End Set
        End Property

        ''' <summary>When on, the last column widens to fill the grid's free width.</summary>
        Public Property ExtendLastCol As Boolean
            Get
                Return _extendLastCol
            End Get
            Set(value As Boolean)
                _extendLastCol = value
                ExtendLastColumn()
            End Set
        End Property

        Public Shadows Property BorderStyle As Util.BaseControls.BorderStyleEnum
            Get
                Return If(MyBase.BorderStyle = System.Windows.Forms.BorderStyle.None,
                          Util.BaseControls.BorderStyleEnum.None, Util.BaseControls.BorderStyleEnum.FixedSingle)
            End Get
            Set(value As Util.BaseControls.BorderStyleEnum)
                MyBase.BorderStyle = If(value = Util.BaseControls.BorderStyleEnum.None,
                                        System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Property VisualStyle As VisualStyle
            Get
                Return _visualStyle
            End Get
            Set(value As VisualStyle)
                _visualStyle = value
                ApplyVisualStyle()
            End Set
        End Property

        ''' <summary>Kept as given; cell styles come from the grid's own properties.</summary>
        Public Property StyleInfo As String

        ''' <summary>
        ''' Column layout as "count,fixed,…,Columns:index{Width:…;Caption:"…";…}" entries split by tabs.
        ''' An unbound grid gets that many columns; entries set caption, width, resizing and format,
        ''' by index on an unbound grid and by Name on a bound one (whose columns come from its data).
        ''' </summary>
        Public Property ColumnInfo As String
            Get
                Return _columnInfo
            End Get
            Set(value As String)
                _columnInfo = value
                Dim count = -1, fixedCols = -1
                _specs = ParseColumnInfo(value, count, fixedCols)
                If fixedCols >= 0 Then RowHeadersVisible = fixedCols > 0
                If _dataSource Is Nothing AndAlso count >= 0 Then MyBase.ColumnCount = Math.Max(0, count - _cols.Fixed)
                ApplyColumnSpecs()
            End Set
        End Property

        ''' <summary>Scroll offset in pixels, both values zero or negative, as the program saves and restores it.</summary>
        Public Property ScrollPosition As Point
            Get
                Return New Point(-HorizontalScrollingOffset, -Math.Max(0, FirstDisplayedScrollingRowIndex) * RowTemplate.Height)
            End Get
            Set(value As Point)
                Dim index = Math.Min(Math.Max(0, -value.Y) \ Math.Max(1, RowTemplate.Height), MyBase.Rows.Count - 1)
                If index >= 0 AndAlso index <> FirstDisplayedScrollingRowIndex AndAlso MyBase.Rows(index).Visible Then FirstDisplayedScrollingRowIndex = index
                If Columns.Count > 0 AndAlso -value.X <> HorizontalScrollingOffset Then HorizontalScrollingOffset = Math.Max(0, -value.X)
            End Set
        End Property

        ''' <summary>
        ''' Empties the grid: the cell values of an unbound grid, or the shown rows of a bound grid
        ''' until its data source next reports a change. Filters and stored UserData go as well.
        ''' </summary>
        Public Sub Clear()
            _filters.Clear()
            _rows.Reset()
            _cols.Reset()
            If _dataSource Is Nothing Then
                For Each r As DataGridViewRow In MyBase.Rows
                    r.Visible = True
                    For Each c As DataGridViewCell In r.Cells
                        c.Value = Nothing
                    Next
                Next
            ElseIf Not _cleared Then
                _cleared = True
                _dataMember = DataMember
                MyBase.DataSource = Nothing
            End If
            MarkFilteredHeaders()
        End Sub

        ''' <summary>Removes every column filter and shows all rows again.</summary>
        Public Sub ClearFilter()
            _filters.Clear()
            ApplyFilter()
        End Sub

        ''' <summary>
        ''' Writes the grid to an Excel 97-2003 (.xls) file: the visible columns in their shown order,
        ''' the caption row when IncludeFixedCells is given, then the rows the filters leave visible.
        ''' The row header column holds nothing and is left out.
        ''' </summary>
        Public Sub SaveGrid(fileName As String, format As FileFormatEnum, flags As FileFlags)
            Dim book As New HSSFWorkbook()
            Dim sheet = book.CreateSheet(WorkbookUtil.CreateSafeSheetName(If(String.IsNullOrEmpty(Name), "Hoja1", Name)))
            Dim shown = Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).
                OrderBy(Function(c) c.DisplayIndex).Take(256).ToList()
            Dim headerStyle = book.CreateCellStyle()
            Dim bold = book.CreateFont()
            bold.IsBold = True
            headerStyle.SetFont(bold)
            Dim dateStyle = book.CreateCellStyle()
            dateStyle.DataFormat = book.CreateDataFormat().GetFormat("dd/mm/yyyy")
            Dim stampStyle = book.CreateCellStyle()
            stampStyle.DataFormat = book.CreateDataFormat().GetFormat("dd/mm/yyyy hh:mm:ss")

            Dim r = 0
            If flags.HasFlag(FileFlags.IncludeFixedCells) Then
                Dim header = sheet.CreateRow(r)
                For i = 0 To shown.Count - 1
                    Dim cell = header.CreateCell(i)
                    cell.SetCellValue(shown(i).HeaderText)
                    cell.CellStyle = headerStyle
                Next
                r += 1
            End If
            For Each gridRow As DataGridViewRow In MyBase.Rows
                If r > 65535 Then Exit For   ' the .xls row limit
                If Not gridRow.Visible Then Continue For
                Dim row = sheet.CreateRow(r)
                For i = 0 To shown.Count - 1
                    WriteCell(row.CreateCell(i), gridRow.Cells(shown(i).Index), dateStyle, stampStyle)
                Next
                r += 1
            Next
            For i = 0 To shown.Count - 1
                sheet.SetColumnWidth(i, Math.Min(255, shown(i).Width \ 7 + 2) * 256)
            Next
            Using stream As New FileStream(fileName, FileMode.Create, FileAccess.Write)
                book.Write(stream)
            End Using
        End Sub

        Private Shared Sub WriteCell(cell As ICell, source As DataGridViewCell, dateStyle As ICellStyle, stampStyle As ICellStyle)
            Dim value = source.Value
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return
            Select Case Type.GetTypeCode(value.GetType())
                Case TypeCode.DateTime
                    Dim d = CDate(value)
                    cell.SetCellValue(d)
                    cell.CellStyle = If(d.TimeOfDay = TimeSpan.Zero, dateStyle, stampStyle)
                Case TypeCode.Boolean
                    cell.SetCellValue(CBool(value))
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                     TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                    cell.SetCellValue(Convert.ToDouble(value))
                Case Else
                    Dim text = Convert.ToString(source.FormattedValue)
                    cell.SetCellValue(If(text.Length > 32767, text.Substring(0, 32767), text))
            End Select
        End Sub

        ''' <summary>The text a cell shows: row 0 holds the captions, the fixed column nothing.</summary>
        Public Function GetDataDisplay(row As Integer, col As Integer) As String
            Dim c As Integer = col - Cols.Fixed
            If c < 0 Then Return ""
            If row < Rows.Fixed Then Return Columns(c).HeaderText
            Return Convert.ToString(MyBase.Rows(row - Rows.Fixed).Cells(c).FormattedValue)
        End Function

        Friend Sub SetDataRowCount(count As Integer)
            If _dataSource IsNot Nothing OrElse Columns.Count = 0 Then Return   ' rows need columns; bound rows come from the data
            MyBase.RowCount = Math.Max(0, count)
        End Sub

        Protected Overrides Sub OnDataBindingComplete(e As DataGridViewBindingCompleteEventArgs)
            ' A list filled on a worker thread is measured on the grid's own thread: Mono's drawing
            ' libraries are not safe to use from two threads at once.
            If IsHandleCreated AndAlso InvokeRequired Then
                BeginInvoke(New Action(Sub() OnDataBindingComplete(e)))
                Return
            End If
            MyBase.OnDataBindingComplete(e)
            If e.ListChangedType = ListChangedType.Reset Then
                _rows.Reset()
                ApplyColumnSpecs()
                If _autoResize Then SizeColumns()
            End If
            If _filters.Count > 0 Then ApplyFilter()
            ExtendLastColumn()
        End Sub

        Protected Overrides Sub OnColumnAdded(e As DataGridViewColumnEventArgs)
            MyBase.OnColumnAdded(e)
            e.Column.HeaderCell.ToolTipText = If(AllowFiltering, "Clic derecho para filtrar", "")
        End Sub

        Protected Overrides Sub OnColumnHeaderMouseClick(e As DataGridViewCellMouseEventArgs)
            If AllowFiltering AndAlso e.Button = MouseButtons.Right AndAlso e.ColumnIndex >= 0 Then
                ShowFilterMenu(Columns(e.ColumnIndex))
            Else
                MyBase.OnColumnHeaderMouseClick(e)
            End If
        End Sub

        Protected Overrides Sub OnColumnWidthChanged(e As DataGridViewColumnEventArgs)
            MyBase.OnColumnWidthChanged(e)
            If _extending Then Return
            If e.Column Is _lastCol Then _lastColWidth = e.Column.Width
            ExtendLastColumn()
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            ExtendLastColumn()
        End Sub

        Public Overrides Property BindingContext As BindingContext
            Get
                Return If(_hiding, Nothing, MyBase.BindingContext)
            End Get
            Set(value As BindingContext)
                MyBase.BindingContext = value
            End Set
        End Property

        Protected Overrides Sub OnForeColorChanged(e As EventArgs)
            MyBase.OnForeColorChanged(e)
            DefaultCellStyle.ForeColor = ForeColor
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            DefaultCellStyle.Font = Font
        End Sub

        ' A bound grid that was cleared shows its data again once the data changes; see also AutoResize.
        Private Sub Watch(source As Object, start As Boolean)
            Dim list = TryCast(If(TryCast(source, IListSource)?.GetList(), source), IBindingList)
            If list Is Nothing Then Return
            If start Then
                AddHandler list.ListChanged, AddressOf SourceChanged
            Else
                RemoveHandler list.ListChanged, AddressOf SourceChanged
            End If
        End Sub

        Private Sub SourceChanged(sender As Object, e As ListChangedEventArgs)
            ' Mono reports no binding reset to the grid when its data is refilled, so AutoResize
            ' fits the columns and the column filters apply again here: on the grid's own thread
            ' once the fill is done, or at once while the grid has no window yet.
            If e.ListChangedType = ListChangedType.Reset AndAlso (_autoResize OrElse _filters.Count > 0) Then
                If Not IsHandleCreated Then
                    Refit()
                ElseIf Not _refitDue Then
                    _refitDue = True
                    BeginInvoke(New Action(AddressOf Refit))
                End If
            End If
            ' Mono's grid adds a row of a DataView again when the new row's edit is committed; the
            ' grid then shows its data afresh, with each row once.
            If e.ListChangedType = ListChangedType.ItemAdded AndAlso IsHandleCreated Then
                BeginInvoke(New Action(Sub() Reshow(CType(sender, IList))))
            End If
            If Not _cleared Then Return
            If IsHandleCreated Then BeginInvoke(New Action(AddressOf Rebind)) Else Rebind()
        End Sub

        Private Sub Refit()
            _refitDue = False
            If _autoResize Then SizeColumns()
            If _filters.Count > 0 Then ApplyFilter()
        End Sub

        Private Sub Reshow(list As IList)
            If _cleared OrElse MyBase.Rows.Count <= list.Count Then Return
            _rows.Reset()
            _cleared = True
            _dataMember = DataMember
            MyBase.DataSource = Nothing
            Rebind()
        End Sub

        Private Sub Rebind()
            If Not _cleared Then Return
            _cleared = False
            MyBase.DataSource = _dataSource
            If DataMember <> _dataMember Then DataMember = _dataMember
        End Sub

        Private Sub SizeColumns()
            If Columns.Count = 0 Then Return
            AutoResizeColumns(If(MyBase.Rows.Count > 2000, DataGridViewAutoSizeColumnsMode.DisplayedCells,
                                 DataGridViewAutoSizeColumnsMode.AllCells))
            For Each c As DataGridViewColumn In Columns
                If c.Width > MaxAutoWidth Then c.Width = MaxAutoWidth
            Next
            ExtendLastColumn()
        End Sub

        Private Sub ExtendLastColumn()
            If Not _extendLastCol OrElse _extending Then Return
            Dim shown = Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
            If shown.Count = 0 Then Return
            Dim last = shown(shown.Count - 1)
            If last IsNot _lastCol Then
                _lastCol = last
                _lastColWidth = last.Width
            End If
            Dim used = If(RowHeadersVisible, RowHeadersWidth, 0) + shown.Sum(Function(c) c.Width) - last.Width
            Dim room = ClientSize.Width - used - If(VerticalScrollBar.Visible, VerticalScrollBar.Width, 0) - 3
            _extending = True
            Try
                last.Width = Math.Max(_lastColWidth, room)
            Finally
                _extending = False
            End Try
        End Sub

        Private Sub ApplyVisualStyle()
            Dim header, selection, lines As Color
            Select Case _visualStyle
                Case VisualStyle.Office2003Silver
                    header = Color.FromArgb(225, 226, 236) : selection = Color.FromArgb(255, 220, 150) : lines = Color.FromArgb(170, 170, 190)
                Case VisualStyle.Office2007Blue
                    header = Color.FromArgb(214, 228, 246) : selection = Color.FromArgb(255, 226, 148) : lines = Color.FromArgb(158, 182, 206)
                Case VisualStyle.Office2010Blue
                    header = Color.FromArgb(225, 234, 246) : selection = Color.FromArgb(252, 221, 132) : lines = Color.FromArgb(172, 190, 214)
                Case VisualStyle.Office2016Colorful
                    header = Color.FromArgb(240, 240, 240) : selection = Color.FromArgb(205, 226, 252) : lines = Color.FromArgb(212, 212, 212)
                Case Else
                    header = SystemColors.Control : selection = SystemColors.Highlight : lines = SystemColors.ControlDark
            End Select
            ColumnHeadersDefaultCellStyle.BackColor = header
            RowHeadersDefaultCellStyle.BackColor = header
            DefaultCellStyle.SelectionBackColor = selection
            DefaultCellStyle.SelectionForeColor = If(_visualStyle = VisualStyle.Custom, SystemColors.HighlightText, Color.Black)
            GridColor = lines
        End Sub

        ' Column filters: a row stays visible when each filtered column's shown text contains the filter text.
        ' One menu per grid serves every column: a caption, a text box (Enter clicks Filtrar) and commands.
        ' Mono hands the keyboard back only when a click closes the menu, not on Close, and leaves the focus in the
        ' hidden text box: once closed, the grid takes the focus.
        Private Sub ShowFilterMenu(column As DataGridViewColumn)
            If _filterMenu Is Nothing Then
                _filterMenu = New ContextMenuStrip()
                _filterBox = New ToolStripTextBox() With {.AutoSize = False, .Width = 180}
                _filterMenu.Items.Add(New ToolStripLabel())
                _filterMenu.Items.Add(_filterBox)
                _filterMenu.Items.Add("Filtrar", Nothing, Sub() SetFilter(_filterColumn, _filterBox.Text))
                _filterMenu.Items.Add("Quitar filtro de la columna", Nothing, Sub() SetFilter(_filterColumn, ""))
                _filterMenu.Items.Add("Quitar todos los filtros", Nothing, Sub() ClearFilter())
                AddHandler _filterMenu.Closed, Sub() Focus()
                AddHandler _filterBox.KeyDown,
                    Sub(sender As Object, e As KeyEventArgs)
                        If e.KeyCode <> Keys.Enter Then Return
                        e.SuppressKeyPress = True
                        _filterMenu.Items(2).PerformClick()
                    End Sub
            End If
            Dim current As String = Nothing
            _filters.TryGetValue(column.Name, current)
            _filterColumn = column.Name
            _filterMenu.Items(0).Text = "Mostrar filas cuyo """ & column.HeaderText & """ contiene:"
            _filterBox.Text = current
            _filterMenu.Show(Me, PointToClient(Cursor.Position))
            _filterBox.Focus()
        End Sub

        ''' <summary>The menu goes with the grid; left to Mono's finalizer at exit, its text box can throw.</summary>
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _filterMenu IsNot Nothing Then _filterMenu.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Private Sub SetFilter(columnName As String, text As String)
            If String.IsNullOrEmpty(text) Then _filters.Remove(columnName) Else _filters(columnName) = text
            ApplyFilter()
        End Sub

        Private Sub ApplyFilter()
            Dim filters = _filters.Where(Function(f) Columns.Contains(f.Key)).
                Select(Function(f) New KeyValuePair(Of Integer, String)(Columns(f.Key).Index, f.Value)).ToList()
            Dim keep = MyBase.Rows.Cast(Of DataGridViewRow)().Select(Function(r) Matches(r, filters)).ToList()
            For Each r As DataGridViewRow In MyBase.Rows
                If keep(r.Index) AndAlso Not r.Visible Then r.Visible = True
            Next
            If CurrentCellAddress.Y >= 0 AndAlso Not keep(CurrentCellAddress.Y) Then CurrentCell = FirstKeptCell(keep)
            ' Mono's grid refuses to hide the row at the binding position, which it finds through
            ' BindingContext; while that gives none, the row hides, so a filter that matches no row
            ' leaves none in view.
            _hiding = True
            Try
                For Each r As DataGridViewRow In MyBase.Rows
                    If Not keep(r.Index) AndAlso r.Visible Then r.Visible = False
                Next
            Finally
                _hiding = False
            End Try
            MarkFilteredHeaders()
        End Sub

        ' The current row cannot be hidden, so the current cell moves to the first row kept, if any.
        Private Function FirstKeptCell(keep As List(Of Boolean)) As DataGridViewCell
            Dim index = keep.IndexOf(True)
            Return If(index < 0, Nothing, MyBase.Rows(index).Cells(CurrentCellAddress.X))
        End Function

        Private Shared Function Matches(r As DataGridViewRow, filters As List(Of KeyValuePair(Of Integer, String))) As Boolean
            Return filters.All(Function(f) Convert.ToString(r.Cells(f.Key).FormattedValue).
                IndexOf(f.Value, StringComparison.CurrentCultureIgnoreCase) >= 0)
        End Function

        Private Sub MarkFilteredHeaders()
            For Each c As DataGridViewColumn In Columns
                c.HeaderCell.Style.Font = If(_filters.ContainsKey(c.Name), New Font(Font, FontStyle.Bold Or FontStyle.Underline), Nothing)
            Next
        End Sub

        Private Sub ApplyColumnSpecs()
            For Each entry In _specs
                Dim spec = entry.Value
                Dim column As DataGridViewColumn = Nothing
                Dim value As String = Nothing
                If spec.TryGetValue("Name", value) Then
                    column = Columns.Cast(Of DataGridViewColumn)().FirstOrDefault(
                        Function(c) String.Equals(c.DataPropertyName, value, StringComparison.OrdinalIgnoreCase) OrElse c.Name = value)
                ElseIf _dataSource Is Nothing AndAlso entry.Key >= _cols.Fixed AndAlso entry.Key - _cols.Fixed < Columns.Count Then
                    column = Columns(entry.Key - _cols.Fixed)
                End If
                If column Is Nothing Then Continue For
                Dim width As Integer
                If spec.TryGetValue("Caption", value) Then column.HeaderText = value
                If spec.TryGetValue("Width", value) AndAlso Integer.TryParse(value, width) Then column.Width = width
                If spec.TryGetValue("AllowResizing", value) AndAlso value = "False" Then column.Resizable = DataGridViewTriState.False
                If spec.TryGetValue("Style", value) AndAlso ParseSettings(value).TryGetValue("Format", value) Then column.DefaultCellStyle.Format = value
            Next
        End Sub

        Private Shared Function ParseColumnInfo(text As String, ByRef count As Integer, ByRef fixedCols As Integer) As Dictionary(Of Integer, Dictionary(Of String, String))
            Dim specs As New Dictionary(Of Integer, Dictionary(Of String, String))
            If String.IsNullOrEmpty(text) Then Return specs
            Dim at = text.IndexOf("Columns:", StringComparison.Ordinal)
            Dim head = If(at < 0, text, text.Substring(0, at)).Split(","c)
            If Not Integer.TryParse(head(0), count) Then count = -1
            If head.Length < 2 OrElse Not Integer.TryParse(head(1), fixedCols) Then fixedCols = -1
            If at < 0 Then Return specs
            For Each part In text.Substring(at + "Columns:".Length).Split(ControlChars.Tab)
                Dim brace = part.IndexOf("{"c)
                Dim index As Integer
                If brace > 0 AndAlso Integer.TryParse(part.Substring(0, brace), index) Then
                    specs(index) = ParseSettings(part.Substring(brace + 1).TrimEnd("}"c))
                End If
            Next
            Return specs
        End Function

        ' "Width:79;Caption:"Fecha";" gives Width = 79 and Caption = Fecha; a quoted value doubles its quotes.
        Private Shared Function ParseSettings(text As String) As Dictionary(Of String, String)
            Dim result As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim i = 0
            Do While i < text.Length
                Dim colon = text.IndexOf(":"c, i)
                If colon < 0 Then Exit Do
                Dim key = text.Substring(i, colon - i).Trim()
                Dim value As New StringBuilder()
                i = colon + 1
                If i < text.Length AndAlso text(i) = """"c Then
                    i += 1
                    Do While i < text.Length
                        If text(i) = """"c Then
                            If i + 1 >= text.Length OrElse text(i + 1) <> """"c Then Exit Do
                            i += 1
                        End If
                        value.Append(text(i))
                        i += 1
                    Loop
                    i += 1
                End If
                Dim semicolon = text.IndexOf(";"c, Math.Min(i, text.Length))
                If semicolon < 0 Then semicolon = text.Length
                If i < semicolon Then value.Append(text, i, semicolon - i)
                result(key) = value.ToString()
                i = semicolon + 1
            Loop
            Return result
        End Function
    End Class

End Namespace

Namespace C1.Win.C1FlexGrid.Util.BaseControls

    Public Enum BorderStyleEnum
        None
        FixedSingle
    End Enum

End Namespace
