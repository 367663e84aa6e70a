' Stand-in for the commercial Janus GridEX control (Janus.Windows.GridEX.GridEX), built on the
' WinForms DataGridView. It shows the table named by DataSource/DataMember through a DataView that
' carries RootTable.FilterCondition (as its row filter) and the order of Groups then SortKeys.
' RootTable.Columns are GridEXColumn objects, each kept in step with one DataGridView column.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace Janus.Windows.GridEX

    Public Class GridEX
        Inherits DataGridView

        Private _root As GridEXTable
        Private _dv As DataView
        Private _allowAddNew, _allowDelete, _rowHeaders As InheritableBoolean
        Private _selectionMode As SelectionMode
        Private _hasPending, _inRecord, _validated, _moving, _byUser, _binding As Boolean
        Private _pending As Object ' the value a cell takes instead of the edited one
        Private _editedRow As Integer = -1 ' the row holding accepted cell edits not yet through UpdatingRecord
        Private _refused As Boolean ' UpdatingRecord refused the row's edits, and no cell was edited since
        Private _toNewRow As Boolean ' the current cell is moving onto the new-row line
        Private _rebinding As Boolean

        Public Event UpdatingCell As EventHandler(Of UpdatingCellEventArgs)
        Public Event UpdatingRecord As CancelEventHandler
        Public Event ColumnButtonClick As EventHandler(Of ColumnActionEventArgs)
        Public Event RecordsDeleted As EventHandler
        ''' <summary>For a FilterEditor on this grid: the root filter or the structure changed.</summary>
        Friend Event FilterApplied As EventHandler
        Friend Event StructureChanged As EventHandler

        Public Sub New()
            AutoGenerateColumns = False
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            MultiSelect = False
            MyBase.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End Sub

        ' Look-only settings.
        Public Property CardInnerSpacing As Integer
        Public Property CardViewGridlines As CardViewGridlines
        Public Property DelayEditionOnClick As Boolean
        Public ReadOnly Property GroupRowFormatStyle As New GridEXFormatStyle
        Public ReadOnly Property HeaderFormatStyle As New GridEXFormatStyle
        Public Property ImageList As ImageList
        Public Property AlternatingColors As Boolean
        Public Property View As View
        Public Property GridLineStyle As GridLineStyle
        Public Property GridLines As GridLines
        Public Property GroupByBoxVisible As Boolean
        Public Property ColumnAutoResize As Boolean
        Public Property HideSelection As HideSelection
        Public Property FrozenColumns As Integer
        Public Property FilterMode As FilterMode
        Public Property Hierarchical As Boolean
        Public ReadOnly Property BuiltInTexts As New Dictionary(Of GridEXBuiltInText, String)

        ''' <summary>WhenRowChanges: UpdatingRecord when the user leaves an edited row; CellUpdate: after each edited cell.</summary>
        Public Property UpdateMode As UpdateMode

        ''' <summary>A DataSet (with DataMember naming its table), DataTable or DataView; shown by RetrieveStructure.</summary>
        Public Shadows Property DataSource As Object
        Public Shadows Property DataMember As String = ""

        Public ReadOnly Property RootTable As GridEXTable
            Get
                Return _root
            End Get
        End Property

        Friend ReadOnly Property BoundView As DataView
            Get
                Return _dv
            End Get
        End Property

        Public Property AllowEdit As InheritableBoolean

        Public Property AllowAddNew As InheritableBoolean
            Get
                Return _allowAddNew
            End Get
            Set(ByVal value As InheritableBoolean)
                _allowAddNew = value
                AllowUserToAddRows = (value = InheritableBoolean.True)
            End Set
        End Property

        Public Property AllowDelete As InheritableBoolean
            Get
                Return _allowDelete
            End Get
            Set(ByVal value As InheritableBoolean)
                _allowDelete = value
                AllowUserToDeleteRows = (value = InheritableBoolean.True)
            End Set
        End Property

        Public Property RowHeaders As InheritableBoolean
            Get
                Return _rowHeaders
            End Get
            Set(ByVal value As InheritableBoolean)
                _rowHeaders = value
                RowHeadersVisible = (value <> InheritableBoolean.False)
            End Set
        End Property

        Public Shadows Property SelectionMode As SelectionMode
            Get
                Return _selectionMode
            End Get
            Set(ByVal value As SelectionMode)
                _selectionMode = value
                MultiSelect = (value = SelectionMode.MultipleSelectionSameTable)
            End Set
        End Property

        ''' <summary>Builds RootTable from the bound table (with True, also its ChildTables from the
        ''' table's ChildRelations, in their order) and shows the table's rows.</summary>
        Public Sub RetrieveStructure(Optional ByVal withChildTables As Boolean = False)
            Dim t As DataTable = Nothing
            If TypeOf DataSource Is DataSet Then
                t = CType(DataSource, DataSet).Tables(DataMember)
            ElseIf TypeOf DataSource Is DataView Then
                t = CType(DataSource, DataView).Table
            Else
                t = TryCast(DataSource, DataTable)
            End If
            ClearStructure()
            If t Is Nothing Then Return
            _editedRow = -1
            _dv = New DataView(t)
            _root = New GridEXTable(Me, t, withChildTables, True)
            Bind(_dv)
            RaiseEvent StructureChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub ClearStructure()
            CurrentCell = Nothing
            ' Mono keeps the first column shown after a horizontal scroll when the columns go, and
            ' then fails to draw: scrolled back to the first column while they are there.
            HorizontalScrollBar.Value = 0
            OnResize(EventArgs.Empty)
            Bind(Nothing)
            MyBase.Columns.Clear()
            _root = Nothing
            _dv = Nothing
            RaiseEvent StructureChanged(Me, EventArgs.Empty)
        End Sub

        Friend Sub ApplyFilter()
            If _dv Is Nothing Then Return
            Dim f As GridEXFilterCondition = _root.FilterCondition
            _dv.RowFilter = If(f Is Nothing, "", f.ToExpression(_dv.Table))
            Rebind()
            RaiseEvent FilterApplied(Me, EventArgs.Empty)
        End Sub

        Friend Sub ApplyOrder()
            If _dv Is Nothing Then Return
            Dim keys As New List(Of String)
            Dim cols As New List(Of GridEXColumn)
            For Each g As GridEXGroup In _root.Groups
                cols.Add(g.Column)
            Next
            For Each k As GridEXSortKey In _root.SortKeys
                cols.Add(k.Column)
            Next
            For Each c As GridEXColumn In cols
                If c IsNot Nothing AndAlso c.BoundMode = ColumnBoundMode.Bound AndAlso _dv.Table.Columns.Contains(c.DataMember) Then keys.Add("[" & c.DataMember & "] ASC")
            Next
            _dv.Sort = String.Join(", ", keys.ToArray())
            Rebind()
        End Sub

        ''' <summary>Shows the rows anew: Mono's DataGridView does not take back rows on a list reset.</summary>
        Private Sub Rebind()
            If IsCurrentCellInEditMode Then MyBase.EndEdit()
            EndRowEdit(True)
            _editedRow = -1
            Dim was As DataRow = CurrentRecord()
            _rebinding = True
            Try
                Bind(Nothing)
                Bind(_dv)
            Finally
                _rebinding = False
            End Try
            If CurrentRecord() IsNot was Then OnSelectionChanged(EventArgs.Empty)
        End Sub

        ''' <summary>The record of the current row; Nothing on the new-row line or with no row.</summary>
        Private Function CurrentRecord() As DataRow
            Dim r As GridEXRow = CurrentRow
            Return If(r Is Nothing OrElse r.DataRow Is Nothing, Nothing, r.DataRow.Row)
        End Function

        Private Sub Bind(ByVal list As DataView)
            _binding = True
            Try
                MyBase.DataSource = list
            Finally
                _binding = False
            End Try
        End Sub

        ''' <summary>Rows shown (after the filter).</summary>
        Public Shadows ReadOnly Property RowCount As Integer
            Get
                Return If(_dv Is Nothing, 0, _dv.Count)
            End Get
        End Property

        Private Function Manager() As CurrencyManager
            If _dv Is Nothing OrElse BindingContext Is Nothing Then Return Nothing
            Return CType(BindingContext(_dv), CurrencyManager)
        End Function

        Public Shadows ReadOnly Property CurrentRow As GridEXRow
            Get
                If _dv Is Nothing Then Return Nothing
                Dim r As DataGridViewRow = MyBase.CurrentRow
                If r IsNot Nothing Then
                    If r.IsNewRow OrElse r.Index >= _dv.Count Then Return New GridEXRow(Me, -1, r.Index)
                    Return New GridEXRow(Me, r.Index, r.Index)
                End If
                Dim cm As CurrencyManager = Manager()
                If cm Is Nothing OrElse cm.Position < 0 OrElse cm.Position >= _dv.Count Then Return Nothing
                Return New GridEXRow(Me, cm.Position, cm.Position)
            End Get
        End Property

        Public ReadOnly Property SelectedItems As List(Of GridEXSelectedItem)
            Get
                Dim rows As New SortedSet(Of Integer)
                For Each r As DataGridViewRow In MyBase.SelectedRows
                    rows.Add(r.Index)
                Next
                For Each c As DataGridViewCell In MyBase.SelectedCells
                    rows.Add(c.RowIndex)
                Next
                Dim l As New List(Of GridEXSelectedItem)
                For Each i As Integer In rows
                    If i >= 0 AndAlso i < RowCount Then l.Add(New GridEXSelectedItem(New GridEXRow(Me, i, i)))
                Next
                Return l
            End Get
        End Property

        Public Sub MoveFirst()
            MoveToRow(0)
        End Sub

        Private Sub MoveToRow(ByVal i As Integer)
            If _dv Is Nothing OrElse i < 0 OrElse i >= _dv.Count Then Return
            Dim was As DataRow = CurrentRecord()
            Dim c As DataGridViewColumn = MyBase.Columns.GetFirstColumn(DataGridViewElementStates.Visible)
            If c IsNot Nothing AndAlso i < Rows.Count Then
                CurrentCell = Rows(i).Cells(c.Index)
            Else
                Dim cm As CurrencyManager = Manager()
                If cm IsNot Nothing Then cm.Position = i
            End If
            If CurrentRecord() IsNot was Then OnSelectionChanged(EventArgs.Empty)
        End Sub

        ''' <summary>Makes the first shown row that meets the condition current; False if none does.</summary>
        Public Function Find(ByVal column As GridEXColumn, ByVal conditionOperator As ConditionOperator, ByVal value As Object) As Boolean
            If _dv Is Nothing Then Return False
            Dim hits As New HashSet(Of DataRow)(_dv.Table.Select(New GridEXFilterCondition(column, conditionOperator, value).ToExpression(_dv.Table)))
            For i As Integer = 0 To _dv.Count - 1
                If hits.Contains(_dv(i).Row) Then
                    MoveToRow(i)
                    Return True
                End If
            Next
            Return False
        End Function

        ''' <summary>The index in RootTable.Columns of the current cell's column.</summary>
        Public Property Col As Integer
            Get
                Dim c As GridEXColumn = If(CurrentCell Is Nothing, Nothing, ColumnOf(CurrentCell.ColumnIndex))
                Return If(c Is Nothing, -1, _root.Columns.IndexOf(c))
            End Get
            Set(ByVal value As Integer)
                If _root Is Nothing OrElse value < 0 OrElse value >= _root.Columns.Count OrElse CurrentCell Is Nothing Then Return
                Dim target As DataGridViewCell = Rows(CurrentCell.RowIndex).Cells(_root.Columns(value).DgvColumn.Index)
                If Not target.Visible Then Return
                ' The current cell cannot move while a row is being validated: do it right after.
                If _inRecord Then BeginInvoke(New MethodInvoker(Sub() CurrentCell = target)) Else CurrentCell = target
            End Set
        End Property

        ''' <summary>True while the current row holds an edit not yet written to the data.</summary>
        Public ReadOnly Property DataChanged As Boolean
            Get
                If IsCurrentCellDirty OrElse _editedRow >= 0 Then Return True
                Dim r As GridEXRow = CurrentRow
                Return r IsNot Nothing AndAlso r.DataRow IsNot Nothing AndAlso (r.DataRow.IsEdit OrElse r.DataRow.IsNew)
            End Get
        End Property

        ''' <summary>Writes the pending edit of the current cell and row to the data.</summary>
        Public Sub UpdateData()
            If IsCurrentCellInEditMode Then MyBase.EndEdit()
            _editedRow = -1
            EndRowEdit(True)
        End Sub

        Public Sub CancelCurrentEdit()
            If IsCurrentCellInEditMode Then MyBase.CancelEdit()
            _editedRow = -1
            EndRowEdit(False)
        End Sub

        Private Sub EndRowEdit(ByVal commit As Boolean)
            Dim r As GridEXRow = CurrentRow
            If r Is Nothing OrElse r.DataRow Is Nothing OrElse Not (r.DataRow.IsEdit OrElse r.DataRow.IsNew) Then Return
            Dim added As Boolean = r.DataRow.IsNew
            Dim cm As CurrencyManager = Manager()
            If cm IsNot Nothing AndAlso cm.Current Is r.DataRow Then
                If commit Then cm.EndCurrentEdit() Else cm.CancelCurrentEdit()
            ElseIf commit Then
                r.DataRow.EndEdit()
            Else
                r.DataRow.CancelEdit()
            End If
            ' Mono's grid takes the data's ItemAdded for a written added row as one row more: it goes.
            If added Then
                For i As Integer = Rows.Count - If(NewRowIndex < 0, 1, 2) To _dv.Count Step -1
                    Rows.RemoveAt(i)
                Next
            End If
        End Sub

        Friend Function ColumnOf(ByVal dgvIndex As Integer) As GridEXColumn
            If _root Is Nothing OrElse dgvIndex < 0 Then Return Nothing
            For Each c As GridEXColumn In _root.Columns
                If c.DgvColumn IsNot Nothing AndAlso c.DgvColumn.Index = dgvIndex Then Return c
            Next
            Return Nothing
        End Function

        ''' <summary>Raises UpdatingRecord for the row of accepted edits and writes it to the data,
        ''' unless Cancel refuses it: then the row keeps its edits and the result is False.</summary>
        Private Function RecordWritten() As Boolean
            Dim a As New CancelEventArgs
            _inRecord = True
            Try
                RaiseEvent UpdatingRecord(Me, a)
            Finally
                _inRecord = False
            End Try
            _refused = a.Cancel
            If _refused Then Return False
            _editedRow = -1
            EndRowEdit(True)
            Return True
        End Function

        Protected Overrides Sub OnCellBeginEdit(ByVal e As DataGridViewCellCancelEventArgs)
            Dim c As GridEXColumn = ColumnOf(e.ColumnIndex)
            ' A NoEdit column takes its value once, in a record being added.
            Dim adding As Boolean = e.RowIndex = NewRowIndex OrElse (e.RowIndex < RowCount AndAlso _dv(e.RowIndex).IsNew)
            If AllowEdit = InheritableBoolean.False OrElse c Is Nothing OrElse (c.EditType = EditType.NoEdit AndAlso Not adding) OrElse c.ButtonStyle <> ButtonStyle.NoButton Then
                e.Cancel = True
                Return
            End If
            ' An edit started on the new-row line goes to a row added above the line, made current.
            If e.RowIndex = NewRowIndex Then
                e.Cancel = True
                Manager().AddNew()
                If CurrentCell.RowIndex <> NewRowIndex Then BeginEdit(True)
                Return
            End If
            _validated = False
            ' The row holds its edits (and its place in the sorted rows) until it is written.
            If e.RowIndex < RowCount Then _dv(e.RowIndex).BeginEdit()
            MyBase.OnCellBeginEdit(e)
        End Sub

        Protected Overrides Sub OnCellValidating(ByVal e As DataGridViewCellValidatingEventArgs)
            MyBase.OnCellValidating(e)
            ' Mono may validate one edit more than once: it is reported once.
            If e.Cancel OrElse Not IsCurrentCellInEditMode OrElse _validated Then Return
            _hasPending = False
            Dim c As GridEXColumn = ColumnOf(e.ColumnIndex)
            If c Is Nothing Then Return
            Dim cell As DataGridViewCell = Rows(e.RowIndex).Cells(e.ColumnIndex)
            Dim v As Object
            Try
                v = ParseValue(c, cell, e.FormattedValue)
            Catch ex As Exception
                Return ' left to the grid's own data error handling
            End Try
            If Equals(v, cell.Value) Then Return
            _validated = True
            Dim a As New UpdatingCellEventArgs(c, v, cell.Value)
            RaiseEvent UpdatingCell(Me, a)
            ' Cancel puts the old value back; a handler may also change the value. Either is written
            ' once the grid has stored the edited one.
            Dim keep As Object = If(a.Cancel, a.InitialValue, a.Value)
            If Not Equals(keep, v) Then
                _pending = keep
                _hasPending = True
            End If
            If Not a.Cancel Then
                _editedRow = e.RowIndex
                _refused = False
            End If
        End Sub

        ''' <summary>False while the cell being edited holds a text its column cannot take: Mono's
        ''' EndEdit would then end the edit of the row's data, a row being added with it.</summary>
        Private Function EditParses() As Boolean
            If Not IsCurrentCellInEditMode OrElse ColumnOf(CurrentCell.ColumnIndex) Is Nothing Then Return True
            Try
                ParseValue(ColumnOf(CurrentCell.ColumnIndex), CurrentCell, CurrentCell.EditedFormattedValue)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>The value an edited text stands for: the value-list item it names, DBNull for
        ''' nothing, else the text in the type of the bound field.</summary>
        Private Function ParseValue(ByVal c As GridEXColumn, ByVal cell As DataGridViewCell, ByVal formatted As Object) As Object
            If Not TypeOf formatted Is String Then Return formatted
            Dim s As String = CStr(formatted)
            Dim cb As DataGridViewComboBoxColumn = TryCast(c.DgvColumn, DataGridViewComboBoxColumn)
            If cb IsNot Nothing Then
                For Each it As GridEXValueListItem In CType(cb.DataSource, List(Of GridEXValueListItem))
                    If it.Text = s Then Return it.Value
                Next
            End If
            If s = "" Then Return DBNull.Value
            Dim t As Type = cell.ValueType
            If c.BoundMode = ColumnBoundMode.Bound AndAlso _dv.Table.Columns.Contains(c.DataMember) Then t = _dv.Table.Columns(c.DataMember).DataType
            If t Is Nothing OrElse t Is GetType(Object) OrElse t Is GetType(String) Then Return s
            If t Is GetType(Guid) Then Return New Guid(s)
            Return Convert.ChangeType(s, t)
        End Function

        Protected Overrides Sub OnCellEndEdit(ByVal e As DataGridViewCellEventArgs)
            If _hasPending Then
                _hasPending = False
                Rows(e.RowIndex).Cells(e.ColumnIndex).Value = _pending
            End If
            If e.RowIndex <> _editedRow AndAlso e.RowIndex < RowCount AndAlso _dv(e.RowIndex).IsEdit AndAlso Not _dv(e.RowIndex).IsNew Then _dv(e.RowIndex).CancelEdit()
            MyBase.OnCellEndEdit(e)
        End Sub

        ''' <summary>Leaving a row with accepted edits (in CellUpdate mode, leaving an edited cell)
        ''' raises UpdatingRecord while that row is still current; Cancel keeps the user on it,
        ''' otherwise the row is written to the data. A record being added is raised only when the
        ''' user leaves it (an untouched one is dropped then).</summary>
        Protected Overrides Function SetCurrentCellAddressCore(ByVal columnIndex As Integer, ByVal rowIndex As Integer, ByVal setAnchorCellAddress As Boolean, ByVal validateCurrentCell As Boolean, ByVal throughMouseClick As Boolean) As Boolean
            ' Entering the new-row line sets the data's position past its last record, which Mono's
            ' grid then follows onto that record (before it raises RowEnter): the line stays current.
            If _toNewRow AndAlso rowIndex <> NewRowIndex Then Return False
            Dim byUser As Boolean = _byUser
            _byUser = False ' moves made within this one are the grid's own
            Try
                If Not _inRecord AndAlso Not _moving AndAlso CurrentCell IsNot Nothing AndAlso (rowIndex <> CurrentCell.RowIndex OrElse UpdateMode = UpdateMode.CellUpdate) Then
                    _moving = True
                    Try
                        If IsCurrentCellInEditMode AndAlso Not (EditParses() AndAlso MyBase.EndEdit()) Then Return False
                        Dim r As Integer = CurrentCell.RowIndex
                        Dim added As Boolean = r < RowCount AndAlso _dv(r).IsNew
                        If _editedRow = r AndAlso (rowIndex <> r OrElse Not (added OrElse _refused)) Then
                            Dim target As Object = If(rowIndex >= 0 AndAlso rowIndex < RowCount, _dv(rowIndex), Nothing)
                            If Not RecordWritten() Then Return False
                            ' The written row may have moved in the order: the user goes to the row he chose.
                            Dim i As Integer = CType(_dv, IList).IndexOf(target)
                            If i >= 0 AndAlso i <> rowIndex Then
                                MyBase.SetCurrentCellAddressCore(columnIndex, i, setAnchorCellAddress, False, False)
                                Return False
                            End If
                        ElseIf added AndAlso rowIndex <> r Then
                            ' Untouched, it goes (the new-row line below it takes its place; a click on
                            ' that line leaves it, as Mono goes on with the row clicked).
                            If rowIndex > r AndAlso throughMouseClick Then Return False
                            EndRowEdit(False)
                            If rowIndex > r Then
                                MyBase.SetCurrentCellAddressCore(columnIndex, r, setAnchorCellAddress, False, False)
                                Return False
                            End If
                        End If
                    Finally
                        _moving = False
                    End Try
                End If
                ' Only the user (or binding) moves onto the new-row line: Mono also does when the bound
                ' table is refilled or loses the current row, which then leaves no current cell (a
                ' removed one would break the next move).
                If Not byUser AndAlso Not _binding AndAlso rowIndex >= 0 AndAlso rowIndex = NewRowIndex AndAlso (CurrentCell Is Nothing OrElse CurrentCell.RowIndex <> rowIndex) Then
                    If CurrentCell IsNot Nothing Then MyBase.SetCurrentCellAddressCore(-1, -1, setAnchorCellAddress, False, False)
                    Return False
                End If
                _toNewRow = rowIndex >= 0 AndAlso rowIndex = NewRowIndex AndAlso (CurrentCell Is Nothing OrElse CurrentCell.RowIndex <> rowIndex)
                Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
            Finally
                _toNewRow = False
                _byUser = byUser
            End Try
        End Function

        ''' <summary>Leaving the grid ends the edit of the current cell; a row of accepted edits then
        ''' raises UpdatingRecord, as leaving the row does: it is written unless Cancel refuses it.
        ''' Mono raises Leave before the control chosen has the focus and the press of the click: see
        ''' AfterLeave for what is mended once they are handled.</summary>
        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            ' Unlike the plain EndEdit, this one gives the focus back to no grid.
            If IsCurrentCellInEditMode AndAlso EditParses() Then MyBase.EndEdit(DataGridViewDataErrorContexts.LeaveControl)
            If CurrentCell IsNot Nothing AndAlso _editedRow = CurrentCell.RowIndex Then RecordWritten()
            If IsHandleCreated Then BeginInvoke(New MethodInvoker(Sub() AfterLeave(FindForm())))
            MyBase.OnLeave(e)
        End Sub

        ''' <summary>A refused row's message took the release of the click that left the grid, and
        ''' Mono lets the control clicked hold the mouse (it would take the user's next click, wherever
        ''' that lands): with no button down, no control holds it. The editing control that had the
        ''' focus went with the ended edit, so Mono gave it to no control: the active one takes it.</summary>
        Private Shared Sub AfterLeave(ByVal owner As Form)
            If owner Is Nothing Then Return
            If MouseButtons = MouseButtons.None Then ReleaseMouse(owner)
            Dim active As Control = owner
            While TypeOf active Is ContainerControl AndAlso CType(active, ContainerControl).ActiveControl IsNot Nothing
                active = CType(active, ContainerControl).ActiveControl
            End While
            If Form.ActiveForm Is owner AndAlso Not owner.ContainsFocus Then active.Focus()
        End Sub

        Private Shared Sub ReleaseMouse(ByVal parent As Control)
            For Each c As Control In parent.Controls
                c.Capture = False
                ReleaseMouse(c)
            Next
        End Sub

        ''' <summary>Rebinding for a filter or an order passes through rows that are not the user's: the
        ''' grid reports the record it ends on instead.</summary>
        Protected Overrides Sub OnSelectionChanged(ByVal e As EventArgs)
            If Not _rebinding Then MyBase.OnSelectionChanged(e)
        End Sub

        Protected Overrides Sub OnRowEnter(ByVal e As DataGridViewCellEventArgs)
            _toNewRow = False
            MyBase.OnRowEnter(e)
        End Sub

        ''' <summary>Mono adds the row for the new-row line as soon as the line is entered, and takes the
        ''' line itself for it (which then shows none of its values, and starts yet another row when
        ''' an edit in it ends): here the row is added when an edit starts on the line.</summary>
        Protected Overrides Sub OnUserAddedRow(ByVal e As DataGridViewRowEventArgs)
        End Sub

        ''' <summary>Image columns show their image; drop-down columns show the text of the value's item.</summary>
        Protected Overrides Sub OnCellFormatting(ByVal e As DataGridViewCellFormattingEventArgs)
            MyBase.OnCellFormatting(e)
            Dim c As GridEXColumn = ColumnOf(e.ColumnIndex)
            If c Is Nothing Then Return
            If TypeOf c.DgvColumn Is DataGridViewImageColumn AndAlso (Not TypeOf e.Value Is Image OrElse e.RowIndex = NewRowIndex) Then
                e.Value = CType(c.DgvColumn, DataGridViewImageColumn).Image
                e.FormattingApplied = True
            ElseIf TypeOf c.DgvColumn Is DataGridViewComboBoxColumn Then
                For Each it As GridEXValueListItem In CType(CType(c.DgvColumn, DataGridViewComboBoxColumn).DataSource, List(Of GridEXValueListItem))
                    If Equals(it.Value, e.Value) Then
                        e.Value = it.Text
                        e.FormattingApplied = True
                        Exit For
                    End If
                Next
            End If
        End Sub

        Protected Overrides Sub OnCellClick(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellClick(e)
            Dim c As GridEXColumn = ColumnOf(e.ColumnIndex)
            If c IsNot Nothing AndAlso e.RowIndex >= 0 AndAlso c.ButtonStyle <> ButtonStyle.NoButton Then RaiseEvent ColumnButtonClick(Me, New ColumnActionEventArgs(c))
        End Sub

        ''' <summary>RecordsDeleted follows the Delete key when it removed rows.</summary>
        Protected Overrides Function ProcessDataGridViewKey(ByVal e As KeyEventArgs) As Boolean
            Dim before As Integer = RowCount
            Dim editing As Boolean = IsCurrentCellInEditMode
            ' Tab steps through the shown columns in their order (Mono's steps by index, so back to
            ' the first shown one after a hidden column).
            If e.KeyCode = Keys.Tab AndAlso Not e.Control AndAlso CurrentCell IsNot Nothing Then
                Dim shown As New SortedList(Of Integer, DataGridViewColumn)
                For Each c As DataGridViewColumn In MyBase.Columns
                    If c.Visible Then shown.Add(c.DisplayIndex, c)
                Next
                Dim i As Integer = shown.IndexOfValue(MyBase.Columns(CurrentCell.ColumnIndex)) + If(e.Shift, -1, 1)
                Dim r As Integer = CurrentCell.RowIndex + If(i < 0, -1, If(i = shown.Count, 1, 0))
                If r < 0 OrElse r >= Rows.Count Then Return False
                _byUser = True
                Try
                    CurrentCell = Rows(r).Cells(shown.Values((i + shown.Count) Mod shown.Count).Index)
                Finally
                    _byUser = False
                End Try
                SelectCurrentRow()
                Return True
            End If
            ' Rows the Delete key removes are no move of the user's.
            _byUser = e.KeyCode <> Keys.Delete
            Try
                ProcessDataGridViewKey = MyBase.ProcessDataGridViewKey(e)
            Finally
                _byUser = False
            End Try
            If e.KeyCode = Keys.Delete AndAlso RowCount < before Then RaiseEvent RecordsDeleted(Me, EventArgs.Empty)
            SelectCurrentRow()
            ' Escape drops a record being added, unless it only ended the edit of a cell after others
            ' (then the grid keeps the focus for the next Escape: Mono's CancelEdit leaves it nowhere).
            If e.KeyCode = Keys.Escape AndAlso editing Then Focus()
            If e.KeyCode = Keys.Escape AndAlso CurrentCell IsNot Nothing AndAlso CurrentCell.RowIndex < RowCount AndAlso (Not editing OrElse _editedRow <> CurrentCell.RowIndex) AndAlso _dv(CurrentCell.RowIndex).IsNew Then
                CancelCurrentEdit()
                Return True
            End If
        End Function

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            If Not EditParses() Then Return
            _byUser = True
            Try
                MyBase.OnMouseDown(e)
            Finally
                _byUser = False
            End Try
            SelectCurrentRow()
        End Sub

        ''' <summary>Mono selects the clicked row, or none, also when the current row stays (a refused
        ''' record) or moves with the order: the selection follows the current row, as the Delete key
        ''' removes the selected rows.</summary>
        Private Sub SelectCurrentRow()
            If MultiSelect OrElse MyBase.CurrentRow Is Nothing OrElse MyBase.CurrentRow.Selected Then Return
            ClearSelection()
            MyBase.CurrentRow.Selected = True
        End Sub

        Protected Overrides Sub OnDataError(ByVal displayErrorDialogIfNoHandler As Boolean, ByVal e As DataGridViewDataErrorEventArgs)
            ' A value the column cannot take keeps the user in the cell; no dialog.
            MyBase.OnDataError(False, e)
            e.ThrowException = False
        End Sub
    End Class

    ''' <summary>The root table of a grid (its rows are shown) or one of its child tables.</summary>
    Public Class GridEXTable
        Friend ReadOnly IsRoot As Boolean
        Friend ReadOnly GridEX As GridEX
        Private _filter As GridEXFilterCondition
        Private _rowHeight As Integer

        Friend Sub New(ByVal grid As GridEX, ByVal table As DataTable, ByVal withChildTables As Boolean, ByVal isRoot As Boolean)
            GridEX = grid
            Me.IsRoot = isRoot
            Columns = New GridEXColumnCollection(Me)
            Caption = table.TableName
            For Each dc As DataColumn In table.Columns
                Dim c As GridEXColumn = Columns.Add()
                c.Key = dc.ColumnName
                c.DataMember = dc.ColumnName
                c.Caption = dc.ColumnName
            Next
            If withChildTables Then
                For Each rel As DataRelation In table.ChildRelations
                    ChildTables.Add(New GridEXTable(grid, rel.ChildTable, True, False))
                Next
            End If
            If isRoot Then
                Groups.Changed = AddressOf grid.ApplyOrder
                SortKeys.Changed = AddressOf grid.ApplyOrder
            End If
        End Sub

        Public ReadOnly Property Columns As GridEXColumnCollection
        ''' <summary>The columns in the order they are shown (their Position).</summary>
        Friend ReadOnly Shown As New List(Of GridEXColumn)

        Friend Sub ApplyPositions()
            For i As Integer = 0 To Shown.Count - 1
                If Shown(i).DgvColumn IsNot Nothing Then Shown(i).DgvColumn.DisplayIndex = i
            Next
        End Sub

        Public ReadOnly Property ChildTables As New List(Of GridEXTable)
        Public ReadOnly Property Groups As New GridEXCollection(Of GridEXGroup)
        Public ReadOnly Property SortKeys As New GridEXSortKeyCollection
        Public ReadOnly Property FormatConditions As New List(Of GridEXFormatCondition)
        Public ReadOnly Property HeaderFormatStyle As New GridEXFormatStyle
        Public Property Caption As String
        Public Property AllowGroup As Boolean = True
        ' Look-only on child tables (their rows are not shown).
        Public Property AllowAddNew As InheritableBoolean
        Public Property AllowEdit As InheritableBoolean
        Public Property AllowDelete As InheritableBoolean

        Public Property RowHeight As Integer
            Get
                Return _rowHeight
            End Get
            Set(ByVal value As Integer)
                _rowHeight = value
                If IsRoot AndAlso value > 0 Then GridEX.RowTemplate.Height = value
            End Set
        End Property

        ''' <summary>On the root table, filters the grid's rows.</summary>
        Public Property FilterCondition As GridEXFilterCondition
            Get
                Return _filter
            End Get
            Set(ByVal value As GridEXFilterCondition)
                _filter = value
                If IsRoot Then GridEX.ApplyFilter()
            End Set
        End Property
    End Class

    Public Class GridEXColumnCollection
        Inherits Collection(Of GridEXColumn)
        Private ReadOnly _table As GridEXTable

        Friend Sub New(ByVal table As GridEXTable)
            _table = table
        End Sub

        Public ReadOnly Property GridEX As GridEX
            Get
                Return _table.GridEX
            End Get
        End Property

        ''' <summary>Adds a new column (bound or unbound, as its BoundMode says).</summary>
        Public Overloads Function Add() As GridEXColumn
            Dim c As New GridEXColumn
            Add(c)
            Return c
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As GridEXColumn)
            item.TableRef = _table
            MyBase.InsertItem(index, item)
            _table.Shown.Add(item)
            item.Sync()
        End Sub

        ''' <summary>The column with this Key (any case), or Nothing.</summary>
        Default Public Overloads ReadOnly Property Item(ByVal key As String) As GridEXColumn
            Get
                For Each c As GridEXColumn In Me
                    If String.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase) Then Return c
                Next
                Return Nothing
            End Get
        End Property
    End Class

    ''' <summary>A drop-down cell whose chosen text is stored as its item's value (Mono's own cell
    ''' would try to convert the text itself).</summary>
    Friend Class ValueListCell
        Inherits DataGridViewComboBoxCell
        Public Overrides Function ParseFormattedValue(ByVal formattedValue As Object, ByVal cellStyle As DataGridViewCellStyle, ByVal formattedValueTypeConverter As TypeConverter, ByVal valueTypeConverter As TypeConverter) As Object
            For Each it As GridEXValueListItem In CType(CType(OwningColumn, DataGridViewComboBoxColumn).DataSource, List(Of GridEXValueListItem))
                If Equals(it.Text, formattedValue) Then Return it.Value
            Next
            Return MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter)
        End Function

        ''' <summary>The drop-down opens on the cell's own item: Mono's opens on the first one, which
        ''' leaving the cell then stores.</summary>
        Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
            MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
            Dim items As List(Of GridEXValueListItem) = CType(CType(OwningColumn, DataGridViewComboBoxColumn).DataSource, List(Of GridEXValueListItem))
            Dim cb As ComboBox = CType(DataGridView.EditingControl, ComboBox)
            cb.DataSource = Nothing
            For Each it As GridEXValueListItem In items
                cb.Items.Add(it.Text)
            Next
            cb.SelectedIndex = items.FindIndex(Function(it) Equals(it.Value, GetValue(rowIndex)))
        End Sub
    End Class

    ''' <summary>A column of a GridEXTable. On the root table it keeps one DataGridView column in step:
    ''' a text, drop-down (over ValueList), check box, image or button column as its settings ask.</summary>
    Public Class GridEXColumn
        Friend TableRef As GridEXTable
        Friend DgvColumn As DataGridViewColumn
        Private _key, _dataMember, _caption, _buttonText As String
        Private _visible As Boolean = True
        Private _width, _maxLength As Integer
        Private _editType As EditType
        Private _bound As ColumnBoundMode
        Private _type As ColumnType
        Private _image, _buttonImage As Image
        Private _buttonStyle As ButtonStyle
        Private _hasValueList As Boolean
        Private _textAlign, _headerAlign As TextAlignment

        Public Sub New()
            ValueList.Changed = AddressOf Sync
        End Sub

        ' Look-only settings.
        Public Property ButtonDisplayMode As CellButtonDisplayMode
        Public ReadOnly Property CellStyle As New GridEXFormatStyle
        Public Property AllowGroup As Boolean = True
        Public Property AllowDrag As Boolean = True
        Public Property UpDownMinimum As Integer
        Public Property UpDownMaximum As Integer
        Public Property UpDownIncrement As Integer

        ''' <summary>None and NoEdit keep the column out of a FilterEditor's fields.</summary>
        Public Property FilterEditType As FilterEditType
        Public ReadOnly Property ValueList As New GridEXValueListItemCollection

        Public ReadOnly Property Table As GridEXTable
            Get
                Return TableRef
            End Get
        End Property

        ''' <summary>The column's place in its table's Columns.</summary>
        Public ReadOnly Property Index As Integer
            Get
                Return If(TableRef Is Nothing, -1, TableRef.Columns.IndexOf(Me))
            End Get
        End Property

        Public Property Key As String
            Get
                Return _key
            End Get
            Set(ByVal value As String)
                _key = value
                Sync()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(ByVal value As String)
                _dataMember = value
                Sync()
            End Set
        End Property

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(ByVal value As String)
                _caption = value
                Sync()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                Sync()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return If(DgvColumn Is Nothing, _width, DgvColumn.Width)
            End Get
            Set(ByVal value As Integer)
                _width = value
                Sync()
            End Set
        End Property

        ''' <summary>The place among the shown columns; setting it moves the others along.</summary>
        Public Property Position As Integer
            Get
                Return If(TableRef Is Nothing, -1, TableRef.Shown.IndexOf(Me))
            End Get
            Set(ByVal value As Integer)
                If TableRef Is Nothing Then Return
                TableRef.Shown.Remove(Me)
                TableRef.Shown.Insert(Math.Max(0, Math.Min(value, TableRef.Shown.Count)), Me)
                TableRef.ApplyPositions()
            End Set
        End Property

        Public Property EditType As EditType
            Get
                Return _editType
            End Get
            Set(ByVal value As EditType)
                _editType = value
                Sync()
            End Set
        End Property

        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(ByVal value As Integer)
                _maxLength = value
                Sync()
            End Set
        End Property

        Public Property BoundMode As ColumnBoundMode
            Get
                Return _bound
            End Get
            Set(ByVal value As ColumnBoundMode)
                _bound = value
                Sync()
            End Set
        End Property

        Public Property ColumnType As ColumnType
            Get
                Return _type
            End Get
            Set(ByVal value As ColumnType)
                _type = value
                Sync()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(ByVal value As Image)
                _image = value
                Sync()
            End Set
        End Property

        Public Property ButtonStyle As ButtonStyle
            Get
                Return _buttonStyle
            End Get
            Set(ByVal value As ButtonStyle)
                _buttonStyle = value
                Sync()
            End Set
        End Property

        Public Property ButtonText As String
            Get
                Return _buttonText
            End Get
            Set(ByVal value As String)
                _buttonText = value
                Sync()
            End Set
        End Property

        Public Property ButtonImage As Image
            Get
                Return _buttonImage
            End Get
            Set(ByVal value As Image)
                _buttonImage = value
                Sync()
            End Set
        End Property

        Public Property HasValueList As Boolean
            Get
                Return _hasValueList
            End Get
            Set(ByVal value As Boolean)
                _hasValueList = value
                Sync()
            End Set
        End Property

        Public Property TextAlignment As TextAlignment
            Get
                Return _textAlign
            End Get
            Set(ByVal value As TextAlignment)
                _textAlign = value
                Sync()
            End Set
        End Property

        Public Property HeaderAlignment As TextAlignment
            Get
                Return _headerAlign
            End Get
            Set(ByVal value As TextAlignment)
                _headerAlign = value
                Sync()
            End Set
        End Property

        Public Sub AutoSize()
            If DgvColumn IsNot Nothing Then Width = DgvColumn.GetPreferredWidth(DataGridViewAutoSizeColumnMode.AllCells, True)
        End Sub

        Private Shared Function Align(ByVal a As TextAlignment) As DataGridViewContentAlignment
            Select Case a
                Case TextAlignment.Center : Return DataGridViewContentAlignment.MiddleCenter
                Case TextAlignment.Far : Return DataGridViewContentAlignment.MiddleRight
            End Select
            Return DataGridViewContentAlignment.MiddleLeft
        End Function

        ''' <summary>Makes the DataGridView column match this column's settings, replacing it by one of
        ''' another kind when the settings ask for it.</summary>
        Friend Sub Sync()
            If TableRef Is Nothing OrElse Not TableRef.IsRoot Then Return
            Dim g As GridEX = TableRef.GridEX
            Dim t As DataTable = If(g.BoundView Is Nothing, Nothing, g.BoundView.Table)
            Dim field As DataColumn = Nothing
            If _bound = ColumnBoundMode.Bound AndAlso t IsNot Nothing AndAlso _dataMember <> "" AndAlso t.Columns.Contains(_dataMember) Then field = t.Columns(_dataMember)
            Dim want As Type = GetType(DataGridViewTextBoxColumn)
            If _buttonStyle <> ButtonStyle.NoButton Then
                want = If(_buttonText <> "", GetType(DataGridViewButtonColumn), GetType(DataGridViewImageColumn))
            ElseIf (_type = ColumnType.Image OrElse _type = ColumnType.ImageAndText) AndAlso _image IsNot Nothing Then
                want = GetType(DataGridViewImageColumn)
            ElseIf (_editType = EditType.Combo OrElse _editType = EditType.DropDownList) AndAlso ValueList.Count > 0 Then
                want = GetType(DataGridViewComboBoxColumn)
            ElseIf _type = ColumnType.CheckBox AndAlso field IsNot Nothing AndAlso field.DataType Is GetType(Boolean) Then
                want = GetType(DataGridViewCheckBoxColumn)
            End If
            Dim old As DataGridViewColumn = DgvColumn
            Dim dc As DataGridViewColumn = If(old IsNot Nothing AndAlso old.GetType() Is want, old, CType(Activator.CreateInstance(want), DataGridViewColumn))
            ' Image and button cells show the column's image or text, not the field.
            dc.DataPropertyName = If(field Is Nothing OrElse TypeOf dc Is DataGridViewImageColumn OrElse TypeOf dc Is DataGridViewButtonColumn, "", field.ColumnName)
            dc.Name = If(_key <> "", _key, _dataMember)
            dc.HeaderText = _caption
            dc.Visible = _visible
            If _width > 0 Then dc.Width = _width
            dc.DefaultCellStyle.Alignment = Align(_textAlign)
            dc.HeaderCell.Style.Alignment = Align(_headerAlign)
            If TypeOf dc Is DataGridViewTextBoxColumn Then
                CType(dc, DataGridViewTextBoxColumn).MaxInputLength = If(_maxLength > 0, _maxLength, 32767)
            ElseIf TypeOf dc Is DataGridViewImageColumn Then
                CType(dc, DataGridViewImageColumn).Image = If(_buttonImage, _image)
            ElseIf TypeOf dc Is DataGridViewButtonColumn Then
                CType(dc, DataGridViewButtonColumn).Text = _buttonText
                CType(dc, DataGridViewButtonColumn).UseColumnTextForButtonValue = True
            ElseIf TypeOf dc Is DataGridViewComboBoxColumn Then
                ' The choices, with each value in the type of the bound field so cells match them.
                Dim items As New List(Of GridEXValueListItem)
                For Each it As GridEXValueListItem In ValueList
                    Dim v As Object = it.Value
                    Try
                        If field IsNot Nothing AndAlso v IsNot Nothing AndAlso v IsNot DBNull.Value Then v = If(field.DataType Is GetType(Guid), New Guid(v.ToString()), Convert.ChangeType(v, field.DataType))
                    Catch ex As Exception
                    End Try
                    items.Add(New GridEXValueListItem With {.Value = v, .Text = it.Text})
                Next
                Dim cb As DataGridViewComboBoxColumn = CType(dc, DataGridViewComboBoxColumn)
                If Not TypeOf cb.CellTemplate Is ValueListCell Then cb.CellTemplate = New ValueListCell
                cb.DataSource = Nothing
                cb.ValueMember = "Value"
                cb.DisplayMember = "Text"
                cb.DataSource = items
            End If
            If old Is dc Then Return
            If old Is Nothing Then
                g.Columns.Add(dc)
            Else
                Dim i As Integer = old.Index
                g.Columns.RemoveAt(i)
                g.Columns.Insert(i, dc)
            End If
            DgvColumn = dc
            If old IsNot Nothing Then TableRef.ApplyPositions()
        End Sub
    End Class

End Namespace
