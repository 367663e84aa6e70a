Partial Public Class DataRub
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ANA_BADGE4INSERTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetASS_MEMBER_BADGERows() As ASS_MEMBER_BADGERow()
            If (Me.Table.ChildRelations("ANA_BADGEASS_MEMBER_BADGE1") Is Nothing) Then
                Return New ASS_MEMBER_BADGERow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ANA_BADGEASS_MEMBER_BADGE1")),ASS_MEMBER_BADGERow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetASS_BADGE_FUNCTIONRows() As ASS_BADGE_FUNCTIONRow()
            If (Me.Table.ChildRelations("ANA_BADGEASS_BADGE_FUNCTION") Is Nothing) Then
                Return New ASS_BADGE_FUNCTIONRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ANA_BADGEASS_BADGE_FUNCTION")),ASS_BADGE_FUNCTIONRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ASS_BADGE_FUNCTIONRow
        Inherits Global.System.Data.DataRow
        
        Private tableASS_BADGE_FUNCTION As ASS_BADGE_FUNCTIONDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableASS_BADGE_FUNCTION = CType(Me.Table,ASS_BADGE_FUNCTIONDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_BADGE() As String
            Get
                Return CType(Me(Me.tableASS_BADGE_FUNCTION.ID_BADGEColumn),String)
            End Get
            Set
                Me(Me.tableASS_BADGE_FUNCTION.ID_BADGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_FUNCTION() As Short
            Get
                Return CType(Me(Me.tableASS_BADGE_FUNCTION.ID_FUNCTIONColumn),Short)
            End Get
            Set
                Me(Me.tableASS_BADGE_FUNCTION.ID_FUNCTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ANA_BADGE4INSERTRow() As ANA_BADGE4INSERTRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ANA_BADGEASS_BADGE_FUNCTION")),ANA_BADGE4INSERTRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ANA_BADGEASS_BADGE_FUNCTION"))
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ANA_MEMBER_TO_APTRow
        Inherits Global.System.Data.DataRow
        
        Private tableANA_MEMBER_TO_APT As ANA_MEMBER_TO_APTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableANA_MEMBER_TO_APT = CType(Me.Table,ANA_MEMBER_TO_APTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_MEMBER() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableANA_MEMBER_TO_APT.ID_MEMBERColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ID_MEMBER' nella tabella 'ANA_MEMBER_TO_APT' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_MEMBER_TO_APT.ID_MEMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Index() As Short
            Get
                Try 
                    Return CType(Me(Me.tableANA_MEMBER_TO_APT.IndexColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Index' nella tabella 'ANA_MEMBER_TO_APT' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_MEMBER_TO_APT.IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Title() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_MEMBER_TO_APT.TitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Title' nella tabella 'ANA_MEMBER_TO_APT' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_MEMBER_TO_APT.TitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_MEMBER_TO_APT.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Name' nella tabella 'ANA_MEMBER_TO_APT' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_MEMBER_TO_APT.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Surname() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_MEMBER_TO_APT.SurnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Surname' nella tabella 'ANA_MEMBER_TO_APT' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_MEMBER_TO_APT.SurnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Note() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_MEMBER_TO_APT.NoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Note' nella tabella 'ANA_MEMBER_TO_APT' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_MEMBER_TO_APT.NoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_MEMBER_TYPE() As Short
            Get
                Try 
                    Return CType(Me(Me.tableANA_MEMBER_TO_APT.ID_MEMBER_TYPEColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ID_MEMBER_TYPE' nella tabella 'ANA_MEMBER_TO_APT' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_MEMBER_TO_APT.ID_MEMBER_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _Public() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableANA_MEMBER_TO_APT.PublicColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Public' nella tabella 'ANA_MEMBER_TO_APT' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_MEMBER_TO_APT.PublicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_APT() As System.Guid
            Get
                Try 
                    Return CType(Me(Me.tableANA_MEMBER_TO_APT.ID_APTColumn),Global.System.Guid)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ID_APT' nella tabella 'ANA_MEMBER_TO_APT' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_MEMBER_TO_APT.ID_APTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Block() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_MEMBER_TO_APT.BlockColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Block' nella tabella 'ANA_MEMBER_TO_APT' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_MEMBER_TO_APT.BlockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Floor() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_MEMBER_TO_APT.FloorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Floor' nella tabella 'ANA_MEMBER_TO_APT' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_MEMBER_TO_APT.FloorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Apt() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_MEMBER_TO_APT.AptColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Apt' nella tabella 'ANA_MEMBER_TO_APT' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_MEMBER_TO_APT.AptColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SCS_addr() As Short
            Get
                Try 
                    Return CType(Me(Me.tableANA_MEMBER_TO_APT.SCS_addrColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SCS_addr' nella tabella 'ANA_MEMBER_TO_APT' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_MEMBER_TO_APT.SCS_addrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SysAddr() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableANA_MEMBER_TO_APT.SysAddrColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SysAddr' nella tabella 'ANA_MEMBER_TO_APT' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_MEMBER_TO_APT.SysAddrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Descri() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_MEMBER_TO_APT.DescriColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Descri' nella tabella 'ANA_MEMBER_TO_APT' è DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_MEMBER_TO_APT.DescriColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_MEMBERNull() As Boolean
            Return Me.IsNull(Me.tableANA_MEMBER_TO_APT.ID_MEMBERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_MEMBERNull()
            Me(Me.tableANA_MEMBER_TO_APT.ID_MEMBERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIndexNull() As Boolean
            Return Me.IsNull(Me.tableANA_MEMBER_TO_APT.IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIndexNull()
            Me(Me.tableANA_MEMBER_TO_APT.IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableANA_MEMBER_TO_APT.TitleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTitleNull()
            Me(Me.tableANA_MEMBER_TO_APT.TitleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableANA_MEMBER_TO_APT.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableANA_MEMBER_TO_APT.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSurnameNull() As Boolean
            Return Me.IsNull(Me.tableANA_MEMBER_TO_APT.SurnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSurnameNull()
            Me(Me.tableANA_MEMBER_TO_APT.SurnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoteNull() As Boolean
            Return Me.IsNull(Me.tableANA_MEMBER_TO_APT.NoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoteNull()
            Me(Me.tableANA_MEMBER_TO_APT.NoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_MEMBER_TYPENull() As Boolean
            Return Me.IsNull(Me.tableANA_MEMBER_TO_APT.ID_MEMBER_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_MEMBER_TYPENull()
            Me(Me.tableANA_MEMBER_TO_APT.ID_MEMBER_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_PublicNull() As Boolean
            Return Me.IsNull(Me.tableANA_MEMBER_TO_APT.PublicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_PublicNull()
            Me(Me.tableANA_MEMBER_TO_APT.PublicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_APTNull() As Boolean
            Return Me.IsNull(Me.tableANA_MEMBER_TO_APT.ID_APTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_APTNull()
            Me(Me.tableANA_MEMBER_TO_APT.ID_APTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBlockNull() As Boolean
            Return Me.IsNull(Me.tableANA_MEMBER_TO_APT.BlockColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBlockNull()
            Me(Me.tableANA_MEMBER_TO_APT.BlockColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFloorNull() As Boolean
            Return Me.IsNull(Me.tableANA_MEMBER_TO_APT.FloorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFloorNull()
            Me(Me.tableANA_MEMBER_TO_APT.FloorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAptNull() As Boolean
            Return Me.IsNull(Me.tableANA_MEMBER_TO_APT.AptColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAptNull()
            Me(Me.tableANA_MEMBER_TO_APT.AptColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSCS_addrNull() As Boolean
            Return Me.IsNull(Me.tableANA_MEMBER_TO_APT.SCS_addrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSCS_addrNull()
            Me(Me.tableANA_MEMBER_TO_APT.SCS_addrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSysAddrNull() As Boolean
            Return Me.IsNull(Me.tableANA_MEMBER_TO_APT.SysAddrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSysAddrNull()
            Me(Me.tableANA_MEMBER_TO_APT.SysAddrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriNull() As Boolean
            Return Me.IsNull(Me.tableANA_MEMBER_TO_APT.DescriColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriNull()
            Me(Me.tableANA_MEMBER_TO_APT.DescriColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetASS_MEMBER_APTRows() As ASS_MEMBER_APTRow()
            If (Me.Table.ChildRelations("ANA_APTASS_MEMBER_APT1") Is Nothing) Then
                Return New ASS_MEMBER_APTRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ANA_APTASS_MEMBER_APT1")),ASS_MEMBER_APTRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DATA_BADGERow
        Inherits Global.System.Data.DataRow
        
        Private tableDATA_BADGE As DATA_BADGEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDATA_BADGE = CType(Me.Table,DATA_BADGEDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_BADGE() As String
            Get
                Try 
                    Return CType(Me(Me.tableDATA_BADGE.ID_BADGEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ID_BADGE' nella tabella 'DATA_BADGE' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDATA_BADGE.ID_BADGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_FUNCTION() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDATA_BADGE.ID_FUNCTIONColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ID_FUNCTION' nella tabella 'DATA_BADGE' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDATA_BADGE.ID_FUNCTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Colore() As String
            Get
                Try 
                    Return CType(Me(Me.tableDATA_BADGE.ColoreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Colore' nella tabella 'DATA_BADGE' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDATA_BADGE.ColoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SysAddr() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDATA_BADGE.SysAddrColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SysAddr' nella tabella 'DATA_BADGE' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDATA_BADGE.SysAddrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Descri() As String
            Get
                Try 
                    Return CType(Me(Me.tableDATA_BADGE.DescriColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Descri' nella tabella 'DATA_BADGE' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDATA_BADGE.DescriColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Block() As String
            Get
                Try 
                    Return CType(Me(Me.tableDATA_BADGE.BlockColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Block' nella tabella 'DATA_BADGE' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDATA_BADGE.BlockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Floor() As String
            Get
                Try 
                    Return CType(Me(Me.tableDATA_BADGE.FloorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Floor' nella tabella 'DATA_BADGE' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDATA_BADGE.FloorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Apt() As String
            Get
                Try 
                    Return CType(Me(Me.tableDATA_BADGE.AptColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Apt' nella tabella 'DATA_BADGE' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDATA_BADGE.AptColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_BADGENull() As Boolean
            Return Me.IsNull(Me.tableDATA_BADGE.ID_BADGEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_BADGENull()
            Me(Me.tableDATA_BADGE.ID_BADGEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_FUNCTIONNull() As Boolean
            Return Me.IsNull(Me.tableDATA_BADGE.ID_FUNCTIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_FUNCTIONNull()
            Me(Me.tableDATA_BADGE.ID_FUNCTIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsColoreNull() As Boolean
            Return Me.IsNull(Me.tableDATA_BADGE.ColoreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetColoreNull()
            Me(Me.tableDATA_BADGE.ColoreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSysAddrNull() As Boolean
            Return Me.IsNull(Me.tableDATA_BADGE.SysAddrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSysAddrNull()
            Me(Me.tableDATA_BADGE.SysAddrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriNull() As Boolean
            Return Me.IsNull(Me.tableDATA_BADGE.DescriColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriNull()
            Me(Me.tableDATA_BADGE.DescriColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBlockNull() As Boolean
            Return Me.IsNull(Me.tableDATA_BADGE.BlockColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBlockNull()
            Me(Me.tableDATA_BADGE.BlockColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Class
