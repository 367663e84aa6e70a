Option Strict Off
Option Explicit On

Partial Public Class DataRub
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableANA_APT = CType(MyBase.Tables("ANA_APT"),ANA_APTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableANA_APT) Is Nothing) Then
                Me.tableANA_APT.InitVars
            End If
        End If
        Me.tableANA_MEMBER = CType(MyBase.Tables("ANA_MEMBER"),ANA_MEMBERDataTable)
        If (initTable = true) Then
            If (Not (Me.tableANA_MEMBER) Is Nothing) Then
                Me.tableANA_MEMBER.InitVars
            End If
        End If
        Me.tableANA_SWITCHBOARD = CType(MyBase.Tables("ANA_SWITCHBOARD"),ANA_SWITCHBOARDDataTable)
        If (initTable = true) Then
            If (Not (Me.tableANA_SWITCHBOARD) Is Nothing) Then
                Me.tableANA_SWITCHBOARD.InitVars
            End If
        End If
        Me.tableANA_EXTERNAL_UNIT = CType(MyBase.Tables("ANA_EXTERNAL_UNIT"),ANA_EXTERNAL_UNITDataTable)
        If (initTable = true) Then
            If (Not (Me.tableANA_EXTERNAL_UNIT) Is Nothing) Then
                Me.tableANA_EXTERNAL_UNIT.InitVars
            End If
        End If
        Me.tableANA_APT_TYPE = CType(MyBase.Tables("ANA_APT_TYPE"),ANA_APT_TYPEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableANA_APT_TYPE) Is Nothing) Then
                Me.tableANA_APT_TYPE.InitVars
            End If
        End If
        Me.tableANA_MEMBER_TYPE = CType(MyBase.Tables("ANA_MEMBER_TYPE"),ANA_MEMBER_TYPEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableANA_MEMBER_TYPE) Is Nothing) Then
                Me.tableANA_MEMBER_TYPE.InitVars
            End If
        End If
        Me.tableANA_DB = CType(MyBase.Tables("ANA_DB"),ANA_DBDataTable)
        If (initTable = true) Then
            If (Not (Me.tableANA_DB) Is Nothing) Then
                Me.tableANA_DB.InitVars
            End If
        End If
        Me.tableASS_MEMBER_APT = CType(MyBase.Tables("ASS_MEMBER_APT"),ASS_MEMBER_APTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableASS_MEMBER_APT) Is Nothing) Then
                Me.tableASS_MEMBER_APT.InitVars
            End If
        End If
        Me.tableASS_MEMBER_BADGE = CType(MyBase.Tables("ASS_MEMBER_BADGE"),ASS_MEMBER_BADGEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableASS_MEMBER_BADGE) Is Nothing) Then
                Me.tableASS_MEMBER_BADGE.InitVars
            End If
        End If
        Me.tableANA_BADGE = CType(MyBase.Tables("ANA_BADGE"),ANA_BADGEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableANA_BADGE) Is Nothing) Then
                Me.tableANA_BADGE.InitVars
            End If
        End If
        Me.tableANA_BADGE_TYPE = CType(MyBase.Tables("ANA_BADGE_TYPE"),ANA_BADGE_TYPEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableANA_BADGE_TYPE) Is Nothing) Then
                Me.tableANA_BADGE_TYPE.InitVars
            End If
        End If
        Me.tableANA_BADGE4INSERT = CType(MyBase.Tables("ANA_BADGE4INSERT"),ANA_BADGE4INSERTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableANA_BADGE4INSERT) Is Nothing) Then
                Me.tableANA_BADGE4INSERT.InitVars
            End If
        End If
        Me.tableASS_BADGE_FUNCTION = CType(MyBase.Tables("ASS_BADGE_FUNCTION"),ASS_BADGE_FUNCTIONDataTable)
        If (initTable = true) Then
            If (Not (Me.tableASS_BADGE_FUNCTION) Is Nothing) Then
                Me.tableASS_BADGE_FUNCTION.InitVars
            End If
        End If
        Me.tableANA_MEMBER_TO_APT = CType(MyBase.Tables("ANA_MEMBER_TO_APT"),ANA_MEMBER_TO_APTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableANA_MEMBER_TO_APT) Is Nothing) Then
                Me.tableANA_MEMBER_TO_APT.InitVars
            End If
        End If
        Me.tableDATA_BADGE = CType(MyBase.Tables("DATA_BADGE"),DATA_BADGEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDATA_BADGE) Is Nothing) Then
                Me.tableDATA_BADGE.InitVars
            End If
        End If
        Me.tableANA_CONFIG = CType(MyBase.Tables("ANA_CONFIG"),ANA_CONFIGDataTable)
        If (initTable = true) Then
            If (Not (Me.tableANA_CONFIG) Is Nothing) Then
                Me.tableANA_CONFIG.InitVars
            End If
        End If
        Me.tableANA_APT_MEMBER_VIEW = CType(MyBase.Tables("ANA_APT_MEMBER_VIEW"),ANA_APT_MEMBER_VIEWDataTable)
        If (initTable = true) Then
            If (Not (Me.tableANA_APT_MEMBER_VIEW) Is Nothing) Then
                Me.tableANA_APT_MEMBER_VIEW.InitVars
            End If
        End If
        Me.tableAPT_4_MEMBER = CType(MyBase.Tables("APT_4_MEMBER"),APT_4_MEMBERDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAPT_4_MEMBER) Is Nothing) Then
                Me.tableAPT_4_MEMBER.InitVars
            End If
        End If
        Me.tableANA_DESCRI_BLOCK = CType(MyBase.Tables("ANA_DESCRI_BLOCK"),ANA_DESCRI_BLOCKDataTable)
        If (initTable = true) Then
            If (Not (Me.tableANA_DESCRI_BLOCK) Is Nothing) Then
                Me.tableANA_DESCRI_BLOCK.InitVars
            End If
        End If
        Me.tableANA_DESCRI_BLOCK_FLOOR = CType(MyBase.Tables("ANA_DESCRI_BLOCK_FLOOR"),ANA_DESCRI_BLOCK_FLOORDataTable)
        If (initTable = true) Then
            If (Not (Me.tableANA_DESCRI_BLOCK_FLOOR) Is Nothing) Then
                Me.tableANA_DESCRI_BLOCK_FLOOR.InitVars
            End If
        End If
        Me.tableANA_APTALL_BLOCK = CType(MyBase.Tables("ANA_APTALL_BLOCK"),ANA_APTALL_BLOCKDataTable)
        If (initTable = true) Then
            If (Not (Me.tableANA_APTALL_BLOCK) Is Nothing) Then
                Me.tableANA_APTALL_BLOCK.InitVars
            End If
        End If
        Me.tableANA_APTALL_BLOCK_FLOOR = CType(MyBase.Tables("ANA_APTALL_BLOCK_FLOOR"),ANA_APTALL_BLOCK_FLOORDataTable)
        If (initTable = true) Then
            If (Not (Me.tableANA_APTALL_BLOCK_FLOOR) Is Nothing) Then
                Me.tableANA_APTALL_BLOCK_FLOOR.InitVars
            End If
        End If
        Me.relationANA_APT_TYPEANA_APT = Me.Relations("ANA_APT_TYPEANA_APT")
        Me.relationANA_MEMBER_TYPE_ANA_MEMBER = Me.Relations("ANA_MEMBER_TYPE_ANA_MEMBER")
        Me.relationANA_APTASS_MEMBER_APT = Me.Relations("ANA_APTASS_MEMBER_APT")
        Me.relationANA_MEMBERASS_MEMBER_APT = Me.Relations("ANA_MEMBERASS_MEMBER_APT")
        Me.relationANA_MEMBERASS_MEMBER_BADGE = Me.Relations("ANA_MEMBERASS_MEMBER_BADGE")
        Me.relationANA_BADGEASS_MEMBER_BADGE = Me.Relations("ANA_BADGEASS_MEMBER_BADGE")
        Me.relationANA_BADGEASS_MEMBER_BADGE1 = Me.Relations("ANA_BADGEASS_MEMBER_BADGE1")
        Me.relationANA_BADGEASS_BADGE_FUNCTION = Me.Relations("ANA_BADGEASS_BADGE_FUNCTION")
        Me.relationANA_APTASS_MEMBER_APT1 = Me.Relations("ANA_APTASS_MEMBER_APT1")
        Me.relationANA_MEMBER_TYPEANA_MEMBER = Me.Relations("ANA_MEMBER_TYPEANA_MEMBER")
        Me.relationANA_MEMBERASS_MEMBER_BADGE1 = Me.Relations("ANA_MEMBERASS_MEMBER_BADGE1")
        Me.relationANA_APT_ANA_APT_MEMBER_VIEW = Me.Relations("ANA_APT_ANA_APT_MEMBER_VIEW")
        Me.relationANA_MEMBERASS_MEMBER_APT1 = Me.Relations("ANA_MEMBERASS_MEMBER_APT1")
        Me.relationANA_DESCRI_BLOCK_FLOORANA_APT = Me.Relations("ANA_DESCRI_BLOCK_FLOORANA_APT")
        Me.relationANA_DESCRI_BLOCKANA_APT = Me.Relations("ANA_DESCRI_BLOCKANA_APT")
        Me.relationANA_DESCRI_BLOCKANA_APT1 = Me.Relations("ANA_DESCRI_BLOCKANA_APT1")
        Me.relationANA_DESCRI_BLOCK_FLOORANA_APT1 = Me.Relations("ANA_DESCRI_BLOCK_FLOORANA_APT1")
        Me.relationANA_DESCRI_BLOCKANA_APT2 = Me.Relations("ANA_DESCRI_BLOCKANA_APT2")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DataRub"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataRub.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableANA_APT = New ANA_APTDataTable()
        MyBase.Tables.Add(Me.tableANA_APT)
        Me.tableANA_MEMBER = New ANA_MEMBERDataTable()
        MyBase.Tables.Add(Me.tableANA_MEMBER)
        Me.tableANA_SWITCHBOARD = New ANA_SWITCHBOARDDataTable()
        MyBase.Tables.Add(Me.tableANA_SWITCHBOARD)
        Me.tableANA_EXTERNAL_UNIT = New ANA_EXTERNAL_UNITDataTable()
        MyBase.Tables.Add(Me.tableANA_EXTERNAL_UNIT)
        Me.tableANA_APT_TYPE = New ANA_APT_TYPEDataTable()
        MyBase.Tables.Add(Me.tableANA_APT_TYPE)
        Me.tableANA_MEMBER_TYPE = New ANA_MEMBER_TYPEDataTable()
        MyBase.Tables.Add(Me.tableANA_MEMBER_TYPE)
        Me.tableANA_DB = New ANA_DBDataTable()
        MyBase.Tables.Add(Me.tableANA_DB)
        Me.tableASS_MEMBER_APT = New ASS_MEMBER_APTDataTable()
        MyBase.Tables.Add(Me.tableASS_MEMBER_APT)
        Me.tableASS_MEMBER_BADGE = New ASS_MEMBER_BADGEDataTable()
        MyBase.Tables.Add(Me.tableASS_MEMBER_BADGE)
        Me.tableANA_BADGE = New ANA_BADGEDataTable()
        MyBase.Tables.Add(Me.tableANA_BADGE)
        Me.tableANA_BADGE_TYPE = New ANA_BADGE_TYPEDataTable()
        MyBase.Tables.Add(Me.tableANA_BADGE_TYPE)
        Me.tableANA_BADGE4INSERT = New ANA_BADGE4INSERTDataTable()
        MyBase.Tables.Add(Me.tableANA_BADGE4INSERT)
        Me.tableASS_BADGE_FUNCTION = New ASS_BADGE_FUNCTIONDataTable()
        MyBase.Tables.Add(Me.tableASS_BADGE_FUNCTION)
        Me.tableANA_MEMBER_TO_APT = New ANA_MEMBER_TO_APTDataTable()
        MyBase.Tables.Add(Me.tableANA_MEMBER_TO_APT)
        Me.tableDATA_BADGE = New DATA_BADGEDataTable()
        MyBase.Tables.Add(Me.tableDATA_BADGE)
        Me.tableANA_CONFIG = New ANA_CONFIGDataTable()
        MyBase.Tables.Add(Me.tableANA_CONFIG)
        Me.tableANA_APT_MEMBER_VIEW = New ANA_APT_MEMBER_VIEWDataTable()
        MyBase.Tables.Add(Me.tableANA_APT_MEMBER_VIEW)
        Me.tableAPT_4_MEMBER = New APT_4_MEMBERDataTable()
        MyBase.Tables.Add(Me.tableAPT_4_MEMBER)
        Me.tableANA_DESCRI_BLOCK = New ANA_DESCRI_BLOCKDataTable()
        MyBase.Tables.Add(Me.tableANA_DESCRI_BLOCK)
        Me.tableANA_DESCRI_BLOCK_FLOOR = New ANA_DESCRI_BLOCK_FLOORDataTable()
        MyBase.Tables.Add(Me.tableANA_DESCRI_BLOCK_FLOOR)
        Me.tableANA_APTALL_BLOCK = New ANA_APTALL_BLOCKDataTable()
        MyBase.Tables.Add(Me.tableANA_APTALL_BLOCK)
        Me.tableANA_APTALL_BLOCK_FLOOR = New ANA_APTALL_BLOCK_FLOORDataTable()
        MyBase.Tables.Add(Me.tableANA_APTALL_BLOCK_FLOOR)
        Me.relationANA_APT_TYPEANA_APT = New Global.System.Data.DataRelation("ANA_APT_TYPEANA_APT", New Global.System.Data.DataColumn() {Me.tableANA_APT_TYPE.ID_APT_TYPEColumn}, New Global.System.Data.DataColumn() {Me.tableANA_APT.ID_APT_TYPEColumn}, false)
        Me.Relations.Add(Me.relationANA_APT_TYPEANA_APT)
        Me.relationANA_MEMBER_TYPE_ANA_MEMBER = New Global.System.Data.DataRelation("ANA_MEMBER_TYPE_ANA_MEMBER", New Global.System.Data.DataColumn() {Me.tableANA_MEMBER_TYPE.ID_MEMBER_TYPEColumn}, New Global.System.Data.DataColumn() {Me.tableANA_MEMBER.ID_MEMBER_TYPEColumn}, false)
        Me.Relations.Add(Me.relationANA_MEMBER_TYPE_ANA_MEMBER)
        Me.relationANA_APTASS_MEMBER_APT = New Global.System.Data.DataRelation("ANA_APTASS_MEMBER_APT", New Global.System.Data.DataColumn() {Me.tableANA_APT.ID_APTColumn}, New Global.System.Data.DataColumn() {Me.tableASS_MEMBER_APT.ID_APTColumn}, false)
        Me.Relations.Add(Me.relationANA_APTASS_MEMBER_APT)
        Me.relationANA_MEMBERASS_MEMBER_APT = New Global.System.Data.DataRelation("ANA_MEMBERASS_MEMBER_APT", New Global.System.Data.DataColumn() {Me.tableANA_MEMBER.ID_MEMBERColumn}, New Global.System.Data.DataColumn() {Me.tableASS_MEMBER_APT.ID_MEMBERColumn}, false)
        Me.Relations.Add(Me.relationANA_MEMBERASS_MEMBER_APT)
        Me.relationANA_MEMBERASS_MEMBER_BADGE = New Global.System.Data.DataRelation("ANA_MEMBERASS_MEMBER_BADGE", New Global.System.Data.DataColumn() {Me.tableANA_MEMBER.ID_MEMBERColumn}, New Global.System.Data.DataColumn() {Me.tableASS_MEMBER_BADGE.ID_MEMBERColumn}, false)
        Me.Relations.Add(Me.relationANA_MEMBERASS_MEMBER_BADGE)
        Me.relationANA_BADGEASS_MEMBER_BADGE = New Global.System.Data.DataRelation("ANA_BADGEASS_MEMBER_BADGE", New Global.System.Data.DataColumn() {Me.tableANA_BADGE.ID_BADGEColumn}, New Global.System.Data.DataColumn() {Me.tableASS_MEMBER_BADGE.ID_BADGEColumn}, false)
        Me.Relations.Add(Me.relationANA_BADGEASS_MEMBER_BADGE)
        Me.relationANA_BADGEASS_MEMBER_BADGE1 = New Global.System.Data.DataRelation("ANA_BADGEASS_MEMBER_BADGE1", New Global.System.Data.DataColumn() {Me.tableANA_BADGE4INSERT.ID_BADGEColumn}, New Global.System.Data.DataColumn() {Me.tableASS_MEMBER_BADGE.ID_BADGEColumn}, false)
        Me.Relations.Add(Me.relationANA_BADGEASS_MEMBER_BADGE1)
        Me.relationANA_BADGEASS_BADGE_FUNCTION = New Global.System.Data.DataRelation("ANA_BADGEASS_BADGE_FUNCTION", New Global.System.Data.DataColumn() {Me.tableANA_BADGE4INSERT.ID_BADGEColumn}, New Global.System.Data.DataColumn() {Me.tableASS_BADGE_FUNCTION.ID_BADGEColumn}, false)
        Me.Relations.Add(Me.relationANA_BADGEASS_BADGE_FUNCTION)
        Me.relationANA_APTASS_MEMBER_APT1 = New Global.System.Data.DataRelation("ANA_APTASS_MEMBER_APT1", New Global.System.Data.DataColumn() {Me.tableANA_MEMBER_TO_APT.ID_APTColumn}, New Global.System.Data.DataColumn() {Me.tableASS_MEMBER_APT.ID_APTColumn}, false)
        Me.Relations.Add(Me.relationANA_APTASS_MEMBER_APT1)
        Me.relationANA_MEMBER_TYPEANA_MEMBER = New Global.System.Data.DataRelation("ANA_MEMBER_TYPEANA_MEMBER", New Global.System.Data.DataColumn() {Me.tableANA_MEMBER_TYPE.ID_MEMBER_TYPEColumn}, New Global.System.Data.DataColumn() {Me.tableANA_APT_MEMBER_VIEW.ID_MEMBER_TYPEColumn}, false)
        Me.Relations.Add(Me.relationANA_MEMBER_TYPEANA_MEMBER)
        Me.relationANA_MEMBERASS_MEMBER_BADGE1 = New Global.System.Data.DataRelation("ANA_MEMBERASS_MEMBER_BADGE1", New Global.System.Data.DataColumn() {Me.tableANA_APT_MEMBER_VIEW.ID_MEMBERColumn}, New Global.System.Data.DataColumn() {Me.tableASS_MEMBER_BADGE.ID_MEMBERColumn}, false)
        Me.Relations.Add(Me.relationANA_MEMBERASS_MEMBER_BADGE1)
        Me.relationANA_APT_ANA_APT_MEMBER_VIEW = New Global.System.Data.DataRelation("ANA_APT_ANA_APT_MEMBER_VIEW", New Global.System.Data.DataColumn() {Me.tableANA_APT.ID_APTColumn}, New Global.System.Data.DataColumn() {Me.tableANA_APT_MEMBER_VIEW.ID_APTColumn}, false)
        Me.Relations.Add(Me.relationANA_APT_ANA_APT_MEMBER_VIEW)
        Me.relationANA_MEMBERASS_MEMBER_APT1 = New Global.System.Data.DataRelation("ANA_MEMBERASS_MEMBER_APT1", New Global.System.Data.DataColumn() {Me.tableANA_MEMBER.ID_MEMBERColumn}, New Global.System.Data.DataColumn() {Me.tableAPT_4_MEMBER.ID_MEMBERColumn}, false)
        Me.Relations.Add(Me.relationANA_MEMBERASS_MEMBER_APT1)
        Me.relationANA_DESCRI_BLOCK_FLOORANA_APT = New Global.System.Data.DataRelation("ANA_DESCRI_BLOCK_FLOORANA_APT", New Global.System.Data.DataColumn() {Me.tableANA_DESCRI_BLOCK_FLOOR.BlockColumn, Me.tableANA_DESCRI_BLOCK_FLOOR.FloorColumn}, New Global.System.Data.DataColumn() {Me.tableANA_APT.BlockColumn, Me.tableANA_APT.FloorColumn}, false)
        Me.Relations.Add(Me.relationANA_DESCRI_BLOCK_FLOORANA_APT)
        Me.relationANA_DESCRI_BLOCKANA_APT = New Global.System.Data.DataRelation("ANA_DESCRI_BLOCKANA_APT", New Global.System.Data.DataColumn() {Me.tableANA_DESCRI_BLOCK.BlockColumn}, New Global.System.Data.DataColumn() {Me.tableANA_APT.BlockColumn}, false)
        Me.Relations.Add(Me.relationANA_DESCRI_BLOCKANA_APT)
        Me.relationANA_DESCRI_BLOCKANA_APT1 = New Global.System.Data.DataRelation("ANA_DESCRI_BLOCKANA_APT1", New Global.System.Data.DataColumn() {Me.tableANA_DESCRI_BLOCK.BlockColumn}, New Global.System.Data.DataColumn() {Me.tableANA_APTALL_BLOCK.BlockColumn}, false)
        Me.Relations.Add(Me.relationANA_DESCRI_BLOCKANA_APT1)
        Me.relationANA_DESCRI_BLOCK_FLOORANA_APT1 = New Global.System.Data.DataRelation("ANA_DESCRI_BLOCK_FLOORANA_APT1", New Global.System.Data.DataColumn() {Me.tableANA_DESCRI_BLOCK_FLOOR.BlockColumn, Me.tableANA_DESCRI_BLOCK_FLOOR.FloorColumn}, New Global.System.Data.DataColumn() {Me.tableANA_APTALL_BLOCK_FLOOR.BlockColumn, Me.tableANA_APTALL_BLOCK_FLOOR.FloorColumn}, false)
        Me.Relations.Add(Me.relationANA_DESCRI_BLOCK_FLOORANA_APT1)
        Me.relationANA_DESCRI_BLOCKANA_APT2 = New Global.System.Data.DataRelation("ANA_DESCRI_BLOCKANA_APT2", New Global.System.Data.DataColumn() {Me.tableANA_DESCRI_BLOCK.BlockColumn}, New Global.System.Data.DataColumn() {Me.tableANA_APTALL_BLOCK_FLOOR.BlockColumn}, false)
        Me.Relations.Add(Me.relationANA_DESCRI_BLOCKANA_APT2)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeANA_APT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeANA_MEMBER() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeANA_SWITCHBOARD() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeANA_EXTERNAL_UNIT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeANA_APT_TYPE() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeANA_MEMBER_TYPE() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeANA_DB() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeASS_MEMBER_APT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeASS_MEMBER_BADGE() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeANA_BADGE() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeANA_BADGE_TYPE() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeANA_BADGE4INSERT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeASS_BADGE_FUNCTION() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeANA_MEMBER_TO_APT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDATA_BADGE() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeANA_CONFIG() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeANA_APT_MEMBER_VIEW() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAPT_4_MEMBER() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeANA_DESCRI_BLOCK() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeANA_DESCRI_BLOCK_FLOOR() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeANA_APTALL_BLOCK() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeANA_APTALL_BLOCK_FLOOR() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DataRub = New DataRub()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ANA_APTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID_APT As Global.System.Data.DataColumn
        
        Private columnBlock As Global.System.Data.DataColumn
        
        Private columnFloor As Global.System.Data.DataColumn
        
        Private columnApt As Global.System.Data.DataColumn
        
        Private columnSCS_addr As Global.System.Data.DataColumn
        
        Private columnSysAddr As Global.System.Data.DataColumn
        
        Private columnID_APT_TYPE As Global.System.Data.DataColumn
        
        Private columnMsgText As Global.System.Data.DataColumn
        
        Private columnMsgVoc As Global.System.Data.DataColumn
        
        Private columnNote As Global.System.Data.DataColumn
        
        Private columnPublic As Global.System.Data.DataColumn
        
        Private columnDescri As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ANA_APT"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Public Event ANA_APTRowChanging As ANA_APTRowChangeEventHandler
        
        Public Event ANA_APTRowChanged As ANA_APTRowChangeEventHandler
        
        Public Event ANA_APTRowDeleting As ANA_APTRowChangeEventHandler
        
        Public Event ANA_APTRowDeleted As ANA_APTRowChangeEventHandler
        
    End Class
    
End Class
