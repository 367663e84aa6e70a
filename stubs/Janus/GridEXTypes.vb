' Stand-in for the commercial Janus GridEX control (Janus.Windows.GridEX): the enums, styles,
' conditions and small collections the program uses. The grid itself is in GridEX.vb.
Imports System.Collections.ObjectModel
Imports System.Globalization

Namespace Janus.Windows.GridEX

    Public Enum InheritableBoolean
        [Default]
        [True]
        [False]
    End Enum
    Public Enum TriState
        [Default]
        [True]
        [False]
    End Enum
    Public Enum View
        TableView
        CardView
    End Enum
    Public Enum CardViewGridlines
        SingleLine
        HorizontalLinesOnly
        FieldSingleBorder
    End Enum
    Public Enum GridLineStyle
        Solid
        Dashed
        Dotted
    End Enum
    Public Enum GridLines
        Both
        Horizontal
    End Enum
    Public Enum UpdateMode
        WhenRowChanges
        CellUpdate
    End Enum
    Public Enum HideSelection
        HideInactive
        HighlightActive
        OnlyWhenFocused
    End Enum
    Public Enum SelectionMode
        SingleSelection
        MultipleSelectionSameTable
    End Enum
    ''' <summary>
    ''' FilterMode has only None in this stub, while Janus also has Automatic, which shows the
    ''' filter row.
    ''' </summary>
    Public Enum FilterMode
        None
    End Enum
    Public Enum ColumnBoundMode
        Bound
        Unbound
        UnboundFetch
    End Enum
    Public Enum ColumnType
        Text
        Image
        ImageAndText
        CheckBox
    End Enum
    Public Enum ButtonStyle
        NoButton
        FlatButton
        Image
    End Enum
    Public Enum CellButtonDisplayMode
        WhenActive
        VisibleOnHover
    End Enum
    Public Enum ImageHorizontalAlignment
        Near
        Far
    End Enum
    Public Enum TextAlignment
        Near
        Center
        Far
    End Enum
    Public Enum EditType
        [Default]
        NoEdit
        TextBox
        Combo
        DropDownList
        UpDown
    End Enum
    ''' <summary>Default lets the column be picked in a FilterEditor; None and NoEdit leave it out.</summary>
    Public Enum FilterEditType
        [Default]
        None
        NoEdit
    End Enum
    ''' <summary>
    ''' SortOrder has only Ascending in this stub, while Janus also has Descending, so a sort key
    ''' here can never ask for descending order.
    ''' </summary>
    Public Enum SortOrder
        Ascending
    End Enum
    Public Enum GroupInterval
        Value
        Text
        Alphabetical
    End Enum
    Public Enum BackgroundImageDrawMode
        Fit
    End Enum
    Public Enum GridEXBuiltInText
        GroupByBoxInfo
    End Enum
    ''' <summary>
    ''' LogicalOperator has only And in this stub, while Janus also has Or for joining filter
    ''' conditions.
    ''' </summary>
    Public Enum LogicalOperator
        [And]
    End Enum
    ''' <summary>The operators a condition can test; the FilterEditor offers the ones after BeginsWith.</summary>
    Public Enum ConditionOperator
        Equal
        BeginsWith
        NotEqual
        GreaterThan
        GreaterThanOrEqualTo
        LessThan
        LessThanOrEqualTo
        IsNull
        NotIsNull
        EndsWith
        Contains
        NotContains
        [In]
        NotIn
    End Enum

    ''' <summary>Look-only style settings.</summary>
    Public Class GridEXFormatStyle
        Public Property FontBold As TriState
        Public Property FontSize As Single
        Public Property BackgroundImage As Image
        Public Property BackgroundImageDrawMode As BackgroundImageDrawMode
        Public Property ImageHorizontalAlignment As ImageHorizontalAlignment
    End Class

    ''' <summary>A collection that tells its owner when it changes.</summary>
    Public Class GridEXCollection(Of T)
        Inherits Collection(Of T)
        Friend Changed As Action
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            MyBase.InsertItem(index, item)
            If Changed IsNot Nothing Then Changed()
        End Sub
        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As T)
            MyBase.SetItem(index, item)
            If Changed IsNot Nothing Then Changed()
        End Sub
        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            If Changed IsNot Nothing Then Changed()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If Changed IsNot Nothing Then Changed()
        End Sub
    End Class

    Public Class GridEXValueListItem
        Private _value As Object, _text As String
        Friend Owner As GridEXValueListItemCollection
        Public Property Value As Object
            Get
                Return _value
            End Get
            Set(ByVal v As Object)
                _value = v
                If Owner IsNot Nothing AndAlso Owner.Changed IsNot Nothing Then Owner.Changed()
            End Set
        End Property
        Public Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal v As String)
                _text = v
                If Owner IsNot Nothing AndAlso Owner.Changed IsNot Nothing Then Owner.Changed()
            End Set
        End Property
    End Class

    ''' <summary>The value list of a column: the choices of its combo and drop-down list.</summary>
    Public Class GridEXValueListItemCollection
        Inherits GridEXCollection(Of GridEXValueListItem)
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As GridEXValueListItem)
            item.Owner = Me
            MyBase.InsertItem(index, item)
        End Sub
        Public Overloads Function Add(ByVal value As Object, ByVal text As String) As GridEXValueListItem
            Dim it As New GridEXValueListItem With {.Value = value, .Text = text}
            Add(it)
            Return it
        End Function
        ''' <summary>Adds one item per row of the list (a DataTable or DataView), from the two named fields.</summary>
        Public Sub PopulateValueList(ByVal list As Object, ByVal valueMember As String, ByVal displayMember As String)
            Dim view As DataView = If(TypeOf list Is DataTable, CType(list, DataTable).DefaultView, CType(list, DataView))
            For Each r As DataRowView In view
                Add(r(valueMember), Convert.ToString(r(displayMember)))
            Next
        End Sub
    End Class

    Public Class GridEXSortKey
        Public Property Column As GridEXColumn
        Public Property SortOrder As SortOrder
    End Class

    Public Class GridEXSortKeyCollection
        Inherits GridEXCollection(Of GridEXSortKey)
        Public Overloads Sub Add(ByVal column As GridEXColumn, ByVal order As SortOrder)
            Add(New GridEXSortKey With {.Column = column, .SortOrder = order})
        End Sub
    End Class

    ''' <summary>Groups order the rows by their column, ahead of the sort keys.</summary>
    Public Class GridEXGroup
        Public Property Column As GridEXColumn
        Public Property AllowRemove As Boolean = True
        Public Property GroupInterval As GroupInterval
        Public Property GroupPrefix As String
    End Class

    ''' <summary>A test of one column against a value, optionally joined with more conditions.</summary>
    Public Class GridEXFilterCondition
        Friend ReadOnly Joined As New List(Of GridEXFilterCondition)
        Friend ReadOnly ConditionOperator As ConditionOperator
        Friend ReadOnly Value1 As Object

        Public Sub New(ByVal column As GridEXColumn, ByVal conditionOperator As ConditionOperator, ByVal value As Object)
            Field = column
            Me.ConditionOperator = conditionOperator
            Value1 = value
        End Sub

        Public ReadOnly Property Field As GridEXColumn

        ''' <summary>
        ''' The logical operator is ignored. Every joined condition is stored the same way, and
        ''' ToExpression ANDs it with this one. In Janus, the operator decides how the condition is
        ''' joined.
        ''' </summary>
        Public Sub AddCondition(ByVal logicalOperator As LogicalOperator, ByVal condition As GridEXFilterCondition)
            Joined.Add(condition)
        End Sub

        ''' <summary>The condition as a DataView row filter; a part whose value is empty or does not fit
        ''' the column's type is left out, so it lets every row through.</summary>
        Friend Function ToExpression(ByVal table As DataTable) As String
            Dim parts As New List(Of String)
            Dim own As String = OwnExpression(table)
            If own <> "" Then parts.Add("(" & own & ")")
            For Each c As GridEXFilterCondition In Joined
                Dim s As String = c.ToExpression(table)
                If s <> "" Then parts.Add("(" & s & ")")
            Next
            Return String.Join(" AND ", parts.ToArray())
        End Function

        Private Function OwnExpression(ByVal table As DataTable) As String
            If Field Is Nothing OrElse Field.BoundMode <> ColumnBoundMode.Bound OrElse Not table.Columns.Contains(Field.DataMember) Then Return ""
            Dim dc As DataColumn = table.Columns(Field.DataMember)
            Dim name As String = "[" & dc.ColumnName.Replace("\", "\\").Replace("]", "\]") & "]"
            Select Case ConditionOperator
                Case ConditionOperator.IsNull : Return name & " IS NULL"
                Case ConditionOperator.NotIsNull : Return name & " IS NOT NULL"
            End Select
            If Value1 Is Nothing OrElse Value1 Is DBNull.Value OrElse Convert.ToString(Value1) = "" Then Return ""
            Select Case ConditionOperator
                Case ConditionOperator.BeginsWith, ConditionOperator.EndsWith, ConditionOperator.Contains, ConditionOperator.NotContains
                    Dim p As String = ""
                    For Each ch As Char In Convert.ToString(Value1)
                        p &= If("[]*%".IndexOf(ch) >= 0, "[" & ch & "]", If(ch = "'"c, "''", ch.ToString()))
                    Next
                    If ConditionOperator <> ConditionOperator.BeginsWith Then p = "*" & p
                    If ConditionOperator <> ConditionOperator.EndsWith Then p &= "*"
                    If dc.DataType IsNot GetType(String) Then name = "CONVERT(" & name & ", 'System.String')"
                    Return name & If(ConditionOperator = ConditionOperator.NotContains, " NOT LIKE '", " LIKE '") & p & "'"
                Case ConditionOperator.In, ConditionOperator.NotIn
                    Dim items As New List(Of String)
                    For Each v As String In Convert.ToString(Value1).Split(","c)
                        Dim lit As String = Literal(v.Trim(), dc.DataType)
                        If lit Is Nothing Then Return ""
                        items.Add(lit)
                    Next
                    Return name & If(ConditionOperator = ConditionOperator.NotIn, " NOT IN (", " IN (") & String.Join(", ", items.ToArray()) & ")"
            End Select
            Dim l As String = Literal(Value1, dc.DataType)
            If l Is Nothing Then Return ""
            Dim op As String = "="
            Select Case ConditionOperator
                Case ConditionOperator.NotEqual : op = "<>"
                Case ConditionOperator.GreaterThan : op = ">"
                Case ConditionOperator.GreaterThanOrEqualTo : op = ">="
                Case ConditionOperator.LessThan : op = "<"
                Case ConditionOperator.LessThanOrEqualTo : op = "<="
            End Select
            Return name & " " & op & " " & l
        End Function

        ''' <summary>The value written as a literal of the column's type, or Nothing when it does not convert.</summary>
        Private Shared Function Literal(ByVal value As Object, ByVal type As Type) As String
            Try
                If type Is GetType(Guid) Then
                    Return "'" & If(TypeOf value Is Guid, CType(value, Guid), New Guid(Convert.ToString(value))).ToString() & "'"
                ElseIf type Is GetType(String) Then
                    Return "'" & Convert.ToString(value).Replace("'", "''") & "'"
                ElseIf type Is GetType(DateTime) Then
                    Return "#" & Convert.ToDateTime(value).ToString("MM/dd/yyyy HH:mm:ss", CultureInfo.InvariantCulture) & "#"
                ElseIf type Is GetType(Boolean) Then
                    Return If(CBool(value), "true", "false")
                Else
                    Return Convert.ToString(Convert.ChangeType(value, type), CultureInfo.InvariantCulture)
                End If
            Catch ex As Exception
                Return Nothing
            End Try
        End Function
    End Class

    ''' <summary>Look-only: a style for the rows or cells that meet a condition.</summary>
    Public Class GridEXFormatCondition
        ''' <summary>
        ''' The constructor drops all three arguments, and the class keeps no column, operator or
        ''' value. A format condition built here can hold a style and a target column but tests
        ''' nothing. In Janus, these arguments decide which rows or cells get FormatStyle.
        ''' </summary>
        Public Sub New(ByVal column As GridEXColumn, ByVal conditionOperator As ConditionOperator, ByVal value As Object)
        End Sub
        Public ReadOnly Property FormatStyle As New GridEXFormatStyle
        Public Property TargetColumn As GridEXColumn
    End Class

    Public Class ColumnActionEventArgs
        Inherits EventArgs
        Public Sub New(ByVal column As GridEXColumn)
            Me.Column = column
        End Sub
        Public ReadOnly Property Column As GridEXColumn
    End Class

    ''' <summary>Raised before an edited cell value goes to the data; setting Cancel keeps the old value.</summary>
    Public Class UpdatingCellEventArgs
        Inherits System.ComponentModel.CancelEventArgs
        Public Sub New(ByVal column As GridEXColumn, ByVal value As Object, ByVal initialValue As Object)
            Me.Column = column
            Me.Value = value
            Me.InitialValue = initialValue
        End Sub
        Public ReadOnly Property Column As GridEXColumn
        Public Property Value As Object
        Public ReadOnly Property InitialValue As Object
    End Class

    Public Class GridEXCell
        Private ReadOnly _row As GridEXRow, _col As GridEXColumn
        Friend Sub New(ByVal row As GridEXRow, ByVal col As GridEXColumn)
            _row = row
            _col = col
        End Sub
        Private Function Bound() As Boolean
            Return _row.DataRow IsNot Nothing AndAlso _col.BoundMode = ColumnBoundMode.Bound AndAlso _row.DataRow.Row.Table.Columns.Contains(_col.DataMember)
        End Function

        Private Function GridCell() As DataGridViewCell
            Dim g As GridEX = _col.Table.GridEX
            If _col.DgvColumn Is Nothing OrElse _row.RowIndex < 0 OrElse _row.RowIndex >= g.Rows.Count Then Return Nothing
            Return g.Rows(_row.RowIndex).Cells(_col.DgvColumn.Index)
        End Function

        ''' <summary>The field of the bound row (setting it edits the row); for unbound columns, what the grid cell holds.</summary>
        Public Property Value As Object
            Get
                If Bound() Then Return _row.DataRow(_col.DataMember)
                Dim c As DataGridViewCell = GridCell()
                Return If(c Is Nothing, Nothing, c.Value)
            End Get
            Set(ByVal value As Object)
                If Bound() Then
                    _row.DataRow(_col.DataMember) = If(value, DBNull.Value)
                ElseIf GridCell() IsNot Nothing Then
                    GridCell().Value = value
                End If
            End Set
        End Property
    End Class

    Public Class GridEXCellCollection
        Private ReadOnly _row As GridEXRow
        Friend Sub New(ByVal row As GridEXRow)
            _row = row
        End Sub
        Default Public ReadOnly Property Item(ByVal key As String) As GridEXCell
            Get
                Dim c As GridEXColumn = _row.Grid.RootTable.Columns(key)
                If c Is Nothing Then Throw New ArgumentException("No column " & key)
                Return New GridEXCell(_row, c)
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal index As Integer) As GridEXCell
            Get
                Return New GridEXCell(_row, _row.Grid.RootTable.Columns(index))
            End Get
        End Property
    End Class

    ''' <summary>A row of the grid: Position is its place in the bound (filtered, sorted) rows, -1 for
    ''' the new-row line.</summary>
    Public Class GridEXRow
        Friend ReadOnly Grid As GridEX
        Friend ReadOnly DataRow As DataRowView
        Private ReadOnly _pos As Integer, _index As Integer
        Friend Sub New(ByVal grid As GridEX, ByVal position As Integer, ByVal rowIndex As Integer)
            Me.Grid = grid
            _pos = position
            _index = rowIndex
            If position >= 0 Then DataRow = grid.BoundView(position)
        End Sub
        Public ReadOnly Property Cells As New GridEXCellCollection(Me)
        Public ReadOnly Property Position As Integer
            Get
                Return _pos
            End Get
        End Property
        Public ReadOnly Property RowIndex As Integer
            Get
                Return _index
            End Get
        End Property
        ''' <summary>Drops the row's pending edit.</summary>
        Public Sub CancelEdit()
            Grid.CancelCurrentEdit()
        End Sub
    End Class

    Public Class GridEXSelectedItem
        Private ReadOnly _row As GridEXRow
        Friend Sub New(ByVal row As GridEXRow)
            _row = row
        End Sub
        Public Function GetRow() As GridEXRow
            Return _row
        End Function
    End Class

End Namespace
