Option Strict Off
Option Explicit On

Partial Public Class DataRub
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DATA_BADGERow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFloorNull() As Boolean
            Return Me.IsNull(Me.tableDATA_BADGE.FloorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFloorNull()
            Me(Me.tableDATA_BADGE.FloorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAptNull() As Boolean
            Return Me.IsNull(Me.tableDATA_BADGE.AptColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAptNull()
            Me(Me.tableDATA_BADGE.AptColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ANA_CONFIGRow
        Inherits Global.System.Data.DataRow
        
        Private tableANA_CONFIG As ANA_CONFIGDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableANA_CONFIG = CType(Me.Table,ANA_CONFIGDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_TYPE() As Short
            Get
                Return CType(Me(Me.tableANA_CONFIG.ID_TYPEColumn),Short)
            End Get
            Set
                Me(Me.tableANA_CONFIG.ID_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Descri() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_CONFIG.DescriColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Descri' nella tabella 'ANA_CONFIG' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_CONFIG.DescriColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_SUBTYPE() As Short
            Get
                Try 
                    Return CType(Me(Me.tableANA_CONFIG.ID_SUBTYPEColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ID_SUBTYPE' nella tabella 'ANA_CONFIG' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_CONFIG.ID_SUBTYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriNull() As Boolean
            Return Me.IsNull(Me.tableANA_CONFIG.DescriColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriNull()
            Me(Me.tableANA_CONFIG.DescriColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_SUBTYPENull() As Boolean
            Return Me.IsNull(Me.tableANA_CONFIG.ID_SUBTYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_SUBTYPENull()
            Me(Me.tableANA_CONFIG.ID_SUBTYPEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ANA_APT_MEMBER_VIEWRow
        Inherits Global.System.Data.DataRow
        
        Private tableANA_APT_MEMBER_VIEW As ANA_APT_MEMBER_VIEWDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableANA_APT_MEMBER_VIEW = CType(Me.Table,ANA_APT_MEMBER_VIEWDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_APT() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableANA_APT_MEMBER_VIEW.ID_APTColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ID_APT' nella tabella 'ANA_APT_MEMBER_VIEW' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_APT_MEMBER_VIEW.ID_APTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Index() As Short
            Get
                Try 
                    Return CType(Me(Me.tableANA_APT_MEMBER_VIEW.IndexColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Index' nella tabella 'ANA_APT_MEMBER_VIEW' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_APT_MEMBER_VIEW.IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Title() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_APT_MEMBER_VIEW.TitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Title' nella tabella 'ANA_APT_MEMBER_VIEW' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_APT_MEMBER_VIEW.TitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_APT_MEMBER_VIEW.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Name' nella tabella 'ANA_APT_MEMBER_VIEW' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_APT_MEMBER_VIEW.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Surname() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_APT_MEMBER_VIEW.SurnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Surname' nella tabella 'ANA_APT_MEMBER_VIEW' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_APT_MEMBER_VIEW.SurnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Note() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_APT_MEMBER_VIEW.NoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Note' nella tabella 'ANA_APT_MEMBER_VIEW' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_APT_MEMBER_VIEW.NoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_MEMBER_TYPE() As Short
            Get
                Try 
                    Return CType(Me(Me.tableANA_APT_MEMBER_VIEW.ID_MEMBER_TYPEColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ID_MEMBER_TYPE' nella tabella 'ANA_APT_MEMBER_VIEW' è"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_APT_MEMBER_VIEW.ID_MEMBER_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _Public() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableANA_APT_MEMBER_VIEW.PublicColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Public' nella tabella 'ANA_APT_MEMBER_VIEW' è DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableANA_APT_MEMBER_VIEW.PublicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_MEMBER() As Global.System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableANA_APT_MEMBER_VIEW.ID_MEMBERColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ID_MEMBER' nella tabella 'ANA_APT_MEMBER_VIEW' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_APT_MEMBER_VIEW.ID_MEMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ANA_MEMBER_TYPERow() As ANA_MEMBER_TYPERow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ANA_MEMBER_TYPEANA_MEMBER")),ANA_MEMBER_TYPERow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ANA_MEMBER_TYPEANA_MEMBER"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ANA_APTRow() As ANA_APTRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ANA_APT_ANA_APT_MEMBER_VIEW")),ANA_APTRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ANA_APT_ANA_APT_MEMBER_VIEW"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_APTNull() As Boolean
            Return Me.IsNull(Me.tableANA_APT_MEMBER_VIEW.ID_APTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_APTNull()
            Me(Me.tableANA_APT_MEMBER_VIEW.ID_APTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIndexNull() As Boolean
            Return Me.IsNull(Me.tableANA_APT_MEMBER_VIEW.IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIndexNull()
            Me(Me.tableANA_APT_MEMBER_VIEW.IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableANA_APT_MEMBER_VIEW.TitleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTitleNull()
            Me(Me.tableANA_APT_MEMBER_VIEW.TitleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableANA_APT_MEMBER_VIEW.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableANA_APT_MEMBER_VIEW.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSurnameNull() As Boolean
            Return Me.IsNull(Me.tableANA_APT_MEMBER_VIEW.SurnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSurnameNull()
            Me(Me.tableANA_APT_MEMBER_VIEW.SurnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoteNull() As Boolean
            Return Me.IsNull(Me.tableANA_APT_MEMBER_VIEW.NoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoteNull()
            Me(Me.tableANA_APT_MEMBER_VIEW.NoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_MEMBER_TYPENull() As Boolean
            Return Me.IsNull(Me.tableANA_APT_MEMBER_VIEW.ID_MEMBER_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_MEMBER_TYPENull()
            Me(Me.tableANA_APT_MEMBER_VIEW.ID_MEMBER_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_PublicNull() As Boolean
            Return Me.IsNull(Me.tableANA_APT_MEMBER_VIEW.PublicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_PublicNull()
            Me(Me.tableANA_APT_MEMBER_VIEW.PublicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_MEMBERNull() As Boolean
            Return Me.IsNull(Me.tableANA_APT_MEMBER_VIEW.ID_MEMBERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_MEMBERNull()
            Me(Me.tableANA_APT_MEMBER_VIEW.ID_MEMBERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetASS_MEMBER_BADGERows() As ASS_MEMBER_BADGERow()
            If (Me.Table.ChildRelations("ANA_MEMBERASS_MEMBER_BADGE1") Is Nothing) Then
                Return New ASS_MEMBER_BADGERow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ANA_MEMBERASS_MEMBER_BADGE1")),ASS_MEMBER_BADGERow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class APT_4_MEMBERRow
        Inherits Global.System.Data.DataRow
        
        Private tableAPT_4_MEMBER As APT_4_MEMBERDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAPT_4_MEMBER = CType(Me.Table,APT_4_MEMBERDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_APT() As Global.System.Guid
            Get
                Return CType(Me(Me.tableAPT_4_MEMBER.ID_APTColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableAPT_4_MEMBER.ID_APTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_MEMBER() As Global.System.Guid
            Get
                Return CType(Me(Me.tableAPT_4_MEMBER.ID_MEMBERColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableAPT_4_MEMBER.ID_MEMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Block() As String
            Get
                Try 
                    Return CType(Me(Me.tableAPT_4_MEMBER.BlockColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Block' nella tabella 'APT_4_MEMBER' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAPT_4_MEMBER.BlockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Floor() As String
            Get
                Try 
                    Return CType(Me(Me.tableAPT_4_MEMBER.FloorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Floor' nella tabella 'APT_4_MEMBER' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAPT_4_MEMBER.FloorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Apt() As String
            Get
                Try 
                    Return CType(Me(Me.tableAPT_4_MEMBER.AptColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Apt' nella tabella 'APT_4_MEMBER' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAPT_4_MEMBER.AptColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SysAddr() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAPT_4_MEMBER.SysAddrColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SysAddr' nella tabella 'APT_4_MEMBER' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAPT_4_MEMBER.SysAddrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Descri() As String
            Get
                Try 
                    Return CType(Me(Me.tableAPT_4_MEMBER.DescriColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Descri' nella tabella 'APT_4_MEMBER' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAPT_4_MEMBER.DescriColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ANA_MEMBERRow() As ANA_MEMBERRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ANA_MEMBERASS_MEMBER_APT1")),ANA_MEMBERRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ANA_MEMBERASS_MEMBER_APT1"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBlockNull() As Boolean
            Return Me.IsNull(Me.tableAPT_4_MEMBER.BlockColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBlockNull()
            Me(Me.tableAPT_4_MEMBER.BlockColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFloorNull() As Boolean
            Return Me.IsNull(Me.tableAPT_4_MEMBER.FloorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFloorNull()
            Me(Me.tableAPT_4_MEMBER.FloorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAptNull() As Boolean
            Return Me.IsNull(Me.tableAPT_4_MEMBER.AptColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAptNull()
            Me(Me.tableAPT_4_MEMBER.AptColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSysAddrNull() As Boolean
            Return Me.IsNull(Me.tableAPT_4_MEMBER.SysAddrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSysAddrNull()
            Me(Me.tableAPT_4_MEMBER.SysAddrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriNull() As Boolean
            Return Me.IsNull(Me.tableAPT_4_MEMBER.DescriColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriNull()
            Me(Me.tableAPT_4_MEMBER.DescriColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ANA_DESCRI_BLOCKRow
        Inherits Global.System.Data.DataRow
        
        Private tableANA_DESCRI_BLOCK As ANA_DESCRI_BLOCKDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableANA_DESCRI_BLOCK = CType(Me.Table,ANA_DESCRI_BLOCKDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Block() As String
            Get
                Return CType(Me(Me.tableANA_DESCRI_BLOCK.BlockColumn),String)
            End Get
            Set
                Me(Me.tableANA_DESCRI_BLOCK.BlockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Descri() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_DESCRI_BLOCK.DescriColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Descri' nella tabella 'ANA_DESCRI_BLOCK' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_DESCRI_BLOCK.DescriColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Is_Valid() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableANA_DESCRI_BLOCK.Is_ValidColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Is_Valid' nella tabella 'ANA_DESCRI_BLOCK' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_DESCRI_BLOCK.Is_ValidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriNull() As Boolean
            Return Me.IsNull(Me.tableANA_DESCRI_BLOCK.DescriColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriNull()
            Me(Me.tableANA_DESCRI_BLOCK.DescriColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIs_ValidNull() As Boolean
            Return Me.IsNull(Me.tableANA_DESCRI_BLOCK.Is_ValidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIs_ValidNull()
            Me(Me.tableANA_DESCRI_BLOCK.Is_ValidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetANA_APTRows() As ANA_APTRow()
            If (Me.Table.ChildRelations("ANA_DESCRI_BLOCKANA_APT") Is Nothing) Then
                Return New ANA_APTRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ANA_DESCRI_BLOCKANA_APT")),ANA_APTRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetANA_APTALL_BLOCKRows() As ANA_APTALL_BLOCKRow()
            If (Me.Table.ChildRelations("ANA_DESCRI_BLOCKANA_APT1") Is Nothing) Then
                Return New ANA_APTALL_BLOCKRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ANA_DESCRI_BLOCKANA_APT1")),ANA_APTALL_BLOCKRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetANA_APTALL_BLOCK_FLOORRows() As ANA_APTALL_BLOCK_FLOORRow()
            If (Me.Table.ChildRelations("ANA_DESCRI_BLOCKANA_APT2") Is Nothing) Then
                Return New ANA_APTALL_BLOCK_FLOORRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ANA_DESCRI_BLOCKANA_APT2")),ANA_APTALL_BLOCK_FLOORRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ANA_DESCRI_BLOCK_FLOORRow
        Inherits Global.System.Data.DataRow
        
        Private tableANA_DESCRI_BLOCK_FLOOR As ANA_DESCRI_BLOCK_FLOORDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableANA_DESCRI_BLOCK_FLOOR = CType(Me.Table,ANA_DESCRI_BLOCK_FLOORDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Block() As String
            Get
                Return CType(Me(Me.tableANA_DESCRI_BLOCK_FLOOR.BlockColumn),String)
            End Get
            Set
                Me(Me.tableANA_DESCRI_BLOCK_FLOOR.BlockColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
