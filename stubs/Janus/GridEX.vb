' Stand-in for the Janus Windows Forms controls (GridEX, its exporter and edit box, UITab,
' UIButton, UIGroupBox and CalendarCombo), which can't be had here. It carries only the members
' that the program uses. Settings that only set the look are kept as set (Styles.vb). What the
' program relies on works, on the Windows Forms controls: GridEX shows a DataTable's rows in a
' DataGridView, with a check box per record in the selector column, a group-by box that takes a
' dropped column header, a filter row and a total row.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms

Namespace Janus.Windows.GridEX

    Public Enum InheritableBoolean
        [False]
        [True]
    End Enum
    Public Enum AggregateFunction
        None
        Count
        Sum
    End Enum
    Public Enum ColumnType
        Text
        UnboundCheckBox
    End Enum
    Public Enum EditType
        NoEdit
    End Enum
    Public Enum FilterConditionOperator
        Contains
    End Enum
    Public Enum FilterMode
        None
        Manual
    End Enum
    Public Enum GroupMode
        Collapsed
    End Enum
    Public Enum RowType
        Record
        GroupHeader
    End Enum
    Public Enum TextAlignment
        Empty
        Near
        Center
        Far
    End Enum

    Public Class RowCheckStateChangeEventArgs
        Inherits EventArgs
    End Class

    Public Class GridEXColumn
        Friend Sub New(key As String, dataType As Type)
            Me.Key = key
            DataTypeCode = Type.GetTypeCode(dataType)
        End Sub

        Public Property Key As String
        Public Property Visible As Boolean = True
        Public Property Width As Integer = 100
        Public Property FormatString As String = ""
        Public Property TextAlignment As TextAlignment
        Public Property HeaderAlignment As TextAlignment
        Public Property DataTypeCode As TypeCode
        Public Property AggregateFunction As AggregateFunction
        Public Property DefaultFilterRowComparison As FilterConditionOperator
        Public Property ActAsSelector As Boolean
        Public Property AllowDrag As Boolean = True
        Public Property ColumnType As ColumnType
        Public Property EditType As EditType

        Friend ReadOnly Property IsSelector As Boolean
            Get
                Return ActAsSelector OrElse ColumnType = ColumnType.UnboundCheckBox
            End Get
        End Property

        ''' <summary>The value as the grid shows it, with FormatString applied.</summary>
        Friend Function Format(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If FormatString <> "" AndAlso TypeOf value Is IFormattable Then Return CType(value, IFormattable).ToString(FormatString, Nothing)
            Return value.ToString()
        End Function
    End Class

    Public Class GridEXColumnCollection
        Inherits KeyedCollection(Of String, GridEXColumn)

        Protected Overrides Function GetKeyForItem(item As GridEXColumn) As String
            Return item.Key
        End Function
    End Class

    Public Class GridEXGroupHeaderTotal
        Public Property Column As GridEXColumn
        Public Property TotalPrefix As String = ""
        Public Property TotalSuffix As String = ""
        Public Property AggregateFunction As AggregateFunction
    End Class

    Public Class GridEXTable
        Public ReadOnly Property Columns As New GridEXColumnCollection
        Public ReadOnly Property GroupHeaderTotals As New List(Of GridEXGroupHeaderTotal)
    End Class

    Public Class GridEXCell
        Friend Sub New(text As String)
            Me.Text = text
        End Sub

        Public ReadOnly Property Text As String
    End Class

    ''' <summary>A record, or the header of a group of records.</summary>
    Public Class GridEXRow
        Friend ReadOnly Data As DataRow
        Friend IsChecked As Boolean
        Friend GroupKey As String
        Friend GroupRecords As List(Of GridEXRow)
        Private ReadOnly owner As GridEX

        Friend Sub New(owner As GridEX, data As DataRow)
            Me.owner = owner
            Me.Data = data
        End Sub

        Public ReadOnly Property RowType As RowType
            Get
                Return If(Data Is Nothing, RowType.GroupHeader, RowType.Record)
            End Get
        End Property

        Public ReadOnly Property Cells(key As String) As GridEXCell
            Get
                Return New GridEXCell(If(Data Is Nothing, "", owner.RootTable.Columns(key).Format(Data(key))))
            End Get
        End Property
    End Class

    Partial Public Class GridEX
        Inherits UserControl
        Implements ISupportInitialize

        Public Event SelectionChanged As EventHandler
        Public Event RowCheckStateChanged(sender As Object, e As RowCheckStateChangeEventArgs)

        Private ReadOnly recordsView As New RecordView(Me)
        Private ReadOnly filterView As DataGridView = LineView("FilterRow")
        Private ReadOnly totalView As DataGridView = LineView("TotalRow")
        Private ReadOnly filterStrip As Panel = LineStrip(filterView, DockStyle.Top)
        Private ReadOnly totalStrip As Panel = LineStrip(totalView, DockStyle.Bottom)
        Private ReadOnly groupBox As New GroupByBox(Me)
        Private records As New List(Of GridEXRow)
        Private ReadOnly shownRows As New List(Of GridEXRow)
        Private ReadOnly expanded As New Dictionary(Of String, Boolean)
        Private ReadOnly filters As New Dictionary(Of String, String)
        Private groupColumn As GridEXColumn
        Private expandNewGroups As Boolean
        Private groupByBoxInfo As String = ""
        Private builtInTexts As String = ""
        Private dirty As Boolean
        Private filling As Boolean
        Private dragKey As String
        Private dragStart As Point

        Public Sub New()
            Controls.Add(recordsView)
            Controls.Add(totalStrip)
            Controls.Add(filterStrip)
            Controls.Add(groupBox)
            filterView.ReadOnly = False
            filterView.EditMode = DataGridViewEditMode.EditOnEnter
            AddHandler filterView.CellValueChanged, AddressOf filterView_CellValueChanged
            AddHandler filterView.EditingControlShowing, Sub(s, e) AddHandler e.Control.TextChanged, AddressOf filterText_Changed
            AddHandler recordsView.ColumnWidthChanged, AddressOf view_ColumnWidthChanged
        End Sub

        Private Shared Function LineView(name As String) As DataGridView
            Dim v As New DataGridView With {.Name = name, .RowHeadersVisible = False, .ColumnHeadersVisible = False, .AllowUserToAddRows = False,
                .AllowUserToDeleteRows = False, .AllowUserToResizeRows = False, .ReadOnly = True,
                .ScrollBars = Global.System.Windows.Forms.ScrollBars.None, .Height = 24, .BackgroundColor = SystemColors.Window}
            v.DefaultCellStyle.SelectionBackColor = SystemColors.Window
            v.DefaultCellStyle.SelectionForeColor = SystemColors.WindowText
            Return v
        End Function

        ''' <summary>A line under the headers or at the bottom, scrolled with the records' columns.</summary>
        Private Function LineStrip(v As DataGridView, dock As DockStyle) As Panel
            Dim clip As New Panel With {.Dock = DockStyle.Fill}
            clip.Controls.Add(v)
            Dim strip As New Panel With {.Dock = dock, .Height = v.Height, .Padding = New Padding(recordsView.RowHeadersWidth, 0, 0, 0), .BackColor = SystemColors.Control}
            strip.Controls.Add(clip)
            Return strip
        End Function

        Public ReadOnly Property RootTable As GridEXTable
        Public Property DataSource As Object

        Public Property BuiltInTextsData As String
            Get
                Return builtInTexts
            End Get
            Set(value As String)
                builtInTexts = value
                Dim doc As New Xml.XmlDocument
                doc.LoadXml(value)
                ' Only GroupByBoxInfo is read from this XML, whereas Janus GridEX also takes its
                ' other built-in texts from it.
                Dim info As Xml.XmlNode = doc.SelectSingleNode("//GroupByBoxInfo")
                If info IsNot Nothing Then groupByBoxInfo = info.InnerText
                groupBox.Invalidate()
            End Set
        End Property

        Public Property GroupByBoxVisible As Boolean
            Get
                Return groupBox.Visible
            End Get
            Set(value As Boolean)
                groupBox.Visible = value
            End Set
        End Property

        Private filterModeValue As FilterMode
        Public Property FilterMode As FilterMode
            Get
                Return filterModeValue
            End Get
            Set(value As FilterMode)
                filterModeValue = value
                filterStrip.Visible = value = FilterMode.Manual
            End Set
        End Property

        Private totalRowValue As InheritableBoolean
        Public Property TotalRow As InheritableBoolean
            Get
                Return totalRowValue
            End Get
            Set(value As InheritableBoolean)
                totalRowValue = value
                totalStrip.Visible = value = InheritableBoolean.True
            End Set
        End Property

        Private groupModeValue As GroupMode
        Public Property GroupMode As GroupMode
            Get
                Return groupModeValue
            End Get
            Set(value As GroupMode)
                groupModeValue = value
                expandNewGroups = value <> GroupMode.Collapsed
            End Set
        End Property

        Public Property DefaultFilterRowComparison As FilterConditionOperator

        Public Sub SetDataBinding(dataSource As Object, dataMember As String)
            Me.DataSource = dataSource
            Me.DataMember = dataMember
        End Sub

        ''' <summary>Rebuilds the columns and records from the bound DataTable.</summary>
        Public Sub RetrieveStructure()
            ' Only a DataTable set as DataSource is taken here, so a DataSet bound with a
            ' DataMember fails this cast, whereas Janus GridEX binds through the data member to
            ' the table it names.
            Dim table As DataTable = CType(DataSource, DataTable)
            _RootTable = New GridEXTable
            For Each dc As DataColumn In table.Columns
                RootTable.Columns.Add(New GridEXColumn(dc.ColumnName, dc.DataType))
            Next
            records = (From dr As DataRow In table.Rows Select New GridEXRow(Me, dr)).ToList()
            groupColumn = Nothing
            expanded.Clear()
            filters.Clear()
            Changed()
            groupBox.Invalidate()
        End Sub

        Public Sub AutoSizeColumns()
            For Each col As GridEXColumn In RootTable.Columns
                Dim width As Integer = TextRenderer.MeasureText(col.Key, Font).Width
                For Each r As GridEXRow In records
                    width = Math.Max(width, TextRenderer.MeasureText(r.Cells(col.Key).Text, Font).Width)
                Next
                col.Width = Math.Min(width + 12, 400)
            Next
            Changed()
        End Sub

        Public ReadOnly Property RowCount As Integer
            Get
                EnsureView()
                Return shownRows.Count
            End Get
        End Property

        ''' <summary>The position of the current row among the shown rows.</summary>
        Public Property Row As Integer
            Get
                EnsureView()
                Return If(recordsView.CurrentCell Is Nothing, -1, recordsView.CurrentCell.RowIndex)
            End Get
            Set(value As Integer)
                EnsureView()
                If value >= 0 AndAlso value < recordsView.Rows.Count Then recordsView.CurrentCell = recordsView.Rows(value).Cells(FirstShownColumn())
            End Set
        End Property

        Public ReadOnly Property CurrentRow As GridEXRow
            Get
                EnsureView()
                Return If(recordsView.CurrentCell Is Nothing, Nothing, shownRows(recordsView.CurrentCell.RowIndex))
            End Get
        End Property

        ''' <summary>The current record's value in the column key; Nothing on a group header.</summary>
        Public Function GetValue(key As String) As Object
            Dim r As GridEXRow = CurrentRow
            Return If(r Is Nothing OrElse r.Data Is Nothing, Nothing, r.Data(key))
        End Function

        Public Function GetCheckedRows() As GridEXRow()
            Return records.Where(Function(r) r.IsChecked AndAlso Passes(r)).ToArray()
        End Function

        Public Sub CheckAllRecords()
            For Each r As GridEXRow In records.Where(AddressOf Passes)
                r.IsChecked = True
            Next
            ShowChecks()
        End Sub

        Public Sub ExpandGroups()
            SetGroupsExpanded(True)
        End Sub

        Public Sub CollapseGroups()
            SetGroupsExpanded(False)
        End Sub

        Private Sub SetGroupsExpanded(value As Boolean)
            expandNewGroups = value
            For Each key As String In expanded.Keys.ToList()
                expanded(key) = value
            Next
            Changed()
            EnsureView()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>Groups the records by the column key, or ungroups them when key is Nothing.</summary>
        Friend Sub GroupBy(key As String)
            groupColumn = If(key Is Nothing, Nothing, RootTable.Columns(key))
            expanded.Clear()
            expandNewGroups = GroupMode <> GroupMode.Collapsed
            Changed()
            EnsureView()
            groupBox.Invalidate()
        End Sub

        ''' <summary>The filter-passing records in the order shown, collapsed groups included.</summary>
        Friend Function ShownRecords() As List(Of GridEXRow)
            EnsureView()
            If groupColumn Is Nothing Then Return shownRows.ToList()
            Dim result As New List(Of GridEXRow)
            For Each header As GridEXRow In shownRows.Where(Function(r) r.RowType = RowType.GroupHeader)
                result.AddRange(header.GroupRecords)
            Next
            Return result
        End Function

        Private Function Passes(r As GridEXRow) As Boolean
            For Each f As KeyValuePair(Of String, String) In filters
                If f.Value <> "" AndAlso r.Cells(f.Key).Text.IndexOf(f.Value, StringComparison.CurrentCultureIgnoreCase) < 0 Then Return False
            Next
            Return True
        End Function

        Private Sub Changed()
            dirty = True
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            EnsureView()
            MyBase.OnPaint(e)
        End Sub

        Private Sub EnsureView()
            If Not dirty OrElse filling OrElse RootTable Is Nothing Then Return
            dirty = False
            filling = True
            Dim current As GridEXRow = If(recordsView.CurrentCell Is Nothing OrElse recordsView.CurrentCell.RowIndex >= shownRows.Count, Nothing, shownRows(recordsView.CurrentCell.RowIndex))
            Dim offset As Integer = recordsView.HorizontalScrollingOffset
            Dim newFilterRow As Boolean = filterView.Columns.Count <> RootTable.Columns.Count OrElse filters.Count = 0
            For Each v As DataGridView In If(newFilterRow, {recordsView, filterView, totalView}, {recordsView, totalView})
                v.Rows.Clear()
                v.Columns.Clear()
            Next
            For Each col As GridEXColumn In RootTable.Columns
                Dim c As DataGridViewColumn = If(col.IsSelector, New DataGridViewCheckBoxColumn(), CType(New DataGridViewTextBoxColumn(), DataGridViewColumn))
                c.HeaderCell.Style.Alignment = Align(col.HeaderAlignment)
                recordsView.Columns.Add(Shown(c, col))
                If newFilterRow Then filterView.Columns.Add(New DataGridViewTextBoxColumn With {.ReadOnly = col.IsSelector})
                Shown(filterView.Columns(RootTable.Columns.IndexOf(col)), col)
                totalView.Columns.Add(Shown(New DataGridViewTextBoxColumn, col))
            Next

            shownRows.Clear()
            Dim passing As List(Of GridEXRow) = records.Where(AddressOf Passes).ToList()
            If groupColumn Is Nothing Then
                shownRows.AddRange(passing)
            Else
                For Each g As IGrouping(Of String, GridEXRow) In passing.GroupBy(Function(r) r.Cells(groupColumn.Key).Text).OrderBy(Function(x) SortKey(x.First().Data(groupColumn.Key)))
                    Dim header As New GridEXRow(Me, Nothing) With {.GroupKey = g.Key, .GroupRecords = g.ToList()}
                    If Not expanded.ContainsKey(g.Key) Then expanded(g.Key) = expandNewGroups
                    shownRows.Add(header)
                    If expanded(g.Key) Then shownRows.AddRange(header.GroupRecords)
                Next
            End If

            For Each r As GridEXRow In shownRows
                Dim cells As Object() = (From col As GridEXColumn In RootTable.Columns Select If(col.IsSelector, CObj(r.IsChecked), r.Cells(col.Key).Text)).ToArray()
                If r.RowType = RowType.GroupHeader Then cells = New Object(cells.Length - 1) {}
                recordsView.Rows(recordsView.Rows.Add(cells)).Tag = r
            Next
            If newFilterRow Then filterView.Rows.Add()
            totalView.Rows.Add((From col As GridEXColumn In RootTable.Columns Select CObj(Total(col, col.AggregateFunction, passing))).ToArray())

            recordsView.ScrollColumns(offset)
            Dim index As Integer = shownRows.IndexOf(current)
            If index < 0 AndAlso shownRows.Count > 0 Then index = 0
            If index >= 0 Then recordsView.CurrentCell = recordsView.Rows(index).Cells(FirstShownColumn())
            filling = False
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub

        Private Shared Function SortKey(value As Object) As Object
            Return If(IsDBNull(value), Nothing, value)
        End Function

        Private Function HeaderTotals(groupRecords As List(Of GridEXRow)) As String
            Dim text As String = ""
            For Each t As GridEXGroupHeaderTotal In RootTable.GroupHeaderTotals
                text &= " " & t.TotalPrefix & Total(t.Column, t.AggregateFunction, groupRecords) & t.TotalSuffix
            Next
            Return text
        End Function

        Private Shared Function Total(col As GridEXColumn, aggregate As AggregateFunction, rows As List(Of GridEXRow)) As String
            Select Case aggregate
                Case AggregateFunction.Count
                    Return rows.Count.ToString()
                Case AggregateFunction.Sum
                    Return col.Format(rows.Sum(Function(r) If(IsDBNull(r.Data(col.Key)), 0D, CDec(r.Data(col.Key)))))
            End Select
            Return ""
        End Function

        Private Shared Function Shown(c As DataGridViewColumn, col As GridEXColumn) As DataGridViewColumn
            c.Name = col.Key
            c.HeaderText = col.Key
            c.Visible = col.Visible
            c.Width = col.Width
            ' Columns can't be sorted here, while in Janus GridEX a click on a column header sorts
            ' the records by that column.
            c.SortMode = DataGridViewColumnSortMode.NotSortable
            c.DefaultCellStyle.Alignment = Align(col.TextAlignment)
            Return c
        End Function

        Private Shared Function Align(alignment As TextAlignment) As DataGridViewContentAlignment
            Select Case alignment
                Case TextAlignment.Far
                    Return DataGridViewContentAlignment.MiddleRight
                Case TextAlignment.Center
                    Return DataGridViewContentAlignment.MiddleCenter
            End Select
            Return DataGridViewContentAlignment.MiddleLeft
        End Function

        ''' <summary>The first column in view, past those scrolled out of it.</summary>
        Private Function FirstShownColumn() As Integer
            Dim right As Integer = 0
            For Each col As GridEXColumn In RootTable.Columns.Where(Function(c) c.Visible)
                right += col.Width
                If right > recordsView.HorizontalScrollingOffset Then Return RootTable.Columns.IndexOf(col)
            Next
            Return 0
        End Function

        Private Sub ShowChecks()
            For Each dgvRow As DataGridViewRow In recordsView.Rows
                Dim r As GridEXRow = CType(dgvRow.Tag, GridEXRow)
                For Each col As GridEXColumn In RootTable.Columns.Where(Function(c) c.IsSelector)
                    If r.RowType = RowType.Record Then dgvRow.Cells(col.Key).Value = r.IsChecked
                Next
            Next
        End Sub

        Private Sub filterView_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs)
            If filling OrElse e.RowIndex < 0 Then Return
            SetFilter(RootTable.Columns(e.ColumnIndex).Key, CStr(filterView.Rows(e.RowIndex).Cells(e.ColumnIndex).Value))
        End Sub

        Private Sub filterText_Changed(sender As Object, e As EventArgs)
            If filterView.CurrentCell IsNot Nothing Then SetFilter(RootTable.Columns(filterView.CurrentCell.ColumnIndex).Key, CType(sender, Control).Text)
        End Sub

        Private Sub SetFilter(key As String, text As String)
            If If(filters.ContainsKey(key), filters(key), "") = If(text, "") Then Return
            filters(key) = If(text, "")
            Changed()
            EnsureView()
        End Sub

        Private Sub view_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs)
            If filling Then Return
            RootTable.Columns(e.Column.Index).Width = e.Column.Width
            filterView.Columns(e.Column.Index).Width = e.Column.Width
            totalView.Columns(e.Column.Index).Width = e.Column.Width
        End Sub

        Private Sub SyncScroll()
            Dim shown As List(Of DataGridViewColumn) = recordsView.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).ToList()
            Dim width As Integer = If(shown.Count = 0, 0, shown.Sum(Function(c) c.Width) + 2)
            ' The records scroll by whole columns: the first one shown is the one the offset falls in.
            Dim first As Integer = If(shown.Count = 0, 0, FirstShownColumn())
            Dim offset As Integer = shown.TakeWhile(Function(c) c.Index <> first).Sum(Function(c) c.Width)
            For Each v As DataGridView In {filterView, totalView}
                If v.Left <> -offset Then v.Left = -offset
                If v.Width <> width Then v.Width = width
            Next
        End Sub

        Private Sub ToggleGroup(header As GridEXRow)
            expanded(header.GroupKey) = Not expanded(header.GroupKey)
            Changed()
            EnsureView()
        End Sub

        ''' <summary>The record rows; clicks, keys and header drags are handed to the grid.</summary>
        Private Class RecordView
            Inherits DataGridView

            Private ReadOnly owner As GridEX

            Public Sub New(owner As GridEX)
                Me.owner = owner
                Name = "Records"
                Dock = DockStyle.Fill
                [ReadOnly] = True
                AllowUserToAddRows = False
                AllowUserToDeleteRows = False
                AllowUserToResizeRows = False
                SelectionMode = DataGridViewSelectionMode.FullRowSelect
                MultiSelect = False
                BackgroundColor = SystemColors.Window
            End Sub

            Protected Overrides Sub OnPaint(e As PaintEventArgs)
                MyBase.OnPaint(e)
                owner.SyncScroll()
            End Sub

            ''' <summary>Scrolls the columns to offset pixels, as a move of the scroll bar does (under Mono,
            ''' setting HorizontalScrollingOffset doesn't scroll).</summary>
            Friend Sub ScrollColumns(offset As Integer)
                HorizontalScrollBar.Value = Math.Min(offset, Math.Max(0, HorizontalScrollBar.Maximum - HorizontalScrollBar.LargeChange + 1))
                GetType(ScrollBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(HorizontalScrollBar, {New ScrollEventArgs(ScrollEventType.ThumbPosition, HorizontalScrollBar.Value)})
            End Sub

            Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
                If keyData = Keys.Enter Then
                    owner.OnKeyDown(New KeyEventArgs(keyData))
                    Return True
                End If
                Return MyBase.ProcessCmdKey(msg, keyData)
            End Function

            Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
                owner.OnKeyDown(e)
                If Not e.Handled Then MyBase.OnKeyDown(e)
            End Sub

            Protected Overrides Sub OnSelectionChanged(e As EventArgs)
                MyBase.OnSelectionChanged(e)
                If Not owner.filling Then owner.OnSelectionChanged()
            End Sub

            Protected Overrides Sub OnCellClick(e As DataGridViewCellEventArgs)
                MyBase.OnCellClick(e)
                If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
                Dim r As GridEXRow = CType(Rows(e.RowIndex).Tag, GridEXRow)
                If r.RowType = RowType.GroupHeader Then
                    owner.ToggleGroup(r)
                ElseIf owner.RootTable.Columns(e.ColumnIndex).IsSelector Then
                    r.IsChecked = Not r.IsChecked
                    Rows(e.RowIndex).Cells(e.ColumnIndex).Value = r.IsChecked
                    owner.OnRowCheckStateChanged()
                End If
            End Sub

            Protected Overrides Sub OnCellDoubleClick(e As DataGridViewCellEventArgs)
                MyBase.OnCellDoubleClick(e)
                If e.RowIndex >= 0 Then owner.OnDoubleClick(EventArgs.Empty)
            End Sub

            Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
                MyBase.OnMouseDown(e)
                Dim hit As HitTestInfo = HitTest(e.X, e.Y)
                If hit.Type = DataGridViewHitTestType.ColumnHeader AndAlso e.Button = MouseButtons.Left AndAlso owner.RootTable.Columns(hit.ColumnIndex).AllowDrag Then
                    owner.dragKey = Columns(hit.ColumnIndex).Name
                    owner.dragStart = Control.MousePosition
                End If
            End Sub

            Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
                MyBase.OnMouseMove(e)
                If owner.dragKey IsNot Nothing AndAlso e.Button = MouseButtons.Left AndAlso Math.Abs(Control.MousePosition.Y - owner.dragStart.Y) > SystemInformation.DragSize.Height Then
                    Dim key As String = owner.dragKey
                    owner.dragKey = Nothing
                    DoDragDrop(key, DragDropEffects.Move)
                End If
            End Sub

            Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
                owner.dragKey = Nothing
                MyBase.OnMouseUp(e)
            End Sub

            ''' <summary>A group header is drawn across the row: its column, value and totals.</summary>
            Protected Overrides Sub OnRowPostPaint(e As DataGridViewRowPostPaintEventArgs)
                MyBase.OnRowPostPaint(e)
                Dim r As GridEXRow = TryCast(Rows(e.RowIndex).Tag, GridEXRow)
                If r Is Nothing OrElse r.RowType <> RowType.GroupHeader Then Return
                Dim left As Integer = e.RowBounds.Left + If(RowHeadersVisible, RowHeadersWidth, 0)
                Dim bounds As New Rectangle(left, e.RowBounds.Top, e.RowBounds.Right - left, e.RowBounds.Height - 1)
                Dim selected As Boolean = (e.State And DataGridViewElementStates.Selected) <> 0
                e.Graphics.FillRectangle(If(selected, SystemBrushes.Highlight, Brushes.Gainsboro), bounds)
                Dim text As String = If(owner.expanded(r.GroupKey), "[-] ", "[+] ") & owner.groupColumn.Key & ": " & r.GroupKey & owner.HeaderTotals(r.GroupRecords)
                Using bold As New Font(Font, FontStyle.Bold)
                    TextRenderer.DrawText(e.Graphics, text, bold, bounds, If(selected, SystemColors.HighlightText, Color.Black), TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
                End Using
            End Sub
        End Class

        Private Sub OnSelectionChanged()
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub OnRowCheckStateChanged()
            RaiseEvent RowCheckStateChanged(Me, New RowCheckStateChangeEventArgs())
        End Sub

        ''' <summary>Shows the group-by hint, or the grouped column; a click on it ungroups.</summary>
        Private Class GroupByBox
            Inherits Panel

            Private ReadOnly owner As GridEX

            Public Sub New(owner As GridEX)
                Me.owner = owner
                Name = "GroupByBox"
                AllowDrop = True
                Dock = DockStyle.Top
                Height = 30
                BackColor = Color.FromArgb(221, 231, 238)
            End Sub

            Protected Overrides Sub OnDragEnter(e As DragEventArgs)
                e.Effect = If(e.Data.GetDataPresent(GetType(String)), DragDropEffects.Move, DragDropEffects.None)
            End Sub

            Protected Overrides Sub OnDragDrop(e As DragEventArgs)
                ' Each drop replaces the grouping, so only one column groups at a time, whereas
                ' Janus GridEX adds a nested group level for each column dropped in the box.
                owner.GroupBy(CStr(e.Data.GetData(GetType(String))))
            End Sub

            Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
                If owner.groupColumn IsNot Nothing Then owner.GroupBy(Nothing)
            End Sub

            Protected Overrides Sub OnPaint(e As PaintEventArgs)
                MyBase.OnPaint(e)
                If owner.groupColumn Is Nothing Then
                    TextRenderer.DrawText(e.Graphics, owner.groupByBoxInfo, Font, New Rectangle(6, 0, Width - 6, Height), Color.DimGray, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
                Else
                    Dim size As Size = TextRenderer.MeasureText(owner.groupColumn.Key, Font)
                    Dim chip As New Rectangle(6, 4, size.Width + 12, Height - 9)
                    e.Graphics.FillRectangle(SystemBrushes.Control, chip)
                    e.Graphics.DrawRectangle(SystemPens.ControlDark, chip)
                    TextRenderer.DrawText(e.Graphics, owner.groupColumn.Key, Font, chip, Color.Black, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                End If
            End Sub
        End Class
    End Class
End Namespace
