'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataRub"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DataRub
    Inherits Global.System.Data.DataSet
    
    Private tableANA_APT As ANA_APTDataTable

    Private tableANA_MEMBER As ANA_MEMBERDataTable

    Private tableANA_SWITCHBOARD As ANA_SWITCHBOARDDataTable

    Private tableANA_EXTERNAL_UNIT As ANA_EXTERNAL_UNITDataTable

    Private tableANA_APT_TYPE As ANA_APT_TYPEDataTable

    Private tableANA_MEMBER_TYPE As ANA_MEMBER_TYPEDataTable

    Private tableANA_DB As ANA_DBDataTable

    Private tableASS_MEMBER_APT As ASS_MEMBER_APTDataTable

    Private tableASS_MEMBER_BADGE As ASS_MEMBER_BADGEDataTable

    Private tableANA_BADGE As ANA_BADGEDataTable

    Private tableANA_BADGE_TYPE As ANA_BADGE_TYPEDataTable

    Private tableANA_BADGE4INSERT As ANA_BADGE4INSERTDataTable

    Private tableASS_BADGE_FUNCTION As ASS_BADGE_FUNCTIONDataTable

    Private tableANA_MEMBER_TO_APT As ANA_MEMBER_TO_APTDataTable

    Private tableDATA_BADGE As DATA_BADGEDataTable

    Private tableANA_CONFIG As ANA_CONFIGDataTable

    Private tableANA_APT_MEMBER_VIEW As ANA_APT_MEMBER_VIEWDataTable

    Private tableAPT_4_MEMBER As APT_4_MEMBERDataTable

    Private tableANA_DESCRI_BLOCK As ANA_DESCRI_BLOCKDataTable

    Private tableANA_DESCRI_BLOCK_FLOOR As ANA_DESCRI_BLOCK_FLOORDataTable

    Private tableANA_APTALL_BLOCK As ANA_APTALL_BLOCKDataTable

    Private tableANA_APTALL_BLOCK_FLOOR As ANA_APTALL_BLOCK_FLOORDataTable

    Private relationANA_APT_TYPEANA_APT As Global.System.Data.DataRelation

    Private relationANA_MEMBER_TYPE_ANA_MEMBER As Global.System.Data.DataRelation

    Private relationANA_APTASS_MEMBER_APT As Global.System.Data.DataRelation

    Private relationANA_MEMBERASS_MEMBER_APT As Global.System.Data.DataRelation

    Private relationANA_MEMBERASS_MEMBER_BADGE As Global.System.Data.DataRelation

    Private relationANA_BADGEASS_MEMBER_BADGE As Global.System.Data.DataRelation

    Private relationANA_BADGEASS_MEMBER_BADGE1 As Global.System.Data.DataRelation

    Private relationANA_BADGEASS_BADGE_FUNCTION As Global.System.Data.DataRelation

    Private relationANA_APTASS_MEMBER_APT1 As Global.System.Data.DataRelation

    Private relationANA_MEMBER_TYPEANA_MEMBER As Global.System.Data.DataRelation

    Private relationANA_MEMBERASS_MEMBER_BADGE1 As Global.System.Data.DataRelation

    Private relationANA_APT_ANA_APT_MEMBER_VIEW As Global.System.Data.DataRelation

    Private relationANA_MEMBERASS_MEMBER_APT1 As Global.System.Data.DataRelation

    Private relationANA_DESCRI_BLOCK_FLOORANA_APT As Global.System.Data.DataRelation

    Private relationANA_DESCRI_BLOCKANA_APT As Global.System.Data.DataRelation

    Private relationANA_DESCRI_BLOCKANA_APT1 As Global.System.Data.DataRelation

    Private relationANA_DESCRI_BLOCK_FLOORANA_APT1 As Global.System.Data.DataRelation

    Private relationANA_DESCRI_BLOCKANA_APT2 As Global.System.Data.DataRelation

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, False)
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CStr(info.GetValue("XmlSchema", GetType(String)))
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("ANA_APT")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_APTDataTable(ds.Tables("ANA_APT")))
            End If
            If (Not (ds.Tables("ANA_MEMBER")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_MEMBERDataTable(ds.Tables("ANA_MEMBER")))
            End If
            If (Not (ds.Tables("ANA_SWITCHBOARD")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_SWITCHBOARDDataTable(ds.Tables("ANA_SWITCHBOARD")))
            End If
            If (Not (ds.Tables("ANA_EXTERNAL_UNIT")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_EXTERNAL_UNITDataTable(ds.Tables("ANA_EXTERNAL_UNIT")))
            End If
            If (Not (ds.Tables("ANA_APT_TYPE")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_APT_TYPEDataTable(ds.Tables("ANA_APT_TYPE")))
            End If
            If (Not (ds.Tables("ANA_MEMBER_TYPE")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_MEMBER_TYPEDataTable(ds.Tables("ANA_MEMBER_TYPE")))
            End If
            If (Not (ds.Tables("ANA_DB")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_DBDataTable(ds.Tables("ANA_DB")))
            End If
            If (Not (ds.Tables("ASS_MEMBER_APT")) Is Nothing) Then
                MyBase.Tables.Add(New ASS_MEMBER_APTDataTable(ds.Tables("ASS_MEMBER_APT")))
            End If
            If (Not (ds.Tables("ASS_MEMBER_BADGE")) Is Nothing) Then
                MyBase.Tables.Add(New ASS_MEMBER_BADGEDataTable(ds.Tables("ASS_MEMBER_BADGE")))
            End If
            If (Not (ds.Tables("ANA_BADGE")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_BADGEDataTable(ds.Tables("ANA_BADGE")))
            End If
            If (Not (ds.Tables("ANA_BADGE_TYPE")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_BADGE_TYPEDataTable(ds.Tables("ANA_BADGE_TYPE")))
            End If
            If (Not (ds.Tables("ANA_BADGE4INSERT")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_BADGE4INSERTDataTable(ds.Tables("ANA_BADGE4INSERT")))
            End If
            If (Not (ds.Tables("ASS_BADGE_FUNCTION")) Is Nothing) Then
                MyBase.Tables.Add(New ASS_BADGE_FUNCTIONDataTable(ds.Tables("ASS_BADGE_FUNCTION")))
            End If
            If (Not (ds.Tables("ANA_MEMBER_TO_APT")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_MEMBER_TO_APTDataTable(ds.Tables("ANA_MEMBER_TO_APT")))
            End If
            If (Not (ds.Tables("DATA_BADGE")) Is Nothing) Then
                MyBase.Tables.Add(New DATA_BADGEDataTable(ds.Tables("DATA_BADGE")))
            End If
            If (Not (ds.Tables("ANA_CONFIG")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_CONFIGDataTable(ds.Tables("ANA_CONFIG")))
            End If
            If (Not (ds.Tables("ANA_APT_MEMBER_VIEW")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_APT_MEMBER_VIEWDataTable(ds.Tables("ANA_APT_MEMBER_VIEW")))
            End If
            If (Not (ds.Tables("APT_4_MEMBER")) Is Nothing) Then
                MyBase.Tables.Add(New APT_4_MEMBERDataTable(ds.Tables("APT_4_MEMBER")))
            End If
            If (Not (ds.Tables("ANA_DESCRI_BLOCK")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_DESCRI_BLOCKDataTable(ds.Tables("ANA_DESCRI_BLOCK")))
            End If
            If (Not (ds.Tables("ANA_DESCRI_BLOCK_FLOOR")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_DESCRI_BLOCK_FLOORDataTable(ds.Tables("ANA_DESCRI_BLOCK_FLOOR")))
            End If
            If (Not (ds.Tables("ANA_APTALL_BLOCK")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_APTALL_BLOCKDataTable(ds.Tables("ANA_APTALL_BLOCK")))
            End If
            If (Not (ds.Tables("ANA_APTALL_BLOCK_FLOOR")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_APTALL_BLOCK_FLOORDataTable(ds.Tables("ANA_APTALL_BLOCK_FLOOR")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ANA_APT() As ANA_APTDataTable
        Get
            Return Me.tableANA_APT
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ANA_MEMBER() As ANA_MEMBERDataTable
        Get
            Return Me.tableANA_MEMBER
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ANA_SWITCHBOARD() As ANA_SWITCHBOARDDataTable
        Get
            Return Me.tableANA_SWITCHBOARD
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ANA_EXTERNAL_UNIT() As ANA_EXTERNAL_UNITDataTable
        Get
            Return Me.tableANA_EXTERNAL_UNIT
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ANA_APT_TYPE() As ANA_APT_TYPEDataTable
        Get
            Return Me.tableANA_APT_TYPE
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ANA_MEMBER_TYPE() As ANA_MEMBER_TYPEDataTable
        Get
            Return Me.tableANA_MEMBER_TYPE
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ANA_DB() As ANA_DBDataTable
        Get
            Return Me.tableANA_DB
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ASS_MEMBER_APT() As ASS_MEMBER_APTDataTable
        Get
            Return Me.tableASS_MEMBER_APT
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ASS_MEMBER_BADGE() As ASS_MEMBER_BADGEDataTable
        Get
            Return Me.tableASS_MEMBER_BADGE
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ANA_BADGE() As ANA_BADGEDataTable
        Get
            Return Me.tableANA_BADGE
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ANA_BADGE_TYPE() As ANA_BADGE_TYPEDataTable
        Get
            Return Me.tableANA_BADGE_TYPE
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ANA_BADGE4INSERT() As ANA_BADGE4INSERTDataTable
        Get
            Return Me.tableANA_BADGE4INSERT
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ASS_BADGE_FUNCTION() As ASS_BADGE_FUNCTIONDataTable
        Get
            Return Me.tableASS_BADGE_FUNCTION
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ANA_MEMBER_TO_APT() As ANA_MEMBER_TO_APTDataTable
        Get
            Return Me.tableANA_MEMBER_TO_APT
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property DATA_BADGE() As DATA_BADGEDataTable
        Get
            Return Me.tableDATA_BADGE
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ANA_CONFIG() As ANA_CONFIGDataTable
        Get
            Return Me.tableANA_CONFIG
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ANA_APT_MEMBER_VIEW() As ANA_APT_MEMBER_VIEWDataTable
        Get
            Return Me.tableANA_APT_MEMBER_VIEW
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property APT_4_MEMBER() As APT_4_MEMBERDataTable
        Get
            Return Me.tableAPT_4_MEMBER
        End Get
    End Property


    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ANA_DESCRI_BLOCK() As ANA_DESCRI_BLOCKDataTable
        Get
            Return Me.tableANA_DESCRI_BLOCK
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ANA_DESCRI_BLOCK_FLOOR() As ANA_DESCRI_BLOCK_FLOORDataTable
        Get
            Return Me.tableANA_DESCRI_BLOCK_FLOOR
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ANA_APTALL_BLOCK() As ANA_APTALL_BLOCKDataTable
        Get
            Return Me.tableANA_APTALL_BLOCK
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ANA_APTALL_BLOCK_FLOOR() As ANA_APTALL_BLOCK_FLOORDataTable
        Get
            Return Me.tableANA_APTALL_BLOCK_FLOOR
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.BrowsableAttribute(True), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(ByVal value As Global.System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataRub = CType(MyBase.Clone, DataRub)
        cln.InitVars()
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("ANA_APT")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_APTDataTable(ds.Tables("ANA_APT")))
            End If
            If (Not (ds.Tables("ANA_MEMBER")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_MEMBERDataTable(ds.Tables("ANA_MEMBER")))
            End If
            If (Not (ds.Tables("ANA_SWITCHBOARD")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_SWITCHBOARDDataTable(ds.Tables("ANA_SWITCHBOARD")))
            End If
            If (Not (ds.Tables("ANA_EXTERNAL_UNIT")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_EXTERNAL_UNITDataTable(ds.Tables("ANA_EXTERNAL_UNIT")))
            End If
            If (Not (ds.Tables("ANA_APT_TYPE")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_APT_TYPEDataTable(ds.Tables("ANA_APT_TYPE")))
            End If
            If (Not (ds.Tables("ANA_MEMBER_TYPE")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_MEMBER_TYPEDataTable(ds.Tables("ANA_MEMBER_TYPE")))
            End If
            If (Not (ds.Tables("ANA_DB")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_DBDataTable(ds.Tables("ANA_DB")))
            End If
            If (Not (ds.Tables("ASS_MEMBER_APT")) Is Nothing) Then
                MyBase.Tables.Add(New ASS_MEMBER_APTDataTable(ds.Tables("ASS_MEMBER_APT")))
            End If
            If (Not (ds.Tables("ASS_MEMBER_BADGE")) Is Nothing) Then
                MyBase.Tables.Add(New ASS_MEMBER_BADGEDataTable(ds.Tables("ASS_MEMBER_BADGE")))
            End If
            If (Not (ds.Tables("ANA_BADGE")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_BADGEDataTable(ds.Tables("ANA_BADGE")))
            End If
            If (Not (ds.Tables("ANA_BADGE_TYPE")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_BADGE_TYPEDataTable(ds.Tables("ANA_BADGE_TYPE")))
            End If
            If (Not (ds.Tables("ANA_BADGE4INSERT")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_BADGE4INSERTDataTable(ds.Tables("ANA_BADGE4INSERT")))
            End If
            If (Not (ds.Tables("ASS_BADGE_FUNCTION")) Is Nothing) Then
                MyBase.Tables.Add(New ASS_BADGE_FUNCTIONDataTable(ds.Tables("ASS_BADGE_FUNCTION")))
            End If
            If (Not (ds.Tables("ANA_MEMBER_TO_APT")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_MEMBER_TO_APTDataTable(ds.Tables("ANA_MEMBER_TO_APT")))
            End If
            If (Not (ds.Tables("DATA_BADGE")) Is Nothing) Then
                MyBase.Tables.Add(New DATA_BADGEDataTable(ds.Tables("DATA_BADGE")))
            End If
            If (Not (ds.Tables("ANA_CONFIG")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_CONFIGDataTable(ds.Tables("ANA_CONFIG")))
            End If
            If (Not (ds.Tables("ANA_APT_MEMBER_VIEW")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_APT_MEMBER_VIEWDataTable(ds.Tables("ANA_APT_MEMBER_VIEW")))
            End If
            If (Not (ds.Tables("APT_4_MEMBER")) Is Nothing) Then
                MyBase.Tables.Add(New APT_4_MEMBERDataTable(ds.Tables("APT_4_MEMBER")))
            End If
            If (Not (ds.Tables("ANA_DESCRI_BLOCK")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_DESCRI_BLOCKDataTable(ds.Tables("ANA_DESCRI_BLOCK")))
            End If
            If (Not (ds.Tables("ANA_DESCRI_BLOCK_FLOOR")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_DESCRI_BLOCK_FLOORDataTable(ds.Tables("ANA_DESCRI_BLOCK_FLOOR")))
            End If
            If (Not (ds.Tables("ANA_APTALL_BLOCK")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_APTALL_BLOCKDataTable(ds.Tables("ANA_APTALL_BLOCK")))
            End If
            If (Not (ds.Tables("ANA_APTALL_BLOCK_FLOOR")) Is Nothing) Then
                MyBase.Tables.Add(New ANA_APTALL_BLOCK_FLOORDataTable(ds.Tables("ANA_APTALL_BLOCK_FLOOR")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

End Class
