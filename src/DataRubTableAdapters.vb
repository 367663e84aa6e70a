Imports JetOleDb

Namespace DataRubTableAdapters

    ''' <summary>
    ''' What every TableAdapter shares: its own connection (FrmMain sets each ConnectionString), the
    ''' ClearBeforeFill switch, and running its SQL on the project file. Values are bound to the ?
    ''' marks in the order they are given.
    ''' </summary>
    Public MustInherit Class TableAdapterBase(Of T As {DataTable, New})
        ''' <summary>
        ''' The connection every command of this adapter runs on; the Connection getter creates it
        ''' on first read, so a command is never built on Nothing.
        ''' </summary>
        Private _connection As OleDbConnection

        ''' <summary>
        ''' On by default, so FillWith empties the table before loading. When off, the query's rows
        ''' go into the table next to those it already holds. GetWith ignores the switch because it
        ''' always fills a new table.
        ''' </summary>
        Public Property ClearBeforeFill As Boolean = True

        ''' <summary>
        ''' Setting it lets several adapters share one connection. Reading it before anything is set
        ''' gives a fresh connection with no connection string.
        ''' </summary>
        Public Property Connection() As OleDbConnection
            Get
                If _connection Is Nothing Then _connection = New OleDbConnection
                Return _connection
            End Get
            Set(ByVal value As OleDbConnection)
                _connection = value
            End Set
        End Property

        ''' <summary>
        ''' Builds the command that every helper below runs. The parameters are unnamed, so position
        ''' is the only link between a value and its ? mark. A query with three marks needs exactly
        ''' three values in that order, which Write's UPDATE relies on when it puts the new column
        ''' values before the original key values.
        ''' </summary>
        Private Function Command(ByVal sql As String, ByVal values() As Object) As OleDbCommand
            Dim cmd As New OleDbCommand(sql, Connection)
            For Each value As Object In values
                cmd.Parameters.AddWithValue("", value)
            Next
            Return cmd
        End Function

        ''' <summary>
        ''' Loads the query's rows into a table the caller owns, such as one a grid is bound to, and
        ''' returns the row count the adapter's Fill reports.
        ''' </summary>
        Protected Function FillWith(ByVal dataTable As T, ByVal sql As String, ByVal ParamArray values() As Object) As Integer
            If ClearBeforeFill Then dataTable.Clear()
            Return New OleDbDataAdapter(Command(sql, values)).Fill(dataTable)
        End Function

        ''' <summary>
        ''' Works like FillWith but fills a new table of the same type, so the caller's tables are
        ''' left untouched.
        ''' </summary>
        Protected Function GetWith(ByVal sql As String, ByVal ParamArray values() As Object) As T
            Dim dataTable As New T
            Dim adapter As New OleDbDataAdapter(Command(sql, values))
            adapter.Fill(dataTable)
            Return dataTable
        End Function

        ''' <summary>First column of the first row; Nothing when there is no row or it is NULL.</summary>
        Protected Function Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
            ' The DBNull check below turns a database NULL into Nothing, so callers test one case;
            ' with CInt, Nothing then becomes 0.
            Dim result As Object = Command(sql, values).ExecuteScalar()
            If TypeOf result Is DBNull Then Return Nothing
            Return result
        End Function

        ''' <summary>
        ''' Used for INSERT, UPDATE and DELETE; returns the number of rows the statement affected,
        ''' which is 0 when its WHERE matches nothing.
        ''' </summary>
        Protected Function Execute(ByVal sql As String, ByVal ParamArray values() As Object) As Integer
            Return Command(sql, values).ExecuteNonQuery()
        End Function
    End Class

    ''' <summary>
    ''' An adapter over one table of the file, with the Update that writes a grid's edits back:
    ''' added rows are inserted, changed rows updated and deleted rows deleted, found by DataRub's
    ''' key with its original values. Only the table's columns (DataRub's, or those given) are
    ''' written, not the ones a query adds for the grid (ICON, FIRSTLETTER, ...). Each row written
    ''' is accepted.
    ''' </summary>
    Public MustInherit Class TableWriterBase(Of T As {DataTable, New})
        Inherits TableAdapterBase(Of T)
        ''' <summary>
        ''' Name of the table the SQL is written to; it goes into the statements without brackets.
        ''' </summary>
        Private ReadOnly _table As String
        ''' <summary>
        ''' Column names written by INSERT and UPDATE, in the same order as their ? marks.
        ''' </summary>
        Private ReadOnly _columns() As String
        ''' <summary>
        ''' Primary key columns that locate a row for UPDATE and DELETE.
        ''' </summary>
        Private ReadOnly _keys() As String

        Protected Sub New(ByVal table As String, Optional ByVal columns As String = Nothing)
            ' A fresh table that is never filled. Columns a query adds to a filled instance, such
            ' as ICON or SPLIT, are not in it, so they are not taken as columns of the table.
            Dim shape As New T
            _table = table
            If columns Is Nothing Then
                _columns = (From c As DataColumn In shape.Columns Select c.ColumnName).ToArray()
            Else
                ' The list is split on commas only, so the names must be given without spaces;
                ' "ID_BADGE,Note,Colore,ID_TIPO_BADGE" gives four columns.
                _columns = Split(columns, ",")
            End If
            _keys = (From c As DataColumn In shape.PrimaryKey Select c.ColumnName).ToArray()
        End Sub

        ''' <summary>
        ''' Works on a copy of the rows, because accepting a deleted row removes it from Rows and
        ''' would break a loop over that collection itself.
        ''' </summary>
        Public Function Update(ByVal dataTable As T) As Integer
            Dim rows(dataTable.Rows.Count - 1) As DataRow
            dataTable.Rows.CopyTo(rows, 0)
            Return Update(rows)
        End Function

        ''' <summary>
        ''' Writes a single edited row, as the detail grid's handlers pass after finding the row by
        ''' its key.
        ''' </summary>
        Public Function Update(ByVal dataRow As DataRow) As Integer
            Return Update(New DataRow() {dataRow})
        End Function

        ''' <summary>
        ''' Unchanged and detached rows are skipped. Each row is accepted right after its own write,
        ''' so a second call does not write it twice. If a write throws, the rows before it stay
        ''' written and accepted, while that row and those after it keep their changes.
        ''' </summary>
        Public Function Update(ByVal dataRows() As DataRow) As Integer
            Dim count As Integer
            For Each row As DataRow In dataRows
                Select Case row.RowState
                    Case DataRowState.Added, DataRowState.Modified, DataRowState.Deleted
                        count += Write(row)
                        ' Makes the current values the original ones, so a later UPDATE finds the
                        ' row by its new key values; a deleted row leaves the table here.
                        row.AcceptChanges()
                End Select
            Next
            ' The total of rows the statements affected, which is not necessarily the number of
            ' rows passed in.
            Return count
        End Function

        ''' <summary>
        ''' Runs one statement per row, chosen by the row's state. Update passes only added,
        ''' modified and deleted rows, so Case Else is always a deleted row.
        ''' </summary>
        Protected Overridable Function Write(ByVal row As DataRow) As Integer
            ' Built from the key list: key ID_MEMBER gives " WHERE [ID_MEMBER]=?", and keys Block
            ' and Floor give " WHERE [Block]=? AND [Floor]=?".
            Dim where As String = " WHERE [" & Join(_keys, "]=? AND [") & "]=?"
            Select Case row.RowState
                Case DataRowState.Added
                    ' One mark per column: columns A, B and C give "?,?,?" and the statement
                    ' INSERT INTO T ([A],[B],[C]) VALUES (?,?,?).
                    Dim marks As String = Join(Enumerable.Repeat("?", _columns.Length).ToArray(), ",")
                    Return Execute("INSERT INTO " & _table & " ([" & Join(_columns, "],[") & "]) VALUES (" & marks & ")", Values(row, _columns, DataRowVersion.Current))
                Case DataRowState.Modified
                    ' Gives SET [A]=?,[B]=?,[C]=? followed by the key condition. The values are
                    ' the current column values, then the original key values, matching the marks
                    ' from left to right. Using the original key finds the row even when the key
                    ' itself was edited.
                    Return Execute("UPDATE " & _table & " SET [" & Join(_columns, "]=?,[") & "]=?" & where, _
                                   Values(row, _columns, DataRowVersion.Current).Concat(Values(row, _keys, DataRowVersion.Original)).ToArray())
                Case Else
                    ' A deleted row has no current version, so only its original key values are
                    ' read.
                    Return Execute("DELETE FROM " & _table & where, Values(row, _keys, DataRowVersion.Original))
            End Select
        End Function

        ''' <summary>
        ''' Reads each named column of the row in the given version, in the order the names are
        ''' listed.
        ''' </summary>
        Private Shared Function Values(ByVal row As DataRow, ByVal names() As String, ByVal version As DataRowVersion) As Object()
            Return (From name In names Select row(name, version)).ToArray()
        End Function
    End Class

    ''' <summary>
    ''' Adapters built on TableWriterBase pass only their table name, so their Update writes every
    ''' column of the typed table and finds rows by its primary key.
    ''' </summary>
    Public Class ANA_APTTableAdapter
        Inherits TableWriterBase(Of DataRub.ANA_APTDataTable)

        Public Sub New()
            MyBase.New("ANA_APT")
        End Sub

        Public Function Fill(ByVal dataTable As DataRub.ANA_APTDataTable) As Integer
            Return FillWith(dataTable, "SELECT * FROM ANA_APT")
        End Function

        Public Function DeleteAll() As Integer
            Return Execute("DELETE FROM ANA_APT")
        End Function

        ''' <summary>
        ''' COUNT(*) always returns a row, so the result is a number, 0 for an empty table.
        ''' </summary>
        Public Function GetNumAPT() As Object
            Return Scalar("SELECT COUNT(*) FROM ANA_APT")
        End Function

        ''' <summary>System address of the apartment of the member who holds the badge.</summary>
        Public Function GetSysAddrFromID_BADGE(ByVal ID_BADGE As String) As Object
            ' Goes from the badge to its holder in ASS_MEMBER_BADGE, from the holder to the
            ' apartment link in ASS_MEMBER_APT, and from there to ANA_APT. When several rows
            ' match, Scalar takes the first; with no match the result is Nothing.
            Return Scalar("SELECT A.SysAddr FROM ANA_APT A INNER JOIN ASS_MEMBER_APT L ON L.ID_APT = A.ID_APT " & _
                          "INNER JOIN ASS_MEMBER_BADGE MB ON MB.ID_MEMBER = L.ID_MEMBER WHERE MB.ID_BADGE = ?", ID_BADGE)
        End Function
    End Class

    Public Class ANA_MEMBERTableAdapter
        Inherits TableWriterBase(Of DataRub.ANA_MEMBERDataTable)
        ' The members of one apartment (the ? is its ID_APT).
        Private Const OfApt As String = " FROM ANA_MEMBER M INNER JOIN ASS_MEMBER_APT L ON L.ID_MEMBER = M.ID_MEMBER WHERE L.ID_APT = ?"

        Public Sub New()
            MyBase.New("ANA_MEMBER")
        End Sub

        Public Function Fill(ByVal dataTable As DataRub.ANA_MEMBERDataTable) As Integer
            Return FillWith(dataTable, "SELECT * FROM ANA_MEMBER")
        End Function

        ''' <summary>The members of apartment ID_APT in Index order, with the ICON and SPLIT columns the detail grid binds.</summary>
        Public Function FillBy(ByVal dataTable As DataRub.ANA_MEMBERDataTable, ByVal ID_APT As Guid) As Integer
            ' OfApt begins with " FROM", so it follows the select list directly. ICON and SPLIT
            ' are empty text columns that exist only for the grid and are not written back.
            Return FillWith(dataTable, "SELECT M.*, '' AS ICON, '' AS SPLIT" & OfApt & " ORDER BY M.[Index]", ID_APT)
        End Function

        ''' <summary>The members that belong to no apartment, with the ICON and JOIN columns the detail grid binds.</summary>
        Public Function FillByMemberFree(ByVal dataTable As DataRub.ANA_MEMBERDataTable) As Integer
            ' A member counts as free when no row of ASS_MEMBER_APT names it.
            Return FillWith(dataTable, "SELECT M.*, '' AS ICON, '' AS [JOIN] FROM ANA_MEMBER M WHERE M.ID_MEMBER NOT IN (SELECT ID_MEMBER FROM ASS_MEMBER_APT)")
        End Function

        ''' <summary>Members with their apartment as block-floor-apartment in COORD, and the FIRSTLETTER of the surname LoadView groups on.</summary>
        Public Function FillByFirstLetter(ByVal dataTable As DataRub.ANA_MEMBERDataTable) As Integer
            ' IFNULL turns a missing part into empty text, so block A with no floor and apartment
            ' 3 gives "A--3".
            Return FillWith(dataTable, ByFirstLetter("IFNULL(A.Block, '') || '-' || IFNULL(A.Floor, '') || '-' || IFNULL(A.Apt, '')"))
        End Function

        ''' <summary>As FillByFirstLetter, with the apartment alone in COORD.</summary>
        Public Function FillByFirstLetterAPT(ByVal dataTable As DataRub.ANA_MEMBERDataTable) As Integer
            Return FillWith(dataTable, ByFirstLetter("A.Apt"))
        End Function

        ''' <summary>
        ''' Both FillByFirstLetter variants differ only in the COORD expression passed here. The
        ''' inner joins keep only members linked to an apartment, and a member linked to two
        ''' apartments comes back twice.
        ''' </summary>
        Private Shared Function ByFirstLetter(ByVal coord As String) As String
            Return "SELECT M.*, UPPER(SUBSTR(M.Surname, 1, 1)) AS FIRSTLETTER, " & coord & " AS COORD, A.SysAddr, A.Descri " & _
                   "FROM ANA_MEMBER M INNER JOIN ASS_MEMBER_APT L ON L.ID_MEMBER = M.ID_MEMBER INNER JOIN ANA_APT A ON A.ID_APT = L.ID_APT"
        End Function

        ''' <summary>The members of apartment ID_APT whose Index is Index or higher.</summary>
        Public Function GetDataByIndex(ByVal Index As Short, ByVal ID_APT As Guid) As DataRub.ANA_MEMBERDataTable
            ' The values follow the marks, Index first and then ID_APT. With Index 3, the members
            ' at 3, 4 and above in that apartment come back in order.
            Return GetWith("SELECT M.* FROM ANA_MEMBER M INNER JOIN ASS_MEMBER_APT L ON L.ID_MEMBER = M.ID_MEMBER " & _
                           "WHERE M.[Index] >= ? AND L.ID_APT = ? ORDER BY M.[Index]", Index, ID_APT)
        End Function

        Public Function GetIndex4Member(ByVal ID_MEMBER As Guid) As Object
            ' Nothing when no member has this ID_MEMBER.
            Return Scalar("SELECT [Index] FROM ANA_MEMBER WHERE ID_MEMBER = ?", ID_MEMBER)
        End Function

        ''' <summary>The highest Index among the members of apartment ID_APT (Nothing when it has none).</summary>
        Public Function GetMaxIndex(ByVal ID_APT As Guid) As Object
            ' MAX over no rows is NULL, which Scalar returns as Nothing. A caller doing CInt(...)
            ' + 1 therefore gives the first member of an empty apartment Index 1.
            Return Scalar("SELECT MAX(M.[Index])" & OfApt, ID_APT)
        End Function

        Public Function Delete4ID_MEMBER(ByVal ID_MEMBER As Guid) As Integer
            ' Removes only the ANA_MEMBER row; its apartment links and badges live in other tables
            ' and are removed through their own adapters.
            Return Execute("DELETE FROM ANA_MEMBER WHERE ID_MEMBER = ?", ID_MEMBER)
        End Function

        Public Function DeleteAll() As Integer
            Return Execute("DELETE FROM ANA_MEMBER")
        End Function
    End Class

    ''' <summary>
    ''' Adapters that derive from TableAdapterBase alone only read or run fixed statements; they
    ''' have no Update for grid edits.
    ''' </summary>
    Public Class ANA_APT_TYPETableAdapter
        Inherits TableAdapterBase(Of DataRub.ANA_APT_TYPEDataTable)

        Public Function Fill(ByVal dataTable As DataRub.ANA_APT_TYPEDataTable) As Integer
            Return FillWith(dataTable, "SELECT * FROM ANA_APT_TYPE")
        End Function

        Public Function GetData() As DataRub.ANA_APT_TYPEDataTable
            Return GetWith("SELECT * FROM ANA_APT_TYPE")
        End Function
    End Class

    Public Class ANA_MEMBER_TYPETableAdapter
        Inherits TableAdapterBase(Of DataRub.ANA_MEMBER_TYPEDataTable)

        Public Function Fill(ByVal dataTable As DataRub.ANA_MEMBER_TYPEDataTable) As Integer
            Return FillWith(dataTable, "SELECT * FROM ANA_MEMBER_TYPE")
        End Function

        Public Function GetData() As DataRub.ANA_MEMBER_TYPEDataTable
            Return GetWith("SELECT * FROM ANA_MEMBER_TYPE")
        End Function
    End Class

    Public Class ANA_SWITCHBOARDTableAdapter
        Inherits TableWriterBase(Of DataRub.ANA_SWITCHBOARDDataTable)

        Public Sub New()
            MyBase.New("ANA_SWITCHBOARD")
        End Sub

        Public Function Fill(ByVal dataTable As DataRub.ANA_SWITCHBOARDDataTable) As Integer
            Return FillWith(dataTable, "SELECT * FROM ANA_SWITCHBOARD")
        End Function

        Public Function DeleteAll() As Integer
            Return Execute("DELETE FROM ANA_SWITCHBOARD")
        End Function
    End Class

    Public Class ANA_EXTERNAL_UNITTableAdapter
        Inherits TableWriterBase(Of DataRub.ANA_EXTERNAL_UNITDataTable)

        Public Sub New()
            MyBase.New("ANA_EXTERNAL_UNIT")
        End Sub

        Public Function Fill(ByVal dataTable As DataRub.ANA_EXTERNAL_UNITDataTable) As Integer
            Return FillWith(dataTable, "SELECT * FROM ANA_EXTERNAL_UNIT")
        End Function

        Public Function DeleteAll() As Integer
            Return Execute("DELETE FROM ANA_EXTERNAL_UNIT")
        End Function
    End Class

    Public Class ANA_DBTableAdapter
        Inherits TableAdapterBase(Of DataRub.ANA_DBDataTable)

        Public Function Fill(ByVal dataTable As DataRub.ANA_DBDataTable) As Integer
            Return FillWith(dataTable, "SELECT * FROM ANA_DB")
        End Function

        Public Function GetData() As DataRub.ANA_DBDataTable
            Return GetWith("SELECT * FROM ANA_DB")
        End Function

        Public Function DeleteAll() As Integer
            Return Execute("DELETE FROM ANA_DB")
        End Function

        Public Function Insert(ByVal KEY As String, ByVal MAJOR As Integer, ByVal MINOR As Integer, ByVal REVISION As Integer) As Integer
            ' KEY is bracketed in the column list, the same way the writer brackets column names.
            Return Execute("INSERT INTO ANA_DB ([KEY], MAJOR, MINOR, REVISION) VALUES (?, ?, ?, ?)", KEY, MAJOR, MINOR, REVISION)
        End Function
    End Class

    Public Class ANA_CONFIGTableAdapter
        Inherits TableAdapterBase(Of DataRub.ANA_CONFIGDataTable)

        Public Function GetData() As DataRub.ANA_CONFIGDataTable
            Return GetWith("SELECT * FROM ANA_CONFIG")
        End Function

        Public Function DeleteAll() As Integer
            Return Execute("DELETE FROM ANA_CONFIG")
        End Function

        Public Function Insert(ByVal ID_TYPE As Short, ByVal Descri As String, ByVal ID_SUBTYPE As Short) As Integer
            Return Execute("INSERT INTO ANA_CONFIG (ID_TYPE, Descri, ID_SUBTYPE) VALUES (?, ?, ?)", ID_TYPE, Descri, ID_SUBTYPE)
        End Function
    End Class

    Public Class ASS_MEMBER_APTTableAdapter
        Inherits TableAdapterBase(Of DataRub.ASS_MEMBER_APTDataTable)

        Public Function Fill(ByVal dataTable As DataRub.ASS_MEMBER_APTDataTable) As Integer
            Return FillWith(dataTable, "SELECT * FROM ASS_MEMBER_APT")
        End Function

        Public Function Insert(ByVal ID_MEMBER As Guid, ByVal ID_APT As Guid) As Integer
            Return Execute("INSERT INTO ASS_MEMBER_APT (ID_MEMBER, ID_APT) VALUES (?, ?)", ID_MEMBER, ID_APT)
        End Function

        Public Function Delete4ID_MEMBER(ByVal ID_MEMBER As Guid) As Integer
            ' Removes every apartment link of the member, which makes it a free member of the kind
            ' FillByMemberFree selects.
            Return Execute("DELETE FROM ASS_MEMBER_APT WHERE ID_MEMBER = ?", ID_MEMBER)
        End Function

        Public Function DeleteAll() As Integer
            Return Execute("DELETE FROM ASS_MEMBER_APT")
        End Function
    End Class

    ''' <summary>Badges with their function (ANA_BADGE joined with ASS_BADGE_FUNCTION).</summary>
    Public Class ANA_BADGETableAdapter
        Inherits TableWriterBase(Of DataRub.ANA_BADGEDataTable)
        ''' <summary>
        ''' The LEFT JOIN keeps badges that have no function row, with ID_FUNCTION NULL, while a
        ''' badge with two function rows comes back twice. F.ID_BADGE gets its own name so it does
        ''' not clash with B.ID_BADGE.
        ''' </summary>
        Private Const Badges As String = "SELECT B.*, F.ID_BADGE AS ASS_BADGE_FUNCTION_ID_BADGE, F.ID_FUNCTION " & _
                                         "FROM ANA_BADGE B LEFT JOIN ASS_BADGE_FUNCTION F ON F.ID_BADGE = B.ID_BADGE"

        Public Sub New()
            ' The four ANA_BADGE columns are named here so the joined function columns are not
            ' written to ANA_BADGE.
            MyBase.New("ANA_BADGE", "ID_BADGE,Note,Colore,ID_TIPO_BADGE")
        End Sub

        Public Function Fill(ByVal dataTable As DataRub.ANA_BADGEDataTable) As Integer
            Return FillWith(dataTable, Badges)
        End Function

        Public Function GetData() As DataRub.ANA_BADGEDataTable
            Return GetWith(Badges)
        End Function

        ''' <summary>The badges of member ID_MEMBER.</summary>
        Public Function FillByID_MEMBER(ByVal dataTable As DataRub.ANA_BADGEDataTable, ByVal ID_MEMBER As Guid) As Integer
            ' The condition is appended after the join, so it filters the joined rows down to the
            ' badges ASS_MEMBER_BADGE gives to this member.
            Return FillWith(dataTable, Badges & " WHERE B.ID_BADGE IN (SELECT ID_BADGE FROM ASS_MEMBER_BADGE WHERE ID_MEMBER = ?)", ID_MEMBER)
        End Function

        Public Function GetNumBadgeFromID_BADGE(ByVal ID_BADGE As String) As Object
            ' Returns a count rather than a row, 0 when no badge has this id.
            Return Scalar("SELECT COUNT(*) FROM ANA_BADGE WHERE ID_BADGE = ?", ID_BADGE)
        End Function

        ''' <summary>A changed function goes to the badge's ASS_BADGE_FUNCTION row.</summary>
        Protected Overrides Function Write(ByVal row As DataRow) As Integer
            ' The ANA_BADGE statement runs first, and its count is the one returned.
            Dim count As Integer = MyBase.Write(row)
            ' The row is still Modified here, because Update accepts it only after Write returns.
            If row.RowState = DataRowState.Modified Then
                ' Finds the function row by the original badge id and original function, then sets
                ' the new function; this statement's count is not added to the result.
                Execute("UPDATE ASS_BADGE_FUNCTION SET ID_FUNCTION = ? WHERE ID_BADGE = ? AND ID_FUNCTION = ?", _
                        row("ID_FUNCTION"), row("ID_BADGE", DataRowVersion.Original), row("ID_FUNCTION", DataRowVersion.Original))
            End If
            Return count
        End Function
    End Class

    ''' <summary>The ANA_BADGE table itself, for adding and removing badges.</summary>
    Public Class ANA_BADGE4INSERTTableAdapter
        Inherits TableAdapterBase(Of DataRub.ANA_BADGE4INSERTDataTable)

        ''' <summary>
        ''' Writes to ANA_BADGE alone; the badge's function and holder are added through
        ''' ASS_BADGE_FUNCTIONTableAdapter and ASS_MEMBER_BADGETableAdapter.
        ''' </summary>
        Public Function Insert(ByVal ID_BADGE As String, ByVal Note As String, ByVal Colore As String, ByVal ID_TIPO_BADGE As Short) As Integer
            Return Execute("INSERT INTO ANA_BADGE (ID_BADGE, Note, Colore, ID_TIPO_BADGE) VALUES (?, ?, ?, ?)", ID_BADGE, Note, Colore, ID_TIPO_BADGE)
        End Function

        Public Function Delete4ID_BADGE(ByVal ID_BADGE As String) As Integer
            ' Only the ANA_BADGE row is removed; the detail's DELETE button also removes the
            ' badge's function and holder rows in separate calls.
            Return Execute("DELETE FROM ANA_BADGE WHERE ID_BADGE = ?", ID_BADGE)
        End Function
    End Class

    Public Class ASS_BADGE_FUNCTIONTableAdapter
        Inherits TableAdapterBase(Of DataRub.ASS_BADGE_FUNCTIONDataTable)

        Public Function Insert(ByVal ID_BADGE As String, ByVal ID_FUNCTION As Short) As Integer
            Return Execute("INSERT INTO ASS_BADGE_FUNCTION (ID_BADGE, ID_FUNCTION) VALUES (?, ?)", ID_BADGE, ID_FUNCTION)
        End Function

        Public Function Delete4ID_BADGE(ByVal ID_BADGE As String) As Integer
            Return Execute("DELETE FROM ASS_BADGE_FUNCTION WHERE ID_BADGE = ?", ID_BADGE)
        End Function
    End Class

    Public Class ASS_MEMBER_BADGETableAdapter
        Inherits TableAdapterBase(Of DataRub.ASS_MEMBER_BADGEDataTable)

        Public Function GetDataByID_MEMBER(ByVal ID_MEMBER As Guid) As DataRub.ASS_MEMBER_BADGEDataTable
            Return GetWith("SELECT * FROM ASS_MEMBER_BADGE WHERE ID_MEMBER = ?", ID_MEMBER)
        End Function

        ''' <summary>The member who holds the badge (Nothing when no one does).</summary>
        Public Function GetMemberFromBadge(ByVal ID_BADGE As String) As Object
            ' When a badge has several holders, the first row found is returned.
            Return Scalar("SELECT ID_MEMBER FROM ASS_MEMBER_BADGE WHERE ID_BADGE = ?", ID_BADGE)
        End Function

        Public Function Insert(ByVal ID_MEMBER As Guid, ByVal ID_BADGE As String) As Integer
            Return Execute("INSERT INTO ASS_MEMBER_BADGE (ID_MEMBER, ID_BADGE) VALUES (?, ?)", ID_MEMBER, ID_BADGE)
        End Function

        Public Function Delete4ID_BADGE(ByVal ID_BADGE As String) As Integer
            Return Execute("DELETE FROM ASS_MEMBER_BADGE WHERE ID_BADGE = ?", ID_BADGE)
        End Function

        Public Function Delete4ID_MEMBER(ByVal ID_MEMBER As Guid) As Integer
            Return Execute("DELETE FROM ASS_MEMBER_BADGE WHERE ID_MEMBER = ?", ID_MEMBER)
        End Function
    End Class

    ''' <summary>The members of each apartment, with the ICON column the apartment grid's member rows bind.</summary>
    Public Class ANA_APT_MEMBER_VIEWTableAdapter
        Inherits TableAdapterBase(Of DataRub.ANA_APT_MEMBER_VIEWDataTable)

        Public Function Fill(ByVal dataTable As DataRub.ANA_APT_MEMBER_VIEWDataTable) As Integer
            ' ICON is empty text added to each row so the grid has a column to bind.
            Return FillWith(dataTable, "SELECT *, '' AS ICON FROM ANA_APT_MEMBER_VIEW")
        End Function
    End Class

    Public Class APT_4_MEMBERTableAdapter
        Inherits TableAdapterBase(Of DataRub.APT_4_MEMBERDataTable)

        Public Function Fill(ByVal dataTable As DataRub.APT_4_MEMBERDataTable) As Integer
            Return FillWith(dataTable, "SELECT * FROM APT_4_MEMBER")
        End Function
    End Class

    Public Class ANA_MEMBER_TO_APTTableAdapter
        Inherits TableAdapterBase(Of DataRub.ANA_MEMBER_TO_APTDataTable)

        Public Function Fill(ByVal dataTable As DataRub.ANA_MEMBER_TO_APTDataTable) As Integer
            Return FillWith(dataTable, "SELECT * FROM ANA_MEMBER_TO_APT")
        End Function
    End Class

    Public Class DATA_BADGETableAdapter
        Inherits TableAdapterBase(Of DataRub.DATA_BADGEDataTable)

        Public Function Fill(ByVal dataTable As DataRub.DATA_BADGEDataTable) As Integer
            Return FillWith(dataTable, "SELECT * FROM DATA_BADGE")
        End Function
    End Class

    Public Class ANA_APTALL_BLOCKTableAdapter
        Inherits TableAdapterBase(Of DataRub.ANA_APTALL_BLOCKDataTable)

        Public Function GetData() As DataRub.ANA_APTALL_BLOCKDataTable
            Return GetWith("SELECT * FROM ANA_APTALL_BLOCK")
        End Function
    End Class

    Public Class ANA_APTALL_BLOCK_FLOORTableAdapter
        Inherits TableAdapterBase(Of DataRub.ANA_APTALL_BLOCK_FLOORDataTable)

        Public Function GetData() As DataRub.ANA_APTALL_BLOCK_FLOORDataTable
            Return GetWith("SELECT * FROM ANA_APTALL_BLOCK_FLOOR")
        End Function
    End Class

    ''' <summary>Block descriptions, kept in step with the blocks apartments use by MakeDESCRI_BLOCK.</summary>
    Public Class ANA_DESCRI_BLOCKTableAdapter
        Inherits TableWriterBase(Of DataRub.ANA_DESCRI_BLOCKDataTable)

        Public Sub New()
            MyBase.New("ANA_DESCRI_BLOCK")
        End Sub

        Public Function Fill(ByVal dataTable As DataRub.ANA_DESCRI_BLOCKDataTable) As Integer
            Return FillWith(dataTable, "SELECT * FROM ANA_DESCRI_BLOCK")
        End Function

        ''' <summary>
        ''' Returns a count, so 0 means the block has no description yet.
        ''' </summary>
        Public Function BlockIsPresent(ByVal Block As String) As Object
            Return Scalar("SELECT COUNT(*) FROM ANA_DESCRI_BLOCK WHERE Block = ?", Block)
        End Function

        Public Function Insert(ByVal Block As String, ByVal Descri As String, ByVal Is_Valid As Boolean) As Integer
            Return Execute("INSERT INTO ANA_DESCRI_BLOCK (Block, Descri, Is_Valid) VALUES (?, ?, ?)", Block, Descri, Is_Valid)
        End Function

        Public Function UpdateIs_Valid(ByVal Is_Valid As Boolean) As Integer
            ' Sets every row, with no condition. Setting all rows with this, then single blocks to
            ' the other value with UpdateIs_ValidByBlock, lets DeleteIs_Valid remove just the rows
            ' still holding the first value.
            Return Execute("UPDATE ANA_DESCRI_BLOCK SET Is_Valid = ?", Is_Valid)
        End Function

        Public Function UpdateIs_ValidByBlock(ByVal Is_Valid As Boolean, ByVal Block As String) As Integer
            Return Execute("UPDATE ANA_DESCRI_BLOCK SET Is_Valid = ? WHERE Block = ?", Is_Valid, Block)
        End Function

        Public Function DeleteIs_Valid(ByVal Is_Valid As Boolean) As Integer
            Return Execute("DELETE FROM ANA_DESCRI_BLOCK WHERE Is_Valid = ?", Is_Valid)
        End Function
    End Class

    ''' <summary>Block/floor descriptions, kept in step by MakeDESCRI_BLOCK_FLOOR.</summary>
    Public Class ANA_DESCRI_BLOCK_FLOORTableAdapter
        Inherits TableWriterBase(Of DataRub.ANA_DESCRI_BLOCK_FLOORDataTable)

        Public Sub New()
            MyBase.New("ANA_DESCRI_BLOCK_FLOOR")
        End Sub

        Public Function Fill(ByVal dataTable As DataRub.ANA_DESCRI_BLOCK_FLOORDataTable) As Integer
            Return FillWith(dataTable, "SELECT * FROM ANA_DESCRI_BLOCK_FLOOR")
        End Function

        ''' <summary>
        ''' Both Block and Floor must match; the count is 0 when that pair has no description.
        ''' </summary>
        Public Function BlockFloorIsPresent(ByVal Block As String, ByVal Floor As String) As Object
            Return Scalar("SELECT COUNT(*) FROM ANA_DESCRI_BLOCK_FLOOR WHERE Block = ? AND Floor = ?", Block, Floor)
        End Function

        Public Function Insert(ByVal Block As String, ByVal Floor As String, ByVal Descri As String, ByVal Is_Valid As Boolean) As Integer
            Return Execute("INSERT INTO ANA_DESCRI_BLOCK_FLOOR (Block, Floor, Descri, Is_Valid) VALUES (?, ?, ?, ?)", Block, Floor, Descri, Is_Valid)
        End Function

        ''' <summary>
        ''' Sets every row, like UpdateIs_Valid of ANA_DESCRI_BLOCKTableAdapter, and combines with
        ''' UpdateIs_ValidByBlockFloor and DeleteIs_Valid in the same way.
        ''' </summary>
        Public Function UpdateIs_Valid(ByVal Is_Valid As Boolean) As Integer
            Return Execute("UPDATE ANA_DESCRI_BLOCK_FLOOR SET Is_Valid = ?", Is_Valid)
        End Function

        Public Function UpdateIs_ValidByBlockFloor(ByVal Is_Valid As Boolean, ByVal Block As String, ByVal Floor As String) As Integer
            Return Execute("UPDATE ANA_DESCRI_BLOCK_FLOOR SET Is_Valid = ? WHERE Block = ? AND Floor = ?", Is_Valid, Block, Floor)
        End Function

        Public Function DeleteIs_Valid(ByVal Is_Valid As Boolean) As Integer
            Return Execute("DELETE FROM ANA_DESCRI_BLOCK_FLOOR WHERE Is_Valid = ?", Is_Valid)
        End Function
    End Class

End Namespace
