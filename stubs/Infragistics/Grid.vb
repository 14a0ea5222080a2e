' Stand-in for the Infragistics Windows Forms controls (Infragistics.Win.UltraWinGrid): UltraGrid, a
' DataGridView that shows the rows of its DataSource (a DataSet's first table, a DataTable or a
' DataView) and offers the layout / rows / cells object model the forms use (InitializeLayout,
' Bands(0).Columns, Rows, ActiveRow, Cells(..).Value, PerformAction, DoubleClickRow), and UltraCombo,
' a ComboBox bound the same way with ValueMember / DisplayMember / Value. Members that only style
' (Appearance objects, borders, scroll and header looks) just hold their values.
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>
    ''' GridData is the core that both controls share. Bind turns the source into a DataView and
    ''' rebuilds band 0's columns by key, keeping the settings of any column whose key returns.
    ''' RowList rebuilds the row wrappers lazily once the view's ListChanged marks them dirty, and
    ''' reuses the wrapper for a DataRow it already holds. UltraGrid runs a virtual-mode
    ''' DataGridView over RowList, and its cell values pass through UltraGridCell. Changes to a
    ''' column's Hidden, Width or Caption call back into ShowColumns. UltraCombo refills its string
    ''' items from the same rows and raises ValueChanged only when Value differs from the last value
    ''' it raised.
    ''' </summary>
    Public Enum AutoFitStyle
        None
        ResizeAllColumns
    End Enum

    Public Enum ScrollStyle
        [Default]
        Immediate
    End Enum

    Public Enum ScrollBounds
        [Default]
        ScrollToFill
    End Enum

    Public Enum HeaderClickAction
        [Default]
        SortSingle
        SortMulti
    End Enum

    Public Enum ViewStyleBand
        [Default]
        OutlookGroupBy
    End Enum

    Public Enum CellClickAction
        [Default]
        EditAndSelectText
        RowSelect
        CellSelect
    End Enum

    Public Enum Activation
        AllowEdit
        ActivateOnly
        NoEdit
        Disabled
    End Enum

    Public Enum AllowAddNew
        [Default]
        No
        Yes
    End Enum

    Public Enum RowSelectorHeaderStyle
        [Default]
        SeparateElement
        ExtendFirstColumn
        ColumnChooserButton
    End Enum

    Public Enum SortIndicator
        None
        Ascending
        Descending
    End Enum

    Public Enum UltraComboStyle
        DropDown
        DropDownList
    End Enum

    Public Enum UltraGridAction
        FirstRowInGrid
        LastRowInGrid
        FirstRowInBand
        LastRowInBand
        NextRow
        PrevRow
        NextRowInGrid
        PrevRowInGrid
        NextRowInBand
        PrevRowInBand
        AboveRow
        BelowRow
        AboveCell
        BelowCell
    End Enum

    Public Class GroupByBox
        Public Property Appearance As Infragistics.Win.Appearance
        Public Property BandLabelAppearance As Infragistics.Win.Appearance
        Public Property BorderStyle As UIElementBorderStyle
        Public Property PromptAppearance As Infragistics.Win.Appearance
        Public Property Hidden As Boolean
    End Class

    Public Class UltraGridOverride
        Public Property ActiveCellAppearance As Infragistics.Win.Appearance
        Public Property ActiveRowAppearance As Infragistics.Win.Appearance
        ''' <summary>
        ''' AllowAddNew and AllowDelete are only held here. The grid turns off AllowUserToAddRows
        ''' and AllowUserToDeleteRows, so it never shows an add row and the Delete key never removes
        ''' rows. Infragistics, by contrast, shows the template add-row and deletes selected rows
        ''' when these allow it.
        ''' </summary>
        Public Property AllowAddNew As AllowAddNew
        Public Property AllowDelete As DefaultableBoolean
        ''' <summary>False makes the cells read-only (a band's setting wins over the layout's).</summary>
        Public Property AllowUpdate As DefaultableBoolean
        Public Property BorderStyleCell As UIElementBorderStyle
        Public Property BorderStyleRow As UIElementBorderStyle
        Public Property CardAreaAppearance As Infragistics.Win.Appearance
        Public Property CellAppearance As Infragistics.Win.Appearance
        Public Property CellClickAction As CellClickAction
        Public Property CellPadding As Integer
        Public Property GroupByRowAppearance As Infragistics.Win.Appearance
        Public Property HeaderAppearance As Infragistics.Win.Appearance
        ''' <summary>
        ''' HeaderClickAction is only held here. MakeColumns makes every column NotSortable, so
        ''' header clicks never sort, unlike Infragistics with SortSingle or SortMulti.
        ''' </summary>
        Public Property HeaderClickAction As HeaderClickAction
        Public Property HeaderStyle As HeaderStyle
        Public Property RowAppearance As Infragistics.Win.Appearance
        Public Property RowSelectorHeaderStyle As RowSelectorHeaderStyle
        Public Property RowSelectors As DefaultableBoolean
        Public Property TemplateAddRowAppearance As Infragistics.Win.Appearance
    End Class

    ''' <summary>The grid's DisplayLayout: style values plus the bands and their columns.</summary>
    Public Class UltraGridLayout
        Friend Changed As Action

        Public Property Appearance As Infragistics.Win.Appearance
        Public Property AutoFitStyle As AutoFitStyle
        Public Property BorderStyle As UIElementBorderStyle
        Public Property CaptionVisible As DefaultableBoolean
        Public ReadOnly Property GroupByBox As New GroupByBox
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public ReadOnly Property Override As New UltraGridOverride
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle
        ''' <summary>
        ''' ViewStyleBand and the GroupByBox settings are only held here. No group-by box is drawn
        ''' and rows are never grouped, unlike Infragistics with OutlookGroupBy.
        ''' </summary>
        Public Property ViewStyleBand As ViewStyleBand
        Public ReadOnly Property Bands As BandsCollection

        Public Sub New()
            Bands = New BandsCollection(Me)
        End Sub

        ''' <summary>The designer's saved band; it becomes band 0 until a data source is bound.</summary>
        Public ReadOnly Property BandsSerializer As BandsCollection
            Get
                Return Bands
            End Get
        End Property

        Friend Sub NotifyChanged()
            If Changed IsNot Nothing Then Changed()
        End Sub
    End Class

    Public Class BandsCollection
        Private ReadOnly _layout As UltraGridLayout
        Private ReadOnly _bands As New List(Of UltraGridBand)

        Friend Sub New(ByVal layout As UltraGridLayout)
            _layout = layout
            Add(New UltraGridBand("", -1))
        End Sub

        ''' <summary>Only one band is used: Add puts the given band in place of band 0.</summary>
        Public Sub Add(ByVal band As UltraGridBand)
            band.Layout = _layout
            _bands.Clear()
            _bands.Add(band)
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridBand
            Get
                Return _bands(index)
            End Get
        End Property

    End Class

    Public Class UltraGridBand
        Friend Layout As UltraGridLayout
        Public Property Key As String
        Public Property AutoPreviewEnabled As Boolean
        Public ReadOnly Property Override As New UltraGridOverride
        Public ReadOnly Property Columns As ColumnsCollection

        Public Sub New(ByVal key As String, ByVal parentIndex As Integer)
            Me.Key = key
            Columns = New ColumnsCollection(Me)
        End Sub
    End Class

    Public Class ColumnsCollection
        Implements IEnumerable
        Private ReadOnly _band As UltraGridBand
        Friend ReadOnly List As New List(Of UltraGridColumn)

        Friend Sub New(ByVal band As UltraGridBand)
            _band = band
        End Sub

        Public Sub AddRange(ByVal columns As Object())
            For Each c As UltraGridColumn In columns
                Add(c)
            Next
        End Sub

        Friend Sub Add(ByVal column As UltraGridColumn)
            column.Band = _band
            column.Index = List.Count
            List.Add(column)
        End Sub

        Friend Function Find(ByVal key As String) As UltraGridColumn
            Return List.FirstOrDefault(Function(c) String.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase))
        End Function

        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridColumn
            Get
                Return List(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal key As String) As UltraGridColumn
            Get
                Dim c As UltraGridColumn = Find(key)
                If c Is Nothing Then Throw New ArgumentException("Key not found: " & key, "key")
                Return c
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Friend Function Exists(ByVal key As String) As Boolean
            Return Find(key) IsNot Nothing
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class

    Public Class ColumnHeader
        Private ReadOnly _column As UltraGridColumn
        Private _caption As String

        Friend Sub New(ByVal column As UltraGridColumn)
            _column = column
        End Sub

        ''' <summary>
        ''' VisiblePosition is only held here. Columns always display in Index order, whereas
        ''' Infragistics uses VisiblePosition to order the columns on screen.
        ''' </summary>
        Public Property VisiblePosition As Integer

        Public Property Caption As String
            Get
                Return If(_caption, _column.Key)
            End Get
            Set(ByVal value As String)
                _caption = value
                _column.Changed()
            End Set
        End Property
    End Class

    Public Class UltraGridColumn
        Friend Band As UltraGridBand
        Private _hidden As Boolean
        Private _width As Integer
        Private _activation As Activation = Activation.AllowEdit

        Public Property Key As String
        Public Property Index As Integer
        Public Property DataType As Type = GetType(String)
        Public Property Format As String
        Public ReadOnly Property Header As ColumnHeader

        Public Sub New(ByVal key As String)
            Me.Key = key
            Header = New ColumnHeader(Me)
        End Sub

        Public Sub New(ByVal key As String, ByVal index As Integer)
            Me.New(key)
        End Sub

        ''' <summary>
        ''' The index, valueList, sortIndex and sortIndicator arguments are ignored, and Index is
        ''' set later by ColumnsCollection.Add. So there is no value-list drop-down and no sort,
        ''' unlike Infragistics, where a designer-set sort indicator sorts the band.
        ''' </summary>
        Public Sub New(ByVal key As String, ByVal index As Integer, ByVal valueList As Object, ByVal sortIndex As Integer, ByVal sortIndicator As SortIndicator, ByVal hidden As Boolean)
            Me.New(key)
            _hidden = hidden
        End Sub

        Friend Sub Changed()
            If Band IsNot Nothing AndAlso Band.Layout IsNot Nothing Then Band.Layout.NotifyChanged()
        End Sub

        Public Property Hidden As Boolean
            Get
                Return _hidden
            End Get
            Set(ByVal value As Boolean)
                _hidden = value
                Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(ByVal value As Integer)
                _width = value
                Changed()
            End Set
        End Property

        Public Property CellActivation As Activation
            Get
                Return _activation
            End Get
            Set(ByVal value As Activation)
                _activation = value
            End Set
        End Property

        Public Sub ResetCellActivation()
            _activation = Activation.AllowEdit
        End Sub
    End Class

    Public Class UltraGridCell
        Private ReadOnly _row As UltraGridRow

        Friend Sub New(ByVal row As UltraGridRow, ByVal column As UltraGridColumn)
            _row = row
            Me.Column = column
        End Sub

        Public ReadOnly Property Column As UltraGridColumn
        Public Property Activation As Activation = Activation.AllowEdit

        Private _unbound As Object = DBNull.Value

        Public Property Value As Object
            Get
                If Not _row.DataRow.Table.Columns.Contains(Column.Key) Then Return _unbound
                Return _row.DataRow(Column.Key)
            End Get
            Set(ByVal value As Object)
                If Not _row.DataRow.Table.Columns.Contains(Column.Key) Then
                    _unbound = value
                Else
                    _row.DataRow(Column.Key) = If(value, DBNull.Value)
                End If
            End Set
        End Property

        Public ReadOnly Property Text As String
            Get
                Dim v As Object = Value
                If v Is Nothing OrElse IsDBNull(v) Then Return ""
                If Not String.IsNullOrEmpty(Column.Format) AndAlso TypeOf v Is IFormattable Then Return CType(v, IFormattable).ToString(Column.Format, Nothing)
                If TypeOf v Is Byte() Then Return ""
                Return v.ToString()
            End Get
        End Property
    End Class

    Public Class CellsCollection
        Private ReadOnly _row As UltraGridRow
        Private ReadOnly _cells As New Dictionary(Of UltraGridColumn, UltraGridCell)

        Friend Sub New(ByVal row As UltraGridRow)
            _row = row
        End Sub

        Private Function CellOf(ByVal column As UltraGridColumn) As UltraGridCell
            Dim c As UltraGridCell = Nothing
            If Not _cells.TryGetValue(column, c) Then
                c = New UltraGridCell(_row, column)
                _cells(column) = c
            End If
            Return c
        End Function

        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridCell
            Get
                Return CellOf(_row.Owner.Band.Columns(index))
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal key As String) As UltraGridCell
            Get
                Return CellOf(_row.Owner.Band.Columns(key))
            End Get
        End Property

    End Class

    ''' <summary>One row of the bound view; its cells read and write the underlying DataRow.</summary>
    Public Class UltraGridRow
        Friend ReadOnly Owner As GridData
        Friend ReadOnly DataRow As DataRow

        Friend Sub New(ByVal owner As GridData, ByVal row As DataRow)
            Me.Owner = owner
            DataRow = row
            Cells = New CellsCollection(Me)
        End Sub

        Public ReadOnly Property Cells As CellsCollection
        Public ReadOnly Property CellAppearance As New Infragistics.Win.Appearance

        Public ReadOnly Property Index As Integer
            Get
                Return Owner.RowList.IndexOf(Me)
            End Get
        End Property
    End Class

    Public Class RowsCollection
        Implements IEnumerable
        Private ReadOnly _owner As GridData

        Friend Sub New(ByVal owner As GridData)
            _owner = owner
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridRow
            Get
                Return _owner.RowList(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _owner.RowList.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _owner.RowList.ToList().GetEnumerator()
        End Function
    End Class

    ''' <summary>Binding model shared by UltraGrid and UltraCombo: the bound view, the layout and the rows.</summary>
    Friend Class GridData
        Public ReadOnly Layout As New UltraGridLayout
        Public ReadOnly Rows As RowsCollection
        Public Source As Object
        Public View As DataView
        Public RowsChanged As Action
        Private _rows As New List(Of UltraGridRow)
        Private _byDataRow As New Dictionary(Of DataRow, UltraGridRow)
        Private _dirty As Boolean
        Private _designed As List(Of UltraGridColumn)

        Public Sub New()
            Rows = New RowsCollection(Me)
        End Sub

        Public ReadOnly Property Band As UltraGridBand
            Get
                Return Layout.Bands(0)
            End Get
        End Property

        Public Sub Bind(ByVal source As Object)
            If View IsNot Nothing Then RemoveHandler View.ListChanged, AddressOf OnListChanged
            Me.Source = source
            View = Nothing
            ' Only the first table of a DataSet is shown, and its relations never become child
            ' bands, unlike Infragistics, which shows related tables as child bands.
            If TypeOf source Is DataSet Then
                If CType(source, DataSet).Tables.Count > 0 Then View = CType(source, DataSet).Tables(0).DefaultView
            ElseIf TypeOf source Is DataTable Then
                View = CType(source, DataTable).DefaultView
            ElseIf TypeOf source Is DataView Then
                View = CType(source, DataView)
            End If
            _byDataRow.Clear()
            _dirty = True
            If View Is Nothing Then Return
            AddHandler View.ListChanged, AddressOf OnListChanged
            ' Columns keep their settings when a column of the same key comes back.
            Dim old As New List(Of UltraGridColumn)(Band.Columns.List)
            If _designed Is Nothing Then _designed = old
            Band.Columns.List.Clear()
            For Each dc As DataColumn In View.Table.Columns
                Dim col As UltraGridColumn = old.FirstOrDefault(Function(c) String.Equals(c.Key, dc.ColumnName, StringComparison.OrdinalIgnoreCase))
                If col Is Nothing Then col = New UltraGridColumn(dc.ColumnName)
                col.Key = dc.ColumnName
                col.DataType = dc.DataType
                Band.Columns.Add(col)
            Next
            ' The designer's columns that the source lacks stay after the bound ones, hidden and unbound.
            For Each col As UltraGridColumn In _designed
                If Band.Columns.Find(col.Key) Is Nothing Then
                    col.Hidden = True
                    Band.Columns.Add(col)
                End If
            Next
        End Sub

        Private Sub OnListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            _dirty = True
            If RowsChanged IsNot Nothing Then RowsChanged()
        End Sub

        Public Function RowList() As List(Of UltraGridRow)
            If _dirty Then
                _dirty = False
                Dim list As New List(Of UltraGridRow)
                Dim map As New Dictionary(Of DataRow, UltraGridRow)
                If View IsNot Nothing Then
                    For i As Integer = 0 To View.Count - 1
                        Dim dr As DataRow = View(i).Row
                        Dim r As UltraGridRow = Nothing
                        If Not _byDataRow.TryGetValue(dr, r) Then r = New UltraGridRow(Me, dr)
                        If Not map.ContainsKey(dr) Then map.Add(dr, r)
                        list.Add(r)
                    Next
                End If
                _rows = list
                _byDataRow = map
            End If
            Return _rows
        End Function
    End Class

    Public Class InitializeLayoutEventArgs
        Inherits EventArgs
        Public ReadOnly Property Layout As UltraGridLayout

        Public Sub New(ByVal layout As UltraGridLayout)
            Me.Layout = layout
        End Sub
    End Class

    Public Class InitializeRowEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As UltraGridRow

        Public Sub New(ByVal row As UltraGridRow)
            Me.Row = row
        End Sub
    End Class

    Public Class DoubleClickRowEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As UltraGridRow

        Public Sub New(ByVal row As UltraGridRow)
            Me.Row = row
        End Sub
    End Class

    ''' <summary>A DataGridView in virtual mode over the rows of the bound view.</summary>
    Public Class UltraGrid
        Inherits DataGridView
        Implements ISupportInitialize

        Private ReadOnly _data As New GridData
        Private _active As UltraGridRow

        Public Event InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs)
        Public Event InitializeRow(ByVal sender As Object, ByVal e As InitializeRowEventArgs)
        Public Event DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)

        Public Sub New()
            VirtualMode = True
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            AutoGenerateColumns = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            MultiSelect = False
            RowHeadersWidth = 25
            BackgroundColor = SystemColors.Window
            _data.RowsChanged = AddressOf ShowRows
            _data.Layout.Changed = AddressOf ShowColumns
        End Sub

        Public ReadOnly Property DisplayLayout As UltraGridLayout
            Get
                Return _data.Layout
            End Get
        End Property

        Public Shadows ReadOnly Property Rows As RowsCollection
            Get
                Return _data.Rows
            End Get
        End Property

        ''' <summary>Binding raises InitializeLayout, then InitializeRow for each row.</summary>
        Public Shadows Property DataSource As Object
            Get
                Return _data.Source
            End Get
            Set(ByVal value As Object)
                _data.Bind(value)
                _active = Nothing
                MakeColumns()
                If _data.View IsNot Nothing Then RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs(_data.Layout))
                ShowColumns()
                ShowRows()
                ShowActive()
                ' InitializeRow is raised only here, once per row at binding. Rows that are added
                ' or edited later through ListChanged get no InitializeRow, unlike Infragistics,
                ' which raises it for new rows and again when a row's data changes.
                For Each r As UltraGridRow In _data.RowList.ToList()
                    RaiseEvent InitializeRow(Me, New InitializeRowEventArgs(r))
                Next
            End Set
        End Property

        Public Sub DataBind()
            ShowColumns()
            ShowRows()
        End Sub

        Public Property ActiveRow As UltraGridRow
            Get
                If _active IsNot Nothing AndAlso _active.Index < 0 Then _active = Nothing
                Return _active
            End Get
            Set(ByVal value As UltraGridRow)
                _active = value
                ShowActive()
            End Set
        End Property

        Public Function PerformAction(ByVal action As UltraGridAction) As Boolean
            Dim n As Integer = Rows.Count
            If n = 0 Then Return False
            Dim i As Integer = If(ActiveRow Is Nothing, -1, ActiveRow.Index)
            Select Case action
                Case UltraGridAction.FirstRowInGrid, UltraGridAction.FirstRowInBand
                    i = 0
                Case UltraGridAction.LastRowInGrid, UltraGridAction.LastRowInBand
                    i = n - 1
                Case UltraGridAction.NextRow, UltraGridAction.NextRowInGrid, UltraGridAction.NextRowInBand, UltraGridAction.BelowRow, UltraGridAction.BelowCell
                    i = Math.Min(i + 1, n - 1)
                Case Else
                    i = Math.Max(i - 1, 0)
            End Select
            ActiveRow = Rows(i)
            Return True
        End Function

        Private Sub MakeColumns()
            ' A cell left in edit mode (a click with CellClickAction EditAndSelectText) is cancelled first: clearing
            ' the rows under an open edit throws on Mono.
            If IsCurrentCellInEditMode Then CancelEdit() : EndEdit()
            MyBase.Rows.Clear()
            MyBase.Columns.Clear()
            For Each col As UltraGridColumn In _data.Band.Columns
                Dim dc As DataGridViewColumn
                If col.DataType Is GetType(Boolean) Then
                    dc = New DataGridViewCheckBoxColumn()
                Else
                    dc = New DataGridViewTextBoxColumn()
                End If
                dc.Name = col.Key
                dc.SortMode = DataGridViewColumnSortMode.NotSortable
                MyBase.Columns.Add(dc)
            Next
        End Sub

        Private Sub ShowColumns()
            If MyBase.Columns.Count <> _data.Band.Columns.Count Then Return
            Dim fill As Boolean = _data.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
            AutoSizeColumnsMode = If(fill, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            RowHeadersVisible = _data.Layout.Override.RowSelectors <> DefaultableBoolean.False
            For Each col As UltraGridColumn In _data.Band.Columns
                Dim dc As DataGridViewColumn = MyBase.Columns(col.Index)
                dc.HeaderText = col.Header.Caption
                dc.Visible = Not col.Hidden
                Dim w As Integer = If(col.Width > 0, col.Width, 100)
                If fill Then dc.FillWeight = w Else dc.Width = Math.Max(dc.MinimumWidth, w)
            Next
        End Sub

        Private Sub ShowRows()
            Dim n As Integer = If(MyBase.Columns.Count = 0, 0, _data.RowList.Count)
            If MyBase.RowCount <> n Then
                If n = 0 Then MyBase.Rows.Clear() Else MyBase.RowCount = n
            End If
            Invalidate()
        End Sub

        Private Sub ShowActive()
            Dim r As UltraGridRow = ActiveRow
            If r Is Nothing OrElse r.Index >= MyBase.RowCount Then
                ClearSelection()
                Return
            End If
            For Each dc As DataGridViewColumn In MyBase.Columns
                If dc.Visible Then
                    CurrentCell = MyBase.Rows(r.Index).Cells(dc.Index)
                    Exit For
                End If
            Next
            MyBase.Rows(r.Index).Selected = True
        End Sub

        Private Function CanEdit(ByVal r As UltraGridRow, ByVal col As UltraGridColumn) As Boolean
            Dim allow As DefaultableBoolean = _data.Band.Override.AllowUpdate
            If allow = DefaultableBoolean.Default Then allow = _data.Layout.Override.AllowUpdate
            If allow = DefaultableBoolean.False Then Return False
            Return col.CellActivation = Activation.AllowEdit AndAlso r.Cells(col.Index).Activation = Activation.AllowEdit
        End Function

        Protected Overrides Sub OnCellValueNeeded(ByVal e As DataGridViewCellValueEventArgs)
            Dim rows As List(Of UltraGridRow) = _data.RowList
            If e.RowIndex >= rows.Count OrElse e.ColumnIndex >= _data.Band.Columns.Count Then Return
            Dim cell As UltraGridCell = rows(e.RowIndex).Cells(e.ColumnIndex)
            If cell.Column.DataType Is GetType(Boolean) Then
                e.Value = If(IsDBNull(cell.Value), False, cell.Value)
            Else
                e.Value = cell.Text
            End If
            MyBase.OnCellValueNeeded(e)
        End Sub

        Protected Overrides Sub OnCellValuePushed(ByVal e As DataGridViewCellValueEventArgs)
            Dim rows As List(Of UltraGridRow) = _data.RowList
            If e.RowIndex < rows.Count Then
                Try
                    rows(e.RowIndex).Cells(e.ColumnIndex).Value = e.Value
                Catch ex As ArgumentException
                End Try
            End If
            MyBase.OnCellValuePushed(e)
        End Sub

        Protected Overrides Sub OnCellBeginEdit(ByVal e As DataGridViewCellCancelEventArgs)
            Dim rows As List(Of UltraGridRow) = _data.RowList
            If e.RowIndex < rows.Count Then e.Cancel = Not CanEdit(rows(e.RowIndex), _data.Band.Columns(e.ColumnIndex))
            MyBase.OnCellBeginEdit(e)
        End Sub

        Protected Overrides Sub OnCurrentCellDirtyStateChanged(ByVal e As EventArgs)
            MyBase.OnCurrentCellDirtyStateChanged(e)
            If IsCurrentCellDirty AndAlso TypeOf CurrentCell Is DataGridViewCheckBoxCell Then CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub

        Protected Overrides Sub OnCellFormatting(ByVal e As DataGridViewCellFormattingEventArgs)
            Dim rows As List(Of UltraGridRow) = _data.RowList
            If e.RowIndex >= 0 AndAlso e.RowIndex < rows.Count Then
                Dim a As Infragistics.Win.Appearance = rows(e.RowIndex).CellAppearance
                If Not a.ForeColor.IsEmpty Then e.CellStyle.ForeColor = a.ForeColor
                If Not a.BackColor.IsEmpty Then e.CellStyle.BackColor = a.BackColor
            End If
            MyBase.OnCellFormatting(e)
        End Sub

        Protected Overrides Sub OnCellMouseDown(ByVal e As DataGridViewCellMouseEventArgs)
            If e.RowIndex >= 0 AndAlso e.RowIndex < Rows.Count Then _active = Rows(e.RowIndex)
            MyBase.OnCellMouseDown(e)
        End Sub

        Protected Overrides Sub OnKeyUp(ByVal e As KeyEventArgs)
            If CurrentRow IsNot Nothing AndAlso CurrentRow.Index < Rows.Count Then _active = Rows(CurrentRow.Index)
            MyBase.OnKeyUp(e)
        End Sub

        Protected Overrides Sub OnCellDoubleClick(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellDoubleClick(e)
            If e.RowIndex >= 0 AndAlso e.RowIndex < Rows.Count Then RaiseEvent DoubleClickRow(Me, New DoubleClickRowEventArgs(Rows(e.RowIndex)))
        End Sub

        Protected Overrides Sub OnDataError(ByVal displayErrorDialogIfNoHandler As Boolean, ByVal e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' A ComboBox listing the DisplayMember of each bound row. Value is the ValueMember of the chosen
    ''' row; setting Value chooses the row holding it (or keeps the value with an empty text).
    ''' </summary>
    Public Class UltraCombo
        Inherits ComboBox
        Implements ISupportInitialize

        Private ReadOnly _data As New GridData
        Private _valueMember As String = ""
        Private _displayMember As String = ""
        Private _value As Object
        Private _lastValue As Object
        Private _typed As Boolean
        Private _setting As Boolean

        Public Event InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs)
        Public Event ValueChanged As EventHandler

        Public Sub New()
            _data.RowsChanged = AddressOf FillItems
        End Sub

        Public Property CharacterCasing As CharacterCasing
        Public Property DisplayStyle As EmbeddableElementDisplayStyle

        Public ReadOnly Property DisplayLayout As UltraGridLayout
            Get
                Return _data.Layout
            End Get
        End Property

        Public Shadows Property DropDownStyle As UltraComboStyle
            Get
                Return If(MyBase.DropDownStyle = ComboBoxStyle.DropDownList, UltraComboStyle.DropDownList, UltraComboStyle.DropDown)
            End Get
            Set(ByVal value As UltraComboStyle)
                MyBase.DropDownStyle = If(value = UltraComboStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property

        Public Shadows Property DataSource As Object
            Get
                Return _data.Source
            End Get
            Set(ByVal value As Object)
                _data.Bind(value)
                If _data.View IsNot Nothing Then RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs(_data.Layout))
                FillItems()
            End Set
        End Property

        Public Shadows Property ValueMember As String
            Get
                Return _valueMember
            End Get
            Set(ByVal value As String)
                _valueMember = If(value, "")
                FillItems()
            End Set
        End Property

        Public Shadows Property DisplayMember As String
            Get
                Return _displayMember
            End Get
            Set(ByVal value As String)
                _displayMember = If(value, "")
                FillItems()
            End Set
        End Property

        Public Sub DataBind()
            FillItems()
        End Sub

        Private Function RowText(ByVal r As UltraGridRow, ByVal key As String) As Object
            If key <> "" AndAlso _data.Band.Columns.Exists(key) Then Return r.Cells(key)
            If _data.Band.Columns.Count > 0 Then Return r.Cells(0)
            Return Nothing
        End Function

        Private Function DisplayText(ByVal r As UltraGridRow) As String
            Dim c As UltraGridCell = RowText(r, If(_displayMember <> "", _displayMember, _valueMember))
            Return If(c Is Nothing, "", c.Text)
        End Function

        Private Function RowValue(ByVal r As UltraGridRow) As Object
            Dim c As UltraGridCell = RowText(r, If(_valueMember <> "", _valueMember, _displayMember))
            Return If(c Is Nothing, Nothing, c.Value)
        End Function

        Private Shared Function SameValue(ByVal a As Object, ByVal b As Object) As Boolean
            If IsDBNull(a) Then a = Nothing
            If IsDBNull(b) Then b = Nothing
            If a Is Nothing OrElse b Is Nothing Then Return a Is Nothing AndAlso b Is Nothing
            Return a.Equals(b) OrElse a.ToString() = b.ToString()
        End Function

        Private Function FindValue(ByVal v As Object) As Integer
            If v Is Nothing OrElse IsDBNull(v) Then Return -1
            Dim rows As List(Of UltraGridRow) = _data.RowList
            For i As Integer = 0 To rows.Count - 1
                If SameValue(RowValue(rows(i)), v) Then Return i
            Next
            Return -1
        End Function

        ''' <summary>The row the combo stands on: the chosen one, or the one whose text was typed.</summary>
        Private Function CurrentIndex() As Integer
            If _typed Then Return FindStringExact(Text)
            If SelectedIndex >= 0 AndAlso SelectedIndex < _data.RowList.Count Then Return SelectedIndex
            Return -1
        End Function

        ''' <summary>
        ''' The items are plain strings, one per row, so the drop-down shows a single column of
        ''' text. Infragistics' UltraCombo instead drops down a grid of the band's columns.
        ''' </summary>
        Private Sub FillItems()
            Dim old As Object = Value
            Dim oldText As String = Text
            _setting = True
            BeginUpdate()
            Items.Clear()
            For Each r As UltraGridRow In _data.RowList
                Items.Add(DisplayText(r))
            Next
            EndUpdate()
            Dim i As Integer = FindValue(old)
            If i >= 0 Then
                SelectedIndex = i
                _typed = False
            Else
                SelectedIndex = -1
                If MyBase.DropDownStyle <> ComboBoxStyle.DropDownList Then Text = oldText
            End If
            _setting = False
            CheckValueChanged()
        End Sub

        Public Property Value As Object
            Get
                Dim i As Integer = CurrentIndex()
                If i >= 0 Then Return RowValue(_data.RowList(i))
                If _typed Then Return If(Text = "", Nothing, Text)
                Return _value
            End Get
            Set(ByVal v As Object)
                _setting = True
                Dim i As Integer = FindValue(v)
                _typed = False
                SelectedIndex = i
                If i < 0 Then
                    _value = If(IsDBNull(v), Nothing, v)
                    If MyBase.DropDownStyle <> ComboBoxStyle.DropDownList Then Text = ""
                Else
                    _value = Nothing
                End If
                _setting = False
                CheckValueChanged()
            End Set
        End Property

        Public ReadOnly Property SelectedRow As UltraGridRow
            Get
                Dim i As Integer = CurrentIndex()
                Return If(i >= 0, _data.RowList(i), Nothing)
            End Get
        End Property

        Private Sub CheckValueChanged()
            Dim v As Object = Value
            If SameValue(v, _lastValue) Then Return
            _lastValue = v
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If _setting Then Return
            _typed = False
            _value = Nothing
            CheckValueChanged()
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If _setting Then Return
            If SelectedIndex < 0 OrElse SelectedIndex >= Items.Count OrElse Text <> CStr(Items(SelectedIndex)) Then _typed = True
            CheckValueChanged()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
