' Exposes each row of the DataRub tables as a class whose properties read and write the row's
' columns through typed column objects held on the owning table. Each row class casts and stores
' its owning typed table once, in its constructor, and every accessor reaches its column through
' that stored table. Optional columns pair a guarded getter with an Is...Null test and a
' Set...Null writer: the getter turns a DBNull read into a StrongTypingException, so callers are
' expected to test before reading. Navigation between tables goes through DataRelation objects
' looked up by exact name in the table's ParentRelations or ChildRelations collections. A name
' that does not match yields Nothing, and a returned row of the wrong class fails the cast.
Option Strict Off
Option Explicit On

Partial Public Class DataRub
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ANA_EXTERNAL_UNITRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriNull()
            ' Convert.DBNull is the same object as DBNull.Value, so after this call IsNull on the
            ' Descri column is True. The column is then stored as missing rather than as an empty
            ' string.
            Me(Me.tableANA_EXTERNAL_UNIT.DescriColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoteNull() As Boolean
            ' Lets callers test the Note column before a typed read, because a typed conversion of
            ' a DBNull value cannot succeed.
            Return Me.IsNull(Me.tableANA_EXTERNAL_UNIT.NoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoteNull()
            ' Only the Note column changes. Like any other column write, this marks an unchanged
            ' row as modified, so the cleared value appears among the DataSet's pending changes.
            Me(Me.tableANA_EXTERNAL_UNIT.NoteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ANA_APT_TYPERow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Holds the owning table already cast to its typed class, so each accessor can reach its
        ''' column objects without casting Me.Table again.
        ''' </summary>
        Private tableANA_APT_TYPE As ANA_APT_TYPEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The base constructor attaches the row to the table carried by the builder. Me.Table
            ' is only usable after this call, which is why the cast comes second.
            MyBase.New(rb)
            ' The cast raises InvalidCastException if the builder's table is of any other class,
            ' so rows of this class can only be built for an ANA_APT_TYPEDataTable.
            Me.tableANA_APT_TYPE = CType(Me.Table,ANA_APT_TYPEDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_APT_TYPE() As Integer
            Get
                ' ID_APT_TYPE has no DBNull guard: a DBNull here raises a bare
                ' InvalidCastException rather than the StrongTypingException used by DESCRI. Under
                ' Option Strict Off, CType from Object goes through Visual Basic's runtime
                ' conversion, so a boxed Integer 7 comes back as 7.
                Return CType(Me(Me.tableANA_APT_TYPE.ID_APT_TYPEColumn),Integer)
            End Get
            Set
                ' The value is boxed and handed to the row indexer, which checks it against the
                ' column's DataType and the table's constraints and raises from there if it does
                ' not fit.
                Me(Me.tableANA_APT_TYPE.ID_APT_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DESCRI() As String
            Get
                ' Only InvalidCastException is caught, which is what Visual Basic's conversion to
                ' String raises for a DBNull value. It is rethrown as StrongTypingException with
                ' the original kept as the inner exception. Calling IsDESCRINull first avoids the
                ' exception.
                Try 
                    Return CType(Me(Me.tableANA_APT_TYPE.DESCRIColumn),String)
                Catch e As Global.System.InvalidCastException
                    ' The Italian message names both the column and the table, so a caller
                    ' catching StrongTypingException can tell which value was missing.
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DESCRI' nella tabella 'ANA_APT_TYPE' è DBNull.", e)
                End Try
            End Get
            Set
                ' A String is stored as given; to record a missing value, use SetDESCRINull rather
                ' than this setter.
                Me(Me.tableANA_APT_TYPE.DESCRIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDESCRINull() As Boolean
            ' Returns True exactly when DESCRI holds DBNull, which is the case in which the DESCRI
            ' getter throws.
            Return Me.IsNull(Me.tableANA_APT_TYPE.DESCRIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDESCRINull()
            Me(Me.tableANA_APT_TYPE.DESCRIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetANA_APTRows() As ANA_APTRow()
            ' ChildRelations returns Nothing when this table has no relation of that name, so the
            ' string must match the relation's name character for character.
            If (Me.Table.ChildRelations("ANA_APT_TYPEANA_APT") Is Nothing) Then
                ' An upper bound of -1 makes a zero-length array, so callers can loop over the
                ' result without a Nothing check whether or not the relation exists.
                Return New ANA_APTRow(-1) {}
            Else
                ' GetChildRows returns the child-table rows whose foreign key matches this row's
                ' key. The array-level CType only succeeds when that array was created with the
                ' ANA_APTRow element type. For example, a type row with two linked ANA_APT rows
                ' yields a two-element array, and one with none yields an empty array.
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ANA_APT_TYPEANA_APT")),ANA_APTRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ANA_MEMBER_TYPERow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Plays the same role as the cached table in ANA_APT_TYPERow: it is set once in the
        ''' constructor and read by every accessor of this row.
        ''' </summary>
        Private tableANA_MEMBER_TYPE As ANA_MEMBER_TYPEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableANA_MEMBER_TYPE = CType(Me.Table,ANA_MEMBER_TYPEDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_MEMBER_TYPE() As Short
            Get
                ' Conversion to Short goes through Visual Basic's runtime conversion. A boxed
                ' value that does not fit -32768..32767 raises OverflowException, and a DBNull
                ' raises a bare InvalidCastException; neither is caught here.
                Return CType(Me(Me.tableANA_MEMBER_TYPE.ID_MEMBER_TYPEColumn),Short)
            End Get
            Set
                Me(Me.tableANA_MEMBER_TYPE.ID_MEMBER_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DESCRI() As String
            Get
                Try 
                    ' Same guarded read as ANA_APT_TYPERow.DESCRI; check IsDESCRINull before
                    ' reading.
                    Return CType(Me(Me.tableANA_MEMBER_TYPE.DESCRIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DESCRI' nella tabella 'ANA_MEMBER_TYPE' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_MEMBER_TYPE.DESCRIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDESCRINull() As Boolean
            Return Me.IsNull(Me.tableANA_MEMBER_TYPE.DESCRIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDESCRINull()
            Me(Me.tableANA_MEMBER_TYPE.DESCRIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetANA_MEMBERRows() As ANA_MEMBERRow()
            ' This relation name has an underscore between the two table names, while
            ' GetANA_APT_MEMBER_VIEWRows uses the name without it. The two lookups reach different
            ' relations and must be kept distinct when renaming.
            If (Me.Table.ChildRelations("ANA_MEMBER_TYPE_ANA_MEMBER") Is Nothing) Then
                Return New ANA_MEMBERRow(-1) {}
            Else
                ' The children must be ANA_MEMBERRow instances, or the array cast raises
                ' InvalidCastException.
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ANA_MEMBER_TYPE_ANA_MEMBER")),ANA_MEMBERRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetANA_APT_MEMBER_VIEWRows() As ANA_APT_MEMBER_VIEWRow()
            ' Looks up the relation named without the underscore. Its children are cast to
            ' ANA_APT_MEMBER_VIEWRow, so that relation's child table must produce rows of that
            ' class.
            If (Me.Table.ChildRelations("ANA_MEMBER_TYPEANA_MEMBER") Is Nothing) Then
                ' Empty array when the relation is absent, matching the behaviour of the other
                ' Get...Rows methods.
                Return New ANA_APT_MEMBER_VIEWRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ANA_MEMBER_TYPEANA_MEMBER")),ANA_APT_MEMBER_VIEWRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ANA_DBRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Cached typed table for the ANA_DB columns, set in the constructor below.
        ''' </summary>
        Private tableANA_DB As ANA_DBDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableANA_DB = CType(Me.Table,ANA_DBDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property KEY() As String
            Get
                ' KEY has no Is/Set Null pair in this class, so a DBNull here surfaces as a plain
                ' InvalidCastException from CType.
                Return CType(Me(Me.tableANA_DB.KEYColumn),String)
            End Get
            Set
                Me(Me.tableANA_DB.KEYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MAJOR() As Integer
            Get
                Try 
                    ' MAJOR, MINOR and REVISION are read independently. A row may hold MAJOR 2
                    ' with MINOR as DBNull; then MAJOR returns 2 and MINOR throws
                    ' StrongTypingException, so test IsMINORNull before reading MINOR.
                    Return CType(Me(Me.tableANA_DB.MAJORColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'MAJOR' nella tabella 'ANA_DB' è DBNull.", e)
                End Try
            End Get
            Set
                ' Integer has no null value, so this setter can never clear the column;
                ' SetMAJORNull is the only way to do that.
                Me(Me.tableANA_DB.MAJORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MINOR() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableANA_DB.MINORColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'MINOR' nella tabella 'ANA_DB' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_DB.MINORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property REVISION() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableANA_DB.REVISIONColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'REVISION' nella tabella 'ANA_DB' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_DB.REVISIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMAJORNull() As Boolean
            ' Each of the three integer columns has its own null test, and none of them says
            ' anything about the other two.
            Return Me.IsNull(Me.tableANA_DB.MAJORColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMAJORNull()
            ' Writes DBNull to MAJOR alone. Afterwards IsMAJORNull is True and the MAJOR getter
            ' throws until an Integer is assigned again.
            Me(Me.tableANA_DB.MAJORColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMINORNull() As Boolean
            Return Me.IsNull(Me.tableANA_DB.MINORColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMINORNull()
            Me(Me.tableANA_DB.MINORColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsREVISIONNull() As Boolean
            Return Me.IsNull(Me.tableANA_DB.REVISIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetREVISIONNull()
            ' Clearing REVISION leaves MAJOR and MINOR as they were.
            Me(Me.tableANA_DB.REVISIONColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ASS_MEMBER_APTRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Cached typed table for the association rows, used by the two Guid accessors.
        ''' </summary>
        Private tableASS_MEMBER_APT As ASS_MEMBER_APTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableASS_MEMBER_APT = CType(Me.Table,ASS_MEMBER_APTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_MEMBER() As Global.System.Guid
            Get
                ' The Guid is converted from the stored object without a guard, so a DBNull value
                ' raises InvalidCastException here.
                Return CType(Me(Me.tableASS_MEMBER_APT.ID_MEMBERColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableASS_MEMBER_APT.ID_MEMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_APT() As Global.System.Guid
            Get
                Return CType(Me(Me.tableASS_MEMBER_APT.ID_APTColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableASS_MEMBER_APT.ID_APTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ANA_APTRow() As ANA_APTRow
            Get
                ' GetParentRow returns the ANA_APT row whose key matches this row's columns in the
                ' named relation, or Nothing when no such parent is loaded in the DataSet.
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ANA_APTASS_MEMBER_APT")),ANA_APTRow)
            End Get
            Set
                ' SetParentRow copies the parent's key values into this row's child columns of
                ' that relation, so assigning this property rewrites those columns. The parent row
                ' must belong to the same DataSet.
                Me.SetParentRow(value, Me.Table.ParentRelations("ANA_APTASS_MEMBER_APT"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ANA_MEMBERRow() As ANA_MEMBERRow
            Get
                ' Same lookup against the member relation; Nothing means that no matching member
                ' row is present.
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ANA_MEMBERASS_MEMBER_APT")),ANA_MEMBERRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ANA_MEMBERASS_MEMBER_APT"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ANA_MEMBER_TO_APTRow() As ANA_MEMBER_TO_APTRow
            Get
                ' The relation name ends in 1 and resolves to a parent of class
                ' ANA_MEMBER_TO_APTRow, not ANA_APTRow. The CType raises InvalidCastException if
                ' that relation's parent table yields any other row class.
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ANA_APTASS_MEMBER_APT1")),ANA_MEMBER_TO_APTRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ANA_APTASS_MEMBER_APT1"))
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ASS_MEMBER_BADGERow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Cached typed table for the member–badge association rows.
        ''' </summary>
        Private tableASS_MEMBER_BADGE As ASS_MEMBER_BADGEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableASS_MEMBER_BADGE = CType(Me.Table,ASS_MEMBER_BADGEDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_MEMBER() As Global.System.Guid
            Get
                Return CType(Me(Me.tableASS_MEMBER_BADGE.ID_MEMBERColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableASS_MEMBER_BADGE.ID_MEMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_BADGE() As String
            Get
                ' ID_BADGE is read without a null guard; a DBNull value raises a plain
                ' InvalidCastException.
                Return CType(Me(Me.tableASS_MEMBER_BADGE.ID_BADGEColumn),String)
            End Get
            Set
                Me(Me.tableASS_MEMBER_BADGE.ID_BADGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ANA_MEMBERRow() As ANA_MEMBERRow
            Get
                ' Uses the relation named ANA_MEMBERASS_MEMBER_BADGE. If the name does not match a
                ' relation on this table, the lookup yields Nothing instead of a relation.
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ANA_MEMBERASS_MEMBER_BADGE")),ANA_MEMBERRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ANA_MEMBERASS_MEMBER_BADGE"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ANA_BADGERow() As ANA_BADGERow
            Get
                ' Inverse of ANA_BADGERow.GetASS_MEMBER_BADGERows, which walks the same relation
                ' name from the parent side.
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ANA_BADGEASS_MEMBER_BADGE")),ANA_BADGERow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ANA_BADGEASS_MEMBER_BADGE"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ANA_BADGE4INSERTRow() As ANA_BADGE4INSERTRow
            Get
                ' The trailing 1 selects a second relation whose parent row class is
                ' ANA_BADGE4INSERTRow. One association row can therefore be resolved against
                ' either badge table, each through its own relation.
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ANA_BADGEASS_MEMBER_BADGE1")),ANA_BADGE4INSERTRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ANA_BADGEASS_MEMBER_BADGE1"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ANA_APT_MEMBER_VIEWRow() As ANA_APT_MEMBER_VIEWRow
            Get
                ' Same pattern with ANA_MEMBERASS_MEMBER_BADGE1, whose parent row class is
                ' ANA_APT_MEMBER_VIEWRow.
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ANA_MEMBERASS_MEMBER_BADGE1")),ANA_APT_MEMBER_VIEWRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ANA_MEMBERASS_MEMBER_BADGE1"))
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ANA_BADGERow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Cached typed table for ANA_BADGE. It serves one unguarded key column and five nullable
        ''' columns.
        ''' </summary>
        Private tableANA_BADGE As ANA_BADGEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableANA_BADGE = CType(Me.Table,ANA_BADGEDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_BADGE() As String
            Get
                ' ID_BADGE has no Is/Set Null pair, so a DBNull here raises a plain
                ' InvalidCastException.
                Return CType(Me(Me.tableANA_BADGE.ID_BADGEColumn),String)
            End Get
            Set
                Me(Me.tableANA_BADGE.ID_BADGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Note() As String
            Get
                Try 
                    ' Note, Colore, ID_TIPO_BADGE, ASS_BADGE_FUNCTION_ID_BADGE and ID_FUNCTION
                    ' share this guarded pattern, and each has its own Is...Null and Set...Null
                    ' methods below.
                    Return CType(Me(Me.tableANA_BADGE.NoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Note' nella tabella 'ANA_BADGE' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_BADGE.NoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Colore() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_BADGE.ColoreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Colore' nella tabella 'ANA_BADGE' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_BADGE.ColoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TIPO_BADGE() As Short
            Get
                Try 
                    ' On this table ID_TIPO_BADGE is a Short, while ANA_BADGE_TYPE exposes its
                    ' ID_TIPO_BADGE as a String. Comparing the two, for example 3 against "3",
                    ' needs an explicit conversion.
                    Return CType(Me(Me.tableANA_BADGE.ID_TIPO_BADGEColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ID_TIPO_BADGE' nella tabella 'ANA_BADGE' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_BADGE.ID_TIPO_BADGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ASS_BADGE_FUNCTION_ID_BADGE() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_BADGE.ASS_BADGE_FUNCTION_ID_BADGEColumn),String)
                Catch e As Global.System.InvalidCastException
                    ' The message is split into two literals joined with & only to keep the line
                    ' short; at runtime it is one sentence.
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ASS_BADGE_FUNCTION_ID_BADGE' nella tabella 'ANA_B"& _ 
                            "ADGE' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_BADGE.ASS_BADGE_FUNCTION_ID_BADGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_FUNCTION() As Short
            Get
                Try 
                    ' Short conversion as for ID_TIPO_BADGE: an out-of-range value raises
                    ' OverflowException, which is not wrapped in StrongTypingException.
                    Return CType(Me(Me.tableANA_BADGE.ID_FUNCTIONColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ID_FUNCTION' nella tabella 'ANA_BADGE' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_BADGE.ID_FUNCTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoteNull() As Boolean
            ' True when Note holds DBNull, the case in which the Note getter throws.
            Return Me.IsNull(Me.tableANA_BADGE.NoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoteNull()
            Me(Me.tableANA_BADGE.NoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsColoreNull() As Boolean
            Return Me.IsNull(Me.tableANA_BADGE.ColoreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetColoreNull()
            ' Each Set...Null method touches exactly one column, so clearing Colore leaves Note
            ' and the rest as they were.
            Me(Me.tableANA_BADGE.ColoreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TIPO_BADGENull() As Boolean
            Return Me.IsNull(Me.tableANA_BADGE.ID_TIPO_BADGEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TIPO_BADGENull()
            Me(Me.tableANA_BADGE.ID_TIPO_BADGEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsASS_BADGE_FUNCTION_ID_BADGENull() As Boolean
            Return Me.IsNull(Me.tableANA_BADGE.ASS_BADGE_FUNCTION_ID_BADGEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetASS_BADGE_FUNCTION_ID_BADGENull()
            ' After this call, reading ASS_BADGE_FUNCTION_ID_BADGE throws StrongTypingException
            ' until a String is assigned again.
            Me(Me.tableANA_BADGE.ASS_BADGE_FUNCTION_ID_BADGEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_FUNCTIONNull() As Boolean
            Return Me.IsNull(Me.tableANA_BADGE.ID_FUNCTIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_FUNCTIONNull()
            Me(Me.tableANA_BADGE.ID_FUNCTIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetASS_MEMBER_BADGERows() As ASS_MEMBER_BADGERow()
            ' Same relation name that ASS_MEMBER_BADGERow.ANA_BADGERow uses from the child side. A
            ' badge with no associated members returns an empty array, as does a table without the
            ' relation.
            If (Me.Table.ChildRelations("ANA_BADGEASS_MEMBER_BADGE") Is Nothing) Then
                Return New ASS_MEMBER_BADGERow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ANA_BADGEASS_MEMBER_BADGE")),ASS_MEMBER_BADGERow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ANA_BADGE_TYPERow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Cached typed table for the badge-type lookup rows.
        ''' </summary>
        Private tableANA_BADGE_TYPE As ANA_BADGE_TYPEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableANA_BADGE_TYPE = CType(Me.Table,ANA_BADGE_TYPEDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TIPO_BADGE() As String
            Get
                ' Here ID_TIPO_BADGE is this table's String column, with no null guard.
                Return CType(Me(Me.tableANA_BADGE_TYPE.ID_TIPO_BADGEColumn),String)
            End Get
            Set
                Me(Me.tableANA_BADGE_TYPE.ID_TIPO_BADGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DESCRI() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_BADGE_TYPE.DESCRIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DESCRI' nella tabella 'ANA_BADGE_TYPE' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_BADGE_TYPE.DESCRIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDESCRINull() As Boolean
            Return Me.IsNull(Me.tableANA_BADGE_TYPE.DESCRIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDESCRINull()
            ' Afterwards IsDESCRINull is True and DESCRI reads throw until a string is assigned
            ' again.
            Me(Me.tableANA_BADGE_TYPE.DESCRIColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ANA_BADGE4INSERTRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Cached typed table for ANA_BADGE4INSERT. This row class exposes ID_BADGE, Note, Colore
        ''' and ID_TIPO_BADGE as in ANA_BADGE, but none of the function columns.
        ''' </summary>
        Private tableANA_BADGE4INSERT As ANA_BADGE4INSERTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableANA_BADGE4INSERT = CType(Me.Table,ANA_BADGE4INSERTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_BADGE() As String
            Get
                ' Unguarded like ID_BADGE in ANA_BADGE; a DBNull raises a plain
                ' InvalidCastException.
                Return CType(Me(Me.tableANA_BADGE4INSERT.ID_BADGEColumn),String)
            End Get
            Set
                Me(Me.tableANA_BADGE4INSERT.ID_BADGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Note() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_BADGE4INSERT.NoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Note' nella tabella 'ANA_BADGE4INSERT' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_BADGE4INSERT.NoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Colore() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_BADGE4INSERT.ColoreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Colore' nella tabella 'ANA_BADGE4INSERT' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_BADGE4INSERT.ColoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TIPO_BADGE() As Short
            Get
                Try 
                    Return CType(Me(Me.tableANA_BADGE4INSERT.ID_TIPO_BADGEColumn),Short)
                Catch e As Global.System.InvalidCastException
                    ' The literal is split with & only for line length; the message is a single
                    ' sentence.
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ID_TIPO_BADGE' nella tabella 'ANA_BADGE4INSERT' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_BADGE4INSERT.ID_TIPO_BADGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoteNull() As Boolean
            ' Test before reading Note, since a DBNull read raises StrongTypingException.
            Return Me.IsNull(Me.tableANA_BADGE4INSERT.NoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoteNull()
            Me(Me.tableANA_BADGE4INSERT.NoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsColoreNull() As Boolean
            Return Me.IsNull(Me.tableANA_BADGE4INSERT.ColoreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetColoreNull()
            Me(Me.tableANA_BADGE4INSERT.ColoreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_TIPO_BADGENull() As Boolean
            Return Me.IsNull(Me.tableANA_BADGE4INSERT.ID_TIPO_BADGEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_TIPO_BADGENull()
            ' After this call IsID_TIPO_BADGENull returns True, and the ID_TIPO_BADGE getter
            ' throws StrongTypingException until a Short is assigned again.
            Me(Me.tableANA_BADGE4INSERT.ID_TIPO_BADGEColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
