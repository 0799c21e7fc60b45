' Stand-in for the DevExpress controls: the data grid (GridControl, GridView, TileView, columns,
' hit info, row click arguments and the view options the designers set).
' GridControl shows the rows of its MainView's DataSource in a read-only DataGridView; images in
' cells are drawn as images. Settings that plain WinForms cannot show are only kept.
Imports System.ComponentModel
Imports System.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid

    ''' <summary>Hosts the main view; shows its rows.</summary>
    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize

        Public Const InvalidRowHandle As Integer = -2147483648

        Friend ReadOnly Display As GridDisplay
        Private _mainView As BaseView
        Private _dataSource As Object
        Private _bound As IBindingList
        Private _init As Integer
        Private _rebuildPending As Boolean
        Friend SelfChange As Integer
        Private ReadOnly _views As New ViewRepositoryCollection()
        Private ReadOnly _repository As New Global.DevExpress.XtraEditors.Repository.RepositoryItemCollection()

        Public Sub New()
            Display = New GridDisplay(Me)
            Display.Dock = DockStyle.Fill
            Controls.Add(Display)
            Size = New Size(400, 200)
        End Sub

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                _mainView = value
                If value IsNot Nothing Then
                    value.SetGrid(Me)
                    If Not _views.Contains(value) Then _views.Add(value)
                End If
                RequestRebuild()
            End Set
        End Property

        Public ReadOnly Property ViewCollection As ViewRepositoryCollection
            Get
                Return _views
            End Get
        End Property

        Public ReadOnly Property RepositoryItems As Global.DevExpress.XtraEditors.Repository.RepositoryItemCollection
            Get
                Return _repository
            End Get
        End Property

        Public ReadOnly Property EmbeddedNavigator As New GridEmbeddedNavigator()
        Public Property ToolTipController As Object

        ''' <summary>A List, BindingList, DataTable or DataView; setting it shows its rows.</summary>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                If _bound IsNot Nothing Then RemoveHandler _bound.ListChanged, AddressOf OnListChanged
                _bound = Nothing
                _dataSource = value
                For Each v In _views
                    Dim cv = TryCast(v, ColumnView)
                    If cv IsNot Nothing Then cv.ClearExtraValues()
                Next
                Dim list = GridData.ToList(value)
                _bound = TryCast(list, IBindingList)
                If _bound IsNot Nothing Then AddHandler _bound.ListChanged, AddressOf OnListChanged
                RequestRebuild()
            End Set
        End Property

        Public Shadows Property AllowDrop As Boolean
            Get
                Return MyBase.AllowDrop
            End Get
            Set(value As Boolean)
                MyBase.AllowDrop = value
                Display.AllowDrop = value
            End Set
        End Property

        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            If SelfChange > 0 Then Return
            RequestRebuild(True)
        End Sub

        ''' <summary>Runs the action on the control's thread (queued if called from another thread).</summary>
        Friend Sub RunOnUi(a As Action)
            Try
                If Display.IsHandleCreated AndAlso Display.InvokeRequired Then
                    Display.BeginInvoke(a)
                Else
                    a()
                End If
            Catch
            End Try
        End Sub

        ''' <summary>Rebuilds the shown columns and rows (once, on the control's thread).</summary>
        Friend Sub RequestRebuild(Optional deferred As Boolean = False)
            If _init > 0 Then Return
            If Display.IsHandleCreated AndAlso (deferred OrElse Display.InvokeRequired) Then
                If _rebuildPending Then Return
                _rebuildPending = True
                Try
                    Display.BeginInvoke(New Action(Sub()
                                                       _rebuildPending = False
                                                       Display.Rebuild()
                                                   End Sub))
                Catch
                    _rebuildPending = False
                End Try
            Else
                Display.Rebuild()
            End If
        End Sub

        Friend Sub RaiseMouseDownFromDisplay(e As MouseEventArgs)
            OnMouseDown(e)
        End Sub
        Friend Sub RaiseMouseUpFromDisplay(e As MouseEventArgs)
            OnMouseUp(e)
        End Sub
        Friend Sub RaiseClickFromDisplay(e As EventArgs)
            OnClick(e)
        End Sub
        Friend Sub RaiseDoubleClickFromDisplay(e As EventArgs)
            OnDoubleClick(e)
        End Sub
        Friend Sub RaiseDragEnterFromDisplay(e As DragEventArgs)
            OnDragEnter(e)
        End Sub
        Friend Sub RaiseDragOverFromDisplay(e As DragEventArgs)
            OnDragOver(e)
        End Sub
        Friend Sub RaiseDragDropFromDisplay(e As DragEventArgs)
            OnDragDrop(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _init > 0 Then _init -= 1
            If _init = 0 Then RequestRebuild()
        End Sub
    End Class

    ''' <summary>The views a GridControl owns.</summary>
    Public Class ViewRepositoryCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseView)
        Public Sub AddRange(views As BaseView())
            If views Is Nothing Then Return
            For Each v In views
                If v IsNot Nothing AndAlso Not Contains(v) Then Add(v)
            Next
        End Sub
    End Class

    Public Class GridEmbeddedNavigator
        Public Property AllowDrop As Boolean
    End Class

    ''' <summary>Reads and writes record fields of a data source.</summary>
    Friend Module GridData

        Public Function ToList(ds As Object) As IList
            If ds Is Nothing Then Return Nothing
            If TypeOf ds Is IListSource Then
                Try
                    Return CType(ds, IListSource).GetList()
                Catch
                    Return Nothing
                End Try
            End If
            If TypeOf ds Is IList Then Return CType(ds, IList)
            If TypeOf ds Is IEnumerable AndAlso Not TypeOf ds Is String Then
                Dim a As New ArrayList()
                For Each o In CType(ds, IEnumerable)
                    a.Add(o)
                Next
                Return a
            End If
            Return Nothing
        End Function

        ''' <summary>The record behind a list item (the DataRow of a DataRowView).</summary>
        Public Function RecordOf(item As Object) As Object
            Dim drv = TryCast(item, DataRowView)
            If drv IsNot Nothing Then Return drv.Row
            Return item
        End Function

        ''' <summary>True and the value when the record has the field.</summary>
        Public Function TryGet(item As Object, field As String, ByRef value As Object) As Boolean
            value = Nothing
            If item Is Nothing OrElse String.IsNullOrEmpty(field) Then Return False
            Dim rec = RecordOf(item)
            Dim row = TryCast(rec, DataRow)
            If row IsNot Nothing Then
                If row.Table.Columns.Contains(field) Then
                    Try
                        value = row(field)
                    Catch
                        value = Nothing
                    End Try
                    Return True
                End If
                Return False
            End If
            Dim pd = FindProperty(rec, field)
            If pd IsNot Nothing Then
                value = pd.GetValue(rec)
                Return True
            End If
            Return False
        End Function

        ''' <summary>Writes the field; False when the record has no such writable field.</summary>
        Public Function TrySet(item As Object, field As String, value As Object) As Boolean
            If item Is Nothing OrElse String.IsNullOrEmpty(field) Then Return False
            Dim rec = RecordOf(item)
            Dim row = TryCast(rec, DataRow)
            If row IsNot Nothing Then
                If Not row.Table.Columns.Contains(field) Then Return False
                Dim col = row.Table.Columns(field)
                If value Is Nothing Then
                    row(col) = DBNull.Value
                Else
                    Try
                        row(col) = value
                    Catch
                        row(col) = ConvertTo(value, col.DataType)
                    End Try
                End If
                Return True
            End If
            Dim pd = FindProperty(rec, field)
            If pd Is Nothing OrElse pd.IsReadOnly Then Return False
            pd.SetValue(rec, ConvertTo(value, pd.PropertyType))
            Return True
        End Function

        Public Function FindProperty(rec As Object, field As String) As PropertyDescriptor
            Dim props = TypeDescriptor.GetProperties(rec)
            Dim pd = props.Find(field, False)
            If pd Is Nothing Then pd = props.Find(field, True)
            Return pd
        End Function

        Public Function ConvertTo(value As Object, t As Type) As Object
            If value Is Nothing OrElse t Is Nothing Then Return value
            If t.IsInstanceOfType(value) Then Return value
            Dim u = Nullable.GetUnderlyingType(t)
            If u IsNot Nothing Then t = u
            If t Is GetType(String) Then Return value.ToString()
            Try
                Return Convert.ChangeType(value, t)
            Catch
                Return value
            End Try
        End Function

        ''' <summary>The field names of the source's records (DataTable columns or item properties).</summary>
        Public Function FieldNames(list As IList) As List(Of String)
            Dim names As New List(Of String)()
            If list Is Nothing Then Return names
            Dim dv = TryCast(list, DataView)
            If dv IsNot Nothing AndAlso dv.Table IsNot Nothing Then
                For Each c As DataColumn In dv.Table.Columns
                    names.Add(c.ColumnName)
                Next
                Return names
            End If
            Dim t = ElementType(list)
            Dim props As PropertyDescriptorCollection = Nothing
            If t IsNot Nothing AndAlso t IsNot GetType(Object) Then
                props = TypeDescriptor.GetProperties(t)
            ElseIf list.Count > 0 AndAlso list(0) IsNot Nothing Then
                props = TypeDescriptor.GetProperties(list(0))
            End If
            If props IsNot Nothing Then
                For Each p As PropertyDescriptor In props
                    names.Add(p.Name)
                Next
            End If
            Return names
        End Function

        Public Function ElementType(list As IList) As Type
            If list Is Nothing Then Return Nothing
            Dim lt = list.GetType()
            If lt.IsArray Then Return lt.GetElementType()
            For Each it In lt.GetInterfaces()
                If it.IsGenericType AndAlso it.GetGenericTypeDefinition() Is GetType(IList(Of )) Then
                    Return it.GetGenericArguments()(0)
                End If
            Next
            Return Nothing
        End Function

        ''' <summary>Adds a new record to the list; returns its index or -1.</summary>
        Public Function AddNew(list As IList) As Integer
            If list Is Nothing Then Return -1
            Dim bl = TryCast(list, IBindingList)
            If bl IsNot Nothing AndAlso bl.AllowNew Then
                Dim added = bl.AddNew()
                Dim drv = TryCast(added, DataRowView)
                If drv IsNot Nothing Then
                    Try
                        drv.EndEdit()
                    Catch
                        drv.CancelEdit()
                        Return -1
                    End Try
                Else
                    Dim can = TryCast(list, ICancelAddNew)
                    If can IsNot Nothing Then can.EndNew(list.IndexOf(added))
                End If
                Return list.IndexOf(added)
            End If
            If list.IsFixedSize OrElse list.IsReadOnly Then Return -1
            Dim t = ElementType(list)
            Dim item As Object = Nothing
            If t Is Nothing OrElse t Is GetType(Object) Then
                item = New Object()
            ElseIf t Is GetType(String) Then
                item = String.Empty
            Else
                Try
                    item = Activator.CreateInstance(t)
                Catch
                    Return -1
                End Try
            End If
            Return list.Add(item)
        End Function
    End Module

    ''' <summary>Compares keys by reference.</summary>
    Friend Class ReferenceComparer
        Implements IEqualityComparer(Of Object)
        Public Overloads Function Equals(x As Object, y As Object) As Boolean Implements IEqualityComparer(Of Object).Equals
            Return x Is y
        End Function
        Public Overloads Function GetHashCode(obj As Object) As Integer Implements IEqualityComparer(Of Object).GetHashCode
            Return System.Runtime.CompilerServices.RuntimeHelpers.GetHashCode(obj)
        End Function
    End Class

    ''' <summary>The DataGridView that shows a GridControl's rows.</summary>
    Friend Class GridDisplay
        Inherits DataGridView

        Private ReadOnly _owner As GridControl
        Friend ReadOnly Fields As New List(Of String)()
        Friend ReadOnly Cols As New List(Of GridColumn)()
        Private _building As Boolean

        Public Sub New(owner As GridControl)
            _owner = owner
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            AllowUserToOrderColumns = False
            ' Cells can never be edited in place in this stub, whatever OptionsBehavior.Editable
            ' holds, unlike a DevExpress GridView, which lets users edit cells by default.
            [ReadOnly] = True
            MultiSelect = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            ' Row headers are always hidden in this stub, so OptionsView.ShowIndicator and
            ' ShowGroupPanel are only kept, unlike DevExpress, which shows the row indicator and
            ' the group panel by default.
            RowHeadersVisible = False
            AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            BackgroundColor = SystemColors.Window
            BorderStyle = BorderStyle.None
            StandardTab = True
        End Sub

        Private ReadOnly Property View As ColumnView
            Get
                Return TryCast(_owner.MainView, ColumnView)
            End Get
        End Property

        ''' <summary>Builds the columns and rows from the main view and its data.</summary>
        Friend Sub Rebuild()
            If _building Then Return
            _building = True
            Try
                Dim v = View
                Dim focused = If(v Is Nothing, -1, v.FocusedRowHandle)
                Rows.Clear()
                Columns.Clear()
                Fields.Clear()
                Cols.Clear()
                If v Is Nothing Then Return
                v.ApplyTo(Me)
                For Each c In v.ShownColumns()
                    Cols.Add(c)
                    Fields.Add(c.FieldName)
                Next
                ' A view with no columns shows every field of the source here but gains no
                ' GridColumn objects, so its Columns stays empty, unlike DevExpress, which fills
                ' the Columns collection itself in this case.
                If Cols.Count = 0 AndAlso v.Columns.Count = 0 Then
                    For Each f In GridData.FieldNames(v.DataList())
                        Cols.Add(Nothing)
                        Fields.Add(f)
                    Next
                End If
                For i = 0 To Fields.Count - 1
                    Dim col As New DataGridViewTextBoxColumn()
                    ' Header clicks never sort in this stub and SortInfo is only kept, so rows
                    ' stay in list order, unlike a DevExpress GridView, which orders rows by
                    ' SortInfo and sorts when a header is clicked.
                    col.SortMode = DataGridViewColumnSortMode.NotSortable
                    col.Name = "c" & i.ToString()
                    Dim gc = Cols(i)
                    If gc Is Nothing Then
                        col.HeaderText = Fields(i)
                    Else
                        col.HeaderText = If(String.IsNullOrEmpty(gc.Caption), gc.FieldName, gc.Caption)
                        If Not gc.OptionsColumn.ShowCaption Then col.HeaderText = ""
                        If gc.MinWidth > 2 Then col.MinimumWidth = gc.MinWidth
                        Dim isPicture = TypeOf gc.ColumnEdit Is Global.DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
                        If isPicture AndAlso TypeOf v Is Views.Tile.TileView Then
                            col.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                            col.Width = Math.Max(24, RowTemplate.Height)
                        ElseIf isPicture AndAlso gc.Width > 0 Then
                            col.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                            col.Width = gc.Width
                        Else
                            col.FillWeight = Math.Max(1, If(gc.Width > 0, gc.Width, 100))
                        End If
                        gc.AppearanceCell.ApplyToStyle(col.DefaultCellStyle)
                    End If
                    Columns.Add(col)
                Next
                If Columns.Count = 0 Then
                    Dim blank As New DataGridViewTextBoxColumn()
                    blank.HeaderText = ""
                    blank.SortMode = DataGridViewColumnSortMode.NotSortable
                    Columns.Add(blank)
                End If
                Dim n = v.RowCount
                For h = 0 To n - 1
                    Rows.Add(RowValues(v, h))
                Next
                If n > 0 Then
                    If focused < 0 OrElse focused >= n Then focused = 0
                    ShowFocus(focused)
                End If
            Catch
            Finally
                _building = False
            End Try
        End Sub

        Private Function RowValues(v As ColumnView, h As Integer) As Object()
            Dim vals(Math.Max(Columns.Count, 1) - 1) As Object
            For i = 0 To Fields.Count - 1
                Dim x = v.GetRowCellValue(h, Fields(i))
                If TypeOf x Is DBNull Then x = Nothing
                vals(i) = x
            Next
            Return vals
        End Function

        ''' <summary>Brings the shown rows in line with the data after rows were added or removed.</summary>
        Friend Sub SyncRows()
            Dim v = View
            If v Is Nothing OrElse _building Then Return
            Dim n = v.RowCount
            If Rows.Count > n Then
                Rebuild()
                Return
            End If
            For h = Rows.Count To n - 1
                Rows.Add(RowValues(v, h))
            Next
        End Sub

        Friend Sub RemoveShownRow(h As Integer)
            Dim v = View
            If v Is Nothing Then Return
            If Rows.Count = v.RowCount + 1 AndAlso h >= 0 AndAlso h < Rows.Count Then
                Rows.RemoveAt(h)
            Else
                Rebuild()
            End If
        End Sub

        ''' <summary>Re-reads one shown row from the data.</summary>
        Friend Sub UpdateRow(h As Integer)
            Dim v = View
            If v Is Nothing Then Return
            If Rows.Count <> v.RowCount Then
                SyncRows()
                If Rows.Count <> v.RowCount Then Return
            End If
            If h < 0 OrElse h >= Rows.Count Then Return
            Dim vals = RowValues(v, h)
            For i = 0 To Fields.Count - 1
                Try
                    Rows(h).Cells(i).Value = vals(i)
                Catch
                End Try
            Next
            InvalidateRow(h)
        End Sub

        Friend Sub ShowFocus(h As Integer)
            If h < 0 OrElse h >= Rows.Count OrElse Columns.Count = 0 Then Return
            Try
                Dim c = 0
                For i = 0 To Columns.Count - 1
                    If Columns(i).Visible Then
                        c = i
                        Exit For
                    End If
                Next
                CurrentCell = Rows(h).Cells(c)
                Rows(h).Selected = True
            Catch
            End Try
        End Sub

        Friend Function ColumnAt(index As Integer) As GridColumn
            If index < 0 OrElse index >= Cols.Count Then Return Nothing
            Return Cols(index)
        End Function

        Protected Overrides Sub OnCurrentCellChanged(e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            If _building Then Return
            Dim v = View
            If v IsNot Nothing AndAlso CurrentCell IsNot Nothing Then v.SetFocusedFromDisplay(CurrentCell.RowIndex)
        End Sub

        Protected Overrides Sub OnCellFormatting(e As DataGridViewCellFormattingEventArgs)
            If TypeOf e.Value Is Image Then
                e.Value = ""
                e.FormattingApplied = True
                Return
            End If
            MyBase.OnCellFormatting(e)
        End Sub

        Protected Overrides Sub OnCellPainting(e As DataGridViewCellPaintingEventArgs)
            MyBase.OnCellPainting(e)
            If e.Handled OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim img = TryCast(e.Value, Image)
            Dim gc = ColumnAt(e.ColumnIndex)
            Dim bar = If(gc Is Nothing, Nothing, TryCast(gc.ColumnEdit, Global.DevExpress.XtraEditors.Repository.RepositoryItemProgressBar))
            If img Is Nothing AndAlso (bar Is Nothing OrElse e.Value Is Nothing) Then Return
            e.PaintBackground(e.ClipBounds, (e.State And DataGridViewElementStates.Selected) <> 0)
            Dim r = e.CellBounds
            r.Inflate(-2, -2)
            If img IsNot Nothing Then
                Try
                    If r.Width > 0 AndAlso r.Height > 0 AndAlso img.Width > 0 AndAlso img.Height > 0 Then
                        Dim scale = Math.Min(r.Width / img.Width, r.Height / img.Height)
                        Dim w = CInt(img.Width * scale)
                        Dim hh = CInt(img.Height * scale)
                        e.Graphics.DrawImage(img, New Rectangle(r.X + (r.Width - w) \ 2, r.Y + (r.Height - hh) \ 2, w, hh))
                    End If
                Catch
                End Try
            Else
                Dim pct As Double = 0
                Double.TryParse(Convert.ToString(e.Value), pct)
                Dim span = Math.Max(1, bar.Maximum - bar.Minimum)
                pct = Math.Max(0, Math.Min(1, (pct - bar.Minimum) / span))
                e.Graphics.DrawRectangle(Pens.Gray, r)
                e.Graphics.FillRectangle(Brushes.SteelBlue, New Rectangle(r.X + 1, r.Y + 1, CInt((r.Width - 1) * pct), Math.Max(0, r.Height - 1)))
                TextRenderer.DrawText(e.Graphics, CInt(pct * 100).ToString() & "%", Font, r, Color.Black, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            End If
            e.Handled = True
        End Sub

        Protected Overrides Sub OnDataError(displayErrorDialogIfNoHandler As Boolean, e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            _owner.RaiseMouseDownFromDisplay(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            _owner.RaiseMouseUpFromDisplay(e)
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim v = View
            Dim hit = HitTest(e.X, e.Y)
            If v IsNot Nothing AndAlso hit.RowIndex >= 0 Then
                v.RaiseRowClickFromDisplay(New Views.Grid.RowClickEventArgs(e, hit.RowIndex))
            End If
            If v IsNot Nothing Then v.RaiseClickFromDisplay(e)
            _owner.RaiseClickFromDisplay(e)
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            _owner.RaiseDoubleClickFromDisplay(e)
        End Sub

        Protected Overrides Sub OnDragEnter(e As DragEventArgs)
            MyBase.OnDragEnter(e)
            _owner.RaiseDragEnterFromDisplay(e)
        End Sub

        Protected Overrides Sub OnDragOver(e As DragEventArgs)
            MyBase.OnDragOver(e)
            _owner.RaiseDragOverFromDisplay(e)
        End Sub

        Protected Overrides Sub OnDragDrop(e As DragEventArgs)
            MyBase.OnDragDrop(e)
            _owner.RaiseDragDropFromDisplay(e)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>A view of a GridControl.</summary>
    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private _grid As Global.DevExpress.XtraGrid.GridControl
        Private _init As Integer

        Public Property Name As String = ""
        Public Property BorderStyle As Object

        Public Event Click As EventHandler

        Public Property GridControl As Global.DevExpress.XtraGrid.GridControl
            Get
                Return _grid
            End Get
            Set(value As Global.DevExpress.XtraGrid.GridControl)
                _grid = value
            End Set
        End Property

        Friend Sub SetGrid(g As Global.DevExpress.XtraGrid.GridControl)
            _grid = g
        End Sub

        Friend ReadOnly Property IsInitializing As Boolean
            Get
                Return _init > 0
            End Get
        End Property

        Friend Sub RaiseClickFromDisplay(e As MouseEventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        Friend Overridable Sub RaiseRowClickFromDisplay(e As Global.DevExpress.XtraGrid.Views.Grid.RowClickEventArgs)
        End Sub

        ''' <summary>Shows the view's data again.</summary>
        Public Overridable Sub RefreshData()
            If _grid IsNot Nothing Then _grid.RequestRebuild()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _init > 0 Then _init -= 1
            If _init = 0 Then RefreshData()
        End Sub
    End Class

    ''' <summary>A view with columns: reads and writes the rows of the grid's DataSource.</summary>
    Public Class ColumnView
        Inherits BaseView

        Private ReadOnly _columns As GridColumnCollection
        Private _focused As Integer = Global.DevExpress.XtraGrid.GridControl.InvalidRowHandle
        Private ReadOnly _extra As New Dictionary(Of Object, Dictionary(Of String, Object))(New Global.DevExpress.XtraGrid.ReferenceComparer())

        Public Sub New()
            _columns = New GridColumnCollection(Me)
        End Sub

        Public ReadOnly Property Columns As GridColumnCollection
            Get
                Return _columns
            End Get
        End Property

        Friend Function DataList() As IList
            If GridControl Is Nothing Then Return Nothing
            Return Global.DevExpress.XtraGrid.GridData.ToList(GridControl.DataSource)
        End Function

        Private ReadOnly Property Display As Global.DevExpress.XtraGrid.GridDisplay
            Get
                If GridControl Is Nothing OrElse GridControl.MainView IsNot Me Then Return Nothing
                Return GridControl.Display
            End Get
        End Property

        Private Sub OnDisplay(a As Action(Of Global.DevExpress.XtraGrid.GridDisplay))
            Dim d = Display
            If d Is Nothing OrElse IsInitializing Then Return
            GridControl.RunOnUi(Sub() a(d))
        End Sub

        Public ReadOnly Property RowCount As Integer
            Get
                Dim l = DataList()
                Return If(l Is Nothing, 0, l.Count)
            End Get
        End Property

        ''' <summary>
        ''' Handles in this stub are always list positions, because rows are never sorted or
        ''' grouped; in DevExpress, handles follow sorting and grouping, so they can differ from
        ''' visible indices and list positions.
        ''' </summary>
        Public Function GetRowHandle(visibleIndex As Integer) As Integer
            If visibleIndex < 0 OrElse visibleIndex >= RowCount Then Return Global.DevExpress.XtraGrid.GridControl.InvalidRowHandle
            Return visibleIndex
        End Function

        ''' <summary>The list item of a row (a DataRowView for a DataTable).</summary>
        Public Function GetRow(rowHandle As Integer) As Object
            Dim l = DataList()
            If l Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= l.Count Then Return Nothing
            Return l(rowHandle)
        End Function

        Private Function FieldOf(column As Object) As String
            If column Is Nothing Then Return Nothing
            Dim gc = TryCast(column, GridColumn)
            If gc IsNot Nothing Then Return gc.FieldName
            Return column.ToString()
        End Function

        Friend Sub ClearExtraValues()
            SyncLock _extra
                _extra.Clear()
            End SyncLock
        End Sub

        ''' <summary>The value of a cell; column is a GridColumn or a field name.</summary>
        Public Function GetRowCellValue(rowHandle As Integer, column As Object) As Object
            Dim item = GetRow(rowHandle)
            If item Is Nothing Then Return Nothing
            Dim field = FieldOf(column)
            Dim value As Object = Nothing
            If Global.DevExpress.XtraGrid.GridData.TryGet(item, field, value) Then Return value
            SyncLock _extra
                Dim d As Dictionary(Of String, Object) = Nothing
                If field IsNot Nothing AndAlso _extra.TryGetValue(Global.DevExpress.XtraGrid.GridData.RecordOf(item), d) AndAlso d.TryGetValue(field, value) Then Return value
            End SyncLock
            Return Nothing
        End Function

        ''' <summary>Writes a cell to the underlying row or item and shows the new value.</summary>
        Public Sub SetRowCellValue(rowHandle As Integer, column As Object, value As Object)
            Dim item = GetRow(rowHandle)
            If item Is Nothing Then Return
            Dim field = FieldOf(column)
            If String.IsNullOrEmpty(field) Then Return
            Dim written As Boolean = False
            If GridControl IsNot Nothing Then GridControl.SelfChange += 1
            Try
                written = Global.DevExpress.XtraGrid.GridData.TrySet(item, field, value)
            Catch
                written = False
            Finally
                If GridControl IsNot Nothing Then GridControl.SelfChange -= 1
            End Try
            If Not written Then
                SyncLock _extra
                    Dim rec = Global.DevExpress.XtraGrid.GridData.RecordOf(item)
                    Dim d As Dictionary(Of String, Object) = Nothing
                    If Not _extra.TryGetValue(rec, d) Then
                        d = New Dictionary(Of String, Object)()
                        _extra(rec) = d
                    End If
                    d(field) = value
                End SyncLock
            End If
            OnDisplay(Sub(disp) disp.UpdateRow(rowHandle))
        End Sub

        ''' <summary>Adds a new record to the DataSource and focuses it.</summary>
        Public Sub AddNewRow()
            Dim l = DataList()
            If l Is Nothing Then Return
            Dim index As Integer = -1
            If GridControl IsNot Nothing Then GridControl.SelfChange += 1
            Try
                ' The new record goes straight into the list, and its handle is its list index,
                ' unlike DevExpress, where the new row first has the handle
                ' GridControl.NewItemRowHandle and is committed later, for example by
                ' UpdateCurrentRow.
                index = Global.DevExpress.XtraGrid.GridData.AddNew(l)
            Catch
                index = -1
            Finally
                If GridControl IsNot Nothing Then GridControl.SelfChange -= 1
            End Try
            If index < 0 Then Return
            OnDisplay(Sub(disp) disp.SyncRows())
            FocusedRowHandle = index
        End Sub

        Public Sub UpdateCurrentRow()
            Dim drv = TryCast(GetRow(FocusedRowHandle), DataRowView)
            If drv IsNot Nothing Then
                Try
                    drv.EndEdit()
                Catch
                End Try
            End If
            OnDisplay(Sub(disp) disp.SyncRows())
        End Sub

        Public Sub DeleteRow(rowHandle As Integer)
            Dim l = DataList()
            If l Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= l.Count Then Return
            If GridControl IsNot Nothing Then GridControl.SelfChange += 1
            Try
                l.RemoveAt(rowHandle)
            Catch
                Return
            Finally
                If GridControl IsNot Nothing Then GridControl.SelfChange -= 1
            End Try
            OnDisplay(Sub(disp) disp.RemoveShownRow(rowHandle))
            If _focused >= l.Count Then _focused = l.Count - 1
        End Sub

        Public Sub RefreshRowCell(rowHandle As Integer, column As Object)
            OnDisplay(Sub(disp) disp.UpdateRow(rowHandle))
        End Sub

        Public Property FocusedRowHandle As Integer
            Get
                Dim n = RowCount
                If n = 0 Then Return Global.DevExpress.XtraGrid.GridControl.InvalidRowHandle
                If _focused < 0 OrElse _focused >= n Then Return 0
                Return _focused
            End Get
            Set(value As Integer)
                _focused = value
                OnDisplay(Sub(disp) disp.ShowFocus(value))
            End Set
        End Property

        Friend Sub SetFocusedFromDisplay(h As Integer)
            If h = _focused Then Return
            _focused = h
        End Sub

        ''' <summary>The visible columns in their visible order.</summary>
        Friend Function ShownColumns() As List(Of GridColumn)
            Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) If(c.VisibleIndex < 0, Integer.MaxValue, c.VisibleIndex)).ToList()
        End Function

        ''' <summary>Applies what a DataGridView can show of the view's settings.</summary>
        Friend Overridable Sub ApplyTo(d As DataGridView)
        End Sub

        Friend Function HitRow(pt As Point, ByRef column As GridColumn) As Integer
            column = Nothing
            If GridControl Is Nothing Then Return Global.DevExpress.XtraGrid.GridControl.InvalidRowHandle
            Dim d = GridControl.Display
            Dim h = d.HitTest(pt.X, pt.Y)
            column = d.ColumnAt(h.ColumnIndex)
            If h.RowIndex < 0 Then Return Global.DevExpress.XtraGrid.GridControl.InvalidRowHandle
            Return h.RowIndex
        End Function

        Protected Overridable Function CalcHitInfoCore(pt As Point) As Object
            Return Nothing
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum DrawFocusRectStyle
        None
        CellFocus
        RowFullFocus
    End Enum

    <Flags>
    Public Enum ScrollStyleFlags
        LiveVertScroll = 1
    End Enum

    Public Delegate Sub RowClickEventHandler(sender As Object, e As RowClickEventArgs)

    ''' <summary>A click on a row; also a MouseEventArgs.</summary>
    Public Class RowClickEventArgs
        Inherits MouseEventArgs
        Public Sub New(e As MouseEventArgs, rowHandle As Integer)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Me.RowHandle = rowHandle
        End Sub
        Public ReadOnly Property RowHandle As Integer
    End Class

    Public Class GridViewAppearances
        Public ReadOnly Property HeaderPanel As New AppearanceObject()
        Public ReadOnly Property Row As New AppearanceObject()
    End Class

    Public Class GridOptionsBehavior
        Public Property Editable As Boolean = True
    End Class

    Public Class GridOptionsEditForm
        Public Property ShowOnDoubleClick As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowOnEnterKey As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class GridOptionsFilter
        Public Property AllowAutoFilterConditionChange As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowColumnMRUFilterList As Boolean = True
        Public Property AllowFilterEditor As Boolean = True
    End Class

    Public Class GridOptionsSelection
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property EnableAppearanceFocusedRow As Boolean = True
        Public Property ShowCheckBoxSelectorInColumnHeader As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowCheckBoxSelectorInGroupRow As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowCheckBoxSelectorInPrintExport As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class GridOptionsView
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ShowErrorPanel As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowGroupExpandCollapseButtons As Boolean = True
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowIndicator As Boolean = True
    End Class

    Public Class GridColumnSortInfoCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumnSortInfo)
        Public Sub AddRange(items As GridColumnSortInfo())
            If items Is Nothing Then Return
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

    ''' <summary>A table of rows and columns.</summary>
    Public Class GridView
        Inherits ColumnView

        Public Event RowClick As RowClickEventHandler

        Public ReadOnly Property Appearance As New GridViewAppearances()
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior()
        Public ReadOnly Property OptionsEditForm As New GridOptionsEditForm()
        Public ReadOnly Property OptionsFilter As New GridOptionsFilter()
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection()
        Public ReadOnly Property OptionsView As New GridOptionsView()
        Public ReadOnly Property SortInfo As New GridColumnSortInfoCollection()
        Public Property ColumnPanelRowHeight As Integer = -1
        Public Property RowHeight As Integer = -1
        Public Property FocusRectStyle As DrawFocusRectStyle = DrawFocusRectStyle.CellFocus
        Public Property ScrollStyle As ScrollStyleFlags = ScrollStyleFlags.LiveVertScroll

        Friend Overrides Sub RaiseRowClickFromDisplay(e As RowClickEventArgs)
            RaiseEvent RowClick(Me, e)
        End Sub

        Friend Overrides Sub ApplyTo(d As DataGridView)
            d.ColumnHeadersVisible = OptionsView.ShowColumnHeaders
            d.RowTemplate.Height = If(RowHeight > 0, RowHeight, 22)
            d.CellBorderStyle = DataGridViewCellBorderStyle.Single
            If ColumnPanelRowHeight >= 4 Then
                d.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
                d.ColumnHeadersHeight = ColumnPanelRowHeight
            End If
            ' Only the row font is taken from Appearance.Row in this stub; its fore and back
            ' colors are ignored, unlike DevExpress, which can paint rows with them.
            If Appearance.Row.Font IsNot Nothing Then d.DefaultCellStyle.Font = Appearance.Row.Font
            If Appearance.HeaderPanel.Font IsNot Nothing Then d.ColumnHeadersDefaultCellStyle.Font = Appearance.HeaderPanel.Font
            If Appearance.HeaderPanel.Options.UseTextOptions Then
                d.ColumnHeadersDefaultCellStyle.Alignment = Global.DevExpress.XtraGrid.Columns.GridColumnAppearance.ToCellAlignment(Appearance.HeaderPanel.TextOptions.HAlignment)
            End If
        End Sub

        Protected Overrides Function CalcHitInfoCore(pt As Point) As Object
            Dim col As GridColumn = Nothing
            Dim h = HitRow(pt, col)
            Return New ViewInfo.GridHitInfo(pt, h, col)
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
    ''' <summary>Where a point of a GridView lies.</summary>
    Public Class GridHitInfo
        Public Sub New(pt As Point, rowHandle As Integer, column As GridColumn)
            HitPoint = pt
            Me.RowHandle = rowHandle
            Me.Column = column
        End Sub
        Public ReadOnly Property HitPoint As Point
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Tile

    Public Enum TileViewLayoutMode
        List
        Kanban
    End Enum

    Public Enum DrawItemSeparatorsMode
        Tile
    End Enum

    Public Class TileViewAppearances
        Public ReadOnly Property Group As New AppearanceObject()
        Public ReadOnly Property ItemNormal As New AppearanceObject()
    End Class

    Public Class TileViewPrintAppearances
        Public ReadOnly Property Item As New AppearanceObject()
    End Class

    Public Class TileViewContextButtonOptions
        Public Property BottomPanelColor As Color
        Public Property CenterPanelColor As Color
        Public Property FarPanelColor As Color
        Public Property NearPanelColor As Color
        Public Property TopPanelColor As Color
        Public Property ItemCursor As Cursor
        Public Property PanelCursor As Cursor
    End Class

    Public Class TileViewOptionsBehavior
        Public Property AllowSmoothScrolling As Boolean
    End Class

    Public Class TileViewKanbanFooterButton
        Public ReadOnly Property Appearance As New AppearanceObject()
    End Class

    Public Class TileViewOptionsKanban
        Public ReadOnly Property GroupFooterButton As New TileViewKanbanFooterButton()
    End Class

    Public Class TileViewOptionsList
        Public Property DrawItemSeparators As DrawItemSeparatorsMode
    End Class

    Public Class TileViewOptionsTiles
        Public Property GroupTextPadding As Padding
        Public Property HighlightFocusedTileOnGridLoad As Boolean
        Public Property IndentBetweenGroups As Integer
        Public Property IndentBetweenItems As Integer
        Public Property ItemBorderVisibility As Object
        Public Property ItemPadding As Padding
        Public Property ItemSize As Size = New Size(248, 120)
        Public Property LayoutMode As TileViewLayoutMode
        Public Property Orientation As Orientation = Orientation.Horizontal
        Public Property Padding As Padding
        Public Property RowCount As Integer
        Public Property ScrollMode As Object
        Public Property VerticalContentAlignment As VertAlignment
    End Class

    Public Class TileViewElementImageOptions
        Public Property Image As Image
        Public Property ImageAlignment As Object
        Public Property ImageScaleMode As Object
        Public Property ImageSize As Size
        Public Property ImageToTextAlignment As Object
    End Class

    ''' <summary>One element of a tile template.</summary>
    Public Class TileViewItemElement
        Public Property AnchorAlignment As Object
        Public ReadOnly Property Appearance As New StateAppearances()
        Public Property Column As GridColumn
        Public Property ColumnIndex As Integer
        Public Property RowIndex As Integer
        Public ReadOnly Property ImageOptions As New TileViewElementImageOptions()
        Public Property ImageVisible As Boolean = True
        Public Property MaxWidth As Integer
        Public Property StretchVertical As Boolean
        Public Property Text As String = ""
        Public Property TextAlignment As Object
        Public Property TextLocation As Point
        Public Property TextVisible As Boolean = True
    End Class

    Public Class TileViewItemElementCollection
        Inherits List(Of TileViewItemElement)
    End Class

    ''' <summary>Rows shown as tiles (here: tall rows of the grid's table).</summary>
    Public Class TileView
        Inherits ColumnView

        Public ReadOnly Property Appearance As New TileViewAppearances()
        Public ReadOnly Property AppearancePrint As New TileViewPrintAppearances()
        Public ReadOnly Property ContextButtonOptions As New TileViewContextButtonOptions()
        Public ReadOnly Property OptionsBehavior As New TileViewOptionsBehavior()
        Public ReadOnly Property OptionsKanban As New TileViewOptionsKanban()
        Public ReadOnly Property OptionsList As New TileViewOptionsList()
        Public ReadOnly Property OptionsTiles As New TileViewOptionsTiles()
        Public ReadOnly Property TileColumns As New Global.DevExpress.XtraEditors.TableLayout.TableColumnDefinitionCollection()
        Public ReadOnly Property TileRows As New Global.DevExpress.XtraEditors.TableLayout.TableRowDefinitionCollection()
        Public ReadOnly Property TileSpans As New Global.DevExpress.XtraEditors.TableLayout.TableSpanCollection()
        ''' <summary>
        ''' The tile template, tile rows, columns and spans are only kept in this stub; each tile is
        ''' one table row of the visible columns, unlike DevExpress, which lays out each tile by its
        ''' template.
        ''' </summary>
        Public ReadOnly Property TileTemplate As New TileViewItemElementCollection()

        Friend Overrides Sub ApplyTo(d As DataGridView)
            d.ColumnHeadersVisible = False
            d.CellBorderStyle = DataGridViewCellBorderStyle.SingleHorizontal
            Dim h = OptionsTiles.ItemSize.Height
            If h <= 0 Then h = 40
            d.RowTemplate.Height = Math.Max(22, Math.Min(160, h))
            If Appearance.ItemNormal.Font IsNot Nothing Then d.DefaultCellStyle.Font = Appearance.ItemNormal.Font
            d.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        End Sub

        Public Overloads Function CalcHitInfo(pt As Point) As ViewInfo.TileViewHitInfo
            Return CType(CalcHitInfoCore(pt), ViewInfo.TileViewHitInfo)
        End Function

        Protected Overrides Function CalcHitInfoCore(pt As Point) As Object
            Dim col As GridColumn = Nothing
            Dim h = HitRow(pt, col)
            Return New ViewInfo.TileViewHitInfo(pt, h, col)
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Tile.ViewInfo
    ''' <summary>Where a point of a TileView lies.</summary>
    Public Class TileViewHitInfo
        Public Sub New(pt As Point, rowHandle As Integer, column As GridColumn)
            HitPoint = pt
            Me.RowHandle = rowHandle
            Me.Column = column
        End Sub
        Public ReadOnly Property HitPoint As Point
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property InItem As Boolean
            Get
                Return RowHandle >= 0
            End Get
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Class OptionsColumn
        Public Property ShowCaption As Boolean = True
    End Class

    Public Class GridColumnImageOptions
        Public Property Alignment As Object
    End Class

    ''' <summary>Helpers that turn appearance settings into DataGridView styles.</summary>
    Public Module GridColumnAppearance
        Public Function ToCellAlignment(h As HorzAlignment) As DataGridViewContentAlignment
            Select Case h
                Case HorzAlignment.Center
                    Return DataGridViewContentAlignment.MiddleCenter
                Case HorzAlignment.Far
                    Return DataGridViewContentAlignment.MiddleRight
                Case Else
                    Return DataGridViewContentAlignment.MiddleLeft
            End Select
        End Function

        <System.Runtime.CompilerServices.Extension>
        Public Sub ApplyToStyle(a As AppearanceObject, style As DataGridViewCellStyle)
            If a Is Nothing OrElse style Is Nothing Then Return
            If a.Font IsNot Nothing Then style.Font = a.Font
            If Not a.ForeColor.IsEmpty Then style.ForeColor = a.ForeColor
            If Not a.BackColor.IsEmpty Then style.BackColor = a.BackColor
            If a.Options.UseTextOptions Then style.Alignment = ToCellAlignment(a.TextOptions.HAlignment)
        End Sub
    End Module

    ''' <summary>A column of a view, bound to a field by FieldName.</summary>
    Public Class GridColumn
        Inherits Component

        Private _visible As Boolean
        Private _visibleIndex As Integer = -1

        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Name As String = ""
        Public Property Width As Integer
        Public Property MinWidth As Integer
        ''' <summary>
        ''' MaxWidth is only kept in this stub, so a column can grow past it, unlike DevExpress,
        ''' which holds the column to this width.
        ''' </summary>
        Public Property MaxWidth As Integer
        Public Property ColumnEdit As Global.DevExpress.XtraEditors.Repository.RepositoryItem
        Public ReadOnly Property OptionsColumn As New OptionsColumn()
        Public ReadOnly Property AppearanceCell As New AppearanceObject()
        Public ReadOnly Property ImageOptions As New GridColumnImageOptions()
        ''' <summary>
        ''' DisplayFormat is only kept in this stub, so cells show the value's own text, unlike
        ''' DevExpress, which formats cell text by it.
        ''' </summary>
        Public ReadOnly Property DisplayFormat As New Global.DevExpress.XtraEditors.Repository.FormatInfo()
        Friend Owner As ColumnView

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If value AndAlso _visibleIndex < 0 Then _visibleIndex = 10000
                If Not value Then _visibleIndex = -1
                If Owner IsNot Nothing AndAlso Not Owner.IsInitializing Then Owner.RefreshData()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                _visibleIndex = value
                _visible = value >= 0
                If Owner IsNot Nothing AndAlso Not Owner.IsInitializing Then Owner.RefreshData()
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return If(String.IsNullOrEmpty(Caption), FieldName, Caption)
        End Function
    End Class

    Public Class TileViewColumn
        Inherits GridColumn
    End Class

    Public Class GridColumnSortInfo
        Public Sub New()
        End Sub
        Public Sub New(column As GridColumn, sortOrder As Global.DevExpress.Data.ColumnSortOrder)
            Me.Column = column
            Me.SortOrder = sortOrder
        End Sub
        Public Property Column As GridColumn
        Public Property SortOrder As Global.DevExpress.Data.ColumnSortOrder
    End Class

    ''' <summary>The columns of a view.</summary>
    Public Class GridColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumn)

        Private ReadOnly _view As ColumnView

        Public Sub New(view As ColumnView)
            _view = view
        End Sub

        Public Sub AddRange(columns As GridColumn())
            If columns Is Nothing Then Return
            For Each c In columns
                If c IsNot Nothing Then Add(c)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            MyBase.InsertItem(index, item)
            item.Owner = _view
            If _view IsNot Nothing AndAlso Not _view.IsInitializing Then _view.RefreshData()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            If _view IsNot Nothing AndAlso Not _view.IsInitializing Then _view.RefreshData()
        End Sub
    End Class
End Namespace
