' Stand-in for the commercial data grid library behind the Syncfusion.WinForms.DataGrid, .Enums,
' Syncfusion.WinForms.GridCommon, Syncfusion.WinForms.Input.Enums and Syncfusion.Data namespaces,
' written for this project because that library is not available here. The grid is a plain
' DataGridView: it binds DataSource/DataMember, shows the designer's columns (plus generated ones
' when AutoGenerateColumns is on), sizes them by AutoSizeColumnsMode, sorts by the first group or
' sort description and shows the table summary rows as text in its top left corner cell.
Imports System.Collections.ObjectModel
Imports System.Collections.Specialized
Imports System.ComponentModel
Imports Syncfusion.Data
Imports Syncfusion.WinForms.DataGrid.Enums
Imports Syncfusion.WinForms.GridCommon
Imports Syncfusion.WinForms.Input.Enums

Namespace Syncfusion.Data

    Public Enum SummaryType
        CountAggregate
    End Enum

End Namespace

Namespace Syncfusion.WinForms.GridCommon

    Public Enum AdvancedFilterType
        Text
        DateOnly
    End Enum

End Namespace

Namespace Syncfusion.WinForms.Input.Enums

    Public Enum DateTimePattern
        ShortTime
        ShortDateLongTime
    End Enum

End Namespace

Namespace Syncfusion.WinForms.DataGrid.Enums

    Public Enum AutoSizeColumnsMode
        None
        AllCells
        AllCellsWithLastColumnFill
        DisplayedCells
        Fill
        HeaderCellsAndDisplayedCells
    End Enum

    Public Enum GridValidationMode
        None
        PreserveInvalid
    End Enum

    Public Enum VerticalPosition
        Bottom
    End Enum

End Namespace

Namespace Syncfusion.WinForms.DataGrid

    ''' <summary>A DataGridView that takes the grid's designer settings.</summary>
    Public Class SfDataGrid
        Inherits DataGridView

        Private sizeMode As AutoSizeColumnsMode
        Private sortApplied As Boolean
        Private manager As CurrencyManager

        Public Sub New()
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            BackgroundColor = SystemColors.Window
            AddHandler SortColumnDescriptions.CollectionChanged, AddressOf DescriptionsChanged
            AddHandler GroupColumnDescriptions.CollectionChanged, AddressOf DescriptionsChanged
            AddHandler TableSummaryRows.CollectionChanged, Sub() UpdateSummary()
        End Sub

        Public Property AllowDraggingColumns As Boolean
            Get
                Return AllowUserToOrderColumns
            End Get
            Set(value As Boolean)
                AllowUserToOrderColumns = value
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

        ''' <summary>Kept; the grid has no filter row. ClearFilters clears the bound view's filter.</summary>
        Public Property AllowFiltering As Boolean

        Public Property AllowResizingColumns As Boolean
            Get
                Return AllowUserToResizeColumns
            End Get
            Set(value As Boolean)
                AllowUserToResizeColumns = value
            End Set
        End Property

        Public Property AutoExpandGroups As Boolean
        Public Property AutoFitGroupDropAreaItem As Boolean
        Public Property GroupCaptionTextFormat As String
        Public Property PreviewRowHeight As Integer
        Public Property ShowGroupDropArea As Boolean
        Public Property ShowHeaderToolTip As Boolean
        Public Property ValidationMode As GridValidationMode
        Public ReadOnly Property Style As New DataGridStyleInfo
        Public ReadOnly Property GroupColumnDescriptions As New ObservableCollection(Of GroupColumnDescription)
        Public ReadOnly Property SortColumnDescriptions As New ObservableCollection(Of SortColumnDescription)
        Public ReadOnly Property TableSummaryRows As New ObservableCollection(Of GridTableSummaryRow)

        ''' <summary>Fill spreads the columns over the width; the other modes size them to their cells.</summary>
        Public Shadows Property AutoSizeColumnsMode As AutoSizeColumnsMode
            Get
                Return sizeMode
            End Get
            Set(value As AutoSizeColumnsMode)
                sizeMode = value
                MyBase.AutoSizeColumnsMode = If(value = AutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            End Set
        End Property

        Public Property ShowToolTip As Boolean
            Get
                Return ShowCellToolTips
            End Get
            Set(value As Boolean)
                ShowCellToolTips = value
            End Set
        End Property

        ''' <summary>Removes the filter of the list the grid shows, if that list can filter.</summary>
        Public Sub ClearFilters()
            Dim view = If(manager Is Nothing, Nothing, TryCast(manager.List, IBindingListView))
            If view IsNot Nothing AndAlso view.SupportsFiltering Then view.RemoveFilter()
        End Sub

        Protected Overrides Sub OnDataSourceChanged(e As EventArgs)
            sortApplied = False
            MyBase.OnDataSourceChanged(e)
        End Sub

        Protected Overrides Sub OnDataMemberChanged(e As EventArgs)
            sortApplied = False
            MyBase.OnDataMemberChanged(e)
        End Sub

        ' Raised once the rows are bound: from then on the grid follows the bound list for sizes and totals.
        Protected Overrides Sub OnDataBindingComplete(e As DataGridViewBindingCompleteEventArgs)
            If OnOtherThread(Sub() OnDataBindingComplete(e)) Then Return
            MyBase.OnDataBindingComplete(e)
            Dim bound = If(DataSource Is Nothing OrElse BindingContext Is Nothing, Nothing,
                           TryCast(BindingContext(DataSource, DataMember), CurrencyManager))
            If bound IsNot manager Then
                If manager IsNot Nothing Then RemoveHandler manager.ListChanged, AddressOf BoundListChanged
                manager = bound
                If manager IsNot Nothing Then AddHandler manager.ListChanged, AddressOf BoundListChanged
            End If
            ApplyDescriptions()
            ResizeColumns()
            UpdateSummary()
        End Sub

        ''' <summary>
        ''' A list filled on a worker thread is measured and summed on the grid's own thread: Mono's
        ''' drawing libraries are not safe to use from two threads at once.
        ''' </summary>
        Private Function OnOtherThread(work As Action) As Boolean
            If Not IsHandleCreated OrElse Not InvokeRequired Then Return False
            BeginInvoke(work)
            Return True
        End Function

        ' Values the cells cannot show are left as they are instead of raising a dialog.
        Protected Overrides Sub OnDataError(displayErrorDialogIfNoHandler As Boolean, e As DataGridViewDataErrorEventArgs)
            MyBase.OnDataError(False, e)
        End Sub

        Private Sub BoundListChanged(sender As Object, e As ListChangedEventArgs)
            If OnOtherThread(Sub() BoundListChanged(sender, e)) Then Return
            If e.ListChangedType = ListChangedType.Reset Then ResizeColumns()
            UpdateSummary()
        End Sub

        Private Sub DescriptionsChanged(sender As Object, e As NotifyCollectionChangedEventArgs)
            sortApplied = False
            If manager IsNot Nothing Then ApplyDescriptions()
        End Sub

        ' Sizes each column whose own mode, or else the grid's, asks for it to fit its cells.
        Private Sub ResizeColumns()
            Dim lastVisible As DataGridViewColumn = Nothing
            For Each column As DataGridViewColumn In Columns
                If Not column.Visible Then Continue For
                lastVisible = column
                Dim own = TryCast(column, GridColumn)
                Dim mode = If(own Is Nothing OrElse own.AutoSizeColumnsMode = AutoSizeColumnsMode.None, sizeMode, own.AutoSizeColumnsMode)
                If column.InheritedAutoSizeMode = DataGridViewAutoSizeColumnMode.Fill Then Continue For
                Select Case mode
                    Case AutoSizeColumnsMode.AllCells, AutoSizeColumnsMode.AllCellsWithLastColumnFill
                        AutoResizeColumn(column.Index, DataGridViewAutoSizeColumnMode.AllCells)
                    Case AutoSizeColumnsMode.DisplayedCells, AutoSizeColumnsMode.HeaderCellsAndDisplayedCells
                        AutoResizeColumn(column.Index, DataGridViewAutoSizeColumnMode.DisplayedCells)
                End Select
            Next
            If sizeMode = AutoSizeColumnsMode.AllCellsWithLastColumnFill AndAlso lastVisible IsNot Nothing Then
                lastVisible.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End If
        End Sub

        ' Sorts once per data source by the first group description, else the first sort description.
        Private Sub ApplyDescriptions()
            If sortApplied Then Return
            Dim name = If(GroupColumnDescriptions.Count > 0, GroupColumnDescriptions(0).ColumnName,
                          If(SortColumnDescriptions.Count > 0, SortColumnDescriptions(0).ColumnName, Nothing))
            If String.IsNullOrEmpty(name) Then Return
            For Each column As DataGridViewColumn In Columns
                If String.Equals(column.DataPropertyName, name, StringComparison.OrdinalIgnoreCase) Then
                    sortApplied = True
                    Try
                        Sort(column, ListSortDirection.Ascending)
                    Catch ex As InvalidOperationException
                    End Try
                    Return
                End If
            Next
        End Sub

        ' Each summary row becomes its title with {name} replaced by the count of the bound rows;
        ' the text is shown in the grid's top left corner cell.
        Private Sub UpdateSummary()
            Dim count = If(manager Is Nothing, RowCount, manager.Count).ToString()
            Dim lines As New List(Of String)
            For Each row In TableSummaryRows
                Dim text = If(row.Title, "")
                For Each column In row.SummaryColumns
                    Dim value = If(column.Format IsNot Nothing AndAlso column.Format.Contains("{Count}"), column.Format.Replace("{Count}", count), count)
                    text = If(text.Length = 0, value, text.Replace("{" & column.Name & "}", value))
                Next
                If Not lines.Contains(text.Trim()) Then lines.Add(text.Trim())
            Next
            Dim summary = String.Join(" ", lines)
            TopLeftHeaderCell.Value = summary
            If summary.Length > 0 Then RowHeadersWidth = Math.Max(RowHeadersWidth, TextRenderer.MeasureText(summary, Font).Width + 12)
        End Sub

    End Class

    ''' <summary>The grid's Style: only the header style is set by the forms.</summary>
    Public Class DataGridStyleInfo
        Public ReadOnly Property HeaderStyle As New HeaderStyleInfo
    End Class

    Public Class HeaderStyleInfo
        Public Property FilterIconColor As Color
    End Class

    ''' <summary>Column bound to the data field named by MappingName.</summary>
    Public MustInherit Class GridColumn
        Inherits DataGridViewColumn

        Private sizeMode As AutoSizeColumnsMode

        Protected Sub New(cellTemplate As DataGridViewCell)
            MyBase.New(cellTemplate)
        End Sub

        Public Property AdvancedFilterType As AdvancedFilterType
        Public Property AllowDragging As Boolean
        Public Property AllowFiltering As Boolean
        Public Property ShowHeaderToolTip As Boolean
        Public Property ShowToolTip As Boolean
        Public Property ValidationMode As GridValidationMode
        Public ReadOnly Property HeaderStyle As New HeaderStyleInfo

        Public Property MappingName As String
            Get
                Return DataPropertyName
            End Get
            Set(value As String)
                DataPropertyName = value
                Name = value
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

        Public Property AllowResizing As Boolean
            Get
                Return Resizable <> DataGridViewTriState.False
            End Get
            Set(value As Boolean)
                Resizable = If(value, DataGridViewTriState.True, DataGridViewTriState.False)
            End Set
        End Property

        ''' <summary>Fill fills the width; None takes the grid's mode; the others let the grid fit the column to its cells.</summary>
        Public Property AutoSizeColumnsMode As AutoSizeColumnsMode
            Get
                Return sizeMode
            End Get
            Set(value As AutoSizeColumnsMode)
                sizeMode = value
                Select Case value
                    Case AutoSizeColumnsMode.Fill
                        AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    Case AutoSizeColumnsMode.None
                        AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
                    Case Else
                        AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                End Select
            End Set
        End Property

    End Class

    Public Class GridTextColumn
        Inherits GridColumn

        Public Sub New()
            MyBase.New(New DataGridViewTextBoxCell())
            SortMode = DataGridViewColumnSortMode.Automatic
        End Sub
    End Class

    Public Class GridNumericColumn
        Inherits GridColumn

        Public Sub New()
            MyBase.New(New DataGridViewTextBoxCell())
            SortMode = DataGridViewColumnSortMode.Automatic
            DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End Sub

        ''' <summary>.NET format string for the cell values.</summary>
        Public Property Format As String
            Get
                Return DefaultCellStyle.Format
            End Get
            Set(value As String)
                DefaultCellStyle.Format = value
            End Set
        End Property
    End Class

    Public Class GridDateTimeColumn
        Inherits GridColumn

        Private formatText As String
        Private patternValue As DateTimePattern
        Private patternSet As Boolean

        Public Sub New()
            MyBase.New(New DataGridViewTextBoxCell())
            SortMode = DataGridViewColumnSortMode.Automatic
        End Sub

        Public Property MaxDateTime As Date = Date.MaxValue

        ''' <summary>.NET format string for the dates; a Pattern set on the column takes its place.</summary>
        Public Property Format As String
            Get
                Return formatText
            End Get
            Set(value As String)
                formatText = value
                ApplyFormat()
            End Set
        End Property

        Public Property Pattern As DateTimePattern
            Get
                Return patternValue
            End Get
            Set(value As DateTimePattern)
                patternValue = value
                patternSet = True
                ApplyFormat()
            End Set
        End Property

        Private Sub ApplyFormat()
            If Not patternSet Then
                DefaultCellStyle.Format = formatText
            ElseIf patternValue = DateTimePattern.ShortTime Then
                DefaultCellStyle.Format = "t"
            Else
                DefaultCellStyle.Format = "G"
            End If
        End Sub
    End Class

    Public Class GridCheckBoxColumn
        Inherits GridColumn

        Public Sub New()
            MyBase.New(New DataGridViewCheckBoxCell())
        End Sub
    End Class

    Public Class SortColumnDescription
        Public Property ColumnName As String
    End Class

    Public Class GroupColumnDescription
        Public Property ColumnName As String
        Public Property SortGroupRecords As Boolean
    End Class

    Public Class GridTableSummaryRow
        Public Property Name As String
        Public Property Title As String
        Public Property TitleColumnCount As Integer
        Public Property ShowSummaryInRow As Boolean
        Public Property Position As VerticalPosition
        Public ReadOnly Property SummaryColumns As New List(Of GridSummaryColumn)
    End Class

    ''' <summary>A count of the grid's rows; Format may hold {Count}.</summary>
    Public Class GridSummaryColumn
        Public Property Name As String
        Public Property MappingName As String
        Public Property Format As String
        Public Property SummaryType As SummaryType
    End Class

End Namespace
