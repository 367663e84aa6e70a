Option Strict Off
Option Explicit On

Partial Public Class DataRub
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ANA_APTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MsgText() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_APT.MsgTextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'MsgText' nella tabella 'ANA_APT' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_APT.MsgTextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MsgVoc() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_APT.MsgVocColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'MsgVoc' nella tabella 'ANA_APT' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_APT.MsgVocColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Note() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_APT.NoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Note' nella tabella 'ANA_APT' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_APT.NoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _Public() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableANA_APT.PublicColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Public' nella tabella 'ANA_APT' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_APT.PublicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Descri() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_APT.DescriColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Descri' nella tabella 'ANA_APT' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_APT.DescriColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ANA_APT_TYPERow() As ANA_APT_TYPERow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ANA_APT_TYPEANA_APT")),ANA_APT_TYPERow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ANA_APT_TYPEANA_APT"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ANA_DESCRI_BLOCK_FLOORRowParent() As ANA_DESCRI_BLOCK_FLOORRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ANA_DESCRI_BLOCK_FLOORANA_APT")),ANA_DESCRI_BLOCK_FLOORRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ANA_DESCRI_BLOCK_FLOORANA_APT"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ANA_DESCRI_BLOCKRow() As ANA_DESCRI_BLOCKRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ANA_DESCRI_BLOCKANA_APT")),ANA_DESCRI_BLOCKRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ANA_DESCRI_BLOCKANA_APT"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBlockNull() As Boolean
            Return Me.IsNull(Me.tableANA_APT.BlockColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBlockNull()
            Me(Me.tableANA_APT.BlockColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFloorNull() As Boolean
            Return Me.IsNull(Me.tableANA_APT.FloorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFloorNull()
            Me(Me.tableANA_APT.FloorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAptNull() As Boolean
            Return Me.IsNull(Me.tableANA_APT.AptColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAptNull()
            Me(Me.tableANA_APT.AptColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSCS_addrNull() As Boolean
            Return Me.IsNull(Me.tableANA_APT.SCS_addrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSCS_addrNull()
            Me(Me.tableANA_APT.SCS_addrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSysAddrNull() As Boolean
            Return Me.IsNull(Me.tableANA_APT.SysAddrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSysAddrNull()
            Me(Me.tableANA_APT.SysAddrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_APT_TYPENull() As Boolean
            Return Me.IsNull(Me.tableANA_APT.ID_APT_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_APT_TYPENull()
            Me(Me.tableANA_APT.ID_APT_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMsgTextNull() As Boolean
            Return Me.IsNull(Me.tableANA_APT.MsgTextColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMsgTextNull()
            Me(Me.tableANA_APT.MsgTextColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMsgVocNull() As Boolean
            Return Me.IsNull(Me.tableANA_APT.MsgVocColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMsgVocNull()
            Me(Me.tableANA_APT.MsgVocColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoteNull() As Boolean
            Return Me.IsNull(Me.tableANA_APT.NoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoteNull()
            Me(Me.tableANA_APT.NoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_PublicNull() As Boolean
            Return Me.IsNull(Me.tableANA_APT.PublicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_PublicNull()
            Me(Me.tableANA_APT.PublicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriNull() As Boolean
            Return Me.IsNull(Me.tableANA_APT.DescriColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriNull()
            Me(Me.tableANA_APT.DescriColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetASS_MEMBER_APTRows() As ASS_MEMBER_APTRow()
            If (Me.Table.ChildRelations("ANA_APTASS_MEMBER_APT") Is Nothing) Then
                Return New ASS_MEMBER_APTRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ANA_APTASS_MEMBER_APT")),ASS_MEMBER_APTRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetANA_APT_MEMBER_VIEWRows() As ANA_APT_MEMBER_VIEWRow()
            If (Me.Table.ChildRelations("ANA_APT_ANA_APT_MEMBER_VIEW") Is Nothing) Then
                Return New ANA_APT_MEMBER_VIEWRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ANA_APT_ANA_APT_MEMBER_VIEW")),ANA_APT_MEMBER_VIEWRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ANA_MEMBERRow
        Inherits Global.System.Data.DataRow
        
        Private tableANA_MEMBER As ANA_MEMBERDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableANA_MEMBER = CType(Me.Table,ANA_MEMBERDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_MEMBER() As Global.System.Guid
            Get
                Return CType(Me(Me.tableANA_MEMBER.ID_MEMBERColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableANA_MEMBER.ID_MEMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Index() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableANA_MEMBER.IndexColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Index' nella tabella 'ANA_MEMBER' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_MEMBER.IndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Title() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_MEMBER.TitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Title' nella tabella 'ANA_MEMBER' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_MEMBER.TitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_MEMBER.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Name' nella tabella 'ANA_MEMBER' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_MEMBER.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Surname() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_MEMBER.SurnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Surname' nella tabella 'ANA_MEMBER' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_MEMBER.SurnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Note() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_MEMBER.NoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Note' nella tabella 'ANA_MEMBER' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_MEMBER.NoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _Public() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableANA_MEMBER.PublicColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Public' nella tabella 'ANA_MEMBER' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_MEMBER.PublicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_MEMBER_TYPE() As Short
            Get
                Try 
                    Return CType(Me(Me.tableANA_MEMBER.ID_MEMBER_TYPEColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ID_MEMBER_TYPE' nella tabella 'ANA_MEMBER' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_MEMBER.ID_MEMBER_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ANA_MEMBER_TYPERow() As ANA_MEMBER_TYPERow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ANA_MEMBER_TYPE_ANA_MEMBER")),ANA_MEMBER_TYPERow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ANA_MEMBER_TYPE_ANA_MEMBER"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIndexNull() As Boolean
            Return Me.IsNull(Me.tableANA_MEMBER.IndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIndexNull()
            Me(Me.tableANA_MEMBER.IndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableANA_MEMBER.TitleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTitleNull()
            Me(Me.tableANA_MEMBER.TitleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableANA_MEMBER.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableANA_MEMBER.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSurnameNull() As Boolean
            Return Me.IsNull(Me.tableANA_MEMBER.SurnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSurnameNull()
            Me(Me.tableANA_MEMBER.SurnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoteNull() As Boolean
            Return Me.IsNull(Me.tableANA_MEMBER.NoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoteNull()
            Me(Me.tableANA_MEMBER.NoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_PublicNull() As Boolean
            Return Me.IsNull(Me.tableANA_MEMBER.PublicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_PublicNull()
            Me(Me.tableANA_MEMBER.PublicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_MEMBER_TYPENull() As Boolean
            Return Me.IsNull(Me.tableANA_MEMBER.ID_MEMBER_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_MEMBER_TYPENull()
            Me(Me.tableANA_MEMBER.ID_MEMBER_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetASS_MEMBER_APTRows() As ASS_MEMBER_APTRow()
            If (Me.Table.ChildRelations("ANA_MEMBERASS_MEMBER_APT") Is Nothing) Then
                Return New ASS_MEMBER_APTRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ANA_MEMBERASS_MEMBER_APT")),ASS_MEMBER_APTRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetASS_MEMBER_BADGERows() As ASS_MEMBER_BADGERow()
            If (Me.Table.ChildRelations("ANA_MEMBERASS_MEMBER_BADGE") Is Nothing) Then
                Return New ASS_MEMBER_BADGERow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ANA_MEMBERASS_MEMBER_BADGE")),ASS_MEMBER_BADGERow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetAPT_4_MEMBERRows() As APT_4_MEMBERRow()
            If (Me.Table.ChildRelations("ANA_MEMBERASS_MEMBER_APT1") Is Nothing) Then
                Return New APT_4_MEMBERRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ANA_MEMBERASS_MEMBER_APT1")),APT_4_MEMBERRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ANA_SWITCHBOARDRow
        Inherits Global.System.Data.DataRow
        
        Private tableANA_SWITCHBOARD As ANA_SWITCHBOARDDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableANA_SWITCHBOARD = CType(Me.Table,ANA_SWITCHBOARDDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_SWITCHBOARD() As Global.System.Guid
            Get
                Return CType(Me(Me.tableANA_SWITCHBOARD.ID_SWITCHBOARDColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableANA_SWITCHBOARD.ID_SWITCHBOARDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Descri() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_SWITCHBOARD.DescriColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Descri' nella tabella 'ANA_SWITCHBOARD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_SWITCHBOARD.DescriColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Gruppo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableANA_SWITCHBOARD.GruppoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Gruppo' nella tabella 'ANA_SWITCHBOARD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_SWITCHBOARD.GruppoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SysAddr() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableANA_SWITCHBOARD.SysAddrColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SysAddr' nella tabella 'ANA_SWITCHBOARD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_SWITCHBOARD.SysAddrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Note() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_SWITCHBOARD.NoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Note' nella tabella 'ANA_SWITCHBOARD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_SWITCHBOARD.NoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriNull() As Boolean
            Return Me.IsNull(Me.tableANA_SWITCHBOARD.DescriColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriNull()
            Me(Me.tableANA_SWITCHBOARD.DescriColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGruppoNull() As Boolean
            Return Me.IsNull(Me.tableANA_SWITCHBOARD.GruppoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGruppoNull()
            Me(Me.tableANA_SWITCHBOARD.GruppoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSysAddrNull() As Boolean
            Return Me.IsNull(Me.tableANA_SWITCHBOARD.SysAddrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSysAddrNull()
            Me(Me.tableANA_SWITCHBOARD.SysAddrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoteNull() As Boolean
            Return Me.IsNull(Me.tableANA_SWITCHBOARD.NoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoteNull()
            Me(Me.tableANA_SWITCHBOARD.NoteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ANA_EXTERNAL_UNITRow
        Inherits Global.System.Data.DataRow
        
        Private tableANA_EXTERNAL_UNIT As ANA_EXTERNAL_UNITDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableANA_EXTERNAL_UNIT = CType(Me.Table,ANA_EXTERNAL_UNITDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_EXT_UNIT() As Global.System.Guid
            Get
                Return CType(Me(Me.tableANA_EXTERNAL_UNIT.ID_EXT_UNITColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableANA_EXTERNAL_UNIT.ID_EXT_UNITColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SysAddr() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableANA_EXTERNAL_UNIT.SysAddrColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SysAddr' nella tabella 'ANA_EXTERNAL_UNIT' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_EXTERNAL_UNIT.SysAddrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Descri() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_EXTERNAL_UNIT.DescriColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Descri' nella tabella 'ANA_EXTERNAL_UNIT' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_EXTERNAL_UNIT.DescriColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Note() As String
            Get
                Try 
                    Return CType(Me(Me.tableANA_EXTERNAL_UNIT.NoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Note' nella tabella 'ANA_EXTERNAL_UNIT' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableANA_EXTERNAL_UNIT.NoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSysAddrNull() As Boolean
            Return Me.IsNull(Me.tableANA_EXTERNAL_UNIT.SysAddrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSysAddrNull()
            Me(Me.tableANA_EXTERNAL_UNIT.SysAddrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriNull() As Boolean
            Return Me.IsNull(Me.tableANA_EXTERNAL_UNIT.DescriColumn)
        End Function
        
    End Class
    
End Class
